' Copies the current state of the settings form's editors into the registry key exposed as
' DataAccess.SettingsKey, then pushes a few of the same editor values straight into FormLauncher's
' members. Each registry write pairs a name from CallerVerifier.GetString2 with an editor value.
' Check boxes and the toggle are stored as DWord; text, colours, spin numbers and lookup values
' are stored as String. Before any grid is serialized into a single string, its pending edit is
' committed with CloseEditor and UpdateCurrentRow. The registry writes and the FormLauncher update
' sit in two separate Try blocks, so a failure in the first does not stop the second, and each
' failure is reported through GridHelper.ShowTimedAlert.
Imports DevExpress.XtraEditors
Imports Microsoft.Win32

Partial Public NotInheritable Class SettingsForm6
    Inherits XtraForm

    ''' <summary>
    ''' All registry writes run in one fixed order inside a single Try, with no rollback. The first
    ''' exception abandons every write after it, while the values already written stay in the key,
    ''' so a reader of the key then sees new values up to the failing call and old values after it.
    ''' The second Try runs either way, because the first Catch does not rethrow.
    ''' </summary>
    Private Sub SaveSettings()
        Try
            ' For RegistryValueKind.DWord, RegistryKey.SetValue converts a Boolean with
            ' Convert.ToInt32, so a ticked box is stored as 1 and a cleared one as 0. Every
            ' .Checked and .IsOn write below follows this rule, so anything loading these values
            ' must read them as integers.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144015560), OptionCheck13.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144518391), chkGalyaKesuyLakuach.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144520225), chkGalyaTsegBiklaVeDelivery.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144324900), chkGalyaBriut.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144519995), chkGalyaTafrit.Checked, RegistryValueKind.DWord)

            ' Color.Name gives the colour's name for a known colour, such as "Red". A custom
            ' colour gives lowercase ARGB hex instead: Color.FromArgb(255, 16, 32, 48).Name is
            ' "ff102030". Code loading these three values must accept both forms.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144518379), clpColorPakingSlip.Color.Name, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517947), clpColorPakingSlipHazmana.Color.Name, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144507771), clpColrTableHeaderHashbanit.Color.Name, RegistryValueKind.String)

            ' EditValue is passed unchanged as an Object, and SetValue stores its ToString text.
            ' If the combo holds Nothing, SetValue throws ArgumentNullException, and every later
            ' write in this block is skipped.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144518017), cmbLetterhead_meduyakBwb.EditValue, RegistryValueKind.String)

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144507720), chkWithGrid.Checked, RegistryValueKind.DWord)

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517641), chkDividerBarPakingSlip.Checked, RegistryValueKind.DWord)

            ' Text is stored exactly as typed. An empty text box writes an empty string that
            ' overwrites the previous value rather than leaving it in place.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144163779), txt_FileName_Letter_BarkodMeduyak.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144163826), txt_FileName_Letter_MeduyakElement.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144163697), txt_FileName_Letter_ElementAdvancedHashbonit.Text, RegistryValueKind.String)

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517670), clr_HeaderBgO.Color.Name, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517703), clr_HeaderBg.Color.Name, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517730), clr_HeaderBgDark.Color.Name, RegistryValueKind.String)

            ' A spin editor's Value is a Decimal, and for String kind SetValue stores its ToString
            ' text in the current culture. For example, 12.5 becomes "12.5" or "12,5" depending on
            ' regional settings, so a parser must use the same culture. All the spin writes below
            ' follow the same rule.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517773), cnt_Codekala_X.Value, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517823), cnt_Codekala_Y.Value, RegistryValueKind.String)

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144011262), LimitTextBox.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144172690), NoteTextBox.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144172676), txt_PrinterName_nosaf.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144347090), PathTextBox.Text, RegistryValueKind.String)

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517861), MinimumSpin.Value, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517845), Nm_AphyonKartoletMashloach_B.Value, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517827), Nm_AphyonKartoletMashloach_W.Value, RegistryValueKind.String)

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517392), chkKatalogit.Checked, RegistryValueKind.DWord)

            ' This is the first of several lookup values routed through
            ' AppHelper.GetLookUpValueOrNull with False. Whatever that call returns goes straight
            ' to SetValue, which throws ArgumentNullException when given Nothing and so ends this
            ' block early.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144511753), AppHelper.GetLookUpValueOrNull(btnLetterheadPath_MeduyakBwb, False), RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144281877), AppHelper.GetLookUpValueOrNull(btnLetterHead_kartotaktMlay, False), RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144834562), AppHelper.GetLookUpValueOrNull(btnLetterHead_kartissPeilutMnhliTlm, False), RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142120919), AppHelper.GetLookUpValueOrNull(btnLetterHead_hornatTshlomim, False), RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517526), chkLetterHead_OnlyKubeteret_DefaultValue.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517517), OptionCheck04.Checked, RegistryValueKind.DWord)

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144005980), InputText09.Text, RegistryValueKind.String)

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144396810), AppHelper.GetLookUpValueOrNull(SortLookup, False), RegistryValueKind.String)

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142479622), txt_FileName_Letter_HorAvodot.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142480086), txt_FileName_Letter_HorAvodotKniya.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144494402), txt_FileName_Letter_HashbonitMas_EtcMasofetPeraty.Text, RegistryValueKind.String)
            ' The controls named _textEdit, _checkEdit and _lookUpEdit follow the same
            ' stored-as-String or stored-as-DWord pattern as the named ones. Each one's registry
            ' name comes only from its GetString2 argument, so rewiring a control means changing
            ' that argument, not the control name.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144382150), _textEdit1.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144247033), _checkEdit1.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144149713), AppHelper.GetLookUpValueOrNull(_lookUpEdit1, False), RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144340446), OptionCheck03.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517566), OptionCheck02.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144128591), _textEdit22.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144128595), nm_num_Files_GalyaTompsonAitur.Value, RegistryValueKind.String)

            '' lables
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144303704), _checkEdit3.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144303693), GetTextEdit52.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144303742), GetTextEdit62.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144303721), GetTextEdit7.Text, RegistryValueKind.String)
            ' This is the only value encrypted before storage: LicenseManager.EncryptText with
            ' LicenseManager.CipherKey. Any code loading it must decrypt it with the same key. If
            ' CipherKey differs between saving and loading, the stored text cannot be turned back
            ' into the entered name.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144303776), LicenseManager.EncryptText(txt_FileName_Lables_ProductNamePerty.Text, LicenseManager.CipherKey), RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144303759), chk_TomsonLbl_tochenMutam.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144303801), txt_Lables_MutamPriceEnglishCat.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144303787), _textEdit72.Text, RegistryValueKind.String)

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517607), _checkEdit2.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142489048), DescriptionTextBox.Text, RegistryValueKind.String)

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517140), chkNoAssaf.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143665595), _spinEdit2.Value, RegistryValueKind.String)

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143776577), txt_Price_Hashbshb1.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143778103), _textEdit32.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143778092), _memoEdit1.Text, RegistryValueKind.String)

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144518067), _textEdit9.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144518124), _lookUpEdit2.EditValue, RegistryValueKind.String)

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142480246), _checkEdit5.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142480556), _checkEdit6.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143957857), chkAddPriceListToProductTemp.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517303), OptionCheck12.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142488364), AppHelper.GetLookUpValueOrNull(_lookUpEdit4, False), RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142488826), AppHelper.GetLookUpValueOrNull(_lookUpEdit3, False), RegistryValueKind.String)
            ' This value is saved through AppHelper.GetSearchLookUpText, unlike the lookups around
            ' it, which use GetLookUpValueOrNull. The two helpers are distinct calls, so code
            ' loading this entry must match what GetSearchLookUpText returns.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142488654), AppHelper.GetSearchLookUpText(_searchLookUpEdit1), RegistryValueKind.String)

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144503264), _textEdit10.Text, RegistryValueKind.String)


            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328789), _checkEdit7.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144325737), SearchTextBox.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328366), _textEdit6.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144117404), txt_TardesFilename1.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144118496), txt_TardesFilename2.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328379), _textEdit3.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144117424), _textEdit2.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328619), GetTextEdit152.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328642), _textEdit16.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328628), _textEdit14.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328328), _textEdit12.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144105847), _textEdit5.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328297), GetTextEdit172.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328555), GetTextEdit112.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144117899), txt_TochnitSachar.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328592), GetTextEdit132.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328602), GetTextEdit122.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144098548), txt_PekudatHzmnaZarat.Text, RegistryValueKind.String)
            ' These filename and text settings are saved as plain String values with no trimming
            ' or validation. Whatever spacing or characters the user typed reach the registry as
            ' they are.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143886063), InputText12.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143885762), txt_FileoutBarcodPointer.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143885335), txt_TradeShlomPrcnt.Text, RegistryValueKind.String)


            'messages
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144106151), AppHelper.GetLookUpValueOrNull(cmb_ElvaMessages, False), RegistryValueKind.String)

            ' The message and mail text boxes below store their full text, including any line
            ' breaks a multi-line editor allows, as a single REG_SZ value.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328767), txt_MessDefault_MtzbhvzmnHaklta.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328713), txt_MessDefault_NewProduct.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328709), InputText08.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328721), InputText07.Text, RegistryValueKind.String)

            ' mails
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144329197), InputText06.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144329209), InputText05.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144329205), txt_MailDefault_DepartmentOrder.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144329153), InputText03.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144329181), InputText02.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144329129), InputText01.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144215133), txt_MailDefault_LekohotClientAddedByAdmin.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143554712), txt_chptrMessage.Text, RegistryValueKind.String)

            ' GetLookUp1 is saved through AppHelper.GetLookUpValueText. The FormLauncher block
            ' below instead reads GetLookUp1.EditValue directly through CInt, so the registry copy
            ' and the in-memory copy come from different paths.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517136), AppHelper.GetLookUpValueText(GetLookUp1), RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144451123), AppHelper.GetLookUpValueOrNull(GetLookUp2, False), RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143258132), AppHelper.GetLookUpValueOrNull(ModeLookup, False), RegistryValueKind.String)

            ' GetCheck2, GetCheck1, GetCheck4, GetCheck3 and OptionCheck11 are saved here and then
            ' applied again to FormLauncher in the second Try. They therefore take effect in
            ' memory even if a later registry write fails.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517154), GetCheck2.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517212), GetCheck1.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517245), GetCheck4.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517227), GetCheck3.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143653851), OptionCheck11.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1141924278), chk_UpdatePriceVvhikumEsctKabala.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143065984), _textEdit8.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143065956), GetCheck7.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142482090), GetCheck6.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142464726), GetCheck8.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143867757), GetCheck9.Checked, RegistryValueKind.DWord)
            ' The GetSpin values, like the other spin values, are stored as culture-formatted
            ' Decimal text rather than as numbers.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143870825), GetSpin1.Value, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143059763), GetTextEdit92.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143059746), GetSpin4.Value, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143059806), GetSpin3.Value, RegistryValueKind.String)

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143059785), GetSpin2.Value, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143059717), AppHelper.GetLookUpValueText(GetLookUp3), RegistryValueKind.String)

            'Emails Defaults
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144136830), _textEdit13.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144136812), GetTextEdit123.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144136838), _textEdit11.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144136883), GetTextEdit102.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142996809), txt_Mail_Subj_paymentOrders.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142981275), txt_Mail_Subj_forMovil.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142105172), chk_MessageBoxWhenChangePrice.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142095167), txt_bodyPointed1.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142095538), txt_bodyPointed2.Text, RegistryValueKind.String)

            'Reports
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144246947), txt_SickumSyum.Text, RegistryValueKind.String)

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142481901), txt_garafHuniaTar.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142481906), _textEdit15.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142481833), GetTextEdit142.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142481775), _textEdit17.Text, RegistryValueKind.String)

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142481733), NotesMemo.Text, RegistryValueKind.String)

            ' GetSpin5 is stored here as culture-formatted text. The second Try converts the same
            ' editor value with Convert.ToInt64 for FormLauncher.StartTicks, so the two copies can
            ' differ when the spin holds a fraction.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144397645), GetSpin5.Value, RegistryValueKind.String)

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143026799), QuantitySpin.Value, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143066013), txtPrinterBehtmonaSdirot.Text, RegistryValueKind.String)

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143037533), MaximumSpin.Value, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143037308), StepSpin.Value, RegistryValueKind.String)

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143658426), ReadOnlyCheckBox.Checked, RegistryValueKind.DWord)

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144505134), TimeoutSpin.Value, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144143618), cnt_AnfeytAcountBank.Value, RegistryValueKind.String)


            ' The values from these four text boxes are stored exactly as entered. Unlike the
            ' encrypted entry above, they pass through no encryption call.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143720607), txt_Safe_CheckNumber.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143720632), txt_Safe_chsn_bank_num.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143720617), txt_Safe_chsn_snif_num.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143720653), txt_Safe_chsn_play_num.Text, RegistryValueKind.String)

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143647428), OptionCheck01.Checked, RegistryValueKind.DWord)

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144332200), OptionCheck05.Checked, RegistryValueKind.DWord)

            ' CloseEditor commits the cell being edited into its row. UpdateCurrentRow then posts
            ' the focused row and returns False if posting fails, for example on validation. In
            ' that case this grid's serialized string is not written and the old registry value
            ' remains. Without CloseEditor, an edit still open in a cell would be missing from the
            ' saved string.
            _gridView1.CloseEditor()
            If _gridView1.UpdateCurrentRow() Then

                ' The accumulator starts empty, so a grid with no data rows writes an empty string
                ' and clears the previously stored list.
                Dim tbelBlvshurHemAindk As String = String.Empty

                ' Row handles 0 through DataRowCount - 1 are visited in view order. When
                ' DataRowCount is 0, the range is empty and the loop body never runs.
                For VzTavKamutPriceMutamAvor As Integer = 0 To _gridView1.DataRowCount - 1
                    ' Each row adds its first column's value, a separator string, its second
                    ' column's value and a terminator string. Rows (A, 1) and (B, 2) give A +
                    ' separator + 1 + terminator + B + separator + 2 + terminator, so the
                    ' terminator follows every row, including the last. A cell holding Nothing
                    ' contributes empty text through the & operator.
                    tbelBlvshurHemAindk += _gridView1.GetRowCellValue(VzTavKamutPriceMutamAvor, CallerVerifier.GetString2(-1144325792)) & CallerVerifier.GetString2(-1144132237) & _gridView1.GetRowCellValue(VzTavKamutPriceMutamAvor, CallerVerifier.GetString2(-1144325805)) & CallerVerifier.GetString2(-1144028248)
                Next

                ' The concatenated list is written only inside the If, so a failed
                ' UpdateCurrentRow leaves the previous list untouched.
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144132241), tbelBlvshurHemAindk, RegistryValueKind.String)

            End If

            ' This follows the same commit-then-serialize pattern, with the concatenation
            ' delegated to GridHelper.JoinAllRowValues. It receives the grid and two GetString2
            ' strings, and the second is the same terminator string used by the manual loop above.
            GridLayout01.CloseEditor()
            If GridLayout01.UpdateCurrentRow() Then
                Dim hashbonitMutam1Adwanced As String = GridHelper.JoinAllRowValues(GridLayout01, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144028248))
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143072528), hashbonitMutam1Adwanced, RegistryValueKind.String)
            End If

            ' This flag is written outside the If, so it is saved whether or not the grid's row
            ' update succeeded. The same holds for each check box written after the grid blocks
            ' below.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143073003), OptionCheck07.Checked, RegistryValueKind.DWord)

            GridLayout04.CloseEditor()
            If GridLayout04.UpdateCurrentRow() Then
                ' Each If block declares its own local variable with the same name. The scopes are
                ' separate, so the blocks do not share a value.
                Dim hashbonitMutam1Adwanced As String = GridHelper.JoinAllRowValues(GridLayout04, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144028248))
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142428641), hashbonitMutam1Adwanced, RegistryValueKind.String)
            End If


            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142478009), OptionCheck09.Checked, RegistryValueKind.DWord)

            GridLayout05.CloseEditor()
            If GridLayout05.UpdateCurrentRow() Then
                Dim hashbonitMutam1Adwanced As String = GridHelper.JoinAllRowValues(GridLayout05, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144028248))
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144834339), hashbonitMutam1Adwanced, RegistryValueKind.String)
            End If
            ' OptionCheck10 is saved regardless of whether GridLayout05's UpdateCurrentRow
            ' returned True.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144834307), OptionCheck10.Checked, RegistryValueKind.DWord)


            GridLayout03.CloseEditor()
            If GridLayout03.UpdateCurrentRow() Then
                Dim hashbonitMutam1Adwanced As String = GridHelper.JoinAllRowValues(GridLayout03, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144028248))
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142120622), hashbonitMutam1Adwanced, RegistryValueKind.String)
            End If

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142120585), OptionCheck08.Checked, RegistryValueKind.DWord)


            ' Each grid below is serialized by JoinAllRowValues with the same pair of strings.
            ' Only the grid and the registry name change, so every serialized list in this file
            ' uses the same row terminator.
            FolderGridView1.CloseEditor()
            If FolderGridView1.UpdateCurrentRow() Then
                Dim hashbonitMutam1Adwanced As String = GridHelper.JoinAllRowValues(FolderGridView1, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144028248))
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142428186), hashbonitMutam1Adwanced, RegistryValueKind.String)
            End If

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143018113), VisibleCheckBox.Checked, RegistryValueKind.DWord)

            'chk_viewMesAhrontChaim key
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143018432), chk_viewMesAhrontChaim.Checked, RegistryValueKind.DWord)

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144889967), ActiveCheckBox.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143881605), AppHelper.GetLookUpValueOrNull(CategoryLookup, False), RegistryValueKind.String)

            ' ItemsGridView is serialized with a manual loop in the same two-column format as
            ' _gridView1: the same separator and terminator, but different column names and
            ' registry name.
            ItemsGridView.CloseEditor()
            If ItemsGridView.UpdateCurrentRow() Then
                Dim tbelBlvshurHemAindk As String = String.Empty

                For VzTavKamutPriceMutamAvor As Integer = 0 To ItemsGridView.DataRowCount - 1
                    ' Every row contributes two cells, separator and terminator, exactly as in the
                    ' _gridView1 loop. Two rows therefore produce two separator-and-terminator
                    ' pairs, and an empty grid produces an empty string.
                    tbelBlvshurHemAindk += ItemsGridView.GetRowCellValue(VzTavKamutPriceMutamAvor, CallerVerifier.GetString2(-1144099950)) & CallerVerifier.GetString2(-1144132237) & ItemsGridView.GetRowCellValue(VzTavKamutPriceMutamAvor, CallerVerifier.GetString2(-1144895936)) & CallerVerifier.GetString2(-1144028248)
                Next

                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143751254), tbelBlvshurHemAindk, RegistryValueKind.String)

            End If

            HistoryGridView.CloseEditor()
            If HistoryGridView.UpdateCurrentRow() Then
                Dim hashbonitMutam1Adwanced As String = GridHelper.JoinAllRowValues(HistoryGridView, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144028248))
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517585), hashbonitMutam1Adwanced, RegistryValueKind.String)
            End If

            ' HistoryCheckBox is written after the grid block and independently of it.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517578), HistoryCheckBox.Checked, RegistryValueKind.DWord)


            PreviewGridView.CloseEditor()
            If PreviewGridView.UpdateCurrentRow() Then
                Dim hashbonitMutam1Adwanced As String = GridHelper.JoinAllRowValues(PreviewGridView, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144028248))
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143215168), hashbonitMutam1Adwanced, RegistryValueKind.String)
            End If
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143215112), PreviewCheckBox.Checked, RegistryValueKind.DWord)


            ExportGridView.CloseEditor()
            If ExportGridView.UpdateCurrentRow() Then

                Dim hashbonitMutam1Adwanced As String = GridHelper.JoinAllRowValues(ExportGridView, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144028248))
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144841371), hashbonitMutam1Adwanced, RegistryValueKind.String)
            End If

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144841328), ExportCheckBox.Checked, RegistryValueKind.DWord)

            LogGridView.CloseEditor()
            If LogGridView.UpdateCurrentRow() Then

                Dim hashbonitMutam1Adwanced As String = GridHelper.JoinAllRowValues(LogGridView, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144028248))
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143211538), hashbonitMutam1Adwanced, RegistryValueKind.String)
            End If

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143212005), LogCheckBox.Checked, RegistryValueKind.DWord)


            FolderGridView3.CloseEditor()
            If FolderGridView3.UpdateCurrentRow() Then

                Dim hashbonitMutam1Adwanced As String = GridHelper.JoinAllRowValues(FolderGridView3, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144028248))
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143059824), hashbonitMutam1Adwanced, RegistryValueKind.String)
            End If

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143046848), chkNtfcLeads.Checked, RegistryValueKind.DWord)

            FolderGridView2.CloseEditor()
            If FolderGridView2.UpdateCurrentRow() Then

                Dim hashbonitMutam1Adwanced As String = GridHelper.JoinAllRowValues(FolderGridView2, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144028248))
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144341047), hashbonitMutam1Adwanced, RegistryValueKind.String)
            End If

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144341015), ChkPaymentStatus.Checked, RegistryValueKind.DWord)

            ' ToggleSwitch.IsOn is a Boolean, so it is stored as DWord 1 or 0, like the check
            ' boxes.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143276952), _toggleSwitch1.IsOn, RegistryValueKind.DWord)

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142477504), OptionCheck06.Checked, RegistryValueKind.DWord)


            ' These two lookups go through GetLookUpValueOrNull with False, like the earlier
            ' lookups, and are stored as String.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144233979), AppHelper.GetLookUpValueOrNull(LookupChoice01, False), RegistryValueKind.String)

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143998369), AppHelper.GetLookUpValueOrNull(LookupChoice02, False), RegistryValueKind.String)

            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144017980), OptionCheck14.Checked, RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143870072), OptionCheck15.Checked, RegistryValueKind.DWord)

        Catch ex As Exception

            ' This Catch covers every write above. It shows the exception message through
            ' GridHelper.ShowTimedAlert and swallows the exception, so execution continues to the
            ' FormLauncher block.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        End Try

        ' FormLauncher is updated from the live editors, not by reading the registry back. It
        ' therefore gets the on-screen values even when the registry writes above stopped early.
        Try
            ' Convert.ToInt64 on a Decimal rounds to the nearest integer, with ties going to the
            ' even one: 2.5 becomes 2 and 3.5 becomes 4. A value outside the Int64 range throws
            ' OverflowException, which the Catch below reports, and all later assignments in this
            ' block are skipped.
            FormLauncher.StartTicks = Convert.ToInt64(GetSpin5.Value)

            FormLauncher.IsVisibleOnly = GetCheck2.Checked
            FormLauncher.AllowEdit = GetCheck1.Checked

            ' When GridHelper.ValidateLookUpEdit returns False, FirstRowIndex falls back to 0.
            ' When it returns True, CInt converts EditValue: "3" becomes 3, while a non-numeric
            ' value throws InvalidCastException, which ends this block.
            If GridHelper.ValidateLookUpEdit(GetLookUp1, String.Empty, False, False) Then
                FormLauncher.FirstRowIndex = CInt(GetLookUp1.EditValue)
            Else
                FormLauncher.FirstRowIndex = 0
            End If

            FormLauncher.ShowTotals = GetCheck4.Checked
            ' HasChanges and IsBusy are read through CBool on EditValue instead of Checked. CBool
            ' turns Nothing into False and passes a Boolean through unchanged, but a DBNull value
            ' throws InvalidCastException, which the Catch below reports.
            FormLauncher.HasChanges = CBool(GetCheck3.EditValue)
            FormLauncher.IsBusy = CBool(OptionCheck11.EditValue)

            ' LineCount uses the same rule as FirstRowIndex: the lookup's integer value when
            ' ValidateLookUpEdit returns True, and 0 otherwise.
            If GridHelper.ValidateLookUpEdit(GetLookUp2, String.Empty, False, False) Then
                FormLauncher.LineCount = CInt(GetLookUp2.EditValue)
            Else
                FormLauncher.LineCount = 0
            End If

            ' ColumnCount uses the same validate-or-zero rule, reading ModeLookup. ModeLookup is
            ' also saved above through GetLookUpValueOrNull, a different path from this direct
            ' CInt of EditValue.
            If GridHelper.ValidateLookUpEdit(ModeLookup, String.Empty, False, False) Then
                FormLauncher.ColumnCount = CInt(ModeLookup.EditValue)
            Else
                FormLauncher.ColumnCount = 0
            End If

        Catch ex As Exception
            ' FormLauncher assignments made before the failing line stay applied, and later ones
            ' keep their previous values. The alert is the only signal of a partial update.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        End Try
    End Sub

End Class
