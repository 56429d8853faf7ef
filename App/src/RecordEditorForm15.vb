Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports Newtonsoft.Json.Linq
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports Ionic.Zip
Imports System.Text.Json

Partial Public NotInheritable Class RecordEditorForm15
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Both steps share one Try, so any exception is discarded and never reaches the caller. If the
    ''' rux call throws, the RecordEditorForm15 slot is not cleared.
    ''' </summary>
    Private Sub OnFormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            If UseSettingsFile = False Then
                ServiceRegistry.GetComponent76().rux()
            End If
            ' Runs after the rux call, and runs whatever UseSettingsFile holds, provided the rux
            ' call did not throw.
            ServiceRegistry.SetRecordEditorForm15(Nothing)
        Catch ex As Exception
        End Try
    End Sub
End Class
