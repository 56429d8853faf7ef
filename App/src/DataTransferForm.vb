' A DevExpress form that runs batch processing jobs. On load it checks access to feature 198 and
' fills a start/end range in two editors. The first button reads that range back. Three run
' buttons and one script button each need a Yes confirmation and then start a job that reports to
' the shared ProgressBar. A browse button opens an owned grid window, or activates it if it is
' already open.
Imports DevExpress.XtraEditors

Public NotInheritable Class DataTransferForm


    ''' <summary>
    ''' On load the range starts at 1 and ends at the integer returned for "xls_version". Any
    ''' exception appears as an alert that lasts 10000 ms.
    ''' </summary>
    Private Sub LoginBulking_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If MainMenuHelper.IsFeatureAllowed(198, "LoginBulking") = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("У вас нет доступа к форме ") & CStr(198) & ". Обратитесь к вашему системному администратору " & AppHelper.AppInfo, TranslationModule.Translate("Нет доступа"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            Me.FirstStartEdit.EditValue = 1
            Me.FirstEndEdit.EditValue = DataAccess2.ExecuteScalarInt("xls_version")
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation sits in Finally, so the form is translated even when the access check or
            ' the scalar query throws.
            Call TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub FirstRunButton_Click(sender As Object, e As EventArgs) Handles FirstRunButton.Click


        ' Button2 is the default, so No has focus. Only Yes starts the job, and No or Cancel do
        ' nothing.
        Dim ff = XtraMessageBox.Show(TranslationModule.Translate("Вы действительно хотите обработать два файла с кодами "), TranslationModule.Translate("Внимание!!!"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

        If ff = vbYes Then
            ' Passes the current editor values, so any range the user typed after load is used.
            ExportHelper.RunSyncWithProgress(Me.FirstStartEdit.EditValue, Me.FirstEndEdit.EditValue, True, Me.ProgressBar, String.Empty)
        End If

    End Sub


    Private Sub SecondRunButton_Click(sender As Object, e As EventArgs) Handles SecondRunButton.Click
        Dim ff = XtraMessageBox.Show(TranslationModule.Translate("Вы действительно хотите обработать два файла с кодами "), TranslationModule.Translate("Внимание!!!"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

        If ff = vbYes Then
            ' Passes a fixed range of 0 to 0 instead of the editor values.
            ExportHelper.RunRangeWithProgress(0, 0, True, Me.ProgressBar, String.Empty)

        End If
    End Sub

    Private Sub ThirdRunButton_Click(sender As Object, e As EventArgs) Handles ThirdRunButton.Click

        ' This job runs only in local mode. In any other mode an error is shown and nothing runs.
        If DataAccess.IsLocalMode = False Then
            XtraMessageBox.Show(TranslationModule.Translate("Вы должны быть авторизованы в личной школе "), TranslationModule.Translate("Нет доступа"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else

            Dim ff = XtraMessageBox.Show(TranslationModule.Translate("Вы действительно хотите обработать два файла с кодами "), TranslationModule.Translate("Внимание!!!"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If ff = vbYes Then
                ReportExporter.ProcessWithSplash(DataAccess.SelectCommand, Me.ProgressBar, True)
            End If
        End If
    End Sub

    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        Try
            ' A new window is built only when ActivateOwnedForm returns False for the key
            ' "LoginMassLoad". The same key is passed to the new GridForm8.
            If FormLauncher.ActivateOwnedForm(Me, "LoginMassLoad") = False Then
                ' Sets the shared DataAccess.BaseUrl for the whole application, and the new form
                ' then gets it as its first argument.
                DataAccess.BaseUrl = "Маркетинг - Сервис обработки баннеров для рекламы"
                Dim webForm As New GridForm8(DataAccess.BaseUrl, "Пакетные обработка ширина 1300", 1024, 728, "LoginMassLoad", String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, Nothing)
                Me.AddOwnedForm(webForm)
                webForm.Show()
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub FourthRunButton_Click(sender As Object, e As EventArgs) Handles FourthRunButton.Click
        ' Unlike the other buttons, this prompt is not passed through Translate.
        Dim ff = XtraMessageBox.Show("Вы действительно хотите обработать два файла с кодами ", "Внимание!!!", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)


        If ff = vbYes Then

            Dim lf As New List(Of String)
            Dim vers As String
            ' vers is "9" in local mode and "10" otherwise, and the format appends "0". The name
            ' therefore ends in "90" locally and "100" otherwise. The next script name repeats the
            ' same choice.
            If DataAccess.IsLocalMode = True Then vers = "9" Else vers = "10"
            lf.Add(String.Format("СОЗДАНИЕ КАТЕГОРИЙ {0}0", vers))
            If DataAccess.IsLocalMode = True Then vers = "9" Else vers = "10"
            lf.Add(String.Format("ЗАГРУЗКА ПРЕПОДАВАТЕЛЕЙ {0}0", vers))
            ' Both scripts are passed in list order. The success notice appears only when the call
            ' returns True.
            If DataAccess2.RunScriptsWithProgressAndSql(Me, lf, 200, Me.ProgressBar, 0, True, Nothing, String.Empty, Nothing, True, String.Empty) Then
                GridHelper.ShowWarningNotice(TranslationModule.Translate(("Импорт сотрудников успешно завершен")))
            End If
        End If

    End Sub


End Class
