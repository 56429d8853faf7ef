' Loads one MailCategory row, picked by the id given to the constructor, into four text boxes. On
' save, it inserts a new MailCategory row from those boxes plus a sender name typed into an input
' box. The insert and the follow-up statements share one connection and one transaction. The new
' row, its optional MailCategory2 and MailCategory3 rows and the flag update on the source row are
' therefore committed or rolled back together. After the commit, a registered grid form reloads
' its data and a lookup grid opens on the new id.
Imports System.Data.OleDb
Imports DevExpress.XtraEditors

Public NotInheritable Class RecordEditForm16

    ''' <summary>
    ''' Id of the source MailCategory row; the constructor sets it and both Load and save read it.
    ''' </summary>
    Private DDL_VERSIYON As Integer = 0
    Private EditReader As OleDbDataReader


    Sub New(ByVal id As Integer)
        InitializeComponent()

        DDL_VERSIYON = id
    End Sub

    Private SqlStr As String

    Private Sub RecordEditForm16_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Only a positive id triggers the read; zero or a negative id leaves the boxes empty
            ' and shows an alert.
            If DDL_VERSIYON > 0 Then

                SqlStr = "select * from MailCategory where ID=" & DDL_VERSIYON & ""

                EditReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, SqlStr, True)

                ' With no matching row the boxes keep their designer values and the reader is
                ' closed in Finally.
                If EditReader.HasRows Then
                    EditReader.Read()

                    TitleBox.Text = EditReader("Address")
                    ShortNameBox.Text = EditReader("UserValue")
                    CodeBox.Text = EditReader("Posta")
                    MemoBox.Text = EditReader("MailHeader")

                    ' Setting the reader to Nothing after closing it keeps Finally from closing it
                    ' a second time.
                    EditReader.Close()
                    EditReader = Nothing
                End If
            Else
                GridHelper.ShowTimedAlert(TranslationModule.Translate("Poţ Yeni eklemek Güncelleme Eklmek için önce kategori ekleyin"), 10000)
            End If


        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally
            If EditReader IsNot Nothing Then
                EditReader.Close()
                EditReader = Nothing
            End If

            ' Runs in Finally so the form is translated whether or not loading succeeded.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)

        End Try

    End Sub

    Private Sub satiryeni_Click(sender As Object, e As EventArgs) Handles SaveButton.Click

        Try
            ' Only Yes saves; No, Cancel and the default second button all skip the save.
            If (XtraMessageBox.Show(TranslationModule.Translate("Kayıtlı Tanımlı Kategorilerin yerine yenilerini eklemek üzeresiniz onaylıyor musunuz?"), TranslationModule.Translate("Onay Bekleniyor"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes) Then
                Dim cnc As New OleDbConnection(DataAccess2.ConnectionString)
                Dim cmd As New OleDbCommand
                If cnc.State = ConnectionState.Closed Then cnc.Open()
                Dim tnx As OleDbTransaction = cnc.BeginTransaction
                cmd.Connection = cnc
                cmd.Transaction = tnx
                Try


                    Dim output = InputBox(TranslationModule.Translate("Eposta Nasıl Görünsün Gönderici olarak"), TranslationModule.Translate("Onay Bekleniyor"), "Deniz Örnek", 300, 300)

                    ' The date is joined into the text, while the other five values bind by
                    ' position to the ? markers. OleDb ignores parameter names here, so the order
                    ' of the AddWithValue calls must match the column order.
                    SqlStr = "INSERT INTO [MailCategory]([CodeDate], [CodeName], [Address], [UserValue], [Posta], [MailHeader]) VALUES(" & AppHelper.SwapDayMonthFormat(AppHelper.GetTodayShortDate()) & ", ?, ?, ?, ?, ?)"

                    cmd.CommandText = SqlStr
                    cmd.Parameters.AddWithValue("@CodeName", output)
                    cmd.Parameters.AddWithValue("@Address", TitleBox.Text)
                    cmd.Parameters.AddWithValue("@UserValue", ShortNameBox.Text)
                    cmd.Parameters.AddWithValue("@Posta", CodeBox.Text)
                    cmd.Parameters.AddWithValue("@MailHeader", MemoBox.Text)

                    cmd.ExecuteNonQuery()
                    cmd.Parameters.Clear()

                    ' @@IDENTITY is read on the same connection straight after the insert, so it
                    ' returns the new row's id; the parameters were cleared first because this
                    ' statement takes none.
                    cmd.CommandText = "SELECT @@IDENTITY AS [@@IDENTITY]"

                    Dim id = cmd.ExecuteScalar


                    ' An id of zero or less is treated as a failed insert.
                    If id > 0 Then

                        If IsDefaultCheck.Checked Then

                            ' Links the new id to the source id, with 0 in the middle column here
                            ' and 1 in the MailCategory3 row below.
                            SqlStr = "INSERT INTO [MailCategory2]([ByUser], [Luser4], [Luser5]) SELECT " & id & ", 0, " & DDL_VERSIYON & ""

                            cmd.CommandText = SqlStr

                            cmd.ExecuteNonQuery()


                            SqlStr = "INSERT INTO [MailCategory3]([ByUser], [Luser44], [Luser55]) SELECT " & id & ", 1, " & DDL_VERSIYON & ""

                            cmd.CommandText = SqlStr

                            cmd.ExecuteNonQuery()


                        End If


                        If ApplyToAllCheck.Checked Then

                            ' Flags the source row, not the newly inserted one.
                            SqlStr = "UPDATE MailCategory SET CategorySign=1 where Id=" & DDL_VERSIYON & ""
                            cmd.CommandText = SqlStr

                            cmd.ExecuteNonQuery()
                        End If
                    Else
                        GridHelper.ShowTimedAlert(TranslationModule.Translate("Kayıt başarısız alanları kontrol edin"), 10000)
                        Return
                    End If

                    ' Reached only after every optional statement succeeds; any exception before
                    ' this line goes to Rollback.
                    tnx.Commit()

                    If ServiceRegistry.GetRecordGridForm55() IsNot Nothing Then
                        ServiceRegistry.GetRecordGridForm55().CargarDatos()
                    End If


                    FormLauncher.OpenLookUpSearchGrid(Me, CInt(id), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, "", Nothing)
                    GridHelper.ShowErrorAlert(TranslationModule.Translate("Bilgiler güncellendi"), 5000)

                Catch ex As Exception
                    tnx.Rollback()
                    XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Hata mesajı"), MessageBoxButtons.OK, MessageBoxIcon.Error)

                Finally
                    ' Runs on every path, including the early Return.
                    cnc.Close()

                End Try

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        End Try
    End Sub


End Class
