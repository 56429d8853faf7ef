' Builds per-order quantity summaries for the rebuild form and keeps its filter and picker
' controls in step with the user's choices. siparisDefolt runs up to two passes of the same
' aggregation, one over the primary tables and one over the secondary tables. Each pass looks up
' every detail row's order header, adds its rounded Miktar into a mapping row keyed by expense
' name and order, and adds it to a running total per expense name. The EditValueChanged handlers
' count the comma-separated selections of each check combo and write that count into a label.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class DataRebuildForm
    Inherits XtraForm

    ''' <summary>
    ''' siparisDefolt looks header rows up by (SiparisSeriNo, SiparisNo, KartAd), so the primary key
    ''' must have those columns in that order.
    ''' </summary>
    Private _headerTable As DataTable
    ''' <summary>
    ''' Rows driving the primary pass; each needs KartAd, MasrefAd, SiparisSeriNo, SiparisNo and a
    ''' numeric Miktar.
    ''' </summary>
    Private _detailTable As DataTable
    ''' <summary>
    ''' Searched by MasrefAd alone, so its primary key must be that single column; ToplamSipFatMik
    ''' accumulates here.
    ''' </summary>
    Private _secondaryCodeTable As DataTable
    Private _secondaryHeaderTable As DataTable
    Private _secondaryDetailTable As DataTable
    ''' <summary>
    ''' Searched by the four-part key (MasrefAd, SiparisSeriNo, SiparisNo, KartAd), in that order.
    ''' </summary>
    Private _secondaryMappingTable As DataTable
    ''' <summary>
    ''' Messages are appended across calls; nothing in this file clears it.
    ''' </summary>
    Private _errorText As String

#Region "Sipariş Bilgilerini Siparişten ve Modülden Getir"

    ''' <summary>
    ''' Returns True once the enabled passes finish and False on the first invalid row or on any
    ''' exception. Rows aggregated before a failure stay in the tables.
    ''' </summary>
    Public Function siparisDefolt() As Boolean

        Try

            ' The wait form opens before any check, and the Finally block closes it on every exit,
            ' including each early Return.
            SplashScreenManager.ShowForm(Nothing, GetType(WaitForm), True, True, False)

            ' This counter numbers only newly created mapping rows and is shared by both passes.
            ' For example, after 4 primary rows the first secondary row gets 5.
            Dim satirSayac As Integer = 0

            ' Without _gateTable nothing is aggregated and the method returns False.
            If _gateTable Is Nothing Then GridHelper.ShowTimedAlert(TranslationModule.Translate("9649b6a7-441c-4f31-a3cd-3a8644f2a31a"), 10000) : Return False

            If IncludeDetailsCheck.Checked Then

                ' If any of the four tables is missing, an alert is shown and the totals pass
                ' still runs, so the method can return True without aggregating details.
                If _headerTable IsNot Nothing And _mappingTable IsNot Nothing And _detailTable IsNot Nothing And _codeTable IsNot Nothing Then

                    LoadProgressBar.Properties.Step = 1 : LoadProgressBar.Properties.PercentView = True : LoadProgressBar.Properties.Maximum = _detailTable.Rows.Count : LoadProgressBar.Properties.Minimum = 0 : LoadProgressBar.EditValue = 0

                    For Each drow As System.Data.DataRow In _detailTable.Rows

                        ' PerformStep runs before the row is handled, so for the third of ten rows
                        ' the caption is formatted with 3 and 10.
                        LoadProgressBar.PerformStep() : LoadProgressBar.Update() : ProgressCaptionLabel.Text = String.Format(TranslationModule.Translate("63593e36-6cca-4a6e-962a-404af7db609d"), LoadProgressBar.EditValue, LoadProgressBar.Properties.Maximum)

                        ' A row without KartAd stops the whole run, because its lookup key would
                        ' be incomplete.
                        If AppHelper.IsNullOrEmptyValue(drow("KartAd")) = True Then _errorText += "db05816d-8c31-4bfa-9059-0fb1411c81cd" & drow("MasrefAd") : Return False

                        Dim Ara() = (New Object() {drow("SiparisSeriNo"), drow("SiparisNo"), drow("KartAd")})

                        Dim _RowSelect As System.Data.DataRow

                        Dim _RowInsert As System.Data.DataRow

                        ' Rows.Find throws if the table has no primary key, and that exception
                        ' lands in the Catch block.
                        _RowSelect = _headerTable.Rows.Find(Ara)

                        If _RowSelect Is Nothing Then _errorText += String.Format(TranslationModule.Translate("dac06c3e-838f-4fe7-bea9-68e2c1e6eab8"), drow("MasrefKodu"), drow("Depo"), drow("KartAdi"), drow("SiparisSeriNo")) : Return False

                        ' The header must carry an order quantity or an invoice quantity.
                        ' Otherwise the run stops.
                        If AppHelper.IsNullOrEmptyValue(_RowSelect("SiparisMiktar")) = True And AppHelper.IsNullOrEmptyValue(_RowSelect("FaturaMiktar")) = True Then _errorText += String.Format(TranslationModule.Translate("13605025-3ba3-4a44-ba5a-2b6eab38942d"), drow("MasrefKodu"), drow("KartAdi"), drow("SiparisSeriNo")) : Return False

                        Dim Ara2() = (New Object() {drow("MasrefAd"), drow("SiparisSeriNo"), drow("SiparisNo"), drow("KartAd")})

                        _RowInsert = _mappingTable.Rows.Find(Ara2)

                        If _RowInsert Is Nothing Then

                            _RowInsert = _mappingTable.NewRow()

                            satirSayac += 1

                            ' New mapping rows take the next counter value in this column.
                            _RowInsert("3b25a8e5-14d9-4b4c-87b4-86a7bcc2a6ec") = satirSayac

                            _RowInsert("MasrefAd") = drow("MasrefAd")
                            _RowInsert("SiparisSeriNo") = drow("SiparisSeriNo")
                            _RowInsert("SiparisNo") = drow("SiparisNo")
                            _RowInsert("5813fcfb-bbf0-421f-8ef2-c861885ac03f") = drow("KartAd")
                            _RowInsert("SiparisMiktar") = _RowSelect("SiparisMiktar")
                            _RowInsert("FaturaMiktar") = _RowSelect("FaturaMiktar")

                            ' The header quantity is copied only to mark which column applies. A
                            ' non-empty value is replaced by Miktar rounded to five places away
                            ' from zero, so 2.123455 becomes 2.12346, and an empty one stays
                            ' empty.
                            If AppHelper.IsNullOrEmptyValue(_RowInsert("SiparisMiktar")) = False Then _RowInsert("SiparisMiktar") = Math.Round(drow("Miktar"), 5, MidpointRounding.AwayFromZero)

                            If AppHelper.IsNullOrEmptyValue(_RowInsert("FaturaMiktar")) = False Then _RowInsert("FaturaMiktar") = Math.Round(drow("Miktar"), 5, MidpointRounding.AwayFromZero)

                            _mappingTable.Rows.Add(_RowInsert)

                        Else

                            ' A repeated key adds to the existing row. For example, 2.12346 plus a
                            ' Miktar of 1 gives 3.12346. Columns that were empty when the row was
                            ' created stay empty.
                            If AppHelper.IsNullOrEmptyValue(_RowInsert("SiparisMiktar")) = False Then

                                _RowInsert.BeginEdit() : _RowInsert("SiparisMiktar") += Math.Round(drow("Miktar"), 5, MidpointRounding.AwayFromZero) : _RowInsert.EndEdit()

                            End If

                            If AppHelper.IsNullOrEmptyValue(_RowInsert("FaturaMiktar")) = False Then

                                _RowInsert.BeginEdit() : _RowInsert("FaturaMiktar") += Math.Round(drow("Miktar"), 5, MidpointRounding.AwayFromZero) : _RowInsert.EndEdit()

                            End If

                        End If

                        ' The total is kept per MasrefAd across all orders, so two orders with the
                        ' same expense name add into one row.
                        Dim _RowUpdate = _codeTable.Rows.Find(drow("MasrefAd"))

                        ' An expense name missing from the code table stops the run after the
                        ' mapping row has already been updated.
                        If _RowUpdate Is Nothing Then _errorText += TranslationModule.Translate("98c1b7d2-3b59-4a09-a025-14b7046e44a5") & drow("MasrefAd") : Return False

                        ' ToplamSipFatMik must already hold a number, since each rounded Miktar is
                        ' added to it.
                        _RowUpdate.BeginEdit() : _RowUpdate("ToplamSipFatMik") = _RowUpdate("ToplamSipFatMik") + Math.Round(drow("Miktar"), 5, MidpointRounding.AwayFromZero) : _RowUpdate.EndEdit()

                        ' Lets the progress bar and caption repaint between rows.
                        Application.DoEvents()

                    Next

                Else

                    GridHelper.ShowTimedAlert(TranslationModule.Translate("e8ae2acf-17f6-4caa-8d0b-87c167a3ce7d"), 10000)

                End If

            End If


            ' The totals pass repeats the detail pass on the secondary tables and keeps its own
            ' row counter continuing from the first pass.
            If IncludeTotalsCheck.Checked Then

                ' Step and PercentView are set even when the secondary tables are missing. Maximum
                ' and EditValue are reset only inside the check.
                LoadProgressBar.Properties.Step = 1 : LoadProgressBar.Properties.PercentView = True

                If _secondaryHeaderTable IsNot Nothing And _secondaryMappingTable IsNot Nothing And _secondaryDetailTable IsNot Nothing And _secondaryCodeTable IsNot Nothing Then

                    LoadProgressBar.Properties.Maximum = _secondaryDetailTable.Rows.Count : LoadProgressBar.Properties.Minimum = 0 : LoadProgressBar.EditValue = 0

                    For Each drow2 As System.Data.DataRow In _secondaryDetailTable.Rows

                        ' In this pass, messages are also pumped before the caption is updated.
                        LoadProgressBar.PerformStep() : LoadProgressBar.Update() : Application.DoEvents() : ProgressCaptionLabel.Text = String.Format(TranslationModule.Translate("63593e36-6cca-4a6e-962a-404af7db609d"), LoadProgressBar.EditValue, LoadProgressBar.Properties.Maximum)

                        ' Same rule as the primary pass: a missing KartAd ends the run.
                        If AppHelper.IsNullOrEmptyValue(drow2("KartAd")) = True Then _errorText += "db05816d-8c31-4bfa-9059-0fb1411c81cd" & drow2("MasrefAd") : Return False

                        Dim Ara() = (New Object() {drow2("SiparisSeriNo"), drow2("SiparisNo"), drow2("KartAd")})

                        Dim _RowSelect As System.Data.DataRow

                        Dim _RowInsert As System.Data.DataRow

                        _RowSelect = _secondaryHeaderTable.Rows.Find(Ara)

                        If _RowSelect Is Nothing Then _errorText += String.Format(TranslationModule.Translate("dac06c3e-838f-4fe7-bea9-68e2c1e6eab8"), drow2("MasrefKodu"), drow2("Depo"), drow2("KartAdi"), drow2("SiparisSeriNo")) : Return False

                        If AppHelper.IsNullOrEmptyValue(_RowSelect("SiparisMiktar")) = True And AppHelper.IsNullOrEmptyValue(_RowSelect("FaturaMiktar")) = True Then _errorText += String.Format(TranslationModule.Translate("13605025-3ba3-4a44-ba5a-2b6eab38942d"), drow2("MasrefKodu"), drow2("KartAdi"), drow2("SiparisSeriNo")) : Return False

                        Dim Ara2() = (New Object() {drow2("MasrefAd"), drow2("SiparisSeriNo"), drow2("SiparisNo"), drow2("KartAd")})

                        ' The secondary mapping table is keyed like the primary one, by expense
                        ' name plus order key.
                        _RowInsert = _secondaryMappingTable.Rows.Find(Ara2)

                        If _RowInsert Is Nothing Then

                            _RowInsert = _secondaryMappingTable.NewRow()

                            satirSayac += 1

                            _RowInsert("3b25a8e5-14d9-4b4c-87b4-86a7bcc2a6ec") = satirSayac

                            _RowInsert("MasrefAd") = drow2("MasrefAd")
                            _RowInsert("SiparisSeriNo") = drow2("SiparisSeriNo")
                            _RowInsert("SiparisNo") = drow2("SiparisNo")
                            _RowInsert("5813fcfb-bbf0-421f-8ef2-c861885ac03f") = drow2("KartAd")
                            _RowInsert("SiparisMiktar") = _RowSelect("SiparisMiktar")
                            _RowInsert("FaturaMiktar") = _RowSelect("FaturaMiktar")

                            ' As in the primary pass, the copied header quantity only decides
                            ' which column gets the rounded Miktar.
                            If AppHelper.IsNullOrEmptyValue(_RowInsert("SiparisMiktar")) = False Then _RowInsert("SiparisMiktar") = Math.Round(drow2("Miktar"), 5, MidpointRounding.AwayFromZero)

                            If AppHelper.IsNullOrEmptyValue(_RowInsert("FaturaMiktar")) = False Then _RowInsert("FaturaMiktar") = Math.Round(drow2("Miktar"), 5, MidpointRounding.AwayFromZero)

                            _secondaryMappingTable.Rows.Add(_RowInsert)

                        Else

                            If AppHelper.IsNullOrEmptyValue(_RowInsert("SiparisMiktar")) = False Then

                                _RowInsert.BeginEdit() : _RowInsert("SiparisMiktar") += Math.Round(drow2("Miktar"), 5, MidpointRounding.AwayFromZero) : _RowInsert.EndEdit()

                            End If

                            If AppHelper.IsNullOrEmptyValue(_RowInsert("FaturaMiktar")) = False Then

                                _RowInsert.BeginEdit() : _RowInsert("FaturaMiktar") += Math.Round(drow2("Miktar"), 5, MidpointRounding.AwayFromZero) : _RowInsert.EndEdit()

                            End If

                        End If

                        ' The secondary per-expense total is kept apart from the primary one.
                        Dim _RowUpdate = _secondaryCodeTable.Rows.Find(drow2("MasrefAd"))

                        If _RowUpdate Is Nothing Then _errorText += TranslationModule.Translate("98c1b7d2-3b59-4a09-a025-14b7046e44a5") & drow2("MasrefAd") : Return False

                        _RowUpdate.BeginEdit() : _RowUpdate("ToplamSipFatMik") = _RowUpdate("ToplamSipFatMik") + Math.Round(drow2("Miktar"), 5, MidpointRounding.AwayFromZero) : _RowUpdate.EndEdit()

                        Application.DoEvents()

                    Next

                Else

                    GridHelper.ShowTimedAlert(TranslationModule.Translate("3d742d66-d545-4e51-babb-817bded10fea"), 10000)

                End If

            End If

            ' Reached when both sections are done, skipped, or replaced by their missing-table
            ' alerts.
            siparisDefolt = True

        Catch ex As Exception

            ' On an exception, the collected _errorText goes into NotesMemo, the exception message
            ' is shown for ten seconds, and the result is False.
            NotesMemo.Text = _errorText : GridHelper.ShowTimedAlert(ex.Message.ToString, 10000) : siparisDefolt = False

        Finally

            SplashScreenManager.CloseForm(False)

        End Try

    End Function

#End Region

#Region "Ürün Çoklu Seçim Donguler"

    Private Sub SummaryTextEdit_Browse(ByVal sender As Object, ByVal e As EventArgs)

        ' The text box receives whatever path the save-file browser returns, seeded with its
        ' current text.
        SummaryTextEdit.Text = AppHelper.BrowseForSaveFile("5e42a772-c8ef-41cf-a46e-eae82a33d64b", SummaryTextEdit.Text)

    End Sub

#End Region

#Region "Tedarikci Sec"

    Private Sub SecilenTedarikci(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' AppendMissingLines is given a string from CallerVerifier and three entries. A True
            ' result shows a warning notice, any other result shows a timed alert, and exceptions
            ' are ignored.
            If AppHelper.AppendMissingLines(CallerVerifier.GetString2(-1143720838), New List(Of String)(New String() {"ab41a46a-820d-4b99-b12b-486236a2acb9", "90ef902b-f3d5-43fc-8f67-bfbff4c82114", "e8ac26bf-8a29-4ab3-9ced-17674f3e65ab"}), "3b7aa285-7463-4225-b0b0-ef23dd7db31c") Then GridHelper.ShowWarningNotice("6fd8752b-6335-4b30-9c14-182ed2cc225b") Else GridHelper.ShowTimedAlert("8de3b75b-5c91-461f-8302-f0aba1bafadf", 10000)
        Catch

        End Try
    End Sub

#End Region

#Region "Fiyatlandırma View Clik's"

    Private Sub e_FiyatlandirmaFatar_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The picker is 1024 by 728 and is bound to ProductCheckCombo, so selections made in it
        ' reach that combo and trigger its EditValueChanged handler.
        Dim ekranForm As New RowPickerForm2(String.Empty, 1024, 728, String.Empty, ProductCheckCombo, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, Nothing)
        AddOwnedForm(ekranForm)
        ' ShowDialog blocks until the picker closes, after which it is disposed explicitly because
        ' modal forms are not disposed on close.
        ekranForm.ShowDialog()
        ekranForm.Dispose()
    End Sub


#End Region

#Region "ListParam"

    ''' <summary>
    ''' Each handler in this region counts the checked items of one combo and shows the count in a
    ''' label. Exceptions are swallowed so a bad value never interrupts editing.
    ''' </summary>
    Private Sub ProductCheckCombo_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ProductCheckCombo.EditValueChanged
        Try
            Dim Uzunluk As Integer
            If ProductCheckCombo.EditValue = String.Empty Then
                Uzunluk = 0
            Else
                ' Checked items are stored comma-separated, so "a,b,c" counts as 3. An empty value
                ' counts as 0.
                Uzunluk = (ProductCheckCombo.EditValue).ToString.Split(",").Length
            End If
            ' Only this handler stores the count in _lastOtherItemCount and refreshes the combo's
            ' displayed value.
            _lastOtherItemCount = Uzunluk : ResetLabel.Text = String.Format("97ad0486-4421-4fe4-8706-4e0b30d33d51", TranslationModule.Translate("29500b01-351b-4a2c-881d-0a00d531deb5"), Uzunluk) : ProductCheckCombo.RefreshEditValue()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub StatusCheckCombo_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles StatusCheckCombo.EditValueChanged
        Try
            ' This handler and the ones after it use Short, so counts above 32767 would overflow
            ' and be swallowed by the Catch.
            Dim Uzunluk As Short
            If StatusCheckCombo.EditValue = String.Empty Then
                Uzunluk = 0
            Else
                ' The count is split the same way as in the product handler.
                Uzunluk = (StatusCheckCombo.EditValue).ToString.Split(",").Length
            End If
            ' StatusCheckCombo's count is shown in ProductLabel.
            ProductLabel.Text = String.Format("97ad0486-4421-4fe4-8706-4e0b30d33d51", TranslationModule.Translate("aaf9c88a-a7d6-416f-8bb5-f03f02805e15"), Uzunluk)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub RegionCheckCombo_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RegionCheckCombo.EditValueChanged
        Try
            Dim Uzunluk As Short
            If RegionCheckCombo.EditValue = String.Empty Then
                Uzunluk = 0
            Else
                Uzunluk = (RegionCheckCombo.EditValue).ToString.Split(",").Length
            End If
            ' RegionCheckCombo's count is shown in NotesLabel.
            NotesLabel.Text = String.Format("97ad0486-4421-4fe4-8706-4e0b30d33d51", TranslationModule.Translate("e603d540-bd59-4e18-a685-503964ecc7d1"), Uzunluk)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub GroupCheckCombo_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles GroupCheckCombo.EditValueChanged
        Try
            Dim Uzunluk As Short
            If GroupCheckCombo.EditValue = String.Empty Then
                Uzunluk = 0
            Else
                Uzunluk = (GroupCheckCombo.EditValue).ToString.Split(",").Length
            End If
            ' GroupCheckCombo's count is shown in RegionLabel.
            RegionLabel.Text = String.Format("97ad0486-4421-4fe4-8706-4e0b30d33d51", TranslationModule.Translate("ecd42461-7afe-41cd-af20-abe52169de0d"), Uzunluk)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PrimaryCheckCombo_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PrimaryCheckCombo.EditValueChanged
        Try
            Dim Uzunluk As Short
            If PrimaryCheckCombo.EditValue = String.Empty Then
                Uzunluk = 0
            Else
                Uzunluk = (PrimaryCheckCombo.EditValue).ToString.Split(",").Length
            End If
            ' PrimaryCheckCombo's count is shown in MainLabel.
            MainLabel.Text = String.Format("97ad0486-4421-4fe4-8706-4e0b30d33d51", TranslationModule.Translate("ea179295-2fe5-41d4-8b54-882de76815df"), Uzunluk)
        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
