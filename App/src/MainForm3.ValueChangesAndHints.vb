' Recalculates totals when the form's values change, switches a set of editors and labels on or
' off with a hidden key combination, fills a memo from a lookup selection, and shows hint texts in
' message boxes. The value-changed handlers funnel into RecalculateTotals, and one of them does so
' only when _flag2 is set. The key handler flips the shared FormLauncher.IsEnabled flag, writes it
' to the settings registry key and then calls UpdateAdvancedVisibility, which reads the same flag.
' The hint handlers differ only in which label's text they display.
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors
Imports Microsoft.Web.WebView2.WinForms
Imports Microsoft.Web.WebView2.Core
Imports System.Data.SqlClient
Imports DevExpress.Utils.Drawing
Imports WooCommerceNET
Imports WooCommerceNET.WooCommerce.v3
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraPrinting
Imports Microsoft.Win32

Partial Public Class MainForm3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each numbered value-changed handler ignores its sender and arguments and runs a full
    ''' RecalculateTotals, so every wired control triggers the same recomputation.
    ''' </summary>
    Private Sub OnValueChanged1(sender As Object, e As System.EventArgs)
        RecalculateTotals()
    End Sub
    Private Sub OnValueChanged2(sender As Object, e As System.EventArgs)
        RecalculateTotals()
    End Sub

    Private Sub OnValueChanged3(sender As Object, e As System.EventArgs)
        RecalculateTotals()
    End Sub
    Private Sub OnValueChanged4(sender As Object, e As System.EventArgs)
        RecalculateTotals()
    End Sub

    Private Sub OnValueChanged5(sender As Object, e As System.EventArgs)
        RecalculateTotals()
    End Sub
    Private Sub OnValueChanged6(sender As Object, e As System.EventArgs)
        RecalculateTotals()
    End Sub


    ''' <summary>
    ''' Recalculates only while _flag2 is True, so changes to this control are ignored while the
    ''' flag is False.
    ''' </summary>
    Private Sub OnConditionalValueChanged(sender As Object, e As System.EventArgs)
        If _flag2 = True Then
            RecalculateTotals()
        End If
    End Sub

    ''' <summary>
    ''' Despite its name, this runs on every key press on the form and reacts only to Alt+Shift+F10.
    ''' VB's And evaluates all three tests, which is harmless here because they are plain booleans.
    ''' </summary>
    Private Sub OnFormLoad(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.F10 And e.Alt And e.Shift Then
                ' Toggling means each press inverts the current state, so two presses restore it.
                FormLauncher.IsEnabled = Not FormLauncher.IsEnabled
                ' save to registry
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144336600), FormLauncher.IsEnabled, RegistryValueKind.DWord)
                ' Runs after the flag is flipped so the controls pick up the new value.
                UpdateAdvancedVisibility()
            End If
        Catch
            ' ignore
        End Try
    End Sub
    ''' <summary>
    ''' Applies the inverse of FormLauncher.IsEnabled to every listed control. For example,
    ''' IsEnabled True gives Visible False, hiding all of them, and False shows them again. Any
    ''' exception is swallowed, so a failure partway leaves the earlier controls already changed.
    ''' </summary>
    Private Sub UpdateAdvancedVisibility()
        Try
            TextEdit18.Visible = Not FormLauncher.IsEnabled
            TextEdit17.Visible = Not FormLauncher.IsEnabled
            TextEdit16.Visible = Not FormLauncher.IsEnabled
            TextEdit15.Visible = Not FormLauncher.IsEnabled
            TextEdit14.Visible = Not FormLauncher.IsEnabled
            TextEdit24.Visible = Not FormLauncher.IsEnabled
            TextEdit23.Visible = Not FormLauncher.IsEnabled
            FirstTextBox.Visible = Not FormLauncher.IsEnabled
            TextEdit26.Visible = Not FormLauncher.IsEnabled
            SecondTextBox.Visible = Not FormLauncher.IsEnabled
            ThirdTextBox.Visible = Not FormLauncher.IsEnabled
            TextEdit19.Visible = Not FormLauncher.IsEnabled
            TextEdit21.Visible = Not FormLauncher.IsEnabled
            TextEdit22.Visible = Not FormLauncher.IsEnabled
            LabelControl19.Visible = Not FormLauncher.IsEnabled
            LabelControl27.Visible = Not FormLauncher.IsEnabled
            LabelControl26.Visible = Not FormLauncher.IsEnabled
            LabelControl28.Visible = Not FormLauncher.IsEnabled
            ThirdTextBox.Visible = Not FormLauncher.IsEnabled
            StatusLabel.Visible = Not FormLauncher.IsEnabled
            ValueTextBox.Visible = Not FormLauncher.IsEnabled
            LabelControl25.Visible = Not FormLauncher.IsEnabled
            TextEdit20.Visible = Not FormLauncher.IsEnabled

        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the memo text whenever the lookup selection changes, so earlier memo contents are
    ''' replaced rather than appended to.
    ''' </summary>
    Private Sub OnLookUpChanged(sender As Object, e As System.EventArgs) Handles LookUpEdit1.EditValueChanged


        ' The translated template receives the lookup's displayed text as its single format
        ' argument.
        MemoEdit1.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144333777)), LookUpEdit1.Text)

    End Sub


    Private Sub OnValueChanged7(sender As Object, e As System.EventArgs)
        RecalculateTotals()
    End Sub
    Private Sub OnValueChanged8(sender As Object, e As System.EventArgs)
        RecalculateTotals()
    End Sub

    Private Sub OnValueChanged9(sender As Object, e As System.EventArgs)
        RecalculateTotals()
    End Sub
    ''' <summary>
    ''' Each ShowHint handler shows one label's current text in an OK-only information box under the
    ''' same translated caption. Only the source label differs, so a hint's wording is changed
    ''' through its label's text.
    ''' </summary>
    Private Sub ShowHint1(sender As Object, e As System.EventArgs)
        XtraMessageBox.Show(LabelControl24.Text, TranslationModule.Translate(CallerVerifier.GetString2(-1144218070)), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ShowHint2(sender As Object, e As System.EventArgs)
        XtraMessageBox.Show(LabelControl23.Text, TranslationModule.Translate(CallerVerifier.GetString2(-1144218070)), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ShowHint3(sender As Object, e As System.EventArgs)
        XtraMessageBox.Show(LabelControl22.Text, TranslationModule.Translate(CallerVerifier.GetString2(-1144218070)), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ShowHint4(sender As Object, e As System.EventArgs)
        XtraMessageBox.Show(LabelControl21.Text, TranslationModule.Translate(CallerVerifier.GetString2(-1144218070)), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ShowHint5(sender As Object, e As System.EventArgs)
        XtraMessageBox.Show(LabelControl20.Text, TranslationModule.Translate(CallerVerifier.GetString2(-1144218070)), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ShowHint6(sender As Object, e As System.EventArgs)
        XtraMessageBox.Show(LabelControl29.Text, TranslationModule.Translate(CallerVerifier.GetString2(-1144218070)), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ShowHint7(sender As Object, e As System.EventArgs)
        XtraMessageBox.Show(LabelControl30.Text, TranslationModule.Translate(CallerVerifier.GetString2(-1144218070)), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    Private Sub ShowHint8(sender As Object, e As System.EventArgs)
        ' Uses FirstLabel rather than a numbered LabelControl, but otherwise behaves like the
        ' other hint handlers.
        XtraMessageBox.Show(FirstLabel.Text, TranslationModule.Translate(CallerVerifier.GetString2(-1144218070)), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ShowHint9(sender As Object, e As System.EventArgs)
        XtraMessageBox.Show(LabelControl31.Text, TranslationModule.Translate(CallerVerifier.GetString2(-1144218070)), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ShowHint10(sender As Object, e As System.EventArgs)
        ' Last hint handler, reading SecondLabel with the same caption and icon.
        XtraMessageBox.Show(SecondLabel.Text, TranslationModule.Translate(CallerVerifier.GetString2(-1144218070)), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
