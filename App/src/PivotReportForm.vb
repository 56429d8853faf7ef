' Shows a pivot-grid summary of credit data for a chosen date range, and lets the user regroup,
' summarize, lay out, print, export and drill into it. On load the form checks access, restores
' its bounds, fills the combo editors and calls ui_fc_Refresh, which sets the date range from the
' lowest and highest dates found in ar_jual. The rebuild button first loads the data through a
' stored procedure call into PivotGrid.DataSource. It then recreates the thirteen fields, applying
' the summary and grouping choices before adding them. The combo change handlers then reconfigure
' the field objects kept in PivotField0 to PivotField12, which only ui_fc_LoadPivot assigns.
Imports DevExpress.Data.PivotGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class PivotReportForm
    ''' <summary>
    ''' Field objects are kept as members so the combo handlers and layouts can change their area,
    ''' grouping and summary after creation. Each one is replaced on every rebuild.
    ''' </summary>
    Private PivotField0 As PivotGridField
    Private PivotField1 As PivotGridField
    Private PivotField2 As PivotGridField
    Private PivotField3 As PivotGridField
    Private PivotField4 As PivotGridField
    Private PivotField5 As PivotGridField
    Private PivotField6 As PivotGridField
    Private PivotField7 As PivotGridField
    Private PivotField8 As PivotGridField
    Private PivotField9 As PivotGridField
    Private PivotField10 As PivotGridField
    Private PivotField11 As PivotGridField
    Private PivotField12 As PivotGridField

    ''' <summary>
    ''' Pairs with RestoreFormBounds in the Load handler, so the next opening reuses the size and
    ''' position saved here.
    ''' </summary>
    Private Sub ui_fc_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub
    Private Sub ui_fc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' The code 169 checked here is the same one the F9 handler displays.
            If MainMenuHelper.IsFeatureAllowed(169, "AppKey") = False Then
                XtraMessageBox.Show(TranslationModule.Translate("[Chk:") & 169 & "] Menu ini tidak diijinkan untuk profile user anda " & AppHelper.AppInfo, TranslationModule.Translate("Akses Program Ditolak"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Me.Close()
            End If
            If MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(7) = "HXX" Then
                XtraMessageBox.Show(TranslationModule.Translate("Pakai Menu Baru"), TranslationModule.Translate("Akses Program Ditolak"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Me.Close()
            End If

            FormLauncher.RestoreFormBounds(Me, 1012, 710)

            GridHelper.AddDefaultComboItems(CType(GroupEditItem.Edit, DevExpress.XtraEditors.Repository.RepositoryItemComboBox))
            GroupEditItem.EditValue = TranslationModule.Translate("Default Layout")

            ui_fc_Refresh()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally, so the form and its bar items are translated even when a check or
            ' the refresh throws.
            TranslationModule.TranslateForm(Me, ItemsBarManager, Nothing)

        End Try
    End Sub
    ''' <summary>
    ''' Combo values are set to translated strings because every handler compares EditValue against
    ''' a Translate result. An untranslated value would match no branch and change nothing.
    ''' </summary>
    Private Sub ui_fc_Refresh()
        GroupByCombo.EditValue = TranslationModule.Translate("Harian")
        SummaryCombo.EditValue = TranslationModule.Translate("Angka")
        LayoutCombo.EditValue = TranslationModule.Translate("Sebelumnya")
        ' The default range spans all rows with Status_AR 'AR'. If a query yields no date, the
        ' start falls back to DateTime.MaxValue and the end to DateTime.MinValue.
        StartDate.DateTime = GetBulanMinimal()
        EndDate.DateTime = GetBulanMaksimal()
    End Sub
    Private Sub ResetButton_Click(sender As System.Object, e As System.EventArgs) Handles ResetButton.Click
        ui_fc_Refresh()
    End Sub

    ''' <summary>
    ''' Builds a call of the form SP_GET_SUM_KREDIT &lt;branch
    ''' text&gt;,'&lt;start&gt;','&lt;end&gt;' from the date editors' text and binds the returned
    ''' table to the grid. The text goes through the shared DataAccess.ControlTypeName, which later
    ''' queries overwrite.
    ''' </summary>
    Private Sub ui_fc_ShowData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DataAccess.ControlTypeName = "SP_GET_SUM_KREDIT " & MainMenuHelper.BuildDisplayText("acer", "bLamaKredit", MainMenuHelper.UseBranchFilter, String.Empty) & ",'" & AppHelper.FormatQuotedDate(StartDate.Text) & "','" & AppHelper.FormatQuotedDate(EndDate.Text) & "'"
            PivotGrid.DataSource = DataAccess2.FillDataTableWithFallback(DataAccess.ControlTypeName, "SummaryData")
        Catch

        Finally
            ' Closed in Finally, so the wait form goes away on success or failure.
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub
    ''' <summary>
    ''' Returns the earliest t_jpbmc. The seed DateTime.MaxValue makes any real date win the
    ''' comparison, so a result D gives D, while a NULL result or a failed query returns
    ''' DateTime.MaxValue.
    ''' </summary>
    Private Function GetBulanMinimal() As DateTime
        Dim value As Object
        Dim d As DateTime = DateTime.MaxValue
        Try
            DataAccess.ControlTypeName = "SELECT min(t_jpbmc) as t_jpbmc FROM ar_jual where Status_AR='AR'"
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value < d Then d = CDate(value)
            End If
            GetBulanMinimal = d
        Catch
            GetBulanMinimal = d
        End Try
    End Function
    ''' <summary>
    ''' Mirror of GetBulanMinimal over t_jpbmn. The seed DateTime.MinValue loses to any real date,
    ''' and a NULL result or a failed query returns DateTime.MinValue.
    ''' </summary>
    Private Function GetBulanMaksimal() As DateTime
        Dim value As Object
        Dim d As DateTime = DateTime.MinValue
        Try
            DataAccess.ControlTypeName = "SELECT max(t_jpbmn) as t_jpbmn FROM ar_jual where Status_AR='AR'"
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value > d Then d = CDate(value)
            End If
            GetBulanMaksimal = d
        Catch
            GetBulanMaksimal = d
        End Try
    End Function
    ''' <summary>
    ''' Opens a modal window with a plain DataGrid bound to the source rows behind the
    ''' double-clicked cell, so the user sees which records make up that total.
    ''' </summary>
    Private Sub PivotGrid_CellDoubleClick(sender As Object, e As PivotCellEventArgs) Handles PivotGrid.CellDoubleClick
        Dim f As New Form
        f.Text = "Detil Summary Double Klik"
        Dim dg As New DataGrid
        dg.Parent = f
        dg.Dock = DockStyle.Fill
        dg.DataSource = e.CreateDrillDownDataSource()
        f.Bounds = New Rectangle(100, 100, 500, 400)
        f.ShowDialog()
        ' ShowDialog does not dispose the form when it closes, so it is disposed here.
        f.Dispose()
    End Sub
    Private Sub PrintItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick
        PivotGrid.ShowPrintPreview()
        ' The log entry uses code 10 and the caption of the grid's parent control.
        MainMenuHelper.WriteLog(10, "Cetak " & Me.PivotGrid.Parent.Text)
    End Sub

    Private Sub ExportItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExportItem.ItemClick
        Try
            ' The current GroupEditItem value is passed as text to the export helper.
            GridHelper.ExportPivotGrid(PivotGrid, CStr(GroupEditItem.EditValue), False)
        Catch
        End Try

    End Sub

    Private Sub CustomizeItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CustomizeItem.ItemClick
        PivotGrid.FieldsCustomization()
    End Sub

    ''' <summary>
    ''' Rebuilds every field from scratch, so any manual arrangement from before a rebuild is
    ''' discarded.
    ''' </summary>
    Private Sub ui_fc_LoadPivot()

        Try
            PivotGrid.Fields.Clear()

            ' AreaIndex -1 leaves each new field hidden until a layout or the customization window
            ' places it.
            PivotField0 = New PivotGridField("bLamaKredit", PivotArea.RowArea) With {.AreaIndex = -1}
            PivotField1 = New PivotGridField("bGroup", PivotArea.RowArea) With {.AreaIndex = -1}
            PivotField2 = New PivotGridField("cTahun", PivotArea.ColumnArea) With {.AreaIndex = -1}
            PivotField3 = New PivotGridField("aJenis", PivotArea.ColumnArea) With {.AreaIndex = -1}
            PivotField4 = New PivotGridField("cBulan", PivotArea.DataArea) With {.AreaIndex = -1}
            PivotField5 = New PivotGridField("aTanggal", PivotArea.DataArea) With {.AreaIndex = -1}
            PivotField6 = New PivotGridField("MyValues", PivotArea.DataArea) With {.AreaIndex = -1}

            PivotField7 = New PivotGridField("cKDCabang", PivotArea.RowArea) With {.AreaIndex = -1}
            PivotField8 = New PivotGridField("NmUK", PivotArea.RowArea) With {.AreaIndex = -1}
            PivotField9 = New PivotGridField("cKODEJNS", PivotArea.RowArea) With {.AreaIndex = -1}
            PivotField10 = New PivotGridField("NmJenis", PivotArea.RowArea) With {.AreaIndex = -1}
            PivotField11 = New PivotGridField("Tipe", PivotArea.RowArea) With {.AreaIndex = -1}
            PivotField12 = New PivotGridField("NoAcc", PivotArea.RowArea) With {.AreaIndex = -1}

            ' Summary and grouping are applied to the new field objects before AddRange, so the
            ' rebuilt grid starts with the current combo choices.
            ui_cbo_value()
            ui_fc_PeriodKomparasi()

            ' PivotField3 is added ahead of PivotField2.
            PivotGrid.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.PivotField0, Me.PivotField1, Me.PivotField3, Me.PivotField2, Me.PivotField4, Me.PivotField5, Me.PivotField6, Me.PivotField7, Me.PivotField8, Me.PivotField9, Me.PivotField10, Me.PivotField11, Me.PivotField12})
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' In Finally, so the field customization window opens even if building the fields
            ' failed.
            PivotGrid.FieldsCustomization()

        End Try

    End Sub
    ''' <summary>
    ''' Sets how PivotField2 (cTahun) groups its dates, following GroupByCombo. The caption is set
    ''' to the chosen text, such as Bulan.
    ''' </summary>
    Private Sub ui_fc_PeriodKomparasi()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            PivotField2.Caption = CStr(GroupByCombo.EditValue)
            ' The format type is reset first, so only Harian carries the DateTime format
            ' d-MMM-yyyy. The other intervals show the grouped value unformatted. If no branch
            ' matches, GroupInterval keeps its previous setting.
            PivotField2.ValueFormat.FormatType = DevExpress.Utils.FormatType.None
            If GroupByCombo.EditValue = TranslationModule.Translate("Harian") Then
                PivotField2.GroupInterval = DevExpress.XtraPivotGrid.PivotGroupInterval.Date
                PivotField2.ValueFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                PivotField2.ValueFormat.FormatString = "d-MMM-yyyy"
            ElseIf GroupByCombo.EditValue = TranslationModule.Translate("Minggu") Then
                PivotField2.GroupInterval = DevExpress.XtraPivotGrid.PivotGroupInterval.DateWeekOfYear
            ElseIf GroupByCombo.EditValue = TranslationModule.Translate("Tanggal") Then
                PivotField2.GroupInterval = DevExpress.XtraPivotGrid.PivotGroupInterval.DateDay
            ElseIf GroupByCombo.EditValue = TranslationModule.Translate("Bulan") Then
                PivotField2.GroupInterval = DevExpress.XtraPivotGrid.PivotGroupInterval.DateMonth
            ElseIf GroupByCombo.EditValue = TranslationModule.Translate("Tahun") Then
                PivotField2.GroupInterval = DevExpress.XtraPivotGrid.PivotGroupInterval.DateYear
            End If
        Catch

        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Sets how the MyValues field aggregates and prints its cells, following SummaryCombo. Rupiah
    ''' sums like Angka but prefixes the text, so a sum of 1234.6 shows as Rp 1235. The custom
    ''' format # rounds to whole numbers and prints no digits for zero.
    ''' </summary>
    Private Sub ui_cbo_value()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            PivotField6.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            If SummaryCombo.EditValue = TranslationModule.Translate("Angka") Then
                PivotField6.SummaryType = PivotSummaryType.Sum
                PivotField6.CellFormat.FormatString = "#"
            ElseIf SummaryCombo.EditValue = TranslationModule.Translate("Rupiah") Then
                PivotField6.SummaryType = PivotSummaryType.Sum
                PivotField6.CellFormat.FormatString = "Rp #"
            ElseIf SummaryCombo.EditValue = TranslationModule.Translate("Rata-rata") Then
                PivotField6.SummaryType = PivotSummaryType.Average
                PivotField6.CellFormat.FormatString = "#"
            ElseIf SummaryCombo.EditValue = TranslationModule.Translate("Minimum") Then
                PivotField6.SummaryType = PivotSummaryType.Min
                PivotField6.CellFormat.FormatString = "#"
            ElseIf SummaryCombo.EditValue = TranslationModule.Translate("Maximum") Then
                PivotField6.SummaryType = PivotSummaryType.Max
                PivotField6.CellFormat.FormatString = "#"
            End If

        Catch

        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub SummaryCombo_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles SummaryCombo.EditValueChanged
        ui_cbo_value()
    End Sub

    ''' <summary>
    ''' Data is loaded before the fields are rebuilt, so the new fields are created against the
    ''' fresh DataSource.
    ''' </summary>
    Private Sub RebuildButton_Click(sender As System.Object, e As System.EventArgs) Handles RebuildButton.Click
        ui_fc_ShowData()
        ui_fc_LoadPivot()
    End Sub

    Private Sub GroupByCombo_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles GroupByCombo.EditValueChanged
        ui_fc_PeriodKomparasi()
    End Sub

    Private Sub LayoutCombo_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles LayoutCombo.EditValueChanged
        ui_fc_ApplyLayout()
    End Sub

    ''' <summary>
    ''' Sebelumnya only hides the layout fields. The other choices hide them, place a fixed set, and
    ''' then size those fields with BestFit.
    ''' </summary>
    Private Sub ui_fc_ApplyLayout()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If LayoutCombo.EditValue = TranslationModule.Translate("Sebelumnya") Then
                ui_fc_ResetAreas()
            ElseIf LayoutCombo.EditValue = TranslationModule.Translate("Tahun Lalu") Then
                ui_fc_ResetAreas()
                ' Tahun Lalu puts bLamaKredit first in the rows, aJenis at column index 0 and
                ' cTahun at index 1, and MyValues in the data area.
                PivotField0.AreaIndex = 0
                PivotField3.AreaIndex = 0
                PivotField2.AreaIndex = 1
                PivotField6.AreaIndex = 0
                PivotField2.BestFit()
                PivotField0.BestFit()
            ElseIf LayoutCombo.EditValue = TranslationModule.Translate("Tidak") Then
                ui_fc_ResetAreas()
                ' Tidak puts bGroup first and bLamaKredit second in the rows, with MyValues as the
                ' data field.
                PivotField1.AreaIndex = 0
                PivotField0.AreaIndex = 1
                PivotField6.AreaIndex = 0
                PivotField1.BestFit()
                PivotField0.BestFit()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Only fields 0 to 6 are hidden. Fields 7 to 12 keep whatever area they already have.
    ''' </summary>
    Private Sub ui_fc_ResetAreas()
        Try
            PivotField0.AreaIndex = -1
            PivotField1.AreaIndex = -1
            PivotField3.AreaIndex = -1
            PivotField2.AreaIndex = -1
            PivotField4.AreaIndex = -1
            PivotField5.AreaIndex = -1
            PivotField6.AreaIndex = -1
        Catch
        End Try
    End Sub

    Private Sub ui_fc_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' F9 repeats the access check code in an information box, without running the check again.
        If e.KeyCode = Keys.F9 Then XtraMessageBox.Show(TranslationModule.Translate("[Chk:") & 169, TranslationModule.Translate("Akses Program Ditolak"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub
End Class
