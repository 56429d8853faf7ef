' Event handlers for a record edit form whose grid view _gridView2 sits inside _grid1. Most
' handlers only set the shared _isDirty flag when an editor changes. The rest work on the focused
' grid row or the form's editors: they block closing while the focused row's "Telefon" cell is
' positive, open linked windows from row values, recolour cells, and split an amount across rows
' in proportion to each row's "Menge". SaveRecord2 gathers editor values into an ordered list plus
' every row's "Sendung" value, hands both to FormLauncher.OpenListWindow and then closes the form,
' so the close guard also runs at the end of a save. _recordId and _isLocked gate the detail-form
' and save actions.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class RecordEditForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Cancels closing while the focused row's "Telefon" cell holds a value greater than zero. For
    ''' example, 3 keeps the form open, while 0 or a negative value lets it close. The comparison on
    ''' an Object is late-bound, so a missing column, no focused row or a non-numeric value throws,
    ''' the exception is swallowed, and the form closes normally.
    ''' </summary>
    Private Sub GuardAllocatedCellEdit(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.FormClosing
        Try
            Dim gcol As GridColumn = Nothing
            gcol = _gridView2.Columns.ColumnByFieldName("Telefon")

            If Not _gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, gcol) Is DBNull.Value Then
                If _gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, gcol) > 0 Then
                    e.Cancel = True
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' CheckState is converted to Boolean, so Unchecked hides the column, while both Checked and
    ''' Indeterminate show it.
    ''' </summary>
    Private Sub ToggleColumnVisibility(sender As Object, e As EventArgs) Handles FirstCheckBox.CheckStateChanged
        _gridView2.Columns("Spalte_Übersetzungskontrolle_UA").Visible = firstCheckBox.CheckState
    End Sub

    ''' <summary>
    ''' The window's title, opacity and border are set after ShowCustomization has opened it, so the
    ''' styling applies to the window the user just received; unchecking closes it again.
    ''' </summary>
    Private Sub ToggleCustomizationForm(sender As Object, e As EventArgs) Handles SecondCheckBox.CheckedChanged
        If secondCheckBox.Checked Then
            _gridView2.ShowCustomization()

            With _gridView2.CustomizationForm
                .Text = Translate("Auftragseigenschaften")
                .Opacity = 0.9
                .FormBorderStyle = FormBorderStyle.FixedDialog
            End With


        Else
            _gridView2.HideCustomization()

        End If
    End Sub


    ''' <summary>
    ''' Does nothing when raised; the empty Try block has nothing to catch.
    ''' </summary>
    Private Sub HandleNoOpEvent(sender As Object, e As EventArgs)
        Try
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Like every MarkDirtyOnEdit handler below, it carries no Handles clause, so it only takes
    ''' effect once it is subscribed with AddHandler.
    ''' </summary>
    Private Sub MarkDirtyOnEdit01(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnEdit02(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnEdit03(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub


    ''' <summary>
    ''' A record must exist first: with _recordId still 0, a warning appears and nothing opens. When
    ''' FormLauncher.ActivateOwnedForm returns False, a new RecordGridForm19 is built with the
    ''' record id as its last argument, registered as an owned form of this one, and shown.
    ''' </summary>
    Private Sub OpenNewDetailForm(sender As Object, e As ItemClickEventArgs)
        Try
            If _recordId = 0 Then
                XtraMessageBox.Show(Translate("Bitte legen Sie zuerst ein neues Abonnement an."), Translate("Eingabe unvollständig"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            If FormLauncher.ActivateOwnedForm(Me, "Kundenreklamation") = False Then
                Dim X As New RecordGridForm19("NewRep", "Sendung", Translate("Weitere Reparatur suchen"), "360,502,3056", True, True, True, Nothing, CStr(_recordId))
                Me.AddOwnedForm(X)
                X.Show()

            End If

        Catch ex As Exception
        Finally

        End Try

    End Sub

    Private Sub MarkDirtyOnEdit04(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub


    ''' <summary>
    ''' Splits the amount in baseAmountItem across the data rows: each row's "Aufschlag" becomes
    ''' amount × row "Menge" / total in sixthTextBox. A zero total stops the method before the loop,
    ''' which keeps the division from ever seeing zero.
    ''' </summary>
    Private Sub DistributeAmountAcrossRows()
        Try
            Dim bemessungswert As Decimal = AppHelper.ParseDecimalWithSeparators(CStr(baseAmountItem.EditValue))
            If AppHelper.ParseDecimalWithSeparators(CStr(sixthTextBox.EditValue)) = 0 Then
                GridHelper.ShowTimedAlert(Translate("Bitte geben Sie den Summenbetrag ein."), 10000)
                Exit Sub
            End If
            ' Grid redrawing is suspended for the loop; EndUpdate sits in Finally, so painting
            ' resumes even if a row throws midway.
            _grid1.BeginUpdate()
            Dim ia As Integer
            Dim ra As Decimal
            For ia = 0 To _gridView2.DataRowCount - 1
                If _gridView2.IsGroupRow(ia) = False Then
                    ' Focus moves to each row in turn, so after the loop it rests on the last data
                    ' row.
                    _gridView2.FocusedRowHandle = ia
                    ' "Menge" is rounded to 8 places and the total is re-parsed for every row. For
                    ' example, amount 100, total 10 and Menge 2.5 give 100 × 2.5 / 10 = 25.
                    ra = bemessungswert * AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(ia, _gridView2.Columns("Menge")), 8) / AppHelper.ParseDecimalWithSeparators(CStr(sixthTextBox.EditValue))
                    _gridView2.SetRowCellValue(ia, _gridView2.Columns("Aufschlag"), ra)
                End If
            Next

        Catch ex As Exception

        Finally
            _grid1.EndUpdate()
        End Try
    End Sub


    Private Sub OnDistributeClicked(sender As Object, e As EventArgs)
        DistributeAmountAcrossRows()

    End Sub

    ''' <summary>
    ''' Only when eighthTextEdit is positive does the surcharge become fourthTextBox minus
    ''' eighthTextEdit (120 − 100 = 20), after which the totals are recalculated. Convert.ToDecimal
    ''' parses Text with the current culture; if parsing fails, the exception is swallowed and the
    ''' surcharge stays unchanged.
    ''' </summary>
    Private Sub ApplyRemainingDifference(sender As Object, e As EventArgs)
        Try
            If eighthTextEdit.EditValue > 0 Then
                surchargeEdit.EditValue = Convert.ToDecimal(fourthTextBox.Text) - Convert.ToDecimal(eighthTextEdit.Text)
                RecalculateTotals2()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Both export buttons pass "Preis" as the first argument; the second argument only shows up in
    ''' the failure message.
    ''' </summary>
    Private Sub ExportFirstReport(sender As Object, e As EventArgs)
        ExportReport("Preis", "Brutto")
    End Sub

    Private Sub ExportSecondReport(sender As Object, e As EventArgs)
        ExportReport("Preis", "Netto")

    End Sub

    ''' <summary>
    ''' Writes a JSON-like text into the shared DataAccess.ControlTypeName, which OpenLinkedRecord
    ''' also overwrites. With preis "Preis" and _recordId 42, the text is {"Kundenarr":
    ''' "Preis","Best":"42","Lieferant": "Preis"}. That text goes through
    ''' DataAccess2.ConcatenateColumn; a non-empty result is wrapped with a header prefix and a
    ''' suffix and shown in the report viewer. An empty result shows a warning naming bruttonetto
    ''' instead.
    ''' </summary>
    Private Sub ExportReport(ByVal preis As String, ByVal bruttonetto As String)
        Try

            DataAccess.ControlTypeName = "{""Kundenarr"": """ & preis & """,""Best"":""" & CStr(_recordId) & """," & """Lieferant"": """ & preis & """" & "}"
            Dim sql As String = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, "<ENCRYPTION_KEY>", False)
            If sql.Length > 0 Then
                sql = "!uber()Uberschrift(QR Code scannen)" & sql & "[QR_SUFFIX]"
                FormLauncher.OpenReportViewer2(Me, String.Empty, "QR-Code scannen", sql)

            Else
                XtraMessageBox.Show(String.Format(Translate("Der QR-Code konnte nicht generiert werden, da sich das Feld {0} nicht in der Grid befindet."), bruttonetto),
                                Translate("Eingabe unvollständig"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
        End Try


    End Sub


    ''' <summary>
    ''' Runs for every painted cell, but acts only on the "Spalte_Übersetzung" column. A cell whose
    ''' display text contains the translated phrase gets a two-colour blue background; all other
    ''' cells keep their default look.
    ''' </summary>
    Private Sub HighlightMatchingCells(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles _gridView2.RowCellStyle
        Try
            If e.Column.FieldName = "Spalte_Übersetzung" Then
                Dim View As GridView = CType(sender, GridView)
                Dim kostentext As String = View.GetRowCellDisplayText(e.RowHandle, View.Columns("Spalte_Übersetzung"))
                If kostentext.Contains(Translate("Übersetzung funktioniert")) Then
                    e.Appearance.BackColor = Color.DeepSkyBlue
                    e.Appearance.BackColor2 = Color.LightCyan
                End If
            End If
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Reads the integer between the first and the last "{" in the focused row's
    ''' "Spalte_Übersetzung" text and opens that grid window. For example, "abc{17{x" gives start 3
    ''' and end 6, so Substring(4, 2) = "17" and id 17. With fewer than two "{", the length becomes
    ''' −1, Substring throws, the exception is swallowed, and nothing opens.
    ''' </summary>
    Private Sub OpenLinkedRecord(sender As Object, e As EventArgs)
        Try
            If _gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns("Spalte_Übersetzung")) Is DBNull.Value = False Then
                DataAccess.ControlTypeName = CStr(_gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns("Spalte_Übersetzung")))

                Dim start As Integer = DataAccess.ControlTypeName.IndexOf("{")
                Dim ende As Integer = DataAccess.ControlTypeName.LastIndexOf("{")
                FormLauncher.OpenGridWindow(Me, CInt(DataAccess.ControlTypeName.Substring(start + 1, (ende - start) - 1)), Nothing, String.Empty, Nothing, True, Nothing)
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' The focused row's "Telefon" value, cast to Integer, is the id passed to OpenGridSearch
    ''' together with this grid and view. A null cell opens nothing, and a non-numeric value fails
    ''' silently.
    ''' </summary>
    Private Sub OpenDetailsForRow(sender As Object, e As EventArgs)
        Try
            If _gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns("Telefon")) Is DBNull.Value = False Then
                FormLauncher.OpenGridSearch(Me, CInt(_gridView2.GetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns("Telefon"))), _grid1, String.Empty, Nothing, False, Nothing, _gridView2, Nothing, Nothing)
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' The preview opens only when ValidateSearchLookUpEdit accepts the lookup; its EditValue is
    ''' then embedded in the preview text.
    ''' </summary>
    Private Sub ConfirmSelectedItem(sender As Object, e As EventArgs)
        If GridHelper.ValidateSearchLookUpEdit(searchLookUp, String.Empty, False, False) Then
            FormLauncher.ShowDocumentPreview(Me, "Datum der Korrektur testen: " + searchLookUp.EditValue.ToString() + "[PREVIEW_SUFFIX]", "Datensicherung prüfen?", String.Empty)

        End If
    End Sub

    Private Sub MarkDirtyOnEdit05(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnEdit06(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub


    ''' <summary>
    ''' The checks run in order and each one stops the save: _isLocked first, then a non-empty
    ''' secondTextEdit, then a non-empty firstTextEdit. Text that is empty or exactly "..." passes,
    ''' while any other text, such as "X", blocks. `And` evaluates both operands, which here has no
    ''' side effects.
    ''' </summary>
    Private Sub SaveRecord2(sender As Object, e As ItemClickEventArgs)
        Try
            If _isLocked Then
                XtraMessageBox.Show(Translate("Bitte erst das Abonnement abspeichern"), Translate("Eingabe unvollständig"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            If secondTextEdit.Text.Length > 0 And secondTextEdit.Text <> "..." Then
                XtraMessageBox.Show(Translate("Bitte legen Sie für das Abonnement einen neuen Druckauftrag an"), Translate("Eingabe unvollständig"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            If firstTextEdit.Text.Length > 0 And firstTextEdit.Text <> "..." Then
                XtraMessageBox.Show(Translate("Bitte legen Sie für das Abonnement einen neuen Auftrag an"), Translate("Eingabe unvollständig"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' The list holds 42 entries and is positional, with no keys, so inserting, removing or
            ' reordering one shifts every later index. Index 2 is always an empty string,
            ' lookUpSelector appears at both index 5 and index 41, and a validated lookup that
            ' fails validation contributes an empty string.
            Dim anmerkungsliste As New List(Of String)

            anmerkungsliste.Add(CStr(firstLookUp.EditValue))
            anmerkungsliste.Add(CStr(IIf(GridHelper.ValidateSearchLookUpEdit(searchLookUp, String.Empty, False, False), searchLookUp.EditValue, String.Empty)))
            anmerkungsliste.Add(String.Empty)

            anmerkungsliste.Add(CStr(referenceEdit.EditValue))
            anmerkungsliste.Add(CStr(thirteenthTextBox.EditValue))
            anmerkungsliste.Add(CStr(IIf(GridHelper.ValidateLookUpEdit(lookUpSelector, String.Empty, False, False), lookUpSelector.EditValue, String.Empty)))
            anmerkungsliste.Add(CStr(IIf(GridHelper.ValidateLookUpEdit(secondLookUp2, String.Empty, False, False), secondLookUp2.EditValue, String.Empty)))
            anmerkungsliste.Add(CStr(IIf(GridHelper.ValidateLookUpEdit(lookUpEditor, String.Empty, False, False), lookUpEditor.EditValue, String.Empty)))
            anmerkungsliste.Add(CStr(eighthTextEdit.EditValue))
            anmerkungsliste.Add(CStr(surchargeEdit.EditValue))
            anmerkungsliste.Add(CStr(notesMemo2.EditValue))
            anmerkungsliste.Add(CStr(secondLookUp.EditValue))
            anmerkungsliste.Add(CStr(IIf(GridHelper.ValidateLookUpEdit(secondaryLookUp, String.Empty, False, False), secondaryLookUp.EditValue, String.Empty)))
            anmerkungsliste.Add(CStr(IIf(GridHelper.ValidateLookUpEdit(primaryLookUp, String.Empty, False, False), primaryLookUp.EditValue, String.Empty)))
            anmerkungsliste.Add(CStr(entryText1.EditValue))
            anmerkungsliste.Add(CStr(entryText23.EditValue))
            anmerkungsliste.Add(CStr(entryText22.EditValue))
            anmerkungsliste.Add(CStr(entryText21.EditValue))
            anmerkungsliste.Add(CStr(entryText20.EditValue))
            anmerkungsliste.Add(CStr(entryText19.EditValue))
            anmerkungsliste.Add(CStr(entryText18.EditValue))
            anmerkungsliste.Add(CStr(entryText17.EditValue))
            anmerkungsliste.Add(CStr(entryText16.EditValue))
            anmerkungsliste.Add(CStr(entryText15.EditValue))
            anmerkungsliste.Add(CStr(entryText14.EditValue))
            anmerkungsliste.Add(CStr(entryText13.EditValue))
            anmerkungsliste.Add(CStr(entryText12.EditValue))
            anmerkungsliste.Add(CStr(entryText11.EditValue))
            anmerkungsliste.Add(CStr(entryText10.EditValue))
            anmerkungsliste.Add(CStr(entryText9.EditValue))
            anmerkungsliste.Add(CStr(entryText8.EditValue))
            anmerkungsliste.Add(CStr(entryText7.EditValue))
            anmerkungsliste.Add(CStr(entryText6.EditValue))
            anmerkungsliste.Add(CStr(entryText5.EditValue))
            anmerkungsliste.Add(CStr(entryText4.EditValue))
            anmerkungsliste.Add(CStr(entryText3.EditValue))
            anmerkungsliste.Add(CStr(notesMemo.EditValue))
            anmerkungsliste.Add(CStr(entryText2.EditValue))
            anmerkungsliste.Add(dateField.Text)
            anmerkungsliste.Add(CStr(IIf(GridHelper.ValidateLookUpEdit(quaternaryLookUp, String.Empty, False, False), quaternaryLookUp.EditValue, String.Empty)))
            anmerkungsliste.Add(CStr(IIf(GridHelper.ValidateLookUpEdit(tertiaryLookUp, String.Empty, False, False), tertiaryLookUp.EditValue, String.Empty)))
            anmerkungsliste.Add(CStr(IIf(GridHelper.ValidateLookUpEdit(lookUpSelector, String.Empty, False, False), lookUpSelector.EditValue, String.Empty)))

            Dim i As Integer
            Dim fieldNames As List(Of String) = New List(Of String)

            ' One "Sendung" value is added per data row, in row-handle order, so this list is as
            ' long as the grid's DataRowCount.
            For i = 0 To _gridView2.DataRowCount - 1
                fieldNames.Add(CStr(_gridView2.GetRowCellValue(i, _gridView2.Columns("Sendung"))))
            Next

            ' OpenListWindow receives no owner. Me.Close then raises FormClosing, so
            ' GuardAllocatedCellEdit can still keep this form open after the list window has been
            ' launched.
            FormLauncher.OpenListWindow(Nothing, anmerkungsliste, fieldNames, String.Empty, False)
            Me.Close()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Passes Nothing for both arguments, which SaveRecord2 never reads; this lets a plain click
    ''' event start the save.
    ''' </summary>
    Private Sub OnSaveClicked(sender As Object, e As EventArgs)
        SaveRecord2(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Runs ApplyPriceUpdates; the click arguments are not used.
    ''' </summary>
    Private Sub OnCommandClicked(sender As Object, e As ItemClickEventArgs)
        ApplyPriceUpdates()
    End Sub

    Private Sub MarkDirtyOnEdit07(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Clears ReadOnly on twelve of the entry editors only: entryText1, entryText4–7 and
    ''' entryText12–17 keep whatever ReadOnly state they already have.
    ''' </summary>
    Private Sub EnableEditing(sender As Object, e As EventArgs)
        entryText23.Properties.ReadOnly = False
        entryText22.Properties.ReadOnly = False
        entryText21.Properties.ReadOnly = False
        entryText20.Properties.ReadOnly = False
        entryText19.Properties.ReadOnly = False
        entryText18.Properties.ReadOnly = False
        entryText11.Properties.ReadOnly = False
        entryText10.Properties.ReadOnly = False
        entryText9.Properties.ReadOnly = False
        entryText8.Properties.ReadOnly = False
        entryText3.Properties.ReadOnly = False
        entryText2.Properties.ReadOnly = False

    End Sub

    ''' <summary>
    ''' Same role as the earlier dirty-flag handlers: any change in the editor it is subscribed to
    ''' marks the record as modified.
    ''' </summary>
    Private Sub MarkDirtyOnEdit08(sender As Object, e As EventArgs)
        _isDirty = True

    End Sub

    Private Sub MarkDirtyOnEdit09(sender As Object, e As EventArgs)
        _isDirty = True

    End Sub

    Private Sub MarkDirtyOnEdit10(sender As Object, e As EventArgs)
        _isDirty = True

    End Sub

    Private Sub MarkDirtyOnEdit11(sender As Object, e As EventArgs)
        _isDirty = True

    End Sub

    Private Sub MarkDirtyOnEdit12(sender As Object, e As EventArgs)
        _isDirty = True

    End Sub

    Private Sub MarkDirtyOnEdit13(sender As Object, e As EventArgs)
        _isDirty = True

    End Sub

    Private Sub MarkDirtyOnEdit14(sender As Object, e As EventArgs)
        _isDirty = True

    End Sub

    Private Sub MarkDirtyOnEdit15(sender As Object, e As EventArgs)
        _isDirty = True

    End Sub

    Private Sub MarkDirtyOnEdit16(sender As Object, e As EventArgs)
        _isDirty = True

    End Sub

    Private Sub MarkDirtyOnEdit17(sender As Object, e As EventArgs)
        _isDirty = True

    End Sub

    Private Sub MarkDirtyOnEdit18(sender As Object, e As EventArgs)
        _isDirty = True

    End Sub

    Private Sub MarkDirtyOnEdit19(sender As Object, e As EventArgs)
        _isDirty = True

    End Sub

    Private Sub MarkDirtyOnEdit20(sender As Object, e As EventArgs)
        _isDirty = True

    End Sub

    Private Sub MarkDirtyOnEdit21(sender As Object, e As EventArgs)
        _isDirty = True

    End Sub

    Private Sub MarkDirtyOnEdit22(sender As Object, e As EventArgs)
        _isDirty = True

    End Sub

    Private Sub MarkDirtyOnEdit23(sender As Object, e As EventArgs)
        _isDirty = True

    End Sub

    Private Sub MarkDirtyOnEdit24(sender As Object, e As EventArgs)
        _isDirty = True

    End Sub

    Private Sub MarkDirtyOnEdit25(sender As Object, e As EventArgs)
        _isDirty = True

    End Sub

    Private Sub MarkDirtyOnEdit26(sender As Object, e As EventArgs)
        _isDirty = True

    End Sub

    Private Sub MarkDirtyOnEdit27(sender As Object, e As EventArgs)
        _isDirty = True

    End Sub

    Private Sub MarkDirtyOnEdit28(sender As Object, e As EventArgs)
        _isDirty = True

    End Sub

    Private Sub MarkDirtyOnEdit29(sender As Object, e As EventArgs)
        _isDirty = True

    End Sub

    Private Sub MarkDirtyOnEdit30(sender As Object, e As EventArgs)
        _isDirty = True

    End Sub

    Private Sub MarkDirtyOnEdit31(sender As Object, e As EventArgs)
        _isDirty = True

    End Sub

    Private Sub MarkDirtyOnEdit32(sender As Object, e As EventArgs)
        _isDirty = True

    End Sub

    ''' <summary>
    ''' Last of the dirty-flag handlers. None of them clears _isDirty; each one only ever assigns
    ''' True.
    ''' </summary>
    Private Sub MarkDirtyOnEdit33(sender As Object, e As EventArgs)
        _isDirty = True

    End Sub

End Class
