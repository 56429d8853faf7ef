' Lets a user write one value at a time onto a whole set of records, whose keys arrive as one
' comma-separated string in the constructor. Load splits that string into destParts and fills six
' lookup editors from their Tag queries. Each apply button builds an UPDATE whose WHERE clause
' matches ayas against the quoted key list from DestInList, then hands it to ApplyUpdate, which
' asks for confirmation, runs it and refreshes the record grid. The Open/Edit buttons launch child
' list forms tied to a lookup so its choices can be maintained. The list and combo apply buttons
' run a script list through DataAccess2 after their own confirmation instead.
Imports DevExpress.XtraEditors

Public NotInheritable Class BatchEditForm
    ''' <summary>
    ''' Raw comma-separated key list exactly as passed to the constructor; it is also used unsplit
    ''' in the scripted updates.
    ''' </summary>
    Dim dest As String
    ''' <summary>
    ''' Filled only in Load, so every apply path that reads destParts (DestInList, the confirmation
    ''' counts) needs Load to have run first.
    ''' </summary>
    Dim destParts As String()
    ''' <summary>
    ''' Scratch values shared by the click handlers; each handler overwrites them before use, so
    ''' nothing carries over between clicks.
    ''' </summary>
    Dim selectedValue As String
    Dim updateSql As String
    Sub New(ids As String)
        ' This call is required by the designer.
        InitializeComponent()    ' Add any initialization after the InitializeComponent() call.
        dest = ids
    End Sub
    Private Sub BatchEditForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Split does not trim, so "1, 2" yields "1" and " 2", and an empty string yields one
            ' empty part, counted as 1 record.
            destParts = dest.Split(","c)
            InputMemo.Text = dest
            ' The tab caption shows the record count taken from the split parts, the same count
            ' the confirmation dialogs later report.
            MemoTab.Text = "Toplam Ürün Sayısı " + destParts.Length.ToString + "'"
            ' The query is kept in Tag so the binding call below reads it back from the control;
            ' the two unit lookups share one source table.
            TopLookup.Tag = "select birim_id,birim_ismi from " & DataAccess.FormatLabelText("stok_urun_birimleri", "", False)
            GridHelper.BindLookUpFromFile(TopLookup, CStr(TopLookup.Tag), "ID", "Birim", "", False, 12)
            SecondLookup.Tag = "select birim_id,birim_ismi from " & DataAccess.FormatLabelText("stok_urun_birimleri", "", False)
            GridHelper.BindLookUpFromFile(SecondLookup, CStr(SecondLookup.Tag), "ID", "SS Birimi", "", False, 12)
            FourthLookup.Tag = "select ID,Isim from " & DataAccess.FormatLabelText("stok_urun_muhasebe_grubu", String.Empty, False)
            GridHelper.BindLookUpFromFile(FourthLookup, CStr(FourthLookup.Tag), "ID", "Isim", String.Empty, False, 12)
            FifthLookup.Tag = "select ID,Isim from " & DataAccess.FormatLabelText("stok_firma", "", False)
            GridHelper.BindLookUpFromFile(FifthLookup, CStr(FifthLookup.Tag), "ID", "Isim", "", False, 12)
            ThirdLookup.Tag = "" & TranslationModule.Translate("") & "" & TranslationModule.Translate("") & "" & TranslationModule.Translate("") & ""
            GridHelper.BindLookUpFromFile(ThirdLookup, CStr(ThirdLookup.Tag), "ID", "Ad", String.Empty, False, 12)
            SixthLookup.Tag = "" & TranslationModule.Translate("") & "" & TranslationModule.Translate("") & "" & TranslationModule.Translate("") & "" & TranslationModule.Translate("") & ""
            GridHelper.BindLookUpFromFile(SixthLookup, CStr(SixthLookup.Tag), "ID", "Ad", String.Empty, False, 12)
        Catch ex As Exception
            ' A failure here skips binding of every lookup after the failing one but still reaches
            ' the Finally block, so the form is translated regardless.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    Private Sub FifthOpenButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FifthOpenButton.Click
        Try
            ' A new list form is created only when ActivateOwnedForm returns False; it is added as
            ' an owned form so later clicks can find it again.
            If Not FormLauncher.ActivateOwnedForm(Me, "aycf_Açıklamayı silmeye mi Çalışıyorsunuz..") Then
                ' Passes -1 as the fallback id when the lookup holds no usable value, and the list
                ' form receives the lookup itself to write the choice back.
                Dim selectedId = DataAccess2.ToIntOrDefault(FifthLookup.EditValue, -1)
                Dim Frm_listeal As New RecordListForm9("ID", TranslationModule.Translate("Grubu"), CStr(selectedId), True, True, True, FifthLookup)
                Me.AddOwnedForm(Frm_listeal)
                Frm_listeal.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub FourthEditButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FourthEditButton.Click

        ' IIf evaluates both arms, then CStr turns the result into text, so a DBNull edit value is
        ' sent as "0".
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate("aybq_Cari Henüz Eklenmemiş..İlgili Kartlar Açılsın mı? "), "stok_urun_muhasebe_grubu", "ID", TranslationModule.Translate("Isim"), FourthLookup, 350, 600, CStr(IIf(IsDBNull(FourthLookup.EditValue), 0, FourthLookup.EditValue)), Nothing, 33)

    End Sub
    Private Sub TopOpenButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TopOpenButton.Click
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, "ayci_Sipariş Durumunu silmeye mi Çalışıyorsunuz..") Then
                Dim selectedId = DataAccess2.ToIntOrDefault(TopLookup.EditValue, -1)
                Dim Frm_listeal As New RecordListForm11("ID", String.Empty, String.Empty, CStr(selectedId), True, True, True, TopLookup, Nothing)
                Me.AddOwnedForm(Frm_listeal)
                Frm_listeal.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub SecondOpenButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecondOpenButton.Click
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, "aycf_Grubu silmeye mi Çalışıyorsunuz..") Then
                Dim selectedId = DataAccess2.ToIntOrDefault(SecondLookup.EditValue, -1)
                Dim Frm_listeal As New GridEditorForm17("ID", String.Empty, String.Empty, CStr(selectedId), True, True, True, SecondLookup, Nothing)
                Me.AddOwnedForm(Frm_listeal)
                Frm_listeal.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub ApplyThirdButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplyThirdButton.Click
        ' Unlike the list and combo apply buttons, an invalid selection here stops the update with
        ' an error box.
        If Not GridHelper.ValidateLookUpEdit(ThirdLookup, String.Empty, False, False) Then XtraMessageBox.Show(TranslationModule.Translate("aybq_Cari Kodu Girilmemiş...Lütfen Bir Cari Kodu Seçiniz"), TranslationModule.Translate("bbk_Sistem"), MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub
        selectedValue = ThirdLookup.EditValue.ToString
        ' The chosen value and every key are quote-doubled, e.g. key O'Neil becomes 'O''Neil'
        ' inside the IN list.
        updateSql = "update www_sanal_magaza_urun set ayas='" + SqlLiteral(selectedValue) + "'  where ayas in (" + DestInList() + ")"
        ApplyUpdate(updateSql)
    End Sub
    Private Sub LookupApplyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookupApplyButton.Click
        If Not GridHelper.ValidateLookUpEdit(FourthLookup, String.Empty, False, False) Then XtraMessageBox.Show(TranslationModule.Translate("aybq_Cari Kodu Girilmemiş...Lütfen Bir Cari Kodu Seçiniz"), TranslationModule.Translate("bbk_Sistem"), MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub
        selectedValue = FourthLookup.EditValue.ToString
        updateSql = "update stok_urun set ayas='" + SqlLiteral(selectedValue) + "'  where ayas in (" + DestInList() + ")"
        ApplyUpdate(updateSql)
    End Sub
    Private Sub ApplyListButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplyListButton.Click
        ' When validation fails the value becomes empty and the handler goes on to the
        ' confirmation, so confirming writes an empty value to the records.
        If Not GridHelper.ValidateLookUpEdit(TopLookup, String.Empty, False, False) Then selectedValue = "" Else selectedValue = TopLookup.EditValue.ToString
        ' Same confirmation as ApplyUpdate: anything other than Yes, including Cancel or Enter on
        ' the default second button, aborts.
        If XtraMessageBox.Show(String.Format(TranslationModule.Translate("aycf_Toplam {0}  Ürüne Uygulamayı Onaylıyor musunuz...!"), destParts.Length), TranslationModule.Translate("aycj_Uyarı"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
        Try
            Dim scripts As New List(Of String)
            ' Both script texts embed the unsplit dest string rather than the per-key list used by
            ' DestInList.
            scripts.Add("" + SqlLiteral(selectedValue) + "'  where ayas='" + SqlLiteral(dest) + "'")
            scripts.Add("" + SqlLiteral(selectedValue) + "" + SqlLiteral(dest) + "'")
            ' The scripts run in list order through the progress runner; any exception lands in
            ' the Catch below and is only shown, not rethrown.
            DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
            ' This path refreshes the form from GetRecordsForm6, whereas ApplyUpdate refreshes the
            ' one from GetRecordGridForm9.
            If ServiceRegistry.GetRecordsForm6() IsNot Nothing Then ServiceRegistry.GetRecordsForm6().ReloadData(Nothing, Nothing)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("bbk_Sistem"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub ApplySecondButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplySecondButton.Click
        If Not GridHelper.ValidateLookUpEdit(SecondLookup, String.Empty, False, False) Then selectedValue = "" Else selectedValue = SecondLookup.EditValue.ToString
        If XtraMessageBox.Show(String.Format(TranslationModule.Translate("aycf_Toplam {0}  Ürüne Uygulamayı Onaylıyor musunuz...!"), destParts.Length), TranslationModule.Translate("aycj_Uyarı"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
        Try
            Dim scripts As New List(Of String)
            scripts.Add("" + SqlLiteral(selectedValue) + "'  where ayas='" + SqlLiteral(dest) + "'")
            scripts.Add("" + SqlLiteral(selectedValue) + "" + SqlLiteral(dest) + "'")
            DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
            If ServiceRegistry.GetRecordsForm6() IsNot Nothing Then ServiceRegistry.GetRecordsForm6().ReloadData(Nothing, Nothing)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("bbk_Sistem"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub FifthApplyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FifthApplyButton.Click
        ' Writes the lookup's displayed text rather than its EditValue, and no validation step
        ' runs first, so whatever text is shown is applied.
        updateSql = "update stok_urun set ieo='" + SqlLiteral(GridHelper.GetLookUpEditText(FifthLookup, False)) + "'  where ayas in (" + DestInList() + ")"
        ApplyUpdate(updateSql)
    End Sub
    Private Sub SixthApplyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SixthApplyButton.Click
        updateSql = "update stok_urun set ix='" + SqlLiteral(GridHelper.GetLookUpEditText(SixthLookup, False)) + "'  where ayas in (" + DestInList() + ")"
        ApplyUpdate(updateSql)
    End Sub
    Private Sub SaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        ' Three outcomes: a zero suffix writes only the path plus a space; otherwise IsDirty picks
        ' "+" and its absence picks "-" as separator. With path P, suffix 5 and the box checked,
        ' the results are "P ", "P+5 " and "P-5 ". Unchecked always writes an empty ayaz.
        If SuffixTextBox.EditValue = 0 Then
            ' The name goes through AppHelper.EscapeQuotes while the suffix and keys go through
            ' SqlLiteral.
            updateSql = "update www_sanal_magaza_urun set aci='" + AppHelper.EscapeQuotes(NameTextBox.Text) + "',ayaz='" + If(AppendCheckBox.Checked, DataAccess.DefaultBackgroundPath + " ", String.Empty) + "'  where ayas in (" + DestInList() + ")"
        ElseIf DataAccess.IsDirty Then
            updateSql =
                "update www_sanal_magaza_urun set aci='" + AppHelper.EscapeQuotes(NameTextBox.Text) + "',ayaz='" &
                If(AppendCheckBox.Checked, DataAccess.DefaultBackgroundPath + "+" & SqlLiteral(SuffixTextBox.EditValue) & " ", String.Empty) & "'  where ayas in (" &
                DestInList() & ")"
        Else
            updateSql = "update www_sanal_magaza_urun set aci='" + AppHelper.EscapeQuotes(NameTextBox.Text) + "',ayaz='" &
                    If(AppendCheckBox.Checked, DataAccess.DefaultBackgroundPath + "-" & SqlLiteral(SuffixTextBox.EditValue) & " ", String.Empty) &
                    "'  where ayas in (" & DestInList() & ")"
        End If

        ApplyUpdate(updateSql)
    End Sub
    Private Sub ConfirmButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfirmButton.Click
        ' IIf picks ExportFolderName when the box is checked and FalseText otherwise; both arms
        ' are evaluated before the choice.
        updateSql = "update www_sanal_magaza_urun set ayaz='" & IIf(ConfirmCheckBox.Checked, DataAccess.ExportFolderName, DataAccess.FalseText) & "'  where ayas in (" & DestInList() & ")"
        ApplyUpdate(updateSql)
    End Sub
    ''' <summary>
    ''' Doubles single quotes so the value can sit between quotes in SQL text; Convert.ToString
    ''' turns Nothing into an empty string.
    ''' </summary>
    Private Shared Function SqlLiteral(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function
    ''' <summary>
    ''' Builds the IN list body by quoting each split key separately, e.g. parts 7 and 9 give
    ''' '7','9'. It reads destParts, so it depends on Load having run.
    ''' </summary>
    Private Function DestInList() As String
        Dim quoted As New List(Of String)
        For Each part As String In destParts
            quoted.Add("'" + SqlLiteral(part) + "'")
        Next
        Return String.Join(",", quoted)
    End Function
    Private Sub ApplyUpdate(ByVal sql As String)
        ' The count shown is the number of split parts, not the number of rows the statement will
        ' actually match.
        Dim msj As String = String.Format(TranslationModule.Translate("aycf_Toplam {0}  Ürüne Uygulamayı Onaylıyor musunuz...!"), destParts.Length)
        If XtraMessageBox.Show(msj, TranslationModule.Translate("aycj_Uyarı"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
        Try
            ' The same DataAccess.IsDirty flag that chooses the separator in SaveButton_Click also
            ' picks which executor runs the statement here.
            If DataAccess.IsDirty Then
                DataAccess.ExecuteNonQueryReport(sql, DataAccess.Connection, 100, True, True)
            Else
                DataAccess2.ExecuteWithStatus(sql, 100, True, True, True)
            End If
            ' The grid is reloaded only when the registry returns a form; errors from execution or
            ' reload are shown in a message box and not rethrown.
            If ServiceRegistry.GetRecordGridForm9() IsNot Nothing Then ServiceRegistry.GetRecordGridForm9().ReloadGridState(Nothing, Nothing)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("bbk_Sistem"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
