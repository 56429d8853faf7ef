' Shows the rows of one database table in an editable DevExpress grid and writes the user's
' additions, edits and deletions back through GridHelper. The constructor stores the table, key
' column, row to focus and toolbar options. Load then checks permission, reads the table schema,
' builds the select query and fills the grid through LoadData. It next applies the column layout
' and binds a lookup editor to the "@ControllerID" column. Deleted keys are kept in deletedRows
' until SaveChanges passes them to GridHelper.SaveModifiedGridRows, and FormClosing offers to save
' anything still pending.
Imports DevExpress.XtraEditors

Public NotInheritable Class RecordGridForm23

    ''' <summary>
    ''' Editor supplied by the caller; FormClosed refreshes it through
    ''' GridHelper.RefreshLookUpValue, and Nothing skips that refresh.
    ''' </summary>
    Private returnLookUp As LookUpEdit

    Private tableName As String

    ''' <summary>
    ''' Replaced in Load by the schema from DataAccess2.GetTableSchema; a Nothing Fields list stops
    ''' the load.
    ''' </summary>
    Private columnLayout As New ProcessingState.ColumnLists

    ''' <summary>
    ''' Filled by GridHelper.ApplyColumnLayout; its count sizes originalValues and currentValues, so
    ''' those are created only after the layout is applied.
    ''' </summary>
    Private columnNames As New List(Of String)

    Private keyColumn As String
    ''' <summary>
    ''' Passed unchanged to GridHelper.ApplyColumnWidths by ApplyGridColumnWidths.
    ''' </summary>
    Private columnWidths As String = "1.Value""}},{""Name"":""ConditionText"",""Value"":""Customizations""}],""Condition"":{""None"":true}}]}],""JoinType"":""And""}},{""Name"":""Sort"",""Value"":""1.Value""}]"

    ''' <summary>
    ''' Key value of the row to focus after loading, searched in keyColumn.
    ''' </summary>
    Private focusValue As String
    ''' <summary>
    ''' Serves both as the start of selectQuery and as an argument to SaveModifiedGridRows.
    ''' </summary>
    Private baseQuery As String
    Private selectQuery As String
    ''' <summary>
    ''' Load sets this and orderClause to empty strings before they are joined into selectQuery.
    ''' </summary>
    Private whereClause As String
    Private orderClause As String
    Private originalValues As New List(Of String)
    Private currentValues As New List(Of String)
    ''' <summary>
    ''' Keys of rows removed from the view, kept until the next save; LoadData clears it and
    ''' HasPendingChangesOrDeletions checks it.
    ''' </summary>
    Private deletedRows As New List(Of String)
    Private addedRows As New List(Of String)
    Private changedRows As New List(Of String)
    Private controllerLookUp As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

    ''' <summary>
    ''' Set when permission is denied, so FormClosing closes without asking to save.
    ''' </summary>
    Private skipCloseCheck As Boolean = False

    ''' <summary>
    ''' An empty formTitle keeps the designer's caption. The two Boolean flags only show or hide the
    ''' toolbar items; Load applies their Checked state to the view.
    ''' </summary>
    Public Sub New(ByVal sourceTable As String, Optional ByVal keyColumnName As String = "Id", Optional ByVal formTitle As String = "", Optional ByVal initialFocusValue As String = "-1", Optional ByVal showFindPanel As Boolean = True, Optional ByVal showFilterRow As Boolean = True, Optional ByVal extraOption As Boolean = True, Optional ByVal targetLookUp As LookUpEdit = Nothing)
        InitializeComponent()
        tableName = sourceTable
        keyColumn = keyColumnName
        If formTitle.Length > 0 Then
            Me.Text = formTitle
        End If
        returnLookUp = targetLookUp
        focusValue = initialFocusValue
        If showFindPanel Then
            Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        If showFilterRow Then
            Me.AutoFilterRowItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            Me.AutoFilterRowItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Stores the bounds that RestoreFormBounds reads in Load, then refreshes the caller's lookup
    ''' editor if one was given.
    ''' </summary>
    Private Sub RecordGridForm23_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If returnLookUp IsNot Nothing Then
            GridHelper.RefreshLookUpValue(returnLookUp)
        End If
    End Sub

    ''' <summary>
    ''' Yes commits the open editor and the current row, then saves without reloading. No closes and
    ''' discards the changes, and Cancel keeps the form open. Exceptions are swallowed, and the
    ''' close then goes ahead.
    ''' </summary>
    Private Sub RecordGridForm23_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing

        Try
            If skipCloseCheck = True Then Exit Sub
            If GridHelper.HasPendingChangesOrDeletions(MainView, deletedRows) Then
                Dim answer = XtraMessageBox.Show(TranslationModule.Translate("Yapılan değişiklikler kaydedilsin mi?"), TranslationModule.Translate("İşlem Onayı"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = System.Windows.Forms.DialogResult.Yes Then
                    MainView.CloseEditor()
                    ' If the current row fails validation, SaveChanges is skipped and the close is
                    ' cancelled.
                    If MainView.UpdateCurrentRow() Then
                        SaveChanges(False)
                        ' Changes that are still pending after SaveChanges mean the save did not
                        ' finish, so the form stays open.
                        If GridHelper.HasPendingChangesOrDeletions(MainView, deletedRows) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf answer = System.Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch

        End Try

    End Sub


    Private Sub BindControllerLookUp()

        Try
            ' The Tag holds the SQL text that the next call reads back; the table name comes from
            ' DataAccess.FormatLabelText.
            controllerLookUp.Tag = "Select [Id] As Id, (CONCAT(ISNULL(CustomerName,''), ' - ', ISNULL(CustomerDescription,''))) As Descriptions from " & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144892748), String.Empty, False) & " order by  CustomerName ASC"

            ' "Id" is passed as the key field of the lookup rows.
            GridHelper.BindRepositoryLookUpFromFile(controllerLookUp, CStr(controllerLookUp.Tag), "Id", CallerVerifier.GetString2(-1144318045), String.Empty, False, 14)
            ' The editor is registered in the grid's RepositoryItems before it is assigned as the
            ' column editor. A failure anywhere here is ignored, and the column keeps its default
            ' editor.
            DataGrid.RepositoryItems.Add(controllerLookUp)

            MainView.Columns("@ControllerID").ColumnEdit = controllerLookUp
        Catch
        End Try

    End Sub


    ''' <summary>
    ''' Any failure while applying widths is ignored, and the grid keeps its current widths.
    ''' </summary>
    Private Sub ApplyGridColumnWidths(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)

        Try
            GridHelper.ApplyColumnWidths(DataGrid, MainView, Me, columnWidths, False, False)
        Catch
        End Try

    End Sub


    Private Sub RecordGridForm23_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not MainMenuHelper.IsFeatureAllowed(79, "Controll_1") Then

                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 79 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

                skipCloseCheck = True
                Me.Close()

            End If

            ' Restores the size and position stored by SaveFormBounds on an earlier close.
            FormLauncher.RestoreFormBounds(Me, 900, 700)

            columnLayout = DataAccess2.GetTableSchema(tableName)

            If columnLayout.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ' Both layout entries are changed before ApplyColumnLayout reads columnLayout.
            GridHelper.SetColumnLayoutValue("@ControllerID", CallerVerifier.GetString2(-1144892993), columnLayout)

            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144675809), CallerVerifier.GetString2(-1144893032), columnLayout)

            whereClause = String.Empty
            orderClause = String.Empty

            baseQuery = CallerVerifier.GetString2(-1144892775)

            ' When the fixed query text is empty, the select list is built from the table name and
            ' the schema fields.
            If baseQuery.Length = 0 Then

                baseQuery = SqlClauseBuilder.BuildArrayValueList(tableName, columnLayout.Fields, True)

            End If

            selectQuery = DataAccess.JoinNonEmpty(baseQuery, whereClause, orderClause)

            Me.LoadData()

            GridHelper.ApplyColumnLayout(Me.MainView, columnLayout, columnNames)
            Me.MainView.Columns("Id").Visible = False

            Me.BindControllerLookUp()
            Me.ApplyGridColumnWidths(Me.MainView)
            ' Sized to columnNames.Count, which ApplyColumnLayout has just filled.
            originalValues = DataAccess.CreateBlankStrings(columnNames.Count)
            currentValues = DataAccess.CreateBlankStrings(columnNames.Count)
            Me.MainView.OptionsView.ColumnAutoWidth = True
            ' Both handlers read only the items' Checked state, so calling them with Nothing
            ' applies the current toolbar state to MainView.
            Me.FindPanelItem_CheckedChanged(Nothing, Nothing)
            Me.AutoFilterRowItem_CheckedChanged(Nothing, Nothing)

            ' Forces the grid to build its rows before FocusRowByValue searches them.
            Me.DataGrid.ForceInitialize()

            ' The row is searched only when focusValue differs from the string returned here.
            If focusValue <> CallerVerifier.GetString2(-1144004860) Then
                GridHelper.FocusRowByValue(Me.MainView, focusValue, keyColumn)
            End If

        Catch ex As Exception
            ' Any load error is shown as a timed alert with 10000 passed as its duration. The
            ' Finally block still translates the form's captions.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Me.ItemManager, Nothing)
        End Try

    End Sub


    ''' <summary>
    ''' deletedRows is cleared because the freshly loaded rows replace the view from which those
    ''' keys were taken. If the query throws, the DataSource stays as it was, and Finally still
    ''' closes the wait form.
    ''' </summary>
    Private Sub LoadData()

        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Me.deletedRows.Clear()

            Me.DataGrid.DataSource = DataAccess2.FillDataTable(selectQuery, CallerVerifier.GetString2(-1144099859))

        Catch

        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try


    End Sub

    Private Sub RefreshItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        LoadData()
    End Sub

    ''' <summary>
    ''' Only Yes removes the selected rows and records their keys in deletedRows; No and Cancel
    ''' leave the grid as it is. The database changes only when the rows are saved.
    ''' </summary>
    Private Sub DeleteItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick

        Try

            Dim answer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If answer = System.Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(Me.MainView, deletedRows, keyColumn)
            Else
                Exit Sub
            End If

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Print and print preview share this handler, and both open the preview.
    ''' </summary>
    Private Sub PrintItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick

        Me.MainView.ShowPrintPreview()

    End Sub

    ''' <summary>
    ''' AlwaysVisible keeps the find panel open until the item is unchecked.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If Me.FindPanelItem.Checked Then
            Me.MainView.OptionsFind.AllowFindPanel = True
            Me.MainView.OptionsFind.AlwaysVisible = True
            Me.MainView.ShowFindPanel()
        Else
            Me.MainView.OptionsFind.AllowFindPanel = False
            Me.MainView.OptionsFind.AlwaysVisible = False
            Me.MainView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterRowItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
        Me.MainView.OptionsView.ShowAutoFilterRow = Me.AutoFilterRowItem.Checked
    End Sub

#Region " Kayıt İşlemleri "

    ''' <summary>
    ''' CloseEditor commits the cell being edited; UpdateCurrentRow then posts the row and returns
    ''' False when ValidateRow rejects it, in which case nothing is saved.
    ''' </summary>
    Private Sub SaveItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick

        Me.MainView.CloseEditor()

        If Me.MainView.UpdateCurrentRow() Then
            Me.SaveChanges(True)
        End If

    End Sub

    ''' <summary>
    ''' The grid reloads only when reload is True and SaveModifiedGridRows returns True. Exceptions
    ''' are swallowed, so a failed save leaves the pending lists in place.
    ''' </summary>
    Private Sub SaveChanges(ByVal reload As Boolean)

        Try

            If GridHelper.SaveModifiedGridRows(Me, Me.MainView, tableName, baseQuery, keyColumn, columnLayout, columnNames, originalValues, Me.deletedRows, addedRows, changedRows, False) Then
                If reload Then Me.LoadData()
            End If

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' NoAction suppresses the grid's own error message, so a failed row only makes
    ''' UpdateCurrentRow return False for the callers.
    ''' </summary>
    Private Sub MainView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles MainView.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub MainView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles MainView.ValidateRow

        Try

            Dim view = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

            GridHelper.ValidateColumnNotEmpty(view, "@ControllerID", e, True)

            GridHelper.ValidateNonEmptyString(view, CallerVerifier.GetString2(-1144675809), e)

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Pressing Delete in the grid asks the same question as DeleteItem and handles the answer the
    ''' same way.
    ''' </summary>
    Private Sub DataGrid_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown

        If e.KeyCode = Keys.Delete Then

            Dim answer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If answer = System.Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(Me.MainView, deletedRows, keyColumn)
            Else
                Exit Sub
            End If

        End If

    End Sub

#End Region

#Region " GridView Menüleri Tanımlama "


    ''' <summary>
    ''' The context-menu items reuse the toolbar handlers and pass Nothing, because those handlers
    ''' never read their arguments.
    ''' </summary>
    Private Sub SaveMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        Me.SaveItem_ItemClick(Nothing, Nothing)

    End Sub

    Private Sub DeleteMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteMenuItem.Click
        Me.DeleteItem_ItemClick(Nothing, Nothing)

    End Sub

    Private Sub AddMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddMenuItem.Click
        ' The new row is written to the database only by a later save.
        Me.MainView.AddNewRow()

    End Sub


    Private Sub SelectAllMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllMenuItem.Click
        Me.MainView.SelectAll()

    End Sub

    Private Sub ClearSelectionMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearSelectionMenuItem.Click

        Me.MainView.ClearSelection()

    End Sub

#End Region


#Region " Gridview Editör Controlleri İşlemleri : Normal standart hücre dışı, veya dışarıdan edit control atamalıları burada Cell_Init halledilmeli "

    ''' <summary>
    ''' When the focused column's Tag is an Integer, it becomes the text editor's MaxLength.
    ''' Math.Abs turns a Tag of -50 into 50. Errors are shown as a timed alert.
    ''' </summary>
    Private Sub MainView_ShownEditor(ByVal sender As Object, ByVal e As System.EventArgs) Handles MainView.ShownEditor
        Try

            If TypeOf Me.MainView.FocusedColumn.Tag Is Integer AndAlso TypeOf Me.MainView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                Dim properties = CType(CType(Me.MainView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit)

                properties.MaxLength = Math.Abs(Me.MainView.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)
        End Try
    End Sub

#End Region

    Private Sub AddItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddItem.ItemClick
        Me.MainView.AddNewRow()
    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes, each through the matching toolbar handler.
    ''' </summary>
    Private Sub RecordGridForm23_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.F5 Then
            Me.AddItem_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F6 Then
            Me.SaveItem_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F7 Then
            Me.DeleteItem_ItemClick(Nothing, Nothing)
        End If

    End Sub

End Class
