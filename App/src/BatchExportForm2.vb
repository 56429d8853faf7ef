' Lets the user check contract-service client codes (codclcmserv) in a checked combo box, preview
' a zero-padded code, and batch-rewrite each checked code to a new value. Load checks access to
' feature 201, then LoadClients fills the combo and UpdatePreview fills the preview.
' ItemsComboBox_EditValueChanged keeps selectedCount in step with the comma-separated EditValue.
' ExportButton_Click builds one update script per checked value, asks for confirmation, and hands
' the whole list to DataAccess2.RunScriptsWithProgressAndSql.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public Class BatchExportForm2
    ''' <summary>
    ''' LoadClients restores this as the combo's EditValue when it is non-empty; while it stays
    ''' empty, every reload checks all items.
    ''' </summary>
    Dim grid As String = String.Empty
    ''' <summary>
    ''' Count of checked values, set from the comma count in ItemsComboBox_EditValueChanged;
    ''' AreAllSelected compares it with the item count.
    ''' </summary>
    Dim selectedCount As Integer

    Private Sub LoadClients()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' The query is kept in the combo's Tag and chosen by SelectAllCheck; only the
            ' unchecked variant also returns codfiscal as RO.
            If SelectAllCheck.Checked Then
                ItemsComboBox.Tag = "select  codclcmserv as ClFirme, nevoie_clienti as NecesarClienti, client as ClContract from fact_contract_service"
            Else
                ItemsComboBox.Tag = "select codfiscal As RO, codclcmserv as ClFirme, nevoie_clienti as NecesarClienti, client As ClContract from fact_contract_service"
            End If

            ' ExportButton_Click later treats each comma-separated part of EditValue as a
            ' codclcmserv value, so ClFirme must stay bound here.
            GridHelper.BindCheckedComboBoxToQuery(ItemsComboBox, CStr(ItemsComboBox.Tag), "ClFirme", "ClContract")

            ' Any reload, including the one from toggling SelectAllCheck, replaces the user's
            ' current selection.
            If grid.Length > 0 Then
                ItemsComboBox.EditValue = grid
            Else
                ItemsComboBox.CheckAll()
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Avertisment"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub BatchExportForm2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If MainMenuHelper.IsFeatureAllowed(201, "Acces Disponibil") = False Then
                XtraMessageBox.Show(TranslationModule.Translate("Acces Interzis Lista Asociere Prefixe - Proiect : ") & 201 & "- Utilizator : " & AppHelper.AppInfo, TranslationModule.Translate("Avertisment"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' LoadClients must run before UpdatePreview, because UpdatePreview exits as soon as
            ' the combo has no value.
            LoadClients()
            UpdatePreview()

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Avertisment"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Translating in Finally relabels the form even when loading failed.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshButton_Click(sender As Object, e As EventArgs) Handles RefreshButton.Click
        Dim Frm As New PageSelectorForm(String.Empty, 1024, 728, String.Empty, ItemsComboBox, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty)
        AddOwnedForm(Frm)
        Frm.ShowDialog()
    End Sub

    Private Sub GuideButton_Click(sender As Object, e As EventArgs) Handles GuideButton.Click
        FormLauncher.OpenReportTemplateAlt(Me, String.Empty, "HelpTemplate", String.Empty)
    End Sub

    Private Sub PadWidthEdit_EditValueChanged(sender As Object, e As EventArgs) Handles PadWidthEdit.EditValueChanged
        UpdatePreview()
    End Sub

    Private Sub UpdatePreview()
        Try
            ' With nothing checked the preview is left as it is; a Nothing EditValue throws
            ' instead, and the Catch blanks the preview.
            If ItemsComboBox.EditValue.ToString.Length = 0 Then Exit Sub
            Dim result As String

            ' The preview reads one scalar from the whole table, not from a checked client, so it
            ' only shows the padding format.
            If FetchOnlineCheck.Checked Then
                DataAccess.BaseUrl = "select codfiscal As RO from fact_contract_service"
                result = DataAccess2.ExecuteScalarString(DataAccess.BaseUrl)
                ' Strips ASCII letters only, so a value such as RO123 becomes 123, and with a
                ' width of 6 it is shown as 000123.
                result = System.Text.RegularExpressions.Regex.Replace(result, "[A-Za-z]", String.Empty)
            Else
                DataAccess.BaseUrl = "select codclcmserv As ClientID from fact_contract_service"
                result = DataAccess2.ExecuteScalarInt(DataAccess.BaseUrl).ToString
            End If
            ' PadLeft never truncates: if the width is smaller than the text, the text is shown
            ' unchanged. A non-numeric width makes CInt throw, and the preview is cleared.
            PaddedResultEdit.Text = result.ToString.PadLeft(CInt(PadWidthEdit.EditValue), "0"c)
        Catch
            PaddedResultEdit.Text = String.Empty
        End Try
    End Sub

    Private Function AreAllSelected() As Boolean
        ' True only when the number of checked values equals the number of items in the combo.
        If (ItemsComboBox.Properties.Items.Count) = selectedCount Then Return True Else Return False
    End Function

    Private Sub ItemsComboBox_EditValueChanged() Handles ItemsComboBox.EditValueChanged
        Try
            Dim x As Integer
            ' An empty value counts as zero, and otherwise the count is the number of comma parts,
            ' so "A, B, C" gives 3.
            If (ItemsComboBox.EditValue = String.Empty) Then x = 0 Else x = ItemsComboBox.EditValue.ToString.Split(","c).Length
            selectedCount = x
            SelectedCountLabel.Text = $"{TranslationModule.Translate("Kilent")} ({x})"


        Catch
        End Try
    End Sub

    Private Sub ExportButton_Click() Handles ExportButton.Click
        Try
            ' Exits without building or running anything when CheckNotLocked returns False.
            If Not DataAccess2.CheckNotLocked Then Exit Sub

            Dim num As New List(Of String)
            Dim ClientID As String

            Dim res As New List(Of String)
            ' Parts can carry leading spaces after the split, which is why each one is trimmed
            ' before use.
            num = ItemsComboBox.EditValue.ToString.Split(","c).ToList

            ' The bar's range equals the value count and steps once per value while scripts are
            ' built; the same bar is then passed to the script runner.
            ProgressBar.Properties.Step = 1
            ProgressBar.Properties.PercentView = True
            ProgressBar.Properties.Maximum = num.Count
            ProgressBar.Properties.Minimum = 0
            ProgressBar.EditValue = 0
            ResultEdit.EditValue = 0

            Dim script As String
            For i As Integer = 0 To num.Count - 1
                ProgressBar.PerformStep()
                ProgressBar.Update()

                If FetchOnlineCheck.Checked Then
                    ' In codfiscal mode, each checked code is looked up on its own and its
                    ' codfiscal becomes the base of the new code.
                    DataAccess.BaseUrl = "select codfiscal As RO from fact_contract_service  where codclcmserv In('" & num(i).Trim.ToString.Replace("'", "''") & "')"
                    Dim result As String = DataAccess2.ExecuteScalarString(DataAccess.BaseUrl)
                    ' Despite the check box name, this removes letters, not spaces.
                    If StripSpacesCheck.Checked Then result = System.Text.RegularExpressions.Regex.Replace(result, "[A-Za-z]", String.Empty)
                    ' In this mode padding applies only when PadZerosCheck is checked.
                    If PadZerosCheck.Checked Then ClientID = result.PadLeft(CInt(PadWidthEdit.EditValue), "0"c) Else ClientID = result

                Else
                    ' In this mode the selected code itself is always padded, whatever
                    ' PadZerosCheck says: code 45 with a width of 5 gives 00045.
                    ClientID = num(i).Trim.ToString.PadLeft(CInt(PadWidthEdit.EditValue), "0"c)
                End If

                ' The prefix is added in both modes, so prefix C and 00045 give C00045.
                ClientID = PrefixEdit.Text + ClientID
                ' The CTE limits the update to rows whose codclcmserv matches the selected
                ' value. The <> filter leaves rows that already hold the new code untouched, so
                ' running the batch again changes nothing. Single quotes are doubled to keep each
                ' value inside its SQL string literal.
                script = ";with sel as (select codclcmserv from fact_contract_service where codclcmserv in('" + num(i).Trim.Replace("'", "''") + "')) update sel set codclcmserv = '" & ClientID.Replace("'", "''") & "' where codclcmserv <> '" & ClientID.Replace("'", "''") & "'"
                ' Scripts are only collected here; nothing touches the database until the user
                ' confirms below.
                res.Add(script)
            Next


            ' Only Yes runs the scripts. No is the default button, and both No and Cancel discard
            ' the built list.
            If XtraMessageBox.Show(TranslationModule.Translate("Doriti actualizarea valorilor pentru clientii selectati ?"), TranslationModule.Translate("Actualizare Date Client"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' The True/False result alone decides which message is shown.
                If DataAccess2.RunScriptsWithProgressAndSql(Nothing, res, 30, ProgressBar, 0, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                    XtraMessageBox.Show(TranslationModule.Translate("Modificare finalizata cu success."), TranslationModule.Translate("Avertisment"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    XtraMessageBox.Show(TranslationModule.Translate("Modificare ratatada."), TranslationModule.Translate("Avertisment"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Avertisment"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub SelectAllCheck_CheckedChanged() Handles SelectAllCheck.CheckedChanged
        ' Reloading resets the selection to all items, or to the saved grid value.
        LoadClients()
    End Sub

    Private Sub FetchOnlineCheck_CheckedChanged() Handles FetchOnlineCheck.CheckedChanged
        If FetchOnlineCheck.Checked Then
            FetchOnlineCheck.Text = TranslationModule.Translate("Utilizare Cod Fiscal ")
        Else
            FetchOnlineCheck.Text = TranslationModule.Translate("Utilizare Client Service ID")
        End If
        ' Switching mode changes which column the preview reads from, so the preview is refreshed.
        UpdatePreview()
    End Sub

    Private Sub NotesButton_Click() Handles NotesButton.Click
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' When ActivateOwnedForm returns False, a new RecordListForm5 is opened modelessly and
            ' owned by this form.
            If Not FormLauncher.ActivateOwnedForm(Me, "Lista Periodate Abonament Client") Then
                Dim Frm As New RecordListForm5("ClFirme", String.Empty, String.Empty, "select nevoie_clienti as nevoie_client, codclcmserv as codclient, client from fact_contract_service order by 1 desc", True, True, True, Nothing, Nothing)
                AddOwnedForm(Frm)
                Frm.Show()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Avertisment"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
End Class
