' Backs a form whose buttons pass the InputEdit value through AppHelper's decimal helpers, at the
' precision in PrecisionSpin, and show the result in OutputEdit. Its export button walks every
' file under a chosen folder and its subfolders. Each non-empty file goes to X:\para.TXT if its
' name ends in .TXT in any case, and to X:\para.MRG otherwise. Each appended file is framed by
' numbered header and footer lines, with a separate count for each output.
Imports System.IO
Imports System.Text

Public NotInheritable Class FileExportForm
    Private Sub ConvertButton_Click(sender As Object, e As EventArgs) Handles ConvertButton.Click
        ' CByte throws when the spin value is outside 0 to 255, so precision is limited to that
        ' range.
        OutputEdit.Text = CStr(AppHelper.ParseRoundedDecimalNoNull(InputEdit.EditValue, CByte(PrecisionSpin.EditValue)))
    End Sub

    Private Sub FormatButton_Click(sender As Object, e As EventArgs) Handles FormatButton.Click
        OutputEdit.Text = AppHelper.NormalizeDecimalPoint(CStr(AppHelper.ParseRoundedDecimalNoNull(InputEdit.EditValue, CByte(PrecisionSpin.EditValue))))
    End Sub


    Private Sub PadButton_Click(sender As Object, e As EventArgs) Handles PadButton.Click
        ' PadLeft right-aligns the text in seven characters, so "1.5" becomes four spaces then
        ' "1.5"; text of seven or more characters is left unchanged.
        OutputEdit.Text = AppHelper.NormalizeDecimalPoint(CStr(AppHelper.ParseRoundedDecimalNoNull(InputEdit.EditValue, CByte(PrecisionSpin.EditValue)))).PadLeft(7, " "c)
    End Sub

    Private Sub PlainButton_Click(sender As Object, e As EventArgs) Handles PlainButton.Click
        ' Unlike the other buttons, this passes the raw input text straight to AppHelper without
        ' parsing it first.
        OutputEdit.Text = AppHelper.FormatDecimalDotText(CStr(InputEdit.EditValue), CByte(PrecisionSpin.EditValue))
    End Sub

    Private Sub ExportButton_Click(sender As Object, e As EventArgs) Handles ExportButton.Click
        Dim mrgWriter As StreamWriter = Nothing
        Dim txtWriter As StreamWriter = Nothing
        Try
            Dim folderPath As String = AppHelper.BrowseForFolderUntilValid("\bin\")
            Dim folder As System.IO.DirectoryInfo = New System.IO.DirectoryInfo(folderPath)
            ' AllDirectories makes the search include every subfolder, so files at any depth are
            ' merged.
            Dim files As System.IO.FileInfo() = folder.GetFiles("*", System.IO.SearchOption.AllDirectories)

            Dim mrgCount As Int32 = 0
            Dim txtCount As Int32 = 0

            Dim mrgPath As String = "X:\para.MRG"
            Dim txtPath As String = "X:\para.TXT"

            ' Inputs are read as UTF-8 unless a byte order mark says otherwise, but both outputs
            ' are written in Windows-1250, so characters outside that code page go through the
            ' encoder's fallback.
            Dim fileEncoding As Encoding = Encoding.GetEncoding("Windows-1250")


            ' FileMode.Create empties any earlier output, so each export replaces the previous
            ' files rather than adding to them.
            Dim mrgStream As New FileStream(mrgPath, FileMode.Create)
            Dim txtStream As New FileStream(txtPath, FileMode.Create)
            mrgWriter = New StreamWriter(mrgStream, fileEncoding)
            txtWriter = New StreamWriter(txtStream, fileEncoding)

            '7.3. foreach file put in endless file (also in text)
            For Each file As System.IO.FileInfo In files
                Dim reader As New System.IO.StreamReader(file.FullName, System.Text.Encoding.UTF8, True)
                Dim content As String = reader.ReadToEnd

                ' Empty files are skipped and take no number.
                If content.Length > 0 Then

                    ' For example, if a.txt is the third non-empty .txt file, it gets a header of
                    ' 20 dashes, 3*a.txt and 20 more dashes, then its content, then the same line
                    ' with | in place of *, then a blank line.
                    If file.FullName.ToUpper.EndsWith(".TXT") Then 'txt
                        txtCount += 1

                        'datos
                        txtWriter.WriteLine(New String("-"c, 20) + txtCount.ToString + "*" + file.Name + New String("-"c, 20))
                        txtWriter.WriteLine(content)
                        txtWriter.WriteLine(New String("-"c, 20) + txtCount.ToString + "|" + file.Name + New String("-"c, 20))
                        txtWriter.WriteLine()

                    Else
                        mrgCount += 1

                        'datos
                        mrgWriter.WriteLine(New String("-"c, 20) + mrgCount.ToString + "*" + file.Name + New String("-"c, 20))
                        mrgWriter.WriteLine(content)
                        mrgWriter.WriteLine(New String("-"c, 20) + mrgCount.ToString + "|" + file.Name + New String("-"c, 20))
                        mrgWriter.WriteLine()

                    End If
                End If

                reader.Close()
                reader.Dispose()
            Next

            mrgWriter.Flush()
            mrgWriter.Close()
            txtWriter.Flush()
            txtWriter.Close()

            GridHelper.ShowErrorAlert(" * Completado.", 5000)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Closing again here releases the outputs when an exception leaves the loop; after a
            ' successful run the second Close does nothing further.
            If mrgWriter IsNot Nothing Then mrgWriter.Close()
            If txtWriter IsNot Nothing Then txtWriter.Close()
        End Try


    End Sub

End Class
