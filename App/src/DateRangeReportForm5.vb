' Sets up a report filter form. On load it checks a feature permission, sets the date range from
' the earliest and latest Период in two tables, binds two checked organisation lists and a lookup,
' and chooses between user-picked layout files and the built-in reports. BuildFilterCriteria turns
' the current control values into the text handed to DataAccess2.FillDataTable. The preview and
' print handlers both call it, pack the result with a settings table into a DataSet and show a
' report preview. Query text passes through the shared DataAccess.ControlTypeName, which each step
' overwrites just before its call reads it.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraRichEdit
Imports System.Data.Common
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraGrid.Columns

Public Class DateRangeReportForm5
    Private Sub DateRangeReportForm5_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Feature 137 must be allowed for this user. Otherwise the splash screen is closed
            ' first, so the error box is not hidden behind it, and the form is asked to close.
            If MainMenuHelper.IsFeatureAllowed(137, "Меню для печати - WELTARO") = False Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Нет прав для печати Меню для печати - WELTARO") & 137 & "  (код в 1С v...Обработка........Код) " & AppHelper.AppInfo, TranslationModule.Translate("Внимание"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' The dates are loaded before the lists are bound, so FromDate and ToDate already hold
            ' the full data range when BuildFilterCriteria is first called.
            LoadFromDate()
            LoadToDate()

            ' The Tag keeps the query fragment that BindCheckedComboBoxToQuery builds the list
            ' from. It is read back through CStr, so the same text stays on the control.
            FirstCheckedCombo.Tag = "(SELECT CH.ПризнакСвойства FROM ChartOfCharacteristicTypes AS CH WHERE CH.Ссылка = DT_System.ПодразделениеОрганизации)"
            GridHelper.BindCheckedComboBoxToQuery(FirstCheckedCombo, CStr(FirstCheckedCombo.Tag), "ОК,Отмена", "Вид аналитики 5")
            ' The UNION ALL adds a '(Все)' row whose idOrdAll is NULL. ConcatenateColumn joins the
            ' idOrdAll column of every row into one EditValue, so all organisations start out
            ' checked.
            DataAccess.ControlTypeName = "SELECT idOrdAll, Наименование FROM " & DataAccess.ExportFolderName & "dt_Organisation UNION ALL SELECT NULL, '(Все)' "
            FirstCheckedCombo.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, "idOrdAll", False)
            FirstCheckedCombo.RefreshEditValue()

            ' This repeats the binding of the first list against a different characteristic. It
            ' overwrites ControlTypeName with the same organisation query before reading it again.
            SecondCheckedCombo.Tag = "(SELECT CH.ПризнакСвойства FROM ChartOfCharacteristicTypes AS CH WHERE CH.Ссылка = DT_System.СвязьПодразделенийОрганизации)"
            GridHelper.BindCheckedComboBoxToQuery(SecondCheckedCombo, CStr(SecondCheckedCombo.Tag), "ОК,Отмена", "Вид аналитики 5")
            DataAccess.ControlTypeName = "SELECT idOrdAll, Наименование FROM " & DataAccess.ExportFolderName & "dt_Organisation UNION ALL SELECT NULL, '(Все)' "
            SecondCheckedCombo.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, "idOrdAll", False)
            SecondCheckedCombo.RefreshEditValue()

            FolderLookUp.Tag = " со дня формарования приказа '" & TranslationModule.Translate("ПОСТ ПРИКАЗ") & "' по '" & TranslationModule.Translate("ФОРМИРОВАНИЯ ПРИКАЗА") & "'"
            ' The Tag text is passed as the lookup's source argument. The 12 is a further binding
            ' argument whose meaning lies in GridHelper.
            GridHelper.BindLookUpFromFile(FolderLookUp, CStr(FolderLookUp.Tag), "ОК,Отмена", "", String.Empty, False, 12)

            ' Starts the lookup at 1. BuildFilterCriteria reads this as selCode 1 and
            ' selCodeNegative -1.
            FolderLookUp.EditValue = 1


            ' The same test selects the layout-file path in the preview and print handlers. And
            ' evaluates both sides, so FormLauncher.CodeChars(5) is read even when the first
            ' comparison fails.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "" Then
                ' Both path boxes are filled from the user name with a different key each. When
                ' the test fails, the group holding them is hidden, because the built-in reports
                ' are used instead.
                SearchTextEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "ВерсияДляФайла")
                SecondTextEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "КодПоКДБКфк")
            Else
                ExtraGroup.Visible = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally, so the form is translated even when setup above threw.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Sets ToDate to the later of the two tables' maximum Период, never earlier than the floor
    ''' literal. For example, if dg_GlAccount returns a date past the floor and dg_View returns
    ''' DBNull, that date is used and the box turns Azure.
    ''' </summary>
    Public Sub LoadToDate()
        Try
            Dim ufData As Object = CDate("01/01/2000")

            DataAccess.ControlTypeName = "SELECT Max.Период FROM (SELECT Max(pGl.Период) As Период FROM dg_GlAccount AS pGl) AS Max"

            Dim dbValue = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)

            ' An empty table makes Max return DBNull. That result is skipped, so the floor or the
            ' other table's value stands.
            If dbValue IsNot DBNull.Value Then
                If dbValue > ufData Then ufData = dbValue
            End If

            DataAccess.ControlTypeName = "SELECT Max.Период FROM (SELECT Max(dg_View.Период) As Период FROM dg_View) AS Max"

            dbValue = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)

            If dbValue IsNot DBNull.Value Then
                If dbValue > ufData Then ufData = dbValue
            End If

            ' The value still equals the floor when neither table gave a later date. AliceBlue
            ' marks that case and Azure marks a date taken from data.
            If ufData = CDate("01/01/2000") Then
                ToDate.BackColor = Color.AliceBlue
            Else
                ToDate.BackColor = Color.Azure
            End If

            ToDate.EditValue = ufData

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Внимание"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors LoadToDate with Min and a ceiling literal. FromDate gets the earlier of the two
    ''' tables' minimum Период, and AliceBlue shows that neither table gave one.
    ''' </summary>
    Public Sub LoadFromDate()
        Try
            Dim ufData As Object = CDate("01/01/2050")

            DataAccess.ControlTypeName = "SELECT Min.Период FROM (SELECT Min(pGl.Период) As Период FROM dg_GlAccount AS pGl) AS Min"

            Dim dbValue = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)

            If dbValue IsNot DBNull.Value Then
                If dbValue < ufData Then ufData = dbValue
            End If

            DataAccess.ControlTypeName = "SELECT Min.Период FROM (SELECT Min(dg_View.Период) As Период FROM dg_View) AS Min"

            dbValue = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)

            If dbValue IsNot DBNull.Value Then
                If dbValue < ufData Then ufData = dbValue
            End If

            If ufData = CDate("01/01/2050") Then
                FromDate.BackColor = Color.AliceBlue
            Else
                FromDate.BackColor = Color.Azure
            End If

            FromDate.EditValue = ufData

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Внимание"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the text for FillDataTable from the current filter controls. Each Return inserts
    ''' selOnly many times, both organisation selections and the quoted FromDate and ToDate text.
    ''' DataAccess.IsDirty selects the longer form, which repeats the BuildQualifiedPath and
    ''' idOrdAll pieces more often.
    ''' </summary>
    Public Function BuildFilterCriteria() As String
        ' Starts from the stored setting. Checking IncludeTotalsCheck overrides it with 2. Because
        ' the type is Byte, a setting outside 0 to 255 throws here.
        Dim selOnly As Byte = FormLauncher.ColorSchemeIndex 'от настройки
        If IncludeTotalsCheck.Checked Then selOnly = 2 'от пользователя

        Dim selCode As Integer = FolderLookUp.EditValue

        ' The sign-flipped copy is placed beside selCode in several positions. Lookup value 3
        ' gives 3 in some places and -3 in others.
        Dim selCodeNegative As Integer = selCode * -1

        If DataAccess.IsDirty = True Then

            Return "" & selOnly & "" & selOnly & "" & DataAccess.BuildQualifiedPath("", "") & "idOrdAll" & selOnly &
                "" & selOnly & "" & selOnly & "" & selOnly & "" & DataAccess.BuildQualifiedPath("", "") & "idOrdAll" & selOnly &
                "" & selOnly & "" & selOnly & "" & selOnly & "" & DataAccess.BuildQualifiedPath("", "") & "idOrdAll" & selOnly &
                "" & selOnly & "" & selOnly & "" & selOnly & "" & DataAccess.BuildQualifiedPath("", "") & "idOrdAll" & selOnly &
                "" & selOnly & "" & selOnly & "" & selOnly & "" & DataAccess.BuildQualifiedPath("", "") & "idOrdAll" & selOnly &
                "" & selOnly & "" & selOnly & "" & DataAccess.BuildQualifiedPath("", "") & "idOrdAll" & selOnly &
                "" & selOnly & "" & selOnly & "" & selOnly & "" & selOnly & "" & DataAccess.BuildQualifiedPath("", "") & "idOrdAll" & selOnly &
                "" & selOnly & "" & selOnly & "" & DataAccess.BuildQualifiedPath("", "") & "idOrdAll" & selOnly &
                "" & selOnly & "" & selOnly & "" &
                FirstCheckedCombo.EditValue & "" & AppHelper.FormatQuotedDate(FromDate.Text) & "" & AppHelper.FormatQuotedDate(ToDate.Text) & "" &
                "" & "" & "" & "" &
                "" & selCode & "" & selOnly & "" & selOnly & "" &
                "" & selCode & "" &
                "" & selCode & "" & selOnly & "" & selOnly & "" & selCode & "" &
                "" & selCodeNegative & "" & selOnly & "" & selOnly & "" &
                "" & selCodeNegative & "" & selOnly & "" &
                "" & selCodeNegative & "" & selOnly & "" & selOnly & "" & selCodeNegative & "" & selOnly & "" &
                "" & selCode & "" & selOnly & "" & selOnly & "" & selCodeNegative & "" & selOnly & "" & selOnly & "" &
                "" & selCode & "" & selOnly & "" & selCodeNegative & "" & selOnly & "" &
                "" & selCode & "" & selOnly & "" & selOnly & "" & selCodeNegative & "" & selOnly & "" & selOnly & "" & selCode & "" & selOnly & "" & selCodeNegative & "" & selOnly & "" &
                "" & "" & SecondCheckedCombo.EditValue & "" & AppHelper.FormatQuotedDate(FromDate.Text) & "" & AppHelper.FormatQuotedDate(ToDate.Text) & "" & "" & ""
        Else
            Return "" & selOnly & "" & selOnly & "" & DataAccess.BuildQualifiedPath("", "") & "idOrdAll" & selOnly &
                "" & selOnly & "" & selOnly & "" & selOnly & "" & DataAccess.BuildQualifiedPath("", "") & "idOrdAll" & selOnly &
                "" & selOnly & "" &
                FirstCheckedCombo.EditValue & "" & AppHelper.FormatQuotedDate(FromDate.Text) & "" & AppHelper.FormatQuotedDate(ToDate.Text) & "" &
                "" & "" & "" & "" &
                "" & selCode & "" & selOnly & "" & selOnly & "" &
                "" & selCode & "" & selOnly & "" &
                "" & selCodeNegative & "" & selOnly & "" & selOnly & "" &
                "" & selCodeNegative & "" & selOnly & "" & "" & "" &
                "" & "" & SecondCheckedCombo.EditValue & "" & AppHelper.FormatQuotedDate(FromDate.Text) & "" & AppHelper.FormatQuotedDate(ToDate.Text) & "" & "" & ""
        End If
    End Function 'Проводки + дополнение (выделено)
    ''' <summary>
    ''' Fills the first table from BuildFilterCriteria and the second from BuildSettingsSummary,
    ''' then previews either the layout file named in SearchTextEdit or GroupedTableReport2.
    ''' </summary>
    Private Sub PreviewButton_Click(sender As Object, e As EventArgs) Handles PreviewButton.Click
        Try
            Cursor = Cursors.WaitCursor

            Dim dt As New DataTable
            dt = DataAccess2.FillDataTable(BuildFilterCriteria(), "")

            Dim ds As DataSet = New DataSet
            ' Copy gives a table that belongs to no other DataSet, which Tables.Add requires.
            ' Table 0 becomes the report's DataMember, and the settings table stays reachable
            ' under its own name.
            ds.Tables.Add(dt.Copy())
            ds.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), "dbНеподлежит").Copy)

            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "" Then

                Dim report = GridHelper.LoadReportLayout(SearchTextEdit.Text, False)

                ' If no layout is loaded from the path, nothing is shown and nothing is logged.
                If Not report Is Nothing Then

                    ' Both layouts must declare the ДатаНаС and ДатаПо parameters, because the
                    ' Parameters lookup uses those names.
                    report.Parameters("ДатаНаС").Value = FromDate.EditValue
                    report.Parameters("ДатаПо").Value = ToDate.EditValue

                    report.DataSource = ds
                    report.DataMember = ds.Tables(0).TableName

                    TranslationModule.TranslateReport(report)

                    DevExpress.XtraReports.UI.XtraReportPreviewExtensions.ShowPreview(report)

                    MainMenuHelper.WriteLog(11, TranslationModule.Translate("просмотр проводок"))
                End If
            Else

                Dim report As New GroupedTableReport2

                report.Parameters("ДатаНаС").Value = FromDate.EditValue
                report.Parameters("ДатаПо").Value = ToDate.EditValue

                report.DataSource = ds
                report.DataMember = ds.Tables(0).TableName

                TranslationModule.TranslateReport(report)

                DevExpress.XtraReports.UI.XtraReportPreviewExtensions.ShowPreview(report)

                MainMenuHelper.WriteLog(11, TranslationModule.Translate("просмотр проводок"))
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Внимание"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs in Finally, so the wait cursor is cleared on failure too.
            Cursor = Cursors.Arrow
        End Try
    End Sub
    ''' <summary>
    ''' Resets the dates to the full range found in the data and checks every item in the first
    ''' list. The second list is left as it is.
    ''' </summary>
    Private Sub SelectAllButton_Click(sender As Object, e As EventArgs) Handles SelectAllButton.Click
        LoadFromDate()
        LoadToDate()
        FirstCheckedCombo.CheckAll()
    End Sub
    Private Sub BrowseFirstButton_Click(sender As Object, e As EventArgs) Handles BrowseFirstButton.Click
        ' Passes the current path in as the starting value and replaces the text with whatever
        ' BrowseForFilteredFile returns.
        SearchTextEdit.Text = AppHelper.BrowseForFilteredFile("", SearchTextEdit.Text, False, "", String.Empty)
    End Sub
    Private Sub TrimSecondButton_Click(sender As Object, e As EventArgs) Handles TrimSecondButton.Click
        SecondTextEdit.Text = AppHelper.BrowseForFilteredFile("", SecondTextEdit.Text, False, "", String.Empty)
    End Sub
    ''' <summary>
    ''' Builds the same DataSet as the preview handler. It then uses the layout path in
    ''' SecondTextEdit or GroupedListReport2, shows a preview rather than printing directly, and
    ''' logs with a different message.
    ''' </summary>
    Private Sub PrintButton_Click(sender As Object, e As EventArgs) Handles PrintButton.Click
        Try
            Cursor = Cursors.WaitCursor

            Dim dt As New DataTable
            dt = DataAccess2.FillDataTable(BuildFilterCriteria(), "")

            Dim ds As DataSet = New DataSet
            ds.Tables.Add(dt.Copy())
            ds.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), "dbНеподлежит").Copy)

            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "" Then

                Dim report = GridHelper.LoadReportLayout(SecondTextEdit.Text, False)

                If Not report Is Nothing Then

                    report.Parameters("ДатаНаС").Value = FromDate.EditValue
                    report.Parameters("ДатаПо").Value = ToDate.EditValue

                    report.DataSource = ds
                    report.DataMember = ds.Tables(0).TableName

                    TranslationModule.TranslateReport(report)

                    DevExpress.XtraReports.UI.XtraReportPreviewExtensions.ShowPreview(report)

                    MainMenuHelper.WriteLog(11, TranslationModule.Translate("просмотр проводок в Excel"))
                End If
            Else

                Dim report As New GroupedListReport2

                report.Parameters("ДатаНаС").Value = FromDate.EditValue
                report.Parameters("ДатаПо").Value = ToDate.EditValue

                report.DataSource = ds
                report.DataMember = ds.Tables(0).TableName

                TranslationModule.TranslateReport(report)

                DevExpress.XtraReports.UI.XtraReportPreviewExtensions.ShowPreview(report)

                MainMenuHelper.WriteLog(11, TranslationModule.Translate("просмотр проводок в Excel"))
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Внимание"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor = Cursors.Arrow
        End Try
    End Sub
End Class
