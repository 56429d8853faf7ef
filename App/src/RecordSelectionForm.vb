' A category filter feeds a stored-procedure call whose rows are loaded into a grid. Each row gets
' derived _counter and journal1_cd amounts, and the user can edit, check and print those rows, or
' open PostingBatchForm for the owners of checked rows. PreviewButton carries the filter state
' between handlers: Tag holds a comma-separated list of cat_id_pk values, and TabIndex works as a
' flag. A TabIndex of 1 tells _Get_All_Item to pass that list, while 0 makes it build an inline
' subquery instead. Load must run first to fill the lookup and flag, and LoadButton must bind a
' table before __Init_Grid, the report or the batch button have columns to work with.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen

Public Class RecordSelectionForm

    ''' <summary>
    ''' Comes from the constructor; when non-empty at Load it becomes PreviewButton.Tag directly and
    ''' the category count queries are skipped.
    ''' </summary>
    Dim _ID_Simpan As String
    Dim row_AV_Pelanggan As Integer

    Private listKey As List(Of String) = New List(Of String)

    Dim item_renitem1 As RepositoryItemTextEdit

    ''' <summary>
    ''' True only while DataGrid.DataSource is being assigned, so DataView_CellValueChanged ignores
    ''' events raised during binding.
    ''' </summary>
    Dim is_refreshing As Boolean = False
    ''' <summary>
    ''' One repository item for the whole form, reconfigured and added to DataGrid.RepositoryItems
    ''' each time __Init_Grid runs.
    ''' </summary>
    Dim search_owner As New RepositoryItemSearchLookUpEdit
    ''' <summary>
    ''' Set by __SelectAllHead around its bulk update so UpdateTotalQty does not recount once per
    ''' row.
    ''' </summary>
    Private is_refreshing_check As Boolean = False
    ''' <summary>
    ''' Count of checked rows, rebuilt from zero on every UpdateTotalQty pass.
    ''' </summary>
    Dim total_selected As Integer
    ''' <summary>
    ''' An omitted savedId leaves the empty string, which sends Load down the category count path.
    ''' </summary>
    Public Sub New(Optional ByVal savedId As String = "")

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _ID_Simpan = savedId

    End Sub

    Private Sub LookupEdit_EditValueChanged(sender As Object, e As EventArgs) Handles LookupEdit.EditValueChanged
        Try

            ' Zero is the "All Category" row that Load adds to the lookup with a UNION, so this
            ' branch covers every category.
            If LookupEdit.EditValue = 0 Then

                ' DataAccess.ControlTypeName serves as a shared holder for SQL text: each query is
                ' written into it just before the DataAccess2 call that reads it.
                DataAccess.ControlTypeName = "SELECT COUNT(*) FROM " & DataAccess.AppDataFolderName & ".dbo.ms_category_log WHERE " _
                    & DataAccess.BuildQualifiedPath("cat_idx_fk", "ms_category_log") & " IS NOT NULL AND " _
                    & DataAccess.BuildQualifiedPath("cat_idx_fk", "ms_category_log") & " IN (16, 9) AND " _
                    & DataAccess.BuildQualifiedPath("cat_is_active", "ms_category_log") & " = 1"
                Dim row_cat As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                ' The label reads like "Category: 3", built from the translated word and a second
                ' run of the same count query.
                PreviewButton.Text = String.Format("{0}: {1}", TranslationModule.Translate("Category"), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))

                ' With matches, Tag gets the joined ids (for example "4,7,12") and TabIndex 1, so
                ' _Get_All_Item passes that list. With none, Tag is emptied and TabIndex 0 makes
                ' _Get_All_Item build its own subquery.
                If row_cat > 0 Then
                    DataAccess.ControlTypeName = "SELECT cat_id_pk FROM " & DataAccess.AppDataFolderName & ".dbo.ms_category_log WHERE " _
                        & DataAccess.BuildQualifiedPath("cat_idx_fk", "ms_category_log") & " IS NOT NULL AND " _
                        & DataAccess.BuildQualifiedPath("cat_idx_fk", "ms_category_log") & " IN (16, 9) AND " _
                        & DataAccess.BuildQualifiedPath("cat_is_active", "ms_category_log") & " = 1"
                    PreviewButton.Tag = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, ",", False)
                    PreviewButton.TabIndex = 1
                Else
                    PreviewButton.Tag = String.Empty
                    PreviewButton.TabIndex = 0
                End If

            Else
                ' A specific category narrows by cat_idx_fk equal to the selected id and uses the
                ' cat_parent_fk and cat_active paths instead of cat_idx_fk and cat_is_active.
                DataAccess.ControlTypeName = "SELECT COUNT(*) FROM ms_category_log WHERE cat_idx_fk = " & LookupEdit.EditValue & " AND " _
                    & DataAccess.BuildQualifiedPath("cat_parent_fk", "ms_category_log") & " IS NOT NULL AND " _
                    & DataAccess.BuildQualifiedPath("cat_parent_fk", "ms_category_log") & " IN (16, 9) AND " _
                    & DataAccess.BuildQualifiedPath("cat_active", "ms_category_log") & " = 1"
                Dim row_cat As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                PreviewButton.Text = String.Format("{0}: {1}", TranslationModule.Translate("Category"), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))

                If row_cat > 0 Then
                    DataAccess.ControlTypeName = "SELECT cat_id_pk FROM ms_category_log WHERE cat_idx_fk = " & LookupEdit.EditValue & " AND " _
                        & DataAccess.BuildQualifiedPath("cat_parent_fk", "ms_category_log") & " IS NOT NULL AND " _
                        & DataAccess.BuildQualifiedPath("cat_parent_fk", "ms_category_log") & " IN (16, 9) AND " _
                        & DataAccess.BuildQualifiedPath("cat_active", "ms_category_log") & " = 1"
                    PreviewButton.Tag = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, ",", False)
                    PreviewButton.TabIndex = 1
                Else
                    PreviewButton.Tag = String.Empty
                    PreviewButton.TabIndex = 0
                End If

            End If
        Catch ex As Exception
            ' On any failure the flag falls back to 0 with an empty list, so a later Load click
            ' still builds the inline subquery rather than hitting the "Save First" guard.
            PreviewButton.Text = TranslationModule.Translate("Category") & ": -"
            PreviewButton.Tag = String.Empty
            PreviewButton.TabIndex = 0
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub RecordSelectionForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Pairs with RestoreFormBounds and SetRecordSelectionForm(Me) in Load.
        FormLauncher.SaveFormBounds(Me)

        ServiceRegistry.SetRecordSelectionForm(Nothing)
    End Sub

    Private Sub periksa_stok_hrg_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' Feature 133 must be allowed; any open wait form is closed before the error dialog is
            ' shown.
            If Not MainMenuHelper.IsFeatureAllowed(133, "Outstanding AR") Then
                SplashScreenManager.CloseForm(False)

                XtraMessageBox.Show(TranslationModule.Translate("Access Denied Menu") & CStr(133) & ", " & AppHelper.AppInfo, TranslationModule.Translate("Warn"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' VB's And evaluates both operands, so CodeChars(7) is read even when SentinelValue
            ' differs.
            If MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(7) = "1" Then
                XtraMessageBox.Show(TranslationModule.Translate("Access Denied Store"), TranslationModule.Translate("Warn"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If


            ServiceRegistry.SetRecordSelectionForm(Me)

            FormLauncher.RestoreFormBounds(Me, 1020, 740)

            ' The lookup query is kept in Tag and binds id/Category. Its UNION adds id 0 with the
            ' translated "All Category" text, sorted by name among the real categories, and
            ' EditValue 0 selects that row.
            LookupEdit.Tag = "SELECT cat_id_pk AS id, cat_name AS Category FROM " & DataAccess.AppDataFolderName & ".dbo.ms_category_log UNION SELECT 0, '" & TranslationModule.Translate("All Category") & "' ORDER BY Category"
            GridHelper.BindLookUpFromFile(LookupEdit, LookupEdit.Tag, "id", "Category", String.Empty, False, 12)
            LookupEdit.EditValue = 0


            ' A saved id list is taken as is with TabIndex 1. No count is queried, so the label
            ' shows "-".
            If _ID_Simpan.Length > 0 Then
                PreviewButton.Text = TranslationModule.Translate("Category") & ": -"

                PreviewButton.Tag = _ID_Simpan
                PreviewButton.TabIndex = 1
            Else

                DataAccess.ControlTypeName = "SELECT COUNT(*) FROM " & DataAccess.AppDataFolderName & ".dbo.ms_category_log WHERE " _
                    & DataAccess.BuildQualifiedPath("cat_idx_fk", "ms_category_log") & " IS NOT NULL AND " _
                    & DataAccess.BuildQualifiedPath("cat_idx_fk", "ms_category_log") & " IN (16, 9) AND " _
                    & DataAccess.BuildQualifiedPath("cat_is_active", "ms_category_log") & " = 1"
                Dim row_cat As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                PreviewButton.Text = String.Format("{0}: {1}", TranslationModule.Translate("Category"), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))

                If row_cat > 0 Then
                    DataAccess.ControlTypeName = "SELECT cat_id_pk FROM " & DataAccess.AppDataFolderName & ".dbo.ms_category_log WHERE " _
                        & DataAccess.BuildQualifiedPath("cat_idx_fk", "ms_category_log") & " IS NOT NULL AND " _
                        & DataAccess.BuildQualifiedPath("cat_idx_fk", "ms_category_log") & " IN (16, 9) AND " _
                        & DataAccess.BuildQualifiedPath("cat_is_active", "ms_category_log") & " = 1"
                    PreviewButton.Tag = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, ",", False)
                    PreviewButton.TabIndex = 1
                Else
                    PreviewButton.Tag = String.Empty
                    PreviewButton.TabIndex = 0
                End If

            End If


            ' This is the same condition BtnPrint_Click uses to load a custom layout from
            ' TitleEdit. When it fails the group is hidden and the built-in GroupedReport is used.
            If MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(5) = "1" Then
                TitleEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "Reports")
            Else
                TitleGroup.Visible = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs whether or not loading failed, so the form is always translated.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub btn_generate_Click(sender As Object, e As EventArgs) Handles LoadButton.Click
        Dim dt As DataTable
        Try
            ' TabIndex 1 with an empty Tag means a list is expected but none is set, so generation
            ' stops with "Save First".
            If PreviewButton.Tag.Length = 0 And PreviewButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate("Save First"), TranslationModule.Translate("Warn"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            dt = New DataTable
            ' The EXEC text from _Get_All_Item is run into a table named "OutstandingAR"; a
            ' Nothing result is reported as "No Selected Owner".
            dt = DataAccess2.FillDataTable(_Get_All_Item(), "OutstandingAR")

            If dt Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("No Selected Owner"), TranslationModule.Translate("Warn"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If


            ' Adds the two computed decimal columns that the loop below fills for qualifying rows.
            DataAccess.AddDecimalColumn(dt, "_counter", True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddDecimalColumn(dt, "journal1_cd", True, String.Empty, Decimal.Zero, -1)

            ' The non-null boolean defaulting to True makes every loaded row start checked;
            ' SetOrdinal(1) puts it second in the table.
            Dim column_selected = New DataColumn("_selected", System.Type.GetType("System.Boolean"))
            column_selected.AllowDBNull = False
            column_selected.DefaultValue = True
            dt.Columns.Add(column_selected)
            dt.Columns("_selected").SetOrdinal(1)

            Me.Refresh()
            ' Maximum equals the row count with a step of 1, so the bar is full after the loop.
            ProgressBar.Properties.Step = 1
            ProgressBar.Properties.PercentView = False
            ProgressBar.Properties.Maximum = dt.Rows.Count
            ProgressBar.Properties.Minimum = 0
            ProgressBar.EditValue = 0

            For Each value As DataRow In dt.Rows
                ' DoEvents lets the form repaint and the bar advance while the loop runs on the UI
                ' thread.
                Application.DoEvents()
                ProgressBar.PerformStep()
                ProgressBar.Update()
                value.BeginEdit()
                ' Only rows where vehicle_mlg does not exceed bstnk_lmt_mlg are computed. For
                ' example, vehicle_mlg 1000, bstnk_lmt_mlg 1500 and km_skrg 0 give _counter 1500 +
                ' 1 − 1000 = 501. With km_skrg 1200 the result is 200. A price_mlg of 2 then gives
                ' journal1_cd 1002 or 400.
                If value("vehicle_mlg") <= value("bstnk_lmt_mlg") Then

                    If value("km_skrg") > 0 Then
                        value("_counter") = value("km_skrg") - value("vehicle_mlg")
                    Else
                        value("_counter") = value("bstnk_lmt_mlg") + 1 - value("vehicle_mlg")
                    End If

                    value("journal1_cd") = value("_counter") * value("price_mlg")
                End If
                value.EndEdit()


            Next

            Me.Refresh()
            ' The flag brackets the binding so CellValueChanged does not recompute journal1_cd
            ' while the table is attached.
            is_refreshing = True
            DataGrid.DataSource = dt
            is_refreshing = False
            ' The columns configured by __Init_Grid exist in DataView only once the table is
            ' bound.
            __Init_Grid()
            GridHelper.ShowErrorAlert(TranslationModule.Translate("Generate Success"), 5000)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally

        End Try


    End Sub

    ''' <summary>
    ''' Every column named here must exist in the procedure result or in the added columns; the
    ''' first missing one throws, and the settings after it are not applied.
    ''' </summary>
    Private Sub __Init_Grid()
        Try
            Dim str_mode As String = "After Group"
            If DataAccess.IsDirty Then str_mode = "Bottom"

            ' The owner list joins ms_customer_owner to its group table, with
            ' DataAccess.DefaultBackgroundPath as the database prefix.
            search_owner.Tag = "SELECT cusowner_id_pk AS id, cusowner_name AS Owner FROM " & DataAccess.DefaultBackgroundPath _
                & ".dbo.ms_customer_owner o INNER JOIN " & DataAccess.DefaultBackgroundPath & " " _
                & DataAccess.BuildQualifiedPath("ms_owner_group", "g") & " ON g.group_id_pk = o.group_idx_fk ORDER BY Owner"

            ' Binding on "id" means the cusowner_name cell holds an owner id, which is why
            ' OpenSelectedButton_Click converts it with CInt.
            GridHelper.BindSearchLookUpFromQuery(search_owner, search_owner.View, search_owner.Tag, "id", "Owner", String.Empty, True)


            DataGrid.RepositoryItems.Add(search_owner)
            DataView.Columns("cusowner_name").ColumnEdit = search_owner

            ' Font sizes and the auto-filter row come from user settings, with "9" and False as
            ' defaults.
            search_owner.View.Appearance.HeaderPanel.Font = New Font("Tahoma", CSng(DataAccess.SettingsKey.GetValue("user_fontgridsize", "9")))
            search_owner.View.Appearance.Row.Font = New Font("Tahoma", CSng(DataAccess.SettingsKey.GetValue("user_fontgridsize_row", "9")))
            search_owner.View.OptionsView.ShowAutoFilterRow = CBool(DataAccess.SettingsKey.GetValue("user_autofilter", False))

            ' Every column is locked first; only cusowner_name, _selected and _counter are then
            ' reopened for editing.
            For x As Integer = 0 To DataView.Columns.Count - 1
                DataView.Columns(x).OptionsColumn.AllowEdit = False
            Next


            DataView.Columns("cusowner_name").OptionsColumn.AllowEdit = True

            DataView.Columns("vehicle_id_pk").Visible = False
            DataView.Columns("bstnk_id_pk").Visible = False
            DataView.Columns("cat_idx_fk").Visible = False

            DataView.Columns("cusowner_name").Caption = "Owner"

            DataView.Columns("_selected").OptionsColumn.AllowEdit = True
            DataView.Columns("_selected").Fixed = FixedStyle.Left
            DataView.Columns("_selected").AppearanceCell.BackColor = Color.LightPink
            DataView.Columns("_selected").Width = 60
            DataView.Columns("_counter").OptionsColumn.AllowEdit = True
            DataView.Columns("_counter").Fixed = FixedStyle.Right
            DataView.Columns("_counter").AppearanceCell.BackColor = Color.LightPink

            DataView.Columns("uom_name").Width = 190
            DataView.Columns("cusowner_name").Width = 200
            DataView.Columns("price_mlg").Width = 80
            DataView.Columns("vehicle_mlg").Width = 80
            DataView.Columns("bstnk_lmt_mlg").Width = 80
            DataView.Columns("km_skrg").Width = 80
            DataView.Columns("_counter").Width = 80
            DataView.Columns("journal1_cd").Width = 80

            ' _counter is edited through this text editor, and its decimals follow
            ' FormLauncher.ColorSchemeIndex, as price_mlg's do.
            item_renitem1 = GridHelper.CreatePrecisionTextEdit(FormLauncher.ColorSchemeIndex, FormLauncher.ColorSchemeIndex)
            DataGrid.RepositoryItems.Add(item_renitem1)

            DataView.Columns("_counter").ColumnEdit = item_renitem1
            GridHelper.FormatNumericColumnDecimals(DataView, "price_mlg", FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(DataView, "vehicle_mlg", 2)
            GridHelper.FormatNumericColumnDecimals(DataView, "bstnk_lmt_mlg", 2)
            GridHelper.FormatNumericColumnDecimals(DataView, "km_skrg", 2)
            GridHelper.FormatNumericColumnDecimals(DataView, "_counter", FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(DataView, "journal1_cd", 2)
            ' Footer totals summarise the two derived columns.
            GridHelper.AddFooterSummary(DataView, "_counter", String.Empty, 2)
            GridHelper.AddFooterSummary(DataView, "journal1_cd", String.Empty, 2)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles ReportButton.Click
        Try
            ' The report gets a "Users" table from ReportContext.BuildSettingsSummary and a copy
            ' of the grid table under the name "OutstandingAR".
            Dim ds As New DataSet
            Dim dt_total As New DataTable

            DataAccess2.EnsureOpen(DataAccess2.SharedConnection)

            ds = New DataSet

            ds.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), "Users").Copy)

            ' Before any generation DataSource is Nothing, so setting TableName throws and the
            ' Catch reports it.
            dt_total = DataGrid.DataSource
            dt_total.TableName = "OutstandingAR"

            ' Because a Copy is added, edits made in the grid after the preview opens do not reach
            ' that report.
            ds.Tables.Add(dt_total.Copy)

            If MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(5) = "1" Then
                Dim rpt As XtraReport = Nothing
                ' The custom layout path comes from TitleEdit; when LoadReportLayout returns
                ' Nothing, no preview opens.
                rpt = GridHelper.LoadReportLayout(TitleEdit.Text, False)
                If Not rpt Is Nothing Then
                    rpt.DataSource = ds
                    rpt.DataMember = dt_total.TableName
                    TranslationModule.TranslateReport(rpt)
                    rpt.ShowPreview()
                End If

            Else
                Dim ctk As New GroupedReport
                ctk.DataSource = ds
                ctk.DataMember = dt_total.TableName
                TranslationModule.TranslateReport(ctk)
                ctk.ShowPreview()

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The result is an EXEC string with four quoted arguments and a trailing 0. IIf evaluates both
    ''' alternatives, so each candidate string is built before one is chosen.
    ''' </summary>
    Private Function _Get_All_Item() As String
        ' With TabIndex 0, the fourth argument is a quoted subquery. When TagCheck is unchecked it
        ' keeps only IS NOT NULL; when checked it adds the IN (16, 9) and active = 1 conditions.
        ' With TabIndex 1 and Tag "4,7", the fourth argument is '4,7'.
        If LookupEdit.EditValue = 0 Then
            Return "EXEC cek_all_outstanding_ar '" & MainMenuHelper.EditionName & "', '" _
                & DataAccess.BuildQualifiedPath("cat_idx_fk", "ms_category_log") & "', '" _
                & DataAccess.BuildQualifiedPath("cat_is_active", "ms_category_log") & "', " _
                & IIf(PreviewButton.TabIndex = 0, _
                    "'SELECT cat_id_pk FROM " & DataAccess.AppDataFolderName & ".dbo.ms_category_log WHERE " & DataAccess.BuildQualifiedPath("cat_idx_fk", "ms_category_log") & " " _
                        & IIf(Not TagCheck.Checked, " IS NOT NULL", " IS NOT NULL AND " & DataAccess.BuildQualifiedPath("cat_idx_fk", "ms_category_log") & " IN (16, 9) AND " & DataAccess.BuildQualifiedPath("cat_is_active", "ms_category_log") & " = 1") _
                        & "'", _
                    "'" & PreviewButton.Tag & "'") _
                & ", 0"
        Else
            ' For one category the procedure is cek_outstanding_ar_by_category. With TabIndex 1 it
            ' receives the category id and the list as two quoted arguments, for example '5',
            ' '4,7'.
            Return "EXEC cek_outstanding_ar_by_category '" & MainMenuHelper.EditionName & "', '" _
                & DataAccess.BuildQualifiedPath("cat_parent_fk", "ms_category_log") & "', '" _
                & DataAccess.BuildQualifiedPath("cat_active", "ms_category_log") & "', " _
                & IIf(PreviewButton.TabIndex = 0, _
                    "'SELECT cat_id_pk FROM " & DataAccess.AppDataFolderName & ".dbo.ms_category_log WHERE cat_idx_fk = " & LookupEdit.EditValue & " AND " & DataAccess.BuildQualifiedPath("cat_parent_fk", "ms_category_log") & " " _
                        & IIf(Not TagCheck.Checked, " IS NOT NULL", " IS NOT NULL AND " & DataAccess.BuildQualifiedPath("cat_parent_fk", "ms_category_log") & " IN (16, 9) AND " & DataAccess.BuildQualifiedPath("cat_active", "ms_category_log") & " = 1") _
                        & "'", _
                    "'" & LookupEdit.EditValue & "'" & ", '" & PreviewButton.Tag & "'") _
                & ", 0"
        End If
    End Function

    Private Sub PreviewButton_Click(sender As Object, e As EventArgs) Handles PreviewButton.Click
        ' PreviewButton itself and the translated "Category" caption are passed to the selector.
        Dim pageSelector As New PageSelectorForm(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, PreviewButton, TranslationModule.Translate("Category"))
        AddOwnedForm(pageSelector)
        pageSelector.ShowDialog()
        ' A form shown with ShowDialog is hidden rather than disposed on close, so it is disposed
        ' here.
        pageSelector.Dispose()
    End Sub

    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        ' The picked .repx path replaces TitleEdit.Text, which BtnPrint_Click loads when the
        ' custom layout is enabled.
        TitleEdit.Text = AppHelper.BrowseForFilteredFile("add_folder_lokasi_simpan_pdf", TitleEdit.Text, False, "Report Files (*.repx)|*.repx", String.Empty)
    End Sub

    Private Sub DataView_CustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles DataView.CustomDrawRowIndicator
        Dim View As GridView = sender
        ' Only data rows get a number (1-based, so handle 0 shows "1"); negative handles such as
        ' group rows keep their default text.
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub


    ''' <summary>
    ''' Editing _counter recomputes journal1_cd as the rounded counter times price_mlg, so 12.5 × 3
    ''' gives 37.5. Writing journal1_cd raises this event again, but the FieldName test stops any
    ''' recursion.
    ''' </summary>
    Private Sub DataView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles DataView.CellValueChanged
        Try
            If is_refreshing = True Then Exit Sub
            If e.Column.FieldName = "_counter" Then
                Dim total As Decimal = CDec(AppHelper.ParseRoundedDecimal(DataView.GetRowCellValue(e.RowHandle, DataView.Columns("_counter")), 8) * DataView.GetRowCellValue(e.RowHandle, DataView.Columns("price_mlg")))

                DataView.SetRowCellValue(e.RowHandle, "journal1_cd", total)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub PrintButton_Click(sender As Object, e As EventArgs) Handles PrintButton.Click
        DataView.ShowPrintPreview()
    End Sub

    Private Sub OpenMenuItem_Click(sender As Object, e As EventArgs) Handles OpenMenuItem.Click
        ' With no focused data row GetDataRow returns Nothing and nothing opens; otherwise the
        ' row's vehicle_id_pk is passed on.
        Dim row As DataRow = DataView.GetDataRow(DataView.FocusedRowHandle)
        If row Is Nothing Then Exit Sub
        FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(row("vehicle_id_pk")), DataGrid, String.Empty, Nothing, False, Nothing, DataView, Nothing, Nothing)
    End Sub

    Private Sub DataView_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles DataView.ShownEditor
        Try
            Dim View As GridView = sender
            ' The first popup column (the id) is hidden so only owner names show; the popup is
            ' then resized to fit.
            If View.FocusedColumn.FieldName = "cusowner_name" AndAlso TypeOf View.ActiveEditor Is SearchLookUpEdit Then
                Dim search_owner_fix As SearchLookUpEdit
                search_owner_fix = View.ActiveEditor
                search_owner_fix.Properties.PopulateViewColumns()
                search_owner_fix.Properties.View.Columns(0).Visible = False
                search_owner_fix.Properties.BestFitMode = BestFitMode.BestFitResizePopup
                search_owner_fix.Properties.View.BestFitColumns()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub DataView_SelectAll(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        DataView.SelectAll()
    End Sub

    Private Sub DataView_SelectCancel(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        DataView.ClearSelection()
    End Sub

    Private Sub DataView_DeleteRows(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        ' Removes the grid's selected rows, which are separate from the _selected check column.
        GridHelper.DeleteSelectedRows(DataView)
    End Sub

    Private Sub DataView_SelectAllTrue(sender As Object, e As EventArgs) Handles CheckAllMenuItem.Click
        __SelectAllHead(True)
    End Sub


    ''' <summary>
    ''' Sets _selected on view rows 0 to DataRowCount − 1, so rows hidden by a filter keep their
    ''' value.
    ''' </summary>
    Private Sub __SelectAllHead(ByVal isChecked As Boolean)
        Try
            is_refreshing_check = True

            ' Show splash screen
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' Preserve the current state in the summary column
            Dim columnSelected As GridColumn = DataView.Columns.ColumnByFieldName("_selected")

            ' Begin updating the grid
            DataGrid.BeginUpdate()

            For RowHandle As Integer = 0 To DataView.DataRowCount - 1
                ' Set the value of the summary column
                DataView.SetRowCellValue(RowHandle, columnSelected, isChecked)
            Next

        Catch ex As Exception
        Finally
            ' End updating the grid
            DataGrid.EndUpdate()

            ' Reset processing flag
            is_refreshing_check = False

            ' Update total quantity
            UpdateTotalQty(-1, False)

            ' Close splash screen
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub SelectFalse(sender As Object, e As EventArgs) Handles UncheckAllMenuItem.Click
        __SelectAllHead(False)
    End Sub

    ''' <summary>
    ''' RowHandle −1 counts every checked row. Any other handle uses Value for that row instead of
    ''' its cell, so the count holds even if the cell still has its old value. For rows [True,
    ''' False, True], a call with (1, True) gives 3.
    ''' </summary>
    Private Sub UpdateTotalQty(ByVal RowHandle As Integer, ByVal Value As Boolean)
        Try
            If is_refreshing_check Then Exit Sub

            Try

                Dim columnSelected As GridColumn = DataView.Columns.ColumnByFieldName("_selected")
                Dim iRow As Integer

                total_selected = 0


                For iRow = 0 To DataView.DataRowCount - 1
                    If RowHandle = -1 Then
                        ' If the value of RowHandle is -1, update the total for all rows
                        If DataView.GetRowCellValue(iRow, columnSelected) = True Then
                            total_selected += 1
                        End If
                    Else
                        ' Otherwise, only update the total for the specified row
                        If iRow = RowHandle Then
                            If Value Then
                                total_selected += 1
                            End If
                        ElseIf DataView.GetRowCellValue(iRow, columnSelected) = True Then
                            total_selected += 1
                        End If
                    End If
                Next
            Catch

            End Try
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' With SelectAllCheck checked, owners are gathered from rows that are checked, have _counter
    ''' above 0 and have a non-null owner. Each owner id is kept once, so rows for owners 3, 3, 5
    ''' give [3, 5]. Their names, joined with ", ", open a non-modal PostingBatchForm. Unchecked,
    ''' the form opens with Nothing and an empty name.
    ''' </summary>
    Private Sub OpenSelectedButton_Click(sender As Object, e As EventArgs) Handles OpenSelectedButton.Click
        Try
            Dim iRow As Integer
            Dim ownerIds As List(Of Integer)
            Dim columnOwner As GridColumn
            Dim ownerNames As String
            Dim batchForm As PostingBatchForm
            Dim emptyForm As PostingBatchForm
            If SelectAllCheck.Checked Then
                ownerIds = New List(Of Integer)
                ownerNames = String.Empty
                Dim columnSelected As GridColumn = DataView.Columns("_selected")
                columnOwner = DataView.Columns("cusowner_name")
                Dim columnCounter As GridColumn = DataView.Columns("_counter")
                If ownerIds IsNot Nothing Then ownerIds.Clear()
                For iRow = 0 To DataView.DataRowCount - 1
                    If DataView.GetRowCellValue(iRow, columnSelected) = True And DataView.GetRowCellValue(iRow, columnCounter) > 0 Then
                        If Not DataView.GetRowCellValue(iRow, columnOwner) Is DBNull.Value Then
                            If Not ownerIds.Contains(CInt(DataView.GetRowCellValue(iRow, columnOwner))) Then
                                ownerIds.Add(CInt(DataView.GetRowCellValue(iRow, columnOwner)))
                            End If
                        End If
                    End If
                Next
                If ownerIds.Count = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("No Selected Row"), TranslationModule.Translate("Warn"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    ' The IN list is built from ownerIds by GridHelper.JoinIntegerList before the
                    ' names are concatenated.
                    DataAccess.ControlTypeName = "SELECT cusowner_name FROM ms_customer_owner WHERE cusowner_id_pk IN " & GridHelper.JoinIntegerList(ownerIds, ",", True)
                    ownerNames = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, ", ", False)
                    batchForm = New PostingBatchForm(ownerIds, ownerNames)
                    AddOwnedForm(batchForm)
                    batchForm.Show()
                End If
            Else
                emptyForm = New PostingBatchForm(Nothing, String.Empty)
                AddOwnedForm(emptyForm)
                emptyForm.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub SelectAllCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SelectAllCheck.CheckedChanged
        ' Only the checkbox caption changes here; OpenSelectedButton_Click reads Checked when
        ' clicked.
        If SelectAllCheck.Checked Then
            SelectAllCheck.Text = TranslationModule.Translate("Delete Permanent")
        Else
            SelectAllCheck.Text = TranslationModule.Translate("Delete Temporary")
        End If
    End Sub
End Class
