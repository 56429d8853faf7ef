' Edits the grid rows that match the id passed to the constructor. On load, the form reads the
' table schema and builds a select filtered by that id. It binds the result to the grid, then
' attaches a search lookup editor and column settings. Deleting rows records their keys in
' deletedKeys, and Save passes the rows, the pending keys and the id-bound extra field to
' GridHelper.SaveModifiedGridRows before reloading. F5, F6 and F7 trigger add, save and delete.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class RecordEditForm12
#Region "Khai bao bien"
    ''' <summary>
    ''' Used in the query filter and, through extraValues, sent with every save.
    ''' </summary>
    Private recordId As Integer
    Private tableName As String = CallerVerifier.GetString2(-1142374247)
    Private columnLists As ProcessingState.ColumnLists = New ProcessingState.ColumnLists
    Private selectSql As String
    Private querySql As String
    Private whereSql As String
    Private extraSql As String
    Private keyColumn As String = CallerVerifier.GetString2(-1144101327)
    ''' <summary>
    ''' Sized in Load to one blank entry per schema field and handed to the save helper.
    ''' </summary>
    Private columnValues As List(Of String) = New List(Of String)
    Private spareValues As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Keys of rows removed in the grid, kept until the next save. LoadData empties this list, so a
    ''' reload drops keys that were not saved.
    ''' </summary>
    Private deletedKeys As List(Of String) = New List(Of String)
    Private layoutColumns As List(Of String) = New List(Of String)
    Private queryValues As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Paired by index with extraValues. Load adds one name here and recordId to extraValues at the
    ''' same position.
    ''' </summary>
    Private extraFields As List(Of String) = New List(Of String)
    Private extraValues As List(Of String) = New List(Of String)
    Private itemLookUp As RepositoryItemSearchLookUpEdit = New RepositoryItemSearchLookUpEdit
#End Region

    Public Sub New(ByVal id As Integer)
        InitializeComponent()
        recordId = id
        Me.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142374296)) & ServiceRegistry.GetDataEntryForm2()._nameTextEdit.Text
    End Sub


    Private Sub RecordEditForm12_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            ' The schema must come first, because the blank lists below are sized from its field
            ' count.
            columnLists = DataAccess2.GetTableSchema(tableName)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144785745), CallerVerifier.GetString2(-1144785729), columnLists)
            Me.extraFields.Clear()
            extraFields.Add(CallerVerifier.GetString2(-1144496568))
            extraValues.Add(recordId)
            columnValues = DataAccess.CreateBlankStrings(columnLists.Fields.Count)
            spareValues = DataAccess.CreateBlankStrings(columnLists.Fields.Count)
            ' Data is bound before layout, lookup and column setup, because those steps look up
            ' grid columns by name and would fail without them.
            Me.LoadData()
            GridHelper.ApplyColumnLayout(Me.DataView, columnLists, layoutColumns)
            Me.SetupItemLookUp()
            Me.ConfigureColumns()
        Catch ex As Exception
            ' Any failure skips the remaining setup steps, but the Finally block still sets the
            ' caption and translates the form.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            UpdateTabCaption()
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub UpdateTabCaption()
        Try
            ' Runs only from Load's Finally, so the caption is not refreshed after later adds,
            ' saves or deletes. Errors are ignored.
            Me.DataTabPage.Text = CallerVerifier.GetString2(-1142374317) & DataView.RowCount - 1.ToString & CallerVerifier.GetString2(-1144100262)
        Catch : End Try
    End Sub

    Private Sub LoadData()
        Try
            Me.deletedKeys.Clear()
            selectSql = CallerVerifier.GetString2(-1142374364)
            ' The id is concatenated directly between two resolved fragments to form the filter
            ' clause.
            whereSql = CallerVerifier.GetString2(-1144854956) & recordId.ToString & CallerVerifier.GetString2(-1144100262)
            querySql = DataAccess.JoinNonEmpty(Me.selectSql, Me.whereSql, "")
            ' On failure the exception is swallowed and the grid keeps its previous data source.
            Me.DataGrid.DataSource = DataAccess2.FillDataTable(Me.querySql, CallerVerifier.GetString2(-1144099859))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ConfigureColumns()
        Try
            Me.DataView.Columns(CallerVerifier.GetString2(-1144101327)).Fixed = FixedStyle.Left
            ' Hidden but pinned left. The name matches keyColumn, so the key stays in the view for
            ' saving and deleting.
            Me.DataView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            Me.DataView.Columns(CallerVerifier.GetString2(-1144785745)).Width = 200
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SetupItemLookUp()
        Try
            ' The lookup's query text is stored in Tag and then passed to the binding helper.
            itemLookUp.Tag = CallerVerifier.GetString2(-1142374382) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144892549), "", False) & CallerVerifier.GetString2(-1144785608)
            GridHelper.BindSearchLookUpFromQuery(Me.itemLookUp, Me.itemLookUp.View, itemLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144785729), "", True)
            Me.DataGrid.RepositoryItems.Add(itemLookUp)
            Me.DataView.Columns.Item(CallerVerifier.GetString2(-1144785745)).ColumnEdit = itemLookUp
        Catch ex As Exception
        End Try
    End Sub

    Private Sub AddButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddButton.Click
        DataView.AddNewRow()
    End Sub

    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveButton.Click
        ' extraValues is empty only if Load failed before the id was added, so Save shows an error
        ' instead of writing rows with no id.
        If extraValues.Count = 0 Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144785165)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' Closing the editor pushes the cell text into the row. UpdateCurrentRow then runs
            ' ValidateRow and returns False if the row is rejected, which skips the save.
            Me.DataView.CloseEditor()
            If Me.DataView.UpdateCurrentRow Then
                Me.SaveChanges(True)
            End If

        End If

    End Sub

    Private Sub SaveChanges(ByVal reload As Boolean)
        Try
            If GridHelper.SaveModifiedGridRows(Me, Me.DataView, tableName, selectSql, keyColumn, columnLists, layoutColumns, columnValues, deletedKeys, extraFields, extraValues, False) Then
                ' Reloading replaces the grid data and clears deletedKeys, which the save has
                ' already consumed.
                If reload Then LoadData()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DeleteButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DeleteButton.Click
        Try
            ' Only Yes continues. No is the default button, and Cancel also returns.
            If Not XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then Return
            ' The rows' keys go into deletedKeys; they are written to the database only by the
            ' next save.
            GridHelper.CollectAndDeleteSelectedRows(Me.DataView, deletedKeys, keyColumn)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DataView_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DataView.KeyDown

        If e.KeyCode = Keys.Delete Then
            If Not XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then Return
            GridHelper.CollectAndDeleteSelectedRows(Me.DataView, deletedKeys, keyColumn)
        End If
    End Sub

    Private Sub DataView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim view As GridView = sender
            ' Rejects a row whose lookup column is empty, which makes UpdateCurrentRow in Save
            ' return False.
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144785745), e, True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DataView_ShownEditor(sender As Object, e As EventArgs) Handles DataView.ShownEditor
        Try
            Dim view As GridView = sender
            If view.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144785745) Then
                If TypeOf view.ActiveEditor Is SearchLookUpEdit Then
                    Dim editor As SearchLookUpEdit = view.ActiveEditor
                    ' The popup columns are generated when the editor opens, so the key column can
                    ' be hidden only after this call.
                    editor.Properties.PopulateViewColumns()
                    editor.Properties.View.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
                    editor.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
                    editor.Properties.View.BestFitColumns()
                End If
            End If
        Catch ex As Exception
        End Try
        Try
            ' An Integer Tag on the focused column sets the text editor's length limit. For
            ' example, a Tag of -50 gives MaxLength 50 through Math.Abs.
            If (TypeOf Me.DataView.FocusedColumn.Tag Is Integer) Then
                If TypeOf Me.DataView.ActiveEditor Is TextEdit Then
                    Dim textProperties As RepositoryItemTextEdit = CType(Me.DataView.ActiveEditor, TextEdit).Properties
                    textProperties.MaxLength = Math.Abs(Me.DataView.FocusedColumn.Tag)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub RecordEditForm12_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' The handlers are called directly with Nothing arguments, so they must not use sender or
        ' e.
        If e.KeyCode = Keys.F5 Then AddButton_Click(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveButton_Click(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteButton_Click(Nothing, Nothing)

    End Sub

End Class
