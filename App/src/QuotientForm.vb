' Divides the dividend by the divisor as either value changes and shows the quotient, then hands
' it back to the number entry form on apply. Each edit change calls refresh, which stores the
' quotient in ekg_ADU, the only state shared with the apply handler. On load, a permission check
' runs and the divisor can be prefilled by a scalar query. Double-clicking either edit opens an
' owned virtual keyboard for it.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraSplashScreen

Public Class QuotientForm
    Dim ekg_ADU As Decimal = 0
    Dim dataSourceMjenjacnica As String
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub QuotientForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If Not MainMenuHelper.IsFeatureAllowed(148, "abt_formVrijednosniKalkulator") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Nemate dopuštenje za pristup formi ") + CStr(148) + "!" + vbCrLf + AppHelper.AppInfo, TranslationModule.Translate("Greška..."), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' The divisor is prefilled only when the number entry form has a positive SelectedId;
            ' otherwise it keeps its designer value.
            If ServiceRegistry.GetNumberEntryForm().SelectedId > 0 Then
                DivisorEdit.EditValue = DataAccess2.ExecuteScalarDecimal("0" + DataAccess.BuildQualifiedPath("mjenjacnicaA", "euroCurrency") + "in" + CStr(ServiceRegistry.GetNumberEntryForm().SelectedId))
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("greskaTarget" + ex.Message.ToString, 10000)
        Finally
            ' Runs even after an error, so the form is always translated and focus lands on the
            ' dividend.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
            DividendEdit.Select()
        End Try
    End Sub

    Private Sub ApplyButton_Click(sender As Object, e As EventArgs) Handles ApplyButton.Click
        Try
            ' Writes the full-precision ekg_ADU, not the rounded label text, and it stays 0 until
            ' refresh has run.
            ServiceRegistry.GetNumberEntryForm().TextEdit6.EditValue = ekg_ADU
            Me.Close()

        Catch ex As Exception
            GridHelper.ShowTimedAlert("greskaTarget" + ex.Message.ToString, 10000)
        End Try
    End Sub


    Private Sub refresh()
        Try
            ' A zero divisor yields 0 instead of dividing. Any exception, such as from an empty
            ' value, is swallowed and leaves the previous quotient and label unchanged.
            If DivisorEdit.EditValue <> 0 Then
                ekg_ADU = CDec(DividendEdit.EditValue / DivisorEdit.EditValue)
            Else
                ekg_ADU = 0
            End If
            ' Rounding applies to the display only, for example 1/3 shows 0.33333333.
            ResultLabel.Text = Math.Round(ekg_ADU, 8, MidpointRounding.AwayFromZero)
        Catch
        End Try
    End Sub

    Private Sub DividendEdit_EditValueChanged(sender As Object, e As EventArgs) Handles DividendEdit.EditValueChanged
        refresh()
    End Sub

    Private Sub DivisorEdit_EditValueChanged(sender As Object, e As EventArgs) Handles DivisorEdit.EditValueChanged
        refresh()
    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub DividendDownButton_Click(sender As Object, e As EventArgs) Handles DividendDownButton.Click
        ' Each step of 1 changes EditValue, which fires EditValueChanged and so recomputes the
        ' quotient.
        DividendEdit.EditValue -= 1
    End Sub

    Private Sub SimpleButton5_Click(sender As Object, e As EventArgs) Handles SimpleButton5.Click
        DividendEdit.EditValue += 1
    End Sub

    Private Sub DivisorDownButton_Click(sender As Object, e As EventArgs) Handles DivisorDownButton.Click
        DivisorEdit.EditValue -= 1
    End Sub

    Private Sub DivisorUpButton_Click(sender As Object, e As EventArgs) Handles DivisorUpButton.Click
        DivisorEdit.EditValue += 1
    End Sub

    Private Sub DividendEdit_DoubleClick(sender As Object, e As EventArgs) Handles DividendEdit.DoubleClick
        Try
            ' An existing owned keyboard is reused, so at most one opens. A new one is bound to
            ' this edit and starts from its current value as text.
            If Not FormLauncher.ActivateOwnedForm(Me, "VirtualKeyboardForm") Then
                Dim co = New VirtualKeyboardForm(DividendEdit, CStr(DividendEdit.EditValue), False, Nothing, False, True, False, 0, False, Nothing)
                Me.AddOwnedForm(co)
                co.Show()
            End If
        Catch
        End Try
    End Sub

    Private Sub DivisorEdit_DoubleClick(sender As Object, e As EventArgs) Handles DivisorEdit.DoubleClick
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, "VirtualKeyboardForm") Then
                Dim co = New VirtualKeyboardForm(DivisorEdit, CStr(DivisorEdit.EditValue), False, Nothing, False, True, False, 0, False, Nothing)
                Me.AddOwnedForm(co)
                co.Show()
            End If
        Catch
        End Try
    End Sub


End Class
