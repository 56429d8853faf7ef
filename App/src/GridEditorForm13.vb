' Edits the rows of EmptyItemsView in a DevExpress grid and saves inserts, updates and deletions
' through GridHelper. Load checks the feature permission and reads the column schema. It then
' fills the grid, and after that applies captions, the Count lookup editor, widths and the toolbar
' toggles. Keys of deleted rows build up in DeletedKeys until the next reload. Both saving and the
' close prompt look at that list together with pending grid edits. When a parent lookup was passed
' in, closing refreshes it.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid

Public Class GridEditorForm13


    ''' <summary>
    ''' Lookup that opened this form, refreshed in FormClosed so it shows saved edits; when it is
    ''' Nothing no refresh happens.
    ''' </summary>
    Private ParentLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Private ViewName As String = "EmptyItemsView"

    ''' <summary>
    ''' Column schema read for ViewName in Load; a result whose Fields are Nothing stops loading
    ''' with an error message.
    ''' </summary>
    Private Layout As ProcessingState.ColumnLists = Nothing

    ''' <summary>
    ''' Filled by ApplyColumnLayout in Load, and its count then sizes OriginalValues and
    ''' CurrentValues, so those lists get their length only after the layout step.
    ''' </summary>
    Private ColumnNames As List(Of String) = New List(Of String)

    Private ExtraText As String

    Private KeyColumn As String

    Private LayoutName As String = "EmptyItems"

    ''' <summary>
    ''' "-1" means no row should be focused after loading; any other value is looked up in
    ''' KeyColumn.
    ''' </summary>
    Private InitialKeyValue As String

    Private SelectQuery As String

    Private DataQuery As String

    Private WhereClause As String

    Private OrderClause As String


    ''' <summary>
    ''' Passed to SaveModifiedGridRows with ColumnNames; it is created blank with one entry per
    ''' column name.
    ''' </summary>
    Private OriginalValues As List(Of String) = New List(Of String)

    Private CurrentValues As List(Of String) = New List(Of String)

    ''' <summary>
    ''' Keys of rows removed in the grid but not yet saved. LoadData clears it, so a refresh throws
    ''' away pending deletions.
    ''' </summary>
    Private DeletedKeys As List(Of String) = New List(Of String)

    Private InsertedRows As List(Of String) = New List(Of String)

    Private UpdatedRows As List(Of String) = New List(Of String)

    Private CountLookUpRepository As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit()

    ''' <summary>
    ''' Set when access is refused during Load so that FormClosing closes the form without offering
    ''' to save.
    ''' </summary>
    Private SkipClosePrompt As Boolean = False

    ''' <summary>
    ''' An empty title keeps the designer's caption. The find-panel and auto-filter flags only show
    ''' or hide their toolbar buttons; the grid options follow the buttons' checked state later in
    ''' Load.
    ''' </summary>
    Public Sub New(Optional ByVal keyField As String = "Id", Optional ByVal title As String = "", Optional ByVal keyValue As String = "-1", Optional ByVal showFindPanel As Boolean = True, Optional ByVal showAutoFilter As Boolean = True, Optional ByVal extraOption As Boolean = True,
                   Optional ByVal parentLookUp As LookUpEdit = Nothing)

        InitializeComponent()
        Me.KeyColumn = keyField

        If title.Length > 0 Then
            Me.Text = title
        End If

        Me.ParentLookUpEdit = parentLookUp
        Me.InitialKeyValue = keyValue


        If showFindPanel Then
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If


        If showAutoFilter Then
            AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

    End Sub

    Private Sub GridEditorForm13_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed

        FormLauncher.SaveFormBounds(Me)

        ' Refreshing the parent lookup after closing lets the caller see rows added or changed
        ' here.
        If Me.ParentLookUpEdit IsNot Nothing Then

            GridHelper.RefreshLookUpValue(Me.ParentLookUpEdit)

        End If

    End Sub


    Private Sub GridEditorForm13_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Lets a form that refused access close without checking for changes.
            If SkipClosePrompt = True Then
                Exit Sub
            End If

            If GridHelper.HasPendingChangesOrDeletions(Me.DataView, DeletedKeys) Then

                ' The default button is the second one, No, so pressing Enter closes without
                ' saving.
                Dim answer As Integer = XtraMessageBox.Show(TranslationModule.Translate("آیا مایل به ذخیره سازی اطلاعات هستید "), TranslationModule.Translate("اخطار بسته شدن فرم"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = DialogResult.Yes Then

                    Me.DataView.CloseEditor()
                    ' UpdateCurrentRow returns False when the focused row fails ValidateRow;
                    ' closing is then cancelled so the row can be corrected.
                    If Me.DataView.UpdateCurrentRow() Then
                        SaveChanges(False)
                        ' Checked again after saving: if anything is still pending, for example
                        ' because the save did not go through, the form stays open instead of
                        ' losing those edits.
                        If GridHelper.HasPendingChangesOrDeletions(Me.DataView, DeletedKeys) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If

                ElseIf answer = DialogResult.Cancel Then

                    ' Cancel keeps the form open with its edits; No falls through and closes
                    ' without saving.
                    e.Cancel = True

                End If

            End If
        Catch
        End Try

    End Sub


    Private Sub LoadLookUpEditor()
        Try

            ' The Tag holds the distinct-value query, with the labelled lookup text wrapped as a
            ' derived table aliased k; the next line reuses it as the binding source.
            Me.CountLookUpRepository.Tag = "select Distinct Value from(" & DataAccess.FormatLabelText("EmptyItemsLookup", String.Empty, False) & ")k"


            GridHelper.BindRepositoryLookUpFromFile(Me.CountLookUpRepository, CStr(Me.CountLookUpRepository.Tag), "Id", "Value", String.Empty, False, 14)
            Me.DataGrid.RepositoryItems.Add(Me.CountLookUpRepository)
            ' Needs a grid column named Count. If it is missing the exception is swallowed and the
            ' column keeps its default editor.
            Me.DataView.Columns("Count").ColumnEdit = Me.CountLookUpRepository

        Catch
        End Try

    End Sub

    Private Sub ApplyGridLayout(ByVal view As GridView)
        Try

            GridHelper.ApplyColumnWidths(Me.DataGrid, Me.DataView, Me, LayoutName, False, False)


        Catch
        End Try
    End Sub

    Private Sub GridEditorForm13_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' When access is refused, the splash screen is closed first so the error box is not
            ' hidden behind it.
            If Not MainMenuHelper.IsFeatureAllowed(44, "EmptyItemsForm") Then

                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

                XtraMessageBox.Show(TranslationModule.Translate("دسترسی مجاز نیست") + CStr(44) + " " + AppHelper.AppInfo, TranslationModule.Translate("خطا"), MessageBoxButtons.OK, MessageBoxIcon.Error)

                Me.SkipClosePrompt = True
                Me.Close()

            End If


            FormLauncher.RestoreFormBounds(Me, 600, 700)

            ' The schema is read before any data so that captions and the column layout can be
            ' applied to it.
            Layout = DataAccess2.GetTableSchema(ViewName)

            If Layout.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("فایل کانفیگ یافت نشد"), TranslationModule.Translate("خطا"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If


            ' Renames the captions of Count and HeaderRowID in the schema before it is applied to
            ' the grid columns.
            GridHelper.SetColumnLayoutValue("Count", "Quantity", Layout)
            GridHelper.SetColumnLayoutValue("HeaderRowID", "Header row", Layout)

            Me.WhereClause = String.Empty
            Me.OrderClause = String.Empty


            Me.SelectQuery = "Select * From EmptyItemsView"

            If Me.SelectQuery.Length = 0 Then

                Me.SelectQuery = SqlClauseBuilder.BuildArrayValueList(Me.ViewName, Layout.Fields, True)

            End If


            Me.DataQuery = DataAccess.JoinNonEmpty(Me.SelectQuery, Me.WhereClause, Me.OrderClause)

            ' Loading must come before ApplyColumnLayout and the Columns lookups below, because
            ' the grid columns come from the bound table.
            Me.LoadData()


            GridHelper.ApplyColumnLayout(Me.DataView, Me.Layout, ColumnNames)

            Me.DataView.Columns("Id").Visible = False


            Me.LoadLookUpEditor()

            ApplyGridLayout(Me.DataView)


            ' Both lists are sized from ColumnNames, which the layout step has just filled.
            Me.OriginalValues = DataAccess.CreateBlankStrings(Me.ColumnNames.Count)
            Me.CurrentValues = DataAccess.CreateBlankStrings(Me.ColumnNames.Count)


            Me.DataView.OptionsView.ColumnAutoWidth = True


            ' The handlers are called directly with Nothing so the grid options match the buttons'
            ' initial checked state; neither handler reads its arguments.
            FindPanelItem_CheckedChanged(Nothing, Nothing)

            AutoFilterItem_CheckedChanged(Nothing, Nothing)


            ' Forces the grid to build its rows now so that FocusRowByValue can find the target
            ' row.
            Me.DataGrid.ForceInitialize()

            If Me.InitialKeyValue <> "-1" Then


                GridHelper.FocusRowByValue(Me.DataView, Me.InitialKeyValue, Me.KeyColumn)


            End If

        Catch ex As Exception
            ' Any load error is shown as a timed alert for 10000 ms instead of stopping the form.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' Translation runs in Finally, so the form's texts are translated even when loading
            ' failed part way.
            TranslationModule.TranslateForm(Me, Me.MainBarManager, Nothing)
        End Try

    End Sub

    Private Sub LoadData()
        Try

            ' The wait form is closed in Finally, so it goes away even when the query throws.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            DeletedKeys.Clear()

            ' Replacing the data source drops any unsaved grid edits, just as the line above drops
            ' pending deletions.
            Me.DataGrid.DataSource = DataAccess2.FillDataTable(Me.DataQuery, "Main")


        Catch ex As Exception
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    Private Sub RefreshItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick

        LoadData()

    End Sub

    Private Sub DeleteItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            ' Only Yes goes ahead; No, Cancel and closing the box all leave the rows as they are.
            If XtraMessageBox.Show(TranslationModule.Translate("آیا مایل به حذف هستید "), TranslationModule.Translate("توجه"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                Exit Sub
            End If

            ' Removes the selected rows from the grid and records their KeyColumn values in
            ' DeletedKeys; nothing reaches the database until SaveChanges.
            GridHelper.CollectAndDeleteSelectedRows(Me.DataView, DeletedKeys, Me.KeyColumn)

        Catch
        End Try
    End Sub

    Private Sub PrintPreviewItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick

        Me.DataView.ShowPrintPreview()

    End Sub

    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged

        If FindPanelItem.Checked Then
            Me.DataView.OptionsFind.AllowFindPanel = True
            Me.DataView.OptionsFind.AlwaysVisible = True
            Me.DataView.ShowFindPanel()
        Else
            Me.DataView.OptionsFind.AllowFindPanel = False
            Me.DataView.OptionsFind.AlwaysVisible = False
            Me.DataView.HideFindPanel()
        End If

    End Sub

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        Me.DataView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        Me.DataView.CloseEditor()
        ' Commits the open editor and the current row first, so SaveChanges sees the latest
        ' values; a row that fails validation blocks the save.
        If Me.DataView.UpdateCurrentRow() Then
            SaveChanges(True)
        End If

    End Sub


    Private Sub SaveChanges(ByVal reload As Boolean)
        Try

            ' Reloads only when the save reports success. The close path passes False because the
            ' form is about to close anyway.
            If GridHelper.SaveModifiedGridRows(Me, Me.DataView, ViewName, SelectQuery, KeyColumn, Layout, ColumnNames, OriginalValues, DeletedKeys, InsertedRows, UpdatedRows, False) Then
                If reload Then LoadData()
            End If

        Catch

        End Try

    End Sub
    Private Sub DataView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        ' NoAction stops the grid's own error box for rows rejected in ValidateRow.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub


    Private Sub DataView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim view As GridView = sender

            ' Rows need both a Count and a HeaderRowID; a failure marks e invalid, which stops
            ' UpdateCurrentRow before saving.
            GridHelper.ValidateColumnNotEmpty(view, "Count", e, True)
            GridHelper.ValidateNonEmptyString(view, "HeaderRowID", e)

        Catch

        End Try

    End Sub

    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown

        If e.KeyCode = Keys.Delete Then
            If Not XtraMessageBox.Show(TranslationModule.Translate("آیا مایل به حذف هستید "), TranslationModule.Translate("توجه"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Exit Sub
            End If

            ' Same confirmation and deletion path as the toolbar Delete button.
            GridHelper.CollectAndDeleteSelectedRows(Me.DataView, DeletedKeys, Me.KeyColumn)
        End If

    End Sub

    Private Sub SaveMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        ' Context-menu items reuse the toolbar handlers with Nothing arguments, which those
        ' handlers do not read.
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub


    Private Sub AddMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddMenuItem.Click

        Me.DataView.AddNewRow()

    End Sub

    Private Sub SelectAllMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectAllMenuItem.Click
        Me.DataView.SelectAll()
    End Sub


    Private Sub ClearSelectionMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearSelectionMenuItem.Click

        Me.DataView.ClearSelection()

    End Sub

    Private Sub DataView_ShownEditor(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataView.ShownEditor
        Try

            ' An integer Tag on a column is used as the maximum text length. Abs treats a negative
            ' Tag the same way, so a Tag of -50 gives a MaxLength of 50.
            If TypeOf Me.DataView.FocusedColumn.Tag Is Integer Then

                If TypeOf Me.DataView.ActiveEditor Is TextEdit Then

                    Dim textedit As TextEdit = Me.DataView.ActiveEditor
                    ' Applies only to plain text editors; lookup and other editors are left
                    ' unchanged.
                    textedit.Properties.MaxLength = CInt(Math.Abs(Me.DataView.FocusedColumn.Tag))

                End If

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("خطا در اعمال محدودیت ها" + ex.Message.ToString(), 10000)
        End Try
    End Sub


    Private Sub AddItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddItem.ItemClick
        Me.DataView.AddNewRow()
    End Sub

    ''' <summary>
    ''' Shortcut keys: F5 adds a row, F6 saves and F7 deletes the selection after confirmation.
    ''' </summary>
    Private Sub GridEditorForm13_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.F5 Then AddItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing)

    End Sub

End Class
