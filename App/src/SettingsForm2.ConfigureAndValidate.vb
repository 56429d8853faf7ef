' Sets up and checks the settings form's input controls. ConfigureControls fills two pairs of
' labels from stored lookup strings, builds a source string for each lookup editor, keeps it in
' the editor's Tag and hands it to GridHelper for binding, then empties the two list grids and
' finally calls LoadConfigFile. Two combo boxes are refilled from
' AppHelper.GetPrinterNamesWithExtras and cleared afterwards, even when a step fails.
' ValidateInputs checks the theme pair and the server search lookup in a fixed order and stops at
' the first failure with a message. RefreshPrimaryList and RefreshSecondaryList rebind the two
' grids from a ";"-separated string, and a bar item click runs ExportSettings.
Imports System.Data.SqlClient
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class SettingsForm2
    Inherits XtraForm

    ''' <summary>
    ''' Everything in the Try runs in sequence, so the first exception skips all later bindings and
    ''' LoadConfigFile, shows its message, and the Finally still resets the combo boxes. Each editor
    ''' follows the same two steps: its source string is stored in Tag first, then read back with
    ''' CStr(Tag) as the binding source. The Tag therefore always holds exactly the string the
    ''' editor was bound with, and the assignment must come before the bind call.
    ''' </summary>
    Private Sub ConfigureControls()
        Try
            ' Both stored strings are read once into fields and reused for the two label pairs
            ' below, so each pair shows the same values.
            _pendingLookupValue = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1143059503))
            _lastSearchText = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1143059552))

            ' Label text is replaced only for a non-empty string; a zero-length value leaves the
            ' label's existing text. A Nothing result would make .Length throw, which the Catch
            ' reports and which ends configuration at this point.
            If _pendingLookupValue.Length > 0 Then GetSecondLabel.Text = _pendingLookupValue
            If _lastSearchText.Length > 0 Then GetFirstLabel.Text = _lastSearchText

            ' ThemeLookUp and CompareThemeLookUp get identical source strings and identical
            ' binding arguments, so both list the same items. ValidateInputs relies on this when
            ' it rejects the same EditValue in both.
            ThemeLookUp.Tag = CallerVerifier.GetString2(-1144511900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(ThemeLookUp, CStr(ThemeLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)
            CompareThemeLookUp.Tag = CallerVerifier.GetString2(-1144511900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(CompareThemeLookUp, CStr(CompareThemeLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)
            ' The server lookup is the only search lookup here: it binds through its grid view
            ' with BindSearchLookUpFromDatabase and passes a non-empty second argument to
            ' FormatLabelText, unlike the file-based bindings used for the other editors.
            ServerSearchLookUp.Tag = CallerVerifier.GetString2(-1144214797) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144243326), False) & CallerVerifier.GetString2(-1144215006)
            GridHelper.BindSearchLookUpFromDatabase(ServerSearchLookUp, ServerSearchLookUp.Properties.View, CStr(ServerSearchLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144046671), String.Empty, True, True)

            ' The three status lookups share one string that places DataAccess.AppDataFolderName
            ' between fixed fragments, and they share identical binding arguments, so all three
            ' list the same items.
            FirstStatusLookUp.Tag = (CallerVerifier.GetString2(-1143416348) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144118488)) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1144340821)
            GridHelper.BindLookUpFromFile(FirstStatusLookUp, CStr(FirstStatusLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)
            SecondStatusLookUp.Tag = (CallerVerifier.GetString2(-1143416348) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144118488)) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1144340821)
            GridHelper.BindLookUpFromFile(SecondStatusLookUp, CStr(SecondStatusLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)
            StatusLookUp.Tag = (CallerVerifier.GetString2(-1143416348) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144118488)) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1144340821)
            GridHelper.BindLookUpFromFile(StatusLookUp, CStr(StatusLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)

            ' The sort and profile lookups each use their own fragments; apart from the fourth
            ' binding argument, their binding arguments match those of the theme pair.
            SortLookUp.Tag = CallerVerifier.GetString2(-1143354309) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144399821), String.Empty, False) & CallerVerifier.GetString2(-1143353982)
            GridHelper.BindLookUpFromFile(SortLookUp, CStr(SortLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144853244), String.Empty, False, 12)

            ProfileLookUp.Tag = CallerVerifier.GetString2(-1144873387) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213632), String.Empty, False) & CallerVerifier.GetString2(-1144873010)
            GridHelper.BindLookUpFromFile(ProfileLookUp, CStr(ProfileLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144342076), String.Empty, False, 12)

            ' The source string alternates fixed fragments with six TranslationModule.Translate
            ' results, so the listed text follows the current translation. The same expression is
            ' rebuilt for SizeLookUp, StyleLookUp, lookUpEdit51, GetLookUpEdit3,
            ' GetFirstLookUpEdit and ExtraLookUpEdit, translating again each time, and all seven
            ' bind with the same arguments. A change to one copy must be made in every copy to
            ' keep them alike.
            FontLookUp.Tag = CallerVerifier.GetString2(-1144288351) & _
               TranslationModule.Translate(CallerVerifier.GetString2(-1142062113)) & _
               CallerVerifier.GetString2(-1142274882) & _
               TranslationModule.Translate(CallerVerifier.GetString2(-1142062376)) & _
               CallerVerifier.GetString2(-1144310041) & _
               TranslationModule.Translate(CallerVerifier.GetString2(-1142062351)) & _
               CallerVerifier.GetString2(-1144288047) & _
               TranslationModule.Translate(CallerVerifier.GetString2(-1142062845)) & _
               CallerVerifier.GetString2(-1144288146) & _
               TranslationModule.Translate(CallerVerifier.GetString2(-1142062358)) & _
               CallerVerifier.GetString2(-1144288223) & _
               TranslationModule.Translate(CallerVerifier.GetString2(-1142274989)) & _
               CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(FontLookUp, CStr(FontLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144234784), String.Empty, False, 12)
            SizeLookUp.Tag = CallerVerifier.GetString2(-1144288351) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142062113)) & _
                CallerVerifier.GetString2(-1142274882) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142062376)) & _
                CallerVerifier.GetString2(-1144310041) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142062351)) & _
                CallerVerifier.GetString2(-1144288047) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142062845)) & _
                CallerVerifier.GetString2(-1144288146) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142062358)) & _
                CallerVerifier.GetString2(-1144288223) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142274989)) & _
                CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(SizeLookUp, CStr(SizeLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144234784), String.Empty, False, 12)

            StyleLookUp.Tag = CallerVerifier.GetString2(-1144288351) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142062113)) & _
                CallerVerifier.GetString2(-1142274882) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142062376)) & _
                CallerVerifier.GetString2(-1144310041) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142062351)) & _
                CallerVerifier.GetString2(-1144288047) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142062845)) & _
                CallerVerifier.GetString2(-1144288146) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142062358)) & _
                CallerVerifier.GetString2(-1144288223) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142274989)) & _
                CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(StyleLookUp, CStr(StyleLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144234784), String.Empty, False, 12)


            lookUpEdit51.Tag = CallerVerifier.GetString2(-1144288351) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142062113)) & _
                CallerVerifier.GetString2(-1142274882) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142062376)) & _
                CallerVerifier.GetString2(-1144310041) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142062351)) & _
                CallerVerifier.GetString2(-1144288047) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142062845)) & _
                CallerVerifier.GetString2(-1144288146) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142062358)) & _
                CallerVerifier.GetString2(-1144288223) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142274989)) & _
                CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(lookUpEdit51, CStr(lookUpEdit51.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144234784), String.Empty, False, 12)
            GetLookUpEdit3.Tag = CallerVerifier.GetString2(-1144288351) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142062113)) & _
                CallerVerifier.GetString2(-1142274882) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142062376)) & _
                CallerVerifier.GetString2(-1144310041) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142062351)) & _
                CallerVerifier.GetString2(-1144288047) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142062845)) & _
                CallerVerifier.GetString2(-1144288146) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142062358)) & _
                CallerVerifier.GetString2(-1144288223) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142274989)) & _
                CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(GetLookUpEdit3, CStr(GetLookUpEdit3.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144234784), String.Empty, False, 12)

            GetFirstLookUpEdit.Tag = CallerVerifier.GetString2(-1144288351) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142062113)) & _
                CallerVerifier.GetString2(-1142274882) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142062376)) & _
                CallerVerifier.GetString2(-1144310041) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142062351)) & _
                CallerVerifier.GetString2(-1144288047) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142062845)) & _
                CallerVerifier.GetString2(-1144288146) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142062358)) & _
                CallerVerifier.GetString2(-1144288223) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142274989)) & _
                CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(GetFirstLookUpEdit, CStr(GetFirstLookUpEdit.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144234784), String.Empty, False, 12)


            ExtraLookUpEdit.Tag = CallerVerifier.GetString2(-1144288351) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142062113)) & _
                CallerVerifier.GetString2(-1142274882) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142062376)) & _
                CallerVerifier.GetString2(-1144310041) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142062351)) & _
                CallerVerifier.GetString2(-1144288047) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142062845)) & _
                CallerVerifier.GetString2(-1144288146) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142062358)) & _
                CallerVerifier.GetString2(-1144288223) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1142274989)) & _
                CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(ExtraLookUpEdit, CStr(ExtraLookUpEdit.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144234784), String.Empty, False, 12)

            ' These three lookups each have their own leading and label fragments. GetLookUpEdit80
            ' and GetLookUpEdit82 share the closing fragment and the fourth binding argument, so
            ' they differ only in their first two pieces.
            GetLookUpEdit78.Tag = CallerVerifier.GetString2(-1144341348) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341465), String.Empty, False) & CallerVerifier.GetString2(-1144341454)
            GridHelper.BindLookUpFromFile(GetLookUpEdit78, CStr(GetLookUpEdit78.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144149968), String.Empty, False, 12)
            GetLookUpEdit80.Tag = CallerVerifier.GetString2(-1142275014) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144726482), String.Empty, False) & CallerVerifier.GetString2(-1144242503)
            GridHelper.BindLookUpFromFile(GetLookUpEdit80, CStr(GetLookUpEdit80.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144258481), String.Empty, False, 12)

            GetLookUpEdit82.Tag = CallerVerifier.GetString2(-1143589584) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144894471), String.Empty, False) & CallerVerifier.GetString2(-1144242503)
            GridHelper.BindLookUpFromFile(GetLookUpEdit82, CStr(GetLookUpEdit82.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144258481), String.Empty, False, 12)

            ' The second label pair uses the same non-empty guard and the same two values read at
            ' the start of the method.
            If _pendingLookupValue.Length > 0 Then _labelControl79.Text = _pendingLookupValue
            If _lastSearchText.Length > 0 Then _labelControl81.Text = _lastSearchText

            ' Both grids are bound from an empty string. "".Split(";"c) gives a one-element array
            ' holding an empty string, so CreateSingleIntColumnTable receives one empty value
            ' rather than none. Any failure inside the Refresh methods is swallowed there and
            ' never reaches this Catch.
            RefreshPrimaryList(String.Empty)
            RefreshSecondaryList(String.Empty)

            ' This string is built once, with nine translated entries, and assigned to eleven
            ' editors below, all bound with the same arguments. Editing this one expression
            ' therefore changes all eleven lists together, and translation runs only once for
            ' them.
            Dim sharedTag As String = CallerVerifier.GetString2(-1144288351) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1144288374)) & _
                CallerVerifier.GetString2(-1144288407) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1144288498)) & _
                CallerVerifier.GetString2(-1144310472) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1144288023)) & _
                CallerVerifier.GetString2(-1144310041) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1144288010)) & _
                CallerVerifier.GetString2(-1144288047) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1144288113)) & _
                CallerVerifier.GetString2(-1144288146) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1144288188)) & _
                CallerVerifier.GetString2(-1144288223) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1144288225)) & _
                CallerVerifier.GetString2(-1144287750) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1144287792)) & _
                CallerVerifier.GetString2(-1144287817) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1144287891)) & _
                CallerVerifier.GetString2(-1144185672)
            GetSecondLookUpEdit.Tag = sharedTag
            GridHelper.BindLookUpFromFile(GetSecondLookUpEdit, CStr(GetSecondLookUpEdit.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144234784), String.Empty, False, 12)

            GetThirdLookUpEdit.Tag = sharedTag
            GridHelper.BindLookUpFromFile(GetThirdLookUpEdit, CStr(GetThirdLookUpEdit.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144234784), String.Empty, False, 12)

            GetFourthLookUpEdit.Tag = sharedTag
            GridHelper.BindLookUpFromFile(GetFourthLookUpEdit, CStr(GetFourthLookUpEdit.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144234784), String.Empty, False, 12)

            GetFifthLookUpEdit.Tag = sharedTag
            GridHelper.BindLookUpFromFile(GetFifthLookUpEdit, CStr(GetFifthLookUpEdit.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144234784), String.Empty, False, 12)

            GetSixthLookUpEdit.Tag = sharedTag
            GridHelper.BindLookUpFromFile(GetSixthLookUpEdit, CStr(GetSixthLookUpEdit.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144234784), String.Empty, False, 12)

            LookUpGetter30.Tag = sharedTag
            GridHelper.BindLookUpFromFile(LookUpGetter30, CStr(LookUpGetter30.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144234784), String.Empty, False, 12)

            _lookUpEdit7.Tag = sharedTag
            GridHelper.BindLookUpFromFile(_lookUpEdit7, CStr(_lookUpEdit7.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144234784), String.Empty, False, 12)

            _lookUpEdit1.Tag = sharedTag
            GridHelper.BindLookUpFromFile(_lookUpEdit1, CStr(_lookUpEdit1.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144234784), String.Empty, False, 12)

            _lookUpEdit2.Tag = sharedTag
            GridHelper.BindLookUpFromFile(_lookUpEdit2, CStr(_lookUpEdit2.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144234784), String.Empty, False, 12)

            _lookUpEdit4.Tag = sharedTag
            GridHelper.BindLookUpFromFile(_lookUpEdit4, CStr(_lookUpEdit4.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144234784), String.Empty, False, 12)

            GetLookUp1.Tag = sharedTag
            GridHelper.BindLookUpFromFile(GetLookUp1, CStr(GetLookUp1.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144234784), String.Empty, False, 12)

            ' The mode lookup uses a different leading fragment and three translated entries, and
            ' it binds with its own fourth argument.
            ModeLookUpEdit.Tag = CallerVerifier.GetString2(-1144310755) &
                TranslationModule.Translate(CallerVerifier.GetString2(-1144941358)) &
                CallerVerifier.GetString2(-1142274603) &
                TranslationModule.Translate(CallerVerifier.GetString2(-1142274744)) &
                CallerVerifier.GetString2(-1144310401) &
                TranslationModule.Translate(CallerVerifier.GetString2(-1142274729)) &
                 CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(ModeLookUpEdit, CStr(ModeLookUpEdit.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144944474), String.Empty, False, 12)

            ' Follows the FormatLabelText pattern of the other single-string lookups, with its own
            ' fragments and fourth argument.
            Lookup1.Tag = CallerVerifier.GetString2(-1142274754) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144863159), String.Empty, False) & CallerVerifier.GetString2(-1144254220)
            GridHelper.BindLookUpFromFile(Lookup1, CStr(Lookup1.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), String.Empty, False, 12)

            ' Built from four translated entries between fixed fragments, reusing some connecting
            ' fragments seen in sharedTag but with its own translated keys and fourth argument.
            Lookup2.Tag = CallerVerifier.GetString2(-1144288351) &
                TranslationModule.Translate(CallerVerifier.GetString2(-1142274385)) &
                CallerVerifier.GetString2(-1142274438) &
                TranslationModule.Translate(CallerVerifier.GetString2(-1142274533)) &
                CallerVerifier.GetString2(-1144310472) &
                TranslationModule.Translate(CallerVerifier.GetString2(-1142274172)) &
                CallerVerifier.GetString2(-1144310041) &
                TranslationModule.Translate(CallerVerifier.GetString2(-1142273842)) &
                CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(Lookup2, CStr(Lookup2.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)

            RegionLookUp.Tag = CallerVerifier.GetString2(-1144910145) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144910256), String.Empty, False) & CallerVerifier.GetString2(-1144910297)
            GridHelper.BindLookUpFromFile(RegionLookUp, CStr(RegionLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144118279), String.Empty, False, 12)


            ' This lookup passes a non-empty second argument to FormatLabelText and is the only
            ' file binding that passes a non-empty fifth argument instead of String.Empty.
            GetLookUp3.Tag = CallerVerifier.GetString2(-1142981312) & _
                DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144339634), CallerVerifier.GetString2(-1144255662), False) & _
                CallerVerifier.GetString2(-1142980867)
            GridHelper.BindLookUpFromFile(GetLookUp3, CStr(GetLookUp3.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144118419), CallerVerifier.GetString2(-1144246835), False, 12)


            ' Three translated entries with their own connecting and closing fragments, unlike the
            ' other translated lists that end with the common closing fragment.
            GetLookUp2.Tag = CallerVerifier.GetString2(-1144288351) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1144910318)) & _
                CallerVerifier.GetString2(-1144909829) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1144909898)) & _
                CallerVerifier.GetString2(-1144909921) & _
                TranslationModule.Translate(CallerVerifier.GetString2(-1144909955)) & _
                CallerVerifier.GetString2(-1144909988)
            GridHelper.BindLookUpFromFile(GetLookUp2, CStr(GetLookUp2.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)

            ' Uses the same leading and connecting fragments as the mode lookup but different
            ' translated keys and fourth argument.
            TypeLookUpEdit.Tag = CallerVerifier.GetString2(-1144310755) &
                TranslationModule.Translate(CallerVerifier.GetString2(-1142273931)) &
                CallerVerifier.GetString2(-1142274006) &
                TranslationModule.Translate(CallerVerifier.GetString2(-1142273585)) &
                CallerVerifier.GetString2(-1144310401) &
                TranslationModule.Translate(CallerVerifier.GetString2(-1142273618)) &
                 CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(TypeLookUpEdit, CStr(TypeLookUpEdit.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1142273651), String.Empty, False, 12)


            ' Runs last, after every editor has been bound and both grids reset, and is reached
            ' only if nothing above threw.
            LoadConfigFile(True)
        Catch ex As Exception
            ' CloseForm(False) does not throw when no splash form is open, so the Catch can call
            ' it unconditionally before showing the error.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            ' The raw exception message is shown with the error icon; only the caption goes
            ' through translation.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The Finally runs after success and after failure, so both combos are filled even if
            ' binding stopped early. Each fill calls GetPrinterNamesWithExtras again. Text is
            ' cleared after filling so no item appears chosen, and the paired text boxes start
            ' empty.
            GridHelper.FillComboBoxItems(ThemeComboBox, AppHelper.GetPrinterNamesWithExtras(True, False), True, 12, False)
            MaxLengthTextBox.Text = String.Empty
            ThemeComboBox.Text = String.Empty
            GridHelper.FillComboBoxItems(Combo1, AppHelper.GetPrinterNamesWithExtras(True, False), True, 12, False)
            Text16.Text = String.Empty
            Combo1.Text = String.Empty
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, each with its own message:
    ''' ThemeLookUp is required; CompareThemeLookUp is optional, but when it passes validation its
    ''' value must differ from ThemeLookUp; ServerSearchLookUp is required. True is returned only
    ''' when all three pass.
    ''' </summary>
    Private Function ValidateInputs() As Boolean
        Try
            If Not GridHelper.ValidateLookUpEdit(ThemeLookUp, String.Empty, False, True) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144743163)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Return False
            End If
            If GridHelper.ValidateLookUpEdit(CompareThemeLookUp, String.Empty, False, True) Then
                ' The two EditValues are compared as Objects at run time. For example, if both
                ' hold 4 the comparison is True and the input is rejected. This line is reached
                ' only when CompareThemeLookUp has passed validation, so an empty comparison
                ' lookup is accepted.
                If ThemeLookUp.EditValue = CompareThemeLookUp.EditValue Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142273646)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Return False
                End If
            End If

            ' The server check runs only after both theme checks have passed, so the user sees one
            ' message at a time and fixes problems in this order.
            If Not GridHelper.ValidateSearchLookUpEdit(ServerSearchLookUp, String.Empty, False, True) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144742734)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Return False
            End If

            Return True

        Catch ex As Exception
            ' Any exception during validation counts as invalid input: a fixed prefix joined to
            ' the exception message is shown with the error icon, and False is returned so the
            ' caller does not proceed.
            XtraMessageBox.Show(CallerVerifier.GetString2(-1142273771) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Binds a ";"-separated value list, as ExportSettings joins it from the grid, to the items
    ''' grid (RefreshPrimaryList) or the history grid (RefreshSecondaryList), one row per value.
    ''' </summary>
    Private Sub RefreshPrimaryList(ByVal values As String)
        ' Example: "12;5;30" splits into "12", "5" and "30". An empty string yields one empty
        ' element. A Nothing argument makes Split throw. Any exception, including one from
        ' CreateSingleIntColumnTable, is swallowed silently, and the assignment is skipped, so the
        ' grid keeps its previous DataSource.
        Try
            ItemsGrid.DataSource = DataAccess.CreateSingleIntColumnTable(values.Split(";"c).ToList, CallerVerifier.GetString2(-1144223305))
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as RefreshPrimaryList, but it binds HistoryGrid and passes a different column
    ''' key. Failures likewise leave the existing DataSource unchanged.
    ''' </summary>
    Private Sub RefreshSecondaryList(ByVal values As String)
        Try
            HistoryGrid.DataSource = DataAccess.CreateSingleIntColumnTable(values.Split(";"c).ToList, CallerVerifier.GetString2(-1142266790))
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Ignores sender and e, so any bar item click routed to this handler runs the same export.
    ''' </summary>
    Private Sub HandleItemClick(sender As Object, e As ItemClickEventArgs)
        ExportSettings()
    End Sub

End Class
