' Recomputes the record form's totals and toolbar captions, and resets its inputs. CalculateTotals
' sums five TotalsGridView columns into edit fields and derives two running values from them. It
' then calls RecalculateAmounts, which builds SearchTextEdit2 from those values, _TypePrice and
' per-lookup counts read from the database. UpdateCaptions appends database counts for _selectedId
' to bar item captions, UpdateVisibility shows or hides bar items by record state, and ClearInputs
' empties the editors and the detail grid. DataAccess.ControlTypeName is shared across the methods
' and holds each query's text just before that query runs.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class RecordEditForm5
    Inherits XtraForm

    ''' <summary>
    ''' Multiplier that RecalculateAmounts applies to QuantityTextEdit3 and to each lookup-count
    ''' term. At 0, SearchTextEdit2 reduces to RemarkTextEdit for new records, or RemarkTextEdit
    ''' minus Amount09, Amount10 and Amount11 for existing ones.
    ''' </summary>
    Public _TypePrice As Int16
    ''' <summary>
    ''' Guard read in the Finally block of CalculateTotals; it must be above zero for the first
    ''' EmailTextEdit copy there.
    ''' </summary>
    Private _lastTypeRow_Col As Int16
    ''' <summary>
    ''' Set after the over-limit alert in RecalculateAmounts is shown, so later recalculations that
    ''' still exceed Amount15 stay silent while it is True.
    ''' </summary>
    Private _alreadyalert As Boolean

    ''' <summary>
    ''' PriceTextEdit is Supplier minus MainCalc plus tmp, and QuantityTextEdit3 is that plus Unit.
    ''' For example, column sums of 100, 20, 5 and 3 give a Price of 85 and a Quantity of 88. The
    ''' sums must be assigned first because both formulas read the fields just set.
    ''' </summary>
    Sub CalculateTotals()
        Try
            SupplierTextEdit.EditValue = GridHelper.SumGridColumnRounded(TotalsGridView, CallerVerifier.GetString2(-1144010416), String.Empty, String.Empty, True)
            MainCalcEdit.EditValue = GridHelper.SumGridColumnRounded(TotalsGridView, CallerVerifier.GetString2(-1144122903), String.Empty, String.Empty, True)

            Dim tmp As Decimal = GridHelper.SumGridColumnRounded(TotalsGridView, CallerVerifier.GetString2(-1143014818), String.Empty, String.Empty, True)
            ' Rounds to FormLauncher.ColorSchemeIndex decimals, with midpoints going away from
            ' zero; at 2 decimals, 12.345 becomes 12.35 rather than 12.34.
            PriceTextEdit.EditValue = Math.Round(SupplierTextEdit.EditValue - MainCalcEdit.EditValue + tmp, FormLauncher.ColorSchemeIndex, MidpointRounding.AwayFromZero)

            UnitTextEdit.EditValue = GridHelper.SumGridColumnRounded(TotalsGridView, CallerVerifier.GetString2(-1144110079), String.Empty, String.Empty, True)
            QuantityTextEdit3.EditValue = Math.Round(SupplierTextEdit.EditValue - MainCalcEdit.EditValue + tmp + UnitTextEdit.EditValue, FormLauncher.ColorSchemeIndex, MidpointRounding.AwayFromZero)
            BarcodeTextEdit.EditValue = GridHelper.SumGridColumnRounded(TotalsGridView, CallerVerifier.GetString2(-1144126548), String.Empty, String.Empty, True)
            ' Runs after QuantityTextEdit3 is set, because RecalculateAmounts reads it.
            RecalculateAmounts()

        Catch ex As Exception
            ' The alert stays for 10000 ms. The Finally block still runs and uses whichever fields
            ' were set before the failure.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144506763) & ex.Message.ToString, 10000)
        Finally

            ' The zero check avoids dividing by zero in the percentage. Otherwise, 20 over 100 is
            ' shown as a percent with two decimals.
            If SupplierTextEdit.EditValue = 0 Then
                NotesLabel.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144255698)) & CallerVerifier.GetString2(-1142751608)
            Else
                NotesLabel.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144255698)) & CallerVerifier.GetString2(-1144118488) & FormatPercent(MainCalcEdit.EditValue / SupplierTextEdit.EditValue, 2)
            End If

            ' Skipped while _isLoading is set, so a record being loaded keeps its EmailTextEdit
            ' value.
            If Not _isLoading Then
                ' Proceeds only when the settings key holds a non-empty value; a missing value
                ' falls back to String.Empty.
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142428186), String.Empty).ToString.Length > 0 Then
                    If _lastTypeRow_Col > 0 And GridHelper.ValidateLookUpEdit(RegionLookUp, String.Empty, False, False) Then
                        ' Copies only when the selected region is in Items01, and always rounds to
                        ' two places, independent of ColorSchemeIndex.
                        If Items01.Contains(RegionLookUp.EditValue) Then
                            EmailTextEdit.EditValue = Math.Round(QuantityTextEdit3.EditValue, 2, MidpointRounding.AwayFromZero)
                        End If
                    End If
                    If GridHelper.ValidateLookUpEdit(RegionLookUp, String.Empty, False, False) Then
                        If Items01.Contains(RegionLookUp.EditValue) Then
                            EmailTextEdit.EditValue = Math.Round(QuantityTextEdit3.EditValue, 2, MidpointRounding.AwayFromZero)
                        End If
                    End If
                End If
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Flag25 skips everything, including the limit alert and the 0.02 snap. Exceptions are caught
    ''' and shown as an alert instead of propagating to CalculateTotals.
    ''' </summary>
    Private Sub RecalculateAmounts()
        Try
            If Flag25 Then Exit Sub
            ' Compares the second element of FormLauncher.CodeChars with a fixed code. Apostrophes
            ' in the product value are doubled so it stays a single quoted literal in the query.
            If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                If GridHelper.ValidateSearchLookUpEdit(ProductSearchLookUp, String.Empty, False, False) Then
                    CustomerTextEdit.EditValue = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1142751610) & ProductSearchLookUp.EditValue.ToString.Replace("'", "''"))
                    ' A new record takes the full fetched amount. An existing one subtracts the
                    ' amount already recorded for _selectedId, so 500 and 120 give 380.
                    If _isNewRecord2 Then
                        GetTextBox1.EditValue = CustomerTextEdit.EditValue
                    Else
                        GetTextBox1.EditValue = CustomerTextEdit.EditValue - SalesReports.GetAmountRounded(_selectedId)
                    End If
                Else
                    ' With no valid product, both fields become 0.
                    CustomerTextEdit.EditValue = 0
                    GetTextBox1.EditValue = CustomerTextEdit.EditValue
                End If
            End If

            ' The counts default to 0 and are filled only for valid lookups, which are the same
            ' cases in which their terms are added below.
            Dim regionCount As Integer = 0
            Dim statusCount As Integer = 0
            If GridHelper.ValidateLookUpEdit(RegionLookUp, String.Empty, False, False) Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142751668) & Convert.ToString(RegionLookUp.EditValue).Replace("'", "''") & CallerVerifier.GetString2(-1144253922)
                regionCount = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            End If
            If GridHelper.ValidateLookUpEdit(StatusLookUp, String.Empty, False, False) Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142751668) & Convert.ToString(StatusLookUp.EditValue).Replace("'", "''") & CallerVerifier.GetString2(-1144253922)
                statusCount = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            End If

            ' For example, Remark 50, _TypePrice 2, Quantity 88, regionCount 3, EmailTextEdit 1.5
            ' and no valid status give 50 + 176 + 9 = 235.
            If _isNewRecord2 Then
                SearchTextEdit2.EditValue = RemarkTextEdit.EditValue + _TypePrice * QuantityTextEdit3.EditValue
                If GridHelper.ValidateLookUpEdit(RegionLookUp, String.Empty, False, False) Then
                    ' Reads the displayed text, so text that does not parse as a decimal throws
                    ' and skips the rest of the method.
                    SearchTextEdit2.EditValue += regionCount * _TypePrice * Convert.ToDecimal(EmailTextEdit.Text)
                End If
                If GridHelper.ValidateLookUpEdit(StatusLookUp, String.Empty, False, False) Then
                    SearchTextEdit2.EditValue += statusCount * _TypePrice * Convert.ToDecimal(TextEditor01.Text)
                End If
            Else
                SearchTextEdit2.EditValue = RemarkTextEdit.EditValue + _TypePrice * QuantityTextEdit3.EditValue
                ' Existing records subtract Amount09, Amount10 and Amount11 before the lookup
                ' terms are added; otherwise the formula matches the new-record branch.
                SearchTextEdit2.EditValue = SearchTextEdit2.EditValue - Amount09 - Amount10 - Amount11
                If GridHelper.ValidateLookUpEdit(RegionLookUp, String.Empty, False, False) Then
                    SearchTextEdit2.EditValue += regionCount * _TypePrice * Convert.ToDecimal(EmailTextEdit.Text)
                End If
                If GridHelper.ValidateLookUpEdit(StatusLookUp, String.Empty, False, False) Then
                    SearchTextEdit2.EditValue += statusCount * _TypePrice * Convert.ToDecimal(TextEditor01.Text)
                End If
            End If

            ' An Amount15 of 0 disables the limit check. The translated message receives Amount15
            ' as its format argument.
            If Amount15 <> 0 Then
                If SearchTextEdit2.EditValue > Amount15 Then
                    If Not _alreadyalert Then
                        GridHelper.ShowTimedAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142751287)), Amount15), 10000)
                        _alreadyalert = True
                    End If
                End If
            End If
            ' Runs after the limit check, so the alert compares the unsnapped value. A result
            ' within 0.02 of RemarkTextEdit is set exactly to it: 100.01 becomes 100, while 100.03
            ' is kept.
            If Math.Abs(SearchTextEdit2.EditValue - RemarkTextEdit.EditValue) <= 0.02 Then
                SearchTextEdit2.EditValue = RemarkTextEdit.EditValue
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144325866) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The first block needs all three conditions. Its caption is set to the plain label before the
    ''' query, so a failed count leaves the label without a number, and the empty Catch hides the
    ''' error.
    ''' </summary>
    Sub UpdateCaptions()

        If FormLauncher.PageSize > 0 And DataAccess.IsDirty And DataAccess.IsAutoStartEnabled Then

            Try
                TotalCountItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144839659))
                ' One query text that repeats _selectedId five times; its single integer result is
                ' appended to TotalCountItem's caption.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142751444) & _selectedId.ToString & CallerVerifier.GetString2(-1142682691) & _selectedId.ToString & CallerVerifier.GetString2(-1142682726) & _selectedId.ToString & CallerVerifier.GetString2(-1142682778) & _selectedId.ToString & CallerVerifier.GetString2(-1142682816) & _selectedId.ToString

                TotalCountItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144839659)) & CallerVerifier.GetString2(-1144066716) & DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName) & CallerVerifier.GetString2(-1144100262)
            Catch ex As Exception

            End Try
        End If
        ' Each caption is a translated label plus the integer count from a query keyed on
        ' _selectedId. A failed query stops the captions after it and shows a timed alert.
        ' OverviewItem gets its plain label first and its count only at the end, so any earlier
        ' failure leaves it without a number.
        Try
            OverviewItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144216039))
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142767378) & _selectedId.ToString & CallerVerifier.GetString2(-1144100262)

            SaveItemButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144849797)) & CallerVerifier.GetString2(-1144066716) & DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName) & CallerVerifier.GetString2(-1144100262)

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142767449) & _selectedId.ToString & CallerVerifier.GetString2(-1144100262)

            ToolbarButton07.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144850798)) & CallerVerifier.GetString2(-1144066716) & DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName) & CallerVerifier.GetString2(-1144100262)

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142767501) & _selectedId.ToString & CallerVerifier.GetString2(-1144100262)

            ThirdCountItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144023130)) & CallerVerifier.GetString2(-1144066716) & DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName) & CallerVerifier.GetString2(-1144100262)

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142767553) & _selectedId.ToString & CallerVerifier.GetString2(-1144100262)

            ToolbarButton09.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144023181)) & CallerVerifier.GetString2(-1144066716) & DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName) & CallerVerifier.GetString2(-1144100262)

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142767113) & _selectedId.ToString & CallerVerifier.GetString2(-1144100262)

            OverviewItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144216039)) & CallerVerifier.GetString2(-1144066716) & DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName) & CallerVerifier.GetString2(-1144100262)

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142767180) & _selectedId.ToString & CallerVerifier.GetString2(-1144100262)

            LastCountItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144845480)) & CallerVerifier.GetString2(-1144066716) & DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName) & CallerVerifier.GetString2(-1144100262)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144015787) & ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' EighthBarButton and SecondBar appear only for existing records. Any exception is swallowed,
    ''' leaving the visibility as it was at the failing step.
    ''' </summary>
    Private Sub UpdateVisibility()

        Try
            EighthBarButton.Visibility = If(Not _isNewRecord2, BarItemVisibility.Always, BarItemVisibility.Never)
            SecondBar.Visible = Not _isNewRecord2
            ' The six bar items are hidden only when both GridControl2 and GridView06 are Nothing;
            ' either one being present shows them.
            If GridControl2 Is Nothing And GridView06 Is Nothing Then
                SetButtonsVisible(False)
            Else
                SetButtonsVisible(True)
            End If
        Catch

        End Try

    End Sub
    ''' <summary>
    ''' Sets each of the six listed bar items to Always or Never together.
    ''' </summary>
    Private Sub SetButtonsVisible(isVisible As Boolean)
        FirstBarButton.Visibility = If(isVisible, BarItemVisibility.Always, BarItemVisibility.Never)
        SecondBarButton.Visibility = If(isVisible, BarItemVisibility.Always, BarItemVisibility.Never)
        ThirdBarButton.Visibility = If(isVisible, BarItemVisibility.Always, BarItemVisibility.Never)
        FourthBarButton.Visibility = If(isVisible, BarItemVisibility.Always, BarItemVisibility.Never)
        SecondStatusItem.Visibility = If(isVisible, BarItemVisibility.Always, BarItemVisibility.Never)
        ThirdStatusItem.Visibility = If(isVisible, BarItemVisibility.Always, BarItemVisibility.Never)
    End Sub

    Private Sub ClearInputs()
        ' An exception at any step skips the field resets after it; the dirty flag, grid and
        ' detail-table clearing still run below.
        Try
            HeaderTextEdit.Text = String.Empty
            StartDateEdit.Text = String.Empty
            ' The time editor is reset to the current time rather than emptied, and the same
            ' resets are repeated further down.
            StartTimeEdit.EditValue = Now
            DatePicker01.Text = String.Empty
            CategoryLookUp2.EditValue = System.DBNull.Value
            ReferenceTextEdit.Text = String.Empty
            NameTextEdit2.Text = String.Empty
            MemoEditor01.Text = String.Empty
            EmailTextEdit3.Text = String.Empty
            PhoneTextEdit.EditValue = System.DBNull.Value
            LookupEditor01.EditValue = System.DBNull.Value
            CategoryLookUp.EditValue = System.DBNull.Value
            RegionLookUp2.EditValue = System.DBNull.Value
            CategoryLookUp.EditValue = System.DBNull.Value
            ProductSearchLookUp.EditValue = System.DBNull.Value
            SecondLookUpEdit.EditValue = System.DBNull.Value
            CodeTextEdit.EditValue = String.Empty
            NameTextEdit.EditValue = String.Empty
            RegionLookUp.EditValue = System.DBNull.Value
            StatusLookUp.EditValue = System.DBNull.Value
            LookUpSelector01.EditValue = System.DBNull.Value
            ' The numeric editors go to 0.0; RecalculateAmounts later reads the text of
            ' EmailTextEdit and TextEditor01 as decimals.
            EmailTextEdit.EditValue = 0.0
            TextEditor01.EditValue = 0.0
            NoteTextEdit.EditValue = 0.0

            ' ClearInputs2 runs mid-sequence, so if it fails, the resets after it are skipped.
            ClearInputs2()
            BillingLookUp.EditValue = System.DBNull.Value
            DeliveryLookUp.EditValue = System.DBNull.Value
            ProfileLookUp.EditValue = System.DBNull.Value
            GetTextBox3.Text = String.Empty
            SourceComboBox.Text = String.Empty
            NotesMemo.Text = String.Empty
            ThirdCheckEdit.Checked = False
            EnableCheck.Checked = False
            StartDateEdit.Text = String.Empty
            StartTimeEdit.EditValue = Now
            ThemeLookUp.EditValue = System.DBNull.Value
            LanguageLookUp.EditValue = System.DBNull.Value
            CategoryLookUp.EditValue = System.DBNull.Value
            SearchSelector01.EditValue = System.DBNull.Value
            FilterTextEdit.Text = String.Empty
            SearchTextEdit.Text = String.Empty
            LoggingCheck.Checked = False
            ActiveCheckEdit.Checked = False
            ClearTextFields()
        Catch

        End Try
        _isDirty = False
        Try
            ' Rebinds the grid with False, then detaches MainGrid's data source and removes all
            ' DetailTable rows. A failure here is swallowed and skips the steps after it.
            BindGrid(False)
            MainGrid.DataSource = Nothing
            TableLoader.DetailTable.Rows.Clear()
        Catch

        End Try
    End Sub


End Class
