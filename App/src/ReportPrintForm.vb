' A Windows form that builds a SQL query from its filter controls and either previews it as a
' DevExpress report or opens it in a grid window. The load handler checks access and fills the
' employee lookup. GetFormula combines the lookup value, two check boxes and the ordering clause
' from RG into one query string. Both the preview and list buttons read that string. The same
' condition decides at load and at preview time whether a user-chosen .repx layout is offered and
' used.
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen

Public Class ReportPrintForm
    Private Sub ReportPrintForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' If access is denied, the form is closed, but the rest of the handler still runs.
            If Not MainMenuHelper.IsFeatureAllowed(143, "8") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("У Вас нет прав доступа к форме : ") & 143 & " Обратитесь к администратору" & AppHelper.AppInfo, TranslationModule.Translate("Сообщение"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' The lookup offers only employees with a non-zero b_stavka and no d_uvol. The query
            ' text is kept in Tag and also passed to the binding helper.
            parameterLookup.Tag = "SELECT [n_sotr] FROM " & DataAccess.AppDataFolderName & ".[dbo].[Zsotr] WHERE [b_stavka]!=0 and [d_uvol] is null ORDER BY [n_sotr] " : GridHelper.BindLookUpFromFile(parameterLookup, parameterLookup.Tag, "r", "Sotr", String.Empty, False, 12)
            ' Zero makes GetFormula take its all-records branch until the user picks an employee.
            parameterLookup.EditValue = 0
            ' This default makes RG return its second clause, which filters on the current month
            ' and orders by d_priem, then f_name.
            formatCombo.EditValue = TranslationModule.Translate("По состоянию ")
            ' The same test appears in previewButton_Click. When it fails, the template picker is
            ' hidden and the built-in DataListReport is used.
            If MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(5) = "21-07-85" Then searchEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "3") Else searchGroup.Visible = False
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' The form is translated in Finally, so its captions are localised even after an error
            ' or a denied access.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub previewButton_Click(sender As Object, e As EventArgs) Handles previewButton.Click

        Try
            Cursor = Cursors.WaitCursor

            Dim MASTERPAGE As XtraReport

            ' The result is copied into a new DataSet so the report can bind to it by the table's
            ' name through DataMember.
            Dim dtable As New DataTable
            dtable = DataAccess2.FillDataTable(GetFormula(), "Select [n_sotr], [f_name], [f_name2], [f_name3], [n_doljn], [v_kadr3], [d_priem], [d_uvol], [d_stoj], [n_stepen] " &
             "FROM [dbo].[Zsotr] " &
             "ORDER BY [f_name], [f_name2]")

            Dim ds As New DataSet
            ds.Tables.Add(dtable.Copy)

            If MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(5) = "21-07-85" Then
                ' A layout that fails to load returns Nothing, and no preview is shown in that
                ' case.
                MASTERPAGE = GridHelper.LoadReportLayout(searchEdit.Text, False)
                If Not MASTERPAGE Is Nothing Then
                    ' The report parameter receives the lookup's display text, not its EditValue.
                    MASTERPAGE.Parameters("Sotr").Value = parameterLookup.Text
                    MASTERPAGE.DataSource = ds
                    MASTERPAGE.DataMember = ds.Tables(0).TableName

                    TranslationModule.TranslateReport(MASTERPAGE)

                    MASTERPAGE.ShowPreview()
                End If
            Else
                Dim report As New DataListReport
                report.Parameters("Sotr").Value = parameterLookup.Text

                report.DataSource = ds
                report.DataMember = ds.Tables(0).TableName
                TranslationModule.TranslateReport(report)

                report.ShowPreview()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Cursor = Cursors.Arrow
        End Try

    End Sub

    Private Function GetFormula() As String
        ' With a selected employee value of 7 and printCheck unchecked, the condition becomes
        ' ([v_kadr3] = 7  AND [v_kadr1] <=1). The RG clause is then appended.
        If parameterLookup.EditValue = 0 Then
            Dim AR As String = IIf(printCheck.Checked = False, "", String.Empty)
            GetFormula = "SELECT [n_sotr], [f_name], [f_name2], [f_name3], [n_doljn], [v_kadr3], [d_priem], [d_uvol], [d_stoj], [n_stepen], [v_kadr2] , [v_kadr1] FROM [dbo].[Zsotr] WHERE ([v_kadr1]" & DataAccess.BuildWhereClause(AR, ">=", True, "year", "") & ")" & RG(formatCombo) & IIf(toggleCheck.Checked = True, "  ", "")
        Else
            Dim AR As String = IIf(printCheck.Checked = False, " AND [v_kadr1] <=1", String.Empty)
            GetFormula = "SELECT [n_sotr], [f_name], [f_name2], [f_name3], [n_doljn], [v_kadr3], [d_priem], [d_uvol], [d_stoj], [n_stepen], [v_kadr2] , [v_kadr1] FROM [dbo].[Zsotr] WHERE ([v_kadr3] = " & parameterLookup.EditValue & " " & AR & ")" & RG(formatCombo) & IIf(toggleCheck.Checked = True, "  ", "")
        End If
    End Function
    Private Function RG(obj As ComboBoxEdit) As String
        Dim str As Object = obj.EditValue
        ' The stored EditValue is compared with each translated caption, so the captions must
        ' match the translated combo items exactly. Any other value returns an empty string, which
        ' leaves the query with no extra filter or ordering.
        If str = TranslationModule.Translate("За год") Then
            Return " AND DatePart( month , [d_priem]) = DatePart(month, '1/' +cast(DatePart(month , GetDate()-1) as varchar) + '/' + cast(DatePart(month , GetDate()) as varchar)) AND Year([d_priem])=Year(getdate()) order by [d_uvol]"

        ElseIf str = TranslationModule.Translate("По состоянию ") Then
            Return " AND DatePart( month , [d_priem]) = DatePart(month, '1/' +cast(DatePart(month , GetDate()-1) as varchar) + '/' + cast(DatePart(month , GetDate()) as varchar)) AND [d_priem] >= Year(getdate()) ORDER BY [d_priem], [f_name]"

        ElseIf str = TranslationModule.Translate("Диапазон") Then
            Return " ORDER BY [d_priem], [f_name]"

        ElseIf str = TranslationModule.Translate("В категорию") Then
            Return " ORDER BY [n_kadr1], [f_name]"

        ElseIf str = TranslationModule.Translate("Выборка") Then
            Return " ORDER BY [d_priem], [n_kadr1]"
        Else
            Return String.Empty
        End If
    End Function

    Private Sub listButton_Click(sender As Object, e As EventArgs) Handles listButton.Click
        Try
            Cursor = Cursors.WaitCursor
            ' The query is kept in shared DataAccess state and is also passed to the grid form's
            ' constructor.
            DataAccess.ControlTypeName = GetFormula()
            Dim ResultsParam As New List(Of String)
            Dim ResultsType As New List(Of String)
            Dim ResultsField As New List(Of String)
            ' These three lists run in parallel, and index 0 of each describes the same single
            ' filter entry.
            ResultsParam.Add("Ответственные лицо:")
            ResultsType.Add("По состоянию ")
            ResultsField.Add("r")
            ' An already-open GridForm8 is brought forward instead of opening a second one. The
            ' new one is owned, so WinForms closes it together with this form.
            If Not FormLauncher.ActivateOwnedForm(Me, "GridForm8") Then
                Dim gridForm As New GridForm8(DataAccess.ControlTypeName, Text, 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, ResultsParam, ResultsType, ResultsField, Nothing, Nothing)
                AddOwnedForm(gridForm)
                gridForm.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub toggleCheck_EditValueChanged(sender As Object, e As EventArgs) Handles toggleCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(toggleCheck)
    End Sub

    Private Sub searchButton_Click(sender As Object, e As EventArgs) Handles searchButton.Click
        ' The chosen .repx path goes into searchEdit, which previewButton_Click loads as the
        ' custom layout.
        searchEdit.Text = AppHelper.BrowseForFilteredFile("Шаблон отчёта (*.repx)|*.repx", searchEdit.Text, False, "Выбор шаблона", String.Empty)
    End Sub
End Class
