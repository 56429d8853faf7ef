' Edits a block of text in a memo box and, on OK, writes it back to whichever target the caller
' supplied. The constructor stores an optional TextEdit, a caption string, a mode byte, and an
' optional grid view with a column. The load handler uses these to pick the starting text, and the
' OK handler uses them to pick where the text goes. Double-click or F10 opens an on-screen
' keyboard bound to the memo.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository

Public Class TextEntryForm


    Private gröid As DevExpress.XtraGrid.Views.Grid.GridView
    Dim gstcaption As String
    Dim entextIstendimi As TextEdit
    Dim gstcolumn As DevExpress.XtraGrid.Columns.GridColumn = Nothing
    Dim convfromgrşd As Byte

    Sub New(baslik As String, Optional EnText As TextEdit = Nothing, Optional convftgrd As Byte = 1, Optional gcaption As String = "", Optional grd As DevExpress.XtraGrid.Views.Grid.GridView = Nothing, Optional icl As DevExpress.XtraGrid.Columns.GridColumn = Nothing)
        InitializeComponent()
        Text = baslik
        entextIstendimi = EnText
        gstcaption = gcaption
        Me.convfromgrşd = convftgrd
        gröid = grd
        gstcolumn = icl
    End Sub

    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles CancelButton.Click
        Close()
    End Sub

    Sub Temizle(sender As Object, e As EventArgs) Handles ClearButton.Click
        MemoEditor.Text = String.Empty
    End Sub

    Sub formload(sender As Object, e As EventArgs) Handles Me.Load
        Try

            ' With a grid view, the text set here is replaced below by gstcaption, so grid callers
            ' must pass the current cell text as gcaption.
            If Not IsNothing(entextIstendimi) Then
                Me.MemoEditor.Text = entextIstendimi.Text
            ElseIf gstcaption.Length > 0 Then
                Me.MemoEditor.Text = gstcaption
            End If
            If Not IsNothing(gröid) Then
                Me.MemoEditor.Text = gstcaption

            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("formLoad : " & ex.Message.ToString, 10000)
        Finally
            ' Runs even when loading failed, so the form is always translated and the memo
            ' focused.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
            MemoEditor.Select()
        End Try

    End Sub

    Sub SpButtonTamam_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        Try
            ' The grid view takes priority over the TextEdit. With neither, mode 1 writes to
            ' PrimaryRecord, and any other mode drops the edited text.
            If Not IsNothing(gröid) Then
                gröid.SetRowCellValue(gröid.FocusedRowHandle, gstcolumn, MemoEditor.Text)
                ' Exit Sub inside Try still runs Finally, so the form closes here too.
                Exit Sub
            ElseIf Not IsNothing(entextIstendimi) Then
                entextIstendimi.Text = MemoEditor.Text
            ElseIf convfromgrşd = 1 Then
                ProcessingState.PrimaryRecord.HaAnahtariniAl = MemoEditor.Text
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("formLoad : " & ex.Message.ToString, 10000)
        Finally
            ' Closes after success and after a reported error alike.
            Close()
        End Try



    End Sub

    Private Sub Notlar_DoubleClick(sender As Object, e As EventArgs) Handles MemoEditor.DoubleClick
        Try
            ' Errors are ignored here because MnOl shows its own message.
            MnOl(MemoEditor, MemoEditor.Text, 0)
        Catch
        End Try
    End Sub

    Private Sub KeyişDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.F10 Then
                MnOl(MemoEditor, MemoEditor.Text, 0)
            End If
        Catch
        End Try
    End Sub


    Private Sub MnOl(td As TextEdit, cp As String, gelensize As Integer)
        Try
            Dim Mn As VirtualKeyboardForm = New VirtualKeyboardForm(td, cp, False, Nothing, False, True, False, gelensize, False, Nothing)
            ' Owning the keyboard form makes it close together with this form.
            AddOwnedForm(Mn)
            Mn.Show()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Uyarı!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


End Class
