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
    ''' Copies every stored preference into its editor. A read that throws ends the load at that
    ''' line, and the editors after it keep whatever values they already had. The Finally block runs
    ''' in every case.
    ''' </summary>
    Private Sub LoadSettings()
        Try
            ' The flag is set before the first editor is touched. It stays True for the whole load
            ' and is cleared only in Finally, so it is reset even when a read throws.
            _isInitialized = True
            ' GetValue returns the default given here when the value name is missing, so an option
            ' that was never saved comes up unchecked. The returned Object is converted on
            ' assignment. A stored "True" or "False" string loads; a value that cannot become
            ' Boolean throws and stops the load.
            OptionCheck13.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144015560), False)
            _checkEdit7.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144518391), False)
            _checkEdit8.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144520225), False)
            _checkEdit34.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144324900), False)
            _checkEdit35.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144519995), False)
            ' Color.FromName does not throw on a name it does not know. It returns a colour with
            ' all ARGB components zero, so a mistyped stored name shows as a fully transparent
            ' colour.
            AmountsSlipColorPicker.Color = Color.FromName(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144518379), CallerVerifier.GetString2(-1144517897)))
            GenelToplamYazisiRenk.Color = Color.FromName(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517947), CallerVerifier.GetString2(-1144517974)))
            OzelAttributeArkaplanRenk.Color = Color.FromName(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144507771), CallerVerifier.GetString2(-1144507783)))
            OldContinue.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144518017), CallerVerifier.GetString2(-1144291504))
            _checkEdit36.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144507720), False)
            _checkEdit37.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517641), False)
            _textEdit3.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144163779), String.Empty)
            AdditionalSpecCodeAutoCompleteTextEdit_Additional2.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144163826), String.Empty)
            _textEdit4.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144163697), String.Empty)
            _textEdit5.Color = Color.FromName(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517670), CallerVerifier.GetString2(-1144517714)))
            CustomerWarningCountTextEditInfo.Color = Color.FromName(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517703), CallerVerifier.GetString2(-1144517747)))
            CustomerWarningCountTextEditAccept.Color = Color.FromName(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517730), CallerVerifier.GetString2(-1144517786)))
            ' The GML and BML save counts share one default argument, and the two Continue spins
            ' below share another. Giving one side of a pair its own default needs its own
            ' argument here. The string read from the registry or the default is converted to the
            ' spin's numeric value on assignment, so text that is not a number throws.
            _textEdit6.Value = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517773), CallerVerifier.GetString2(-1144033904))
            _textEdit49.Value = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517823), CallerVerifier.GetString2(-1144033904))
            LimitTextBox.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144011262), String.Empty)
            NoteTextBox.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144172690), String.Empty)
            BalanceDayAddingText.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144172676), String.Empty)
            ' Most numeric spins in this method fall back to the same default argument when their
            ' value name is missing.
            MinimumSpin.Value = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517861), CallerVerifier.GetString2(-1144099316))
            GMLContinue.Value = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517845), CallerVerifier.GetString2(-1144033397))
            BMLContinue.Value = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517827), CallerVerifier.GetString2(-1144033397))
            _checkEdit38.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517392), False)
            ' DBNull.Value is the default here instead of an empty string. A missing value leaves
            ' the lookup with no selection rather than with "" as its edit value.
            BMLSendMailAddress.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144511753), DBNull.Value)
            _textEdit50.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144281877), DBNull.Value)
            _textEdit51.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144834562), DBNull.Value)
            _textEdit52.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142120919), DBNull.Value)
            _checkEdit39.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517526), False)
            ' The default is True, so this option and the others loaded with a True default (04,
            ' GetCheckEdit1, 03, 02 and bigsendingdapproadviceday) start switched on until the
            ' user saves them off.
            OptionCheck04.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517517), True)
            InputText09.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144005980), String.Empty)
            SortLookup.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144396810), DBNull.Value)
            BigCustomerMailAddress.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142479622), String.Empty)
            BigMailPassword.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142480086), String.Empty)
            BigMailUserName.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144494402), String.Empty)
            GetTextEdit1.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144382150), String.Empty)
            checkEdit23.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144247033), True)
            ' Integer.Parse throws on an empty string. This check leaves the lookup at its current
            ' value when nothing was stored, and only a non-empty value is parsed. Non-numeric
            ' text still throws and stops the load.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), String.Empty) <> String.Empty Then
                ' The second read has no default because the check above has already proved the
                ' value exists.
                GetLookUpEdit1.EditValue = Integer.Parse(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713)))
            End If
            OptionCheck03.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144340446), True)
            PathTextBox.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144347090), String.Empty)
            OptionCheck02.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517566), True)
            _textEdit53.Value = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144128595), CallerVerifier.GetString2(-1144116718))
            textEdit36.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144128591), String.Empty)
            checkEdit24.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517607), False)
            DescriptionTextBox.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142489048), String.Empty)
            _checkEdit40.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517140), False)
            spinEdit10.Value = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143665595), CallerVerifier.GetString2(-1144099316))
            BigSendInOrderMailForCustomerText.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143776577), String.Empty)
            textEdit37.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143778103), String.Empty)
            GetMemoEdit1.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143778092), String.Empty)
            checkEdit10.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303704), False)
            ' Runs right after GetCheckEdit3.Checked is loaded, so it sees the stored state rather
            ' than the earlier one. Moving it above that line changes what it sees. It is called
            ' with Nothing for both sender and e.
            SyncEnabledState(Nothing, Nothing)
            GetTextEdit52.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303693), String.Empty)
            GetTextEdit62.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303742), String.Empty)
            GetTextEdit7.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303721), String.Empty)
            ' Only this value goes through DecryptIfNeeded. CStr turns the Object from GetValue
            ' into the String that call takes. A missing value reaches it as "".
            BigSendInOrderMailForAgentTextLanguage.Text = DataAccess.DecryptIfNeeded(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303776), String.Empty)))
            EnabledCheckBox.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303759), False)
            ' The default is the Integer 10. Assigning it to Text converts it, so a missing value
            ' shows "10".
            CarpyKoliIcerigiSiralanacakColumn.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303801), 10)
            GetTextEdit72.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303787), String.Empty)
            GetTextEdit9.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144518067), String.Empty)
            ' This lookup has no empty check. When the value name is missing, the Integer default
            ' 0 is converted to "0" for Integer.Parse, and the lookup gets 0.
            GetLookUpEdit2.EditValue = Integer.Parse(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144518124), 0))
            checkEdit16.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142480246), False)
            checkEdit17.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142480556), False)
            RequiredCheckBox.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143957857), False)
            OptionCheck12.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517303), False)
            GetLookUpEdit4.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142488364), DBNull.Value)
            GetLookUpEdit3.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142488826), DBNull.Value)
            GetSearchLookUpEdit1.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142488654), DBNull.Value)
            textEdit18.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144503264), String.Empty)
            checkEdit18.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328789), False)
            SearchTextBox.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144325737), String.Empty)
            textEdit19.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328366), String.Empty)
            Bigsmalsendermail_cc_address_text.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144117404), String.Empty)
            ' The Integer default 0 is converted on assignment, so a missing value shows the text
            ' "0". The same applies at the order-slip e-mail language field further down.
            SmallSendMailCcAddressOrderSlipLanguage.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144118496), 0)
            textEdit20.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328379), String.Empty)
            textEdit21.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144117424), String.Empty)
            textEdit22.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328619), String.Empty)
            textEdit23.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328642), String.Empty)
            textEdit24.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328628), String.Empty)
            textEdit25.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328328), String.Empty)
            textEdit26.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144105847), String.Empty)
            GetTextEdit172.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328297), String.Empty)
            textEdit27.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328555), String.Empty)
            BigSendMailCcAddressOrderSlipEmailLanguage.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144117899), 0)
            textEdit28.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328592), String.Empty)
            textEdit29.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328602), String.Empty)
            BigOrderAddSendMailMessage.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144098548), String.Empty)
            InputText12.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143886063), String.Empty)
            BigDataEntryDomesticStateAdress.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143885762), String.Empty)
            BigDataEntrySecondStateAdress.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143885335), String.Empty)
            ' Same guard as the Integer lookups, but the stored string is assigned without
            ' parsing, so the editor receives text rather than an Integer.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144106151), String.Empty) <> String.Empty Then
                _checkEdit1.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144106151))
            End If
            DataEntrySiparisAppCustomTecditDataLastEntryPersonScsaveAddress.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328767), String.Empty)
            DataEntryOrderNoReadCustomerFromAddress.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328713), String.Empty)
            InputText08.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328709), String.Empty)
            InputText07.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328721), String.Empty)
            InputText06.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144329197), String.Empty)
            InputText05.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144329209), String.Empty)
            BigPortalSendAddresses.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144329205), String.Empty)
            InputText03.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144329153), String.Empty)
            InputText02.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144329181), String.Empty)
            InputText01.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144329129), String.Empty)
            ' CStr passes a missing value as "", so LoadSemicolonPairs and LoadColumnsFromText
            ' always receive a String and never Nothing.
            LoadSemicolonPairs(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144132241), String.Empty)))
            LoadColumnsFromText(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143751254), String.Empty)))
            EmailReplyToAddressSettings.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144215133), String.Empty)
            DataEntryBillReadCustomerNameScAddress.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143554712), String.Empty)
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
            checkEdit11.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517212), False)
            checkEdit12.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517245), False)
            checkEdit13.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517227), False)
            OptionCheck11.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143653851), False)
            _checkEdit2.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1141924278), False)
            textEdit30.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143065984), String.Empty)
            checkEdit19.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143065956), False)
            checkEdit20.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142482090), False)
            checkEdit21.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142464726), False)
            checkEdit22.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143867757), False)
            ' Each grid binding gets the stored value as a String (or "" when missing), the grid,
            ' its view and a lookup item. The fifth argument is joined from three parts around
            ' DataAccess.FormatLabelText. The checkbox loaded after each binding is skipped if the
            ' binding throws.
            GridHelper.BindLookUpColumn(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143072528), String.Empty)), ResultsGrid01, GridLayout01, _lookUpEditItem7, CStr(CallerVerifier.GetString2(-1144511900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)), CallerVerifier.GetString2(-1144223305), CallerVerifier.GetString2(-1144099841))
            OptionCheck07.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143073003), False)
            GridHelper.BindLookUpColumn(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142428641), String.Empty)), ResultsGrid03, GridLayout04, _lookUpEditItem8, CStr(CallerVerifier.GetString2(-1144281851) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144281412), String.Empty, False) & CallerVerifier.GetString2(-1144341662)), CallerVerifier.GetString2(-1144223305), CallerVerifier.GetString2(-1144099841))
            OptionCheck09.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142478009), False)
            GridHelper.BindLookUpColumn(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144834339), String.Empty)), ResultsGrid04, GridLayout05, _lookUpEditItem9, CStr(CallerVerifier.GetString2(-1143589862) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144490384), String.Empty, False) & CallerVerifier.GetString2(-1144341662)), CallerVerifier.GetString2(-1144223305), CallerVerifier.GetString2(-1144099841))
            OptionCheck10.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144834307), False)
            GridHelper.BindLookUpColumn(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142120622), String.Empty)), ResultsGrid02, GridLayout03, _lookUpEditItem10, CStr(CallerVerifier.GetString2(-1142094736) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144903591), String.Empty, False) & CallerVerifier.GetString2(-1144341662)), CallerVerifier.GetString2(-1144223305), CallerVerifier.GetString2(-1144099841))
            OptionCheck08.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142120585), False)
            spinEdit6.Value = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143870825), CallerVerifier.GetString2(-1144099316))
            textEdit31.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143059763), String.Empty)
            spinEdit7.Value = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143059746), CallerVerifier.GetString2(-1144099316))
            spinEdit8.Value = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143059806), CallerVerifier.GetString2(-1144099316))
            spinEdit9.Value = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143059785), CallerVerifier.GetString2(-1144099316))
            ' The default here is the Integer -1, not DBNull.Value as in the other lookups, so a
            ' missing value gives the lookup -1 as its edit value.
            GetLookUp3.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143059717), -1)
            textEdit32.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144136830), String.Empty)
            textEdit33.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144136812), String.Empty)
            textEdit34.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144136838), String.Empty)
            textEdit35.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144136883), String.Empty)
            bigsenderimapadress.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142481901), String.Empty)
            textEdit17.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142481906), String.Empty)
            GetTextEdit142.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142481833), String.Empty)
            GetTextEdit17.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142481775), String.Empty)
            NotesMemo.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142481733), String.Empty)
            bigsendereassadress.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142996809), String.Empty)
            bigsenderebranchcontrol.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142981275), String.Empty)
            _checkEdit3.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142105172), True)
            bigvaluationorderdetailsendermail.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142095167), String.Empty)
            bigvaluationorderdetaillastcheckdata.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142095538), String.Empty)
            bigsenderreplyadressmaininfofrommail.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144246947), String.Empty)
            spinEdit5.Value = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144397645), CallerVerifier.GetString2(-1144099316))
            VisibleCheckBox.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143018113), False)
            _checkEdit4.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143018432), False)
            ActiveCheckBox.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144889967), False)
            ' This binding and the FolderGrid2 one further down build the same fifth argument
            ' around DataAccess.AppDataFolderName and pass the same value for their last two
            ' arguments. They differ only in the stored value and the grid, view and lookup item.
            GridHelper.BindLookUpColumn(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142428186), String.Empty)), _gridControl7, _gridView10, _lookUpEditItem5, CStr(CallerVerifier.GetString2(-1142428219) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1142428398)), CallerVerifier.GetString2(-1144222050), CallerVerifier.GetString2(-1144222050))
            CategoryLookup.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143881605), DBNull.Value)
            QuantitySpin.Value = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143026799), CallerVerifier.GetString2(-1144101506))
            DegerlendirmeSigortaOzelsecret.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143066013), String.Empty)
            MaximumSpin.Value = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143037533), CallerVerifier.GetString2(-1144099316))
            StepSpin.Value = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143037308), CallerVerifier.GetString2(-1144099316))
            ReadOnlyCheckBox.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143658426), False)
            TimeoutSpin.Value = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144505134), CallerVerifier.GetString2(-1144099316))
            txt_montant_r.Value = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144143618), CallerVerifier.GetString2(-1144099316))
            ' Uses the same fifth argument as the ResultsGrid01 binding, but a different final
            ' argument.
            GridHelper.BindLookUpColumn(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty)), HistoryGrid, HistoryGridView, _lookUpEditItem1, CStr(CallerVerifier.GetString2(-1144511900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)), CallerVerifier.GetString2(-1144223305), CallerVerifier.GetString2(-1144216926))
            HistoryCheckBox.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517578), False)
            GridHelper.BindLookUpColumn(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143215168), String.Empty)), PreviewGrid, PreviewGridView, _lookUpEditItem2, CStr(CallerVerifier.GetString2(-1142427949) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144490384), String.Empty, False) & CallerVerifier.GetString2(-1144341662)), CallerVerifier.GetString2(-1144223305), CallerVerifier.GetString2(-1144492388))
            PreviewCheckBox.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143215112), False)
            GridHelper.BindLookUpColumn(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841371), String.Empty)), ExportGrid, ExportGridView, _lookUpEditItem3, CStr(CallerVerifier.GetString2(-1142428078) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1142427699), String.Empty, False) & CallerVerifier.GetString2(-1144341662)), CallerVerifier.GetString2(-1144223305), CallerVerifier.GetString2(-1144216980))
            ExportCheckBox.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841328), False)
            GridHelper.BindLookUpColumn(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143211538), String.Empty)), LogGrid, LogGridView, _lookUpEditItem4, CStr(CallerVerifier.GetString2(-1142427734) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1142427823), String.Empty, False) & CallerVerifier.GetString2(-1144341662)), CallerVerifier.GetString2(-1144223305), CallerVerifier.GetString2(-1142122455))
            LogCheckBox.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143212005), False)
            GridHelper.BindLookUpColumn(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143059824), String.Empty)), _gridControl8, _gridView11, _lookUpEditItem11, CStr(CallerVerifier.GetString2(-1142427844) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)), CallerVerifier.GetString2(-1144223305), CallerVerifier.GetString2(-1142427507))
            _checkEdit5.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143046848), False)
            GridHelper.BindLookUpColumn(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144341047), String.Empty)), _gridControl9, _gridView12, _lookUpEditItem6, CStr(CallerVerifier.GetString2(-1142428219) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1142428398)), CallerVerifier.GetString2(-1144222050), CallerVerifier.GetString2(-1144222050))
            _checkEdit6.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144341015), False)
            TreeViewToggleSwitch.IsOn = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143276952), False)
            InputText11.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143720607), String.Empty)
            _textEdit1.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143720632), String.Empty)
            _textEdit2.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143720617), String.Empty)
            OtherMailSaveSentFolder.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143720653), String.Empty)
            OptionCheck01.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143647428), False)
            OptionCheck05.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144332200), False)
            OptionCheck06.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142477504), False)
            ' Same empty guard as the other Integer lookups. A missing value keeps the lookup's
            ' current value; a non-numeric one throws.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144233979), String.Empty) <> String.Empty Then
                LookupChoice01.EditValue = Integer.Parse(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144233979)))
            End If
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143998369), String.Empty) <> String.Empty Then
                LookupChoice02.EditValue = Integer.Parse(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143998369)))
            End If
            OptionCheck14.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144017980), False)
            OptionCheck15.Checked = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143870072), False)
        Catch ex As Exception
            ' The error is shown rather than rethrown, so the window still opens, holding whatever
            ' values were loaded before the failing line.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs whether or not the load finished, and before the flag is cleared, so it runs
            ' while _isInitialized is still True. It is called with Nothing for both sender and e.
            RefreshSettingsState(Nothing, Nothing)
            ' Cleared last, after RefreshSettingsState has run.
            _isInitialized = False
        End Try
    End Sub
End Class
