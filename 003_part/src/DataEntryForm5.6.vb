Imports DevExpress.XtraEditors

Partial Public NotInheritable Class DataEntryForm5
    Inherits XtraForm

    Private _suppressLookUpEvents As Boolean
    Private SavedRateText As String

    ''' <summary>
    ''' Restores every field to its new-record default: numeric editors get 0.0 or 0, lookups get
    ''' DBNull.Value so nothing is selected, and a few checkboxes start ticked. An exception stops
    ''' the reset partway, so later fields keep their old values.
    ''' </summary>
    Private Sub ResetForm()
        Try
            DateField1.Text = String.Empty
            MainTextEdit.Text = String.Empty
            SecondTextEdit.Text = String.Empty
            ThirdTextEdit.EditValue = 0.0
            GetTextField3.EditValue = 0.0
            txtNoiDung11.EditValue = 0.0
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
            ' Only this one assignment is wrapped, and the flag goes back to False right away, so
            ' the lookups cleared below still run their normal change handling.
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
            _checkEdit16.Checked = False ' dipten iskonto default 
            _checkEdit17.Checked = False
            _checkEdit18.Checked = True ' default
            GetTextField5.EditValue = 0.0
            GetTextField4.EditValue = 0.0
            GetTextField6.EditValue = 0.0
            _textEdit49.EditValue = 0.0
            _textEdit1.EditValue = 0.0
            _textEdit2.EditValue = 0
            _checkEdit19.Checked = True
            _textEdit3.EditValue = 0
            _textEdit4.EditValue = 0
            _checkEdit20.Checked = False
            _checkEdit21.Checked = True
            OptionCheck1.Checked = True ' stok default 
            LookUpBox2.EditValue = DBNull.Value
            GetLookUpEdit2.EditValue = DBNull.Value
            LookUpBox3.EditValue = DBNull.Value
            FlagCheck7.Checked = False
            LookUpBox4.EditValue = DBNull.Value
            ChoiceEdit4.EditValue = DBNull.Value
            InfoText5.Text = String.Empty
            InfoText6.Text = String.Empty
            InfoText7.Text = String.Empty
            _textEdit5.Text = String.Empty
            _textEdit6.Text = String.Empty
            textEdit29.Text = String.Empty
            _textEdit7.Text = String.Empty
            textEdit29.Text = String.Empty
            LookUpBox5.EditValue = DBNull.Value
            LookUpBox6.EditValue = DBNull.Value
            LookUpBox7.EditValue = DBNull.Value
            LookUpBox8.EditValue = DBNull.Value
            GetLookUpEdit1.EditValue = DBNull.Value
            ' These two start at 1.0, not 0.0 like the surrounding value editors.
            textEdit28.EditValue = 1.0
            textEdit25.EditValue = 0.0
            _textEdit8.EditValue = 1.0
            _textEdit16.EditValue = 0.0
            _textEdit17.EditValue = 0.0
            _textEdit18.EditValue = 0.0
            TextInput6.EditValue = 0.0
            _textEdit19.EditValue = 0.0
            checkEdit8.Checked = False
            checkEdit9.Checked = True 'default 
            checkEdit10.Checked = True
            GetCheckEdit1.Checked = False
            checkEdit11.Checked = False
            OptionCheck2.Checked = False
            textEdit34.EditValue = 0
            dateEdit2.Text = String.Empty
            GetTextEdit9.Text = String.Empty
            textEdit35.EditValue = 0
            DateInput1.Text = String.Empty
            DateField2.Text = String.Empty
            checkEdit12.Checked = False
            InfoText8.Text = String.Empty
            InfoText9.Text = String.Empty
            InfoText10.Text = String.Empty
            InfoText11.Text = String.Empty
            textEdit36.EditValue = 0.0
            textEdit37.EditValue = 0.0
            textEdit38.EditValue = 0.0
            textEdit39.EditValue = 0.0
            textEdit40.EditValue = 0.0
            textEdit41.EditValue = 0.0
            textEdit42.EditValue = 0.0
            checkEdit13.Checked = False
            checkEdit14.Checked = False
            _checkEdit1.Checked = False
            _checkEdit2.Checked = False
            OptionCheck3.Checked = False
            LookUpBox9.EditValue = DBNull.Value
            LookUpBox10.EditValue = DBNull.Value
            InfoText12.Text = String.Empty
            TextInput2.Text = String.Empty
            PriceListLookUp.EditValue = 1 ' fiyat listesi default olarak alis 
            TextInput1.EditValue = 0.0 'cari bakiye 
            txtTim22.EditValue = 0.0 'perakende bakiye 
            LookUpBox11.EditValue = DBNull.Value
            _checkEdit15.Checked = False
            LookUpBox12.EditValue = DBNull.Value
            LookUpBox13.EditValue = DBNull.Value
            LookUpBox14.EditValue = DBNull.Value
            ChoiceEdit2.EditValue = DBNull.Value
            ChoiceEdit1.EditValue = DBNull.Value
            ChoiceEdit3.EditValue = DBNull.Value
            TextInput5.Text = String.Empty


            ' Cleared so values kept from the previous record don't carry over into the next one.
            SavedRateText = String.Empty
            SavedCodeText = String.Empty
            SavedNoteText = String.Empty

            ' Set after all field assignments, so any dirty marking they cause is overwritten and
            ' a freshly reset form counts as unchanged.
            _isDirty = False

            ' GridControl that are being cleared 
            ItemsGrid.DataSource = Nothing
            SummaryGrid.DataSource = Nothing

            UpdateControlStates(False) ' Diger clear fonksyonlarini ayarla 


        Catch ex As Exception
            ' The error is shown for 10000 ms and not rethrown, so the caller carries on with a
            ' partly reset form.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144245470) + ex.Message.ToString(), 10000)

        End Try
    End Sub

    ''' <summary>
    ''' Does nothing for an existing record, so loaded values are never overwritten by defaults.
    ''' </summary>
    Private Sub LoadFormValues()
        Try
            ' Cari Secildiyse firma bilgilerini cek 
            If _isNewRecord = True Then
                ' All four date fields get the same short date for today.
                DateField1.Text = AppHelper.GetTodayShortDate()
                dateEdit2.Text = AppHelper.GetTodayShortDate()
                DateInput1.Text = AppHelper.GetTodayShortDate()
                DateField2.Text = AppHelper.GetTodayShortDate()

                ' Firma Bilgileri
                GridHelper.SetLookUpEditValue(ChoiceEdit2, CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144231079), String.Empty), String), False)
                GridHelper.SetLookUpEditValue(ChoiceEdit1, CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144230953), String.Empty), String), False)
                GridHelper.SetLookUpEditValue(LookUpBox11, CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144229977), String.Empty), String), False)
                GridHelper.SetLookUpEditValue(MainLookUp, CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144233979), String.Empty), String), False)
                GridHelper.SetLookUpEditValue(SecondLookUp, CType(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143998369), String.Empty), String), False)

                ' The element at index 2 of CodeChars is compared, so the extra defaults below
                ' apply only when it matches.
                If CStr(FormLauncher.CodeChars(2)) = CallerVerifier.GetString2(-1144101506) Then
                    ' With database type 1 the lookups come from stored settings. With any other
                    ' type no lookups are set, and four value editors are set to 1 instead.
                    If DatabaseHelper.DatabaseType = 1 Then
                        LookUpBox6.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144234482), CallerVerifier.GetString2(-1144101506))
                        LookUpBox8.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144234065), CallerVerifier.GetString2(-1144101506))
                        LookUpBox5.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144250294), CallerVerifier.GetString2(-1144245441))
                        LookUpBox7.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144234168), CallerVerifier.GetString2(-1144033904))
                        ' Unlike the lookups above, this one falls back to DBNull.Value, so no
                        ' entry is selected when the setting is missing.
                        GetLookUpEdit1.EditValue = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144234385), DBNull.Value)

                    Else
                        txtDgGiac54.EditValue = 1
                        txtVoucher.EditValue = 1
                        txtTimNcc.EditValue = 1
                        txtTimKhach.EditValue = 1
                    End If
                End If

                ' Runs last, after the default selections are in place, and only for a new record.
                RefreshCurrencyRates()
            End If


        Catch ex As Exception
            ' Shown for 10000 ms and swallowed, so defaults set before the failure stay in place.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144245449) + ex.Message.ToString(), 10000)

        End Try
    End Sub

End Class
