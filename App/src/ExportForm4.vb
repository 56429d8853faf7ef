' A settings form for one fixed code. On load it checks permission for feature 174, loads that
' code's table schema and collects the form controls that match it. It then reads one stored row
' into a list of strings and pushes those values into the controls. The Run bar item turns the
' current control values into a single update statement and executes it. The schema, control list
' and record id are set during Load and reused by RunItem_ItemClick, so saving depends on Load
' having finished.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Controls

Public NotInheritable Class ExportForm4

    Private parCod As String = CallerVerifier.GetString2(-1144329556)

    Private parStrutturaProgramma As ProcessingState.ColumnLists = New ProcessingState.ColumnLists
    Private parSchedeReportCaricate As List(Of Windows.Forms.Control) = New List(Of Windows.Forms.Control)
    Private parTipoOperazioneReport As String
    Private parCaricatoDa As String
    Private parTipoCopiaStoria As String
    Private parIdReportCaricate As Integer
    Private parCodScheeeCaricate As List(Of String) = New List(Of String)
    Private parIdAddebito As Integer
    Private parCaricatoAutomatico As Boolean

    Private Sub ExportForm4_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Without permission for feature 174, a message shows the feature number and app info,
            ' and the form closes before any data access.
            If Not MainMenuHelper.IsFeatureAllowed(174, CallerVerifier.GetString2(-1144247508)) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 174 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            parStrutturaProgramma = DataAccess2.GetTableSchema(parCod)
            ' A schema with no Fields cannot be mapped to controls, so the form closes instead of
            ' continuing.
            If parStrutturaProgramma.Fields Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            parCaricatoDa = CallerVerifier.GetString2(-1144475816)

            LoadProgramma() 'CaricaProgr

            ' The order of this control list sets the index of each value in parCodScheeeCaricate,
            ' and the save step reuses the same list.
            parSchedeReportCaricate = GridHelper.CollectFormControls(Me, parStrutturaProgramma)

            DataAccess.BaseUrl = CallerVerifier.GetString2(-1144325981) & parCod
            ' The scalar result decides which string BaseUrl keeps: a zero result replaces the
            ' code-specific one built on the line above.
            If DataAccess2.ExecuteScalarInt(DataAccess.BaseUrl) = 0 Then DataAccess.BaseUrl = CallerVerifier.GetString2(-1144326012)
            ' The record id is fixed at 1, so the form always loads and saves that one row;
            ' BuildUpdateSql receives the same id.
            parIdReportCaricate = 1
            parTipoCopiaStoria = SqlClauseBuilder.BuildArrayValueList(parCod, parStrutturaProgramma.Fields, True)
            ' One blank string per collected control, so the reader fill and FillControlValues
            ' line up by index, for example three controls give three slots.
            parCodScheeeCaricate = DataAccess.CreateBlankStrings(parSchedeReportCaricate.Count)

            DataAccess2.FillControlsFromReader(parCodScheeeCaricate, parTipoCopiaStoria, parCaricatoDa, parIdReportCaricate, String.Empty, 10, Nothing)

            ' The flag stays True only while stored values are being pushed into the controls.
            parCaricatoAutomatico = True

            GridHelper.FillControlValues(0, Me, parSchedeReportCaricate, parCodScheeeCaricate)

            parCaricatoAutomatico = False

        Catch Ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(Ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' This runs on every path, including the early closes above.
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
        End Try
    End Sub

    Private Sub LoadProgramma()
        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ExitItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ExitItem.ItemClick
        Me.Close()
    End Sub

    Private Sub RunButton_Click(sender As Object, e As EventArgs) Handles RunButton.Click

        ' Opens a record window with the memo text, sized 890 by 700.
        FormLauncher.OpenRecordWindow(OutputMemo.Text, False, 890, 700, String.Empty)

    End Sub

    Private Function CheckBeforeFullSave() As Boolean

        CheckBeforeFullSave = False

        Try
            CheckBeforeFullSave = True

        Catch Ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(Ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            CheckBeforeFullSave = False
        End Try

    End Function

    Private Sub RunItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RunItem.ItemClick

        Try

            ' RunItem_ItemClick stops here when this check returns False; the check returns False
            ' only if an exception occurs.
            If Not CheckBeforeFullSave() Then Exit Sub

            Dim lisT As List(Of String) = New List(Of String)

            lisT.Add(DataAccess2.BuildUpdateSql(Me, parCod, parCaricatoDa, parStrutturaProgramma, parSchedeReportCaricate, parIdReportCaricate, Nothing, Nothing, String.Empty, False, String.Empty))

            If DataAccess2.RunScriptsWithProgressAndSql(Me, lisT, 30, Nothing, 0, False, Nothing, String.Empty, Nothing, True, String.Empty) Then

                ' The option check state is copied only after the script succeeds.
                FormLauncher.IsRunningAsTool = OptionCheck.Checked

                ' A notice appears only when the stored registry value equals 1.
                If DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1144324900), False) = 1 Then GridHelper.ShowWarningNotice(String.Empty)

            Else

                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144324956)), 10000)

            End If

        Catch Ex As Exception
            ' Errors here appear as a 10-second timed alert rather than a modal box.
            GridHelper.ShowTimedAlert(Ex.Message.ToString, 10000)
        End Try

    End Sub

End Class
