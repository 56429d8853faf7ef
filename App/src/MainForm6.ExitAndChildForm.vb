' Handles two bar commands on the host form: confirming exit and opening a child form. The Friend
' WithEvents bar items let Handles clauses anywhere in this partial class bind to their ItemClick
' events. A private PageIndex integer is read and written only through GetActiveIndex and
' SetActiveIndex. Exit closes the form only on a Yes answer. The child command shows a wait form,
' tries FormLauncher.ActivateOwnedForm first, adds and shows the form from
' AppHost.AppHost.GetSettingsForm when that returns False, and closes the wait form in every case.
Partial Public NotInheritable Class AppHost
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents Button584 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button585 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button586 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SubItem143 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Button587 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button588 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button589 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SubItem144 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Button590 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button591 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button592 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents StaticItem15 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents SubItem145 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Button593 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button594 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button595 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button596 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button597 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button598 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button599 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button600 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button601 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button602 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' SubItem146, SubItem147, SubItem148 and SubItem150 are declared as BarButtonItem, not
    ''' BarSubItem, so they act as plain buttons despite their names.
    ''' </summary>
    Friend WithEvents SubItem146 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button603 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button604 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SubItem147 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button605 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button606 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SubItem148 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SubItem149 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Button607 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SubItem150 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button608 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button609 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button610 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button611 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button612 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button613 As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' As an Integer field it holds 0 until SetActiveIndex assigns another value.
    ''' </summary>
    Private PageIndex As Integer

    Private Function GetActiveIndex() As Integer
        Return Me.PageIndex
    End Function

    Private Sub SetActiveIndex(ByVal value As Integer)
        Me.PageIndex = value
    End Sub

    Private Sub ConfirmExit(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button1.ItemClick
        ' The default button is Button2 (No), so pressing Enter keeps the form open. No and Cancel
        ' both leave it open too. MyBase.Close still runs the form's normal closing events.
        If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143647991)), TranslationModule.Translate(CallerVerifier.GetString2(-1143647560)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then MyBase.Close()
    End Sub

    Private Sub OpenChildForm(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button2.ItemClick
        Try
            ' The arguments are parent Me, form type WaitForm, fade in, fade out, and False, so an
            ' already open wait form raises no exception.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' The key passed here comes from CallerVerifier.GetString2. When the call returns
            ' False, a new owned form is added and shown.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143481793)) Then
                ' AddOwnedForm ties the child to this host, so it minimizes and closes with it and
                ' stays in front of it.
                MyBase.AddOwnedForm(AppHost.AppHost.GetSettingsForm())
                AppHost.AppHost.GetSettingsForm().Show()
            End If
        Catch
        Finally
            ' Runs after success or a caught exception, so the wait form never stays on screen.
            ' False means no exception if it is already closed.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

End Class
