' Runs a camera preview that the user starts and stops, and reads barcodes from snapshots of it. A
' capture renders the camera control into a bitmap, which a ZXing BarcodeReader decodes. Each
' decoded value is appended as a new line in ResultMemo, so earlier results stay in place.
' Exceptions are shown through GridHelper.ShowTimedAlert.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports ZXing

Public NotInheritable Class BarcodeScannerForm
    Private Sub btnActivar(sender As Object, e As EventArgs) Handles StartButton.Click
        Try
            CameraControl.Start()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub btnDesactivar(sender As Object, e As EventArgs) Handles StopButton.Click
        CameraControl.Stop()
    End Sub

    Private Sub btnCapturar(sender As Object, e As EventArgs) Handles CaptureButton.Click
        Try
            ' The settings button is hidden while DrawToBitmap runs, which keeps it out of the
            ' image passed to the decoder.
            CameraControl.ShowSettingsButton = False
            Dim bmp As New Bitmap(CameraControl.Width, CameraControl.Height)
            CameraControl.DrawToBitmap(bmp, New Rectangle(0, 0, CameraControl.Width, CameraControl.Height))

            Dim bReader As BarcodeReader = New BarcodeReader()
            Dim bResult As Result = bReader.Decode(bmp)
            ' Decode returns Nothing when it finds no barcode, so a miss adds nothing to the memo.
            If (bResult IsNot Nothing) Then
                ResultMemo.Text &= bResult.ToString & Environment.NewLine
            End If

            bmp.Dispose()
            CameraControl.ShowSettingsButton = True
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
End Class
