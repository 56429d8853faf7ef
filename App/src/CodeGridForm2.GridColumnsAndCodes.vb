' Styles the columns of a data grid, adds a computed total column, and recomputes row amounts when
' cells or a spin editor change. StyleGridColumns calls EnsureUnboundColumn first. The bulk fills
' (RecalculateAmounts, ApplyCodeValues) bracket their loops in BeginUpdate and EndUpdate.
' RecalculateRow and HandleCellValueChanged share the _isDirty flag, so the cell writes
' RecalculateRow makes are not handled as user edits. LoadLicenseState and HasEnoughCodes both
' overwrite the shared DataAccess.BaseUrl with their query text before running it.
#Region " Imports "

Imports System.IO
Imports System.Data.SqlClient
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors.Repository

#End Region

Partial Public NotInheritable Class CodeGridForm2
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Main "

    ''' <summary>
    ''' The view parameter is not read; every setting goes to DataGridView. Any column lookup that
    ''' returns Nothing throws, and the empty Catch silently stops styling at that point, so the
    ''' settings after it are skipped.
    ''' </summary>
    Private Sub StyleGridColumns(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            ' Must run first: uang_total is styled just below, and Columns("uang_total") would be
            ' Nothing if the column had not been added yet.
            EnsureUnboundColumn()
            DataGridView.Columns("uang_total").AppearanceCell.BackColor = Color.LemonChiffon
            DataGridView.Columns("uang_lembur").AppearanceCell.BackColor = Color.LightCyan
            DataGridView.Columns("id").Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
            DataGridView.Columns("id").Visible = False
            DataGridView.Columns("id_pegawai").Width = 80
            DataGridView.Columns("pegawai").Width = 230
            DataGridView.Columns("id_kehadiran").Width = 60
            DataGridView.Columns("lama_lembur").Width = 55
            DataGridView.Columns("total_tphp").Width = 60
            DataGridView.Columns("tphp_harian").Width = 70
            DataGridView.Columns("tphp_lembur").Width = 70
            DataGridView.Columns("persen_lembur").Width = 40
            DataGridView.Columns("uang_harian").Width = 70
            DataGridView.Columns("uang_lembur").Width = 80
            DataGridView.Columns("uang_total").Width = 80
            DataGridView.Columns("uang_total").Width = 80
            DataGridView.Columns("uang_lembur").Width = 80
            DataGridView.Columns("lama_lembur").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
            DataGridView.Columns("lama_lembur").DisplayFormat.FormatString = "Rp " + FormLauncher.DiscountPrecision.ToString
            DataGridView.Columns("lama_lembur").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            DataGridView.Columns("total_tphp").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
            DataGridView.Columns("total_tphp").DisplayFormat.FormatString = "Rp " + FormLauncher.ColorSchemeIndex.ToString
            DataGridView.Columns("total_tphp").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            DataGridView.Columns("tphp_harian").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
            DataGridView.Columns("tphp_harian").DisplayFormat.FormatString = "Rp " + FormLauncher.ColorSchemeIndex.ToString
            DataGridView.Columns("tphp_harian").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            DataGridView.Columns("tphp_lembur").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
            DataGridView.Columns("tphp_lembur").DisplayFormat.FormatString = "Rp " + FormLauncher.ColorSchemeIndex.ToString
            DataGridView.Columns("tphp_lembur").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            DataGridView.Columns("uang_harian").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
            DataGridView.Columns("uang_harian").DisplayFormat.FormatString = "Rp " + FormLauncher.ColorSchemeIndex.ToString
            DataGridView.Columns("uang_harian").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            DataGridView.Columns("uang_lembur").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
            DataGridView.Columns("uang_lembur").DisplayFormat.FormatString = "Rp " + FormLauncher.ColorSchemeIndex.ToString
            DataGridView.Columns("uang_lembur").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            DataGridView.Columns("uang_lembur").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
            DataGridView.Columns("uang_lembur").DisplayFormat.FormatString = "Rp " + FormLauncher.ColorSchemeIndex.ToString
            DataGridView.Columns("uang_lembur").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            DataGridView.Columns("persen_lembur").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns early when uang_total already exists, so repeated styling passes never add a second
    ''' column.
    ''' </summary>
    Private Sub EnsureUnboundColumn()
        Try
            If DataGridView.Columns("uang_total") IsNot Nothing Then Exit Sub
            Dim oColumn As New DevExpress.XtraGrid.Columns.GridColumn
            oColumn = New DevExpress.XtraGrid.Columns.GridColumn
            oColumn.FieldName = "uang_total"
            oColumn.Caption = "Uang Total"
            ' Computed per row from the two bound cells and never stored. For example, uang_harian
            ' 100 plus uang_lembur 50 shows 150.
            oColumn.UnboundExpression = "[uang_harian]+[uang_lembur]"
            oColumn.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
            oColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            oColumn.DisplayFormat.FormatString = "Rp " + FormLauncher.ColorSchemeIndex.ToString
            oColumn.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            ' Read-only, and hidden from the customization form, so users cannot edit or remove
            ' the computed total.
            oColumn.OptionsColumn.AllowEdit = False
            oColumn.VisibleIndex = 13
            oColumn.OptionsColumn.ShowInCustomizationForm = False
            DataGridView.Columns.Add(oColumn)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes jam_kerja times paraPersen into lama_lembur for every data row. For example,
    ''' jam_kerja 7.5 with paraPersen 2 stores 15.
    ''' </summary>
    Private Sub RecalculateAmounts(ByVal paraPersen As Decimal)
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim i As Integer
            Dim oTPHPHarian As DevExpress.XtraGrid.Columns.GridColumn = DataGridView.Columns.ColumnByFieldName("lama_lembur")
            Dim oJamKerja As DevExpress.XtraGrid.Columns.GridColumn = DataGridView.Columns.ColumnByFieldName("jam_kerja")
            Dim driverData As Decimal
            ' Suspends repainting for the whole loop. EndUpdate sits in Finally so the grid is
            ' unlocked even when a row throws.
            DataGrid2.BeginUpdate()
            For i = 0 To DataGridView.DataRowCount - 1
                driverData = AppHelper.ParseRoundedDecimal(DataGridView.GetRowCellValue(i, oJamKerja), 8) * paraPersen
                DataGridView.SetRowCellValue(i, oTPHPHarian, driverData)
            Next
        Catch ex As Exception
        Finally
            DataGrid2.EndUpdate()
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Fills uang_lembur for each row with the decimal ExportHelper returns for that row's
    ''' id_pegawai.
    ''' </summary>
    Private Sub ApplyCodeValues()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim i As Integer
            Dim oTPHPLembur As DevExpress.XtraGrid.Columns.GridColumn = DataGridView.Columns.ColumnByFieldName("uang_lembur")
            Dim oLamaLembur As DevExpress.XtraGrid.Columns.GridColumn = DataGridView.Columns.ColumnByFieldName("id_pegawai")
            Dim driverData As Integer
            DataGrid2.BeginUpdate()
            For i = 0 To DataGridView.DataRowCount - 1
                ' CInt throws on a DBNull id, which aborts the loop, so rows after it keep their
                ' old uang_lembur.
                driverData = CInt(DataGridView.GetRowCellValue(i, oLamaLembur))
                DataGridView.SetRowCellValue(i, oTPHPLembur, ExportHelper.ReadDecimalForId(driverData))
            Next
        Catch ex As Exception
        Finally
            DataGrid2.EndUpdate()
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Row amounts are recomputed before CalculateSubtotals so the subtotals read the new values.
    ''' </summary>
    Private Sub OnRateEditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpinOne.EditValueChanged
        Try
            RecalculateAmounts(AppHelper.ParseRoundedDecimal(SpinOne.EditValue, 8))
            CalculateSubtotals()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region " Refresher "

    ''' <summary>
    ''' With lama_lembur 10, total_tphp 2000 and persen_lembur 25: oPar01 is 20000, oPar02 is 20000
    ''' × 25/100 = 5000, and oPar03 is 25000. These go to tphp_lembur, uang_harian and uang_lembur.
    ''' </summary>
    Private Sub RecalculateRow(ByVal rowHandle As Integer)
        Try
            Dim oPar01 As Decimal = 0
            Dim oPar02 As Decimal = 0
            Dim oPar03 As Decimal = 0
            oPar01 = AppHelper.ParseRoundedDecimal(DataGridView.GetRowCellValue(rowHandle, DataGridView.Columns("lama_lembur")), 8) * AppHelper.ParseRoundedDecimal(DataGridView.GetRowCellValue(rowHandle, DataGridView.Columns("total_tphp")), 8)
            oPar02 = oPar01 * (AppHelper.ParseRoundedDecimal(DataGridView.GetRowCellValue(rowHandle, DataGridView.Columns("persen_lembur")), 8) / CDec(100))
            oPar03 = oPar01 + oPar02
            ' Each write raises CellValueChanged. Setting the flag before each one makes
            ' HandleCellValueChanged consume it and return, instead of treating the write as a
            ' user edit.
            _isDirty = True
            DataGridView.SetRowCellValue(rowHandle, DataGridView.Columns("tphp_lembur"), oPar01)
            _isDirty = True
            DataGridView.SetRowCellValue(rowHandle, DataGridView.Columns("uang_harian"), oPar02)
            _isDirty = True
            DataGridView.SetRowCellValue(rowHandle, DataGridView.Columns("uang_lembur"), oPar03)
        Catch ex As Exception
        Finally
            ' Runs in Finally, so TextNine shows the current uang_lembur sum even if the row
            ' calculation failed.
            TextNine.EditValue = GridHelper.SumGridColumnRounded(DataGridView, "uang_lembur", String.Empty, String.Empty, True)
        End Try
    End Sub

    Private Sub HandleCellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles DataGridView.CellValueChanged
        Try
            ' A set flag is cleared and the event ignored. Only an unflagged change in the column
            ' whose Name is persen_lembur triggers a row recalculation.
            If _isDirty Then
                _isDirty = False : Return
            Else : If e.Column.Name = "persen_lembur" Then RecalculateRow(e.RowHandle)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenDetailsForFocusedRow(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Opens the lookup only when the focused row's id_pegawai is not DBNull.
        If DataGridView.GetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns("id_pegawai")) IsNot DBNull.Value Then FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(DataGridView.GetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns("id_pegawai"))), DataGrid2, String.Empty, Nothing, False, Nothing, DataGridView, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Passes Nothing for both arguments, which OpenDetailsForFocusedRow does not read.
    ''' </summary>
    Private Sub OnDetailsClick(ByVal sender As Object, ByVal e As System.EventArgs)
        OpenDetailsForFocusedRow(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' When LookupThree fails validation, LookupFour is set to 0. Any exception leaves LookupFour
    ''' unchanged.
    ''' </summary>
    Private Sub OnGenerateCodeClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If GridHelper.ValidateLookUpEdit(LookupThree, String.Empty, False, False) Then
                ' Single quotes in the lookup value are doubled before the value is concatenated
                ' into the query text.
                LookupFour.EditValue = DataAccess2.ExecuteScalarInt("SELECT pegawai.nama FROM pegawai " + Replace(Convert.ToString(LookupThree.EditValue), "'", "''") + "'")
            Else : LookupFour.EditValue = 0
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OnTagInfoClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The lookup opens only for a positive tag value.
        If TextOne.Tag > 0 Then FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(TextOne.Tag), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Private Sub OnShowLookupClick(ByVal sender As Object, ByVal e As System.EventArgs)
        If GridHelper.ValidateLookUpEdit(LookupOne, String.Empty, False, False) Then FormLauncher.OpenGridEditor(Me, CInt(LookupOne.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, Nothing)
    End Sub

#End Region

#Region " Actions "

    ''' <summary>
    ''' The file name built from DownloadIdEdit is kept in the shared DataAccess.BaseUrl, then
    ''' passed as the query.
    ''' </summary>
    Private Sub LoadLicenseState(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' A Nothing EditValue makes ToString throw. The empty Catch then leaves both BaseUrl
            ' and m_chck_download_file unchanged.
            DataAccess.BaseUrl = "file_" + Replace(DownloadIdEdit.EditValue.ToString, "'", "''") + ".xlsx"
            ' CByte turns the Boolean into 255 for True and 0 for False.
            m_chck_download_file = CByte(DataAccess2.ExecuteScalarBool(DataAccess.BaseUrl))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns False only when the scalar is below 10. For example, 9 gives False and 10 gives
    ''' True. An exception returns True.
    ''' </summary>
    Private Function HasEnoughCodes() As Boolean
        Try
            ' Overwrites the shared DataAccess.BaseUrl, replacing any text LoadLicenseState stored
            ' there.
            DataAccess.BaseUrl = "SELECT file_name FROM file WHERE id_module = 143 ORDER BY file.id DESC"
            Dim driverData As Integer = DataAccess2.ExecuteScalarInt(DataAccess.BaseUrl)
            If driverData < 10 Then
                HasEnoughCodes = False
            Else
                HasEnoughCodes = True
            End If
        Catch ex As Exception
            HasEnoughCodes = True
        End Try
    End Function

#Region " Atribut "
    ''' <summary>
    ''' Written only by LoadLicenseState, with the value 0 or 255.
    ''' </summary>
    Private m_chck_download_file As Byte
#End Region

#End Region

End Class
