' Lets the user type an entity code, pick one of five source options from a lookup, and open a
' form for that entity. Load fills the lookup. Pressing Enter in the name box and clicking the
' submit button both run Search, which checks the input, turns the code into a numeric id and
' passes it to the FormLauncher method that matches the chosen option.
Imports DevExpress.XtraEditors

Public NotInheritable Class ItemPickerForm5

    Private Sub ItemPickerForm5_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' The lookup's rows come from a five-row UNION query with codes 0 to 4 and translated
            ' captions; the query text is stored in Tag and then used as the binding source on the
            ' next line.
            Me.cmbSource.Tag = "SELECT 1 AS CODE,'" & TranslationModule.Translate("Λογιστικά Γραφεία") & "' AS DESCRIPTION UNION SELECT 0 AS CODE,'" & TranslationModule.Translate("Λογαριασμοί") & "' AS DESCRIPTION UNION SELECT 2 AS CODE,'" & TranslationModule.Translate("Πραγματικές Πηγές") & "' AS DESCRIPTION UNION SELECT 3 AS CODE,'" & TranslationModule.Translate("Χειροκίνητες Κινήσεις") & "' AS DESCRIPTION UNION SELECT 4 AS CODE,'" & TranslationModule.Translate("Αρχικά Στοιχεία") & "' AS DESCRIPTION" & vbCrLf
            GridHelper.BindLookUpFromFile(Me.cmbSource, CStr(Me.cmbSource.Tag), "DESCRIPTION", "CODE", String.Empty, False, 12)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Σφάλμα κατά το άνοιγμα της οθόνης : " & ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub NameEdit_KeyDown(sender As Object, e As KeyEventArgs) Handles NameEdit.KeyDown

        If e.KeyCode = Keys.Enter Then Search()

    End Sub

    Private Sub Search()

        Try
            ' Whitespace-only input counts as empty, so it is rejected before any lookup runs.
            If Me.NameEdit.Text.Trim.Length = 0 Then
                XtraMessageBox.Show("Ο κωδικός οντότητας είναι υποχρεωτικός.",
                                          "Διαχείριση", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            If Not (GridHelper.ValidateLookUpEdit(Me.cmbSource, String.Empty, False, True)) Then
                XtraMessageBox.Show("Απαιτείται να επιλέξεται τέλος.",
                                          "Διαχείριση", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ' Single quotes in the typed code are doubled before the code is put into the query
            ' text.
            Dim xUserID As Integer = DataAccess.ExecuteScalarToInt16FromConnString("Λογαριασμός AADE \ Στοιχείων " & Me.NameEdit.Text.Replace("'", "''") & " \ Ονόματα :", DataAccess.ConnectionString3, 30)
            ' A result of 0 is treated as no match, so the search stops with a timed alert that
            ' shows the typed text.
            If xUserID = 0 Then
                GridHelper.ShowTimedAlert("Ακύρωση : " & Me.NameEdit.Text, 10000)
                Exit Sub
            End If
            ' Each lookup code from 0 to 4 opens a different form for the id; any other value
            ' opens nothing.
            If Me.cmbSource.EditValue = 0 Then
                FormLauncher.OpenEntityForm(Me, xUserID)
            ElseIf Me.cmbSource.EditValue = 1 Then
                FormLauncher.OpenEntityDetail(Me, xUserID)
            ElseIf Me.cmbSource.EditValue = 2 Then
                FormLauncher.OpenEntityEdit(Me, xUserID)
            ElseIf Me.cmbSource.EditValue = 3 Then
                FormLauncher.OpenEntityList(Me, xUserID)
            ElseIf Me.cmbSource.EditValue = 4 Then
                FormLauncher.OpenEntityReport(Me, xUserID)
            End If
        Catch ex As Exception
            ' Any failure in validation, lookup or launching ends up here as a timed alert instead
            ' of being passed to the caller.
            GridHelper.ShowTimedAlert("Σφάλμα κατά την αναζήτηση : " & ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub SubmitButton_Click(sender As Object, e As EventArgs) Handles SubmitButton.Click

        Search()

    End Sub

End Class
