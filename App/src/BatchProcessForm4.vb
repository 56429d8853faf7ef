' A form receives a bracketed, comma-separated list of order ids, shows how many there are, and on
' the button click updates each order's status in turn through
' ReportContext.PrintState.UpdateOrderStatus. Load splits the list into arr, and the click handler
' depends on it. An empty list makes Load show a message and close the form instead. The click
' first checks the options, asks for confirmation and checks a gate for multiple orders. It then
' steps a progress bar and counter once per order, refreshes the main grid's filter and shows a
' timed alert.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars

Public Class BatchProcessForm4
    Private orderslist As String
    ''' <summary>
    ''' Only Load fills this, and only when the list is non-empty; the click handler reads its
    ''' length and items.
    ''' </summary>
    Private arr() As String
    Sub New(Optional orders As String = "")
        ' This call is required by the designer.
        InitializeComponent()
        ' The default empty string takes Load into its branch that shows a message and closes the
        ' form.
        orderslist = orders

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub BatchProcessForm4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If orderslist.Length > 0 Then
                ' For example, "[12,15,20]" loses its brackets and splits into three items, so
                ' arr.Length is 3.
                arr = orderslist.ToString.Replace("[", String.Empty).Replace("]", String.Empty).Split(","c)
                GroupControl1.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate("f3578b3988d578d37a4e7ffbe62fd70f"), arr.Length) 'ORDER SELECTED //ORDERS SELECTED
                SimpleButton1.Text = String.Format(TranslationModule.Translate("6621f35ba7d4b1e36a284bc400cee2c6"), arr.Length) 'UPDATE ORDER [order]S STATUS//UPDATE [orders] STATUS
            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("3bcd5a5f3fc176f0f2a03839b4b4a35d"), TranslationModule.Translate("6e6999bd7f47d27154d637bea53156f7"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Me.Close()
            End If

        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("6e6999bd7f47d27154d637bea53156f7"), MessageBoxButtons.OK, MessageBoxIcon.Stop) 'UPDATE 'ORDER STATUS ERROR
        Finally
            ' Runs after success, after an exception, and also when the empty-list branch has
            ' called Close.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try

    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        ' At least one of the two check boxes must be ticked; each one is passed to the update as
        ' its own flag.
        If CheckEdit1.Checked = False And CheckEdit2.Checked = False Then
            XtraMessageBox.Show(TranslationModule.Translate("c252a1e698c25a5e9334c146f32eb885"), TranslationModule.Translate("6e6999bd7f47d27154d637bea53156f7"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation) 'Please select an option!
            Exit Sub
        End If
        ' Only a batch of more than one order is checked against the second character of
        ' FormLauncher.CodeChars.
        If arr.Length > 1 Then
            If FormLauncher.CodeChars(1) = "0" Then
                XtraMessageBox.Show(TranslationModule.Translate("af0fd023cb6e3b12f82d45073491c459"), TranslationModule.Translate("6e6999bd7f47d27154d637bea53156f7"), MessageBoxButtons.OK, MessageBoxIcon.Stop) 'UPDATE 'ORDER STATUS ERROR
                Exit Sub
            End If
        End If

        ' Any answer but Yes, Cancel included, stops here; the second button is the default.
        If XtraMessageBox.Show(String.Format(TranslationModule.Translate("2832af6a371e40ac731f004136b17b4e"), arr.Length), TranslationModule.Translate("4133d0ad54105fa19e5d6ef489e29a09"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Exit Sub 'CONFIRM UPDATE
        Try
            ProgressBarControl1.Properties.Step = 1
            ProgressBarControl1.Properties.PercentView = True
            ' Maximum equals the order count and Step is 1, so each order adds an equal share:
            ' with 4 orders, each step adds 25%.
            ProgressBarControl1.Properties.Maximum = arr.Length
            ProgressBarControl1.Properties.Minimum = 0
            ProgressBarControl1.EditValue = 0

            TextEdit2.EditValue = 0
            Dim x As Integer

            For x = 0 To arr.Length - 1 Step 1
                ProgressBarControl1.PerformStep()
                ProgressBarControl1.Update()
                TextEdit2.EditValue = x + 1
                TextEdit2.Refresh()
                Dim _rs As Boolean
                ' With more than 10 orders only the last call gets True; with 12 orders that is
                ' only x = 11. With 10 or fewer, every call gets True.
                If arr.Length > 10 Then
                    If x = arr.Length - 1 Then
                        _rs = True
                    Else
                        _rs = False
                    End If
                Else
                    _rs = True
                End If

                ' CInt throws on an item that is not a number; the Catch then shows the message,
                ' and the orders after it are not updated.
                ReportContext.PrintState.UpdateOrderStatus(Me, CInt(arr(x)), False, True, CheckEdit2.Checked, CheckEdit1.Checked, _rs)
            Next
            ' Restores the main grid's filter state once, after all the updates, and only if that
            ' form is available.
            If ServiceRegistry.GetMainGridForm() IsNot Nothing Then ServiceRegistry.GetMainGridForm().RestoreFilterState(Nothing, Nothing)
            Me.Refresh()
            GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143629720)), 5000)
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("6e6999bd7f47d27154d637bea53156f7"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
        Finally
            ' Closes any splash form, whether the loop finished or threw.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try


    End Sub
End Class
