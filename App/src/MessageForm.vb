' Shows a message to the user: the constructor puts the given text in the memo, loading closes any
' DevExpress splash screen and translates the form, and the OK button closes it.
Imports System.Text, System.IO, DevExpress.XtraGrid.Columns
Imports System.ComponentModel.DataAnnotations
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors

Public NotInheritable Class MessageForm
    Public Sub New(Optional ByVal message As String = "")
        InitializeComponent()
        ' Set after InitializeComponent, because the memo control exists only once that call has
        ' run.
        MessageMemo.Text = message
    End Sub
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OkButton.Click
        Me.Close()
    End Sub

    Private Sub MessageForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        Catch ex As Exception
            ' A failure to close the splash screen is only reported in a timed alert, so the form
            ' still finishes loading.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' This sits in Finally so the form is translated whether or not closing the splash
            ' screen threw.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)

        End Try
    End Sub

End Class
