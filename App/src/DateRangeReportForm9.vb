' Lets the user pick a date range and a set of document numbers from VMWMAGH, then previews a
' report over those documents. On load, the form checks feature permission 140, fills the two date
' edits with limits taken from the data, and fills ItemsComboBox with every document number. The
' preview button builds a header query (BuildSelectSql) and a positions query (BuildDetailSql)
' from the same three controls. It fills tables "sql" and "sqlpos" through SqlClient or OleDb
' depending on DataAccess.IsDirty, relates them on IPM_NUMER and shows either a user-chosen .repx
' layout or GroupedListReport.
Imports System.CodeDom
Imports System.Data.SqlClient
Imports DevExpress.Office.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class DateRangeReportForm9
    Public Sub New()

        ' To jest wymagane przez Projektanta formularzy systemu Windows.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InizializeComponent().

    End Sub
    ''' <summary>
    ''' The Finally block translates the form even when loading fails, so the user always sees
    ''' translated captions.
    ''' </summary>
    Private Sub DateRangeReportForm9_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If MainMenuHelper.IsFeatureAllowed(140, "140") = False Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Nie masz uprawnień do tego modułu. Jest to opcja specjalna. Skontaktuj się z wersja.TO") & 140 & " w banku" & AppHelper.AppInfo, TranslationModule.Translate("Uwaga"), MessageBoxButtons.OK, MessageBoxIcon.Error)

                Me.Close()
            End If

            RefreshFromDate()
            RefreshToDate()
            ' The Tag holds the query key that BindCheckedComboBoxToQuery uses to fill the checked
            ' list.
            ItemsComboBox.Tag = ("IP_00001")
            GridHelper.BindCheckedComboBoxToQuery(ItemsComboBox, ItemsComboBox.Tag, "CbxRodzDok", "Proszę wybrać rodzaje dokumentów")
            ' DataAccess.ControlTypeName is a shared field that every query here overwrites, so it
            ' only holds the SQL text for the call right after it.
            DataAccess.ControlTypeName = "SELECT IPM_NUMER from VMWMAGH WHERE IPM_DATAWYT BETWEEN " & DataAccess.ExportFolderName & ""
            ' The concatenated IPM_NUMER values become the EditValue, so every returned document
            ' starts out checked.
            ItemsComboBox.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, "IPM_NUMER", False)
            ItemsComboBox.RefreshEditValue()

            ' This is the same condition tested in the preview handler. When it holds, the layout
            ' path is prefilled and used there. Otherwise the parameters group is hidden and
            ' GroupedListReport is used.
            If MainMenuHelper.SentinelValue = (784512) And CStr(FormLauncher.CodeChars(5)) = "WYMAGA ZMIANY" Then
                FilterTextEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "crop")
            Else
                ParametersGroup.Visible = False
            End If
        Catch ex As Exception
            ' The exception message is shown as a timed alert with 10000 as its duration argument,
            ' and loading does not stop with an error.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)

        End Try

    End Sub

    ''' <summary>
    ''' Puts the earliest IPM_DATAWYT into ToDateEdit, never going below 2000-01-01. For example, a
    ''' minimum of 2015-03-01 is later than the floor, so the edit gets 2015-03-01 and turns Azure.
    ''' An empty table returns DBNull, which keeps the floor and gives AliceBlue. Any error is
    ''' swallowed and leaves the edit unchanged.
    ''' </summary>
    Public Sub RefreshToDate()
        Try
            Dim defaultDate As Object = CDate("2000.01.01")
            DataAccess.ControlTypeName = "SELECT Min(IPM_DATAWYT) FROM VMWMAGH "
            Dim minDate As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)

            If Not minDate Is System.DBNull.Value Then
                ' Both values are Object, so this comparison is resolved by late binding at run
                ' time.
                If minDate > defaultDate Then
                    defaultDate = minDate
                End If
            End If

            ' The colour shows whether the fallback date was used or a real date from the data.
            If defaultDate = CDate("2000.01.01") Then
                ToDateEdit.BackColor = Drawing.Color.AliceBlue
            Else
                ToDateEdit.BackColor = Drawing.Color.Azure
            End If

            ToDateEdit.EditValue = defaultDate
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors RefreshToDate. It puts the latest IPM_DATAWYT into FromDateEdit, capped at
    ''' 2099-01-01, and marks the fallback with AliceBlue.
    ''' </summary>
    Public Sub RefreshFromDate()

        Try


            Dim defaultDate As Object = CDate("2099.01.01")
            DataAccess.ControlTypeName = "SELECT Max(IPM_DATAWYT) FROM VMWMAGH "
            Dim maxDate As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)

            If Not maxDate Is System.DBNull.Value Then
                If maxDate < defaultDate Then
                    defaultDate = maxDate
                End If
            End If
            If defaultDate = CDate("2099.01.01") Then
                FromDateEdit.BackColor = Drawing.Color.AliceBlue
            Else
                FromDateEdit.BackColor = Drawing.Color.Azure
            End If

            FromDateEdit.EditValue = defaultDate

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Returns only a condition fragment that starts with AND. The dates come from the edits' Text
    ''' through FormatQuotedDate, and the IN list is the comma-joined EditValue. An empty selection
    ''' would produce "IN ()", which is why the click handler checks for it first.
    ''' </summary>
    Public Function BuildSelectSql() As String
        Return "  AND IPM_DATAWYT BETWEEN  '" & AppHelper.FormatQuotedDate(FromDateEdit.Text) & "' AND '" & AppHelper.FormatQuotedDate(ToDateEdit.Text) & "' AND IPM_NUMER in (" & ItemsComboBox.EditValue & ") "
    End Function

    ''' <summary>
    ''' The branch follows the same IsDirty flag that picks the data provider in the preview
    ''' handler. The first branch joins ColorSchemeIndex 24 times and the second 6 times. The ") "
    ''' after EditValue closes an IN list that the joined prefix must open.
    ''' </summary>
    Public Function BuildDetailSql() As String
        If DataAccess.IsDirty Then
            Return "SELECT " & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" &
                FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" &
                FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" &
                FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" &
                FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" &
                FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" &
                FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" &
                FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" &
                FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" &
                FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" &
                FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" &
                FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" &
                ItemsComboBox.EditValue & ") AND IPM_DATAWYT BETWEEN '" & AppHelper.FormatQuotedDate(FromDateEdit.Text) & "' AND '" & AppHelper.FormatQuotedDate(ToDateEdit.Text) & "'" & " "
        Else
            Return "SELECT " & FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" &
                FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" &
                FormLauncher.ColorSchemeIndex & "" & FormLauncher.ColorSchemeIndex & "" &
                ItemsComboBox.EditValue & ") AND IPM_DATAWYT BETWEEN '" & AppHelper.FormatQuotedDate(FromDateEdit.Text) & "' AND '" & AppHelper.FormatQuotedDate(ToDateEdit.Text) & "'" & " "
        End If
    End Function

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles PreviewButton.Click

        Try
            Cursor = Cursors.WaitCursor
            ' Exit Sub still runs the Finally block, so the cursor is restored on this early
            ' return.
            If ItemsComboBox.EditValue.ToString.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Proszę wybrać rodzaje dokumentów"), TranslationModule.Translate("Uwaga"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Dim reportData As DataSet = New DataSet

            ' One adapter is reused by swapping CommandText, so both tables come from the same
            ' connection string. The table names "sql" and "sqlpos" are the ones AddRelation looks
            ' up below.
            If DataAccess.IsDirty = True Then
                Dim la_DataAdapter5 As SqlDataAdapter = New SqlDataAdapter(BuildSelectSql, DataAccess.ConnectionString)
                reportData = New DataSet()
                la_DataAdapter5.Fill(reportData, "sql")

                la_DataAdapter5.SelectCommand.CommandText = BuildDetailSql()
                la_DataAdapter5.Fill(reportData, "sqlpos")
            Else
                DataAccess2.EnsureOpen(DataAccess2.SharedConnection)
                Dim myAdapter5 As New OleDb.OleDbDataAdapter(BuildSelectSql, DataAccess2.ConnectionString)
                reportData = New DataSet()
                myAdapter5.Fill(reportData, "sql")

                myAdapter5.SelectCommand.CommandText = BuildDetailSql()
                myAdapter5.Fill(reportData, "sqlpos")
            End If
            ' Links header rows in "sql" to position rows in "sqlpos" through IPM_NUMER in a
            ' relation named "ZU". The reports bind through that relation.
            reportData = DataAccess2.AddRelation(reportData, reportData.Tables("sql"), reportData.Tables("sqlpos"), "ZU", "ZU", True, "IPM_NUMER")
            If MainMenuHelper.SentinelValue = (784512) And CStr(FormLauncher.CodeChars(5)) = "WYMAGA ZMIANY" Then
                ' The layout is read from the path in FilterTextEdit. If it returns Nothing, no
                ' preview opens and no message is shown.
                Dim customReport As XtraReport = GridHelper.LoadReportLayout(FilterTextEdit.Text, False)
                If Not customReport Is Nothing Then
                    ' Both report paths expect parameters named data1 and data2 to hold the range
                    ' bounds.
                    customReport.Parameters("data1").Value = FromDateEdit.EditValue
                    customReport.Parameters("data2").Value = ToDateEdit.EditValue
                    customReport.DataSource = reportData
                    TranslationModule.TranslateReport(customReport)
                    customReport.ShowPreview()
                End If
            Else : Dim report = New GroupedListReport
                report.Parameters("data1").Value = FromDateEdit.EditValue
                report.Parameters("data2").Value = ToDateEdit.EditValue
                report.DataSource = reportData
                TranslationModule.TranslateReport(report)

                report.ShowPreview()
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Uwaga"), MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Resets the form to its defaults: it re-queries both date limits and checks every document
    ''' again.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles ActionButton.Click
        RefreshFromDate()
        RefreshToDate()

        ItemsComboBox.CheckAll()
    End Sub

    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles ClearFilterButton.Click
        ' Opens a file picker limited to .repx files, starting from the current path. The chosen
        ' file replaces the layout path used by the custom report branch.
        FilterTextEdit.Text = AppHelper.BrowseForFilteredFile("Aktualny szablon wzorca druku dla raportu kontrolnego towarów/kas", FilterTextEdit.Text, False, "Pliki raportów (*.repx)|*.repx", String.Empty)
    End Sub
End Class
