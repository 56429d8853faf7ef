' On form close, saves the five lookup editors' selections as DWORD values under
' DataAccess.SettingsKey, writing 0 for any editor that GridHelper.ValidateLookUpEdit rejects, and
' swallows every exception so closing the form never fails.
Imports System.Drawing.Imaging
Imports DevExpress.Utils
Imports DevExpress.Utils.Frames

Partial Public NotInheritable Class BatchProcessForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to this button's events.
    ''' </summary>
    Friend WithEvents CancelBatchButton As DevExpress.XtraEditors.SimpleButton

    Private Sub OnFormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' An exception in any of the first three writes skips all the writes after it, because
        ' this outer Catch ends the handler.
        Try
            ' Both branches write the same value name, so a rejected selection replaces any
            ' earlier stored value with 0.
            If GridHelper.ValidateLookUpEdit(PrimaryChoice, String.Empty, False, False) Then DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143169968), PrimaryChoice.EditValue, Microsoft.Win32.RegistryValueKind.DWord) Else DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143169968), 0, Microsoft.Win32.RegistryValueKind.DWord)
            If GridHelper.ValidateLookUpEdit(SecondaryChoice, String.Empty, False, False) Then DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143170034), SecondaryChoice.EditValue, Microsoft.Win32.RegistryValueKind.DWord) Else DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143170034), 0, Microsoft.Win32.RegistryValueKind.DWord)
            If GridHelper.ValidateLookUpEdit(TertiaryChoice, String.Empty, False, False) Then DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143169568), TertiaryChoice.EditValue, Microsoft.Win32.RegistryValueKind.DWord) Else DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143169568), 0, Microsoft.Win32.RegistryValueKind.DWord)
            ' If the language write throws, the profile write is also skipped, and the error is
            ' swallowed here.
            Try
                If GridHelper.ValidateLookUpEdit(LanguageChoice, String.Empty, False, False) Then DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143169596), LanguageChoice.EditValue, Microsoft.Win32.RegistryValueKind.DWord) Else DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143169596), 0, Microsoft.Win32.RegistryValueKind.DWord)
                If GridHelper.ValidateLookUpEdit(ProfileChoice, String.Empty, False, False) Then DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143169603), ProfileChoice.EditValue, Microsoft.Win32.RegistryValueKind.DWord) Else DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143169603), 0, Microsoft.Win32.RegistryValueKind.DWord)
            Catch

            End Try

        Catch
        End Try
    End Sub


End Class
