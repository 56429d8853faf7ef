' Loads the settings of the group selected in FirstLookUp, and the detail values of that group's
' record, into the form's editors. It then decides which editors and buttons can be used and fills
' the document number fields. RefreshForm is the entry point. It clears the number fields and
' flags and reads one settings row, through SqlClient when DataAccess.IsDirty is True and through
' OleDb otherwise. It applies those settings, then calls LoadColumnSettings and LoadRecordValues,
' and it always ends with UpdateColumnCaptions. DataAccess.ControlTypeName is shared as a scratch
' buffer for query text, and most methods here swallow exceptions, so a failure can leave editors
' partly filled without any message.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class RecordEditForm2
    Inherits XtraForm

#Region "Değişkenler"

    ''' <summary>
    ''' Cleared at the start of each RefreshForm and then read from the settings row. It stays False
    ''' when the group fails validation or when no settings row is found.
    ''' </summary>
    Private IsAltFlagged As Boolean

#End Region

#Region "Metodlar"

    ''' <summary>
    ''' Kaydı Ayrıntılı Alanlara Aktar
    ''' </summary>
    ''' <param name="recordIndex">Kaynak Kayıt INDEX</param>
    Private Sub LoadRecordValues(recordIndex As Integer)
        ' Any exception, such as a missing column or a value that does not convert, lands in the
        ' empty Catch. Editors assigned before the failing line keep their new values, and the
        ' rest keep whatever they showed before.
        Try
            ' The query text is built around recordIndex and stored in the shared
            ' DataAccess.ControlTypeName, which both branches below execute. Any later query
            ' written into ControlTypeName replaces it, so it is only good until the next one.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142687319) & recordIndex.ToString & CallerVerifier.GetString2(-1144100262)
            ' IsDirty selects the provider, SqlClient when True and OleDb when False. Both
            ' branches map the same columns to the same editors, so a new field has to be added to
            ' both to behave the same.
            If DataAccess.IsDirty Then
                '----------------------------------------------------------Veri Tabanındaki kayıtları datareader a al, tek tek field deki değere göre ilgili controllerin editvaluelarına ata
                Dim sdc As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                ' Only the first row is read. When the query returns nothing, every editor keeps
                ' its previous value.
                If sdc.HasRows Then
                    sdc.Read()
                    entryText23.EditValue = sdc.Item(CallerVerifier.GetString2(-1143362410))
                    ' The six numeric fields (entryText17, RateEdit1, RateEdit2, entryText14,
                    ' entryText13, entryText12) go through AppHelper.ParseRoundedDecimal with the
                    ' argument 4. Every other editor receives the raw column value, including
                    ' DBNull.
                    entryText17.EditValue = AppHelper.ParseRoundedDecimal(sdc.Item(CallerVerifier.GetString2(-1144227034)), 4)
                    entryText22.EditValue = sdc.Item(CallerVerifier.GetString2(-1143362340))
                    RateEdit1.EditValue = AppHelper.ParseRoundedDecimal(sdc.Item(CallerVerifier.GetString2(-1143362857)), 4)
                    entryText21.EditValue = sdc.Item(CallerVerifier.GetString2(-1143362323))
                    RateEdit2.EditValue = AppHelper.ParseRoundedDecimal(sdc.Item(CallerVerifier.GetString2(-1143362874)), 4)
                    entryText20.EditValue = sdc.Item(CallerVerifier.GetString2(-1143362754))
                    entryText14.EditValue = AppHelper.ParseRoundedDecimal(sdc.Item(CallerVerifier.GetString2(-1143362827)), 4)
                    CodeEdit.EditValue = sdc.Item(CallerVerifier.GetString2(-1143362737))
                    entryText13.EditValue = AppHelper.ParseRoundedDecimal(sdc.Item(CallerVerifier.GetString2(-1143362844)), 4)
                    entryText18.EditValue = sdc.Item(CallerVerifier.GetString2(-1143362664))
                    entryText12.EditValue = AppHelper.ParseRoundedDecimal(sdc.Item(CallerVerifier.GetString2(-1143362837)), 4)
                    entryText11.EditValue = sdc.Item(CallerVerifier.GetString2(-1144204342))
                    entryText7.EditValue = sdc.Item(CallerVerifier.GetString2(-1144204765))
                    entryText10.EditValue = sdc.Item(CallerVerifier.GetString2(-1144204314))
                    entryText6.EditValue = sdc.Item(CallerVerifier.GetString2(-1144204718))
                    entryText9.EditValue = sdc.Item(CallerVerifier.GetString2(-1144204782))
                    InfoEdit1.EditValue = sdc.Item(CallerVerifier.GetString2(-1144204735))
                    InfoEdit2.EditValue = sdc.Item(CallerVerifier.GetString2(-1144204786))
                    entryText4.EditValue = sdc.Item(CallerVerifier.GetString2(-1144204688))
                    entryText3.EditValue = sdc.Item(CallerVerifier.GetString2(-1143363004))
                    notesMemo.EditValue = sdc.Item(CallerVerifier.GetString2(-1143363291))
                    entryText2.EditValue = sdc.Item(CallerVerifier.GetString2(-1143362922))
                    dateField.EditValue = sdc.Item(CallerVerifier.GetString2(-1143363301))
                End If
                sdc.Close()
            Else
                ' The OleDb branch uses DataAccess2's connection string but runs the same
                ' ControlTypeName text that was built above.
                Dim odc As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                If odc.HasRows Then
                    odc.Read()
                    entryText23.EditValue = odc.Item(CallerVerifier.GetString2(-1143362410))
                    entryText17.EditValue = AppHelper.ParseRoundedDecimal(odc.Item(CallerVerifier.GetString2(-1144227034)), 4)
                    entryText22.EditValue = odc.Item(CallerVerifier.GetString2(-1143362340))
                    RateEdit1.EditValue = AppHelper.ParseRoundedDecimal(odc.Item(CallerVerifier.GetString2(-1143362857)), 4)
                    entryText21.EditValue = odc.Item(CallerVerifier.GetString2(-1143362323))
                    RateEdit2.EditValue = AppHelper.ParseRoundedDecimal(odc.Item(CallerVerifier.GetString2(-1143362874)), 4)
                    entryText20.EditValue = odc.Item(CallerVerifier.GetString2(-1143362754))
                    entryText14.EditValue = AppHelper.ParseRoundedDecimal(odc.Item(CallerVerifier.GetString2(-1143362827)), 4)
                    CodeEdit.EditValue = odc.Item(CallerVerifier.GetString2(-1143362737))
                    entryText13.EditValue = AppHelper.ParseRoundedDecimal(odc.Item(CallerVerifier.GetString2(-1143362844)), 4)
                    entryText18.EditValue = odc.Item(CallerVerifier.GetString2(-1143362664))
                    entryText12.EditValue = AppHelper.ParseRoundedDecimal(odc.Item(CallerVerifier.GetString2(-1143362837)), 4)
                    entryText11.EditValue = odc.Item(CallerVerifier.GetString2(-1144204342))
                    entryText7.EditValue = odc.Item(CallerVerifier.GetString2(-1144204765))
                    entryText10.EditValue = odc.Item(CallerVerifier.GetString2(-1144204314))
                    entryText6.EditValue = odc.Item(CallerVerifier.GetString2(-1144204718))
                    entryText9.EditValue = odc.Item(CallerVerifier.GetString2(-1144204782))
                    InfoEdit1.EditValue = odc.Item(CallerVerifier.GetString2(-1144204735))
                    InfoEdit2.EditValue = odc.Item(CallerVerifier.GetString2(-1144204786))
                    entryText4.EditValue = odc.Item(CallerVerifier.GetString2(-1144204688))
                    entryText3.EditValue = odc.Item(CallerVerifier.GetString2(-1143363004))
                    notesMemo.EditValue = odc.Item(CallerVerifier.GetString2(-1143363291))
                    entryText2.EditValue = odc.Item(CallerVerifier.GetString2(-1143362922))
                    dateField.EditValue = odc.Item(CallerVerifier.GetString2(-1143363301))
                End If
                odc.Close()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Grubun Bilgilerini Kontrol et Göster
    ''' </summary>
    Private Sub RefreshForm()
        ' The number fields and both flags are reset before anything else. An invalid group, a
        ' missing settings row or a failure therefore leaves them blank and False, not carrying
        ' values from the previously selected group.
        Try
            SeventhTextBox.EditValue = String.Empty '----------------------Sanıyorm Dökümantasyon Referans Numarası Sıfırla
            SecondTextBox2.EditValue = String.Empty '----------------------Grup Seçim Kodunun Açıklamasını Sıfırla
            IsFlagged = False
            IsAltFlagged = False
            ' When FirstLookUp does not validate, the Else branch clears every group-derived
            ' setting and calls ResetEditors instead of loading anything.
            If GridHelper.ValidateLookUpEdit(FirstLookUp, String.Empty, False, False) Then
                ' The settings query joins five qualified paths from DataAccess.BuildQualifiedPath
                ' and is filtered by the selected group value. It is kept in the form field
                ' LoadQuery, and both reader branches below run it.
                LoadQuery = CallerVerifier.GetString2(-1142686998) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142687129), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142687157) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142687150), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142687198) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144832846), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144832896) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142687179), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142687204) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142686721), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142686756) & FirstLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                Dim groupType As String
                ' groupType and repeatCode are assigned only when a settings row is read.
                ' Otherwise the method exits before they are used.
                Dim repeatCode As Integer
                If DataAccess.IsDirty Then '-----------------------------------------------------Veri Tabanındaki kayıtları datareader a al, tek tek field deki değere göre ilgili controllerin editvaluelarına ata
                    Dim sdc As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, LoadQuery, True)
                    If sdc.HasRows Then
                        sdc.Read()
                        ' Each column is assigned to a typed field by implicit conversion. A
                        ' DBNull or an incompatible value throws, jumps to the Catch that shows
                        ' the timed alert, and leaves the fields after the failing line with their
                        ' old values.
                        IsFlagged = sdc.Item(CallerVerifier.GetString2(-1142686865)) '-----------------------------Doküman MY(Log) Mu
                        IsAltFlagged = sdc.Item(CallerVerifier.GetString2(-1142686857)) '-----------------------------Doküman SH(Log) Mı
                        ActiveState = sdc.Item(CallerVerifier.GetString2(-1144869373)) '-----------------------------Doküman Genel Ayar 1
                        Multiplier = sdc.Item(CallerVerifier.GetString2(-1143015324))
                        IsReadOnly = sdc.Item(CallerVerifier.GetString2(-1144901792))
                        CanSave = sdc.Item(CallerVerifier.GetString2(-1144374668))
                        ConfirmOverwrite = sdc.Item(CallerVerifier.GetString2(-1144901818)) '-----------------------------Sıralı Numara Değişebilir mi?
                        IsLocked = sdc.Item(CallerVerifier.GetString2(-1144901846)) '-----------------------------Sıralı Numara Atansın mı?
                        StatusCode = sdc.Item(CallerVerifier.GetString2(-1142686891))
                        groupType = sdc.Item(CallerVerifier.GetString2(-1144832993)) '-----------------Genel Tipi
                        repeatCode = sdc.Item(CallerVerifier.GetString2(-1142686918)) '---------------Tekrar Dökümantasyonu Var ise Döküman Tekrar Kodu
                        MinLevel = sdc.Item(CallerVerifier.GetString2(-1143374229))
                        MaxLevel = sdc.Item(CallerVerifier.GetString2(-1143342245))
                        AmountMode = sdc.Item(CallerVerifier.GetString2(-1144295311)) '-----------------------------Dökümantasyon Para Birimi
                        Bradezo = sdc.Item(CallerVerifier.GetString2(-1143014975)) '--------------------------Kısmi Faturalandırılsın mı?
                    Else
                        ' With no settings row, a warning is shown and the method returns. The
                        ' Finally still runs UpdateColumnCaptions, but editor enabling, numbering
                        ' and LoadRecordValues are all skipped.
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144295343)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    sdc.Close()
                    sdc = Nothing
                Else
                    Dim odc As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, LoadQuery, True)
                    If odc.HasRows Then
                        odc.Read()
                        IsFlagged = odc.Item(CallerVerifier.GetString2(-1142686865)) '-----------------------------Doküman MY(Log) Mu
                        IsAltFlagged = odc.Item(CallerVerifier.GetString2(-1142686857)) '-----------------------------Doküman SH(Log) Mı
                        ActiveState = odc.Item(CallerVerifier.GetString2(-1144869373)) '-----------------------------Doküman Genel Ayar 1
                        Multiplier = odc.Item(CallerVerifier.GetString2(-1143015324))
                        IsReadOnly = odc.Item(CallerVerifier.GetString2(-1144901792))
                        CanSave = odc.Item(CallerVerifier.GetString2(-1144374668))
                        ConfirmOverwrite = odc.Item(CallerVerifier.GetString2(-1144901818)) '-----------------------------Sıralı Numara Değişebilir mi?
                        IsLocked = odc.Item(CallerVerifier.GetString2(-1144901846)) '-----------------------------Sıralı Numara Atansın mı?
                        StatusCode = odc.Item(CallerVerifier.GetString2(-1142686891))
                        groupType = odc.Item(CallerVerifier.GetString2(-1144832993)) '-----------------Genel Tipi
                        repeatCode = odc.Item(CallerVerifier.GetString2(-1142686918)) '---------------Tekrar Dökümantasyonu Var ise Döküman Tekrar Kodu
                        MinLevel = odc.Item(CallerVerifier.GetString2(-1143374229))
                        MaxLevel = odc.Item(CallerVerifier.GetString2(-1143342245))
                        AmountMode = odc.Item(CallerVerifier.GetString2(-1144295311)) '-----------------------------Dökümantasyon Para Birimi
                        Bradezo = odc.Item(CallerVerifier.GetString2(-1143014975)) '--------------------------Kısmi Faturalandırılsın mı?
                    Else
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144295343)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    odc.Close()
                    odc = Nothing
                End If

                ' LookUpSelector receives a single value looked up for the selected group.
                ' ExecuteScalarNullable is the only lookup here that can hand back a null-like
                ' result, which the editor accepts directly.
                LookUpSelector.EditValue = DataAccess2.ExecuteScalarNullable(CallerVerifier.GetString2(-1142686965) & FirstLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262))
                '--------------------------DÖKÜMANTASYON İLE İLİŞİLİ GENEL AYARLARI YAPTIR------------------------------------------------------
                If ActiveState = 0 Then SetEditorsEnabled(False) Else SetEditorsEnabled(True)

                ' AmountMode picks the category label: 1, 2 and 3 each map to their own text, and
                ' any other value, for example 0 or 4, gives an empty label.
                If AmountMode = 1 Then CategoryLabel = CallerVerifier.GetString2(-1144232732) Else If AmountMode = 2 Then CategoryLabel = CallerVerifier.GetString2(-1144232197) Else If AmountMode = 3 Then CategoryLabel = CallerVerifier.GetString2(-1144232832) Else CategoryLabel = String.Empty
                '-----------------------------------------KISMİ FATURALANDIRILIP FATURALANDIRILMADIĞINA GÖRE HESAPLAMALARI TEKRAR TEKRAR HESAPLA BELKİ DE FATURALANDIRILMIŞ SATIRLARIN SAYI VEYA FİYATLARINDA DEĞİŞİKLİK VARDIR!
                Dim previousPartial As Boolean = Bradezo
                If previousPartial <> Bradezo Then RecalculateTotals()
                ' Editing of this grid column follows Bradezo, so that column can be edited only
                ' while the group's setting is True.
                _gridView2.Columns(CallerVerifier.GetString2(-1144746504)).OptionsColumn.AllowEdit = Bradezo
                NinthButton.Enabled = CanSave '--------------------BUTON YENİ KAYIT EKLE GÖRÜNSÜN MÜ TRUE-FALSE ÇALIŞSIN MI?
                ' Chooses the numbering mode. IsReadOnly True with IsLocked False generates the
                ' next number automatically. IsLocked True disables both number fields without
                ' generating anything, whatever IsReadOnly is. Otherwise the fields stay editable
                ' for manual entry.
                If IsReadOnly And Not IsLocked Then
                    GenerateNextCode(False)
                ElseIf IsLocked Then
                    SeventhTextBox.Enabled = False
                    SecondTextBox2.Enabled = False
                Else
                    ' In manual mode MatchCount is still resolved the same way as in
                    ' GenerateNextCode. A result of 0 falls back to the selected group's own
                    ' value, converted implicitly from EditValue.
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142686514) & FirstLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                    MatchCount = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                    If MatchCount = 0 Then MatchCount = FirstLookUp.EditValue
                    SeventhTextBox.Enabled = True
                    SecondTextBox2.Enabled = True
                End If
                ' While IsLoading is set, SearchLookUp is left alone so a record being loaded
                ' keeps its own value. Otherwise a repeatCode of 0 or less clears it to DBNull.
                If Not IsLoading Then
                    If repeatCode > 0 Then SearchLookUp.EditValue = repeatCode Else SearchLookUp.EditValue = DBNull.Value
                End If

                ' Column settings are loaded first, then the tooltip is built from groupType, and
                ' the record's detail values are transferred last.
                LoadColumnSettings()
                FirstLookUp.SuperTip = GridHelper.BuildSuperToolTip(CallerVerifier.GetString2(-1144218070), groupType, String.Empty, False)
                ' FirstLookUp.EditValue is converted implicitly to the Integer that
                ' LoadRecordValues uses to build its query.
                LoadRecordValues(FirstLookUp.EditValue) '------------------------Kaydı Ayrıntılı Alanlara Aktar
            Else
                ' Without a valid group, every group-derived value is cleared and NinthButton is
                ' disabled, so no new record can be started until a group is chosen.
                CategoryLabel = String.Empty
                AmountMode = 0
                StatusCode = 0
                Multiplier = 0
                NinthButton.Enabled = False
                MinLevel = 0
                MaxLevel = 0
                LookUpSelector.EditValue = DBNull.Value
                SearchLookUp.EditValue = DBNull.Value
                FirstLookUp.SuperTip = Nothing
                ResetEditors()
            End If
        Catch ex As Exception
            ' Unexpected errors are reported through a timed alert, with 10000 passed as its
            ' duration argument, instead of a modal box. Any settings assigned before the failure
            ' stay in place.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061054) & ex.Message.ToString, 10000)
        Finally
            ' The Finally runs on every path, including the early Exit Sub when no settings row
            ' exists, so the column captions always match the current AmountMode state.
            UpdateColumnCaptions() '-------------------------------------GRİDVİEW SÜTUN HEADERLARINI DÜZELT
        End Try
    End Sub

    Private Sub ApplyPendingNumber()
        Try
            ' Does nothing unless FifthButton is enabled, loading is finished and SearchLookUp
            ' passes validation.
            If Not FifthButton.Enabled Then Exit Sub
            If Not IsLoading Then
                If GridHelper.ValidateSearchLookUpEdit(SearchLookUp, String.Empty, False, False) Then
                    ' A PendingNumber above 0 is copied only when SecondLookUp2 is enabled. For
                    ' example, a PendingNumber of 0, or a disabled SecondLookUp2, clears the
                    ' editor to DBNull.
                    If PendingNumber > 0 And SecondLookUp2.Enabled Then SecondLookUp2.EditValue = PendingNumber Else SecondLookUp2.EditValue = DBNull.Value
                End If
            End If

        Catch
        End Try
    End Sub

    Private Sub UpdateColumnCaptions()
        Try
            ' The first column takes its caption from GetAmountModeKey. The second copies that
            ' caption and adds a fixed suffix, so the two lines must stay in this order. A missing
            ' column is ignored by the empty Catch.
            _gridView2.Columns(CallerVerifier.GetString2(-1144212035)).Caption = GetAmountModeKey() '------------Seri No
            _gridView2.Columns(CallerVerifier.GetString2(-1144212110)).Caption = _gridView2.Columns(CallerVerifier.GetString2(-1144212035)).Caption & CallerVerifier.GetString2(-1143014734)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Dökümantasyon Numarasını İlgili Dökümantasyona Göre Arttır
    ''' </summary>
    Private Sub GenerateNextCode(advanceOne As Boolean)
        ' On every path, including the early exits and swallowed errors, the Finally disables both
        ' number fields, so a generated number cannot then be edited by hand.
        Try
            ' Skipped while loading, so values loaded for a record are not replaced by a new
            ' number.
            If IsLoading Then Exit Sub
            ' When the selected group equals OriginalId, the stored prefix and number of the
            ' existing record are read back by _recordId, and no new number is generated.
            If OriginalId = FirstLookUp.EditValue Then
                SeventhTextBox.EditValue = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1142686592) & _recordId.ToString & CallerVerifier.GetString2(-1144100262))
                SecondTextBox2.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1142686634) & _recordId.ToString & CallerVerifier.GetString2(-1144100262))
            Else
                ' MatchCount names the group whose sequence is used for counting. A result of 0
                ' means the selected group's own value is used, and its prefix is read directly.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142686514) & FirstLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                MatchCount = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                Dim matchedCount As Integer
                Dim nextNumber As Long
                Dim expectedCode As String = String.Empty
                If MatchCount = 0 Then
                    MatchCount = FirstLookUp.EditValue
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144275274) & FirstLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262) '----------SON DÖKÜMAN NUMARASINI ÇEK
                    SeventhTextBox.EditValue = DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName)
                Else
                    ' When another group supplies the sequence, its prefix must equal the selected
                    ' group's prefix. For example, prefixes that differ show an error and exit
                    ' before any number is written into SecondTextBox2.
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144275274) & MatchCount.ToString & CallerVerifier.GetString2(-1144100262)
                    expectedCode = DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName)
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144275274) & FirstLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262) '----------SON DÖKÜMAN NUMARASINI ÇEK
                    SeventhTextBox.EditValue = DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName)
                    If SeventhTextBox.EditValue <> expectedCode Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144742140)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                End If
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142686216) & MatchCount.ToString & CallerVerifier.GetString2(-1144100262)
                ' Starting point for the search. If the stored last number is 41, advanceOne False
                ' starts at 41 and advanceOne True starts at 42. Because the loop adds 1 before
                ' probing, the first candidates tried are 42 and 43.
                nextNumber = DataAccess2.ExecuteScalarLong(DataAccess.ControlTypeName) + IIf(advanceOne, 1, 0)
                Do
                    nextNumber += 1
                    ' An empty prefix in SeventhTextBox gives a query on group and number only.
                    ' Otherwise the prefix is also part of the match.
                    If SeventhTextBox.EditValue = String.Empty Then
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142687747) & FirstLookUp.EditValue & CallerVerifier.GetString2(-1142687862) & nextNumber.ToString & CallerVerifier.GetString2(-1144253922)
                    Else
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142687747) & FirstLookUp.EditValue & CallerVerifier.GetString2(-1142687897) & SeventhTextBox.EditValue & CallerVerifier.GetString2(-1142687905) & nextNumber.ToString & CallerVerifier.GetString2(-1144253922)
                    End If

                    ' matchedCount is the number of existing records that already use this
                    ' candidate number.
                    matchedCount = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                    ' When _isLocked is set, a taken number is reported through a timed alert
                    ' showing that number. matchedCount is forced to 1 so the loop goes on to the
                    ' next candidate.
                    If _isLocked And matchedCount > 0 Then
                        matchedCount = 1
                        GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142771526)) & nextNumber.ToString, 10000)
                    End If
                Loop Until matchedCount = IIf(_isLocked, 0, IIf(OriginalId > 0, 0, 1))
                ' The first candidate that met the stop condition becomes the displayed number.
                SecondTextBox2.EditValue = nextNumber
            End If
        Catch
        Finally
            SeventhTextBox.Enabled = False
            SecondTextBox2.Enabled = False
        End Try
    End Sub

    ''' <summary>
    ''' Applies one flag to six controls. RefreshForm passes False when ActiveState is 0 and True
    ''' for any other value, and a failure on one control skips the ones after it.
    ''' </summary>
    Private Sub SetEditorsEnabled(enabled As Boolean)
        Try
            SecondLookUp2.Enabled = enabled
            LookUpEditor.Enabled = enabled
            EighthTextEdit.Enabled = enabled
            _group1.Enabled = enabled
            ThirdButton.Enabled = enabled
            _group2.Enabled = enabled
        Catch
        End Try
    End Sub

#End Region

End Class
