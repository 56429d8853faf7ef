Partial Public NotInheritable Class MainForm8
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The controls whose values are saved and loaded by position. Their order must match the order
    ''' of the stored values.
    ''' </summary>
    Private _controls As List(Of Control)
    Private _viewId As Integer
    Private _values As List(Of String)
    ''' <summary>
    ''' True only while LoadView is filling controls. It is cleared in its Finally.
    ''' </summary>
    Private _isLoading As Boolean
    ''' <summary>
    ''' Region and customer as they stood after the last load. They are taken from the lookups even
    ''' when the load failed.
    ''' </summary>
    Private _regionId As Integer
    Private _customerId As Integer

    ''' <summary>
    ''' Sets the source text of each lookup and binds it, then fills the printer and unit lists. It
    ''' runs before any view is loaded.
    ''' </summary>
    Private Sub InitializeControlTags()
        ' One Try covers every binding. A failure in any lookup stops all the ones after it,
        ' including the printer lists and unit items.
        Try
            ' Each lookup's query text is built into its Tag, then read back by the bind call on
            ' the next line. The Tag must always be set before binding. The translated pieces are
            ' joined between fixed pieces, so their order matters.
            CustomerLookUp.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354937)) & CallerVerifier.GetString2(-1144859291) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354950)) & CallerVerifier.GetString2(-1144858885) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354977)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(CustomerLookUp, CStr(CustomerLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)
            RegionLookUp.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1143360587)) & CallerVerifier.GetString2(-1144859291) & TranslationModule.Translate(CallerVerifier.GetString2(-1143360620)) & CallerVerifier.GetString2(-1144858885) & TranslationModule.Translate(CallerVerifier.GetString2(-1144858643)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(RegionLookUp, CStr(RegionLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)
            CategoryLookUp.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1143355106)) & CallerVerifier.GetString2(-1144859291) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354663)) & CallerVerifier.GetString2(-1144858885) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354746)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(CategoryLookUp, CStr(CategoryLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)
            ProductLookUp.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354801)) & CallerVerifier.GetString2(-1144859291) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354844)) & CallerVerifier.GetString2(-1144858885) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354857)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(ProductLookUp, CStr(ProductLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)

            StateLookUp.Tag = CallerVerifier.GetString2(-1143367437) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144883626)
            GridHelper.BindLookUpFromFile(StateLookUp, CStr(StateLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144099841), String.Empty, False, 12)
            CountryLookUp.Tag = CallerVerifier.GetString2(-1143367558) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144883626)
            GridHelper.BindLookUpFromFile(CountryLookUp, CStr(CountryLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144099841), String.Empty, False, 12)

            StatusLookUp.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1143199940)) & CallerVerifier.GetString2(-1143123319) & TranslationModule.Translate(CallerVerifier.GetString2(-1143199556)) & CallerVerifier.GetString2(-1144310472) & TranslationModule.Translate(CallerVerifier.GetString2(-1144232838)) & CallerVerifier.GetString2(-1144858885) & TranslationModule.Translate(CallerVerifier.GetString2(-1143367247)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(StatusLookUp, CStr(StatusLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)

            SortLookUp.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354158)) & CallerVerifier.GetString2(-1143123319) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354217)) & CallerVerifier.GetString2(-1144858885) & TranslationModule.Translate(CallerVerifier.GetString2(-1144922556)) & CallerVerifier.GetString2(-1144310472) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354244)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(SortLookUp, CStr(SortLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)
            ' Built from exactly the same pieces as the sort list, so both lookups show the same
            ' rows.
            LanguageLookUp.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354158)) & CallerVerifier.GetString2(-1143123319) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354217)) & CallerVerifier.GetString2(-1144858885) & TranslationModule.Translate(CallerVerifier.GetString2(-1144922556)) & CallerVerifier.GetString2(-1144310472) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354244)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(LanguageLookUp, CStr(LanguageLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)
            ChannelLookUp.Tag = CallerVerifier.GetString2(-1143354309) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144399821), String.Empty, False) & CallerVerifier.GetString2(-1143353982)
            GridHelper.BindLookUpFromFile(ChannelLookUp, CStr(ChannelLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144853244), String.Empty, False, 12)
            TimeZoneLookUp.Tag = CallerVerifier.GetString2(-1144310755) & TranslationModule.Translate(CallerVerifier.GetString2(-1143367266)) & CallerVerifier.GetString2(-1143353850) & TranslationModule.Translate(CallerVerifier.GetString2(-1143367309)) & CallerVerifier.GetString2(-1144310401) & TranslationModule.Translate(CallerVerifier.GetString2(-1143367340)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(TimeZoneLookUp, CStr(TimeZoneLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)

            ProductSearch.Tag = CallerVerifier.GetString2(-1144214797) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144243326), False) & CallerVerifier.GetString2(-1144215006)
            GridHelper.BindSearchLookUpFromDatabase(ProductSearch, ProductSearch.Properties.View, CStr(ProductSearch.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144046671), String.Empty, True, True)

            ' Printer names are fetched once and the same list is shared by all eight printer
            ' combos.
            Dim exprAdaugate As List(Of String) = AppHelper.GetPrinterNamesWithExtras(True, True)
            GridHelper.FillComboBoxItems(GetComboBoxEdit05(), exprAdaugate, True, 12, False)
            GridHelper.FillComboBoxItems(GetPrinterCombo2(), exprAdaugate, True, 12, False)
            GridHelper.FillComboBoxItems(GetPrinterCombo3(), exprAdaugate, True, 12, False)
            GridHelper.FillComboBoxItems(GetPrinterCombo4(), exprAdaugate, True, 12, False)
            GridHelper.FillComboBoxItems(GetPrinterCombo5(), exprAdaugate, True, 12, False)
            GridHelper.FillComboBoxItems(GetPrinterCombo6(), exprAdaugate, True, 12, False)
            GridHelper.FillComboBoxItems(GetPrinterCombo7(), exprAdaugate, True, 12, False)
            GridHelper.FillComboBoxItems(GetPrinterCombo8(), exprAdaugate, True, 12, False)

            GetLookUpEdit33().Tag = CallerVerifier.GetString2(-1143367419)
            GridHelper.BindLookUpFromFile(GetLookUpEdit33(), CStr(GetLookUpEdit33().Tag), CallerVerifier.GetString2(-1144427983), CallerVerifier.GetString2(-1144861573), String.Empty, False, 12)

            GetLookUpEdit41().Tag = CallerVerifier.GetString2(-1143367034) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), String.Empty, False) & CallerVerifier.GetString2(-1144254220)
            GridHelper.BindLookUpFromFile(GetLookUpEdit41(), CStr(GetLookUpEdit41().Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), String.Empty, False, 12)
            ' Uses the export folder name at the time of this call. If that changes later, the
            ' list is not rebound.
            GetLookUpEdit48().Tag = CallerVerifier.GetString2(-1143416348) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1144340821)
            GridHelper.BindLookUpFromFile(GetLookUpEdit48(), CStr(GetLookUpEdit48().Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)

            GetLookUpEdit55().Tag = CallerVerifier.GetString2(-1144310755) & TranslationModule.Translate(CallerVerifier.GetString2(-1143367149)) & CallerVerifier.GetString2(-1143366676) & TranslationModule.Translate(CallerVerifier.GetString2(-1143366783)) & CallerVerifier.GetString2(-1144310401) & TranslationModule.Translate(CallerVerifier.GetString2(-1143366802)) & CallerVerifier.GetString2(-1144310472) & TranslationModule.Translate(CallerVerifier.GetString2(-1143366833)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(GetLookUpEdit55(), CStr(GetLookUpEdit55().Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144331808), String.Empty, False, 12)
            ' Same pieces as LookUpEdit55 minus its last joined segment. Both bind with the same
            ' trailing argument.
            GetLookUpEdit54().Tag = CallerVerifier.GetString2(-1144310755) & TranslationModule.Translate(CallerVerifier.GetString2(-1143367149)) & CallerVerifier.GetString2(-1143366676) & TranslationModule.Translate(CallerVerifier.GetString2(-1143366783)) & CallerVerifier.GetString2(-1144310401) & TranslationModule.Translate(CallerVerifier.GetString2(-1143366802)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(GetLookUpEdit54(), CStr(GetLookUpEdit54().Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144331808), String.Empty, False, 12)
            GetAmountLookUp().Tag = CallerVerifier.GetString2(-1143398665) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1143398406), CallerVerifier.GetString2(-1144900812), False) & CallerVerifier.GetString2(-1143398449)
            GridHelper.BindLookUpFromFile(GetAmountLookUp(), CStr(GetAmountLookUp().Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1143398514), CallerVerifier.GetString2(-1143398555), False, 12)
            ' Same query text and bind arguments as LookUpEdit48.
            GetLookUpEdit59().Tag = CallerVerifier.GetString2(-1143416348) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1144340821)
            GridHelper.BindLookUpFromFile(GetLookUpEdit59(), CStr(GetLookUpEdit59().Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)

            GetLookUpEdit65().Tag = CallerVerifier.GetString2(-1144310755) & TranslationModule.Translate(CallerVerifier.GetString2(-1143353310)) & CallerVerifier.GetString2(-1144310283) & TranslationModule.Translate(CallerVerifier.GetString2(-1143366854)) & CallerVerifier.GetString2(-1144310401) & TranslationModule.Translate(CallerVerifier.GetString2(-1143366409)) & CallerVerifier.GetString2(-1144310472) & TranslationModule.Translate(CallerVerifier.GetString2(-1143366526)) & CallerVerifier.GetString2(-1144310041) & TranslationModule.Translate(CallerVerifier.GetString2(-1143366621)) & CallerVerifier.GetString2(-1144288047) & TranslationModule.Translate(CallerVerifier.GetString2(-1143366206)) & CallerVerifier.GetString2(-1144288146) & TranslationModule.Translate(CallerVerifier.GetString2(-1143366301)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(GetLookUpEdit65(), CStr(GetLookUpEdit65().Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)

            GetEndLookUp().Tag = CallerVerifier.GetString2(-1143352597) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144391120), CallerVerifier.GetString2(-1144244396), False) & CallerVerifier.GetString2(-1144254474)
            GridHelper.BindLookUpFromFile(GetEndLookUp(), CStr(GetEndLookUp().Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144099841), CallerVerifier.GetString2(-1143352750), False, 12)
            GetSecondEndLookUp().Tag = CallerVerifier.GetString2(-1143352783) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144405635), CallerVerifier.GetString2(-1144244396), False) & CallerVerifier.GetString2(-1144254474)
            GridHelper.BindLookUpFromFile(GetSecondEndLookUp(), CStr(GetSecondEndLookUp().Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144099841), CallerVerifier.GetString2(-1143352454), False, 12)
            GetLinkedLookUp().Tag = CallerVerifier.GetString2(-1144310755) & TranslationModule.Translate(CallerVerifier.GetString2(-1144902446)) & CallerVerifier.GetString2(-1144310283) & TranslationModule.Translate(CallerVerifier.GetString2(-1144902473)) & CallerVerifier.GetString2(-1144310401) & TranslationModule.Translate(CallerVerifier.GetString2(-1144902624)) & CallerVerifier.GetString2(-1144310472) & TranslationModule.Translate(CallerVerifier.GetString2(-1143366384)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(GetLinkedLookUp(), CStr(GetLinkedLookUp().Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)

            GetPurchaseLookUp().Tag = CallerVerifier.GetString2(-1144900569)
            GridHelper.BindLookUpFromFile(GetPurchaseLookUp(), CStr(GetPurchaseLookUp().Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144023773), String.Empty, False, 12)

            GetSummaryLookUp().Tag = CallerVerifier.GetString2(-1143365955)
            GridHelper.BindLookUpFromFile(GetSummaryLookUp(), CStr(GetSummaryLookUp().Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)
            dateLookup.Tag = CallerVerifier.GetString2(-1144900295) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144421866), String.Empty, False) & CallerVerifier.GetString2(-1143365661)
            GridHelper.BindLookUpFromFile(dateLookup, CStr(dateLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144899845), String.Empty, False, 12)

            ' Items are appended, not replaced. Calling this method twice would list each unit
            ' twice.
            GetUnitCombo().Properties.Items.Add(CallerVerifier.GetString2(-1144103728))
            GetUnitCombo().Properties.Items.Add(CallerVerifier.GetString2(-1144104243))

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460569) & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Puts every field back to its default for a new view. Lookups keyed by number go to 0.
    ''' Lookups that should show no choice go to DBNull.
    ''' </summary>
    Private Sub ResetControlValues()
        ' A single Try covers the whole reset. An exception part way leaves the later controls
        ' with their old values.
        Try
            SearchTextBox.EditValue = String.Empty

            ' Kept at 0 rather than DBNull because LoadView's Finally reads these with CInt.
            ' Customer and region must stay numeric.
            CustomerLookUp.EditValue = 0
            RegionLookUp.EditValue = 0
            CategoryLookUp.EditValue = 0
            ProductLookUp.EditValue = 0

            ' DBNull leaves these lookups with no row chosen, unlike the 0 used for the numeric
            ' lookups above.
            StateLookUp.EditValue = DBNull.Value
            CountryLookUp.EditValue = DBNull.Value

            EmailTextBox.EditValue = 0

            GetActiveCheck1().EditValue = True
            GetActiveCheck2().EditValue = False

            ' Status defaults to the row keyed 1, not 0 as the other lookups do.
            StatusLookUp.EditValue = 1

            SortLookUp.EditValue = 0
            LanguageLookUp.EditValue = 0

            ProductSearch.EditValue = DBNull.Value

            ChannelLookUp.EditValue = DBNull.Value
            GetLookUpEdit59().EditValue = DBNull.Value
            TimeZoneLookUp.EditValue = 0

            GetMemoEdit51().Text = String.Empty

            GetAmountLookUp().EditValue = DBNull.Value

            GetCheckEdit03().Checked = False
            ConfirmCheck.Checked = False
            GetOptionCheck01().Checked = False

            GetTextEdit01().Text = String.Empty

            checkEdit11.Checked = False
            GetComboBoxEdit05().EditValue = String.Empty
            GetTextEdit07().EditValue = String.Empty

            checkEdit10.Checked = False
            GetSpinEdit26().EditValue = 1
            textEdit25.EditValue = String.Empty
            GetFieldText01().EditValue = String.Empty
            textEdit21.EditValue = String.Empty
            GetFieldText02().EditValue = String.Empty
            textEdit17.EditValue = String.Empty
            textEdit15.EditValue = String.Empty
            textEdit13.EditValue = String.Empty
            GetPrinterCombo2().EditValue = String.Empty
            GetPrinterCombo3().EditValue = String.Empty
            GetPrinterCombo4().EditValue = String.Empty
            GetPrinterCombo5().EditValue = String.Empty
            GetPrinterCombo6().EditValue = String.Empty
            GetPrinterCombo7().EditValue = String.Empty
            GetPrinterCombo8().EditValue = String.Empty
            GetFieldText03().EditValue = String.Empty
            GetTextEdit74().EditValue = String.Empty
            GetTextEdit73().EditValue = String.Empty
            GetFieldText04().EditValue = String.Empty
            GetTextEdit71().EditValue = String.Empty
            GetTextEdit70().EditValue = String.Empty
            GetTextEdit69().EditValue = String.Empty

            GetLookUpEdit33().EditValue = 0

            textEdit37.Text = String.Empty
            textEdit31.Text = String.Empty

            checkEdit35.Checked = False
            GetCheckEdit34().Checked = False

            GetLookUpEdit55().EditValue = 0
            GetLookUpEdit54().EditValue = 0
            ' Defaults to 30, not empty, so the field always starts with a number.
            GetTextEdit46().EditValue = 30

            GetLookUpEdit48().EditValue = DBNull.Value
            GetLookUpEdit41().EditValue = DBNull.Value

            GetOptionCheck02().Checked = False
            GetOptionCheck03().Checked = False

            GetOptionCheck04().Checked = False
            GetOptionCheck05().Checked = False
            GetOptionCheck06().Checked = False
            GetOptionCheck07().Checked = False
            GetOptionCheck08().Checked = False

            GetFieldText05().EditValue = String.Empty
            GetFieldText06().EditValue = String.Empty
            GetFieldText07().EditValue = String.Empty
            GetFieldText08().EditValue = String.Empty
            GetFieldText09().EditValue = String.Empty
            GetFieldText10().EditValue = String.Empty
            GetFieldText11().EditValue = String.Empty

            GetOptionCheck09().Checked = False
            GetCheckEdit61().Checked = False
            GetLookUpEdit65().EditValue = 0
            GetFieldText12().Text = String.Empty

            GetOptionCheck10().Checked = False
            GetOptionCheck11().Checked = False
            GetOptionCheck12().Checked = False
            GetSecondCheck().Checked = False

            GetOptionCheck13().Checked = False

            ' GetChangedCheck is not reset in this method. The enabled state follows whatever that
            ' box already holds.
            SetOptionControlsEnabled(ChangedCheck.Checked)

            GetEndLookUp().EditValue = DBNull.Value
            GetSecondEndLookUp().EditValue = DBNull.Value

            GetOptionCheck13().Checked = False
            GetThirdCheck().Checked = False

            nameText.EditValue = String.Empty

            ' Auto starts on, unlike the other check boxes here, which start off.
            autoCheck.Checked = True

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460322) & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the stored values of one view into the controls, then updates dependent enable states,
    ''' the window title and the apply button caption.
    ''' </summary>
    Private Sub LoadView(viewId As Integer)
        Try
            Try
                ' Set first so change handlers fired by the fills below can tell a load from a
                ' user edit.
                _isLoading = True

                _viewId = viewId

                ' One slot is made per entry in _controls, so the values read back can be matched
                ' to the controls by position. Adding a control to _controls without a matching
                ' stored value shifts every later value.
                _values = DataAccess.CreateBlankStrings(_controls.Count)

                ' Fills _values in place from the stored row chosen by category, selector code and
                ' view id. The blank list must exist before this call.
                DataAccess2.FillControlsFromReader(_values, _categoryName, _selectorCode, _viewId, String.Empty, 10, Nothing)

                ' Pushes the loaded strings into the controls. This must run before the title,
                ' caption and enable steps below, which read control state.
                GridHelper.FillControlValues(0, Me, _controls, _values)

                ' Runs after the positional fill, so any value it sets overrides the one just
                ' written by FillControlValues.
                LoadSettingsFromJson()
                UpdateDependentControlsEnabled()

                ' The view id is built into this text, and the next line runs it. Both must change
                ' together if the id is moved or renamed.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143365685) & _viewId.ToString & CallerVerifier.GetString2(-1144253922)

                ApplyButton.Caption = CallerVerifier.GetString2(-1143365821) & DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName).ToString & CallerVerifier.GetString2(-1144100262)

                ' Reads the search box after it has been filled, so the title shows the loaded
                ' view's name rather than the previous one.
                Me.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143365862)) & SearchTextBox.Text

                SetOptionControlsEnabled(ChangedCheck.Checked)

                ' Called directly with no sender or event args, so the handler must not rely on
                ' either.
                UpdateCheckBoxText(Nothing, Nothing)

            Catch ex As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143578423) & ex.Message.ToString, 10000)
            End Try
        Finally
            ' Reset in Finally so the flag is cleared even when loading fails. Without this,
            ' handlers that check _isLoading would stay switched off.
            _isLoading = False

            ' CInt accepts Nothing as 0 but throws on DBNull. ResetControlValues sets these two
            ' lookups to 0 for that reason. This block runs outside the inner Catch, so an
            ' exception here reaches the caller instead of the alert.
            _regionId = CInt(RegionLookUp.EditValue)
            _customerId = CInt(CustomerLookUp.EditValue)

            RefreshActionVisibility()
        End Try
    End Sub

End Class
