' Sets up, clears and loads the editors of a large settings form built on DevExpress editors.
' InitializeControlTags gives each lookup a Tag text, built from fixed strings and translated
' pieces, and binds the lookup from that text. It also fills the printer combos and adds the unit
' items. ResetControlValues puts every editor back to its default value. LoadView fills the
' controls from stored values for one view id, using the shared _controls and _values lists, and
' keeps _isLoading raised while it runs. At the end it records the selected region and customer
' ids and refreshes which actions are visible.
Partial Public NotInheritable Class MainForm8
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Editors whose values a view loads. Its Count sets the size of _values, so it must be filled
    ''' before LoadView runs, and its order must match _values when FillControlValues pairs them.
    ''' </summary>
    Private _controls As List(Of Control)
    ''' <summary>
    ''' Id of the view last passed to LoadView. It is set before any data is read and is built into
    ''' DataAccess.ControlTypeName.
    ''' </summary>
    Private _viewId As Integer
    ''' <summary>
    ''' One string per entry of _controls. LoadView replaces this list with a new blank one on each
    ''' load, so values from an earlier view do not carry over.
    ''' </summary>
    Private _values As List(Of String)
    ''' <summary>
    ''' True only between the start of LoadView's body and its Finally block. This marks control
    ''' changes made by the load itself.
    ''' </summary>
    Private _isLoading As Boolean
    ''' <summary>
    ''' Region key read from RegionLookUp when LoadView ends. It is set even when the load fails,
    ''' because the read is in Finally.
    ''' </summary>
    Private _regionId As Integer
    ''' <summary>
    ''' Customer key read from CustomerLookUp in the same Finally block as _regionId.
    ''' </summary>
    Private _customerId As Integer

    ''' <summary>
    ''' Each lookup gets its Tag first, and the Tag is then passed back through CStr as the source
    ''' text for its binding, so the two lines of each pair must stay in that order. The whole
    ''' method is one Try, so the first failing step skips every binding after it.
    ''' </summary>
    Private Sub InitializeControlTags()
        Try
            ' The four lookups from here to ProductLookUp use the same four joining strings and
            ' differ only in their three translated pieces, so their Tag texts share one shape.
            CustomerLookUp.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354937)) & CallerVerifier.GetString2(-1144859291) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354950)) & CallerVerifier.GetString2(-1144858885) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354977)) & CallerVerifier.GetString2(-1144185672)
            ' Every BindLookUpFromFile call in this method passes False and 12 as its last two
            ' arguments. The fifth argument is String.Empty except for AmountLookUp, EndLookUp and
            ' SecondEndLookUp.
            GridHelper.BindLookUpFromFile(CustomerLookUp, CStr(CustomerLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)
            RegionLookUp.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1143360587)) & CallerVerifier.GetString2(-1144859291) & TranslationModule.Translate(CallerVerifier.GetString2(-1143360620)) & CallerVerifier.GetString2(-1144858885) & TranslationModule.Translate(CallerVerifier.GetString2(-1144858643)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(RegionLookUp, CStr(RegionLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)
            CategoryLookUp.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1143355106)) & CallerVerifier.GetString2(-1144859291) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354663)) & CallerVerifier.GetString2(-1144858885) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354746)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(CategoryLookUp, CStr(CategoryLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)
            ProductLookUp.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354801)) & CallerVerifier.GetString2(-1144859291) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354844)) & CallerVerifier.GetString2(-1144858885) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354857)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(ProductLookUp, CStr(ProductLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)

            ' StateLookUp and CountryLookUp differ only in their leading string. Both take the
            ' same FormatLabelText piece and the same trailing string, and both bind with the same
            ' remaining arguments.
            StateLookUp.Tag = CallerVerifier.GetString2(-1143367437) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144883626)
            GridHelper.BindLookUpFromFile(StateLookUp, CStr(StateLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144099841), String.Empty, False, 12)
            CountryLookUp.Tag = CallerVerifier.GetString2(-1143367558) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144883626)
            GridHelper.BindLookUpFromFile(CountryLookUp, CStr(CountryLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144099841), String.Empty, False, 12)

            ' This Tag joins four translated pieces instead of three. StatusLookUp, SortLookUp,
            ' LanguageLookUp and TimeZoneLookUp share the fourth binding argument.
            StatusLookUp.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1143199940)) & CallerVerifier.GetString2(-1143123319) & TranslationModule.Translate(CallerVerifier.GetString2(-1143199556)) & CallerVerifier.GetString2(-1144310472) & TranslationModule.Translate(CallerVerifier.GetString2(-1144232838)) & CallerVerifier.GetString2(-1144858885) & TranslationModule.Translate(CallerVerifier.GetString2(-1143367247)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(StatusLookUp, CStr(StatusLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)

            ' SortLookUp and LanguageLookUp, on the next pair of lines, get identical Tag texts
            ' and identical binding arguments, so both offer the same list.
            SortLookUp.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354158)) & CallerVerifier.GetString2(-1143123319) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354217)) & CallerVerifier.GetString2(-1144858885) & TranslationModule.Translate(CallerVerifier.GetString2(-1144922556)) & CallerVerifier.GetString2(-1144310472) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354244)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(SortLookUp, CStr(SortLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)
            LanguageLookUp.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354158)) & CallerVerifier.GetString2(-1143123319) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354217)) & CallerVerifier.GetString2(-1144858885) & TranslationModule.Translate(CallerVerifier.GetString2(-1144922556)) & CallerVerifier.GetString2(-1144310472) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354244)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(LanguageLookUp, CStr(LanguageLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)
            ' ChannelLookUp's Tag has the same prefix, FormatLabelText, suffix pattern as
            ' StateLookUp, but it uses its own strings and its own fourth binding argument.
            ChannelLookUp.Tag = CallerVerifier.GetString2(-1143354309) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144399821), String.Empty, False) & CallerVerifier.GetString2(-1143353982)
            GridHelper.BindLookUpFromFile(ChannelLookUp, CStr(ChannelLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144853244), String.Empty, False, 12)
            TimeZoneLookUp.Tag = CallerVerifier.GetString2(-1144310755) & TranslationModule.Translate(CallerVerifier.GetString2(-1143367266)) & CallerVerifier.GetString2(-1143353850) & TranslationModule.Translate(CallerVerifier.GetString2(-1143367309)) & CallerVerifier.GetString2(-1144310401) & TranslationModule.Translate(CallerVerifier.GetString2(-1143367340)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(TimeZoneLookUp, CStr(TimeZoneLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)

            ' ProductSearch is the only editor here bound through BindSearchLookUpFromDatabase. It
            ' receives the editor's own Properties.View along with the Tag text, and two True
            ' flags where the file-based bindings pass False.
            ProductSearch.Tag = CallerVerifier.GetString2(-1144214797) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144243326), False) & CallerVerifier.GetString2(-1144215006)
            GridHelper.BindSearchLookUpFromDatabase(ProductSearch, ProductSearch.Properties.View, CStr(ProductSearch.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144046671), String.Empty, True, True)

            ' The printer list is fetched once, and the same list instance is handed to all eight
            ' printer combos below, so they all show the same choices.
            Dim exprAdaugate As List(Of String) = AppHelper.GetPrinterNamesWithExtras(True, True)
            GridHelper.FillComboBoxItems(ComboBoxEdit05, exprAdaugate, True, 12, False)
            GridHelper.FillComboBoxItems(PrinterCombo2, exprAdaugate, True, 12, False)
            GridHelper.FillComboBoxItems(PrinterCombo3, exprAdaugate, True, 12, False)
            GridHelper.FillComboBoxItems(PrinterCombo4, exprAdaugate, True, 12, False)
            GridHelper.FillComboBoxItems(PrinterCombo5, exprAdaugate, True, 12, False)
            GridHelper.FillComboBoxItems(PrinterCombo6, exprAdaugate, True, 12, False)
            GridHelper.FillComboBoxItems(PrinterCombo7, exprAdaugate, True, 12, False)
            GridHelper.FillComboBoxItems(PrinterCombo8, exprAdaugate, True, 12, False)

            ' LookUpEdit33 takes a single fixed string as its Tag, with no translated part. It is
            ' also the only lookup whose third binding argument differs from the rest.
            LookUpEdit33.Tag = CallerVerifier.GetString2(-1143367419)
            GridHelper.BindLookUpFromFile(LookUpEdit33, CStr(LookUpEdit33.Tag), CallerVerifier.GetString2(-1144427983), CallerVerifier.GetString2(-1144861573), String.Empty, False, 12)

            LookUpEdit41.Tag = CallerVerifier.GetString2(-1143367034) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), String.Empty, False) & CallerVerifier.GetString2(-1144254220)
            GridHelper.BindLookUpFromFile(LookUpEdit41, CStr(LookUpEdit41.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), String.Empty, False, 12)
            ' This Tag contains DataAccess.ExportFolderName, so the text depends on that
            ' property's value when this line runs. LookUpEdit59 below gets the identical text and
            ' binding.
            LookUpEdit48.Tag = CallerVerifier.GetString2(-1143416348) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1144340821)
            GridHelper.BindLookUpFromFile(LookUpEdit48, CStr(LookUpEdit48.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)

            LookUpEdit55.Tag = CallerVerifier.GetString2(-1144310755) & TranslationModule.Translate(CallerVerifier.GetString2(-1143367149)) & CallerVerifier.GetString2(-1143366676) & TranslationModule.Translate(CallerVerifier.GetString2(-1143366783)) & CallerVerifier.GetString2(-1144310401) & TranslationModule.Translate(CallerVerifier.GetString2(-1143366802)) & CallerVerifier.GetString2(-1144310472) & TranslationModule.Translate(CallerVerifier.GetString2(-1143366833)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(LookUpEdit55, CStr(LookUpEdit55.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144331808), String.Empty, False, 12)
            ' LookUpEdit54's Tag is LookUpEdit55's without the last translated piece and its
            ' joining string. Both are bound with the same arguments.
            LookUpEdit54.Tag = CallerVerifier.GetString2(-1144310755) & TranslationModule.Translate(CallerVerifier.GetString2(-1143367149)) & CallerVerifier.GetString2(-1143366676) & TranslationModule.Translate(CallerVerifier.GetString2(-1143366783)) & CallerVerifier.GetString2(-1144310401) & TranslationModule.Translate(CallerVerifier.GetString2(-1143366802)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(LookUpEdit54, CStr(LookUpEdit54.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144331808), String.Empty, False, 12)
            ' AmountLookUp passes a non-empty fifth argument to BindLookUpFromFile, and its
            ' FormatLabelText call has a non-empty second argument.
            AmountLookUp.Tag = CallerVerifier.GetString2(-1143398665) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1143398406), CallerVerifier.GetString2(-1144900812), False) & CallerVerifier.GetString2(-1143398449)
            GridHelper.BindLookUpFromFile(AmountLookUp, CStr(AmountLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1143398514), CallerVerifier.GetString2(-1143398555), False, 12)
            LookUpEdit59.Tag = CallerVerifier.GetString2(-1143416348) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1144340821)
            GridHelper.BindLookUpFromFile(LookUpEdit59, CStr(LookUpEdit59.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)

            ' LookUpEdit65 has the longest Tag: six translated pieces, each preceded by its own
            ' joining string.
            LookUpEdit65.Tag = CallerVerifier.GetString2(-1144310755) & TranslationModule.Translate(CallerVerifier.GetString2(-1143353310)) & CallerVerifier.GetString2(-1144310283) & TranslationModule.Translate(CallerVerifier.GetString2(-1143366854)) & CallerVerifier.GetString2(-1144310401) & TranslationModule.Translate(CallerVerifier.GetString2(-1143366409)) & CallerVerifier.GetString2(-1144310472) & TranslationModule.Translate(CallerVerifier.GetString2(-1143366526)) & CallerVerifier.GetString2(-1144310041) & TranslationModule.Translate(CallerVerifier.GetString2(-1143366621)) & CallerVerifier.GetString2(-1144288047) & TranslationModule.Translate(CallerVerifier.GetString2(-1143366206)) & CallerVerifier.GetString2(-1144288146) & TranslationModule.Translate(CallerVerifier.GetString2(-1143366301)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(LookUpEdit65, CStr(LookUpEdit65.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)

            ' EndLookUp and SecondEndLookUp share the trailing string and the second
            ' FormatLabelText argument. Each passes its own non-empty fifth argument to the
            ' binder.
            EndLookUp.Tag = CallerVerifier.GetString2(-1143352597) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144391120), CallerVerifier.GetString2(-1144244396), False) & CallerVerifier.GetString2(-1144254474)
            GridHelper.BindLookUpFromFile(EndLookUp, CStr(EndLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144099841), CallerVerifier.GetString2(-1143352750), False, 12)
            SecondEndLookUp.Tag = CallerVerifier.GetString2(-1143352783) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144405635), CallerVerifier.GetString2(-1144244396), False) & CallerVerifier.GetString2(-1144254474)
            GridHelper.BindLookUpFromFile(SecondEndLookUp, CStr(SecondEndLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144099841), CallerVerifier.GetString2(-1143352454), False, 12)
            LinkedLookUp.Tag = CallerVerifier.GetString2(-1144310755) & TranslationModule.Translate(CallerVerifier.GetString2(-1144902446)) & CallerVerifier.GetString2(-1144310283) & TranslationModule.Translate(CallerVerifier.GetString2(-1144902473)) & CallerVerifier.GetString2(-1144310401) & TranslationModule.Translate(CallerVerifier.GetString2(-1144902624)) & CallerVerifier.GetString2(-1144310472) & TranslationModule.Translate(CallerVerifier.GetString2(-1143366384)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(LinkedLookUp, CStr(LinkedLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)

            ' PurchaseLookUp and SummaryLookUp below use a single fixed string as their Tag, with
            ' nothing translated or formatted.
            PurchaseLookUp.Tag = CallerVerifier.GetString2(-1144900569)
            GridHelper.BindLookUpFromFile(PurchaseLookUp, CStr(PurchaseLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144023773), String.Empty, False, 12)

            SummaryLookUp.Tag = CallerVerifier.GetString2(-1143365955)
            GridHelper.BindLookUpFromFile(SummaryLookUp, CStr(SummaryLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)
            dateLookup.Tag = CallerVerifier.GetString2(-1144900295) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144421866), String.Empty, False) & CallerVerifier.GetString2(-1143365661)
            GridHelper.BindLookUpFromFile(dateLookup, CStr(dateLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144899845), String.Empty, False, 12)

            ' Items.Add appends, so running this method a second time would add these two unit
            ' entries again.
            UnitCombo.Properties.Items.Add(CallerVerifier.GetString2(-1144103728))
            UnitCombo.Properties.Items.Add(CallerVerifier.GetString2(-1144104243))

        Catch ex As Exception
            ' The alert text is a fixed prefix followed by the exception message. Controls after
            ' the failing line remain unbound.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460569) & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the editors one by one in a single Try, so an exception on any line leaves every
    ''' later editor holding its old value.
    ''' </summary>
    Private Sub ResetControlValues()
        Try
            SearchTextBox.EditValue = String.Empty

            ' These lookups are set to key 0, not cleared. The same applies to SortLookUp,
            ' LanguageLookUp, TimeZoneLookUp, LookUpEdit33, LookUpEdit54, LookUpEdit55 and
            ' LookUpEdit65 below.
            CustomerLookUp.EditValue = 0
            RegionLookUp.EditValue = 0
            CategoryLookUp.EditValue = 0
            ProductLookUp.EditValue = 0

            ' DBNull.Value empties the editor with no selected key. This differs from the lookups
            ' above that are set to 0.
            StateLookUp.EditValue = DBNull.Value
            CountryLookUp.EditValue = DBNull.Value

            EmailTextBox.EditValue = 0

            ' The two checks start in opposite states: ActiveCheck1 on and ActiveCheck2 off.
            ActiveCheck1.EditValue = True
            ActiveCheck2.EditValue = False

            ' StatusLookUp is the only lookup whose default key is 1.
            StatusLookUp.EditValue = 1

            SortLookUp.EditValue = 0
            LanguageLookUp.EditValue = 0

            ProductSearch.EditValue = DBNull.Value

            ChannelLookUp.EditValue = DBNull.Value
            LookUpEdit59.EditValue = DBNull.Value
            TimeZoneLookUp.EditValue = 0

            MemoEdit51.Text = String.Empty

            AmountLookUp.EditValue = DBNull.Value

            CheckEdit03.Checked = False
            ConfirmCheck.Checked = False
            OptionCheck01.Checked = False

            TextEdit01.Text = String.Empty

            checkEdit11.Checked = False
            ComboBoxEdit05.EditValue = String.Empty
            TextEdit07.EditValue = String.Empty

            checkEdit10.Checked = False
            ' SpinEdit26 defaults to 1 and TextEdit46 to 30. These are the only non-zero numeric
            ' defaults among the text and spin editors.
            SpinEdit26.EditValue = 1
            textEdit25.EditValue = String.Empty
            FieldText01.EditValue = String.Empty
            textEdit21.EditValue = String.Empty
            FieldText02.EditValue = String.Empty
            textEdit17.EditValue = String.Empty
            textEdit15.EditValue = String.Empty
            textEdit13.EditValue = String.Empty
            PrinterCombo2.EditValue = String.Empty
            PrinterCombo3.EditValue = String.Empty
            PrinterCombo4.EditValue = String.Empty
            PrinterCombo5.EditValue = String.Empty
            PrinterCombo6.EditValue = String.Empty
            PrinterCombo7.EditValue = String.Empty
            PrinterCombo8.EditValue = String.Empty
            FieldText03.EditValue = String.Empty
            TextEdit74.EditValue = String.Empty
            TextEdit73.EditValue = String.Empty
            FieldText04.EditValue = String.Empty
            TextEdit71.EditValue = String.Empty
            TextEdit70.EditValue = String.Empty
            TextEdit69.EditValue = String.Empty

            LookUpEdit33.EditValue = 0

            textEdit37.Text = String.Empty
            textEdit31.Text = String.Empty

            checkEdit35.Checked = False
            CheckEdit34.Checked = False

            LookUpEdit55.EditValue = 0
            LookUpEdit54.EditValue = 0
            TextEdit46.EditValue = 30

            LookUpEdit48.EditValue = DBNull.Value
            LookUpEdit41.EditValue = DBNull.Value

            OptionCheck02.Checked = False
            OptionCheck03.Checked = False

            OptionCheck04.Checked = False
            OptionCheck05.Checked = False
            OptionCheck06.Checked = False
            OptionCheck07.Checked = False
            OptionCheck08.Checked = False

            FieldText05.EditValue = String.Empty
            FieldText06.EditValue = String.Empty
            FieldText07.EditValue = String.Empty
            FieldText08.EditValue = String.Empty
            FieldText09.EditValue = String.Empty
            FieldText10.EditValue = String.Empty
            FieldText11.EditValue = String.Empty

            OptionCheck09.Checked = False
            CheckEdit61.Checked = False
            LookUpEdit65.EditValue = 0
            FieldText12.Text = String.Empty

            OptionCheck10.Checked = False
            OptionCheck11.Checked = False
            OptionCheck12.Checked = False
            SecondCheck.Checked = False

            OptionCheck13.Checked = False

            ' ChangedCheck is not reset in this method. The enabled state of the option controls
            ' therefore follows whatever ChangedCheck already holds.
            SetOptionControlsEnabled(ChangedCheck.Checked)

            EndLookUp.EditValue = DBNull.Value
            SecondEndLookUp.EditValue = DBNull.Value

            OptionCheck13.Checked = False
            ThirdCheck.Checked = False

            nameText.EditValue = String.Empty

            ' autoCheck is the only check box here that ends up checked after a reset, apart from
            ' ActiveCheck1.
            autoCheck.Checked = True

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460322) & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Loads a view by id into the form's editors. The inner Try reports errors, and the outer
    ''' Finally always lowers _isLoading, stores the region and customer ids, and refreshes action
    ''' visibility.
    ''' </summary>
    Private Sub LoadView(viewId As Integer)
        Try
            ' The inner Catch shows the error without rethrowing, so the Finally steps run after
            ' both a successful and a failed load.
            Try
                ' The flag is raised before any control value changes, and it stays raised through
                ' every step down to UpdateCheckBoxText.
                _isLoading = True

                _viewId = viewId

                ' The new list has one blank string per control. If _controls is Nothing, this
                ' line throws and the load ends in the inner Catch with no control changed.
                _values = DataAccess.CreateBlankStrings(_controls.Count)

                ' _values is passed here with _categoryName, _selectorCode and the view id. The
                ' next line copies its contents onto the controls, so whatever this call leaves in
                ' the list is what the controls show.
                DataAccess2.FillControlsFromReader(_values, _categoryName, _selectorCode, _viewId, String.Empty, 10, Nothing)

                ' Pairs _controls with _values. The two lists must be the same length and in the
                ' same order, which the previous two lines ensure for _values.
                GridHelper.FillControlValues(0, Me, _controls, _values)

                ' Both calls run after the plain values are on the controls, so they work from the
                ' loaded state, not from the reset defaults.
                LoadSettingsFromJson()
                UpdateDependentControlsEnabled()

                ' The view id is placed between two fixed strings. For example, view 7 gives the
                ' first string, then "7", then the second. The shared DataAccess.ControlTypeName
                ' is overwritten on every load.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143365685) & _viewId.ToString & CallerVerifier.GetString2(-1144253922)

                ' The caption puts the integer returned for ControlTypeName between two fixed
                ' strings. A result of 3 shows as the prefix, "3", then the suffix.
                ApplyButton.Caption = CallerVerifier.GetString2(-1143365821) & DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName).ToString & CallerVerifier.GetString2(-1144100262)

                ' The title is built after the values are filled, so it shows the translated
                ' prefix followed by the loaded search text.
                Me.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143365862)) & SearchTextBox.Text

                ' This repeats the call made by ResetControlValues, now with the loaded
                ' ChangedCheck state, so the option controls match the view.
                SetOptionControlsEnabled(ChangedCheck.Checked)

                ' The handler is called directly with Nothing for both sender and event args, to
                ' refresh the check box text once after loading.
                UpdateCheckBoxText(Nothing, Nothing)

            Catch ex As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143578423) & ex.Message.ToString, 10000)
            End Try
        Finally
            ' Lowered in Finally, so a failed load can never leave the form stuck in loading mode.
            _isLoading = False

            ' The ids are read after the flag drops. For example, if RegionLookUp holds key 4,
            ' _regionId becomes 4. After a failed load, they reflect whatever the lookups held
            ' before.
            _regionId = CInt(RegionLookUp.EditValue)
            _customerId = CInt(CustomerLookUp.EditValue)

            ' Runs last, after the flag is cleared and both ids are stored, so visibility is
            ' recomputed from the final state even when loading failed.
            RefreshActionVisibility()
        End Try
    End Sub

End Class
