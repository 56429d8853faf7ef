' Loads figures from the thaiza_monthm row whose shaciet_play equals the id passed to the
' constructor, shows them in currency-masked editors and derives differences from them. Load sets
' the masks first, then runs the queries, then chains arithmetic through the editors' EditValues,
' so each derived box depends on the boxes filled before it. Translation and the txt_tim_shaciet
' refresh run even if that work fails. The button runs ExportHelper.AppendStatusLine for the same
' id under a wait form and then reloads txt_tim_shaciet.
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class DifferenceCalculatorForm
    ''' <summary>
    ''' Record id fixed at construction; every query concatenates it into the SQL text as its
    ''' filter.
    ''' </summary>
    Private shsaciet As Integer

    Public Sub New(ByVal recordId As Integer)
        InitializeComponent()
        shsaciet = recordId
    End Sub

    Private Sub DifferenceCalculatorForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Any failed query or subtraction shows a ten-second alert and skips the remaining
            ' assignments, so later boxes keep their previous contents.
            Try
                ' The mask is "c" followed by DiscountPrecision, so a precision of 2 gives "c2".
                txt_total_tuesday.Properties.Mask.EditMask = "c" & FormLauncher.DiscountPrecision.ToString()
                txt_total_monday.Properties.Mask.EditMask = "c" & FormLauncher.DiscountPrecision.ToString()
                txt_tot_day.Properties.Mask.EditMask = "c" & FormLauncher.DiscountPrecision.ToString()
                txt_total_saturday.Properties.Mask.EditMask = "c" & FormLauncher.DiscountPrecision.ToString()
                txt_total_wedenesday.Properties.Mask.EditMask = "c" & FormLauncher.DiscountPrecision.ToString()
                txt_total_thursday.Properties.Mask.EditMask = "c" & FormLauncher.DiscountPrecision.ToString()
                Me.txt_tot_week.Text = CStr(DataAccess2.ExecuteScalarDecimal("select yoiu_pay_total from thaiza_monthm where shaciet_play=" & shsaciet.ToString() & ""))
                Me.txt_tot_sat.Text = CStr(DataAccess2.ExecuteScalarDecimal("select yoiu_pay_total from thaiza_monthm where shaciet_play=" & shsaciet.ToString() & ""))
                ' DataAccess.ControlTypeName holds the query text and is reassigned before each
                ' query.
                DataAccess.ControlTypeName = "select thaiza_wday from thaiza_monthm where shaciet_play=" & shsaciet.ToString() & ""
                Me.txt_total_monday.Text = CStr(DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName))
                ' The tuesday box gets thaiza_wday minus one. With thaiza_wday = 5, monday is 5
                ' and tuesday is 4, so tuesday minus monday adds -1 to txt_tot_fri.
                DataAccess.ControlTypeName = "select  thaiza_wday-1 as thaiza_wday from thaiza_monthm where shaciet_play=" & shsaciet.ToString() & ""
                Me.txt_total_tuesday.Text = CStr(DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName))
                DataAccess.ControlTypeName = "select thaiza_total from thaiza_monthm where shaciet_play=" & shsaciet.ToString() & ""
                Me.txt_total_wedenesday.Text = CStr(DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName))
                DataAccess.ControlTypeName = "select thaiza_total from thaiza_monthm where shaciet_play=" & shsaciet.ToString() & ""
                Me.txt_total_saturday.Text = CStr(DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName))
                Me.txt_tot_fri.EditValue = Me.txt_tot_week.EditValue - Me.txt_tot_sat.EditValue
                Me.txt_tot_day.EditValue = (Me.txt_total_tuesday.EditValue - Me.txt_total_monday.EditValue) + Me.txt_tot_fri.EditValue
                ' Saturday and wednesday both hold thaiza_total, so thursday is their difference.
                Me.txt_total_thursday.EditValue = Me.txt_total_saturday.EditValue - Me.txt_total_wedenesday.EditValue
                Me.txt_tot_days.EditValue = Me.txt_tot_day.EditValue
                Me.txt_tot_wed.EditValue = Me.txt_total_wedenesday.EditValue
                Me.txt_tot_tuesday.EditValue = Me.txt_tot_days.EditValue - Me.txt_tot_wed.EditValue
                Me.txt_tot_diff.EditValue = Me.txt_tot_tuesday.EditValue
                Me.txt_tot_thu.EditValue = Me.txt_total_saturday.EditValue
                Me.txt_tot_monday.EditValue = Me.txt_tot_diff.EditValue + Me.txt_tot_thu.EditValue
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
            End Try
        Finally
            ' Translation and the shasiet_ceet load run after both success and failure; the load
            ' has its own Try so its error still raises an alert.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
            Try
                txt_tim_shaciet.EditValue = DataAccess2.ExecuteScalarDecimal("select shasiet_ceet FROM thaiza_monthm where shaciet_play=" & shsaciet.ToString() & "")
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
            End Try
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            ' The wait form opens before the export call, and the Finally block closes it on
            ' success or error.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ExportHelper.AppendStatusLine(shsaciet)
            ' The value is read after AppendStatusLine so the box reflects the state after that
            ' call.
            txt_tim_shaciet.EditValue = DataAccess2.ExecuteScalarDecimal("select shasiet_ceet FROM thaiza_monthm where shaciet_play=" & shsaciet.ToString() & "")
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
End Class
