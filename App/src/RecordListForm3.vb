' A list window that loads records into a DevExpress grid from a code passed by its caller, and
' lets the user add, edit, delete, refresh, filter, print and export them. The constructor stores
' the caller's parameters in fields and sets toolbar visibility and selection options. Load checks
' the permission, binds the grid, and then applies the toolbar state. Add and Edit open
' SettingsForm7 with the same grid, view and code so it can rebind after saving. Delete builds a
' DELETE statement from the selected rows and rebinds. On close, the caller's combo box or lookup
' editor is refreshed.
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraSpreadsheet

Public NotInheritable Class RecordListForm3

    Dim frSQL As String
    Dim frMst As String
    Dim frKey As String
    Dim frKey2 As String
    Dim frCpt As Integer
    Dim frPrv As ProcessingState.ColumnLists = New ProcessingState.ColumnLists
    Dim frSet1 As String
    Dim frSet2 As String
    Dim frSet3 As String
    Dim frvDView As BaseView
    Dim frvDColumn As GridColumn
    Dim cmb_stock_a1 As System.Windows.Forms.ComboBox
    Dim lev_depot_a1 As DevExpress.XtraEditors.LookUpEdit
    Dim frFk As Integer
    ''' <summary>
    ''' The parameters are stored under shifted names: par_mst becomes frSet1, the code used for
    ''' every grid bind; par_key becomes frMst; lfKunci becomes frKey; and lfField becomes frKey2,
    ''' the key column. Each xp_ flag shows or hides one toolbar item. xp_mm turns multi-select on,
    ''' and xp_re picks row selection over cell selection.
    ''' </summary>
    Sub New(ByVal par_sql As String,
            ByVal par_mst As String,
            ByVal par_key As String,
            ByVal par_captype As Integer,
            ByVal lfKunci As String,
            ByVal lfField As String,
            ByVal lfCaption As String,
            Optional ByVal lfWidth As Integer = 1024,
            Optional ByVal lfHeight As Integer = 728,
            Optional ByVal par_key2 As String = "",
            Optional ByVal cmb_stock_ab As ComboBox = Nothing,
            Optional ByVal frFksel As Integer = -1,
            Optional ByVal lev_depot_ab As LookUpEdit = Nothing,
            Optional ByVal par_set1 As String = "",
            Optional ByVal xp_ac As Boolean = True,
            Optional ByVal xp_ed As Boolean = True,
            Optional ByVal xp_rf As Boolean = True,
            Optional ByVal xp_jp As Boolean = True,
            Optional ByVal xp_pf As Boolean = True,
            Optional ByVal xp_ex As Boolean = True,
            Optional ByVal xp_el As Boolean = True,
            Optional ByVal xp_mm As Boolean = True,
            Optional ByVal xp_re As Boolean = True)
        InitializeComponent()
        frSQL = par_sql
        frKey = lfKunci
        frKey2 = lfField
        frMst = par_key
        frCpt = par_captype
        cmb_stock_a1 = cmb_stock_ab
        lev_depot_a1 = lev_depot_ab
        frFk = frFksel
        frSet1 = par_mst
        Me.Text = lfCaption
        frSet2 = par_key2
        frSet3 = par_set1

        setProperty.Visibility = GridHelper.BoolToIndex(xp_ac)
        stiFind.Visibility = GridHelper.BoolToIndex(xp_ed)
        stiShowGroup.Visibility = GridHelper.BoolToIndex(xp_rf)
        setShowFilter.Visibility = GridHelper.BoolToIndex(xp_jp)
        setFilter.Visibility = GridHelper.BoolToIndex(xp_pf)
        stiMultiSelect.Visibility = GridHelper.BoolToIndex(xp_ex)
        stiShowMultiSelect.Visibility = GridHelper.BoolToIndex(xp_el)

        ' The check states set here are read again by the CheckedChanged handlers that Load calls,
        ' so the view keeps these choices after binding.
        viwMain.OptionsSelection.MultiSelect = xp_mm
        stiMultiSelect.Checked = xp_mm
        stiShowMultiSelect.Checked = xp_re
        If xp_re = True Then
            viwMain.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            viwMain.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If

    End Sub
    ''' <summary>
    ''' Refreshes the caller's combo box or lookup editor, when one was passed, so it shows records
    ''' added or removed in this window.
    ''' </summary>
    Private Sub RecordListForm3_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If cmb_stock_a1 IsNot Nothing Then
            DataAccess.ReloadComboBoxBinding(cmb_stock_a1)
        End If
        If Not (lev_depot_a1 Is Nothing) Then
            GridHelper.RefreshLookUpValue(lev_depot_a1)
        End If
    End Sub
    Private Sub RecordListForm3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Feature 87 is the permission checked here. If it is denied, the splash screen is
            ' closed before the message box appears, so the message is not hidden behind it.
            If MainMenuHelper.IsFeatureAllowed(87, "View Lookup") = False Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Tidak mempunyai hak akses terhadap Menu ") & CStr(87) & _
                                    vbCrLf & " Hubungi Administrator System" & vbCrLf & vbCrLf & AppHelper.AppInfo, _
                                    TranslationModule.Translate("Perhatian"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 750, 520)
            GridHelper.AddDefaultComboItems(CType(btnSettingWidth.Edit, RepositoryItemComboBox))
            btnSettingWidth.EditValue = TranslationModule.Translate("Setting Width")
            ' The grid is bound before the handlers, widths and fixed columns below are applied,
            ' because those steps work on the columns the bind creates.
            DataAccess2.BindGridFromCode(grdMain, frSet1)
            viwMain.OptionsBehavior.Editable = False
            viwMain.OptionsFind.HighlightFindResults = True

            ' Each handler is called directly with Nothing so the view matches the check states
            ' set in the constructor. The handlers read only the bar items, never their arguments.
            stiFind_CheckedChanged(Nothing, Nothing)
            stiShowGroup_CheckedChanged(Nothing, Nothing)
            setShowFilter_CheckedChanged(Nothing, Nothing)
            stiShowMultiSelect_CheckedChanged(Nothing, Nothing)
            stiMultiSelect_CheckedChanged(Nothing, Nothing)
            GridHelper.ApplyColumnWidths(grdMain, viwMain, Me, frSet2, False, False)
            GridHelper.FixColumns(grdMain, viwMain, frSet3)

            ' -1 is the default and means no row is preselected. Otherwise the row whose frKey2
            ' column matches frFk's text gets the focus. For example, frFk 42 looks for "42".
            If Not frFk = -1 Then

                GridHelper.FocusRowByValue(viwMain, CStr(frFk), frKey2)

            End If


        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' This runs in Finally, so the form and its bar items are translated even when binding
            ' fails.
            TranslationModule.TranslateForm(Me, barManager, Nothing)
        End Try

    End Sub
    ''' <summary>
    ''' Find options and panel visibility are changed together so the find panel cannot stay open
    ''' while it is disallowed.
    ''' </summary>
    Private Sub stiFind_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles stiFind.CheckedChanged
        If stiFind.Checked = True Then
            viwMain.OptionsFind.AllowFindPanel = True
            viwMain.OptionsFind.AlwaysVisible = True
            viwMain.ShowFindPanel()
        Else
            viwMain.OptionsFind.AllowFindPanel = False
            viwMain.OptionsFind.AlwaysVisible = False
            viwMain.HideFindPanel()
        End If
    End Sub
    Private Sub stiShowGroup_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles stiShowGroup.CheckedChanged
        viwMain.OptionsView.ShowGroupPanel = stiShowGroup.Checked
    End Sub
    Private Sub setShowFilter_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles setShowFilter.CheckedChanged
        viwMain.OptionsView.ShowAutoFilterRow = setShowFilter.Checked
    End Sub
    Private Sub btnPrintPreview_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnPrintPreview.ItemClick
        viwMain.ShowPrintPreview()
    End Sub
    Private Sub grdMain_DoubleClick(sender As Object, e As EventArgs) Handles grdMain.DoubleClick
        btnEdit_ItemClick(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Exports only when the main view is a GridView. The width-setting text in btnSettingWidth is
    ''' passed to the export as a string.
    ''' </summary>
    Private Sub ExportGrid(sender As Object, e As ItemClickEventArgs) Handles btnSetting.ItemClick
        Try
            Dim fvView As GridView
            fvView = TryCast(grdMain.MainView, GridView)
            If fvView Is Nothing Then
                Exit Sub
            Else
                GridHelper.ExportGridView(grdMain, fvView, CStr(btnSettingWidth.EditValue), False, True)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, TranslationModule.Translate("Perhatian"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub viwMain_CustomDrawRowIndicator(ByVal fsender As Object, ByVal fCR As RowIndicatorCustomDrawEventArgs) Handles viwMain.CustomDrawRowIndicator
        Dim fView As GridView = CType(fsender, GridView)
        ' Only data rows, which have non-negative handles, get a number. Group rows and special
        ' rows keep their default text. Handle 0 shows "1", handle 9 shows "10".
        If fCR.Info.IsRowIndicator And fCR.RowHandle >= 0 Then
            fCR.Info.DisplayText = (fCR.RowHandle + 1).ToString()
        End If
    End Sub
    Private Sub btnCustomization_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnCustomization.ItemClick

        GridHelper.SetCustomizationVisible(viwMain, True)

    End Sub
    Private Sub setFilter_ItemClick(sender As Object, e As ItemClickEventArgs) Handles setFilter.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(viwMain)
    End Sub
    Private Sub btnCollapseAll_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnCollapseAll.ItemClick
        GridHelper.SetColumnsVisibility(viwMain, False, False, False)
    End Sub
    Private Sub btnExpandAll_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnExpandAll.ItemClick
        GridHelper.SetColumnsVisibility(viwMain, True, False, False)
    End Sub
    ''' <summary>
    ''' The caption is translated again on each toggle. Checked gives whole-row selection, unchecked
    ''' gives cell selection.
    ''' </summary>
    Private Sub stiShowMultiSelect_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles stiShowMultiSelect.CheckedChanged
        If stiShowMultiSelect.Checked Then
            stiShowMultiSelect.Caption = TranslationModule.Translate("Show Multi Select")
            viwMain.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            stiShowMultiSelect.Caption = TranslationModule.Translate("Hide Multi Select")
            viwMain.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If

    End Sub
    Private Sub stiMultiSelect_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles stiMultiSelect.CheckedChanged
        viwMain.OptionsSelection.MultiSelect = stiMultiSelect.Checked
    End Sub
    Private Sub btnRefresh_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnRefresh.ItemClick
        Try
            ' The wait form is closed in Finally, so it does not stay open when the rebind throws.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DataAccess2.BindGridFromCode(grdMain, frSet1)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub setAutoSize_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles setAutoSize.CheckedChanged
        viwMain.OptionsView.ColumnAutoWidth = setAutoSize.Checked
    End Sub
    ''' <summary>
    ''' True and id 0 open SettingsForm7 for a new record. It gets the grid, view and frSet1 so it
    ''' can rebind them itself. AddOwnedForm ties its lifetime to this window. Any exception is
    ''' swallowed, and the cursor is reset either way.
    ''' </summary>
    Private Sub btnAdd_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnAdd.ItemClick
        Try
            Dim frm As New SettingsForm7(True, frCpt, frKey2, 0, grdMain,
                                        viwMain, frSet1)
            AddOwnedForm(frm)
            frm.Show()
        Catch
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
    Private Sub btnEdit_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnEdit.ItemClick
        Try
            ' The focused row's frKey2 value is converted with CInt. A missing focused row or a
            ' value that is not an integer throws, the empty Catch swallows it, and no form opens.
            Dim frm As New SettingsForm7(False, frCpt, frKey2, CInt(viwMain.GetRowCellValue(viwMain.FocusedRowHandle, _
                                        viwMain.Columns.ColumnByFieldName(frKey2))),
                                        grdMain, viwMain, frSet1)
            AddOwnedForm(frm)
            frm.Show()
        Catch
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
    Private Sub btnHapus_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnHapus.ItemClick
        Try
            Dim fhNo0 As String
            Dim fhNo As String
            ' The helper builds the statement tail from the frKey2 values of the selected rows,
            ' with frKey as the prefix. It is appended directly after the table name, so it
            ' carries its own spacing and condition. An empty result means nothing is selected,
            ' and no statement is built.
            fhNo = GridHelper.JoinSelectedValuesWithPrefix(viwMain, frKey2, frKey)
            If fhNo.Length > 0 Then
                ' The selected rows' "Kode" display texts are kept in DataAccess.BaseUrl and shown
                ' in the prompt, so the user sees which records will be removed.
                DataAccess.BaseUrl = GridHelper.JoinSelectedDisplayTexts(viwMain, "Kode", True, True)
                ' The default button is the second one, No, so pressing Enter does not delete.
                ' Only Yes runs the statement; No and Cancel leave the data unchanged.
                If XtraMessageBox.Show(String.Format(TranslationModule.Translate("Menghapus {0}, Anda yakin dihapus ?"),
                                        DataAccess.BaseUrl), TranslationModule.Translate("Pemberitahuan"), MessageBoxButtons.YesNoCancel,
                                        MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) =
                                        Windows.Forms.DialogResult.Yes Then
                    fhNo0 = "DELETE FROM " & frSQL & fhNo
                    DataAccess2.ExecuteNonQueryIsolated(fhNo0)
                    ' The grid is rebound after the delete so the removed rows disappear from the
                    ' view.
                    DataAccess2.BindGridFromCode(grdMain, frSet1)
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate("tidak ada data yang dipilih"), _
                                    TranslationModule.Translate("Perhatian"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, TranslationModule.Translate("Perhatian"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' The context menu entries reuse the toolbar handlers, so both paths share the same checks and
    ''' error handling.
    ''' </summary>
    Private Sub mnuGridAdd_Click(sender As Object, e As EventArgs) Handles mnuGridAdd.Click
        btnAdd_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub mnuGridEdit_Click(sender As Object, e As EventArgs) Handles mnuGridEdit.Click
        btnEdit_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub mnuGridDel_Click(sender As Object, e As EventArgs) Handles mnuGridDel.Click
        btnHapus_ItemClick(Nothing, Nothing)
    End Sub
End Class
