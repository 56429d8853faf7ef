' Shared helpers that download a text file, open a stored attachment, export one record and its
' thread rows to a text file, and resize images. DownloadTextFile saves into the folder stored
' under "FromFolder" in DataAccess.RegistryStore and then reads that file back. ExportRecordToFile
' reads one header row through a SqlClient reader or an OleDb reader, chosen by
' DataAccess.IsLocalMode. It then reads the Kana_Kana rows for the same id and writes everything
' as "ö"-separated lines. The two resize routines fit an image inside a box and save it as JPEG,
' and ScaleImageStream scales by a fixed factor.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Public NotInheritable Class FileUtilities

    ''' <summary>
    ''' Returns the downloaded text, or an empty string when the URL is blank or unreachable. It
    ''' also returns an empty string on any exception, after showing a 10-second alert. If
    ''' "FromFolder" is blank, Path.Combine yields just fileName, so the file lands in the current
    ''' directory. An existing file of that name is overwritten and the file is left on disk.
    ''' </summary>
    Public Shared Function DownloadTextFile(ByVal url As String, ByVal fileName As String) As String
        Try
            ' A Nothing url throws here and ends in the Catch, not in an unhandled error.
            If url.Trim = String.Empty Then Return String.Empty
            If Not AppHelper.IsUrlReachable(url) Then
                Return String.Empty
            End If
            Dim folder As String
            folder = CStr(DataAccess.RegistryStore.GetValue("FromFolder", String.Empty))
            AppHelper.EnsureDataFolder(False)
            Dim targetPath As String = IO.Path.Combine(folder, fileName)


            Dim client As New WebClient
            client.Encoding = Encoding.UTF8
            client.DownloadFile(url, targetPath)
            ' ReadAllText decodes the saved bytes itself, as UTF-8 unless a byte order mark says
            ' otherwise.
            Return File.ReadAllText(targetPath)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Get From File " & ex.Message.ToString, 10000)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' An empty filePath means the path is looked up from the Anhang table by recordId. A Nothing
    ''' filePath throws on .Length and is reported by the Catch alert.
    ''' </summary>
    Public Shared Sub OpenDocument(ByVal recordId As Integer, ByVal filePath As String, ByVal openWithShell As Boolean)
        Try

            If filePath.Length = 0 Then
                ' The query text is kept in the shared AppHelper.LastReportPath before it runs, so
                ' other code can read the last statement used.
                AppHelper.LastReportPath = "select Anhang from Anhang where pid='" & recordId.ToString & "'"
                filePath = DataAccess2.ExecuteScalarString(AppHelper.LastReportPath)
            End If


            If filePath.Length > 0 Then
                If openWithShell = True Then
                    ' Process.Start hands the path to the shell, which opens it with the program
                    ' associated with its extension.
                    Process.Start(filePath)
                Else
                    DataImporter.ShowDocument(filePath, False)
                End If
            Else
                GridHelper.ShowErrorAlert("Anhang not found", 5000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("ExecFile " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True once the file is written. It returns False when the header row or the thread
    ''' table is missing, and the "not found" boxes appear even when showErrors is False. Other
    ''' exceptions return False and are shown only if showErrors is set.
    ''' </summary>
    Public Shared Function ExportRecordToFile(ByVal recordId As Integer, ByVal folder As String, ByVal openAfterExport As Boolean, ByVal showErrors As Boolean) As Boolean
        Try
            Dim line As String

            If folder = String.Empty Then
                ' GetDirectoryName takes the parent of the stored path. "C:\Data\In" gives
                ' "C:\Data", while "C:\Data\In\" gives "C:\Data\In".
                folder = Path.GetDirectoryName(CStr(DataAccess.RegistryStore.GetValue("FromFolder", Application.StartupPath)))
            End If

            Dim separator As String
            separator = "ö"

            Dim query As String = "select Header1, Header2, Sender, Empfänger, Timestamp, Kanal from " & DataAccess.BuildQualifiedPath("EinzelKoloneInEC", "BriefKanal") & "." & DataAccess.BuildQualifiedPath("KanalTabelle", "BriefKanal") & " where id=" & recordId.ToString
            Dim fileName As String
            Dim threadTable As DataTable
            Dim stream As FileStream
            Dim writer As StreamWriter
            Dim timestamp As Date

            Dim channel As String
            Dim senderName As String
            Dim header1 As String
            Dim recipient As String
            Dim header2 As String
            ' Both branches read the same six columns, so a change to one must be repeated in the
            ' other. A DBNull in any of them makes CStr throw and ends in the Catch.
            If DataAccess.IsLocalMode = True Then
                Dim reader As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.SelectCommand, query, True)
                Try
                    If reader.HasRows = True Then
                        reader.Read()
                        timestamp = CDate(reader("Timestamp"))
                        channel = CStr(reader("Kanal"))
                        senderName = CStr(reader("Sender"))
                        header1 = CStr(reader("Header1"))
                        recipient = CStr(reader("Empfänger"))
                        header2 = CStr(reader("Header2"))
                        ' The header line is the timestamp as MMdd_HHmm (two-digit month and day,
                        ' underscore, 24-hour hour and minute), then Kanal, Sender and Header1,
                        ' separated by "ö".
                        line = Format(reader("Timestamp"), "MMdd_HHmm") & separator & reader("Kanal") & separator & reader("Sender") & separator & reader("Header1")
                    Else
                        XtraMessageBox.Show(TranslationModule.Translate("Kanaldaten nicht gefunden"), TranslationModule.Translate("MyApp"), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                        Return False
                    End If
                Finally
                    ' Finally closes the reader on the early Return False as well.
                    reader.Close()
                    reader = Nothing
                End Try
            Else
                Dim oleReader As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.OleConnection, query, True)
                Try
                    If oleReader.HasRows = True Then
                        oleReader.Read()
                        timestamp = CDate(oleReader("Timestamp"))
                        channel = CStr(oleReader("Kanal"))
                        senderName = CStr(oleReader("Sender"))
                        header1 = CStr(oleReader("Header1"))
                        recipient = CStr(oleReader("Empfänger"))
                        header2 = CStr(oleReader("Header2"))
                        line = Format(oleReader("Timestamp"), "MMdd_HHmm") & separator & oleReader("Kanal") & separator & oleReader("Sender") & separator & oleReader("Header1")
                    Else
                        XtraMessageBox.Show(TranslationModule.Translate("Kanaldaten nicht gefunden"), TranslationModule.Translate("MyApp"), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                        Return False
                    End If
                Finally
                    oleReader.Close()
                    oleReader = Nothing
                End Try
            End If

            ' Thread rows come ordered by id, so the lines are written in id order.
            query = "select * from Kana_Kana where einzelKolonneInec=" & recordId.ToString & " order by id "
            threadTable = DataAccess2.FillDataTable(query, "OrderBy id")
            If threadTable Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Thread nicht gefunden:") & " " & CStr(recordId), TranslationModule.Translate("MyApp"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return False
            End If
            threadTable.PrimaryKey = New DataColumn() {threadTable.Columns("id")}
            fileName = "Mail"

            ' Example: Kanal "Fax In", Empfänger "Ops" and Header1 "42" give "Mail" + MMdd_HHmm +
            ' "FaxIn_" + "Ops_________" + "000042_" + the cleaned Header2. The padding only
            ' lengthens values, so longer ones keep their full length.
            fileName = fileName & Format(timestamp, "MMdd_HHmm")
            fileName = fileName & channel.Replace(" ", String.Empty) & "_"
            fileName = fileName & recipient.PadRight(12, "_"c)
            fileName = fileName & header1.PadLeft(6, "0"c) & "_"
            fileName = fileName & AppHelper.RemoveFormattingChars(header2.Replace(" "c, "_"c), "_")

            fileName = AppHelper.CombinePathSegments(folder, fileName & ".txt")


            ' windows-1252 writes "ö" and other umlauts as one byte each. FileMode.Create
            ' overwrites any earlier export with the same name.
            Dim fileEncoding As Encoding = Encoding.GetEncoding("windows-1252")
            stream = New FileStream(fileName, FileMode.Create)
            Try
                writer = New StreamWriter(stream, fileEncoding)

                writer.WriteLine(line)
                ' Each thread row becomes one line of seven fields, in this order: Timestamp,
                ' Kanal, Header1, Header2, Sender, Empfänger, Text.
                For Each row As DataRow In threadTable.Rows
                    line = row("Timestamp") & separator & row("Kanal") & separator
                    line += row("Header1") & separator & row("Header2") & separator
                    line += row("Sender") & separator & row("Empfänger") & separator & AppHelper.ToStringOrEmpty(row("Text"))
                    writer.WriteLine(line)
                Next
                ' The writer is flushed first because closing only the underlying stream would
                ' drop text still held in the writer's buffer.
                writer.Flush()
                stream.Flush()
            Finally
                stream.Close()
            End Try
            If openAfterExport = True Then
                AppHelper.OpenFileWithSplash(fileName)
            End If
            Return True
        Catch ex As Exception
            If showErrors Then
                XtraMessageBox.Show("*** " & ex.Message.ToString, "MyApp")
            End If
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Fits the image inside maxWidth by maxHeight and keeps its aspect ratio. If the image already
    ''' fits and keepSmaller is False, nothing is written. If keepSmaller is True, the image is
    ''' re-encoded at its own size. The output is always JPEG, whatever targetPath's extension, and
    ''' errors go to a message box.
    ''' </summary>
    Public Shared Sub ResizeImageFile(ByVal sourcePath As String, ByVal targetPath As String, ByVal maxWidth As Integer, ByVal maxHeight As Integer, ByVal keepSmaller As Boolean)
        Try
            Dim source As New Bitmap(sourcePath)
            Dim graphic As Graphics
            Dim scale As Decimal
            Dim ratioWidth As Decimal
            Dim ratioHeight As Decimal

            If source.Width <= maxWidth And source.Height <= maxHeight Then
                If Not keepSmaller Then
                    source.Dispose()
                    Return
                Else

                    maxWidth = source.Width
                    maxHeight = source.Height
                End If
            Else
                ' Taking the larger ratio makes the side that overflows most fit exactly, so the
                ' other side fits too. Example: 4000x3000 into 800x800 gives ratios 5 and 3.75,
                ' scale 5, and an 800x600 result.
                ratioWidth = New Decimal(source.Width / maxWidth)
                ratioHeight = New Decimal(source.Height / maxHeight)
                If ratioWidth < ratioHeight Then
                    scale = ratioHeight
                Else
                    scale = ratioWidth
                End If

                ' The Decimal results are rounded when assigned to the Integer parameters.
                maxHeight = Decimal.Divide(source.Height, scale)
                maxWidth = Decimal.Divide(source.Width, scale)
            End If

            Dim target As Bitmap
            target = New Bitmap(maxWidth, maxHeight)
            graphic = Graphics.FromImage(target)
            graphic.InterpolationMode = InterpolationMode.HighQualityBicubic
            graphic.CompositingQuality = Drawing2D.CompositingQuality.HighQuality
            graphic.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            graphic.DrawImage(source, New Rectangle(0, 0, maxWidth, maxHeight), New Rectangle(0, 0, source.Width, source.Height), GraphicsUnit.Pixel)
            ' The source is disposed before saving, because a Bitmap opened from a path keeps the
            ' file locked. This lets targetPath equal sourcePath.
            graphic.Dispose()
            source.Dispose()
            target.Save(targetPath, Imaging.ImageFormat.Jpeg)
            target.Dispose()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Same sizing and JPEG output as ResizeImageFile, but exceptions propagate to the caller
    ''' instead of being shown.
    ''' </summary>
    Public Shared Sub ResizeImageFileUnguarded(ByVal sourcePath As String, ByVal targetPath As String, ByVal maxWidth As Integer, ByVal maxHeight As Integer, ByVal keepSmaller As Boolean)
        Dim source As New Bitmap(sourcePath)
        Dim graphic As Graphics
        Dim scale As Decimal
        Dim ratioWidth As Decimal
        Dim ratioHeight As Decimal

        If source.Width <= maxWidth And source.Height <= maxHeight Then
            If Not keepSmaller Then
                source.Dispose()
                Return
            Else
                maxWidth = source.Width
                maxHeight = source.Height
            End If
        Else
            ratioWidth = New Decimal(source.Width / maxWidth)
            ratioHeight = New Decimal(source.Height / maxHeight)
            If ratioWidth < ratioHeight Then
                scale = ratioHeight
            Else
                scale = ratioWidth
            End If

            maxHeight = Decimal.Divide(source.Height, scale)
            maxWidth = Decimal.Divide(source.Width, scale)
        End If

        Dim target As Bitmap
        target = New Bitmap(maxWidth, maxHeight)
        graphic = Graphics.FromImage(target)
        graphic.InterpolationMode = InterpolationMode.HighQualityBicubic
        graphic.CompositingQuality = Drawing2D.CompositingQuality.HighQuality
        graphic.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        graphic.DrawImage(source, New Rectangle(0, 0, maxWidth, maxHeight), New Rectangle(0, 0, source.Width, source.Height), GraphicsUnit.Pixel)
        graphic.Dispose()
        source.Dispose()
        target.Save(targetPath, Imaging.ImageFormat.Jpeg)
        target.Dispose()
    End Sub

    ''' <summary>
    ''' Scales both sides by factor and ignores any bounding box. Example: 0.5 on 640x480 gives
    ''' 320x240. A factor that rounds a side to 0 makes the Bitmap constructor throw. The output
    ''' stream is written in the source's own format and left open for the caller.
    ''' </summary>
    Public Shared Sub ScaleImageStream(ByVal factor As Double, ByVal input As Stream, ByVal output As Stream)
        Dim source As Image = Image.FromStream(input)
        Dim graphic As Graphics
        Dim target As Bitmap
        Dim newWidth As Integer
        Dim newHeight As Integer
        newWidth = CInt(source.Width * factor)
        newHeight = CInt(source.Height * factor)
        target = New Bitmap(newWidth, newHeight)
        graphic = Graphics.FromImage(target)
        graphic.CompositingQuality = CompositingQuality.HighQuality
        graphic.SmoothingMode = SmoothingMode.HighQuality
        graphic.InterpolationMode = InterpolationMode.HighQualityBicubic

        Dim bounds As Rectangle
        bounds = New Rectangle(0, 0, newWidth, newHeight)
        graphic.DrawImage(source, bounds)
        ' Save runs before source is disposed because RawFormat is read from source, and an image
        ' from FromStream needs its input stream while it is in use.
        target.Save(output, source.RawFormat)
        graphic.Dispose()
        target.Dispose()
        source.Dispose()
    End Sub

End Class
