' Collects an outer and an inner date range, a category/option choice and an optional id filter,
' and turns them into one SQL Server query over WorkProcess and its WorkProcessWay rows. The
' result is shown either as a print preview or in a grid form. On load, the outer range comes from
' the caller's editors or, failing that, from the extremes of three WorkProcess date columns, and
' InitializeDates then derives the inner range from it, so the order in Form_Load matters.
' BuildQuery reads every editor plus SystemFilterButton's Tag and TabIndex, and appends
' BuildCategoryFilter's tail. DataAccess.ControlTypeName is a shared holder for whatever SQL runs
' next, so each step writes it just before use.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class ReportParametersForm8

    ''' <summary>
    ''' Comma-separated id list from the caller. When it is non-empty it becomes
    ''' SystemFilterButton.Tag and ends up inside "a.id in (...)" in BuildQuery.
    ''' </summary>
    Private parameters As String
    ''' <summary>
    ''' Caller's editor whose EditValue seeds EndDateUpper. It is read in Form_Load, so the value it
    ''' holds at load time counts, not the value at construction.
    ''' </summary>
    Private rStart As DevExpress.XtraEditors.DateEdit
    ''' <summary>
    ''' Caller's editor whose EditValue seeds EndDateLower in Form_Load, read at load time like
    ''' rStart.
    ''' </summary>
    Private rEnd As DevExpress.XtraEditors.DateEdit
    ''' <summary>
    ''' _IdSetting receives the forms_filter row count in Form_Load and is later handed to
    ''' UpdateCountButton when PathLookup changes.
    ''' </summary>
    Private _IdWay, _IdSetting As Integer

    ''' <summary>
    ''' Every argument is optional. An empty parameters string makes Load and Reset show the
    ''' forms_filter count instead of a preset filter, and Nothing editors make Load fall back to
    ''' dates taken from the table.
    ''' </summary>
    Public Sub New(Optional parameters As String = "", Optional ByVal rStart As DevExpress.XtraEditors.DateEdit = Nothing, Optional rEnd As DevExpress.XtraEditors.DateEdit = Nothing)
        InitializeComponent()
        Me.parameters = parameters
        Me.rStart = rStart
        Me.rEnd = rEnd
    End Sub

    ''' <summary>
    ''' Fills EndDateLower, not a start editor, with the latest of max(start_date_way),
    ''' max(end_date_way) and max(end_safe), but only where one of them is later than the initial
    ''' value. When none is later, EndDateLower gets the initial value tinted AliceBlue, while Azure
    ''' marks a date taken from the table.
    ''' </summary>
    Public Sub RefreshStartDate()
        ' Any failing query or conversion is swallowed here, leaving EndDateLower and its colour
        ' as they were before the call.
        Try
            ' The initial value is a floor: a maximum earlier than it never replaces it, so the
            ' editor ends up with whichever is later.
            Dim Date2 As Object = CDate("01.01.2200")
            DataAccess.ControlTypeName = "Select max(start_date_way) from WorkProcess"
            Dim check As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            ' A MAX over an empty table or an all-NULL column comes back as DBNull, which is
            ' skipped rather than compared. The > on two Objects is resolved at run time.
            If check IsNot DBNull.Value Then
                If check > Date2 Then
                    Date2 = check
                End If
            End If
            DataAccess.ControlTypeName = "Select max(end_date_way) from WorkProcess"
            check = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If check IsNot DBNull.Value Then
                If check > Date2 Then
                    Date2 = check
                End If
            End If
            DataAccess.ControlTypeName = "Select max(end_safe) from WorkProcess"
            check = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If check IsNot DBNull.Value Then
                If check > Date2 Then
                    Date2 = check
                End If
            End If

            ' Equality with the initial value means no column produced a later date, which is what
            ' the AliceBlue tint signals.
            If Date2 = CDate("01.01.2200") Then
                Me.EndDateLower.BackColor = Color.AliceBlue
            Else
                Me.EndDateLower.BackColor = Color.Azure
            End If
            Me.EndDateLower.EditValue = Date2
        Catch

        End Try
    End Sub


    ''' <summary>
    ''' Mirror of RefreshStartDate: fills EndDateUpper with the earliest of the three column
    ''' minimums, but only where one is earlier than its own initial value. It tints the editor
    ''' AliceBlue when nothing earlier was found and Azure otherwise, and it swallows any failure.
    ''' </summary>
    Public Sub RefreshEndDate()
        Try
            ' Acts as a ceiling: a minimum later than this value never replaces it.
            Dim Date2 As Object = CDate("01.01.2000")
            DataAccess.ControlTypeName = "Select min(start_date_way) from WorkProcess"
            Dim check As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If check IsNot DBNull.Value Then
                If check < Date2 Then
                    Date2 = check
                End If
            End If
            DataAccess.ControlTypeName = "Select min(end_date_way) from WorkProcess"
            check = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If check IsNot DBNull.Value Then
                If check < Date2 Then
                    Date2 = check
                End If
            End If
            DataAccess.ControlTypeName = "Select min(end_safe) from WorkProcess"
            check = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If check IsNot DBNull.Value Then
                If check < Date2 Then
                    Date2 = check
                End If
            End If

            ' Unchanged from the initial value means no column minimum was earlier.
            If Date2 = CDate("01.01.2000") Then
                Me.EndDateUpper.BackColor = Color.AliceBlue
            Else
                Me.EndDateUpper.BackColor = Color.Azure
            End If
            Me.EndDateUpper.EditValue = Date2
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Sets up both date ranges, the combos, the system-filter button, the report-path lookup and
    ''' the layout-path group, then translates the form even if a step threw.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try

            ' Feature 111 gates the form; the splash screen is closed first so the message box is
            ' not hidden behind it.
            If Not MainMenuHelper.IsFeatureAllowed(111, "True") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Tizimga kirishda xatolik") & CStr(111) & " - bu parametr bo'yicha sizga ruxsat berilmagan. Administrator bilan bog'laning! " & AppHelper.AppInfo, TranslationModule.Translate("Xatolik"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' The outer range's lower editor takes the caller's value when one was given,
            ' otherwise the table minimum via RefreshEndDate.
            If Me.rStart IsNot Nothing Then
                Me.EndDateUpper.EditValue = Me.rStart.EditValue
            Else
                RefreshEndDate()
            End If

            ' The outer range's upper editor takes the caller's value when given, otherwise the
            ' table maximum via RefreshStartDate.
            If Me.rEnd IsNot Nothing Then
                Me.EndDateLower.EditValue = Me.rEnd.EditValue
            Else
                RefreshStartDate()
            End If

            ' InitializeDates must run after EndDateUpper is set, because it copies that value
            ' into both inner editors and then overwrites EndDateUpper.
            InitializeDates()

            ' FltrT maps this label to "0". As a result, BuildCategoryFilter appends a category
            ' condition from the start, even if the user never touches the combo.
            Me.TypeCombo.EditValue = TranslationModule.Translate("Bo'lmasin")
            ' An empty FormatCombo makes FltrT return an empty string, so no option condition is
            ' added until the user picks one.
            Me.FormatCombo.EditValue = String.Empty
            ' Tag and TabIndex encode the id filter. A TabIndex of 1 means "apply Tag as an id
            ' list", and a TabIndex of 0 means "no id filter". A TabIndex of 1 with an empty Tag
            ' is rejected by both action buttons.
            If Me.parameters.Length > 0 Then
                Me.SystemFilterButton.Tag = Me.parameters
                Me.SystemFilterButton.TabIndex = 1
                Me.SystemFilterButton.Text = String.Format("{0} (mavjud filtr)", TranslationModule.Translate("Tizim filtridan qo'llash"))
            Else
                DataAccess.ControlTypeName = "Select count(*) from forms_filter Where id > 0"
                ' The count is both shown in the button text and kept in _IdSetting for
                ' PathLookup_EditValueChanged.
                Me._IdSetting = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                Me.SystemFilterButton.Text = String.Format("{0} (mavjud filtr: {1} ta)", TranslationModule.Translate("Tizim filtridan qo'llash"), Me._IdSetting)
                Me.SystemFilterButton.Tag = String.Empty
                Me.SystemFilterButton.TabIndex = 0
            End If

            AppHelper.LastReportPath = "507"
            ' PathLookup's Tag carries the same key just written to AppHelper.LastReportPath, and
            ' BindLookUpFromFile is given it from there.
            Me.PathLookup.Tag = AppHelper.LastReportPath
            GridHelper.BindLookUpFromFile(Me.PathLookup, CStr(Me.PathLookup.Tag), "System.Boolean", "LanDisplay", String.Empty, False, 12)

            ' Because And evaluates both operands, CodeChars(5) is read even when the first test
            ' fails. When both tests hold, PathText gets a per-user layout path. Otherwise
            ' ActionGroup is hidden, and PreviewButton uses the built-in report.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "0000" Then
                Me.PathText.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "INVNT_WRHOUSE_USER")
            Else
                Me.ActionGroup.Visible = False
            End If

        Catch EX As Exception
            ' Any load failure is shown as a timed alert lasting 10000 ms instead of stopping the
            ' form.
            GridHelper.ShowTimedAlert(EX.Message.ToString, 10000)
        Finally
            ' Runs in Finally so the form is translated on every path, including after an
            ' exception.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Derives the inner range from EndDateUpper. If EndDateUpper holds day D at 10:30,
    ''' StartDateUpper and StartDateLower both become D 10:30, and EndDateUpper becomes D+1 at
    ''' midnight. Any failure is swallowed, leaving the editors partly set.
    ''' </summary>
    Private Sub InitializeDates()
        Try
            Me.StartDateUpper.DateTime = Me.EndDateUpper.DateTime
            Me.StartDateLower.DateTime = Me.EndDateUpper.DateTime
            Me.EndDateUpper.DateTime = Me.StartDateLower.DateTime.Date.AddDays(1)

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Guards the id filter, loads the query result, and shows it in either the custom layout or
    ''' AcknowledgementReport with the four date parameters. It logs action 11 after showing. The
    ''' cursor is restored in Finally, including after the early Return.
    ''' </summary>
    Private Sub PreviewButton_Click(sender As Object, e As EventArgs) Handles PreviewButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Refuses to run when an id filter is switched on (TabIndex 1) but holds no ids, since
            ' BuildQuery would otherwise emit "a.id in ()".
            If Me.SystemFilterButton.Tag.ToString.Length = 0 And Me.SystemFilterButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate("Ko'rsatilgan filtr topilmadi!, WEB orqali 'Sozlamalar'-> 'Dastur yozuvlari'-> 'Forms filterlar'-> dan yaroqli ma'lumotlarni tanlang"), TranslationModule.Translate("Xatolik"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return

            End If

            Dim dt As New DataTable
            dt = DataAccess2.FillDataTable(BuildQuery(), "WorkProcess")

            Dim dst As New DataSet
            ' The copy gives the new DataSet a table of its own, whatever owns the table
            ' FillDataTable returned.
            dst.Tables.Add(dt.Copy())

            ' Same test as in Form_Load, so a custom layout is used exactly when the layout-path
            ' group was left visible.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "0000" Then
                Dim report As XtraReport
                report = GridHelper.LoadReportLayout(Me.PathText.Text, False)
                ' When no layout loads, nothing is shown and nothing is logged.
                If report IsNot Nothing Then
                    ' The layout must define User1, User2, DocDate1 and DocDate2. A missing one
                    ' throws, and the empty Catch below swallows it without any message.
                    report.Parameters("User1").Value = Me.EndDateUpper.EditValue
                    report.Parameters("User2").Value = Me.EndDateLower.EditValue
                    report.Parameters("DocDate1").Value = Me.StartDateUpper.EditValue
                    report.Parameters("DocDate2").Value = Me.StartDateLower.EditValue
                    report.DataSource = dst
                    report.DataMember = dst.Tables(0).TableName
                    TranslationModule.TranslateReport(report)
                    report.ShowPreview()
                    MainMenuHelper.WriteLog(11, TranslationModule.Translate("Excel formatida yuklab oldi"))
                End If
            Else

                ' Fallback report, which receives the same parameter mapping and data as the
                ' custom layout.
                Dim report As New AcknowledgementReport

                report.Parameters("User1").Value = Me.EndDateUpper.EditValue
                report.Parameters("User2").Value = Me.EndDateLower.EditValue
                report.Parameters("DocDate1").Value = Me.StartDateUpper.EditValue
                report.Parameters("DocDate2").Value = Me.StartDateLower.EditValue
                report.DataSource = dst
                report.DataMember = dst.Tables(0).TableName
                TranslationModule.TranslateReport(report)
                report.ShowPreview()
                MainMenuHelper.WriteLog(11, TranslationModule.Translate("Excel formatida yuklab oldi"))
            End If

        Catch
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Builds the full SELECT. Its first condition group keeps rows where any of ten date columns
    ''' lies between EndDateUpper and EndDateLower. Its second group keeps rows where any of ten
    ''' delay columns lies between StartDateLower and StartDateUpper. It then adds the state check,
    ''' the optional id list and the category tail.
    ''' </summary>
    Private Function BuildQuery() As String

        ' IsDirty picks whether the date, delay and state columns are taken from WorkProcess (a)
        ' or from the joined WorkProcessWay (b). The user_id, doc_date and pay_delay conditions
        ' and the id list stay the same in both branches.
        If DataAccess.IsDirty Then
            ' Style 104 is SQL Server's dd.mm.yyyy format. The start_date_way and end_date_way
            ' bounds are widened by one day with DATEADD, and the docdate5 and docdate6 bounds run
            ' to the month's last day with EOMONTH. For example, an upper bound in mid-month still
            ' matches docdate5 values later in that month.
            BuildQuery = "SELECT a.* FROM dbo.WorkProcess a LEFT JOIN dbo.WorkProcessWay b ON b.process_id = a.id WHERE a.user_id = " & MainMenuHelper.BuildDisplayText("0", "user_id", MainMenuHelper.LoginFlag, String.Empty) &
                   " AND ((CONVERT(DATE, a.start_safe, 104) BETWEEN CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateUpper.Text) & ", 104) AND CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateLower.Text) &
                   ", 104)) OR (CONVERT(DATE, doc_date, 104) BETWEEN CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateUpper.Text) & ", 104) AND CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateLower.Text) &
                   ", 104)) OR (CONVERT(DATE, a.start_date_way, 104) BETWEEN CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateUpper.Text) & ", 104) AND DATEADD(DAY, 1, CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateLower.Text) &
                   ", 104))) OR (CONVERT(DATE, a.end_date_way, 104) BETWEEN CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateUpper.Text) & ", 104) AND DATEADD(DAY, 1, CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateLower.Text) &
                   ", 104))) OR (CONVERT(DATE, a.docdate1, 104) BETWEEN CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateUpper.Text) & ", 104) AND CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateLower.Text) &
                   ", 104)) OR (CONVERT(DATE, a.docdate2, 104) BETWEEN CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateUpper.Text) & ", 104) AND CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateLower.Text) &
                   ", 104)) OR (CONVERT(DATE, a.docdate3, 104) BETWEEN CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateUpper.Text) & ", 104) AND CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateLower.Text) &
                   ", 104)) OR (CONVERT(DATE, a.docdate4, 104) BETWEEN CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateUpper.Text) & ", 104) AND CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateLower.Text) &
                   ", 104)) OR (CONVERT(DATE, a.docdate5, 104) BETWEEN CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateUpper.Text) & ", 104) AND EOMONTH(CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateLower.Text) &
                   ", 104))) OR (CONVERT(DATE, a.docdate6, 104) BETWEEN CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateUpper.Text) & ", 104) AND EOMONTH(CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateLower.Text) &
                   ", 104)))) AND ((CONVERT(DATETIME, a.delay_safe, 104) BETWEEN CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateLower.Text) & ", 104) AND CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateUpper.Text) &
                   ", 104)) OR (CONVERT(DATETIME, pay_delay, 104) BETWEEN CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateLower.Text) & ", 104) AND CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateUpper.Text) &
                   ", 104)) OR (CONVERT(DATETIME, a.delay_start_way, 104) BETWEEN CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateLower.Text) & ", 104) AND DATEADD(DAY, 1, CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateUpper.Text) &
                   ", 104))) OR (CONVERT(DATETIME, a.delay_end_way, 104) BETWEEN CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateLower.Text) & ", 104) AND DATEADD(DAY, 1, CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateUpper.Text) &
                   ", 104))) OR (CONVERT(DATETIME, a.delay1, 104) BETWEEN CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateLower.Text) & ", 104) AND CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateUpper.Text) &
                   ", 104)) OR (CONVERT(DATETIME, a.delay2, 104) BETWEEN CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateLower.Text) & ", 104) AND CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateUpper.Text) &
                   ", 104)) OR (CONVERT(DATETIME, a.delay3, 104) BETWEEN CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateLower.Text) & ", 104) AND CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateUpper.Text) &
                   ", 104)) OR (CONVERT(DATETIME, a.delay4, 104) BETWEEN CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateLower.Text) & ", 104) AND CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateUpper.Text) &
                   ", 104)) OR (CONVERT(DATETIME, a.delay5, 104) BETWEEN CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateLower.Text) & ", 104) AND EOMONTH(CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateUpper.Text) &
                   ", 104))) OR (CONVERT(DATETIME, a.delay6, 104) BETWEEN CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateLower.Text) & ", 104) AND EOMONTH(CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateUpper.Text) &
                   ", 104)))) AND a.state = 1" & IIf(Me.SystemFilterButton.TabIndex = 0, String.Empty, " and a.id in (" & Me.SystemFilterButton.Tag & ")") & " " & BuildCategoryFilter()
        Else
            ' Same shape as the branch above, but it reads b's columns and requires b.state = 1.
            ' In the delay group, StartDateLower is the BETWEEN start and StartDateUpper its end,
            ' so a lower value later than the upper value matches no row.
            BuildQuery = "SELECT a.* FROM dbo.WorkProcess a LEFT JOIN dbo.WorkProcessWay b ON b.process_id = a.id WHERE a.user_id = " & MainMenuHelper.BuildDisplayText("0", "user_id", MainMenuHelper.LoginFlag, String.Empty) &
                   " AND ((CONVERT(DATE, b.start_safe, 104) BETWEEN CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateUpper.Text) & ", 104) AND CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateLower.Text) &
                   ", 104)) OR (CONVERT(DATE, doc_date, 104) BETWEEN CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateUpper.Text) & ", 104) AND CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateLower.Text) &
                   ", 104)) OR (CONVERT(DATE, b.start_date_way, 104) BETWEEN CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateUpper.Text) & ", 104) AND DATEADD(DAY, 1, CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateLower.Text) &
                   ", 104))) OR (CONVERT(DATE, b.end_date_way, 104) BETWEEN CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateUpper.Text) & ", 104) AND DATEADD(DAY, 1, CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateLower.Text) &
                   ", 104))) OR (CONVERT(DATE, b.docdate1, 104) BETWEEN CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateUpper.Text) & ", 104) AND CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateLower.Text) &
                   ", 104)) OR (CONVERT(DATE, b.docdate2, 104) BETWEEN CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateUpper.Text) & ", 104) AND CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateLower.Text) &
                   ", 104)) OR (CONVERT(DATE, b.docdate3, 104) BETWEEN CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateUpper.Text) & ", 104) AND CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateLower.Text) &
                   ", 104)) OR (CONVERT(DATE, b.docdate4, 104) BETWEEN CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateUpper.Text) & ", 104) AND CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateLower.Text) &
                   ", 104)) OR (CONVERT(DATE, b.docdate5, 104) BETWEEN CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateUpper.Text) & ", 104) AND EOMONTH(CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateLower.Text) &
                   ", 104))) OR (CONVERT(DATE, b.docdate6, 104) BETWEEN CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateUpper.Text) & ", 104) AND EOMONTH(CONVERT(DATE, " & AppHelper.FormatQuotedDate(Me.EndDateLower.Text) &
                   ", 104)))) AND ((CONVERT(DATETIME, b.delay_safe, 104) BETWEEN CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateLower.Text) & ", 104) AND CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateUpper.Text) &
                   ", 104)) OR (CONVERT(DATETIME, pay_delay, 104) BETWEEN CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateLower.Text) & ", 104) AND CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateUpper.Text) &
                   ", 104)) OR (CONVERT(DATETIME, b.delay_start_way, 104) BETWEEN CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateLower.Text) & ", 104) AND DATEADD(DAY, 1, CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateUpper.Text) &
                   ", 104))) OR (CONVERT(DATETIME, b.delay_end_way, 104) BETWEEN CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateLower.Text) & ", 104) AND DATEADD(DAY, 1, CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateUpper.Text) &
                   ", 104))) OR (CONVERT(DATETIME, b.delay1, 104) BETWEEN CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateLower.Text) & ", 104) AND CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateUpper.Text) &
                   ", 104)) OR (CONVERT(DATETIME, b.delay2, 104) BETWEEN CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateLower.Text) & ", 104) AND CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateUpper.Text) &
                   ", 104)) OR (CONVERT(DATETIME, b.delay3, 104) BETWEEN CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateLower.Text) & ", 104) AND CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateUpper.Text) &
                   ", 104)) OR (CONVERT(DATETIME, b.delay4, 104) BETWEEN CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateLower.Text) & ", 104) AND CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateUpper.Text) &
                   ", 104)) OR (CONVERT(DATETIME, b.delay5, 104) BETWEEN CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateLower.Text) & ", 104) AND EOMONTH(CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateUpper.Text) &
                   ", 104))) OR (CONVERT(DATETIME, b.delay6, 104) BETWEEN CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateLower.Text) & ", 104) AND EOMONTH(CONVERT(DATETIME, " & AppHelper.FormatQuotedDate(Me.StartDateUpper.Text) &
                   ", 104)))) AND b.state = 1" & IIf(Me.SystemFilterButton.TabIndex = 0, String.Empty, " and a.id in (" & Me.SystemFilterButton.Tag & ")") & " " & BuildCategoryFilter()
        End If

    End Function

    ''' <summary>
    ''' Returns a SQL tail choosing a category column, and optionally an option column, by the combo
    ''' suffix, then compares it with 1 or 0 according to the check boxes. Any exception yields an
    ''' empty tail.
    ''' </summary>
    Private Function BuildCategoryFilter() As String
        Try
            Dim ms As String = String.Empty
            Dim ms1 As String = String.Empty

            ' FltrT returns "1", "0" or an empty string, and the result becomes part of a column
            ' name, so only category0/category1 and option0/option1 are ever referenced.
            ms = FltrT(Me.TypeCombo)
            ms1 = FltrT(Me.FormatCombo)

            ' An option without a category is refused with a message, and the whole tail is
            ' dropped. BuildQuery still returns its query, without any category or option
            ' condition.
            If ms1.Length > 0 And ms.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Kategoriyasiz optsiya tanlash mumkun emas! Kategoriyani tanlang yoki optsiyaga to'g'ri kelmaydi"), TranslationModule.Translate("Xatolik"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                BuildCategoryFilter = String.Empty
                Exit Function
            ElseIf ms.Length > 0 Then
                ' With TypeCombo on the "1" label and StartCheck checked, this gives " and
                ' a.category1 = 1". With the default "0" label and StartCheck unchecked, it gives
                ' " and a.category0 = 0".
                BuildCategoryFilter = " and a.category" & ms & IIf(Me.StartCheck.Checked, " = 1", " = 0")
            Else
                BuildCategoryFilter = String.Empty
                Exit Function
            End If
            If ms1.Length > 0 Then
                ' Appended only after a category was set. For example, with FormatCombo on the "0"
                ' label and EndCheck unchecked, the example above grows by " and b.option0 = 0".
                BuildCategoryFilter = BuildCategoryFilter + (" and b.option" & ms1 & IIf(Me.EndCheck.Checked, " = 1", " = 0"))
            End If
        Catch
            BuildCategoryFilter = String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Maps a combo's selected text to a column suffix by comparing it with the translated labels.
    ''' The combo items must therefore carry the same translations.
    ''' </summary>
    Private Function FltrT(ByVal combo As DevExpress.XtraEditors.ComboBoxEdit) As String
        ' Nothing, or any text other than the two labels, falls to Case Else and yields no suffix.
        Select Case combo.EditValue
            Case TranslationModule.Translate("Bo'lsin")
                Return "1"
            Case TranslationModule.Translate("Bo'lmasin")
                Return "0"
            Case Else
                Return String.Empty
        End Select

    End Function

    ''' <summary>
    ''' Applies the same guard as PreviewButton. It then opens GridForm8 on the built query with a
    ''' single Boolean parameter, TablePos, set to False. A new form is created only when
    ''' ActivateOwnedForm reports none to activate, so an already-open one keeps its earlier query.
    ''' </summary>
    Private Sub OpenViewerButton_Click(sender As Object, e As EventArgs) Handles OpenViewerButton.Click

        Try
            Me.Cursor = Cursors.WaitCursor
            If Me.SystemFilterButton.Tag.ToString.Length = 0 And Me.SystemFilterButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate("Ko'rsatilgan filtr topilmadi!, WEB orqali 'Sozlamalar'-> 'Dastur yozuvlari'-> 'Forms filterlar'-> dan yaroqli ma'lumotlarni tanlang"), TranslationModule.Translate("Xatolik"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return

            End If

            ' The query is stored in the shared holder and then passed from there to GridForm8.
            DataAccess.ControlTypeName = BuildQuery()

            ' The three lists are matched by index, so each entry added to one list needs its
            ' counterpart at the same position in the other two.
            Dim ParamName As New List(Of String)
            Dim ParamValue As New List(Of String)
            Dim ParamType As New List(Of String)

            ParamName.Add("TablePos")
            ParamValue.Add("False")
            ParamType.Add("System.Boolean")

            If Not FormLauncher.ActivateOwnedForm(Me, "GridForm8") Then
                Dim FORMS As New GridForm8(DataAccess.ControlTypeName, TranslationModule.Translate("Ishlab chiqarish jarayoni"), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, ParamName, ParamValue, ParamType, Nothing, Nothing)
                Me.AddOwnedForm(FORMS)
                FORMS.Show()
            End If

        Catch
        Finally
            Me.Cursor = Cursors.Arrow
        End Try

    End Sub

    Private Sub StartCheck_EditValueChanged(sender As Object, e As EventArgs) Handles StartCheck.EditValueChanged
        ' Lets AppHelper refresh the check box's caption after each change. EndCheck's handler
        ' below does the same.
        AppHelper.UpdateCheckLabel(Me.StartCheck)
    End Sub

    Private Sub EndCheck_EditValueChanged(sender As Object, e As EventArgs) Handles EndCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(Me.EndCheck)
    End Sub

    ''' <summary>
    ''' Re-reads only the outer range from the table; the inner range is not re-derived here. It
    ''' restores the system-filter button from the constructor's parameters, or from a fresh
    ''' forms_filter count.
    ''' </summary>
    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles ResetButton.Click
        RefreshEndDate()
        RefreshStartDate()
        If Me.parameters.Length > 0 Then
            Me.SystemFilterButton.Tag = Me.parameters
            Me.SystemFilterButton.TabIndex = 1
            Me.SystemFilterButton.Text = String.Format("{0} (mavjud filtr)", TranslationModule.Translate("Tizim filtridan qo'llash"))
        Else
            DataAccess.ControlTypeName = "Select count(*) from forms_filter Where id > 0"
            ' The new count is only shown, not stored in _IdSetting, so
            ' PathLookup_EditValueChanged keeps using the count taken in Form_Load.
            Me.SystemFilterButton.Text = String.Format("{0} (mavjud filtr: {1} ta)", TranslationModule.Translate("Tizim filtridan qo'llash"), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))
            Me.SystemFilterButton.Tag = String.Empty
            Me.SystemFilterButton.TabIndex = 0
        End If

    End Sub

    Private Sub SystemFilterButton_Click(sender As Object, e As EventArgs) Handles SystemFilterButton.Click
        ' The button itself is passed to SelectionForm3. Whatever Tag and TabIndex it holds after
        ' the modal dialog closes is what BuildQuery and the two guards read next.
        Dim selector As New SelectionForm3(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Me.SystemFilterButton, TranslationModule.Translate("Tizim filtridan qo'llash"), Nothing)
        Me.AddOwnedForm(selector)
        selector.ShowDialog()

    End Sub

    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        ' Lets the user pick a .repx file. The previous PathText value is passed as the starting
        ' point, and whatever comes back replaces the layout path PreviewButton loads.
        Me.PathText.Text = AppHelper.BrowseForFilteredFile("Hisobot faylini tanlang", Me.PathText.Text, False, "Hisobot fayllari (*.repx)|*.repx", String.Empty)
    End Sub

    ''' <summary>
    ''' When sync is on, a committed StartDateLower moves EndDateUpper to midnight of the next day.
    ''' Setting DateTime from code does not raise Validated, so this handler and the next do not
    ''' trigger each other.
    ''' </summary>
    Private Sub StartDateLower_Validated(sender As Object, e As EventArgs) Handles StartDateLower.Validated
        If Me.SyncDatesCheck.Checked Then
            Me.EndDateUpper.DateTime = Me.StartDateLower.DateTime.Date.AddDays(1)
        End If
    End Sub
    ''' <summary>
    ''' The reverse link: a committed EndDateUpper moves StartDateLower to midnight of the previous
    ''' day.
    ''' </summary>
    Private Sub EndDateUpper_Validated(sender As Object, e As EventArgs) Handles EndDateUpper.Validated
        If Me.SyncDatesCheck.Checked Then
            Me.StartDateLower.DateTime = Me.EndDateUpper.DateTime.Date.AddDays(-1)
        End If
    End Sub

    Private Sub PathLookup_EditValueChanged(sender As Object, e As EventArgs) Handles PathLookup.EditValueChanged
        ' Passes the lookup, the system-filter button and the forms_filter count taken in
        ' Form_Load to MainMenuHelper on every selection change.
        MainMenuHelper.UpdateCountButton(Me.PathLookup, Me.SystemFilterButton, Me._IdSetting)

    End Sub
End Class
