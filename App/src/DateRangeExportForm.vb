' Exports rows from the LS_TICK_V2 query to a delimited UTF-8 text file, or shows them in a grid,
' for a chosen date range and set of checked items. On load, the form checks a feature permission,
' seeds both date editors from the DM_VANBAN dates and fills the item selector. Export and preview
' both call CheckValid first, then build the query from the same editor values through GetSQL.
' Export runs the query twice: once into a DataTable to size the progress bar, then through a
' reader that writes each row as it is read.
Imports System.Text
Imports System.IO
Imports System.IO.Compression
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils


Public NotInheritable Class DateRangeExportForm

    Private Sub Init(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            'loi kiem tra quyen duoc truy cap vao form
            If MainMenuHelper.IsFeatureAllowed(202, "") = False Then
                XtraMessageBox.Show(TranslationModule.Translate("Bạn không có quyền vào ""Xuất dữ liệu lịch sử Loger xuống MS Access SQL"" có mã=") & CStr(202) & "; của user=" & AppHelper.AppInfo, TranslationModule.Translate("Cảnh báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            RefreshFromDate()
            RefreshToDate()
            ' The Tag holds the column list handed to the binder. CheckAll then starts with every
            ' item checked, so a fresh export covers all items.
            ItemSelector.Tag = "MA_DOITUONG;TEN_DOITUONG" : GridHelper.BindCheckedComboBoxToQuery(ItemSelector, ItemSelector.Tag, "DM_DOITUONG", "")
            ItemSelector.CheckAll()
            FilePathEdit.Text = ""
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' This is in Finally so the form's captions are translated even when loading fails.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Public Sub RefreshToDate()
        Try
            ' The seed works as a floor. The newest NGAY_CHUNGTU replaces it only when later, so a
            ' max of 15/03/2005 is used, while a max of 1999, an empty table or NULL leaves
            ' 01/01/2000.
            Dim dte_init As Object = CDate("01/01/2000")
            DataAccess.BaseUrl = "SELECT max(NGAY_CHUNGTU) FROM DM_VANBAN"
            Dim gt As Object = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            If Not gt Is DBNull.Value Then
                If gt > dte_init Then : dte_init = gt : End If
            End If
            ' AliceBlue marks that the seed was kept and Azure that a real date was found. Any
            ' error is swallowed and leaves the editor unchanged.
            If dte_init = CDate("01/01/2000") Then
                ToDateEdit.BackColor = Color.AliceBlue
            Else
                ToDateEdit.BackColor = Color.Azure
            End If
            ToDateEdit.EditValue = dte_init
        Catch : End Try
    End Sub
    Public Sub RefreshFromDate()
        Try
            ' This mirrors RefreshToDate with a ceiling. The oldest date is used only when it is
            ' before 01/01/1990, so if every record is from 1995, the editor still shows
            ' 01/01/1990.
            Dim dte_init As Object = CDate("01/01/1990")
            DataAccess.BaseUrl = "SELECT min(NGAY_CHUNGTU) FROM DM_VANBAN"
            Dim gt As Object = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            If Not gt Is DBNull.Value Then
                If gt < dte_init Then : dte_init = gt : End If
            End If
            If dte_init = CDate("01/01/1990") Then
                FromDateEdit.BackColor = Color.AliceBlue
            Else
                FromDateEdit.BackColor = Color.Azure
            End If
            FromDateEdit.EditValue = dte_init
        Catch : End Try
    End Sub


    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        AppHelper.BrowseForSaveFile("", FilePathEdit.Text)
    End Sub

    Private Function CheckValid() As Boolean
        Try
            ' An unset or cleared date editor reports DateTime.MinValue, so that value means no
            ' date was entered.
            If FromDateEdit.DateTime = DateTime.MinValue Then
                XtraMessageBox.Show(TranslationModule.Translate("Bạn phải nhập ""Đến ngày""!"), TranslationModule.Translate("Cảnh báo"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If ToDateEdit.DateTime = DateTime.MinValue Then
                XtraMessageBox.Show(TranslationModule.Translate("Bạn phải nhập ""Từ ngày""!"), TranslationModule.Translate("Cảnh báo"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            ' Equal dates pass, so a single-day range is allowed.
            If FromDateEdit.DateTime > ToDateEdit.DateTime Then
                XtraMessageBox.Show(TranslationModule.Translate("Đến ngày phải lớn hơn hoặc bằng Từ ngày"), TranslationModule.Translate("Cảnh báo"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            Return True
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Cảnh báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
    Private Sub ExportButton_Click(sender As Object, e As EventArgs) Handles ExportButton.Click
        ' The Finally block re-enables the button and resets the cursor, including the early Exit
        ' Sub when validation fails.
        Me.Cursor = Cursors.WaitCursor : ExportButton.Enabled = False
        Try
            If CheckValid() = False Then : Exit Sub : End If
            Dim delimiter As Char = Microsoft.VisualBasic.ChrW(59)
            Dim mysql As String = String.Empty
            ' The full result is loaded here only to get a row count for the progress bar maximum.
            ' It is released at once and the query is run again through a reader.
            Dim dt As DataTable = DataAccess2.FillDataTable(GetSQL(), "")
            ProgressBar.Properties.Step = 1
            ProgressBar.Properties.PercentView = True
            ProgressBar.Properties.Maximum = dt.Rows.Count
            ProgressBar.Properties.Minimum = 0
            ProgressBar.EditValue = 0
            dt.Dispose() : dt = Nothing
            ' Both branches do the same work. The local mode goes through a SqlDataReader on
            ' DataAccess, and the other mode goes through an OleDb reader on
            ' DataAccess2.OleConnection.
            If DataAccess.IsLocalMode Then
                Dim rd As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.SelectCommand, GetSQL(), True)
                Dim ENCODING_UTF_8 As System.Text.Encoding = System.Text.Encoding.GetEncoding("utf-8")
                ' FileMode.Create overwrites an existing file. The file is created even when the
                ' query returns no rows, so an empty file is left behind after the warning.
                Dim Stream As New FileStream(FilePathEdit.Text, FileMode.Create)
                Dim sw As New StreamWriter(Stream, ENCODING_UTF_8)
                If rd.HasRows Then
                    Dim i As Integer
                    While rd.Read
                        ProgressBar.PerformStep() : ProgressBar.Update()
                        mysql = String.Empty
                        ' Every field, including the last, is followed by the delimiter. A row
                        ' with values A, B therefore becomes "A;B;" when the delimiter is a
                        ' semicolon.
                        For i = 0 To rd.FieldCount - 1
                            mysql += rd.Item(i) & delimiter
                        Next
                        sw.WriteLine(mysql)
                        ' Application.DoEvents lets the label and progress bar repaint during the
                        ' loop.
                        ProgressLabel.Text = CStr(ProgressBar.EditValue & " / " & ProgressBar.Properties.Maximum()) : Application.DoEvents()
                    End While
                Else
                    Me.Cursor = Cursors.Arrow
                    XtraMessageBox.Show(TranslationModule.Translate("Chưa có dữ liệu!"), TranslationModule.Translate("Cảnh báo"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
                rd.Close() : rd = Nothing
                sw.Flush() : Stream.Flush() : Stream.Close()
            Else
                Dim rd As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.OleConnection, GetSQL(), True)
                Dim ENCODING_UTF_8 As System.Text.Encoding = System.Text.Encoding.GetEncoding("utf-8")
                Dim Stream As New FileStream(FilePathEdit.Text, FileMode.Create)
                Dim sw As New StreamWriter(Stream, ENCODING_UTF_8)
                If rd.HasRows Then
                    Dim i As Integer
                    While rd.Read
                        ProgressBar.PerformStep() : ProgressBar.Update()
                        mysql = String.Empty
                        For i = 0 To rd.FieldCount - 1
                            mysql += rd.Item(i) & delimiter
                        Next
                        sw.WriteLine(mysql)
                        ProgressLabel.Text = CStr(ProgressBar.EditValue & " / " & ProgressBar.Properties.Maximum()) : Application.DoEvents()
                    End While
                Else
                    Me.Cursor = Cursors.Arrow
                    XtraMessageBox.Show(TranslationModule.Translate("Chưa có dữ liệu!"), TranslationModule.Translate("Cảnh báo"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
                rd.Close() : rd = Nothing
                sw.Flush() : Stream.Flush() : Stream.Close()
            End If

            Me.Cursor = Cursors.Arrow
            ' The question is shown once. Yes opens the export path with Process.Start and exits
            ' the loop. No or Cancel does nothing more.
            While XtraMessageBox.Show(TranslationModule.Translate("Bạn có muốn xem thư mục chứa câu truy vấn hay không?"), TranslationModule.Translate("Hỏi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes
                Process.Start(FilePathEdit.Text)
                Exit While
            End While
        Catch ex As Exception
            Me.Cursor = Cursors.Arrow
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Cảnh báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ExportButton.Enabled = True : Me.Cursor = Cursors.Arrow
        End Try
    End Sub
    Private Function GetSQL() As String
        ' The date editors' text is formatted by AppHelper.FormatQuotedDate. Single quotes in the
        ' checked-items value are doubled before it is placed inside the quoted literal.
        Return "SELECT * FROM LS_TICK_V2(" & DataAccess.No2 & "', '" & AppHelper.FormatQuotedDate(FromDateEdit.Text) & "', '" & AppHelper.FormatQuotedDate(ToDateEdit.Text) & "', '" & ItemSelector.EditValue.ToString.Replace("'", "''") & "')"
    End Function
    ''' <summary>
    ''' This builds the same text as GetSQL, but returns an empty string if building it throws.
    ''' </summary>
    Private Function GetSQLView() As String
        Try
            Return "SELECT * FROM LS_TICK_V2(" & DataAccess.No2 & "', '" & AppHelper.FormatQuotedDate(FromDateEdit.Text) & "', '" & AppHelper.FormatQuotedDate(ToDateEdit.Text) & "', '" & ItemSelector.EditValue.ToString.Replace("'", "''") & "')"
        Catch
            Return String.Empty
        End Try
    End Function
    Private Sub PreviewButton_Click(sender As Object, e As EventArgs) Handles PreviewButton.Click
        Try
            If CheckValid() = False Then : Exit Sub : End If
            Dim dt As DataTable = DataAccess2.FillDataTable(GetSQL(), "")

            ' A new GridForm8 is opened only when FormLauncher.ActivateOwnedForm returns False. It
            ' receives the loaded DataTable and becomes an owned form of this one. Errors in this
            ' handler are swallowed.
            If FormLauncher.ActivateOwnedForm(Me, "") = False Then
                Dim fmmdi As New GridForm8(String.Empty, TranslationModule.Translate("Xem file dữ liệu Loger xuống"), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, dt)
                Me.AddOwnedForm(fmmdi) : fmmdi.Show()
            End If

        Catch : End Try
    End Sub

End Class
