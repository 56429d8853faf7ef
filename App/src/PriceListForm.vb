' Lets a user review and reprice a set of products whose IDs arrive as a comma-separated list. On
' load the IDs are counted into captions, and the load button queries the matching HangHoa rows
' into a grid with an added Chon checkbox column. Editing a selling price, its after-tax price or
' its markup percentage recomputes the other values in the same row through
' MainView_CellValueChanged, which uses the shared bypass flag to ignore the events raised by its
' own writes. SelectAllCheck picks whether GiaVon or GiaVonBinhQuan is the cost base and which
' cost columns are visible. The process button turns each checked row into UPDATE statements for
' the price groups chosen by the four option boxes and runs them after two confirmations.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class PriceListForm

    ''' <summary>
    ''' One-shot flag: it is set True just before the handler writes a cell, so the CellValueChanged
    ''' raised by that write returns at once and clears it. It must be False again before the user's
    ''' next edit, or that edit is ignored.
    ''' </summary>
    Public bypass As Boolean = False
    ''' <summary>
    ''' Raw ID list passed to the constructor, e.g. "(12,15,20)". Load reads it and IdList reads it
    ''' again when the query is built; parentheses are optional because both readers strip them.
    ''' </summary>
    Dim _tat As String
    ''' <summary>
    ''' Pieces of _tat split on commas; only the number of pieces is used, for the captions set in
    ''' Load.
    ''' </summary>
    Dim soload() As String
    Dim soloi As String
    Dim sum As String
    Dim ListTatCa As New List(Of String)
    ''' <summary>
    ''' Single numeric editor created in DinhDangCotTrenLuoi and shared by every editable price and
    ''' percentage column.
    ''' </summary>
    Dim rp As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' While True, Load_Chon returns without counting; Load_Form holds it during bulk check changes
    ''' so the count runs once at the end.
    ''' </summary>
    Dim sua As Boolean = False
    Dim sua2 As Boolean = False
    ''' <summary>
    ''' Number of rows whose Chon cell is checked, as recounted by Load_Chon.
    ''' </summary>
    Dim giasi As Int32
    ''' <summary>
    ''' An omitted or empty list is kept as is; Load then hides the memo page and closes the form.
    ''' </summary>
    Public Sub New(Optional ByVal productList As String = "")
        MyBase.New()
        InitializeComponent()
        _tat = productList
    End Sub
    Private Sub PriceListForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Stores the window position and size so that RestoreFormBounds in Load can reapply them.
        FormLauncher.SaveFormBounds(Me)
    End Sub
    Private Sub PriceListForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

            ' The same code 231 goes to the permission check and into the refusal text; any open
            ' splash screen is closed before the message box appears.
            If Not MainMenuHelper.IsFeatureAllowed(231, "Mo_Form_Ke_Hoach") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("KhongCoQuyenChucNang") & 231 & " - " & AppHelper.AppInfo, TranslationModule.Translate("CanhBao"), MessageBoxButtons.OK, MessageBoxIcon.Error)

                Me.Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 1020, 700)


            ' Counts IDs by stripping parentheses and splitting on commas: "(12,15,20)" gives
            ' three parts, so both captions end in 3. Blank parts are counted here too, whereas
            ' IdList drops them, so "(12,,15)" shows 3 but queries two IDs.
            If _tat.Length > 0 Then
                soload = _tat.ToString.Replace("(", String.Empty).Replace(")", String.Empty).Split(","c)

                Me.Memo.Text = _tat

                Me.InfoLabel.Text = TranslationModule.Translate("MuaHang") & soload.Length.ToString()
                MemoPage.Text = TranslationModule.Translate("BanHang") & soload.Length.ToString()
            Else
                ' With no IDs there is nothing to load, so the memo page is hidden and the form
                ' closes.
                MemoPage.PageVisible = False
                Me.Close()
            End If


        Catch ex As Exception
            ' A failure is reported twice, in a message box and through GridHelper.ShowTimedAlert.
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("CanhBao"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs whether or not Load failed, so the form's texts are translated in every case.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    Private Function GiamSatEx() As Boolean
        Try

            Return True
        Catch ex As Exception

            Return False
        End Try
    End Function
    ''' <summary>
    ''' Builds the load query: HangHoa rows joined to their BangGia rows for the current
    ''' MainMenuHelper.EditionName, filtered by a price condition and by the ID list from IdList,
    ''' and ordered by ID.
    ''' </summary>
    Private Function stList() As String
        Dim cond As String
        ' PeriodLockMode 1 tests the GiaNhap, GiaVon and GiaBan columns of BangGia; any other mode
        ' tests GiaNhapCuoi, GiaVonBinhQuan and GiaBanLe. Each column name passes through
        ' DataAccess.BuildQualifiedPath.
        If DatabaseHelper.PeriodLockMode = 1 Then
            cond = "(" & DataAccess.BuildQualifiedPath("b.GiaNhap", "1") & " > 0 OR " & DataAccess.BuildQualifiedPath("b.GiaVon", "1") & " > 0 AND " & DataAccess.BuildQualifiedPath("b.GiaBan", "1") & " > 0)"
        Else
            cond = "(" & DataAccess.BuildQualifiedPath("b.GiaNhapCuoi", "1") & " > 0 OR " & DataAccess.BuildQualifiedPath("b.GiaVonBinhQuan", "1") & " > 0 AND " & DataAccess.BuildQualifiedPath("b.GiaBanLe", "1") & " > 0)"
        End If
        ' Only HangHoa columns (a.*) are returned, with BangGia used for filtering alone, so the
        ' grid's columns come from HangHoa plus the Chon column added after loading.
        Return "SELECT a.* FROM " & DataAccess.DefaultBackgroundPath & ".dbo.HangHoa a INNER JOIN " & DataAccess.DefaultBackgroundPath & _
            ".dbo.BangGia b ON a.ID = b.HangHoaID WHERE b.PhienBan = '" & MainMenuHelper.EditionName & "' AND " & cond & _
            " AND a.ID IN " & IdList() & " ORDER BY a.ID"
    End Function

    ''' <summary>
    ''' Rebuilds _tat as a SQL IN list holding only the parts that parse as integers under the
    ''' invariant culture. Whitespace is trimmed and each ID is written back from the parsed Long,
    ''' so "(12, x,15)" becomes "(12,15)".
    ''' </summary>
    Private Function IdList() As String
        Dim ids As New List(Of String)
        For Each part As String In _tat.Replace("(", String.Empty).Replace(")", String.Empty).Split(","c)
            Dim id As Long
            If Long.TryParse(part.Trim(), System.Globalization.NumberStyles.Integer, System.Globalization.CultureInfo.InvariantCulture, id) Then
                ids.Add(id.ToString(System.Globalization.CultureInfo.InvariantCulture))
            End If
        Next
        Return "(" & String.Join(",", ids) & ")"
    End Function

    ''' <summary>
    ''' Each click runs the query again and binds a new table, replacing any unsaved edits and
    ''' checkmarks in the grid.
    ''' </summary>
    Private Sub LoadButton_Click(sender As Object, e As EventArgs) Handles LoadButton.Click

        Try
            Dim dt As New DataTable
            dt = DataAccess2.FillDataTable(stList(), "DuLieu")
            ' Adds the Chon checkbox column that ProcessButton_Click reads to decide which rows
            ' get written.
            DataAccess.AddBoolColumn(dt, "Chon", True, -1, False)
            Refresh()
            ProgressBar.Properties.Step = 1
            ProgressBar.Properties.PercentView = False
            ' The bar is sized to the rows loaded; ProcessButton_Click later resizes it to the
            ' grid's row count.
            ProgressBar.Properties.Maximum = dt.Rows.Count
            ProgressBar.Properties.Minimum = 0
            ProgressBar.EditValue = 0
            Refresh()
            sua2 = True
            ' DinhDangCotTrenLuoi looks columns up by field name, so it has to run after this
            ' binding.
            Grid.DataSource = dt
            sua2 = False

            DinhDangCotTrenLuoi()
            OptionOneCheck_CheckedChanged(Nothing, Nothing)
            ' Reapplies the current SelectAllCheck state, because DinhDangCotTrenLuoi has just set
            ' all four cost columns to width 90.
            SelectAllCheck_CheckedChanged(Nothing, Nothing)
            GridHelper.ShowErrorAlert(TranslationModule.Translate("DaTaiDuLieuXong"), 5000)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Sets captions, edit rights, colours, widths and number formats for the bound columns. Each
    ''' column is fetched by field name; if one is missing, the exception lands in the catch and
    ''' every setting after that point is skipped.
    ''' </summary>
    Private Sub DinhDangCotTrenLuoi()
        Try
            MainView.Columns("VAT").Caption = TranslationModule.Translate("STT")
            MainView.Columns("NgayNhapHang").Caption = TranslationModule.Translate("NgayNhapHang") & " (DD/MM/YYYY)"
            MainView.Columns("NgayBanHang").Caption = TranslationModule.Translate("NgayBanHang") & " (DD/MM/YYYY)"
            MainView.Columns("ThoiGianCap").Caption = TranslationModule.Translate("ThoiGianCap") & " (DD/MM/YYYY)"
            MainView.Columns("CapNhatMoi").Caption = TranslationModule.Translate("CapNhatMoi") & " (DD/MM/YYYY)"

            ' Every column is made read-only first; the lines below re-enable editing only for the
            ' selling-price, after-tax, percentage and Chon columns, so this loop must stay ahead
            ' of them.
            For i As Integer = 0 To MainView.Columns.Count - 1
                MainView.Columns(i).OptionsColumn.AllowEdit = False

            Next
            ' Hidden columns stay in the table: ID is still read by OpenItem_Click and by the save
            ' statements, and CoGiaBan3 by the GiaBan3 save condition.
            MainView.Columns("ID").Visible = False
            MainView.Columns("LoaiHang").Visible = False
            MainView.Columns("CoGiaBan3").Visible = False


            ' Cost columns are tinted but stay read-only, so their values come only from the
            ' query.
            MainView.Columns("GiaVon").AppearanceCell.BackColor = Color.LightPink
            MainView.Columns("GiaVonSauThue").AppearanceCell.BackColor = Color.LightPink
            MainView.Columns("GiaVonBinhQuan").AppearanceCell.BackColor = Color.LightPink

            MainView.Columns("GiaVonBinhQuanSauThue").AppearanceCell.BackColor = Color.LightPink

            MainView.Columns("GiaBan1").OptionsColumn.AllowEdit = True
            MainView.Columns("GiaBan1").AppearanceCell.BackColor = Color.LightGreen
            MainView.Columns("GiaBan1SauThue").OptionsColumn.AllowEdit = True
            MainView.Columns("GiaBan1SauThue").AppearanceCell.BackColor = Color.Lime

            MainView.Columns("GiaBan2").OptionsColumn.AllowEdit = True
            MainView.Columns("GiaBan2").AppearanceCell.BackColor = Color.LightYellow

            MainView.Columns("GiaBan2SauThue").OptionsColumn.AllowEdit = True
            MainView.Columns("GiaBan2SauThue").AppearanceCell.BackColor = Color.LightGoldenrodYellow

            MainView.Columns("ThoiGianCap").OptionsColumn.AllowEdit = True
            MainView.Columns("ThoiGianCap").AppearanceCell.BackColor = Color.Khaki


            MainView.Columns("NgayBanHang").OptionsColumn.AllowEdit = True
            MainView.Columns("NgayBanHang").AppearanceCell.BackColor = Color.LimeGreen

            MainView.Columns("GiaBan3").AppearanceCell.BackColor = Color.Aqua
            MainView.Columns("GiaBan3").OptionsColumn.AllowEdit = True

            MainView.Columns("CapNhatMoi").AppearanceCell.BackColor = Color.Aqua
            MainView.Columns("CapNhatMoi").OptionsColumn.AllowEdit = True

            MainView.Columns("Chon").Width = 54
            MainView.Columns("Chon").OptionsColumn.AllowEdit = True

            MainView.Columns("MaHang").Width = 77

            MainView.Columns("MaVach").Width = 100
            MainView.Columns("DonVi").Width = 55

            MainView.Columns("NhomHang").Width = 70

            MainView.Columns("TenHang").Width = 190


            MainView.Columns("VAT").Width = 40

            MainView.Columns("NgayNhapHang").Width = 45

            MainView.Columns("GiaVon").Width = 90
            MainView.Columns("GiaVonSauThue").Width = 90
            MainView.Columns("GiaNhapCuoi").Width = 90
            MainView.Columns("GiaVonBinhQuan").Width = 90
            MainView.Columns("GiaVonBinhQuanSauThue").Width = 90

            MainView.Columns("GiaNhapCuoiSauThue").Width = 84
            MainView.Columns("GiaBan1").Width = 84

            MainView.Columns("GiaBan1SauThue").Width = 90
            MainView.Columns("LoaiHang").Width = 55
            MainView.Columns("GiaBan2").Width = 90
            MainView.Columns("GiaBan2SauThue").Width = 90

            MainView.Columns("ThoiGianCap").Width = 80
            MainView.Columns("NgayBanHang").Width = 80
            MainView.Columns("GiaBan3").Width = 90
            MainView.Columns("CapNhatMoi").Width = 80
            ' One editor, built with QuantityPrecision passed for both arguments, is registered
            ' with the grid and assigned to every editable number column, including the three
            ' percentage columns.
            rp = GridHelper.CreatePrecisionTextEdit(FormLauncher.QuantityPrecision, FormLauncher.QuantityPrecision)
            Grid.RepositoryItems.Add(rp)
            MainView.Columns("GiaVon").ColumnEdit = rp
            MainView.Columns("GiaVonSauThue").ColumnEdit = rp
            MainView.Columns("GiaBan1").ColumnEdit = rp
            MainView.Columns("GiaBan1SauThue").ColumnEdit = rp
            MainView.Columns("GiaBan2").ColumnEdit = rp
            MainView.Columns("GiaBan2SauThue").ColumnEdit = rp
            MainView.Columns("ThoiGianCap").ColumnEdit = rp
            MainView.Columns("NgayBanHang").ColumnEdit = rp
            MainView.Columns("GiaBan3").ColumnEdit = rp
            MainView.Columns("CapNhatMoi").ColumnEdit = rp
            ' Prices display QuantityPrecision decimals, while the percentage columns ThoiGianCap,
            ' NgayBanHang and CapNhatMoi are fixed at 2.
            GridHelper.FormatNumericColumnDecimals(MainView, "GiaVon", FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(MainView, "GiaVonSauThue", FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(MainView, "GiaVonBinhQuan", FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(MainView, "GiaVonBinhQuanSauThue", FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(MainView, "GiaNhapCuoiSauThue", FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(MainView, "GiaNhapCuoi", FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(MainView, "GiaBan1", FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(MainView, "GiaBan1SauThue", FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(MainView, "GiaBan2", FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(MainView, "GiaBan2SauThue", FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(MainView, "ThoiGianCap", 2)
            GridHelper.FormatNumericColumnDecimals(MainView, "NgayBanHang", 2)
            GridHelper.FormatNumericColumnDecimals(MainView, "GiaBan3", FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(MainView, "CapNhatMoi", 2)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OpenItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenItem.Click
        ' Takes the focused row's hidden ID column as the product passed to
        ' FormLauncher.OpenRepositoryLookUpGrid.
        Dim dataRow As DataRow = MainView.GetDataRow(MainView.FocusedRowHandle)
        FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(dataRow("ID")), Grid, String.Empty, Nothing, False, Nothing, MainView, Nothing, Nothing)
    End Sub

    Private Sub SelectAllRows(ByVal sender As Object, ByVal e As EventArgs) Handles SelectAllItem.Click
        MainView.SelectAll()
    End Sub

    Private Sub ClearRowSelection(ByVal sender As Object, ByVal e As EventArgs) Handles ClearSelectionItem.Click
        MainView.ClearSelection()
    End Sub
    ''' <summary>
    ''' Bound to ExportItem.Click; the current grid selection is handed to
    ''' GridHelper.DeleteSelectedRows.
    ''' </summary>
    Private Sub DeleteSelectedGridRows(ByVal sender As Object, ByVal e As EventArgs) Handles ExportItem.Click
        GridHelper.DeleteSelectedRows(MainView)
    End Sub
    Private Sub CheckAllItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CheckAllItem.Click
        Load_Form(True)


    End Sub
    ''' <summary>
    ''' Sets Chon on every data row to bao, then recounts. sua is raised first so Load_Chon stays
    ''' idle during the loop, and the writes are wrapped in BeginUpdate/EndUpdate so the grid
    ''' repaints once.
    ''' </summary>
    Private Sub Load_Form(bao As Boolean)
        Try

            sua = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim colBang As GridColumn = MainView.Columns("Chon")
            Grid.BeginUpdate()
            ' Row handles 0 through DataRowCount - 1 are the data rows, so each one receives the
            ' value.
            For selrow As Integer = 0 To MainView.DataRowCount - 1
                MainView.SetRowCellValue(selrow, colBang, bao)
            Next
        Catch

        Finally

            ' Runs even after an error is swallowed above: the update is always ended, sua
            ' cleared, the count redone and the wait form closed.
            Grid.EndUpdate()
            sua = False
            Load_Chon(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub UncheckAllItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UncheckAllItem.Click
        Load_Form(False)
    End Sub
    ''' <summary>
    ''' Recounts checked rows into giasi. With mythod = -1, every row's Chon value is read from the
    ''' grid; otherwise row mythod is counted by lu, whatever its cell holds. Example: Chon values
    ''' True, False, True with mythod = 1 and lu = True give 3.
    ''' </summary>
    Private Sub Load_Chon(mythod As Integer, lu As Boolean)


        Try
            ' Returns at once while Load_Form is setting values in bulk.
            If sua Then

                Exit Sub
            End If
            Try
                Dim colBang As GridColumn = MainView.Columns.ColumnByFieldName("Chon")
                giasi = 0
                For selrow As Integer = 0 To MainView.DataRowCount - 1


                    If mythod = -1 Then
                        If MainView.GetRowCellValue(selrow, colBang) = True Then
                            giasi += 1
                        End If
                    ElseIf selrow = mythod Then
                        If lu Then
                            giasi += 1
                        End If
                    Else
                        If MainView.GetRowCellValue(selrow, colBang) = True Then
                            giasi += 1
                        End If
                    End If
                Next
            Catch

            End Try
        Catch

        End Try

    End Sub
    Private Sub zapcodeAll(bao As Boolean)

    End Sub
    Private Sub OptionOneCheck_CheckedChanged(sender As Object, e As EventArgs) Handles OptionOneCheck.CheckedChanged

    End Sub
    ''' <summary>
    ''' bao True shows GiaVon and GiaVonSauThue at width 90 and collapses the two average-cost
    ''' columns to width 0; False does the opposite. Before the grid is loaded the columns do not
    ''' exist, and the empty catch absorbs the error.
    ''' </summary>
    Private Sub ShowCostColumns(bao As Boolean)
        Try
            MainView.Columns("GiaVon").Width = CInt(IIf(bao, 90, 0))
            MainView.Columns("GiaVonSauThue").Width = CInt(IIf(bao, 90, 0))
            MainView.Columns("GiaVonBinhQuan").Width = CInt(IIf(Not bao, 90, 0))
            MainView.Columns("GiaVonBinhQuanSauThue").Width = CInt(IIf(Not bao, 90, 0))
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Checked makes GiaVonBinhQuan both the visible cost and the base used by
    ''' MainView_CellValueChanged; unchecked does the same for GiaVon. Toggling does not recompute
    ''' percentages already shown.
    ''' </summary>
    Private Sub SelectAllCheck_CheckedChanged(sender As Object, e As EventArgs) Handles SelectAllCheck.CheckedChanged
        If SelectAllCheck.Checked Then
            SelectAllCheck.Text = "Hiện Giá Vốn Bình Quân"
            ShowCostColumns(False)
        Else
            SelectAllCheck.Text = "Ẩn Giá Vốn, Chiết khấu"
            ShowCostColumns(True)
        End If
    End Sub

    ''' <summary>
    ''' Keeps each price group consistent within a row: GiaBan1/GiaBan1SauThue/NgayBanHang,
    ''' GiaBan2/GiaBan2SauThue/ThoiGianCap, and GiaBan3/CapNhatMoi. The percentage is markup over
    ''' the chosen cost, and the after-tax price adds the row's VAT percent. Branches are chosen by
    ''' the column's Name property, not its field name.
    ''' </summary>
    Private Sub MainView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles MainView.CellValueChanged
        Try
            ' A write made by this handler raises the event again; that nested call consumes the
            ' flag here and returns without recalculating.
            If bypass Then
                bypass = False
                Exit Sub
            End If
            Dim giaban As Decimal = 0
            Dim giavon As Decimal = 0


            ' Net price edited: GiaBan1 100 with VAT 10 gives GiaBan1SauThue 100 + 100 * 10 / 100
            ' = 110, rounded to 8 decimals away from zero. With cost 80, the markup written to
            ' NgayBanHang is (100 - 80) / 80 * 100 = 25.
            If e.Column.Name = "colGiaBan1" Then
                bypass = True
                giaban = Math.Round(MainView.GetRowCellValue(e.RowHandle, "GiaBan1") + MainView.GetRowCellValue(e.RowHandle, "GiaBan1") * MainView.GetRowCellValue(e.RowHandle, "VAT") / 100, 8, MidpointRounding.AwayFromZero)

                MainView.SetRowCellValue(e.RowHandle, MainView.Columns("GiaBan1SauThue"), giaban)

                If SelectAllCheck.Checked = False Then
                    ' giaban is reused here to hold the cost, not a selling price.
                    giaban = MainView.GetRowCellValue(e.RowHandle, "GiaVon")
                Else
                    giaban = MainView.GetRowCellValue(e.RowHandle, "GiaVonBinhQuan")
                End If

                giavon = (MainView.GetRowCellValue(e.RowHandle, "GiaBan1") - giaban) / giaban * 100
                ' Set again because the write to GiaBan1SauThue above has already consumed the
                ' flag.
                bypass = True
                MainView.SetRowCellValue(e.RowHandle, MainView.Columns("NgayBanHang"), giavon)

            ElseIf e.Column.Name = "colGiaBan1SauThue" Then
                bypass = True
                ' After-tax price edited: 110 with VAT 10 gives 110 / (1 + 10 / 100) = 100 for
                ' GiaBan1, and the markup is then recomputed from that net price as in the branch
                ' above.
                giaban = Math.Round(MainView.GetRowCellValue(e.RowHandle, "GiaBan1SauThue") / (1 + MainView.GetRowCellValue(e.RowHandle, "VAT") / 100), 8, MidpointRounding.AwayFromZero)

                MainView.SetRowCellValue(e.RowHandle, MainView.Columns("GiaBan1"), giaban)

                If SelectAllCheck.Checked = False Then
                    giaban = MainView.GetRowCellValue(e.RowHandle, "GiaVon")
                Else
                    giaban = MainView.GetRowCellValue(e.RowHandle, "GiaVonBinhQuan")
                End If

                giavon = (MainView.GetRowCellValue(e.RowHandle, "GiaBan1") - giaban) / giaban * 100
                bypass = True
                MainView.SetRowCellValue(e.RowHandle, MainView.Columns("NgayBanHang"), giavon)

            ElseIf e.Column.Name = "colNgayBanHang" Then
                'Giá Bán
                bypass = True
                ' Markup edited: the price is rebuilt as cost * (1 + percent / 100), so cost 80 at
                ' 25 gives GiaBan1 100, then GiaBan1SauThue 110 at VAT 10.
                If SelectAllCheck.Checked = False Then
                    giaban = MainView.GetRowCellValue(e.RowHandle, "GiaVon")
                Else
                    giaban = MainView.GetRowCellValue(e.RowHandle, "GiaVonBinhQuan")
                End If
                ' A zero or negative cost cannot anchor a markup, so the user is alerted, nothing
                ' is written and the flag is cleared; left True, it would swallow the user's next
                ' edit.
                If giaban > 0 Then
                    giavon = Math.Round(giaban + giaban * (MainView.GetRowCellValue(e.RowHandle, "NgayBanHang") / 100), 8, MidpointRounding.AwayFromZero)
                Else
                    GridHelper.ShowTimedAlert(TranslationModule.Translate("CoTheKoTinhDuoc"), 10000)

                    bypass = False
                    Exit Sub
                End If
                MainView.SetRowCellValue(e.RowHandle, MainView.Columns("GiaBan1"), giavon)

                giaban = Math.Round(MainView.GetRowCellValue(e.RowHandle, "GiaBan1") + MainView.GetRowCellValue(e.RowHandle, "GiaBan1") * MainView.GetRowCellValue(e.RowHandle, "VAT") / 100, 8, MidpointRounding.AwayFromZero)
                bypass = True
                MainView.SetRowCellValue(e.RowHandle, MainView.Columns("GiaBan1SauThue"), giaban)

            ElseIf e.Column.Name = "colGiaBan2" Then
                bypass = True
                ' Same arithmetic as the GiaBan1 branch, with ThoiGianCap holding the markup for
                ' GiaBan2.
                giaban = Math.Round(MainView.GetRowCellValue(e.RowHandle, "GiaBan2") + MainView.GetRowCellValue(e.RowHandle, "GiaBan2") * MainView.GetRowCellValue(e.RowHandle, "VAT") / 100, 8, MidpointRounding.AwayFromZero)

                MainView.SetRowCellValue(e.RowHandle, MainView.Columns("GiaBan2SauThue"), giaban)

                If SelectAllCheck.Checked = False Then
                    giaban = MainView.GetRowCellValue(e.RowHandle, "GiaVon")
                Else
                    giaban = MainView.GetRowCellValue(e.RowHandle, "GiaVonBinhQuan")
                End If

                giavon = (MainView.GetRowCellValue(e.RowHandle, "GiaBan2") - giaban) / giaban * 100
                bypass = True
                MainView.SetRowCellValue(e.RowHandle, MainView.Columns("ThoiGianCap"), giavon)

            ElseIf e.Column.Name = "colGiaBan2SauThue" Then
                bypass = True
                giaban = Math.Round(MainView.GetRowCellValue(e.RowHandle, "GiaBan2SauThue") / (1 + MainView.GetRowCellValue(e.RowHandle, "VAT") / 100), 8, MidpointRounding.AwayFromZero)

                MainView.SetRowCellValue(e.RowHandle, MainView.Columns("GiaBan2"), giaban)

                If SelectAllCheck.Checked = False Then
                    giaban = MainView.GetRowCellValue(e.RowHandle, "GiaVon")
                Else
                    giaban = MainView.GetRowCellValue(e.RowHandle, "GiaVonBinhQuan")
                End If

                giavon = (MainView.GetRowCellValue(e.RowHandle, "GiaBan2") - giaban) / giaban * 100
                bypass = True
                MainView.SetRowCellValue(e.RowHandle, MainView.Columns("ThoiGianCap"), giavon)

            ElseIf e.Column.Name = "colThoiGianCap" Then
                bypass = True
                ' Mirror of the NgayBanHang branch for the second price: the ThoiGianCap markup
                ' rebuilds GiaBan2 and then GiaBan2SauThue.
                If SelectAllCheck.Checked = False Then
                    giaban = MainView.GetRowCellValue(e.RowHandle, "GiaVon")
                Else
                    giaban = MainView.GetRowCellValue(e.RowHandle, "GiaVonBinhQuan")
                End If
                If giaban > 0 Then
                    giavon = Math.Round(giaban + giaban * (MainView.GetRowCellValue(e.RowHandle, "ThoiGianCap") / 100), 8, MidpointRounding.AwayFromZero)
                Else
                    GridHelper.ShowTimedAlert(TranslationModule.Translate("CoTheKoTinhDuoc"), 10000)

                    bypass = False
                    Exit Sub
                End If
                MainView.SetRowCellValue(e.RowHandle, MainView.Columns("GiaBan2"), giavon)

                giaban = Math.Round(MainView.GetRowCellValue(e.RowHandle, "GiaBan2") + MainView.GetRowCellValue(e.RowHandle, "GiaBan2") * MainView.GetRowCellValue(e.RowHandle, "VAT") / 100, 8, MidpointRounding.AwayFromZero)
                bypass = True
                MainView.SetRowCellValue(e.RowHandle, MainView.Columns("GiaBan2SauThue"), giaban)

            ElseIf e.Column.Name = "colGiaBan3" Then
                ' GiaBan3 has no after-tax column; only its markup CapNhatMoi is recomputed from
                ' the chosen cost.
                bypass = True
                If SelectAllCheck.Checked = False Then
                    giaban = MainView.GetRowCellValue(e.RowHandle, "GiaVon")
                Else
                    giaban = MainView.GetRowCellValue(e.RowHandle, "GiaVonBinhQuan")
                End If

                giavon = (MainView.GetRowCellValue(e.RowHandle, "GiaBan3") - giaban) / giaban * 100
                ' Setting the flag twice leaves one pending skip, which the single write below
                ' consumes.
                bypass = True
                MainView.SetRowCellValue(e.RowHandle, MainView.Columns("CapNhatMoi"), giavon)

            ElseIf e.Column.Name = "colCapNhatMoi" Then
                ' The CapNhatMoi markup rebuilds GiaBan3 only, e.g. cost 80 at 50 gives 80 + 80 *
                ' 0.5 = 120.
                bypass = True
                If SelectAllCheck.Checked = False Then
                    giaban = MainView.GetRowCellValue(e.RowHandle, "GiaVon")
                Else
                    giaban = MainView.GetRowCellValue(e.RowHandle, "GiaVonBinhQuan")
                End If
                If giaban > 0 Then
                    giavon = Math.Round(giaban + giaban * (MainView.GetRowCellValue(e.RowHandle, "CapNhatMoi") / 100), 8, MidpointRounding.AwayFromZero)
                Else
                    GridHelper.ShowTimedAlert(TranslationModule.Translate("CoTheKoTinhDuoc"), 10000)

                    bypass = False
                    Exit Sub
                End If

                bypass = True
                MainView.SetRowCellValue(e.RowHandle, MainView.Columns("GiaBan3"), giavon)

            End If

        Catch ex As Exception
            ' Clearing the flag here stops a failure partway through from leaving it set and
            ' silencing the next edit.
            bypass = False
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The guards run in order, and each ends the click with a message: the
    ''' MainMenuHelper.SentinelValue check, the entry at index 1 of FormLauncher.CodeChars, and at
    ''' least one of the four option boxes being checked.
    ''' </summary>
    Private Sub ProcessButton_Click(sender As Object, e As EventArgs) Handles ProcessButton.Click
        If MainMenuHelper.SentinelValue = 657893 Then
            XtraMessageBox.Show(TranslationModule.Translate("KhongThayDoi"), TranslationModule.Translate("CanhBao"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf FormLauncher.CodeChars(1) = "1" Then
            XtraMessageBox.Show(TranslationModule.Translate("PhanMemSo"), TranslationModule.Translate("CanhBao"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf Not OptionOneCheck.Checked And Not OptionTwoCheck.Checked And Not OptionThreeCheck.Checked And Not OptionFourCheck.Checked Then
            XtraMessageBox.Show(TranslationModule.Translate("KoChon"), TranslationModule.Translate("CanhBao"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf XtraMessageBox.Show(TranslationModule.Translate("BanCoDongYKoTa"), TranslationModule.Translate("CauHoi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
            Try

                Dim ga As DataRow
                Dim listNew As New List(Of String)
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = False
                ' The bar counts all grid rows, not just checked ones, and is later passed on to
                ' RunScriptsWithProgressAndSql.
                ProgressBar.Properties.Maximum = MainView.DataRowCount
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                For selrow As Integer = 0 To MainView.DataRowCount - 1
                    ' DoEvents lets the bar repaint and the window respond while the loop runs.
                    Application.DoEvents()
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    ga = MainView.GetDataRow(selrow)


                    ' Only rows with Chon checked produce statements, and every statement targets
                    ' one product through WHERE ID.
                    If ga("Chon") = True Then
                        If OptionOneCheck.Checked Then
                            ' The table name depends on DataAccess.IsDirty: plain HangHoa when
                            ' True, dbo.HangHoa otherwise. GiaBan1 is written as held in the row,
                            ' while its after-tax value is rounded to QuantityPrecision away from
                            ' zero, e.g. 110.005 at precision 2 becomes 110.01.
                            listNew.Add("UPDATE " & IIf(DataAccess.IsDirty, "HangHoa", "dbo.HangHoa") & " SET GiaBan1 = " & _
                                 AppHelper.NormalizeDecimalPoint(ga("GiaBan1")) & ", GiaBan1SauThue = " & _
                                 AppHelper.NormalizeDecimalPoint(Math.Round(ga("GiaBan1SauThue"), FormLauncher.QuantityPrecision, MidpointRounding.AwayFromZero)) & _
                                 " WHERE ID = " & ga("ID"))
                        End If
                        If OptionTwoCheck.Checked Then
                            listNew.Add("UPDATE " & IIf(DataAccess.IsDirty, "HangHoa", "dbo.HangHoa") & " SET GiaBan2 = " & _
                                 AppHelper.NormalizeDecimalPoint(ga("GiaBan2")) & ", GiaBan2SauThue = " & _
                                 AppHelper.NormalizeDecimalPoint(Math.Round(ga("GiaBan2SauThue"), FormLauncher.QuantityPrecision, MidpointRounding.AwayFromZero)) & _
                                 " WHERE ID = " & ga("ID"))
                        End If
                        ' Option four applies only to rows whose CoGiaBan3 is true, and it writes
                        ' the same rounded GiaBan3 value to both GiaBan3 and GiaBanLe.
                        If OptionFourCheck.Checked And ga("CoGiaBan3") Then
                            listNew.Add("UPDATE " & IIf(DataAccess.IsDirty, "HangHoa", "dbo.HangHoa") & " SET GiaBan3 = " & _
                                 AppHelper.NormalizeDecimalPoint(Math.Round(ga("GiaBan3"), FormLauncher.QuantityPrecision, MidpointRounding.AwayFromZero)) & _
                                 " WHERE ID = " & ga("ID"))
                            listNew.Add("UPDATE " & IIf(DataAccess.IsDirty, "HangHoa", "dbo.HangHoa") & " SET GiaBanLe = " & _
                                 AppHelper.NormalizeDecimalPoint(Math.Round(ga("GiaBan3"), FormLauncher.QuantityPrecision, MidpointRounding.AwayFromZero)) & _
                                 " WHERE ID = " & ga("ID"))

                        End If
                        ' Option three writes the cost columns as loaded; they are read-only in
                        ' the grid, so the values come from the query.
                        If OptionThreeCheck.Checked Then
                            listNew.Add("UPDATE " & IIf(DataAccess.IsDirty, "HangHoa", "dbo.HangHoa") & " SET GiaVon = " & _
                                 AppHelper.NormalizeDecimalPoint(ga("GiaVon")) & ", GiaVonSauThue = " & _
                                 AppHelper.NormalizeDecimalPoint(ga("GiaVonSauThue")) & _
                                 " WHERE ID = " & ga("ID"))
                        End If
                        ' Date stamps are queued after the row's price statements, one statement
                        ' per column, so a row with all options and CoGiaBan3 yields nine
                        ' statements.
                        If OptionOneCheck.Checked Then
                            listNew.Add("UPDATE " & IIf(DataAccess.IsDirty, "HangHoa", "dbo.HangHoa") & " SET NgayCapNhatGia1 = GETDATE()" & _
                                 " WHERE ID = " & ga("ID"))
                        End If
                        If OptionTwoCheck.Checked Then
                            listNew.Add("UPDATE " & IIf(DataAccess.IsDirty, "HangHoa", "dbo.HangHoa") & " SET NgayCapNhatGia2 = GETDATE()" & _
                                 " WHERE ID = " & ga("ID"))
                        End If

                        If OptionFourCheck.Checked And ga("CoGiaBan3") Then
                            listNew.Add("UPDATE " & IIf(DataAccess.IsDirty, "HangHoa", "dbo.HangHoa") & " SET NgayCapNhatGia3 = GETDATE()" & _
                                 " WHERE ID = " & ga("ID"))
                            listNew.Add("UPDATE " & IIf(DataAccess.IsDirty, "HangHoa", "dbo.HangHoa") & " SET NgayCapNhatGiaLe = GETDATE()" & _
                                 " WHERE ID = " & ga("ID"))

                        End If

                    End If

                Next

                ' The second confirmation defaults to No; declining discards the built list and
                ' leaves the database unchanged.
                If XtraMessageBox.Show(TranslationModule.Translate("ketoan_lenh_cauhoi"), TranslationModule.Translate("lenh_thuc_hien_cauhoi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                    ' All queued statements go to DataAccess2.RunScriptsWithProgressAndSql
                    ' together with the progress bar; its Boolean result selects the success or
                    ' failure message.
                    If DataAccess2.RunScriptsWithProgressAndSql(Nothing, listNew, 30, ProgressBar, 0, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                        XtraMessageBox.Show(TranslationModule.Translate("ketoan_lenh_thanhcong"), TranslationModule.Translate("CanhBao"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        ' Refresh only repaints the form; the grid keeps its edited values and is
                        ' not reloaded from the database.
                        Refresh()
                    Else
                        XtraMessageBox.Show(TranslationModule.Translate("ketoan_lenh_thatbai"), TranslationModule.Translate("CanhBao"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If


                End If

            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try
        End If

    End Sub

    Private Sub PriceListForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F9 shows an information message carrying the code 231 and does nothing else.
        If e.KeyCode = Keys.F9 Then
            XtraMessageBox.Show(TranslationModule.Translate("KhongCoQuyenChucNang") & 231, TranslationModule.Translate("CanhBao"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

End Class
