' Shows the rows of ItemMaster in an editable DevExpress grid and lets the user add, validate,
' save and delete them. The constructor sets the focus and toolbar options. Load then checks
' permission 92, registers the form with ServiceRegistry, reads the column schema, binds the data
' and only then applies the layout, the lookup editors and the widths, because those steps need
' the grid columns to exist. Saving goes through GridHelper.SaveModifiedGridRows, and closing asks
' about unsaved work. mDefaultValues is shared state: LoadData clears it, and the pending-change
' check, delete and save all read or update it.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class DataBrowserForm2
    ''' <summary>
    ''' Optional editor from the caller; after this form closes its lookup values are refreshed so
    ''' it sees rows edited here.
    ''' </summary>
    Private LooUpEdit As LookUpEdit
    Private mLayoutPath As String = ""
    ''' <summary>
    ''' Schema read in Load; if its Fields are Nothing the form closes, otherwise it feeds column
    ''' layout and saving.
    ''' </summary>
    Private mLayout As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by ApplyColumnLayout; its count sizes mCaptions and mWidth, so they must be rebuilt
    ''' after it.
    ''' </summary>
    Private mCodes As List(Of String) = New List(Of String)
    Private mPrimaryKeyFieldName As String
    Private mPrimaryKeyFieldValue As String
    Private mTableName As String
    Private mColumns As String
    Private mColumnSet As String
    Private mDescriptor As String
    Private mCaptions As List(Of String) = New List(Of String)
    Private mWidth As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Tied to the currently loaded data, so every LoadData clears it before binding new rows.
    ''' </summary>
    Private mDefaultValues As List(Of String) = New List(Of String)

    ''' <summary>
    ''' Each editor's Tag is set in LookUpEditFill and then passed on to the binding call.
    ''' </summary>
    Private RepositoryItemLookUpEditType As New RepositoryItemLookUpEdit
    Private RepositoryItemLookUpEditDescription As New RepositoryItemLookUpEdit
    Private RepositoryItemLookUpEditCODE As New RepositoryItemLookUpEdit

    ''' <summary>
    ''' Set only when the permission check fails, so FormClosing skips the unsaved-changes prompt
    ''' for a form that never loaded data.
    ''' </summary>
    Private formClose As Boolean = False

    ''' <summary>
    ''' A primary key value of "-1" means no row is focused after loading; any other value is
    ''' searched in the primaryKeyFieldName column.
    ''' </summary>
    Public Sub New(Optional ByVal primaryKeyFieldName As String = "Id", Optional ByVal Title As String = "",
                   Optional ByVal mPrimaryKeyFieldValue As String = "-1",
                   Optional ByVal AllowFindPanel As Boolean = True,
                   Optional ByVal AllowAutoFilter As Boolean = True,
                   Optional ByVal AllowSearchButton As Boolean = True, Optional ByVal frm As LookUpEdit = Nothing)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.mPrimaryKeyFieldName = primaryKeyFieldName
        ' An empty title keeps the caption set by the designer.
        If Title.Length > 0 Then Me.Text = Title
        Me.LooUpEdit = frm
        Me.mPrimaryKeyFieldValue = mPrimaryKeyFieldValue
        ' These lines only set visibility; the checked state of the items decides the find panel
        ' and the filter row when Load calls their handlers.
        If AllowFindPanel = True Then
            Me.FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            Me.FindPanelItem.Visibility = BarItemVisibility.Never
        End If
        If AllowAutoFilter = True Then
            Me.AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            Me.AutoFilterItem.Visibility = BarItemVisibility.Never
        End If

    End Sub

#Region "FORM METHODS"
    ''' <summary>
    ''' Form Closed Event Is Raised When Form Official Closed.
    ''' </summary>
    Private Sub Form_Events(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Unregisters first; every error here is swallowed, so cleanup problems never surface
            ' when the form closes.
            ServiceRegistry.SetDataBrowserForm2(Nothing)
            FormLauncher.SaveFormBounds(Me)
            If Not LooUpEdit Is Nothing Then GridHelper.RefreshLookUpValue(LooUpEdit)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Form Closing Event Allow To Save Data If We Have Un- Save Modification.
    ''' </summary>
    Private Sub Form_Events(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Lets a permission-denied close through without checking the grid.
            If Me.formClose = True Then Exit Sub
            If GridHelper.HasPendingChangesOrDeletions(Me.DataView, Me.mDefaultValues) = True Then
                ' Default button is No. Yes saves without reloading because the form is closing,
                ' No closes and discards the changes, Cancel keeps the form open.
                Select Case XtraMessageBox.Show(TranslationModule.Translate("Υπάρχουν αλλαγμένα ή νέα δεδομένα.<br>Θέλετε να τα αποθηκεύσετε;"), TranslationModule.Translate("Αποθήκευση"), System.Windows.Forms.MessageBoxButtons.YesNoCancel, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2)

                    Case Windows.Forms.DialogResult.Yes
                        ' CloseEditor pushes the value being typed into the row; UpdateCurrentRow
                        ' runs ValidateRow, and an invalid row cancels the close instead of
                        ' saving.
                        Me.DataView.CloseEditor()
                        If Me.DataView.UpdateCurrentRow Then Me.SaveData(False) Else e.Cancel = True
                        ' A failed save leaves the changes pending, and the form stays open with them.
                        If GridHelper.HasPendingChangesOrDeletions(Me.DataView, Me.mDefaultValues) Then e.Cancel = True
                    Case Windows.Forms.DialogResult.Cancel
                        e.Cancel = True
                End Select
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "DATAGRID METHODS"

    Private Sub LookUpEditFill()
        Try
            RepositoryItemLookUpEditCODE.Tag = "CODE"
            ' The Tag string is passed as the second argument, so the editor's Tag and the data it
            ' binds stay in step.
            GridHelper.BindRepositoryLookUpFromFile(RepositoryItemLookUpEditCODE, CStr(RepositoryItemLookUpEditCODE.Tag), "Code", "Code", String.Empty, False, 14)
            Me.DataGrid.RepositoryItems.Add(RepositoryItemLookUpEditCODE)
            ' Throws if the grid has no such column; the catch reports the message through
            ' ShowTimedAlert with a 10000 timeout and skips the remaining editors.
            Me.DataView.Columns("Code").ColumnEdit = RepositoryItemLookUpEditCODE

            RepositoryItemLookUpEditType.Tag = "Barcode"
            GridHelper.BindRepositoryLookUpFromFile(RepositoryItemLookUpEditType, CStr(RepositoryItemLookUpEditType.Tag), "Barcode", "Barcode", String.Empty, False, 14)
            Me.DataGrid.RepositoryItems.Add(RepositoryItemLookUpEditType)
            Me.DataView.Columns("Type").ColumnEdit = RepositoryItemLookUpEditType

            RepositoryItemLookUpEditDescription.Tag = "Type"
            GridHelper.BindRepositoryLookUpFromFile(RepositoryItemLookUpEditDescription, CStr(RepositoryItemLookUpEditDescription.Tag), "Barcode", "Type", String.Empty, False, 14)
            Me.DataGrid.RepositoryItems.Add(RepositoryItemLookUpEditDescription)
            Me.DataView.Columns("Description").ColumnEdit = RepositoryItemLookUpEditDescription

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Sets fixed widths on DataView; because Load has turned on ColumnAutoWidth, these widths act
    ''' as proportions of the visible grid width.
    ''' </summary>
    Private Sub DataGridFormatGrid(ByVal gv As GridView)
        Try
            Me.DataView.Columns("Barcode").Visible = False
            Me.DataView.Columns("Code").Width = 90
            Me.DataView.Columns("Type").Width = 200
            Me.DataView.Columns("Description").Width = 150
            Me.DataView.Columns("TotalPers").Width = 130
            Me.DataView.Columns("Stock").Width = 130
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

#End Region

#Region "BAR BUTTONS"

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Without feature 92 the splash is closed, an error is shown and the form closes.
            If Not MainMenuHelper.IsFeatureAllowed(92, "") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Δεν έχετε ανάλογα δικαιώματα λειτουργίας. Επικοινωνήστε με π διαχειριστή σας. Κωδικός Δικαιώματος : ") & 92 & " - " & AppHelper.AppInfo, TranslationModule.Translate("Πρόβλημα"), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                ' Must be set before Close so FormClosing does not prompt.
                formClose = True
                Me.Close()
            End If

            ServiceRegistry.SetDataBrowserForm2(Me)

            ' 850 and 600 are passed as the size arguments used by RestoreFormBounds.
            FormLauncher.RestoreFormBounds(Me, 850, 600)
            Me.mLayout = DataAccess2.GetTableSchema(mLayoutPath)

            If Me.mLayout.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Δεν υπάρχει καθορισμένη διάταξη."), TranslationModule.Translate("Πρόβλημα"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ' Registers the five displayed columns in the layout before ApplyColumnLayout reads
            ' it.
            GridHelper.SetColumnLayoutValue("Code", "", Me.mLayout)
            GridHelper.SetColumnLayoutValue("Type", "", Me.mLayout)
            GridHelper.SetColumnLayoutValue("Description", "", Me.mLayout)
            GridHelper.SetColumnLayoutValue("TotalPers", "", Me.mLayout)
            GridHelper.SetColumnLayoutValue("Stock", "", Me.mLayout)

            Me.mTableName = ""
            Me.mColumnSet = String.Empty
            Me.mDescriptor = "Barcode"
            ' Builds the column specification that LoadData passes to FillDataTable.
            Me.mColumns = DataAccess.JoinNonEmpty(Me.mTableName, Me.mColumnSet, Me.mDescriptor)

            ' Binding must come before the layout, lookup and width steps, because they index
            ' DataView.Columns by name.
            LoadData()

            GridHelper.ApplyColumnLayout(Me.DataView, Me.mLayout, Me.mCodes)
            ' Captions and widths are blank lists of the same length as mCodes, which SaveData
            ' receives alongside it.
            Me.mCaptions = DataAccess.CreateBlankStrings(Me.mCodes.Count)
            Me.mWidth = DataAccess.CreateBlankStrings(Me.mCodes.Count)
            Me.DataView.OptionsView.ColumnAutoWidth = True

            ' The handlers ignore their arguments, so calling them with Nothing syncs the grid to
            ' the items' current checked state.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            LookUpEditFill()
            DataGridFormatGrid(Me.DataView)
            ' Forces the grid to finish creating its view so the row search below can find rows.
            Me.DataGrid.ForceInitialize()

            If Me.mPrimaryKeyFieldValue <> "-1" Then
                GridHelper.FocusRowByValue(Me.DataView, mPrimaryKeyFieldValue, mPrimaryKeyFieldName)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even when loading fails, so the form's texts are always translated.
            TranslationModule.TranslateForm(Me, Me.BarManager, Nothing)
        End Try
    End Sub

    Public Sub LoadData()
        Try
            ' The wait form is closed in Finally, and load errors are swallowed, so on failure the
            ' grid keeps its previous data source.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Me.mDefaultValues.Clear()
            Me.DataGrid.DataSource = DataAccess2.FillDataTable(Me.mColumns, "ItemMaster")
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Refresh Button Refresh Current Form Data .
    ''' </summary>
    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        LoadData()
    End Sub

    Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick

        Try
            If XtraMessageBox.Show(TranslationModule.Translate("Θέλετε σίγουρα να σβήσετε την εγγραφή αυτή;"), TranslationModule.Translate("Διαγραφή Καταχώρησης - Εξαφάνισης Αντικειμένου"), System.Windows.Forms.MessageBoxButtons.YesNoCancel, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                ' Works on the selected rows and uses mDefaultValues and the key field to track
                ' what was deleted.
                GridHelper.CollectAndDeleteSelectedRows(Me.DataView, Me.mDefaultValues, Me.mPrimaryKeyFieldName)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Both the print and the preview buttons open the preview.
    ''' </summary>
    Private Sub PrintItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        Me.DataView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked = True Then
            Me.DataView.OptionsFind.AllowFindPanel = True
            Me.DataView.OptionsFind.AlwaysVisible = True
            Me.DataView.ShowFindPanel()

        Else
            Me.DataView.OptionsFind.AllowFindPanel = False
            Me.DataView.OptionsFind.AlwaysVisible = False
            Me.DataView.HideFindPanel()
        End If

    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        ' Public handler state mirrors the toolbar check directly.
        Me.DataView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        Me.DataView.CloseEditor()
        ' Saves and reloads only when the current row passes ValidateRow; otherwise the row stays
        ' in edit with its column errors.
        If Me.DataView.UpdateCurrentRow Then Me.SaveData(True)

    End Sub

    Private Sub SaveData(ByVal reloadData As Boolean)
        Try
            ' Reloads only when the save reports success, so a failed save leaves the user's edits
            ' in the grid.
            If GridHelper.SaveModifiedGridRows(Me, Me.DataView, Me.mLayoutPath, Me.mTableName, Me.mPrimaryKeyFieldName, Me.mLayout, Me.mCodes, Me.mCaptions, Me.mDefaultValues, Nothing, Nothing, False) Then
                If reloadData Then LoadData()
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "DATAGRID EVENTS"

    Private Sub DataView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        ' NoAction suppresses the grid's own error dialog; the column errors set in ValidateRow
        ' show instead and the row stays open.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    Private Sub DataView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim view As GridView = sender
            GridHelper.ValidateColumnNotEmpty(view, "Code", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Type", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Description", e, True)

            ' Either quantity is enough: Stock "" with TotalPers "5" passes and clears the Stock
            ' error; both "" fails with the error on Stock. Or evaluates both sides.
            If view.GetRowCellValue(e.RowHandle, "Stock").ToString.Length > 0 Or
                view.GetRowCellValue(e.RowHandle, "TotalPers").ToString.Length > 0 Then
                view.SetColumnError(view.Columns("Stock"), String.Empty)
            Else
                e.Valid = False
                ' The error always goes on the Stock column, even when TotalPers was the intended
                ' field.
                view.SetColumnError(view.Columns("Stock"), TranslationModule.Translate("Παρακαλώ εισάγετε ποσότητα"))
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same confirmation and delete as DeleteItem but outside a Try, so a delete error is not
    ''' caught here.
    ''' </summary>
    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate("Θέλετε σίγουρα να σβήσετε την εγγραφή αυτή;"), TranslationModule.Translate("Διαγραφή Καταχώρησης - Εξαφάνισης Αντικειμένου"), System.Windows.Forms.MessageBoxButtons.YesNoCancel, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(Me.DataView, Me.mDefaultValues, Me.mPrimaryKeyFieldName)
            End If
        End If

    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub RefreshMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddRowMenuItem_Click(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        ' Starts a new row, which raises InitNewRow below.
        Me.DataView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        Me.DataView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        Me.DataView.ClearSelection()
    End Sub

    Private Sub AddRowItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        Me.DataView.AddNewRow()
    End Sub

    Private Sub DataView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles DataView.InitNewRow
        ' New rows start with empty strings in both quantity columns, so ValidateRow flags them
        ' until one is filled.
        Me.DataView.SetRowCellValue(Me.DataView.FocusedRowHandle, Me.DataView.Columns("TotalPers"), String.Empty)
        Me.DataView.SetRowCellValue(Me.DataView.FocusedRowHandle, Me.DataView.Columns("Stock"), String.Empty)

    End Sub

    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' F5 adds a row, F6 saves, F7 deletes with confirmation.
        If e.KeyCode = Keys.F5 Then Me.AddRowItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then Me.SaveItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then Me.DeleteItem_ItemClick(Nothing, Nothing)

    End Sub

    Private Sub DataView_ShownEditor(sender As Object, e As EventArgs) Handles DataView.ShownEditor
        Try
            ' A column whose Tag is an Integer limits the text length; Math.Max sets a floor of 2,
            ' so Tag 1 gives 2 and Tag 30 gives 30.
            If TypeOf Me.DataView.FocusedColumn.Tag Is Integer AndAlso TypeOf Me.DataView.ActiveEditor Is TextEdit Then
                CType(CType(Me.DataView.ActiveEditor, TextEdit).Properties, RepositoryItemTextEdit).MaxLength = Math.Max(Me.DataView.FocusedColumn.Tag, 2)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Πρόβλημα  " + ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub ShowFormItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ShowFormItem.ItemClick
        ' Shows the bulk update form owned by this form, so it stays above it.
        AppHost.AppHost.GetBulkUpdateForm().Show(Me)
    End Sub

#End Region

    Private Sub ShowFormMenuItem_Click(sender As Object, e As EventArgs) Handles ShowFormMenuItem.Click
        ' Same action as ShowFormItem, reached from the menu.
        AppHost.AppHost.GetBulkUpdateForm().Show(Me)
    End Sub

End Class
