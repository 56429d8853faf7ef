''' <summary>
''' Edits, in a grid, the rows of table GR_Company_Profiles that belong to the profile id given to
''' the constructor, and saves grid edits, new rows and deletions back to that table. Load reads the
''' table schema into columnLists, sizes the row buffers from it, binds the grid through LoadData
''' and then fits editors to specific columns, so Load must run before any save or delete. Deleted
''' keys collect in deletedKeys and are sent with the edited rows, selectSql, keyField and the
''' profile id pair to GridHelper.SaveModifiedGridRows, with a reload on success. The form registers
''' itself in ServiceRegistry while open, and other code can call LoadRecords to append rows read by
''' a source id.
''' </summary>
Public NotInheritable Class RecordEditorForm24
    ''' <summary>
    ''' Set once by the constructor; it is concatenated into the WHERE clause and is also the single
    ''' extra value written with every save.
    ''' </summary>
    Private profileId As Integer
    Private tableName As String = "GR_Company_Profiles"
    ''' <summary>
    ''' Stays Nothing until Load reads the schema; layout, buffer sizing and saving all read it
    ''' afterwards.
    ''' </summary>
    Private columnLists As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Kept apart from whereSql because SaveModifiedGridRows receives the select part alone, while
    ''' querySql holds the full query.
    ''' </summary>
    Private selectSql As String
    Private querySql As String
    Private whereSql As String
    ''' <summary>
    ''' The same field name is used to hide the key column, to feed the lookup and to collect keys
    ''' when rows are deleted.
    ''' </summary>
    Private keyField As String = CallerVerifier.GetString2(-1144101327)
    Private rowValues As List(Of String) = New List(Of String)()
    Private originalValues As List(Of String) = New List(Of String)()
    ''' <summary>
    ''' Cleared by every LoadData, so keys already passed to a save that triggers a reload are not
    ''' carried into the next save.
    ''' </summary>
    Private deletedKeys As List(Of String) = New List(Of String)()
    Private layoutColumns As List(Of String) = New List(Of String)()
    ''' <summary>
    ''' extraFields and extraValues pair by index: field i is written with value i; both save
    ''' handlers refuse to run while extraValues is empty.
    ''' </summary>
    Private extraFields As List(Of String) = New List(Of String)()
    Private extraValues As List(Of String) = New List(Of String)()
    Private lookUpItem As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit = New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit()
    Private numberItem As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private memoItem As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit() With {
.ScrollBars = System.Windows.Forms.ScrollBars.Vertical}

    ''' <summary>
    ''' When no title is given, the caption is a translated pattern filled from two text boxes of
    ''' another form in ServiceRegistry; any exception there leaves the designer's caption in place.
    ''' </summary>
    Public Sub New(id As Integer, Optional title As String = "")

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Me.profileId = id
        Try
            If title = String.Empty Then
                Me.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142279643)), ServiceRegistry.GetEntryEditorForm2.GetText4.Text, ServiceRegistry.GetEntryEditorForm2.GetTextEdit23.Text)
            Else
                Me.Text = title
            End If
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Clears the registration so ServiceRegistry does not keep returning this closed form.
    ''' </summary>
    Private Sub Form_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ServiceRegistry.SetRecordEditorForm24(Nothing)
    End Sub

    ''' <summary>
    ''' Order matters: the schema comes first because the layout values, the buffer sizes and
    ''' ApplyColumnLayout need it, and the column setup calls come after LoadData has bound the
    ''' grid; the Finally block translates the form even when loading failed.
    ''' </summary>
    Private Sub pricing_uom_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ServiceRegistry.SetRecordEditorForm24(Me)
            Me.columnLists = DataAccess2.GetTableSchema(Me.tableName)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144785745), CallerVerifier.GetString2(-1144785729), Me.columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144785814), CallerVerifier.GetString2(-1144102885), Me.columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123118), CallerVerifier.GetString2(-1144339772), Me.columnLists)

            Me.extraFields.Clear()
            ' One extra field paired with the profile id; for profile 7, extraValues holds "7".
            Me.extraFields.Add(CallerVerifier.GetString2(-1143849530))
            Me.extraValues.Add(CStr(profileId))
            ' Each buffer gets one blank string per schema field, for example five entries for a
            ' five-field table.
            Me.rowValues = DataAccess.CreateBlankStrings(Me.columnLists.Fields.Count)
            Me.originalValues = DataAccess.CreateBlankStrings(Me.columnLists.Fields.Count)
            LoadData()
            GridHelper.ApplyColumnLayout(Me.GridView, Me.columnLists, Me.layoutColumns)
            SetupLookUp()
            SetupColumns()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            TranslationModule.TranslateForm(Me, Me.BarManager, Nothing)
            UpdateTabText()
        End Try
    End Sub

    Private Sub UpdateTabText()
        Try
            Me.DataTabPage.Text = String.Format(CallerVerifier.GetString2(-1142051112), TranslationModule.Translate(CallerVerifier.GetString2(-1144785671)))
        Catch
        End Try
    End Sub

    Private Sub LoadData()
        Try
            Me.deletedKeys.Clear()

            ' LoadData rebuilds the query from its parts on every call, so a change to profileId
            ' would take effect at the next reload.
            Me.selectSql = CallerVerifier.GetString2(-1142279194)

            Me.whereSql = CallerVerifier.GetString2(-1142279250) & Me.profileId.ToString & CallerVerifier.GetString2(-1144100262)

            Me.querySql = DataAccess.JoinNonEmpty(Me.selectSql, Me.whereSql, String.Empty)

            ' If filling fails, the Catch leaves the previous DataSource bound.
            Me.DataGrid.DataSource = DataAccess2.FillDataTable(Me.querySql, CallerVerifier.GetString2(-1144099859))

        Catch
        End Try
    End Sub

    Private Sub SetupColumns()
        Try
            ' The key column is pinned left and hidden: it stays in the row data for saving and
            ' deleting but is not shown.
            Me.GridView.Columns(CallerVerifier.GetString2(-1144101327)).Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
            Me.GridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False

            Me.GridView.Columns(CallerVerifier.GetString2(-1144785745)).Width = 200
            Me.GridView.Columns(CallerVerifier.GetString2(-1144785814)).Width = 80
            Me.GridView.Columns(CallerVerifier.GetString2(-1144123118)).Width = 200

            ' This column is the same one that new rows and LoadRecords default to 0.0.
            numberItem = GridHelper.CreatePrecisionTextEdit(CByte(2), CByte(2))

            Me.DataGrid.RepositoryItems.Add(numberItem)
            Me.GridView.Columns(CallerVerifier.GetString2(-1144785814)).ColumnEdit = numberItem

            Me.DataGrid.RepositoryItems.Add(memoItem)
            Me.GridView.Columns(CallerVerifier.GetString2(-1144123118)).ColumnEdit = memoItem

        Catch
        End Try
    End Sub

    Private Sub SetupLookUp()
        Try
            ' The Tag holds the lookup query text so it can be passed, cast back to a string, to
            ' BindSearchLookUpFromQuery together with the key field name and a second field name.
            Me.lookUpItem.Tag = CallerVerifier.GetString2(-1142279234) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144892839), String.Empty, False) & CallerVerifier.GetString2(-1144785608)
            GridHelper.BindSearchLookUpFromQuery(Me.lookUpItem, Me.lookUpItem.View, CStr(Me.lookUpItem.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144785729), String.Empty, True)
            Me.DataGrid.RepositoryItems.Add(Me.lookUpItem)
            Me.GridView.Columns(CallerVerifier.GetString2(-1144785745)).ColumnEdit = Me.lookUpItem

        Catch
        End Try
    End Sub

#Region " ADD NEW ROW "
    ''' <summary>
    ''' Has no Handles clause; F5 in the form KeyDown handler reaches it.
    ''' </summary>
    Private Sub XtraTabPage1_NewPage(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.GridView.AddNewRow()
    End Sub

    Private Sub AddRowItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        Me.GridView.AddNewRow()
    End Sub

#End Region

#Region " SAVE"
    ''' <summary>
    ''' Reached through F6 and identical to SaveItem_ItemClick: CloseEditor commits the open cell
    ''' value, and UpdateCurrentRow returns False when ValidateRow rejects the row, which skips the
    ''' save.
    ''' </summary>
    Private Sub XtraTabPage1_NewSave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.extraValues.Count = 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144785165)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Me.GridView.CloseEditor()
        If Me.GridView.UpdateCurrentRow Then SaveChanges(True)

    End Sub

    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        If Me.extraValues.Count = 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144785165)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Me.GridView.CloseEditor()
        If Me.GridView.UpdateCurrentRow Then SaveChanges(True)

    End Sub
#End Region

#Region "save"
    ''' <summary>
    ''' The reload runs only when SaveModifiedGridRows returns True; both callers pass True, so a
    ''' successful save always refreshes the grid from the database.
    ''' </summary>
    Private Sub SaveChanges(ByVal reload As Boolean)
        Try

            If GridHelper.SaveModifiedGridRows(Me,
                Me.GridView, Me.tableName, Me.selectSql, Me.keyField, Me.columnLists, Me.layoutColumns, Me.rowValues, Me.deletedKeys, Me.extraFields, Me.extraValues, False) Then
                If reload Then
                    LoadData()
                End If
            End If
        Catch
        End Try
    End Sub

#End Region

#Region " DELETE"
    ''' <summary>
    ''' Reached through F7. The default button is No, so only an explicit Yes collects the selected
    ''' keys and removes the rows; the database changes at the next save.
    ''' </summary>
    Private Sub DeleteRows(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(Me.GridView, Me.deletedKeys, Me.keyField)
            Else
                Exit Sub
            End If
        Catch

        End Try
    End Sub

    Private Sub DeleteItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(Me.GridView, Me.deletedKeys, Me.keyField)
            Else
                Exit Sub
            End If
        Catch

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Gives the numeric column 0.0 as soon as a row is created, so new rows never start with an
    ''' empty value there.
    ''' </summary>
    Private Sub GridView_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView.InitNewRow
        Try
            GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144785814)), 0.0)
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' The Delete key asks the same confirmation as the toolbar and F7 paths.
    ''' </summary>
    Private Sub GridView_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView.KeyDown
        If e.KeyCode = Keys.Delete Then

            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(Me.GridView, Me.deletedKeys, Me.keyField)
            Else
                Exit Sub
            End If
        End If
    End Sub


    ''' <summary>
    ''' Rejects a row whose lookup column is empty; because UpdateCurrentRow then fails, neither
    ''' save handler calls SaveChanges.
    ''' </summary>
    Private Sub GridView_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView
            view = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144785745), e, True)
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' The first block rebuilds the popup columns each time the lookup editor opens, hides the key
    ''' column and resizes the popup to fit; the second block is independent so that its failure
    ''' gets its own alert.
    ''' </summary>
    Private Sub GridView_ShownEditor(sender As Object, e As EventArgs) Handles GridView.ShownEditor
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView
            view = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

            If view.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144785745) AndAlso TypeOf view.ActiveEditor Is DevExpress.XtraEditors.SearchLookUpEdit Then
                Dim searchEditor As DevExpress.XtraEditors.SearchLookUpEdit = view.ActiveEditor
                searchEditor.Properties.PopulateViewColumns()
                searchEditor.Properties.View.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
                searchEditor.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
                searchEditor.Properties.View.BestFitColumns()
            End If
        Catch
        End Try
        Try
            If TypeOf GridView.FocusedColumn.Tag Is Integer AndAlso TypeOf GridView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                ' An integer column Tag becomes the editor's MaxLength by absolute value, so a Tag
                ' of -50 gives a limit of 50.
                CType(GridView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties.MaxLength = Math.Abs(GridView.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString(), 10000)
        End Try

    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes, using the same routines as the toolbar items.
    ''' </summary>
    Private Sub XtraTabPage1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            Call XtraTabPage1_NewPage(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            Call XtraTabPage1_NewSave(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            Call DeleteRows(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Commits the current edit first, then appends one grid row per record that the query for
    ''' sourceId returns: the lookup column takes the record's key field, the numeric column 0.0 and
    ''' the memo column DBNull. The rows are only in the grid until the user saves.
    ''' </summary>
    Public Sub LoadRecords(ByVal sourceId As Integer)
        Try

            Me.GridView.CloseEditor()
            Me.GridView.UpdateCurrentRow()

            Dim addedCount As Integer = 0
            Dim reader As System.Data.SqlClient.SqlDataReader
            Dim oleDbReader As OleDb.OleDbDataReader

            Dim query As String = CallerVerifier.GetString2(-1142279032) & CStr(sourceId)
            ' DataAccess.IsDirty chooses between the SqlClient and the OleDb reader; both branches
            ' fill rows the same way.
            If DataAccess.IsDirty Then
                reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, query, True)
                If reader.HasRows Then
                    While reader.Read
                        Me.GridView.AddNewRow()
                        Me.GridView.SetRowCellValue(Me.GridView.FocusedRowHandle, Me.GridView.Columns(CallerVerifier.GetString2(-1144785745)), reader(CallerVerifier.GetString2(-1144101327)))

                        Me.GridView.SetRowCellValue(Me.GridView.FocusedRowHandle, Me.GridView.Columns(CallerVerifier.GetString2(-1144785814)), 0.0)

                        Me.GridView.SetRowCellValue(Me.GridView.FocusedRowHandle, Me.GridView.Columns(CallerVerifier.GetString2(-1144123118)), DBNull.Value)

                        ' Committing each row before the next AddNewRow keeps FocusedRowHandle
                        ' pointing at the row just added.
                        Me.GridView.UpdateCurrentRow()
                        addedCount = addedCount + 1
                    End While
                End If
                reader.Close()
            Else
                oleDbReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, query, True)
                If oleDbReader.HasRows Then
                    While oleDbReader.Read
                        Me.GridView.AddNewRow()
                        Me.GridView.SetRowCellValue(Me.GridView.FocusedRowHandle, Me.GridView.Columns(CallerVerifier.GetString2(-1144785745)), oleDbReader(CallerVerifier.GetString2(-1144101327)))

                        Me.GridView.SetRowCellValue(Me.GridView.FocusedRowHandle, Me.GridView.Columns(CallerVerifier.GetString2(-1144785814)), 0.0)

                        Me.GridView.SetRowCellValue(Me.GridView.FocusedRowHandle, Me.GridView.Columns(CallerVerifier.GetString2(-1144123118)), DBNull.Value)

                        Me.GridView.UpdateCurrentRow()
                        addedCount = addedCount + 1
                    End While
                End If
                oleDbReader.Close()
            End If

            ' The count covers both branches; when the reader has no rows, the message reports 0.
            GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143144897)), addedCount), 5000)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub
End Class
