' Holds the form's editor controls and, once the form has closed, saves the selections of five
' lookup editors as DWORD values under DataAccess.SettingsKey. For each editor, OnFormClosed asks
' GridHelper.ValidateLookUpEdit whether it holds a usable selection. If it does, the editor's
' EditValue is written; if not, 0 is written under the same value name. Each value name comes from
' CallerVerifier.GetString2 with a fixed integer, and both branches for one editor use the same
' integer. Exceptions are caught and dropped, so closing never raises from here.
Imports Microsoft.Win32

Partial Public NotInheritable Class BatchPostingForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls' events. Of the editors declared
    ''' here, ThemeChoice, SecondaryChoice, ThirdChoice, LevelChoice and FourthChoice are the ones
    ''' whose values are saved on close.
    ''' </summary>
    Friend WithEvents GeneralTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents OptionsTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents NotesMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents MainTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents SearchGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ImportProgress As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ProgressLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ThemeChoice As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents StartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EnableCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ThemeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondaryChoice As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SecondaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ThirdChoice As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents OptionCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptionsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PathText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FourthChoice As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FourthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FifthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilterText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SixthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ShowLog As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents RememberCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents EndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ModeChoice As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ModeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LevelChoice As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LevelLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AutoStartCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MinimizeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ServerText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ServerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LanguageChoice As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LanguageLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProfileChoice As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ProfileLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExtraLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExtraChoice As DevExpress.XtraEditors.LookUpEdit

    ''' <summary>
    ''' Runs after the form has closed, so the editors still hold the user's last choices, but
    ''' nothing here can cancel the close. The outer Try covers the first three writes. If one of
    ''' them throws, every later write is skipped, including the nested block, and nothing is
    ''' reported.
    ''' </summary>
    Private Sub OnFormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            'depot warehouse
            If GridHelper.ValidateLookUpEdit(ThemeChoice, String.Empty, False, False) Then
                ' RegistryValueKind.DWord needs a value that converts to a 32-bit integer. An
                ' EditValue that does not, or Nothing, makes SetValue throw. The outer Catch then
                ' absorbs the exception and all remaining writes are lost.
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143169968), ThemeChoice.EditValue, RegistryValueKind.DWord)
            Else
                ' The value name is written with 0 rather than deleted. For example, an empty or
                ' invalid ThemeChoice stores DWORD 0 under the same name its selection would have
                ' used.
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143169968), 0, RegistryValueKind.DWord)
            End If

            'dépot factory
            If GridHelper.ValidateLookUpEdit(SecondaryChoice, String.Empty, False, False) Then
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143170034), SecondaryChoice.EditValue, RegistryValueKind.DWord)
            Else
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143170034), 0, RegistryValueKind.DWord)
            End If

            'FacBI Go Factory 2
            If GridHelper.ValidateLookUpEdit(ThirdChoice, String.Empty, False, False) Then
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143169568), ThirdChoice.EditValue, RegistryValueKind.DWord)
            Else
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143169568), 0, RegistryValueKind.DWord)
            End If

            ' This inner Try isolates the last two writes. A failure in LevelChoice's write skips
            ' FourthChoice's write. The three values written above are already stored, and the
            ' exception never reaches the outer Catch.
            Try
                'depot pour tranfert depot : magasin de livraison
                If GridHelper.ValidateLookUpEdit(LevelChoice, String.Empty, False, False) Then
                    DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143169596), LevelChoice.EditValue, RegistryValueKind.DWord)
                Else
                    DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143169596), 0, RegistryValueKind.DWord)
                End If

                ' Same pattern for FourthChoice: its EditValue when valid, otherwise 0, under its
                ' own fixed value name.
                If GridHelper.ValidateLookUpEdit(FourthChoice, String.Empty, False, False) Then
                    DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143169603), FourthChoice.EditValue, RegistryValueKind.DWord)
                Else
                    DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143169603), 0, RegistryValueKind.DWord)
                End If
            Catch
            End Try


        Catch
        End Try
    End Sub
    ''' <summary>
    ''' These editors are declared after the close handler, and OnFormClosed saves none of them.
    ''' </summary>
    Friend WithEvents GroupChoice As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TypeChoice As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FirstChoice As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SecondChoice As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents NoteText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
End Class
