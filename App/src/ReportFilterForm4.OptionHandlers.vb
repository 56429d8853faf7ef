' Event handlers for the bulk-mail options of the report form. They keep the caption count and the
' enabled state of the option groups in step with the editors. They also build a mail preview from
' up to two attachment files and a template stored in settings. That preview is opened in a
' non-modal SnippetEditorForm owned by this form.
Imports DevExpress.Export.Xl
Imports AlnoLin.My
Imports DevExpress.XtraGrid.Localization
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class ReportFilterForm4
    Inherits DevExpress.XtraEditors.XtraForm


#Region "BulkMail"
    Private Sub OnRecipientsChanged(sender As Object, e As EventArgs) Handles GeneralOptionsCombo.EditValueChanged
        Try
            Dim NoZPGroup As Object = GeneralOptionsCombo.EditValue
            ' Counts comma-separated entries, so "3,7,9" gives 3 and an empty value gives 0. Any
            ' exception is swallowed, leaving the label unchanged.
            Dim count As Short = If(NoZPGroup = String.Empty, 0, NoZPGroup.ToString.Split(",").Length)
            GeneralLabel.Text = String.Format("{0}: ({1} Nomor)", TranslationModule.Translate("BLAST Transaksi ke Email Bulk"), count)
        Catch
        End Try
    End Sub

    Private Sub OnOptionToggled(sender As Object, e As EventArgs) Handles AutoStartCheck.CheckedChanged
        ' Both containers follow the same check box, so they are always enabled or disabled
        ' together.
        OptionsGroup.Enabled = AutoStartCheck.Checked
        OptionsPanel.Enabled = AutoStartCheck.Checked
    End Sub

    Private Sub OnSecondOptionToggled(sender As Object, e As EventArgs) Handles AdvancedCheck.CheckedChanged
        AdvancedGroup.Enabled = AdvancedCheck.Checked
    End Sub

    ''' <summary>
    ''' With no Handles clause, this handler and the next run only where attached with AddHandler;
    ''' both just redo the captions.
    ''' </summary>
    Private Sub OnSourceChangedRefresh(sender As Object, e As EventArgs)
        UpdateCaptions()
    End Sub

    Private Sub OnTargetChangedRefresh(sender As Object, e As EventArgs)
        UpdateCaptions()
    End Sub

    Private Sub OnPreviewClick2(sender As Object, e As EventArgs)
        Try
            Dim LihatPerson As New List(Of String)
            ' A path counts as an attachment only if the file exists and has a size above zero; at
            ' most two are gathered, one from each edit.
            If (IO.File.Exists(PathEdit.Text)) Then
                Dim Attachs As Int64 = AppHelper.GetFileSizeBytes(PathEdit.Text)
                If Attachs > 0 Then LihatPerson.Add(PathEdit.Text)
            End If
            If (IO.File.Exists(UserNameEdit.Text)) Then
                Dim Attachs As Int64 = AppHelper.GetFileSizeBytes(UserNameEdit.Text)
                If Attachs > 0 Then LihatPerson.Add(UserNameEdit.Text)
            End If

            ' The list is joined before the empty check; when no file qualifies, the preview stops
            ' with an error message.
            Dim Body = MailHelper.JoinExistingFilePaths(LihatPerson)
            If LihatPerson.Count = 0 Then
                XtraMessageBox.Show("Attachment File maksimal 5 File,jumlah maksimal 64 MB", "pengiriman gagal", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return

            End If


            Dim Kepada As String = DataAccess.SettingsKey.GetValue("MailBlastKePada", String.Empty)
            Dim Carbon As String = DataAccess.SettingsKey.GetValue("MailBlastCarbon", String.Empty)
            Dim Carbon2 As String = DataAccess.SettingsKey.GetValue("MailBlastCarbon2", String.Empty)
            ' The template is kept in the HtmlText member, and the placeholder replacements below
            ' are applied to it in order.
            Me.HtmlText = DataAccess.SettingsKey.GetValue("MailBlastBody", String.Empty)


            Me.HtmlText = Me.HtmlText.Replace("{system}", Format(Now, "dd MMM yyyy H:mm"))

            ' {tgl1} takes the end date and {tgl2} the start date, each formatted as
            ' day-month-two-digit-year.
            Me.HtmlText = Me.HtmlText.Replace("{tgl1}", Format(EndDateEdit.DateTime, "dd-MMM-yy"))
            Me.HtmlText = Me.HtmlText.Replace("{tgl2}", Format(StartDateEdit.DateTime, "dd-MMM-yy"))
            Me.HtmlText = Me.HtmlText.Replace("{tgl1}   dari ", "&nbsp")
            Dim form As New SnippetEditorForm(Kepada, Carbon2,
                               MailHelper.DefaultSenderAddress,
                               True, Me.HtmlText, Body, Carbon)
            ' Owning the form keeps it tied to this window, and Show leaves both usable while the
            ' preview is open.
            AddOwnedForm(form)
            form.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("error preview:" & ex.Message.ToString, 10000)
        End Try
    End Sub

#End Region

End Class
