' Runs database initialization from two buttons and gates the form behind a feature-access check
' on load. On load, access code 200 is checked; if it is not allowed the form shows an error and
' closes, and its controls are translated in every case. StartButton runs one named routine
' through DataAccess on the third connection string. RunButton passes a fixed list of script names
' to DataAccess2 and reports progress on the form's ProgressBar. Both buttons act only on a Yes
' answer; No, Cancel or closing the dialog do nothing.
Imports DevExpress.XtraEditors

Public NotInheritable Class MainForm13
    Private Sub StartButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles StartButton.Click
        ' Button2 makes No the default, so pressing Enter does not start initialization.
        If XtraMessageBox.Show(TranslationModule.Translate("Proceeding to Database management will lead to initialize AlnoLin Database " & vbNewLine & "Would like to initialize anyway?"), TranslationModule.Translate("Initialize function"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            DataAccess.BaseUrl = "km_initialize"
            DataAccess.ExecuteNonQueryReport(DataAccess.BaseUrl, DataAccess.ConnectionString3, 100, True, False)
        End If
    End Sub

    Private Sub MainForm13_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' The access code 200 is also printed in the error text below, so the user can report
            ' which code is missing.
            If Not MainMenuHelper.IsFeatureAllowed(200, "sn_Load") Then
                XtraMessageBox.Show(TranslationModule.Translate("You do not have access to the SKU Label Printing Module. Access code:") & CStr(200) & " has not been enabled for your database user." & vbNewLine & "Please contact your AlnoLin administrator and send them the given error Mcode " & AppHelper.AppInfo, TranslationModule.Translate("Database Management Access Code Check"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
        Catch Ex As Exception
            GridHelper.ShowTimedAlert(Ex.Message.ToString, 10000)
        Finally
            ' Translation sits in Finally, so it runs whether the check passes, fails, or throws.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub RunButton_Click(sender As Object, e As EventArgs) Handles RunButton.Click
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("Proceeding to Database management will lead to initialize AlnoLin Database with base data." & vbNewLine & "Would like to initialize anyway?"), TranslationModule.Translate("Initialize function"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim rlist As New List(Of String)
                ' The scripts are listed in the order they are handed to
                ' RunScriptsWithProgressAndSql.
                rlist.Add("backendInitData_clear_inventory_new_item")
                rlist.Add("default_sku_master_map")
                rlist.Add("sku_master_map_list_insert_nofi")
                rlist.Add("backendInitData_category_cron_job")
                rlist.Add("backendInitData_cron_job")
                rlist.Add("backendInitData_marketplace")
                DataAccess2.RunScriptsWithProgressAndSql(Me, rlist, 2000, ProgressBar, 1, True, Nothing, String.Empty, Nothing, True, String.Empty)
            End If
        Catch Ex As Exception
            ' Any exception from the prompt or the script run is shown as an alert for 10000
            ' milliseconds instead of leaving the handler.
            GridHelper.ShowTimedAlert(Ex.Message.ToString, 10000)
        End Try
    End Sub
End Class
