' Turns DevExpress reports and Windows Forms controls into printed output, previews, PDF files and
' mail. PrintReport picks a named printer, a print dialog or the default printer.
' ShowControlPreview draws a control into a bitmap through GetControlImage and previews it in a
' landscape report. ExportReportToPdf writes the PDF, may zip it, may open it, and then mails it
' through MailSender or opens mail windows, using InsertSuffixBeforeExtension to derive a copy
' address. Most methods catch their own exceptions and report them with a timed alert or a message
' box instead of passing them to the caller.
Imports DevExpress.XtraSplashScreen

Public Class ReportHelper

    ''' <summary>
    ''' Returns True once the print call returns, and False when any step throws, after a 10-second
    ''' alert. A non-empty printer name takes priority over showDialog. A Nothing printer makes the
    ''' Length check throw, so it is reported as a failure.
    ''' </summary>
    Public Shared Function PrintReport(xTx As DevExpress.XtraReports.UI.XtraReport, printer As String, Optional showDialog As Boolean = True) As Boolean
        Try

            Dim printTool As New DevExpress.XtraReports.UI.ReportPrintTool(xTx, False)

            ' Example: printer "" with showDialog False prints straight to the default printer
            ' without asking the user.
            If (printer.Length > 0) Then
                printTool.Print(printer)
            ElseIf showDialog Then
                printTool.PrintDialog()
            Else
                printTool.Print()
            End If

            PrintReport = True

        Catch ex As Exception
            GridHelper.ShowTimedAlert(My.Resources.str3010 & ex.Message.ToString, 10000)
            PrintReport = False
        End Try
    End Function
    ''' <summary>
    ''' The title and the captured image go into a new LandscapeReport, which is then previewed.
    ''' When GetControlImage returns Nothing, the picture box is given no image and the preview
    ''' still opens.
    ''' </summary>
    Public Shared Sub ShowControlPreview(crl As Windows.Forms.Control, title As String)
        Try
            Dim csss As New LandscapeReport
            csss.PictureBox.Image = GetControlImage(crl, System.Drawing.Color.Transparent)

            csss.TitleLabel.Text = title


            DevExpress.XtraReports.UI.XtraReportPreviewExtensions.ShowPreview(csss)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the control at its current size into a new bitmap of exactly that size. It returns
    ''' Nothing for a Nothing control, for a width or height of zero or less, or after an alert when
    ''' drawing fails.
    ''' </summary>
    Private Shared Function GetControlImage(ByVal control As Windows.Forms.Control, ByVal background As System.Drawing.Color) As System.Drawing.Image
        Try
            If (control Is Nothing) Then Return Nothing

            Dim controlSize = control.Size

            If (controlSize.Width <= 0) OrElse (controlSize.Height <= 0) Then Return Nothing

            Dim bitmap As New Drawing.Bitmap(controlSize.Width, controlSize.Height)
            control.DrawToBitmap(bitmap, New Drawing.Rectangle(0, 0, controlSize.Width, controlSize.Height))

            ' Color.Empty skips this step, so every pixel stays as drawn. Any other colour,
            ' including Color.Transparent as passed by ShowControlPreview, is handed to
            ' MakeTransparent.
            If (Not background.IsEmpty) Then bitmap.MakeTransparent(background)

            Return bitmap
        Catch e As Exception
            GridHelper.ShowTimedAlert(e.Message.ToString, 10000)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' The steps run in a fixed order: an access check, removal of the old file, export, optional
    ''' zip, optional open, then optional mail. False means the export itself failed, or a later
    ''' step threw.
    ''' </summary>
    Public Shared Function ExportReportToPdf(xTx As DevExpress.XtraEditors.XtraForm, xTa As DevExpress.XtraReports.UI.XtraReport, pdf_docs As String, show_preview As Boolean,
                               subject As String, tbody As String, upload_backup As Boolean, tmail As String, ccmail As String,
                               extra_view As DevExpress.XtraGrid.Views.Grid.GridView) As Boolean
        Try
            ' The refusal path closes the splash screen and shows an error, but still returns
            ' True. Callers cannot tell it apart from a successful export.
            If (FormLauncher.CodeChars(1) = My.Resources.str0328) Then
                SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(My.Resources.str2811), TranslationModule.Translate(My.Resources.str2815), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ExportReportToPdf = True
                Exit Function
            End If
            ' A failed delete is ignored. Any problem with the existing file is left for
            ' ExportToPdf to raise.
            If IO.File.Exists(pdf_docs) Then
                Try
                    My.Computer.FileSystem.DeleteFile(pdf_docs)
                Catch
                End Try
            End If
            Try
                ' The splash screen is closed before exporting. An export failure returns False at
                ' once and skips zipping, opening and mailing.
                SplashScreenManager.CloseForm(False)
                xTa.ExportToPdf(pdf_docs)
            Catch ex As Exception
                GridHelper.ShowTimedAlert(My.Resources.str3009 & ex.Message.ToString, 10000)
                Return False
            End Try

            ' exTrus is the file that is opened and attached. It becomes tmail only when both
            ' addresses are non-empty and ZipFileWithPassword returns True. When the zip returns
            ' False, a warning naming tmail is shown and the plain PDF path is kept. Because And
            ' evaluates both Length calls, tmail and ccmail must not be Nothing.
            Dim exTrus As String = pdf_docs
            If (tmail.Length > 0) And (ccmail.Length > 0) Then
                If ArchiveService.ZipFileWithPassword(pdf_docs, tmail, ccmail) Then
                    exTrus = tmail
                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(My.Resources.str2806 & tmail), TranslationModule.Translate(My.Resources.str2815), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
            ' Process.Start on a file path opens it with the application associated with its type.
            If (show_preview) Then
                System.Diagnostics.Process.Start(exTrus)

            End If

            ' Mail is handled only when upload_backup is True and at least one of subject or tbody
            ' has text. With ShowHeaders, mail is sent through MailSender. Without it, mail
            ' windows are opened instead.
            If (subject.Length > 0 Or tbody.Length > 0) And upload_backup = True Then
                If FormLauncher.ShowHeaders Then

                    Dim ticket As Integer = DataAccess2.ExecuteScalarInt(My.Resources.str3010 & DataAccess.AppDataFolderName & My.Resources.str33)

                    Dim fullName As String = String.Empty
                    Dim email As String = String.Empty
                    Dim managerMail As String = String.Empty

                    Dim qr As String
                    qr = ""
                    ' IsDirty chooses a SqlClient reader or an OleDb reader. Both read only the
                    ' first row into the same three variables and are closed in Finally. With no
                    ' row, a warning is shown, the names stay empty, and sending still goes ahead.
                    If DataAccess.IsDirty Then
                        Dim rd As System.Data.SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, qr, True)
                        Try
                            If rd.HasRows Then
                                rd.Read()
                                fullName = rd("slname")
                                email = AppHelper.ToStringOrEmpty(rd("selected_email"))
                                managerMail = AppHelper.ToStringOrEmpty(rd("invoice_manager_email"))

                            Else
                                SplashScreenManager.CloseForm(False)

                                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(My.Resources.str2810), TranslationModule.Translate(My.Resources.str2815), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            End If
                        Finally
                            rd.Close()
                        End Try
                        rd = Nothing

                    Else
                        Dim oleRd As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, qr, True)
                        Try

                            If oleRd.HasRows Then

                                oleRd.Read()
                                fullName = oleRd.Item(My.Resources.str2817)
                                email = AppHelper.ToStringOrEmpty(oleRd.Item("selected_email"))
                                managerMail = AppHelper.ToStringOrEmpty(oleRd.Item("invoice_manager_email"))
                            Else
                                SplashScreenManager.CloseForm(False)

                                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(My.Resources.str2810), TranslationModule.Translate(My.Resources.str2815), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            End If
                        Finally
                            oleRd.Close()
                        End Try
                        oleRd = Nothing
                    End If
                    ' When managerMail is empty, InsertSuffixBeforeExtension first builds it from
                    ' email plus a suffix, then inserts its own marker.
                    managerMail = InsertSuffixBeforeExtension(email, managerMail)


                    ' Both calls run regardless of which text is empty. Each uses the same
                    ' recipients, ticket and attachment, and only the message text differs.
                    MailSender.SendMail(String.Empty, String.Empty, subject, String.Empty, String.Empty,
                                   fullName, email, managerMail, String.Empty, show_preview, exTrus, ticket, True, False, False, extra_view)
                    MailSender.SendMail(String.Empty, String.Empty, tbody, String.Empty, String.Empty,
                                   fullName, email, managerMail, String.Empty, show_preview, exTrus, ticket, True, False, False, extra_view)

                Else

                    ' Each non-empty text opens its own mail window, owned by xTx, with exTrus
                    ' attached.
                    If subject.Length > 0 Then MailHelper.OpenMailWindow(xTx, subject, exTrus)
                    If tbody.Length > 0 Then MailHelper.OpenMailWindow(xTx, tbody, exTrus)

                End If
            End If
            ExportReportToPdf = True
        Catch exdo As Exception
            ' Errors from the later steps are shown only when show_preview is True. Otherwise the
            ' method returns False without any message.
            If show_preview Then
                SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(exdo.Message.ToString, TranslationModule.Translate(My.Resources.str2815), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ExportReportToPdf = False
        End Try
    End Function
    ''' <summary>
    ''' Example: for a 10-character aFolder with the marker at index 6, the result is the first 6
    ''' characters, then str1934 and addTx, then characters 6 to 8. Character 9 is dropped, because
    ''' the Substring length is Length - inDex - 1. Without the marker, str0354 and addTx are
    ''' appended. On an exception, aFolder is returned as it stood at that moment.
    ''' </summary>
    Public Shared Function InsertSuffixBeforeExtension(aFile As String, aFolder As String) As String

        Try

            If aFolder = String.Empty And aFile.Length > 0 Then aFolder = aFile & My.Resources.str0364

            Dim addTx As String = My.Resources.str0362
            Dim inDex As Integer
            inDex = aFolder.LastIndexOf(My.Resources.str0716)
            If inDex > -1 Then
                aFolder = aFolder.Substring(0, inDex) & My.Resources.str1934 & addTx & aFolder.Substring(inDex, aFolder.Length - inDex - 1)
            Else
                aFolder = aFolder & My.Resources.str0354 & addTx
            End If
            InsertSuffixBeforeExtension = aFolder

        Catch
            InsertSuffixBeforeExtension = aFolder

        End Try
    End Function

    ''' <summary>
    ''' The text is drawn diagonally at 40 points in the existing font family, in front of the
    ''' report content. TextTransparency uses the 0–255 scale, and an empty PageRange puts the
    ''' watermark on every page.
    ''' </summary>
    Public Shared Sub ApplyTextWatermark(xTa As DevExpress.XtraReports.UI.XtraReport)
        xTa.Watermark.Text = My.Resources.str0040
        xTa.Watermark.TextDirection = DevExpress.XtraPrinting.Drawing.DirectionMode.ForwardDiagonal
        xTa.Watermark.Font = New Font(xTa.Watermark.Font.FontFamily, 40)
        xTa.Watermark.ForeColor = System.Drawing.Color.DodgerBlue
        xTa.Watermark.TextTransparency = 150
        xTa.Watermark.ShowBehind = False
        xTa.Watermark.PageRange = String.Empty
    End Sub

    ''' <summary>
    ''' The logo path comes from settings. A missing or unreadable file throws out of this method,
    ''' because nothing here catches it. Unlike the text watermark, the image is drawn behind the
    ''' content.
    ''' </summary>
    Public Shared Sub ApplyImageWatermark(xTa As DevExpress.XtraReports.UI.XtraReport)
        xTa.Watermark.Image = Drawing.Bitmap.FromFile(SettingsModule.Settings.sets_logo_3)

        xTa.Watermark.ImageAlign = System.Drawing.ContentAlignment.TopCenter

        xTa.Watermark.ImageTiling = False
        xTa.Watermark.ImageViewMode = DevExpress.XtraPrinting.Drawing.ImageViewMode.Stretch
        xTa.Watermark.ImageTransparency = 150
        xTa.Watermark.ShowBehind = True
        xTa.Watermark.PageRange = String.Empty
    End Sub

    ''' <summary>
    ''' Any failure to write the schema is silently ignored.
    ''' </summary>
    Public Shared Sub WriteTableSchema(table As DataTable, fileName As String)

        Try
            table.WriteXmlSchema(fileName)

        Catch
        End Try

    End Sub

End Class
