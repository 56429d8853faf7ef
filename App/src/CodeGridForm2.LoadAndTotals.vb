' The form's load handler checks permission for feature 160, restores the window bounds and reads
' a page index and a page size from the database, stopping early if either is zero. It then binds
' six lookup editors from query text kept in each control's Tag, builds the grid schema, fills the
' grid, applies the column layout, attaches in-grid editors and hides one column. A change in
' LookupOne runs CalculateLine, which refreshes the text fields and the grid from scalar queries
' keyed on the selected value and the id in TextOne.Tag. CalculateTotals and CalculateSubtotals
' then read those fields back, and CalculateTotals also uses the _taxRate that CalculateLine just
' set.
Imports DevExpress.Export
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class CodeGridForm2
    Inherits XtraForm

    ''' <summary>
    ''' Taxed total that CalculateTotals recomputes, for example TextThirteen 200 with _taxRate 5
    ''' gives 200 + 200 * 5 / 100 = 210.
    ''' </summary>
    Dim _grandTotal As Decimal

    ''' <summary>
    ''' Any exception in these steps is shown as an alert for 10000 ms. Form translation runs in
    ''' Finally, so it happens whether loading completes, exits early or fails.
    ''' </summary>
    Private Sub OnFormLoad(ByVal aa As Object, ByVal as1 As System.EventArgs) Handles MyBase.Load
        Try
            ' Feature number 160 gates the form. When it is not allowed, the splash screen is
            ' closed before the error box appears, and the message includes 160 and
            ' AppHelper.AppInfo.
            If MainMenuHelper.IsFeatureAllowed(160, CallerVerifier.GetString2(-1144247508)) = False Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 160 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 1000, 680)
            ' The first character of FormLauncher.CodeChars is compared with a fixed string only
            ' when SentinelValue equals 784512. A match shows a warning and closes the form.
            If MainMenuHelper.SentinelValue = 784512 Then
                If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144099316) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143295843)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Me.Close()
                End If
            End If

            ' _pageIndex is spliced into the next query. A zero shows a warning and leaves the sub
            ' before any lookup or grid is bound, though Finally still translates the form.
            Me._pageIndex = DataAccess2.GetIntByLookup(CallerVerifier.GetString2(-1143439006))
            If _pageIndex = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142146018)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ' _pageSize is the scalar result of a query built around _pageIndex. A zero also ends
            ' the load.
            Me._pageSize = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144832159) + Me._pageIndex.ToString() + CallerVerifier.GetString2(-1144253922))
            If _pageSize = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142145349)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ' TextOne.Tag starts at 0. CalculateLine later stores the id found for the LookupOne
            ' selection here, and its following queries read it back.
            TextOne.Tag = 0
            ' The mask is a fixed prefix followed by FormLauncher.ColorSchemeIndex, so the mask
            ' text changes with that index.
            TextFourteen.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) + FormLauncher.ColorSchemeIndex.ToString()
            ' Each lookup keeps its query text in Tag and is then bound from that text. Here the
            ' text mixes fixed pieces with translated ones, so it depends on the current language.
            LookupFour.Tag = CallerVerifier.GetString2(-1144310755) + TranslationModule.Translate(CallerVerifier.GetString2(-1143367266)) + CallerVerifier.GetString2(-1143353850) + TranslationModule.Translate(CallerVerifier.GetString2(-1143367309)) + CallerVerifier.GetString2(-1144310401) + TranslationModule.Translate(CallerVerifier.GetString2(-1143367340)) + CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(LookupFour, CStr(Me.LookupFour.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)
            LookupOne.Tag = CallerVerifier.GetString2(-1142415603) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1143949733), String.Empty, False) & CallerVerifier.GetString2(-1142366044)
            GridHelper.BindLookUpFromFile(LookupOne, CStr(Me.LookupOne.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1143368362), String.Empty, False, 12)
            ' LookupThree and LookupTwo use the same query shape around
            ' DataAccess.ExportFolderName and differ only in the leading string.
            LookupThree.Tag = CallerVerifier.GetString2(-1142366061) + DataAccess.ExportFolderName + CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(LookupThree, CStr(Me.LookupThree.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)
            LookupTwo.Tag = CallerVerifier.GetString2(-1142094341) + DataAccess.ExportFolderName + CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(LookupTwo, CStr(Me.LookupTwo.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)
            LookupTwo.Tag = CallerVerifier.GetString2(-1142094341) + DataAccess.ExportFolderName + CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            ' The starting selections for LookupThree and LookupTwo come from stored lookups and
            ' are set after both editors are bound.
            LookupThree.EditValue = DataAccess2.GetIntByLookup(CallerVerifier.GetString2(-1145004340))
            LookupTwo.EditValue = DataAccess2.GetIntByLookup(CallerVerifier.GetString2(-1145004321))
            LookupSix.Tag = CallerVerifier.GetString2(-1144341348) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341465), String.Empty, False) & CallerVerifier.GetString2(-1144341454)
            GridHelper.BindLookUpFromFile(LookupSix, CStr(LookupSix.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144149968), String.Empty, False, 12)
            ' LookupSix and LookupFive share one query and one settings key. A saved value is
            ' parsed only when its text is non-empty, so a missing key leaves the editor
            ' unselected. A non-integer value throws into the Catch and skips the rest of loading.
            If (DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), String.Empty)).ToString.Length > 0 Then
                LookupSix.EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), DBNull.Value)))
            End If

            LookupFive.Tag = CallerVerifier.GetString2(-1144341348) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341465), String.Empty, False) & CallerVerifier.GetString2(-1144341454)
            GridHelper.BindLookUpFromFile(LookupFive, CStr(LookupFive.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144149968), String.Empty, False, 12)
            If (DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), String.Empty)).ToString.Length > 0 Then
                LookupFive.EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), DBNull.Value)))
            End If
            ' The order matters. LoadRecord fills _selection, which ApplyColumnLayout reads.
            ' LoadGridData binds the grid before CreateEditors and HideGridColumn refer to its
            ' columns by name.
            LoadRecord()
            LoadGridData()
            GridHelper.ApplyColumnLayout(DataGridView, _selection, _columnNames)
            CreateEditors()
            StyleGridColumns(DataGridView)
            GridHelper.HideGridColumn(DataGridView, CallerVerifier.GetString2(-1142365720))
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' A valid LookupOne selection recalculates every field. An invalid or empty one clears
    ''' TextOne, its Tag and TextFourteen, and unbinds the grid. Errors are ignored.
    ''' </summary>
    Private Sub OnSelectionChanged(ByVal aa As Object, ByVal as1 As System.EventArgs) Handles LookupOne.EditValueChanged
        Try
            If GridHelper.ValidateLookUpEdit(LookupOne, String.Empty, False, False) Then
                CalculateLine()
            Else
                TextOne.EditValue = String.Empty
                Me.TextOne.Tag = 0
                TextFourteen.EditValue = 0.0
                DataGrid2.DataSource = Nothing
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Queries are chained here: the LookupOne value yields the id stored in TextOne.Tag, and that
    ''' id yields TextOne's text and TextFourteen's amount. SpinOne is reset to 1.0 on every call,
    ''' so CalculateSubtotals multiplies by 1 until the user changes it.
    ''' </summary>
    Private Sub CalculateLine()
        Try
            SpinOne.EditValue = 1.0
            TextOne.Tag = DataAccess2.ExecuteScalarInt(CStr(CallerVerifier.GetString2(-1142365698) & LookupOne.EditValue & CallerVerifier.GetString2(-1144253922)))
            TextOne.EditValue = DataAccess2.ExecuteScalarString(CStr(CallerVerifier.GetString2(-1142365813) & TextOne.Tag & CallerVerifier.GetString2(-1144253922)))
            TextFourteen.EditValue = DataAccess2.ExecuteScalarDecimal(CStr(CallerVerifier.GetString2(-1142365875) & TextOne.Tag & CallerVerifier.GetString2(-1144253922)))

            ' These three decimals are stored as text, and CalculateTotals and CalculateSubtotals
            ' parse them back from Text.
            TextSeven.Text = CStr(DataAccess2.ExecuteScalarDecimal(CStr(CallerVerifier.GetString2(-1142365947) & LookupOne.EditValue & CallerVerifier.GetString2(-1144253922))))
            TextSix.Text = CStr(DataAccess2.ExecuteScalarDecimal(CStr(CallerVerifier.GetString2(-1142365474) & LookupOne.EditValue & CallerVerifier.GetString2(-1144253922))))
            TextFour.Text = CStr(DataAccess2.ExecuteScalarDecimal(CStr(CallerVerifier.GetString2(-1142365589) & LookupOne.EditValue & CallerVerifier.GetString2(-1144253922))))
            LoadGridData()
            ' The grid is reloaded for the new selection before this column sum is taken. TextNine
            ' copies the sum for the subtotal path.
            TextThree.EditValue = GridHelper.SumGridColumnRounded(DataGridView, CallerVerifier.GetString2(-1144113078), String.Empty, String.Empty, True)
            TextNine.EditValue = TextThree.EditValue
            ' The query is kept in the shared DataAccess.ControlTypeName before it runs, so that
            ' field holds this query after the call.
            DataAccess.ControlTypeName = CStr(CallerVerifier.GetString2(-1144209594) + MainMenuHelper.EditionName + CallerVerifier.GetString2(-1142365659) & TextOne.Tag & CallerVerifier.GetString2(-1144253922))
            _taxRate = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
            ' CalculateTotals runs only after _taxRate is set, because _grandTotal depends on it.
            CalculateTotals()
            CalculateSubtotals()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' For example, TextSix 3 and TextSeven 4 give TextFive 12, and with TextThree 10 and TextFour
    ''' 2, TextTwo becomes 24. TextThirteen is another grid column sum plus TextFive and TextFour. A
    ''' conversion failure sets TextTwo to a fixed string and leaves the later fields as they were.
    ''' </summary>
    Public Sub CalculateTotals()
        Try
            ' The text values are multiplied through late-bound conversion, so empty or
            ' non-numeric text throws into the Catch.
            TextFive.Text = Convert.ToDecimal(Me.TextSix.Text * Me.TextSeven.Text)
            TextTwo.Text = AppHelper.ParseRoundedDecimal(TextFive.Text, 8) + AppHelper.ParseRoundedDecimal(TextThree.Text, 8) + AppHelper.ParseRoundedDecimal(TextFour.Text, 8)
            Me.TextThirteen.EditValue = GridHelper.SumGridColumnRounded(DataGridView, CallerVerifier.GetString2(-1144010416), String.Empty, String.Empty, True) + TextFive.EditValue + TextFour.EditValue
            _grandTotal = CDec(TextThirteen.EditValue + TextThirteen.EditValue * Me._taxRate / 100)
        Catch
            TextTwo.Text = CallerVerifier.GetString2(-1144099316)
        End Try
    End Sub
    ''' <summary>
    ''' TextFifteen = SpinOne * TextSeven, TextEleven = TextSix * TextFifteen, TextTen = SpinOne *
    ''' TextFour, and TextEight = TextEleven + TextNine + TextTen. With SpinOne 2, TextSeven 4,
    ''' TextSix 3, TextFour 2 and TextNine 10, the results are 8, 24, 4 and 38. Inputs pass through
    ''' ParseRoundedDecimal with 8, and a failure sets TextEight to a fixed string.
    ''' </summary>
    Public Sub CalculateSubtotals()
        Try
            TextTwelve.Text = TextSix.Text
            TextFifteen.Text = AppHelper.ParseRoundedDecimal(SpinOne.Text, 8) * AppHelper.ParseRoundedDecimal(TextSeven.Text, 8)
            TextEleven.Text = Convert.ToDecimal(Me.TextTwelve.Text * Me.TextFifteen.Text)
            TextTen.Text = AppHelper.ParseRoundedDecimal(SpinOne.Text, 8) * AppHelper.ParseRoundedDecimal(TextFour.Text, 8)
            TextEight.Text = AppHelper.ParseRoundedDecimal(TextEleven.Text, 8) + AppHelper.ParseRoundedDecimal(TextNine.Text, 8) + AppHelper.ParseRoundedDecimal(TextTen.Text, 8)
        Catch
            TextEight.Text = CallerVerifier.GetString2(-1144099316)
        End Try
    End Sub
    ''' <summary>
    ''' The schema for _caption goes into _selection. If it has no fields, an error is shown and
    ''' Close is called. Each following call pairs a grid column name with a value in _selection,
    ''' and ApplyColumnLayout reads those values later. Several of the same names are reused by the
    ''' footer sums and the in-grid editors.
    ''' </summary>
    Private Sub LoadRecord()
        Try
            _selection = DataAccess2.GetTableSchema(_caption)
            If _selection.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144250686), _selection)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144853677), CallerVerifier.GetString2(-1144212439), _selection)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144212466), CallerVerifier.GetString2(-1144212449), _selection)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144125052), CallerVerifier.GetString2(-1144211970), _selection)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144126548), CallerVerifier.GetString2(-1144234618), _selection)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144110079), CallerVerifier.GetString2(-1144212019), _selection)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144295311), CallerVerifier.GetString2(-1144232838), _selection)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144863899), CallerVerifier.GetString2(-1144863881), _selection)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144010416), CallerVerifier.GetString2(-1144099913), _selection)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144113078), CallerVerifier.GetString2(-1144031158), _selection)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123118), CallerVerifier.GetString2(-1144211503), _selection)
            ' The grid is read-only: no editing, adding or deleting rows, and no new-item row.
            DataGridView.OptionsView.ColumnAutoWidth = True
            DataGridView.OptionsBehavior.Editable = False
            DataGridView.OptionsBehavior.AllowDeleteRows = DefaultBoolean.False
            DataGridView.OptionsBehavior.AllowAddRows = DefaultBoolean.False
            DataGridView.OptionsView.NewItemRowPosition = NewItemRowPosition.None
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' _queryName, the filter and _selectedName are joined by DataAccess.JoinNonEmpty into the data
    ''' query. The filter embeds LookupOne's value when it is valid and is a fixed filter otherwise.
    ''' Errors are ignored, so a failed fill leaves the earlier DataSource in place.
    ''' </summary>
    Private Sub LoadGridData()
        Try
            _queryName = CallerVerifier.GetString2(-1142365243)
            If GridHelper.ValidateLookUpEdit(LookupOne, String.Empty, False, False) Then
                _filterValue = CStr(CallerVerifier.GetString2(-1144863558) & LookupOne.EditValue & CallerVerifier.GetString2(-1144100262))
            Else
                _filterValue = CallerVerifier.GetString2(-1142364963)
            End If
            Me._selectedName = CallerVerifier.GetString2(-1144101327)
            _dataTable = DataAccess.JoinNonEmpty(Me._queryName, Me._filterValue, Me._selectedName)
            DataGrid2.DataSource = DataAccess2.FillDataTable(_dataTable, CallerVerifier.GetString2(-1144099859))
            ApplyCodeValues()
            ' Three columns get footer summaries with 2 passed as the last argument. Two of them
            ' are the columns that CalculateLine and CalculateTotals sum.
            GridHelper.AddFooterSummary(DataGridView, CallerVerifier.GetString2(-1144010416), String.Empty, 2)
            GridHelper.AddFooterSummary(DataGridView, CallerVerifier.GetString2(-1144110079), String.Empty, 2)
            GridHelper.AddFooterSummary(DataGridView, CallerVerifier.GetString2(-1144113078), String.Empty, 2)
        Catch
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' A lookup and a search lookup are bound from the query text in their Tag. Each is registered
    ''' in DataGrid2's repository and assigned as the ColumnEdit of a column also named in
    ''' LoadRecord. A missing column throws into the empty Catch.
    ''' </summary>
    Private Sub CreateEditors()
        Try
            _lookUpEditor.Tag = CallerVerifier.GetString2(-1144246764) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144246381), String.Empty, False) & CallerVerifier.GetString2(-1144246428)
            GridHelper.BindRepositoryLookUpFromFile(_lookUpEditor, CStr(_lookUpEditor.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246483), String.Empty, False, 14)
            Me.DataGrid2.RepositoryItems.Add(_lookUpEditor)
            Me.DataGridView.Columns(CallerVerifier.GetString2(-1144212466)).ColumnEdit = _lookUpEditor

            _searchLookUpEditor.Tag = CallerVerifier.GetString2(-1144889031) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144245953), False) & CallerVerifier.GetString2(-1144245995)
            GridHelper.BindSearchLookUpFromQuery(_searchLookUpEditor, _searchLookUpEditor.View, CStr(_searchLookUpEditor.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246835), String.Empty, True)
            Me.DataGrid2.RepositoryItems.Add(_searchLookUpEditor)
            Me.DataGridView.Columns(CallerVerifier.GetString2(-1144853677)).ColumnEdit = _searchLookUpEditor
            ' The search lookup's popup shows an auto-filter row and keeps its find panel always
            ' visible.
            With _searchLookUpEditor.View
                .OptionsView.ShowAutoFilterRow = True
                .OptionsFind.AlwaysVisible = True
            End With

        Catch

        End Try
    End Sub


End Class
