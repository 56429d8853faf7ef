' Loads one service record by id into the form's fields, then on a button click validates the
' input, asks for confirmation and updates that service's transaction rows inside an OleDb
' transaction. The constructor stores the id and a mode, and both handlers read them. Mode 1 or 2
' picks the load query and the status value 3 or 5 written on save. Loading reads through a shared
' DataAccess2 reader, while saving opens its own connection and commits only after a follow-up id
' check.
Imports DevExpress.XtraEditors
Imports System.Data.OleDb

Public NotInheritable Class RecordDetailForm
    ''' <summary>
    ''' Set only by the constructor, default 1. Any other value matches neither branch in either
    ''' handler, so on save Stat stays 0.
    ''' </summary>
    Dim InputMode As Byte
    ''' <summary>
    ''' Zero or below makes Load show an error alert instead of querying.
    ''' </summary>
    Dim JasaId As Integer = 0
    ''' <summary>
    ''' Kept as a field so the Finally block in Load can close it after an exception.
    ''' </summary>
    Dim DBRead As OleDbDataReader
    Dim StrInput As String

    ''' <summary>
    ''' InitializeComponent runs first so the controls exist before Load fills them.
    ''' </summary>
    Sub New(id As Integer, Optional mode As Byte = 1)
        InitializeComponent()
        JasaId = id
        InputMode = mode
    End Sub

    Private Sub RecordDetailForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If JasaId > 0 Then
                '-----------------------
                'terima data row
                '-----------------------

                If InputMode = 1 Then
                    StrInput = "SELECT * FROM tb_mstr_jasa WHERE id_jasa=" & JasaId & ""
                ElseIf InputMode = 2 Then
                    StrInput = "SELECT idTrxJasa FROM tb_trx_jasa WHERE id_jasa=" & JasaId & ""
                End If
                DBRead = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, StrInput, True)

                ' Only the first row is read, and the four columns are fetched by name.
                If DBRead.HasRows Then
                    DBRead.Read()

                    nm_jasa.Text = DBRead.Item("nm_jasa")
                    TextEdit9.Text = DBRead.Item("harga_jasa")
                    no_jasa.Text = DBRead.Item("no_jasa")
                    KerusakanText.Text = DBRead.Item("keterangan")
                    DBRead.Close()
                    ' Set to Nothing so the Finally block does not close it a second time.
                    DBRead = Nothing
                End If


            Else
                GridHelper.ShowTimedAlert(TranslationModule.Translate("Kesalahan menerima Data Jasa !"), 10000)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            If DBRead IsNot Nothing Then
                DBRead.Close()
                DBRead = Nothing
            End If
            ' In Finally, so captions are translated even when loading failed.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try

    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim cn As OleDbConnection
        Dim cm As OleDbCommand
        Dim Tr As OleDbTransaction
        Dim Stat As Byte
        Try
            ' Checks run in order: date, then price notes, then confirmation. Any failure exits
            ' before a connection is opened.
            If Not IsDate(gara_Date.EditValue) Then
                XtraMessageBox.Show(TranslationModule.Translate("Tanggal Pengerjaan tidak valid!"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            ElseIf HargaJasaText.Text.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Catatan harga jasa belum di isi!"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            ElseIf XtraMessageBox.Show(TranslationModule.Translate("Apakah data tersebut benar?"), TranslationModule.Translate("Konfirmasi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If

            cn = New OleDbConnection(DataAccess2.ConnectionString)
            cm = New OleDbCommand
            If cn.State = ConnectionState.Closed Then cn.Open()

            Tr = cn.BeginTransaction()
            cm.Connection = cn
            cm.Transaction = Tr
            Try
                If InputMode = 1 Then
                    Stat = 3
                ElseIf InputMode = 2 Then
                    Stat = 5
                End If
                'query update data
                StrInput = "UPDATE tb_trx_jasa SET stat=" + Stat.ToString() + ", id_jasa=" + JasaId.ToString() + ", tglKembali_skrg=?, ket_jasa=?, tgl_janji=? WHERE id_jasa=?"
                ' Stat and JasaId are joined into the text, and the remaining values are bound.
                ' For example, mode 2 with id 7 gives "SET stat=5, id_jasa=7 ... WHERE id_jasa=?"
                ' with 7 bound last.
                cm.CommandText = StrInput
                ' OleDb binds parameters by position, not by name, so these four must stay in the
                ' same order as the ? marks: return date, price notes, deadline, service id.
                cm.Parameters.AddWithValue("@tglKembali_skrg", AppHelper.SwapDayMonthFormat(AppHelper.GetTodayShortDate()))
                cm.Parameters.AddWithValue("@ket_jasa", HargaJasaText.Text)
                cm.Parameters.AddWithValue("@tgl_janji", AppHelper.SwapDayMonthFormat(gara_Date.Text))
                cm.Parameters.AddWithValue("@id_jasa", JasaId)
                cm.ExecuteNonQuery()
                ' Cleared so the next command on this object runs without the four update values.
                cm.Parameters.Clear()

                'check id
                cm.CommandText = "SELECT idTrxJasa FROM tb_trx_jasa WHERE idTrxJasa=(SELECT MAX(idTrxJasa) FROM tb_trx_jasa);"
                ' Runs inside the same transaction and returns the highest idTrxJasa in the whole
                ' table.
                Dim IdCheck = cm.ExecuteScalar()

                If IdCheck > 0 Then


                Else
                    GridHelper.ShowTimedAlert(TranslationModule.Translate("Kesalahan buat SPK Jasa !"), 10000)
                    Exit Sub
                End If

                ' Reached only when the check returned a positive id.
                Tr.Commit()
                GridHelper.ShowErrorAlert(TranslationModule.Translate("Berhasil buat SPK Jasa !"), 5000)
            Catch ex As Exception
                ' Undoes the update if the update or the check throws.
                Tr.Rollback()
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                ' Runs on every path out of the inner block, including the early exit.
                cn.Close()
            End Try
        Catch ex As Exception
            ' Catches failures from validation, opening the connection or starting the
            ' transaction.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
End Class
