''' <summary>
''' Lets the user derive a per-unit value for the focused row of the grid on the form from
''' ServiceRegistry.GetRecordEditForm5 and write it back into that row. On load it checks feature 6,
''' requires a non-group row with a non-empty ID, shows the row's "ana2" text and fills the divisor
''' from a database scalar query keyed by that ID. Editing either spin box recomputes the unitValue
''' field, and Apply copies that field into the row's "SpinEdit1" cell.
''' </summary>
Public NotInheritable Class UnitPriceForm
    Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Shared by CalculateUnitValue and ApplyButton_Click: Apply writes whatever the last
    ''' recalculation left here, or 0 if no spin edit has fired.
    ''' </summary>
    Dim unitValue As Decimal = 0
    Dim infoText As String
    Private Sub UnitPriceForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            If (MainMenuHelper.IsFeatureAllowed(6, "İşlem Gören Modülün Anahtar Kodu")) = False Then
                ' The splash screen is closed before the error box is shown, and the Finally block
                ' still runs after Exit Sub.
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("İşlem Gören Modülün Anahtar Kodu HATA : ") & 6 & ", yöneticinizden yardım alabilirsiniz.. Kullanıcı : " & AppHelper.AppInfo, TranslationModule.Translate("UYARI!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            Dim IlkSatir As Integer
            IlkSatir = ServiceRegistry.GetRecordEditForm5().GridView1.FocusedRowHandle

            ' Uses And, not AndAlso, so IsGroupRow is evaluated even when the ID check already
            ' fails.
            If AppHelper.IsNullOrEmptyValue(ServiceRegistry.GetRecordEditForm5().GridView1.GetRowCellValue(IlkSatir, "ID")) = False And ServiceRegistry.GetRecordEditForm5().GridView1.IsGroupRow(IlkSatir) = False Then
                StarLeftLabel.Text = ServiceRegistry.GetRecordEditForm5().GridView1.GetRowCellValue(IlkSatir, "ana2")
                ' Single quotes in the ID are doubled so it fits inside the quoted SQL literal.
                ' Setting EditValue raises DivisorSpin_EditValueChanged, which triggers a
                ' recalculation.
                DivisorSpin.EditValue = DataAccess2.ExecuteScalarDecimal("SELECT U_stokyeristima('" & DataAccess.BuildQualifiedPath("1", "0") & "','" & Replace(Convert.ToString(ServiceRegistry.GetRecordEditForm5().GridView1.GetRowCellValue(IlkSatir, "ID")), "'", "''") & "')")

            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Lütfen 1 Takım Satırı Seçiniz!"), TranslationModule.Translate("UYARI!"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Form Load Hatası! : " & ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
            ValueSpin.Select()
        End Try
    End Sub
    Private Sub ApplyButton_Click(sender As Object, e As EventArgs) Handles ApplyButton.Click
        Try
            Dim IlkSatir As Integer
            IlkSatir = ServiceRegistry.GetRecordEditForm5().GridView1.FocusedRowHandle

            ' The focused row is read again at click time rather than reused from load.
            If AppHelper.IsNullOrEmptyValue(ServiceRegistry.GetRecordEditForm5().GridView1.GetRowCellValue(IlkSatir, "ID")) = False And ServiceRegistry.GetRecordEditForm5().GridView1.IsGroupRow(IlkSatir) = False Then
                ServiceRegistry.GetRecordEditForm5().GridView1.SetRowCellValue(IlkSatir, "SpinEdit1", unitValue)
                GridHelper.ShowErrorAlert(TranslationModule.Translate("Değer atandı!"), 5000)
                Me.Close()
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Lütfen 1 Takım Satırı Seçiniz!"), TranslationModule.Translate("UYARI!"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Namevalue hafıza atama Hatası! : " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub CalculateUnitValue()
        Try
            ' A zero divisor gives 0 instead of a division error. Example: value 10 and divisor 4
            ' give 2.5. Any exception, such as an empty EditValue, is swallowed and leaves
            ' unitValue and the label unchanged.
            If DivisorSpin.EditValue <> 0 Then
                unitValue = ValueSpin.EditValue / DivisorSpin.EditValue
            Else
                unitValue = 0
            End If

            ' Rounding only affects the display. For 1/3 the label shows 0.33333333, while
            ' unitValue keeps full Decimal precision for Apply.
            ResultLabel.Text = Math.Round(unitValue, 8, MidpointRounding.AwayFromZero)
        Catch

        End Try
    End Sub

    Private Sub ValueSpin_EditValueChanged(sender As Object, e As EventArgs) Handles ValueSpin.EditValueChanged
        CalculateUnitValue()
    End Sub

    Private Sub DivisorSpin_EditValueChanged(sender As Object, e As EventArgs) Handles DivisorSpin.EditValueChanged
        CalculateUnitValue()
    End Sub

    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub
End Class
