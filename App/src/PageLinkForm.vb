' Lets the user pick an entry from a lookup list, then opens a chart popup whose address comes
' from a stored link template. The constructor keeps the link, destination and title, Load fills
' the lookup, and the open button puts the chosen value into the link.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Public Class PageLinkForm

    ''' <summary>
    ''' The link template; OpenButton_Click replaces its REPLACEPARAMHERE marker with the formatted
    ''' path.
    ''' </summary>
    Private mlinktopopup As String
    Private mdestazione As String
    Private mtitle As String
    Public Sub New(ByVal link As String, ByVal destination As String, ByVal title As String)
        InitializeComponent()
        mlinktopopup = link
        mdestazione = destination
        mtitle = title

    End Sub

    Private Sub PageLinkForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ChoiceEdit.Tag = "" & TranslationModule.Translate("") & "" & TranslationModule.Translate("") & "" & TranslationModule.Translate("") & "" & TranslationModule.Translate("") & "" & TranslationModule.Translate("") & ""
            ' The lookup displays RAGIONESOCIALE and returns ANAGRAFICAID as its value, using the
            ' string stored in Tag as its source.
            GridHelper.BindLookUpFromFile(ChoiceEdit, CStr(ChoiceEdit.Tag), "RAGIONESOCIALE", "ANAGRAFICAID", String.Empty, False, 12)
            ChoiceEdit.EditValue = 0
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("tp_Lettura"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' This runs in Finally, so the form is translated even when binding fails.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub OpenButton_Click(sender As Object, e As EventArgs) Handles OpenButton.Click
        Try
            ' When ActivateOwnedForm returns True, no new popup is created.
            If FormLauncher.ActivateOwnedForm(Me, "") = True Then Return
            Dim sPathName As String
            sPathName = mlinktopopup
            Dim sParameter As String = ChartExporter.BuildFormattedPath(CInt(ChoiceEdit.EditValue), mdestazione)
            sPathName = sPathName.Replace("REPLACEPARAMHERE", sParameter)

            ' The last argument is True only when the chosen value is 4.
            Dim fncpopup As New ChartForm2(sPathName, mtitle, 1024, 728, IIf(ChoiceEdit.EditValue = 4, True, False))
            Me.AddOwnedForm(fncpopup)
            fncpopup.Show()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("tp_Lettura"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


End Class
