' Prepares and tears down the profile form. On load it checks feature 67, reads the table schema
' for guidMyProfile into profile and gathers the matching controls into fields. It then either
' resets the controls for an address import or builds _categoryName from the schema fields and
' calls LoadView with cominmed. isAddressImport, guidMyProfile and cominmed are not assigned here,
' so they must hold their values before Load fires. The window bounds restored on load are saved
' again when the form closes.
Partial Public Class MainForm8
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents checkEdit31 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents actionButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents labelControl41 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents nameText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents checkEdit32 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents categoryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents labelControl44 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lookUpEdit21 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents labelControl45 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lookUpEdit22 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents labelControl46 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lookUpEdit23 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents commentMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents commentLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dateLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents labelControl49 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lookUpEdit25 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents comboBoxEdit9 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents labelControl50 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents comboBoxEdit10 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents autoCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents checkEdit35 As DevExpress.XtraEditors.CheckEdit

    Private isAddressImport As Boolean
    Private guidMyProfile As String
    Private profile As ProcessingState.ColumnLists
    Private fields As List(Of Control)
    Private cominmed As Integer


    ''' <summary>
    ''' Runs on FormClosed and pairs with the RestoreFormBounds call in OnFormLoad, so the window's
    ''' bounds are stored as the form closes.
    ''' </summary>
    Private Overloads Sub OnFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub

    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            If Not MainMenuHelper.IsFeatureAllowed(67, CallerVerifier.GetString2(-1144247508)) Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(67) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Me.Close()
            End If

            ' The wait cursor is reset to the arrow in the Finally block, so it is undone even
            ' when a later step throws.
            Me.Cursor = Cursors.WaitCursor

            ' chk2FA is made visible only when both conditions hold; otherwise its designed
            ' visibility is left unchanged.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = CallerVerifier.GetString2(-1144101506) Then
                chk2FA.Visible = True
            End If

            profile = DataAccess2.GetTableSchema(guidMyProfile)
            ' A schema whose Fields list is Nothing is reported to the user with a translated
            ' error message.
            If profile.Fields Is Nothing Then
                'fehlermeldung
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Me.Close()
            End If

            _selectorCode = CallerVerifier.GetString2(-1144101327)
            'Liste mit Feldern zusammenstellen
            fields = GridHelper.CollectFormControls(Me, profile)
            FormLauncher.RestoreFormBounds(Me, 1008, 560)

            'Modul-Gui anpassen
            InitializeControlTags()

            ' isAddressImport picks the mode: when true, TopBar is hidden and the controls are
            ' reset; when false, TopBar is shown, the value list is built and LoadView is called.
            If isAddressImport Then
                'Profil-Daten werden aus Adress-Datenbank-Tabelle importiert
                SaveButton2.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144241714))
                TopBar.Visible = False
                ResetControlValues()
            Else
                SaveButton2.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144204378))
                TopBar.Visible = True
                ' Built from guidMyProfile and the schema fields, with True as the third argument,
                ' and stored in _categoryName.
                _categoryName = SqlClauseBuilder.BuildArrayValueList(guidMyProfile, profile.Fields, True)
                LoadView(cominmed)
            End If
        Catch ex As Exception
            ' Any exception in the steps above lands here as a timed alert that carries the
            ' exception message, and the remaining load steps are skipped.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so the form's captions are translated whether loading
            ' succeeded or failed.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
            'Mauszeiger wieder normal
            Me.Cursor = Cursors.Arrow
        End Try

    End Sub

End Class
