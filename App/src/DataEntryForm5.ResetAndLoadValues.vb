' Resets the form's editors, saved texts, dirty flag and grids to their blank or default values,
' and pre-fills a new record from stored settings. ResetForm writes a fixed value into each
' editor, clears the grids, then hands control to UpdateControlStates. LoadFormValues does nothing
' unless _isNewRecord is True. In that case it sets today's date, picks lookups from stored
' settings, and ends by refreshing currency rates. Both methods report any exception with a timed
' alert and do not rethrow it.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class DataEntryForm5
    Inherits XtraForm

    ''' <summary>
    ''' True only while ResetForm clears GetLookUpField2, and False again on the very next line, so
    ''' nothing outside that single assignment sees it set.
    ''' </summary>
    Private _suppressLookUpEvents As Boolean
    ''' <summary>
    ''' Cleared by ResetForm together with SavedCodeText and SavedNoteText, so a new entry never
    ''' starts from text kept for an earlier one.
    ''' </summary>
    Private SavedRateText As String

    ''' <summary>
    ''' Numeric editors get 0.0 (a few get integer 0 or 1.0), lookups get DBNull.Value, text and
    ''' date editors get an empty string, and check boxes get fixed True or False defaults. Because
    ''' each statement runs in order inside one Try, an exception partway through leaves every later
    ''' field holding its previous value.
    ''' </summary>
    Private Sub ResetForm()
        Try
            DateField1.Text = String.Empty
            MainTextEdit.Text = String.Empty
            SecondTextEdit.Text = String.Empty
            ThirdTextEdit.EditValue = 0.0
            GetTextField3.EditValue = 0.0
            ValueEdit1.EditValue = 0.0
            NoteBox.EditValue = 0.0
            RemarkBox.EditValue = 0.0
            TextInput4.EditValue = 0.0
            TextInput3.EditValue = 0.0
            SixthTextEdit.EditValue = 0.0
            InfoText1.Text = String.Empty
            SeventhTextEdit.EditValue = 0.0
            InfoText2.Text = String.Empty
            InfoText3.Text = String.Empty
            DateBox.EditValue = 0.0
            CodeBox.EditValue = 0.0
            AmountBox.EditValue = 0.0
            NameBox.EditValue = 0.0
            ThirdLookUp.EditValue = DBNull.Value
            MainLookUp.EditValue = DBNull.Value
            SecondLookUp.EditValue = DBNull.Value
            LookUpBox1.EditValue = DBNull.Value
            GetLookUpField3.EditValue = DBNull.Value
            GetTextField1.EditValue = 0.0
            FourthLookUp.EditValue = DBNull.Value
            FifthLookUp.EditValue = DBNull.Value
            ' Raise the flag just before the assignment and drop it right after, so the window
            ' covers only GetLookUpField2 and no other lookup reset here.
            _suppressLookUpEvents = True ' 3 kere tetiklenmemesi icin 
            GetLookUpField2.EditValue = DBNull.Value
            _suppressLookUpEvents = False
            RegionLookUp.EditValue = DBNull.Value
            OwnerLookUp.EditValue = DBNull.Value
            FilterLookUp.EditValue = DBNull.Value
            GetLookUpField1.EditValue = DBNull.Value
            TotalBox.Text = String.Empty
            InfoText4.Text = String.Empty
            GetLookUpField4.EditValue = DBNull.Value
            GetCheckField2.Checked = False
            GetCheckField1.Checked = True ' urun baı iskonto default 
            FlagCheck1.Checked = False ' dipten iskonto default 
            FlagCheck2.Checked = False
            FlagCheck3.Checked = True ' default
            GetTextField5.EditValue = 0.0
            GetTextField4.EditValue = 0.0
            GetTextField6.EditValue = 0.0
            ValueEdit2.EditValue = 0.0
            ValueEdit3.EditValue = 0.0
            ValueEdit4.EditValue = 0
            FlagCheck4.Checked = True
            ValueEdit5.EditValue = 0
            ValueEdit6.EditValue = 0
            FlagCheck5.Checked = False
            FlagCheck6.Checked = True
            OptionCheck1.Checked = True ' stok default 
            LookUpBox2.EditValue = DBNull.Value
            LookUpEdit2.EditValue = DBNull.Value
            LookUpBox3.EditValue = DBNull.Value
            FlagCheck7.Checked = False
            LookUpBox4.EditValue = DBNull.Value
            ChoiceEdit4.EditValue = DBNull.Value
            InfoText5.Text = String.Empty
            InfoText6.Text = String.Empty
            InfoText7.Text = String.Empty
            _textEdit1.Text = String.Empty
            _textEdit13.Text = String.Empty
            _textEdit12.Text = String.Empty
            _textEdit11.Text = String.Empty
            _textEdit12.Text = String.Empty
            LookUpBox5.EditValue = DBNull.Value
            LookUpBox6.EditValue = DBNull.Value
            LookUpBox7.EditValue = DBNull.Value
            LookUpBox8.EditValue = DBNull.Value
            LookUpEdit1.EditValue = DBNull.Value
            ' _textEdit8 and ValueEdit7 start at 1.0 rather than zero, unlike the neighbouring
            ' numeric editors.
            _textEdit8.EditValue = 1.0
            _textEdit7.EditValue = 0.0
            ValueEdit7.EditValue = 1.0
            _textEdit5.EditValue = 0.0
            _textEdit4.EditValue = 0.0
            _textEdit3.EditValue = 0.0
            TextInput6.EditValue = 0.0
            ValueEdit8.EditValue = 0.0
            _checkEdit2.Checked = False
            checkEdit3.Checked = True 'default 
            checkEdit4.Checked = True
            _checkEdit1.Checked = False
            FlagCheck8.Checked = False
            OptionCheck2.Checked = False
            _textEdit10.EditValue = 0
            _dateEdit1.Text = String.Empty
            _textEdit9.Text = String.Empty
            _textEdit14.EditValue = 0
            DateInput1.Text = String.Empty
            DateField2.Text = String.Empty
            FlagCheck9.Checked = False
            InfoText8.Text = String.Empty
            InfoText9.Text = String.Empty
            InfoText10.Text = String.Empty
            InfoText11.Text = String.Empty
            ValueEdit9.EditValue = 0.0
            ValueEdit10.EditValue = 0.0
            ValueEdit11.EditValue = 0.0
            ValueEdit12.EditValue = 0.0
            ValueEdit13.EditValue = 0.0
            ValueEdit14.EditValue = 0.0
            ValueEdit15.EditValue = 0.0
            FlagCheck10.Checked = False
            FlagCheck11.Checked = False
            FlagCheck12.Checked = False
            FlagCheck13.Checked = False
            OptionCheck3.Checked = False
            LookUpBox9.EditValue = DBNull.Value
            LookUpBox10.EditValue = DBNull.Value
            InfoText12.Text = String.Empty
            TextInput2.Text = String.Empty
            ' Unlike the other lookups, this one gets a concrete key instead of DBNull.Value, so a
            ' price list is already selected on a blank form.
            PriceListLookUp.EditValue = 1 ' fiyat listesi default olarak alis 
            AccountBalanceEdit.EditValue = 0.0 'cari bakiye 
            RetailBalanceEdit.EditValue = 0.0 'perakende bakiye 
            LookUpBox11.EditValue = DBNull.Value
            FlagCheck14.Checked = False
            LookUpBox12.EditValue = DBNull.Value
            LookUpBox13.EditValue = DBNull.Value
            LookUpBox14.EditValue = DBNull.Value
            ChoiceEdit2.EditValue = DBNull.Value
            ChoiceEdit1.EditValue = DBNull.Value
            ChoiceEdit3.EditValue = DBNull.Value
            TextInput5.Text = String.Empty


            SavedRateText = String.Empty
            SavedCodeText = String.Empty
            SavedNoteText = String.Empty

            ' Cleared only after every editor has been written, so the form ends in the not-dirty
            ' state whatever the assignments above did to the flag.
            _isDirty = False

            ' GridControl that are being cleared 
            ItemsGrid.DataSource = Nothing
            SummaryGrid.DataSource = Nothing

            ' Runs last, after all fields and grids are blank, so the control states are set from
            ' an already cleared form.
            UpdateControlStates(False) ' Diger clear fonksyonlarini ayarla 


        Catch ex As Exception
            ' The alert prefixes the exception message with a fixed string and is shown with a
            ' 10000 timeout; the form stays open with whatever was reset before the failure.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144245470) + ex.Message.ToString(), 10000)

        End Try
    End Sub

    ''' <summary>
    ''' For an existing record (_isNewRecord False) the body is skipped entirely and no field is
    ''' touched.
    ''' </summary>
    Private Sub LoadFormValues()
        Try
            ' Cari Secildiyse firma bilgilerini cek 
            If _isNewRecord = True Then
                ' All four date editors get the same short date string from AppHelper, so a new
                ' record starts dated today.
                DateField1.Text = AppHelper.GetTodayShortDate()
                _dateEdit1.Text = AppHelper.GetTodayShortDate()
                DateInput1.Text = AppHelper.GetTodayShortDate()
                DateField2.Text = AppHelper.GetTodayShortDate()

                ' Firma Bilgileri
                GridHelper.SetLookUpEditValue(ChoiceEdit2, CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144231079), String.Empty), String), False)
                GridHelper.SetLookUpEditValue(ChoiceEdit1, CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144230953), String.Empty), String), False)
                GridHelper.SetLookUpEditValue(LookUpBox11, CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144229977), String.Empty), String), False)
                GridHelper.SetLookUpEditValue(MainLookUp, CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144233979), String.Empty), String), False)
                GridHelper.SetLookUpEditValue(SecondLookUp, CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143998369), String.Empty), String), False)

                ' The settings-driven defaults below apply only when the third character of
                ' FormLauncher.CodeChars matches a fixed string. Otherwise these fields keep their
                ' current values.
                If CStr(FormLauncher.CodeChars(2)) = CallerVerifier.GetString2(-1144101506) Then
                    ' When DatabaseType is 1, four lookups take stored keys with fixed fallbacks,
                    ' and LookUpEdit1 falls back to DBNull.Value. For any other type, four numeric
                    ' editors are set to 1 instead and the lookups are left as they are.
                    If DatabaseHelper.DatabaseType = 1 Then
                        LookUpBox6.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144234482), CallerVerifier.GetString2(-1144101506))
                        LookUpBox8.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144234065), CallerVerifier.GetString2(-1144101506))
                        LookUpBox5.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144250294), CallerVerifier.GetString2(-1144245441))
                        LookUpBox7.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144234168), CallerVerifier.GetString2(-1144033904))
                        LookUpEdit1.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144234385), DBNull.Value)

                    Else
                        ValueEdit16.EditValue = 1
                        ValueEdit17.EditValue = 1
                        ValueEdit18.EditValue = 1
                        ValueEdit19.EditValue = 1
                    End If
                End If

                ' Called last, only for new records, after the company and default lookups above
                ' have been filled in.
                RefreshCurrencyRates()
            End If


        Catch ex As Exception
            ' Same handling as in ResetForm: a timed alert with a fixed prefix and the exception
            ' message, and no rethrow.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144245449) + ex.Message.ToString(), 10000)

        End Try
    End Sub

End Class
