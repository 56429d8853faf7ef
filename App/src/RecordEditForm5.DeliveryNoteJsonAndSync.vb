' Moves delivery-note settings between editor controls and a JSON string held in NotesMemo, and
' turns the grid's changed rows into a list of SQL scripts in Items09. LoadFormFromJson reads
' NotesMemo into the controls and SaveFormToJson writes the controls back, so NotesMemo is the
' state the two share. SyncGridRows walks every data row of MainGridView, adds scripts for new or
' modified rows, attaches note rows to TableLoader.DetailNotesTable, and appends deletes for
' _pendingItems last. Each routine catches its errors and shows them instead of raising them.
Imports Newtonsoft.Json

Partial Public NotInheritable Class RecordEditForm5
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub LoadFormFromJson()
        Try
            Dim fggObject = JsonConvert.DeserializeObject(Of InvoiceModels.DeliveryNote2)(NotesMemo.Text)
            If fggObject IsNot Nothing Then
                ' dispatchDate is read through .Value, so JSON without a date throws here; the
                ' catch shows the alert and the later controls keep their previous values.
                StartDateEdit.DateTime = fggObject.dispatchDate.Value
                StartTimeEdit.EditValue = fggObject.dispatchTime
                FilterTextEdit.EditValue = fggObject.otherMovePurposeTitle
                ThemeLookUp.EditValue = fggObject.reverseDeliveryNotePurpose
                LanguageLookUp.EditValue = fggObject.receivingNotePurpose
                SearchTextEdit.EditValue = fggObject.otherReceivingNotePurposeTitle
                LoggingCheck.Checked = fggObject.nonObligatedRecipient
                TrackingCheck.Checked = fggObject.withoutDigitalTransportTracking

            End If

        Catch ex As Exception
            ' The alert stays for 10000 ms, with the exception text appended to the translated
            ' message.
            GridHelper.ShowTimedAlert(TranslationModule.Translate("ERR00012210") + ex.Message.ToString, 10000)

        End Try
    End Sub

    Private Sub SaveFormToJson()
        Try
            Dim fggObject As InvoiceModels.DeliveryNote2 = New InvoiceModels.DeliveryNote2
            fggObject.dispatchDate = StartDateEdit.DateTime
            ' CDate throws on an empty or non-date time value, which ends the save in the catch
            ' and leaves NotesMemo unchanged.
            fggObject.dispatchTime = CDate(StartTimeEdit.EditValue)
            fggObject.otherMovePurposeTitle = FilterTextEdit.Text
            ' When a lookup fails validation, its property keeps the default of the new
            ' DeliveryNote2 instead of being set.
            If GridHelper.ValidateLookUpEdit(ThemeLookUp, String.Empty, False, False) Then fggObject.reverseDeliveryNotePurpose = CInt(ThemeLookUp.EditValue)
            If GridHelper.ValidateLookUpEdit(LanguageLookUp, String.Empty, False, False) Then fggObject.receivingNotePurpose = CInt(LanguageLookUp.EditValue)
            fggObject.otherReceivingNotePurposeTitle = SearchTextEdit.Text
            fggObject.nonObligatedRecipient = LoggingCheck.Checked
            fggObject.withoutDigitalTransportTracking = TrackingCheck.Checked
            ' The memo text is replaced with a freshly built object, so any DeliveryNote2 field
            ' not set above is written with its default.
            NotesMemo.Text = JsonConvert.SerializeObject(fggObject)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(TranslationModule.Translate("ERR00012211") + ex.Message.ToString, 10000)

        End Try
    End Sub

    Private Async Function RunValidationAsync() As Task(Of Boolean)

        Return Await Task.Run(Function()
                                  Try

                                      Return True
                                  Catch ex As Exception
                                      Return False
                                  End Try

                              End Function)


    End Function

    Private Sub SyncGridRows(
        ByVal ycRisettaDettaglio As Boolean)

        Try

            Dim Count As Integer, i As Integer
            Dim ycTesto As String, ycIndiceRiga As Integer

            ' True discards the scripts and detail notes built earlier, while False appends the
            ' new scripts after them; Numbers3 is rebuilt on every call.
            Count = MainGridView.DataRowCount
            If ycRisettaDettaglio Then
                Items09.Clear()
                TableLoader.DetailNotesTable.Clear()
            End If
            Numbers3.Clear()
            For i = 0 To Count - 1

                _currentRow = MainGridView.GetDataRow(i)

                ' Constraint IDs are gathered from every row, changed or not, but only while
                ' Numbers2 has entries, and IDs of zero or less are skipped.
                If Numbers2.Count > 0 Then
                    Number24 = AppHelper.ToInt32Safe(MainGridView.GetRowCellValue(i, "ID_DOCUMENTO_SCHEDULE_CONSTRAINT"))
                    If Number24 > 0 Then
                        Numbers3.Add(Number24)
                    End If
                End If

                ' A row counts as dirty when its state is anything but Unchanged, or when the
                ' whole record is new, which makes every row dirty.
                If _currentRow.RowState <> DataRowState.Unchanged Or _isNewRecord2 Then

                    ycIndiceRiga = AppHelper.ToInt32Safe(MainGridView.GetRowCellValue(i, MainGridView.Columns.ColumnByFieldName(Text16)))

                    ' A key of 0 takes this path like an added row, so a modified row with an
                    ' empty key cell never reaches the modified branch.
                    If (_currentRow.RowState = DataRowState.Added Or _isNewRecord2 Or ycIndiceRiga = 0) Then

                        GridHelper.GetRowValuesByFields(MainGridView, i, Items08, Items05)

                        Items09.Add(GridHelper.BuildUpdateScript(MainGridView, Text11, Text16, Record02, Items08, Items05, Items10, Items11, False))

                        ' Summary notes are added only for a new record whose first CodeChars
                        ' entry is "CZ", one note per matching fixed-component row.
                        If FormLauncher.CodeChars(0) = "CZ" And _isNewRecord2 Then
                            For Each fggDr As DataRow In TableLoader.FixedComponentsTable.Rows
                                If fggDr("ID_DISTINTA_BASE_FIXED_COMPONENT") = _currentRow("ID_DISTINTA_BASE_FIXED_COMPONENT") Then
                                    ycTesto = "Componente principale " + fggDr("NomeCodice").ToString + " Q.tà O.F.= "

                                    ' A computed quantity of 0 writes "Da C.F." in place of a
                                    ' number.
                                    If fggDr("QuantitaCalc") = 0 Then

                                        ycTesto += "Da C.F."

                                    Else
                                        ycTesto += fggDr("QuantitaCalc").ToString

                                    End If

                                    ycTesto = ycTesto + " sede destino " + AppHelper.NormalizeDecimalPoint(CStr(fggDr("RagSocDest"))) + "."

                                    Dim fggNewDR As DataRow = TableLoader.DetailNotesTable.NewRow()

                                    ' Links the note to the script just added. After the third
                                    ' script, Items09.Count - 1 is 2, and when the lists were not
                                    ' reset this index also counts the older scripts.
                                    fggNewDR("ID_DOCUMENTO_DESTINAZIONE") = Items09.Count - 1

                                    fggNewDR("TESTO_SCHEDA") = ycTesto

                                    TableLoader.DetailNotesTable.Rows.Add(fggNewDR)

                                End If
                            Next
                        End If
                    ElseIf _currentRow.RowState = DataRowState.Modified And Not _isNewRecord2 And ycIndiceRiga > 0 Then

                        ' Items06 is filled for the row keyed by ycIndiceRiga before the current
                        ' grid values are read, and BuildInsertScript then receives both.
                        DataAccess2.FillListFromReader(Items06, Text12, Items08, Text16, ycIndiceRiga, String.Empty, 10)

                        GridHelper.GetRowValuesByFields(MainGridView, i, Items08, Items05)

                        Items09.Add(GridHelper.BuildInsertScript(MainGridView, Text11, Text16, ycIndiceRiga, Record02, Items08, Items06, Items05, False))


                    End If
                End If
            Next

            For i = 0 To _pendingItems.Count - 1
                ' One delete is added per _pendingItems entry, after all row scripts, matching
                ' Text16 against that value in table Text11.
                Items09.Add("DELETE FROM " + Text11 + " WHERE " + Text16 + "=" + _pendingItems(i))
            Next

        Catch ex As Exception
            ' Any failure stops the walk, but the scripts already added stay in Items09.
            DevExpress.XtraEditors.XtraMessageBox.Show("Errore Opera: " + ex.Message.ToString, TranslationModule.Translate("ERR00012191"),
                                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
