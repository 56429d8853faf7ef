' Fills the settings form's editors from stored values. LoadSettings reads each setting with
' DataAccess.SettingsKey.GetValue, using a key name from CallerVerifier.GetString2 and a fallback
' default, then assigns the result to a control property through implicit conversion. Some values
' take extra steps on the way: color names go through Color.FromName, several lookup keys are
' parsed to Integer only when non-empty, one text value passes through DataAccess.DecryptIfNeeded,
' and the grid-backed lookups are handed to GridHelper.BindLookUpColumn. The run is bracketed by
' _isInitialized, which is raised first and lowered in Finally after UpdateActiveCaption.
' SyncEnabledState runs midway, once its input is loaded, and any exception stops the remaining
' reads and is shown through GridHelper.ShowTimedAlert.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports MimeKit
Imports MySql.Data.MySqlClient
Imports System.Data
Imports System.Drawing.Imaging


Partial Public NotInheritable Class SettingsForm6
    Inherits XtraForm

    ''' <summary>
    ''' Reads the settings in a fixed sequence and pushes each into its editor. Each line reads its
    ''' own key, so the order matters only where a call depends on an earlier assignment. Calling it
    ''' again replaces the controls' current values with the stored ones for every key read before
    ''' any failure.
    ''' </summary>
    Private Sub LoadSettings()
        ' One Try covers every read, so the first conversion that fails ends the load at that
        ' point. Controls assigned above it keep their new values and controls below keep whatever
        ' they held before. For example, if the value behind MinimumSpin can't become a number,
        ' everything from Nm_AphyonKartoletMashloach_B onward is left untouched.
        Try
            ' Raised before the first assignment, so every control change below, and any handler
            ' that change triggers, happens while the flag reads True. Finally lowers it whether
            ' the load completes or throws.
            _isInitialized = True
            ' GetValue takes a key name and a default that it returns when nothing is stored. The
            ' Object it returns is converted implicitly to the property's type, so a stored "True"
            ' or 1 checks the box. A value that can't convert to Boolean throws into the Catch.
            OptionCheck13.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144015560), False)
            chkGalyaKesuyLakuach.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144518391), False)
            chkGalyaTsegBiklaVeDelivery.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144520225), False)
            chkGalyaBriut.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144324900), False)
            chkGalyaTafrit.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144519995), False)
            ' The color is stored as a name and rebuilt with Color.FromName, and its default is
            ' also a name from GetString2. FromName doesn't throw on an unrecognized name. It
            ' returns a Color whose ARGB components are all zero, so a misspelled stored name
            ' shows as that empty color instead of ending the load.
            clpColorPakingSlip.Color = Color.FromName(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144518379), CallerVerifier.GetString2(-1144517897)))
            clpColorPakingSlipHazmana.Color = Color.FromName(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517947), CallerVerifier.GetString2(-1144517974)))
            clpColrTableHeaderHashbanit.Color = Color.FromName(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144507771), CallerVerifier.GetString2(-1144507783)))
            ' EditValue takes the read value as is, so the combo gets the stored Object, or the
            ' GetString2 default, with no parsing.
            cmbLetterhead_meduyakBwb.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144518017), CallerVerifier.GetString2(-1144291504))
            chkWithGrid.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144507720), False)
            chkDividerBarPakingSlip.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517641), False)
            ' Text editors default to String.Empty, so an absent key blanks the box instead of
            ' keeping its earlier text.
            txt_FileName_Letter_BarkodMeduyak.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144163779), String.Empty)
            txt_FileName_Letter_MeduyakElement.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144163826), String.Empty)
            txt_FileName_Letter_ElementAdvancedHashbonit.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144163697), String.Empty)
            clr_HeaderBgO.Color = Color.FromName(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517670), CallerVerifier.GetString2(-1144517714)))
            clr_HeaderBg.Color = Color.FromName(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517703), CallerVerifier.GetString2(-1144517747)))
            clr_HeaderBgDark.Color = Color.FromName(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517730), CallerVerifier.GetString2(-1144517786)))
            ' Spin editors take a numeric Value, but the default here is a string. Whichever
            ' arrives, stored value or default, is converted implicitly, so it must read as a
            ' number or the load stops. The X and Y spins share one default key.
            cnt_Codekala_X.Value = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517773), CallerVerifier.GetString2(-1144033904))
            cnt_Codekala_Y.Value = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517823), CallerVerifier.GetString2(-1144033904))
            LimitTextBox.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144011262), String.Empty)
            NoteTextBox.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144172690), String.Empty)
            txt_PrinterName_nosaf.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144172676), String.Empty)
            ' This default key is shared by most of the numeric spins further down. The exceptions
            ' are the X/Y pair, the B/W pair, nm_num_Files_GalyaTompsonAitur and QuantitySpin,
            ' which each read a different default.
            MinimumSpin.Value = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517861), CallerVerifier.GetString2(-1144099316))
            ' Like the X/Y pair above, the B and W spins share a default and differ only in the
            ' key they read.
            Nm_AphyonKartoletMashloach_B.Value = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517845), CallerVerifier.GetString2(-1144033397))
            Nm_AphyonKartoletMashloach_W.Value = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517827), CallerVerifier.GetString2(-1144033397))
            chkKatalogit.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517392), False)
            ' With a DBNull.Value default, these button editors get a database-null EditValue when
            ' nothing is stored, not an empty string or Nothing.
            btnLetterheadPath_MeduyakBwb.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144511753), DBNull.Value)
            btnLetterHead_kartotaktMlay.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144281877), DBNull.Value)
            btnLetterHead_kartissPeilutMnhliTlm.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144834562), DBNull.Value)
            btnLetterHead_hornatTshlomim.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142120919), DBNull.Value)
            chkLetterHead_OnlyKubeteret_DefaultValue.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517526), False)
            ' The default is True, so this option and the others loaded with a True default (04,
            ' _checkEdit1, 03, 02 and chk_MessageBoxWhenChangePrice) start switched on until the
            ' user saves them off.
            OptionCheck04.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517517), True)
            InputText09.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144005980), String.Empty)
            SortLookup.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144396810), DBNull.Value)
            txt_FileName_Letter_HorAvodot.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142479622), String.Empty)
            txt_FileName_Letter_HorAvodotKniya.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142480086), String.Empty)
            txt_FileName_Letter_HashbonitMas_EtcMasofetPeraty.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144494402), String.Empty)
            _textEdit1.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144382150), String.Empty)
            _checkEdit1.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144247033), True)
            ' Guarded parse. The key is first read with an empty-string default only to test
            ' whether something is stored. It is then read again through the one-argument GetValue
            ' and passed to Integer.Parse. Skipping the parse on an absent or empty value avoids
            ' the FormatException that Integer.Parse throws on "", which would end the load. When
            ' the parse is skipped, _lookUpEdit1 keeps its previous EditValue.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), String.Empty) <> String.Empty Then
                ' A stored "7" sets EditValue to the Integer 7, not the string "7". Text that is
                ' non-empty but not an integer, such as "7a", still throws here and stops the
                ' load.
                _lookUpEdit1.EditValue = Integer.Parse(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713)))
            End If
            OptionCheck03.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144340446), True)
            PathTextBox.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144347090), String.Empty)
            OptionCheck02.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517566), True)
            nm_num_Files_GalyaTompsonAitur.Value = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144128595), CallerVerifier.GetString2(-1144116718))
            _textEdit22.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144128591), String.Empty)
            _checkEdit2.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517607), False)
            DescriptionTextBox.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142489048), String.Empty)
            chkNoAssaf.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517140), False)
            _spinEdit2.Value = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143665595), CallerVerifier.GetString2(-1144099316))
            txt_Price_Hashbshb1.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143776577), String.Empty)
            _textEdit32.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143778103), String.Empty)
            _memoEdit1.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143778092), String.Empty)
            _checkEdit3.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303704), False)
            ' Runs right after _checkEdit3.Checked is loaded, so it sees the stored state rather
            ' than the earlier one. Moving it above that line changes what it sees. It is called
            ' with Nothing for both sender and e.
            SyncEnabledState(Nothing, Nothing)
            GetTextEdit52.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303693), String.Empty)
            GetTextEdit62.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303742), String.Empty)
            GetTextEdit7.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303721), String.Empty)
            ' The only value passed through DataAccess.DecryptIfNeeded before display. CStr turns
            ' the Object from GetValue into the String that DecryptIfNeeded takes, and an absent
            ' key hands it String.Empty.
            txt_FileName_Lables_ProductNamePerty.Text = DataAccess.DecryptIfNeeded(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303776), String.Empty)))
            chk_TomsonLbl_tochenMutam.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303759), False)
            ' The default is the Integer 10, not a string. Assigning it to Text converts it, so an
            ' absent key displays "10".
            txt_Lables_MutamPriceEnglishCat.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303801), 10)
            _textEdit72.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303787), String.Empty)
            _textEdit9.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144518067), String.Empty)
            ' Parsed without the emptiness check used for the other integer lookups. An absent key
            ' yields the Integer default 0, which converts to "0" and parses to 0, so _lookUpEdit2
            ' is set to 0 instead of being left alone. A present value must parse as an integer or
            ' the load stops here.
            _lookUpEdit2.EditValue = Integer.Parse(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144518124), 0))
            _checkEdit5.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142480246), False)
            _checkEdit6.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142480556), False)
            chkAddPriceListToProductTemp.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143957857), False)
            OptionCheck12.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517303), False)
            ' These three lookups take the raw value with a DBNull.Value default. Nothing is
            ' parsed, so an absent key leaves an empty EditValue, and a stored value reaches the
            ' editor as whatever type GetValue returns.
            _lookUpEdit4.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142488364), DBNull.Value)
            _lookUpEdit3.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142488826), DBNull.Value)
            _searchLookUpEdit1.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142488654), DBNull.Value)
            _textEdit10.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144503264), String.Empty)
            _checkEdit7.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328789), False)
            SearchTextBox.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144325737), String.Empty)
            _textEdit6.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328366), String.Empty)
            txt_TardesFilename1.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144117404), String.Empty)
            ' The numeric default 0 lands on a Text property, so an absent key displays "0" rather
            ' than an empty box. txt_TochnitSachar below behaves the same way.
            txt_TardesFilename2.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144118496), 0)
            _textEdit3.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328379), String.Empty)
            _textEdit2.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144117424), String.Empty)
            GetTextEdit152.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328619), String.Empty)
            _textEdit16.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328642), String.Empty)
            _textEdit14.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328628), String.Empty)
            _textEdit12.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328328), String.Empty)
            _textEdit5.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144105847), String.Empty)
            GetTextEdit172.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328297), String.Empty)
            GetTextEdit112.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328555), String.Empty)
            txt_TochnitSachar.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144117899), 0)
            GetTextEdit132.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328592), String.Empty)
            GetTextEdit122.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328602), String.Empty)
            txt_PekudatHzmnaZarat.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144098548), String.Empty)
            InputText12.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143886063), String.Empty)
            txt_FileoutBarcodPointer.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143885762), String.Empty)
            txt_TradeShlomPrcnt.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143885335), String.Empty)
            ' Uses the same presence test as the integer lookups, but the value is assigned
            ' unparsed, so cmb_ElvaMessages gets the stored Object itself. When the key is absent
            ' or empty, the combo keeps its current EditValue instead of being cleared.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144106151), String.Empty) <> String.Empty Then
                cmb_ElvaMessages.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144106151))
            End If
            txt_MessDefault_MtzbhvzmnHaklta.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328767), String.Empty)
            txt_MessDefault_NewProduct.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328713), String.Empty)
            InputText08.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328709), String.Empty)
            InputText07.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328721), String.Empty)
            InputText06.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144329197), String.Empty)
            InputText05.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144329209), String.Empty)
            txt_MailDefault_DepartmentOrder.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144329205), String.Empty)
            InputText03.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144329153), String.Empty)
            InputText02.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144329181), String.Empty)
            InputText01.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144329129), String.Empty)
            ' These two settings hold text that is handed whole to helper methods.
            ' LoadSemicolonPairs and LoadColumnsFromText each receive the stored string, or
            ' String.Empty when absent, made a String by CStr. An exception raised inside either
            ' helper lands in the same Catch and skips every line after it.
            LoadSemicolonPairs(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144132241), String.Empty)))
            LoadColumnsFromText(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143751254), String.Empty)))
            txt_MailDefault_LekohotClientAddedByAdmin.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144215133), String.Empty)
            txt_chptrMessage.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143554712), String.Empty)
            ' Three more guarded integer lookups follow the read, test, reread and parse pattern.
            ' Each is skipped on its own, so one absent key doesn't keep the next lookup from
            ' loading.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144451123), String.Empty) <> String.Empty Then
                GetLookUp2.EditValue = Integer.Parse(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144451123)))
            End If
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143258132), String.Empty) <> String.Empty Then
                ModeLookup.EditValue = Integer.Parse(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143258132)))
            End If
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517136), String.Empty) <> String.Empty Then
                GetLookUp1.EditValue = Integer.Parse(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517136)))
            End If
            GetCheck2.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517154), False)
            GetCheck1.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517212), False)
            GetCheck4.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517245), False)
            GetCheck3.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517227), False)
            OptionCheck11.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143653851), False)
            chk_UpdatePriceVvhikumEsctKabala.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1141924278), False)
            _textEdit8.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143065984), String.Empty)
            GetCheck7.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143065956), False)
            GetCheck6.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142482090), False)
            GetCheck8.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142464726), False)
            GetCheck9.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143867757), False)
            ' BindLookUpColumn receives six arguments in order: the stored value, a grid, its
            ' view, a lookup item, a string joined with & from two GetString2 pieces around
            ' DataAccess.FormatLabelText, and two more GetString2 strings. The three calls that
            ' follow pass the same final two strings and the same closing piece. Each of them
            ' differs in grid, view, lookup item, opening piece and label key.
            GridHelper.BindLookUpColumn(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143072528), String.Empty)), ResultsGrid01, GridLayout01, _lookUpEditItem7, CStr(CallerVerifier.GetString2(-1144511900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)), CallerVerifier.GetString2(-1144223305), CallerVerifier.GetString2(-1144099841))
            ' Each binding call is followed by a checkbox read from a separate key. The two are
            ' loaded independently, and the check state is set only after the binding call
            ' returns.
            OptionCheck07.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143073003), False)
            GridHelper.BindLookUpColumn(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142428641), String.Empty)), ResultsGrid03, GridLayout04, _lookUpEditItem8, CStr(CallerVerifier.GetString2(-1144281851) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144281412), String.Empty, False) & CallerVerifier.GetString2(-1144341662)), CallerVerifier.GetString2(-1144223305), CallerVerifier.GetString2(-1144099841))
            OptionCheck09.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142478009), False)
            GridHelper.BindLookUpColumn(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144834339), String.Empty)), ResultsGrid04, GridLayout05, _lookUpEditItem9, CStr(CallerVerifier.GetString2(-1143589862) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144490384), String.Empty, False) & CallerVerifier.GetString2(-1144341662)), CallerVerifier.GetString2(-1144223305), CallerVerifier.GetString2(-1144099841))
            OptionCheck10.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144834307), False)
            GridHelper.BindLookUpColumn(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142120622), String.Empty)), ResultsGrid02, GridLayout03, _lookUpEditItem10, CStr(CallerVerifier.GetString2(-1142094736) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144903591), String.Empty, False) & CallerVerifier.GetString2(-1144341662)), CallerVerifier.GetString2(-1144223305), CallerVerifier.GetString2(-1144099841))
            OptionCheck08.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142120585), False)
            GetSpin1.Value = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143870825), CallerVerifier.GetString2(-1144099316))
            GetTextEdit92.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143059763), String.Empty)
            GetSpin4.Value = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143059746), CallerVerifier.GetString2(-1144099316))
            GetSpin3.Value = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143059806), CallerVerifier.GetString2(-1144099316))
            GetSpin2.Value = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143059785), CallerVerifier.GetString2(-1144099316))
            ' The default is the Integer -1, so an absent key gives GetLookUp3 an EditValue of -1
            ' rather than DBNull. The stored value is assigned without parsing.
            GetLookUp3.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143059717), -1)
            _textEdit13.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144136830), String.Empty)
            GetTextEdit123.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144136812), String.Empty)
            _textEdit11.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144136838), String.Empty)
            GetTextEdit102.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144136883), String.Empty)
            txt_garafHuniaTar.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142481901), String.Empty)
            _textEdit15.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142481906), String.Empty)
            GetTextEdit142.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142481833), String.Empty)
            _textEdit17.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142481775), String.Empty)
            NotesMemo.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142481733), String.Empty)
            txt_Mail_Subj_paymentOrders.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142996809), String.Empty)
            txt_Mail_Subj_forMovil.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142981275), String.Empty)
            chk_MessageBoxWhenChangePrice.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142105172), True)
            txt_bodyPointed1.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142095167), String.Empty)
            txt_bodyPointed2.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142095538), String.Empty)
            txt_SickumSyum.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144246947), String.Empty)
            GetSpin5.Value = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144397645), CallerVerifier.GetString2(-1144099316))
            VisibleCheckBox.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143018113), False)
            chk_viewMesAhrontChaim.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143018432), False)
            ActiveCheckBox.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144889967), False)
            ' Unlike the result-grid bindings, the built string here places
            ' DataAccess.AppDataFolderName between GetString2 pieces, and the last two arguments
            ' are the same key twice. FolderGrid2 further down is bound with an identical built
            ' string and identical trailing arguments, and differs only in the stored value, grid,
            ' view and lookup item.
            GridHelper.BindLookUpColumn(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142428186), String.Empty)), FolderGrid1, FolderGridView1, _lookUpEditItem5, CStr(CallerVerifier.GetString2(-1142428219) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1142428398)), CallerVerifier.GetString2(-1144222050), CallerVerifier.GetString2(-1144222050))
            CategoryLookup.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143881605), DBNull.Value)
            ' QuantitySpin is one of the spins whose default comes from its own key rather than
            ' the common one.
            QuantitySpin.Value = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143026799), CallerVerifier.GetString2(-1144101506))
            txtPrinterBehtmonaSdirot.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143066013), String.Empty)
            MaximumSpin.Value = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143037533), CallerVerifier.GetString2(-1144099316))
            StepSpin.Value = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143037308), CallerVerifier.GetString2(-1144099316))
            ReadOnlyCheckBox.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143658426), False)
            TimeoutSpin.Value = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144505134), CallerVerifier.GetString2(-1144099316))
            cnt_AnfeytAcountBank.Value = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144143618), CallerVerifier.GetString2(-1144099316))
            ' The built string matches the first ResultsGrid01 binding exactly, and only the final
            ' argument differs. The next three bindings likewise pair their own label pieces with
            ' the shared closing piece, and each ends with a different last argument.
            GridHelper.BindLookUpColumn(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty)), HistoryGrid, HistoryGridView, _lookUpEditItem1, CStr(CallerVerifier.GetString2(-1144511900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)), CallerVerifier.GetString2(-1144223305), CallerVerifier.GetString2(-1144216926))
            HistoryCheckBox.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517578), False)
            GridHelper.BindLookUpColumn(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143215168), String.Empty)), PreviewGrid, PreviewGridView, _lookUpEditItem2, CStr(CallerVerifier.GetString2(-1142427949) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144490384), String.Empty, False) & CallerVerifier.GetString2(-1144341662)), CallerVerifier.GetString2(-1144223305), CallerVerifier.GetString2(-1144492388))
            PreviewCheckBox.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143215112), False)
            GridHelper.BindLookUpColumn(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841371), String.Empty)), ExportGrid, ExportGridView, _lookUpEditItem3, CStr(CallerVerifier.GetString2(-1142428078) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1142427699), String.Empty, False) & CallerVerifier.GetString2(-1144341662)), CallerVerifier.GetString2(-1144223305), CallerVerifier.GetString2(-1144216980))
            ExportCheckBox.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841328), False)
            GridHelper.BindLookUpColumn(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143211538), String.Empty)), LogGrid, LogGridView, _lookUpEditItem4, CStr(CallerVerifier.GetString2(-1142427734) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1142427823), String.Empty, False) & CallerVerifier.GetString2(-1144341662)), CallerVerifier.GetString2(-1144223305), CallerVerifier.GetString2(-1142122455))
            LogCheckBox.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143212005), False)
            ' FolderGrid3's built string combines both patterns. It uses the AppDataFolderName
            ' segment of the folder bindings and the label key and closing piece of the
            ' result-grid bindings, and it ends with its own final argument.
            GridHelper.BindLookUpColumn(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143059824), String.Empty)), FolderGrid3, FolderGridView3, _lookUpEditItem11, CStr(CallerVerifier.GetString2(-1142427844) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)), CallerVerifier.GetString2(-1144223305), CallerVerifier.GetString2(-1142427507))
            chkNtfcLeads.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143046848), False)
            GridHelper.BindLookUpColumn(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144341047), String.Empty)), FolderGrid2, FolderGridView2, _lookUpEditItem6, CStr(CallerVerifier.GetString2(-1142428219) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1142428398)), CallerVerifier.GetString2(-1144222050), CallerVerifier.GetString2(-1144222050))
            ChkPaymentStatus.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144341015), False)
            ' The toggle switch exposes IsOn rather than Checked, but the same implicit Boolean
            ' conversion and False default apply.
            _toggleSwitch1.IsOn = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143276952), False)
            txt_Safe_CheckNumber.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143720607), String.Empty)
            txt_Safe_chsn_bank_num.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143720632), String.Empty)
            txt_Safe_chsn_snif_num.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143720617), String.Empty)
            txt_Safe_chsn_play_num.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143720653), String.Empty)
            OptionCheck01.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143647428), False)
            OptionCheck05.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144332200), False)
            OptionCheck06.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142477504), False)
            ' The last two guarded integer lookups. When either key is absent, its LookupChoice
            ' editor keeps the EditValue it already had.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144233979), String.Empty) <> String.Empty Then
                LookupChoice01.EditValue = Integer.Parse(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144233979)))
            End If
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143998369), String.Empty) <> String.Empty Then
                LookupChoice02.EditValue = Integer.Parse(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143998369)))
            End If
            ' The final reads. Control reaches Finally without the alert only if every key up to
            ' this point converted.
            OptionCheck14.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144017980), False)
            OptionCheck15.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143870072), False)
        Catch ex As Exception
            ' Shows only the exception message, with 10000 passed as the second argument to
            ' GridHelper.ShowTimedAlert. The exception is not rethrown, so the caller of
            ' LoadSettings sees a normal return even when the load stopped early.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs on both paths, with Nothing for sender and e. After a failure it runs against
            ' whatever mix of loaded and untouched controls the Catch left, and in every case it
            ' runs while _isInitialized is still True.
            UpdateActiveCaption(Nothing, Nothing)
            ' Cleared last, after UpdateActiveCaption has run.
            _isInitialized = False
        End Try
    End Sub
End Class
