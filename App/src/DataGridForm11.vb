' Shows the payment-list table `mp_odeme_listesi` in an editable grid that can save, delete, print
' and open the path stored in a row's `closing_reason`. Load checks access and reads the table
' schema, then stores column captions and builds the query before filling the grid. Rows removed
' by the delete helpers are recorded in `excl_data_list`, which the save and pending-change
' helpers also receive. A successful save sets `is_refresh`, and when the form closes this
' refreshes the lookup editor or repository that opened it.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class DataGridForm11
    ''' <summary>
    ''' Lookup editor on the form that opened this one; it may be Nothing, in which case FormClosed
    ''' skips the lookup refresh.
    ''' </summary>
    Private main_form_control As LookUpEdit
    Private table_name$ = "mp_odeme_listesi"
    ''' <summary>
    ''' Replaced in Load by the schema read for `table_name`, then filled with column layout values
    ''' and passed to the save helper.
    ''' </summary>
    Private table_struct As New ProcessingState.ColumnLists
    Private main_form_datas As New List(Of String)
    Private search_let, search_column, keyword, case_type As String
    Private main_form_sql As String
    Private defination, condition_column_name, condition_let As String

    Private searchList As New List(Of String)
    Private valueList As New List(Of String)
    ''' <summary>
    ''' Shared by the delete, pending-change and save helpers; fill_table clears it each time the
    ''' rows are reloaded.
    ''' </summary>
    Private excl_data_list As New List(Of String)

    Private searchList_distinct As New List(Of String)
    Private valueList_distinct As New List(Of String)
    Private main_form_column As RepositoryItemLookUpEdit
    ''' <summary>
    ''' Data row count right after the first fill; FormClosed compares the final count with it to
    ''' tell whether rows were added.
    ''' </summary>
    Private old_data_row As Integer = 0
    ''' <summary>
    ''' Set only after a successful save, so FormClosed refreshes the caller's lookup only when
    ''' something was written.
    ''' </summary>
    Private is_refresh As Boolean = False
    Private rep_txtControl As RepositoryItemTextEdit
    ''' <summary>
    ''' Set when the access check fails so FormClosing closes without the unsaved-rows prompt.
    ''' </summary>
    Private frm_closing As Boolean = False
#Disable Warning IDE1006 ' Benenngsstile
    ''' <summary>
    ''' `_search_column` names the key column used for focusing, deleting and saving. A non-empty
    ''' `_search_let` replaces the caption. The two show flags only set the visibility of the
    ''' find-panel and auto-filter buttons.
    ''' </summary>
    Public Sub New(
                   Optional ByVal _search_column$ = "Id",
                   Optional ByVal _search_let$ = "",
                   Optional ByVal _case_type$ = "-1",
                   Optional ByVal show_find_panel As Boolean = True,
                   Optional ByVal show_id_column As Boolean = True,
                   Optional ByVal show_Footer As Boolean = True,
                   Optional ByVal _main_form_control As LookUpEdit = Nothing,
                   Optional ByVal _main_form_column As RepositoryItemLookUpEdit = Nothing)
#Enable Warning IDE1006 ' Benenngsstile

        InitializeComponent()
        search_column = _search_column
        If _search_let.Length > 0 Then Text = _search_let
        main_form_control = _main_form_control
        main_form_column = _main_form_column
        case_type = _case_type
        If show_find_panel Then FindPanelItem.Visibility = BarItemVisibility.Always Else FindPanelItem.Visibility = BarItemVisibility.Never
        If show_id_column Then AutoFilterItem.Visibility = BarItemVisibility.Always Else AutoFilterItem.Visibility = BarItemVisibility.Never

    End Sub

    Private Sub DataGridForm11_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If is_refresh Then
            If Not main_form_control Is Nothing Then
                GridHelper.RefreshLookUpValue(main_form_control)
                ' When the refreshed lookup no longer holds a valid value and rows were added, it
                ' is set to the largest key in the table. For example, 5 rows at load and 6 at
                ' close selects the new maximum key.
                If Not GridHelper.ValidateLookUpEdit(main_form_control, String.Empty, False, False) And View.DataRowCount > old_data_row Then
                    main_form_control.EditValue = DataAccess2.ExecuteScalarInt("SELECT MAX(" & search_column & ") FROM " & table_name)
                End If
            End If
            ' Column repositories are re-initialised whether or not a new row was added.
            If Not main_form_column Is Nothing Then
                GridHelper.InitLookUpRepository(main_form_column)
            End If
        End If
    End Sub

    Private Sub DataGridForm11_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' When the user answers No, none of the branches below runs and the form closes
            ' without saving.
            If frm_closing Then Exit Sub
            If GridHelper.HasPendingChangesOrDeletions(View, excl_data_list) Then
                Dim _answer = XtraMessageBox.Show(TranslationModule.Translate("kaydedilmemiş satırlarınız var formu kapatmak istediğinize eminmisiniz"),
                TranslationModule.Translate("kayıt uyarsısı"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If _answer = DialogResult.Yes Then
                    ' kaydetim önemlı

                    Me.View.CloseEditor()
                    If Me.View.UpdateCurrentRow Then
                        ' False skips the reload because the form is closing. If changes are still
                        ' pending after the save, the close is cancelled so nothing is lost
                        ' silently.
                        main_form_Save_Click(False)
                        If GridHelper.HasPendingChangesOrDeletions(View, excl_data_list) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf _answer = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If


        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Columns are looked up on View by name. A missing name raises an error at that line, and the
    ''' Catch skips the settings after it.
    ''' </summary>
    Private Sub InitGridColumns(ByVal targetView As GridView)
        Try
            View.Columns("verification_type").Visible = False
            View.Columns("tpm").Width = 160
            View.Columns("verification_cehck").Width = 50
            View.Columns("deductions").Width = 70
            View.Columns("closing_reason").Width = 300
            rep_txtControl = GridHelper.CreatePasswordTextEdit(True, 0)
            View.Columns("verification_cehck").ColumnEdit = rep_txtControl
        Catch
        End Try
    End Sub

#Region "Form Event"
    Private Sub DataGridForm11_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

            ' Feature 90 gates the form. The splash is closed first so the error box is not hidden
            ' behind it.
            If Not MainMenuHelper.IsFeatureAllowed(90, "DataGridForm11") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Bu alana erişim yetkiniz yoktur.") & 90 & Chr(13) &
                                    "Yetki sorumlusu birimden konuyu iletiniz. gereksinim :" & AppHelper.AppInfo,
                                    TranslationModule.Translate("Sorun ile karşılaşıldı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                frm_closing = True
                Me.Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 690, 600)

            table_struct = DataAccess2.GetTableSchema(table_name)

            ' Fields is Nothing when the schema could not be read, and the form closes before any
            ' column is touched.
            If table_struct.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Erişilen Tablonun Detay Bilgilerine Ulaşılamadı! Yönetici Allah'ı" & Chr(13) & "Güzellikle Resetleyerek Sizin Sorumluluğunuzu Ortadan Kaldırır."),
                TranslationModule.Translate("Sorun ile karşılaşıldı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ' Captions are stored in table_struct before the grid is filled and ApplyColumnLayout
            ' reads them.
            GridHelper.SetColumnLayoutValue("tpm", "You transfer the product", table_struct)
            GridHelper.SetColumnLayoutValue("closing_reason", "Closing Reason", table_struct)
            GridHelper.SetColumnLayoutValue("deductions", "Deductions", table_struct)
            GridHelper.SetColumnLayoutValue("verification_cehck", "Verification Sign", table_struct)

            main_form_sql = "SELECT * FROM " & table_name
            condition_column_name = String.Empty
            condition_let = "verification_type"
            ' The query text is built from the base SELECT and the two condition parts;
            ' `condition_column_name` is empty here. fill_table and Reload read `defination`,
            ' while saving uses the plain `main_form_sql`.
            defination = DataAccess.JoinNonEmpty(main_form_sql, condition_column_name, condition_let)
            fill_table()
            ' Captured after the first fill, so later reloads do not move this baseline.
            old_data_row = View.DataRowCount
            GridHelper.ApplyColumnLayout(View, table_struct, main_form_datas)
            ' One blank entry per column that ApplyColumnLayout put in main_form_datas, so this
            ' must follow it; 4 columns give 4 blank strings.
            searchList = DataAccess.CreateBlankStrings(main_form_datas.Count)
            valueList = DataAccess.CreateBlankStrings(main_form_datas.Count)

            View.OptionsView.ColumnAutoWidth = True
            ' The handlers read only the bar items, so calling them with Nothing applies the
            ' items' initial checked state.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            ' Must follow fill_table because it needs the bound columns.
            InitGridColumns(View)

            Grid.ForceInitialize()

            ' Skipped only for "*". The default "-1" still searches `search_column` for that
            ' value.
            If case_type <> "*" Then GridHelper.FocusRowByValue(View, case_type, search_column)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally so captions are translated even when loading fails partway.
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
        End Try

    End Sub

    Private Sub fill_table()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Recorded deletions refer to the rows about to be replaced, so they are dropped
            ' before the new data is bound.
            excl_data_list.Clear()
            Grid.DataSource = DataAccess2.FillDataTable(defination, "mph_odeme_listeUYP")
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ReloadItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        fill_table()

    End Sub

#End Region

#Region "Helper Function"
    Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            ' Only an explicit Yes continues; No and Cancel both leave the rows untouched.
            If Not XtraMessageBox.Show(TranslationModule.Translate("Tablo Verilerini Silmek İstediğinize Eminmisiniz?"), TranslationModule.Translate("Tablo Verisi Silme Uyarısı"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(View, excl_data_list, search_column)
        Catch

        End Try
    End Sub

    Private Sub PrintItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        ' Both print buttons open the same preview.
        View.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If (FindPanelItem.Checked) Then
            View.OptionsFind.AllowFindPanel = True
            View.OptionsFind.AlwaysVisible = True
            View.ShowFindPanel()
        Else
            View.OptionsFind.AllowFindPanel = False
            View.OptionsFind.AlwaysVisible = False
            View.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        View.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        Me.View.CloseEditor()
        If Me.View.UpdateCurrentRow Then
            main_form_Save_Click(True)
        End If
    End Sub

    Private Sub main_form_Save_Click(dataRefresh As Boolean)
        Try
            ' Disabling Save blocks a second save while one is running; Finally re-enables it even
            ' after an error.
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, View, table_name, main_form_sql, search_column, table_struct, main_form_datas, searchList, excl_data_list, Nothing, Nothing, False) Then
                is_refresh = True
                ' The reload happens only after a successful save and only when the caller asks
                ' for it.
                If dataRefresh Then
                    fill_table()
                End If
            End If
        Catch
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub
#End Region

#Region "Genel Event"

    Private Sub View_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles View.InvalidRowException
        ' NoAction suppresses the grid's own error dialog. A row failing ValidateRow stays
        ' invalid, and UpdateCurrentRow returns False.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    ' hatalı kayıt girilmesini engeller
    Private Sub View_ValidateRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles View.ValidateRow
        Try
            Dim currentview As GridView = DirectCast(sender, GridView)
            ' A row with an empty `tpm` is rejected.
            GridHelper.ValidateColumnNotEmpty(currentview, "tpm", e, True)
        Catch
        End Try
    End Sub


    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        ' The Delete key asks the same confirmation and uses the same helper as the delete button.
        If (e.KeyCode = System.Windows.Forms.Keys.Delete) Then
            If Not XtraMessageBox.Show(TranslationModule.Translate("Tablo Verilerini Silmek İstediğinize Eminmisiniz?"),
            TranslationModule.Translate("Tablo Verisi Silme Uyarısı"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then Exit Sub

            GridHelper.CollectAndDeleteSelectedRows(View, excl_data_list, search_column)
        End If
    End Sub
#End Region

#Region "Context Menu"
    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        ' Context-menu items reuse the bar handlers, which ignore sender and e.
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(ByVal sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddMenuItem_Click(sender As Object, e As EventArgs) Handles AddMenuItem.Click
        View.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        View.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        View.ClearSelection()
    End Sub

#End Region

#Region "barManager Event"
    Private Sub AddRowItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        View.AddNewRow()
    End Sub

    Private Sub DataGridForm11_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F5 adds a row, F6 saves and F7 deletes, all through the bar handlers.
        If e.KeyCode = Keys.F5 Then AddRowItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing)
        ' Alt+Shift+F10 removes the editor InitGridColumns set on `verification_cehck`, so the
        ' column falls back to the grid's default editor.
        If e.KeyCode = Keys.F10 And e.Alt And e.Shift Then View.Columns("verification_cehck").ColumnEdit = Nothing
    End Sub

#End Region

    Private Sub NormalizeItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles NormalizeItem.ItemClick
        Try
            Dim str As String = String.Empty
            ' A DBNull cell starts the browse from an empty string. Whatever BrowseForExistingFile
            ' returns is written back to the focused row.
            If Not View.GetRowCellValue(View.FocusedRowHandle, View.Columns("closing_reason")) Is DBNull.Value Then
                str = View.GetRowCellValue(View.FocusedRowHandle, View.Columns("closing_reason"))
            End If
            View.SetRowCellValue(View.FocusedRowHandle, View.Columns("closing_reason"), AppHelper.BrowseForExistingFile(str, False, String.Empty))
        Catch
        End Try
    End Sub

    Private Sub NormalizeMenuItem_Click(sender As Object, e As EventArgs) Handles NormalizeMenuItem.Click
        NormalizeItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub View_ShownEditor(sender As Object, e As EventArgs) Handles View.ShownEditor
        Try
            ' An Integer column Tag holds the maximum text length. Math.Abs turns a Tag of -30
            ' into MaxLength 30.
            If TypeOf View.FocusedColumn.Tag Is Integer AndAlso TypeOf View.ActiveEditor Is TextEdit Then
                CType(View.ActiveEditor, TextEdit).Properties.MaxLength = Math.Abs(View.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hatalı Numerik Kolon" & ex.Message.ToString, 10000)
        End Try


    End Sub

    Private Sub OpenMenuItem_Click(sender As Object, e As EventArgs) Handles OpenMenuItem.Click
        Try
            ' The stored `closing_reason` text is handed to Process.Start. DBNull rows are
            ' skipped, and any failure is swallowed by the empty Catch.
            If Not (View.GetRowCellValue(View.FocusedRowHandle, View.Columns("closing_reason")) Is DBNull.Value) Then
                Call System.Diagnostics.Process.Start(View.GetRowCellValue(View.FocusedRowHandle, View.Columns("closing_reason")))
            End If
        Catch

        End Try

    End Sub

    Private Sub OpenItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OpenItem.ItemClick
        OpenMenuItem_Click(Nothing, Nothing)
    End Sub

End Class
