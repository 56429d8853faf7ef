' Lists the rows returned by a supplied query in a read-only grid, with bar items for the find
' panel, group panel, auto-filter row and selection options, and commands to open, copy or delete
' records. The constructor only stores the table, query, key column and delete prefix and sets
' which bar items are visible. The Load handler binds the grid and then runs each toggle handler
' once, so the view follows the bar items' checked states. Opening hands the grid, view and query
' to a ConfigurationForm3 owned by this form. Delete and copy run statements built from the stored
' fields and rebind with the same query. On close the form saves its bounds and refreshes the
' combo box or lookup it was given.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class RecordGridForm5

    Private tableName As String
    ''' <summary>
    ''' Passed to GridHelper.JoinSelectedValuesWithPrefix, which builds the key list that delete
    ''' appends after the table name.
    ''' </summary>
    Private referenceName As String
    Private deletePrefix As String
    ''' <summary>
    ''' Column whose value identifies a row; focus, open, delete and copy all read it.
    ''' </summary>
    Private keyField As String
    Private formId As Integer
    Private columnLists As ProcessingState.ColumnLists = Nothing
    Private selectQuery As String
    Private columnWidths As String
    Private fixedColumns As String
    Private activeView As DevExpress.XtraGrid.Views.Base.BaseView
    Private activeColumn As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Refreshed on close so the caller's control reflects records changed here; either may be
    ''' Nothing.
    ''' </summary>
    Private ownerCombo As ComboBox
    Private ownerLookUp As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' A value of -1 means no row is focused after loading.
    ''' </summary>
    Private focusId As Integer

    ''' <summary>
    ''' Every toolbar option defaults to True. The grid's selection settings set here are later
    ''' overwritten in Load by the bar items' checked states.
    ''' </summary>
    Sub New(table As String, query As String, reference As String, formNumber As Integer, prefix As String, keyColumn As String, title As String, Optional formWidth As Integer = 1024, Optional formHeight As Integer = 728, Optional widths As String = "", Optional combo As ComboBox = Nothing, Optional focusValue As Integer = -1, Optional lookUp As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional fixedColumnList As String = "", Optional showMainMenu As Boolean = True, Optional showFindPanel As Boolean = True, Optional showGroupPanel As Boolean = True, Optional showAutoFilter As Boolean = True, Optional showFilterEditor As Boolean = True, Optional showMultiSelect As Boolean = True, Optional showMultiSelectMode As Boolean = True, Optional multiSelect As Boolean = True, Optional rowSelect As Boolean = True)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        tableName = table
        deletePrefix = prefix
        keyField = keyColumn
        referenceName = reference
        formId = formNumber
        ownerCombo = combo
        ownerLookUp = lookUp
        focusId = focusValue
        selectQuery = query

        Me.Text = title
        columnWidths = widths
        fixedColumns = fixedColumnList
        ' Each flag becomes an index through GridHelper.BoolToIndex and is cast to
        ' BarItemVisibility, so the meaning of each value comes from that helper.
        MainMenuItem.Visibility = CType(GridHelper.BoolToIndex(showMainMenu), BarItemVisibility)
        FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(showFindPanel), BarItemVisibility)
        GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(showGroupPanel), BarItemVisibility)
        AutoFilterItem.Visibility = CType(GridHelper.BoolToIndex(showAutoFilter), BarItemVisibility)
        FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(showFilterEditor), BarItemVisibility)
        MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(showMultiSelect), BarItemVisibility)
        MultiSelectModeItem.Visibility = CType(GridHelper.BoolToIndex(showMultiSelectMode), BarItemVisibility)
        RecordView.OptionsSelection.MultiSelect = multiSelect
        If rowSelect = True Then
            RecordView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            RecordView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If

    End Sub
    ''' <summary>
    ''' Runs on every close, including the one requested during Load.
    ''' </summary>
    Private Sub RecordGridForm5_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If ownerCombo IsNot Nothing Then DataAccess.ReloadComboBoxBinding(ownerCombo)
        If ownerLookUp IsNot Nothing Then GridHelper.RefreshLookUpValue(ownerLookUp)
    End Sub
    ''' <summary>
    ''' Step order matters: the feature check comes first, then the grid is bound, and only then are
    ''' handlers, widths, fixed columns and focus applied to the bound view.
    ''' </summary>
    Private Sub RecordGridForm5_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Feature 74 must be allowed. Otherwise the splash form is closed, a message naming
            ' feature 74 and the application info is shown, and Close is requested.
            If MainMenuHelper.IsFeatureAllowed(74, CallerVerifier.GetString2(-1144247508)) = False Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) + CStr(74) + CallerVerifier.GetString2(-1144108132) + AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Hand)
                Me.Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 750, 520)
            GridHelper.AddDefaultComboItems(CType(Me.ComboEditItem.Edit, RepositoryItemComboBox))
            ComboEditItem.EditValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144151532)) 'kullanıcı seçimi
            ' Binding comes before the width, fixing and focus steps, because all of them look up
            ' columns or rows of the bound view.
            DataAccess2.BindGridFromCode(RecordGrid, selectQuery)
            ' Rows are never edited in place; changes go through ConfigurationForm3.
            RecordView.OptionsBehavior.Editable = False
            RecordView.OptionsFind.HighlightFindResults = True
            ' The handlers read only their bar item's Checked state, so passing Nothing applies
            ' the current states to the view.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            GroupPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            ' Running these two handlers replaces the multiSelect and rowSelect values given to
            ' the constructor.
            MultiSelectModeItem_CheckedChanged(Nothing, Nothing)
            MultiSelectItem_CheckedChanged(Nothing, Nothing)
            GridHelper.ApplyColumnWidths(RecordGrid, RecordView, Me, columnWidths, False, False)
            GridHelper.FixColumns(RecordGrid, RecordView, fixedColumns)

            ' The key is compared as text against keyField, so focusId 12 looks for "12".
            If focusId <> (-1) Then GridHelper.FocusRowByValue(RecordView, CStr(focusId), keyField)
        Catch ex As Exception
            ' Any failure above ends the remaining steps, but Finally still translates the form.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, ItemManager, Nothing)

        End Try
    End Sub
    ''' <summary>
    ''' Both AllowFindPanel and AlwaysVisible change together: when checked the panel stays open,
    ''' and when unchecked it cannot be opened.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged 'Arama Çubuğu

        If FindPanelItem.Checked = True Then
            RecordView.OptionsFind.AllowFindPanel = True
            RecordView.OptionsFind.AlwaysVisible = True
            RecordView.ShowFindPanel()
        Else
            RecordView.OptionsFind.AllowFindPanel = False
            RecordView.OptionsFind.AlwaysVisible = False
            RecordView.HideFindPanel()
        End If

    End Sub
    Private Sub GroupPanelItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        RecordView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub
    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        RecordView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub
    Private Sub PrintPreviewItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        RecordView.ShowPrintPreview()
    End Sub
    Private Sub RecordGrid_DoubleClick(sender As Object, e As EventArgs) Handles RecordGrid.DoubleClick
        OpenRecordItem_ItemClick(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Exports the view using the combo item's current text as an argument. It returns when
    ''' MainView is not a GridView, and any exception is caught without a message.
    ''' </summary>
    Private Sub ApplyFilterItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ApplyFilterItem.ItemClick
        Try
            Dim view As GridView = TryCast(RecordGrid.MainView, GridView)
            If view Is Nothing Then Return
            GridHelper.ExportGridView(Me.RecordGrid, view, CStr(ComboEditItem.EditValue), False, True)

        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Shows 1-based row numbers, so handle 0 displays "1". Negative handles are left unchanged.
    ''' </summary>
    Private Sub RecordView_CustomDrawRowIndicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles RecordView.CustomDrawRowIndicator   'Numaralı Rapor 
        Dim view As GridView = DirectCast(sender, GridView)
        If e.Info.IsRowIndicator = True And e.RowHandle >= 0 Then e.Info.DisplayText = (e.RowHandle + 1).ToString()
    End Sub

    ''' <summary>
    ''' Opens the view's column customization.
    ''' </summary>
    Private Sub ExportItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExportItem.ItemClick
        GridHelper.SetCustomizationVisible(RecordView, True)

    End Sub
    Private Sub FilterEditorItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(RecordView)
    End Sub
    ''' <summary>
    ''' Collapse and expand differ only in the first argument passed to SetColumnsVisibility.
    ''' </summary>
    Private Sub CollapseItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CollapseItem.ItemClick
        GridHelper.SetColumnsVisibility(RecordView, False, False, False)
    End Sub
    Private Sub ExpandItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExpandItem.ItemClick
        GridHelper.SetColumnsVisibility(RecordView, True, False, False)
    End Sub
    ''' <summary>
    ''' The caption is swapped to a translated text for the mode now in effect.
    ''' </summary>
    Private Sub MultiSelectModeItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        If MultiSelectModeItem.Checked = True Then
            MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144292194))
            RecordView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144307604))
            RecordView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub
    Private Sub MultiSelectItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        RecordView.OptionsSelection.MultiSelect = MultiSelectItem.Checked
    End Sub
    ''' <summary>
    ''' Rebinds with the stored query behind a wait form. Catch closes the wait form before the
    ''' message box, and Finally closes it again on every path.
    ''' </summary>
    Private Sub ReloadItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DataAccess2.BindGridFromCode(RecordGrid, selectQuery)
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub ColumnWidthItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ColumnWidthItem.CheckedChanged
        RecordView.OptionsView.ColumnAutoWidth = ColumnWidthItem.Checked
    End Sub

    ''' <summary>
    ''' Passes True and key 0, so no focused row is needed; the owned form gets the grid and query
    ''' to work with.
    ''' </summary>
    Private Sub OpenChildItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles OpenChildItem.ItemClick
        Try
            Dim yenidüzenleform As ConfigurationForm3 = New ConfigurationForm3(True, formId, keyField, 0, Me.RecordGrid, Me.RecordView, selectQuery)
            Me.AddOwnedForm(yenidüzenleform)
            yenidüzenleform.Show()
        Catch
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
    ''' <summary>
    ''' Passes False and the focused row's key. If that key cannot be converted to Integer, the
    ''' exception is caught, only the wait form closes and no form opens.
    ''' </summary>
    Private Sub OpenRecordItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles OpenRecordItem.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim yenidüzenleform As ConfigurationForm3 = New ConfigurationForm3(False, formId, keyField, CInt(RecordView.GetRowCellValue(RecordView.FocusedRowHandle, RecordView.Columns.ColumnByFieldName(keyField))), RecordGrid, Me.RecordView, selectQuery)
            Me.AddOwnedForm(yenidüzenleform)
            yenidüzenleform.Show()
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Reached from the bar item and the context menu.
    ''' </summary>
    Private Sub DeleteItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick

        Try
            ' An empty result means nothing is selected, which leads to the error message below
            ' instead of a statement.
            Dim Id As String = GridHelper.JoinSelectedValuesWithPrefix(RecordView, keyField, deletePrefix)
            If Id.Length > 0 Then
                ' The selected rows' display texts go into the shared DataAccess.ControlTypeName
                ' and are then formatted into the confirmation text.
                DataAccess.ControlTypeName = GridHelper.JoinSelectedDisplayTexts(RecordView, CallerVerifier.GetString2(-1144223305), True, True)
                ' The default button is the second one, so only an explicit Yes deletes; No and
                ' Cancel do nothing.
                If (DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142440508)), DataAccess.ControlTypeName), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), System.Windows.Forms.MessageBoxButtons.YesNoCancel, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes) Then
                    ' The statement is a fixed text, then the table name, then the prefixed key
                    ' list. The grid is rebound afterwards so deleted rows disappear.
                    Dim silkomutu As String = CallerVerifier.GetString2(-1144253916) + tableName + Id
                    DataAccess2.ExecuteNonQueryIsolated(silkomutu)
                    DataAccess2.BindGridFromCode(RecordGrid, selectQuery)
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142440689)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString)
        End Try
    End Sub

    Private Sub OpenChildMenu_Click(sender As Object, e As EventArgs) Handles OpenChildMenu.Click
        OpenChildItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub OpenRecordMenu_Click(sender As Object, e As EventArgs) Handles OpenRecordMenu.Click
        OpenRecordItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub DeleteMenu_Click(sender As Object, e As EventArgs) Handles DeleteMenu.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Enter does the same as a double click: it opens the focused record.
    ''' </summary>
    Private Sub RecordView_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles RecordView.KeyDown
        Try
            If (e.KeyCode = System.Windows.Forms.Keys.Enter) Then
                OpenRecordItem_ItemClick(Nothing, Nothing)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Shown with this form as owner.
    ''' </summary>
    Private Sub AboutItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AboutItem.ItemClick
        Dim form As Form = AppHost.AppHost.GetAboutForm()
        form.Show(Me)

    End Sub
    ''' <summary>
    ''' Builds a statement around the focused row's key and runs it, then reloads the grid.
    ''' </summary>
    Private Sub CopyRowItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CopyRowItem.ItemClick
        Try
            Dim target As String
            ' DataAccess.IsDirty picks both the text inserted into the statement and which
            ' executor runs it.
            If DataAccess.IsDirty = True Then
                target = CallerVerifier.GetString2(-1142440435)
            Else
                target = CallerVerifier.GetString2(-1142440024)
            End If
            ' Reuses the shared DataAccess.ControlTypeName, which delete also writes, to hold the
            ' statement.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142440034) & target & CallerVerifier.GetString2(-1142455486) & RecordView.GetRowCellValue(RecordView.FocusedRowHandle, RecordView.Columns(keyField)) & CallerVerifier.GetString2(-1144100262)
            If DataAccess.IsDirty = True Then
                ' Runs on DataAccess.Connection through ExecuteNonQueryReport; the other branch
                ' uses DataAccess2.ExecuteWithStatus. Both pass 30 and the same flags except the
                ' extra final True.
                DataAccess.ExecuteNonQueryReport(DataAccess.ControlTypeName, DataAccess.Connection, 30, True, False)
            Else
                DataAccess2.ExecuteWithStatus(DataAccess.ControlTypeName, 30, True, False, True)
            End If

            ' Reloads through the reload handler, so a wait form is shown while rebinding.
            ReloadItem_ItemClick(Nothing, Nothing)
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString)
        End Try
    End Sub
    Private Sub CopyRowMenu_Click(sender As Object, e As System.EventArgs) Handles CopyRowMenu.Click
        CopyRowItem_ItemClick(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' F9 shows the same feature number, 74, that Load checks.
    ''' </summary>
    Private Sub RecordGridForm5_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If (e.KeyCode = System.Windows.Forms.Keys.F9) Then
            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) + CStr(74), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
        End If
    End Sub

End Class
