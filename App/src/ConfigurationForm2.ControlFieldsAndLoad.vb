' Declares lookup, label, tab and group controls for the form and handles its close button and
' load. On load it first asks MainMenuHelper whether feature 214 is allowed. If it is not, it
' closes the splash screen, shows an error built from translated text and AppHelper.AppInfo, and
' closes the form. Loading then applies control tags and reads settings from the registry. Any
' exception is reported through a timed alert, and the form is translated in every case.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class ConfigurationForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class bind to these controls' events.
    ''' </summary>
    Friend WithEvents GetMarginLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GetScaleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetOrientationLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GetScaleLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GetDensityLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SetSourceLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GetDensityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSourceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SetOptionsTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GetOptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GetModeLookUp As DevExpress.XtraEditors.LookUpEdit

    Private Sub OnCloseClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SecondaryItemButton.ItemClick
        Me.Close()
    End Sub

    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Every "+" in the second argument is turned into "a" before the check; the message
            ' text below gets the same replacement.
            If MainMenuHelper.IsFeatureAllowed(214, Replace("HgSHSaqYq+c=", "+", "a")) = False Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("5DCE96818BCAC25A8D2A64BA3662CBF3") & CStr(214) & Replace("EtxLduosMeomevvFEvi0+x3V8TMObqeJwG+z14YilVU0GQiQxbLEBG0zsa6g+A7o", "+", "a") & AppHelper.AppInfo, TranslationModule.Translate("B81853784A1DB26D2D4875CE6FE625F6"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ApplyControlTags()
            LoadSettingsFromRegistry()

        Catch ex As Exception
            ' Errors from the feature check, tag setup or registry load end here and are not
            ' rethrown.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally
            ' Because this sits in Finally, the form is translated whether loading succeeded or
            ' failed.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try

    End Sub

End Class
