' Builds a batch of records from one or two chosen lists. For each row of the first list, or for
' each pair of rows from the first and second lists, it makes a sequential code and runs a group
' of commands inside one transaction, logging each result to a grid. The load handler binds the
' three lookups and sets the code editor's mask. The lookup change handlers keep two row counts
' that UpdateTotalLabel combines into the expected total. RunButton_Click uses DataAccess.IsDirty
' to choose a SqlClient or an OLE DB path; both load the tables, size the progress bar, loop, then
' commit or roll back.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraEditors.Mask

Public NotInheritable Class BulkInsertForm
    ''' <summary>
    ''' Holds the most recent command text. RunButton_Click reuses it for every query it builds, so
    ''' after a run it holds the last command assembled.
    ''' </summary>
    Private pxTablePLOT As String
    ''' <summary>
    ''' Row count of the list chosen in FirstLookUp. FirstLookUp_EditValueChanged sets it, and it is
    ''' 0 when there is no valid selection. UpdateTotalLabel reads it.
    ''' </summary>
    Private CountPLOT As Integer = 0
    ''' <summary>
    ''' Row count of the list chosen in SecondLookUp. SecondLookUp_EditValueChanged sets it, and it
    ''' is 0 when there is no valid selection. UpdateTotalLabel multiplies it with CountPLOT.
    ''' </summary>
    Private CountTRAY As Integer = 0

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Each lookup's query text is stored in its Tag first, and the bind call then reads it back
    ''' through CStr(Tag). Any exception in binding or mask setup is caught here, so the steps after
    ''' the failing one are skipped for this load.
    ''' </summary>
    Private Sub BulkInsertForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SourceLookUp.Tag = CallerVerifier.GetString2(-1142900823) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144118488) &
                DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144243928), False) &
                CallerVerifier.GetString2(-1144254220)
            ' The source lookup is bound from the database as a search lookup. The auto filter row
            ' is switched on only after binding succeeds.
            GridHelper.BindSearchLookUpFromDatabase(SourceLookUp, SourceLookUp.Properties.View, CStr(SourceLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), String.Empty, True, True)
            SourceLookUp.Properties.View.OptionsView.ShowAutoFilterRow = True
            '----------------------------------------
            FirstLookUp.Tag = CallerVerifier.GetString2(-1142900496) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144675008), String.Empty, False) & CallerVerifier.GetString2(-1144254421)
            ' Both list lookups get identical query text and identical bind arguments, so they
            ' offer the same choices. The user may pick the same list twice.
            GridHelper.BindLookUpFromFile(FirstLookUp, CStr(FirstLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144254436), String.Empty, False, 12)
            SecondLookUp.Tag = CallerVerifier.GetString2(-1142900496) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144675008), String.Empty, False) & CallerVerifier.GetString2(-1144254421)
            GridHelper.BindLookUpFromFile(SecondLookUp, CStr(SecondLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144254436), String.Empty, False, 12)

            ' A non-blank settings value takes precedence over MainMenuHelper.CredentialToken. The
            ' token is used only when the trimmed setting is empty. If both are empty, the
            ' designer's mask is left unchanged. Both branches put the same fixed prefix in front
            ' of the value.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144246947), String.Empty).ToString.Trim <> String.Empty Then
                GeneratedCodeEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144032423) + DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144246947), String.Empty).ToString.Trim
                GeneratedCodeEdit.Properties.Mask.MaskType = MaskType.Simple
            ElseIf MainMenuHelper.CredentialToken.Length > 0 Then
                GeneratedCodeEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144032423) + MainMenuHelper.CredentialToken
                GeneratedCodeEdit.Properties.Mask.MaskType = MaskType.Simple
            End If
            ' StartNumberEdit shows the mask text itself, not a generated code.
            StartNumberEdit.Text = GeneratedCodeEdit.Properties.Mask.EditMask

        Catch ex As System.Exception
            ' Load failures appear as a timed alert for 10000 ms instead of stopping the form from
            ' opening.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144253967) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the first grid column every time the popup opens. Errors are swallowed, so the popup
    ''' still opens if the column does not exist yet.
    ''' </summary>
    Private Sub SourceLookUp_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles SourceLookUp.Popup
        Try
            SourceLookUp.Properties.View.Columns(0).Visible = False
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The repository grid opens only when the source lookup holds a valid value. EditValue goes
    ''' through CInt, so the source key must convert to an integer.
    ''' </summary>
    Private Sub BrowseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseButton.Click

        If GridHelper.ValidateSearchLookUpEdit(SourceLookUp, String.Empty, False, False) Then
            FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(SourceLookUp.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Rebinds the log grid through the same helper that RunButton_Click calls before a run.
    ''' </summary>
    Private Sub RefreshMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefreshMenuItem.Click
        GridHelper.BindNoteColumn(DataGrid, DataGridView, False)
    End Sub

    ''' <summary>
    ''' Passes the log grid view and the progress bar to GridHelper.ExportGridToFile with empty
    ''' options.
    ''' </summary>
    Private Sub ClearMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearMenuItem.Click
        GridHelper.ExportGridToFile(DataGridView, ProgressBar, Nothing, False, String.Empty, False)
    End Sub

    ''' <summary>
    ''' Checks run in order: the source first, then the first list. Each failure shows an error box
    ''' and stops before any data is read. The second list is optional throughout.
    ''' </summary>
    Private Sub RunButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunButton.Click
        If GridHelper.ValidateSearchLookUpEdit(SourceLookUp, String.Empty, False, False) = False Then
            DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1142900625), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If GridHelper.ValidateLookUpEdit(FirstLookUp, String.Empty, False, False) = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1142900700), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ' Resets the log grid before new rows are logged for this run.
                GridHelper.BindNoteColumn(DataGridView.GridControl, DataGridView, False)

                ' The chosen list key is concatenated into the query text. The resulting table is
                ' keyed on its identifier column so that rows can be matched by key.
                pxTablePLOT = CStr(CallerVerifier.GetString2(-1142900269) & FirstLookUp.EditValue & CallerVerifier.GetString2(-1144100262))
                Dim dtST As DataTable = DataAccess2.FillDataTable(pxTablePLOT, CallerVerifier.GetString2(-1144031639))
                ' Setting a primary key needs that column's values to be unique and non-null in
                ' the loaded table.
                dtST.PrimaryKey = New DataColumn() {dtST.Columns(CallerVerifier.GetString2(-1144101327))}

                ' dtTT stays Nothing when no second list is chosen. Each later use of it sits
                ' behind the same SecondLookUp validation check.
                Dim dtTT As DataTable = Nothing
                If GridHelper.ValidateLookUpEdit(SecondLookUp, String.Empty, False, False) Then
                    pxTablePLOT = CStr(CallerVerifier.GetString2(-1142900269) & SecondLookUp.EditValue & CallerVerifier.GetString2(-1144100262))
                    dtTT = DataAccess2.FillDataTable(pxTablePLOT, CallerVerifier.GetString2(-1144031639))
                    dtTT.PrimaryKey = New DataColumn() {dtTT.Columns(CallerVerifier.GetString2(-1144101327))}
                End If

                ' Runs one scalar command keyed on the source value before the transaction is
                ' opened, so its effect is not part of the transaction. Its result is discarded.
                DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144311230) & SourceLookUp.EditValue.ToString())
                ' Running counter shared by every iteration of whichever loop runs. It starts at 1
                ' for the first row, feeds the generated code, and is never reset inside the
                ' loops.
                Dim i As Integer = 0
                Try
                    ' The SqlClient path uses DataAccess.ConnectionString and the OLE DB path uses
                    ' DataAccess2.ConnectionString. The two paths differ in how the date is
                    ' written into the command, in the scalar command text, and in the steps after
                    ' commit.
                    If DataAccess.IsDirty Then
                        Using conn_SQL As New SqlConnection(DataAccess.ConnectionString)
                        Dim cmd_SQL As New SqlCommand
                        Dim myTrans_SQL As SqlTransaction

                        ' A new connection is always closed at this point, so this guard always
                        ' opens it.
                        If conn_SQL.State = ConnectionState.Closed Then conn_SQL.Open()
                        ' One transaction covers every row. It is committed only after the whole
                        ' loop finishes, so all rows succeed together or none are kept.
                        myTrans_SQL = conn_SQL.BeginTransaction
                        cmd_SQL.Connection = conn_SQL
                        cmd_SQL.Transaction = myTrans_SQL
                        If GridHelper.ValidateLookUpEdit(SecondLookUp, String.Empty, False, False) Then
                            'ProgressBar
                            ProgressBar.Properties.Step = 1
                            ProgressBar.Properties.PercentView = False
                            ' One step per pair of rows. For example, 4 rows in the first list and
                            ' 3 in the second give a maximum of 12. If either table is empty, the
                            ' loops do nothing.
                            ProgressBar.Properties.Maximum = dtST.Rows.Count * dtTT.Rows.Count
                            ProgressBar.Properties.Minimum = 0
                            ProgressBar.EditValue = 0
                            ' Process
                            For Each rowSour As DataRow In dtST.Rows
                                For Each rowDest As DataRow In dtTT.Rows
                                    i += 1
                                    ProgressBar.PerformStep()
                                    ' Forces a repaint, because the loop runs on the UI thread
                                    ' without yielding.
                                    ProgressBar.Update()

                                    ' The code is the prefix plus i, left-padded with zeros to the
                                    ' width in DigitsEdit. For example, prefix A, width 4, i = 7
                                    ' gives A0007. PadLeft never truncates, so i = 12345 gives
                                    ' A12345. An empty DigitsEdit makes CInt throw, and the outer
                                    ' handler at the end of the method catches it.
                                    GeneratedCodeEdit.Text = PrefixEdit.Text & i.ToString().PadLeft(CInt(DigitsEdit.EditValue), "0"c)
                                    ' The code is read back from the editor after assignment, so
                                    ' the value used is whatever the masked editor holds.
                                    Dim strATXX As String = GeneratedCodeEdit.Text
                                    ' Joins the same column from the first-list row and the
                                    ' second-list row with a fixed separator. The result goes into
                                    ' the command and into the log line.
                                    Dim trnsC As String = CStr(rowSour(CallerVerifier.GetString2(-1144314427)) & CallerVerifier.GetString2(-1144120496) & rowDest(CallerVerifier.GetString2(-1144314427)))
                                    ' The command text splices in the joined value, the escaped
                                    ' code, the current date and time quoted by QuoteWithSuffix,
                                    ' the source value, and the identifiers of both rows.
                                    pxTablePLOT = CStr(CallerVerifier.GetString2(-1142900395) & trnsC & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(strATXX) & CallerVerifier.GetString2(-1144354406) &
                                        AppHelper.QuoteWithSuffix(Format(Now, CallerVerifier.GetString2(-1144116678)), String.Empty) &
                                        CallerVerifier.GetString2(-1142898832) & trnsC & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(strATXX) & CallerVerifier.GetString2(-1142898852) &
                                        SourceLookUp.EditValue.ToString() & CallerVerifier.GetString2(-1144066343) &
                                        rowSour(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144066343) & rowDest(CallerVerifier.GetString2(-1144101327)) &
                                        CallerVerifier.GetString2(-1142913827) & CallerVerifier.GetString2(-1142914008) & CallerVerifier.GetString2(-1142913626) & CallerVerifier.GetString2(-1142913696) &
                                        SourceLookUp.EditValue.ToString() & CallerVerifier.GetString2(-1144100262))
                                    ' All three commands share one command object and the open
                                    ' transaction. The scalar returned by the second command is
                                    ' converted with CInt and spliced, together with the code,
                                    ' into the third command.
                                    Try
                                        cmd_SQL.CommandText = pxTablePLOT
                                        cmd_SQL.ExecuteNonQuery()

                                        cmd_SQL.CommandText = CallerVerifier.GetString2(-1144203384)
                                        ' CInt throws on a DBNull or non-numeric result, which
                                        ' sends control to the rollback branch below.
                                        Dim ScoTU As Integer = CInt(cmd_SQL.ExecuteScalar())
                                        pxTablePLOT = CallerVerifier.GetString2(-1142913723) + ScoTU.ToString() + CallerVerifier.GetString2(-1144185606) + AppHelper.EscapeQuotes(strATXX) + CallerVerifier.GetString2(-1142913764)
                                        cmd_SQL.CommandText = pxTablePLOT
                                        cmd_SQL.ExecuteNonQuery()

                                        ' One log row per successful pair, carrying the code and
                                        ' the joined value.
                                        GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142913303) + strATXX + CallerVerifier.GetString2(-1143059627) + trnsC, DataGridView, Nothing, String.Empty, False)
                                    Catch ex As Exception
                                        ' Any failure rolls back the whole transaction, including
                                        ' every earlier row, and logs the failing code with the
                                        ' error text. It then leaves the method, and Using
                                        ' disposes the connection. The progress bar stays where it
                                        ' stopped.
                                        myTrans_SQL.Rollback()
                                        GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142913342) + strATXX + CallerVerifier.GetString2(-1143059627) + trnsC + CallerVerifier.GetString2(-1144118488) + ex.Message.ToString(), DataGridView, Nothing, String.Empty, False)
                                        Exit Sub
                                    End Try

                                Next
                            Next
                        Else
                            'ProgressBar
                            ProgressBar.Properties.Step = 1
                            ProgressBar.Properties.PercentView = False
                            ' Single-list case: one step per row. For example, 5 rows give a
                            ' maximum of 5 and codes numbered 1 to 5.
                            ProgressBar.Properties.Maximum = dtST.Rows.Count
                            ProgressBar.Properties.Minimum = 0
                            ProgressBar.EditValue = 0
                            ' Process
                            For Each row As DataRow In dtST.Rows
                                i += 1
                                ProgressBar.PerformStep()
                                ProgressBar.Update()

                                GeneratedCodeEdit.Text = PrefixEdit.Text & i.ToString().PadLeft(CInt(DigitsEdit.EditValue), "0"c)
                                Dim strATXX As String = GeneratedCodeEdit.Text
                                ' Without a second list, the value is the column value alone, with
                                ' no separator.
                                Dim trnsC As String = CStr(row(CallerVerifier.GetString2(-1144314427)))
                                ' Same layout as the pair command, but it carries only one row
                                ' identifier and uses different fixed pieces around it.
                                pxTablePLOT = CStr(CallerVerifier.GetString2(-1142913345) & trnsC & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(strATXX) & CallerVerifier.GetString2(-1144354406) &
                                    AppHelper.QuoteWithSuffix(Format(Now, CallerVerifier.GetString2(-1144116678)), String.Empty) &
                                    CallerVerifier.GetString2(-1142898832) & trnsC & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(strATXX) & CallerVerifier.GetString2(-1142912251) &
                                    SourceLookUp.EditValue.ToString() & CallerVerifier.GetString2(-1144066343) &
                                    row(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1142910759) &
                                    CallerVerifier.GetString2(-1142914008) & CallerVerifier.GetString2(-1142913626) & CallerVerifier.GetString2(-1142913696) &
                                    SourceLookUp.EditValue.ToString() & CallerVerifier.GetString2(-1144100262))
                                Try
                                    cmd_SQL.CommandText = pxTablePLOT
                                    cmd_SQL.ExecuteNonQuery()

                                    cmd_SQL.CommandText = CallerVerifier.GetString2(-1144203384)
                                    Dim ScoTU As Integer = CInt(cmd_SQL.ExecuteScalar())
                                    pxTablePLOT = CallerVerifier.GetString2(-1142913723) + ScoTU.ToString() + CallerVerifier.GetString2(-1144185606) + AppHelper.EscapeQuotes(strATXX) + CallerVerifier.GetString2(-1142913764)
                                    cmd_SQL.CommandText = pxTablePLOT
                                    cmd_SQL.ExecuteNonQuery()

                                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142913303) + strATXX + CallerVerifier.GetString2(-1143059627) + trnsC, DataGridView, Nothing, String.Empty, False)
                                Catch ex As Exception
                                    myTrans_SQL.Rollback()
                                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142913342) + strATXX + CallerVerifier.GetString2(-1143059627) + trnsC + CallerVerifier.GetString2(-1144118488) + ex.Message.ToString(), DataGridView, Nothing, String.Empty, False)
                                    Exit Sub
                                End Try
                            Next
                        End If

                        ' Commit has its own handler. After a successful commit the transaction no
                        ' longer has a connection, so a failure in the warning or refresh steps
                        ' does not trigger a rollback.
                        Try
                            myTrans_SQL.Commit()
                            ExportHelper.ShowCapacityWarning()
                            ' The report view is refreshed only when the element at index 2 of
                            ' FormLauncher.CodeChars equals a fixed string.
                            If CStr(FormLauncher.CodeChars(2)) = CallerVerifier.GetString2(-1144101506) Then
                                ExportHelper.RefreshReportView()
                            End If
                        Catch ex As Exception
                            If myTrans_SQL.Connection IsNot Nothing Then myTrans_SQL.Rollback()
                            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Finally
                        End Try
                        End Using
                    Else

                        ' Mirrors the SqlClient path step by step, using OLE DB objects and
                        ' DataAccess2's connection string.
                        Using cno As New OleDbConnection(DataAccess2.ConnectionString)
                        Dim cmo As New OleDbCommand
                        Dim myTrans As OleDbTransaction
                        If cno.State = ConnectionState.Closed Then cno.Open()
                        myTrans = cno.BeginTransaction
                        cmo.Connection = cno
                        cmo.Transaction = myTrans
                        If GridHelper.ValidateLookUpEdit(SecondLookUp, String.Empty, False, False) Then
                            'ProgressBar
                            ProgressBar.Properties.Step = 1
                            ProgressBar.Properties.PercentView = False
                            ProgressBar.Properties.Maximum = dtST.Rows.Count * dtTT.Rows.Count
                            ProgressBar.Properties.Minimum = 0
                            ProgressBar.EditValue = 0
                            ' Process
                            For Each row As DataRow In dtST.Rows
                                For Each rowDest As DataRow In dtTT.Rows
                                    i += 1
                                    ProgressBar.PerformStep()
                                    ProgressBar.Update()
                                    GeneratedCodeEdit.Text = PrefixEdit.Text & i.ToString().PadLeft(CInt(DigitsEdit.EditValue), "0"c)
                                    Dim strATXX As String = GeneratedCodeEdit.Text
                                    Dim trnsC As String = CStr(row(CallerVerifier.GetString2(-1144314427)) & CallerVerifier.GetString2(-1144120496) & rowDest(CallerVerifier.GetString2(-1144314427)))
                                    ' Uses Today, which has no time part, formatted and then
                                    ' passed through SwapDayMonthFormat, where the SqlClient path
                                    ' quotes Now.
                                    pxTablePLOT = CStr(CallerVerifier.GetString2(-1142910930) & trnsC & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(strATXX) & CallerVerifier.GetString2(-1142909260) &
                                        AppHelper.SwapDayMonthFormat(Format(Today.Date, CallerVerifier.GetString2(-1144116678))) &
                                        CallerVerifier.GetString2(-1142909311) & trnsC & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(strATXX) & CallerVerifier.GetString2(-1142912251) &
                                        SourceLookUp.EditValue.ToString() & CallerVerifier.GetString2(-1144066343) &
                                        row(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144066343) & rowDest(CallerVerifier.GetString2(-1144101327)) &
                                        CallerVerifier.GetString2(-1142913827) & CallerVerifier.GetString2(-1142914008) & CallerVerifier.GetString2(-1142913626) & CallerVerifier.GetString2(-1142913696) &
                                        SourceLookUp.EditValue.ToString() & CallerVerifier.GetString2(-1144100262))
                                    Try
                                        cmo.CommandText = pxTablePLOT
                                        cmo.ExecuteNonQuery()

                                        ' The scalar command text here differs from the one the
                                        ' SqlClient path uses. Its result still feeds the third
                                        ' command the same way.
                                        cmo.CommandText = CallerVerifier.GetString2(-1144202308)

                                        Dim ScoTU As Integer = CInt(cmo.ExecuteScalar())
                                        pxTablePLOT = CallerVerifier.GetString2(-1142913723) + ScoTU.ToString() + CallerVerifier.GetString2(-1144185606) + AppHelper.EscapeQuotes(strATXX) + CallerVerifier.GetString2(-1142913764)
                                        cmo.CommandText = pxTablePLOT
                                        cmo.ExecuteNonQuery()

                                        GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142913303) + strATXX + CallerVerifier.GetString2(-1143059627) + trnsC, DataGridView, Nothing, String.Empty, False)
                                    Catch ex As Exception
                                        myTrans.Rollback()
                                        GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142913342) + strATXX + CallerVerifier.GetString2(-1143059627) + trnsC + CallerVerifier.GetString2(-1144118488) + ex.Message.ToString(), DataGridView, Nothing, String.Empty, False)
                                        Exit Sub
                                    End Try
                                Next
                            Next
                        Else
                            'ProgressBar
                            ProgressBar.Properties.Step = 1
                            ProgressBar.Properties.PercentView = False
                            ProgressBar.Properties.Maximum = dtST.Rows.Count
                            ProgressBar.Properties.Minimum = 0
                            ProgressBar.EditValue = 0
                            ' Process
                            For Each row As DataRow In dtST.Rows
                                i += 1
                                ProgressBar.PerformStep()
                                ProgressBar.Update()
                                GeneratedCodeEdit.Text = PrefixEdit.Text & i.ToString().PadLeft(CInt(DigitsEdit.EditValue), "0"c)
                                Dim strATXX As String = GeneratedCodeEdit.Text
                                Dim trnsC As String = CStr(row(CallerVerifier.GetString2(-1144314427)))
                                pxTablePLOT = CStr(CallerVerifier.GetString2(-1142910930) & trnsC & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(strATXX) & CallerVerifier.GetString2(-1142909260) &
                                    AppHelper.SwapDayMonthFormat(Format(Today.Date, CallerVerifier.GetString2(-1144116678))) &
                                    CallerVerifier.GetString2(-1142909311) & trnsC & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(strATXX) & CallerVerifier.GetString2(-1142912251) &
                                    SourceLookUp.EditValue.ToString() & CallerVerifier.GetString2(-1144066343) &
                                    row(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1142910759) &
                                    CallerVerifier.GetString2(-1142914008) & CallerVerifier.GetString2(-1142913626) & CallerVerifier.GetString2(-1142913696) &
                                    SourceLookUp.EditValue.ToString() & CallerVerifier.GetString2(-1144100262))
                                Try
                                    cmo.CommandText = pxTablePLOT
                                    cmo.ExecuteNonQuery()

                                    cmo.CommandText = CallerVerifier.GetString2(-1144202308)
                                    Dim ScoTU As Integer = CInt(cmo.ExecuteScalar())
                                    pxTablePLOT = CallerVerifier.GetString2(-1142913723) + ScoTU.ToString() + CallerVerifier.GetString2(-1144185606) + AppHelper.EscapeQuotes(strATXX) + CallerVerifier.GetString2(-1142913764)
                                    cmo.CommandText = pxTablePLOT
                                    cmo.ExecuteNonQuery()

                                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142913303) + strATXX + CallerVerifier.GetString2(-1143059627) + trnsC, DataGridView, Nothing, String.Empty, False)
                                Catch ex As Exception
                                    myTrans.Rollback()
                                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142913342) + strATXX + CallerVerifier.GetString2(-1143059627) + trnsC + CallerVerifier.GetString2(-1144118488) + ex.Message.ToString(), DataGridView, Nothing, String.Empty, False)
                                    Exit Sub
                                End Try
                            Next
                        End If
                        ' After commit, this path also logs each follow-up step, reloads the list
                        ' with a splash tied to the progress bar, and shows a 5000 ms alert. The
                        ' SqlClient path does none of these.
                        Try
                            myTrans.Commit()
                            ExportHelper.ShowCapacityWarning()
                            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142909332), DataGridView, Nothing, String.Empty, False)
                            If CStr(FormLauncher.CodeChars(2)) = CallerVerifier.GetString2(-1144101506) Then
                                ExportHelper.RefreshReportView()
                                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142909383), DataGridView, Nothing, String.Empty, False)
                            End If

                            ExportHelper.LoadListWithSplash(ProgressBar)
                            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142908980), DataGridView, Nothing, String.Empty, False)
                            GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144061025), 5000)
                        Catch ex As Exception
                            ' Rollback is attempted only while the transaction still holds a
                            ' connection, that is, when the commit itself failed.
                            If myTrans.Connection IsNot Nothing Then myTrans.Rollback()
                            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Finally
                        End Try
                        End Using
                    End If

                Catch ex As Exception
                    ' Catches failures outside the per-row handlers, such as opening the
                    ' connection or computing the code. It shows them as a 10000 ms alert.
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143037699) + ex.Message.ToString, 10000)
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' Counts the rows of the chosen list with a scalar query. An invalid selection gives 0. The
    ''' label and the total are refreshed either way.
    ''' </summary>
    Private Sub FirstLookUp_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FirstLookUp.EditValueChanged

        Try
            If GridHelper.ValidateLookUpEdit(FirstLookUp, String.Empty, False, False) Then
                CountPLOT = DataAccess2.ExecuteScalarInt(CStr(CallerVerifier.GetString2(-1142909031) & FirstLookUp.EditValue & CallerVerifier.GetString2(-1144100262)))
            Else
                CountPLOT = 0

            End If

            FirstLabel.Text = CallerVerifier.GetString2(-1142909149) & CountPLOT.ToString
            UpdateTotalLabel()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460567) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same as the first-list handler, but it stores the count in CountTRAY and writes it to
    ''' SecondLabel.
    ''' </summary>
    Private Sub SecondLookUp_EditValueChanged(sender As Object, e As EventArgs) Handles SecondLookUp.EditValueChanged
        Try
            If GridHelper.ValidateLookUpEdit(SecondLookUp, String.Empty, False, False) Then
                CountTRAY = DataAccess2.ExecuteScalarInt(CStr(CallerVerifier.GetString2(-1142909031) & SecondLookUp.EditValue & CallerVerifier.GetString2(-1144100262)))
            Else
                CountTRAY = 0
            End If

            SecondLabel.Text = CallerVerifier.GetString2(-1142909160) & CountTRAY.ToString
            UpdateTotalLabel()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460569) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The total is the product of the two counts when a second list is chosen, otherwise the first
    ''' count alone. For example, 4 and 3 give 12, matching the progress maximum in RunButton_Click.
    ''' Errors leave the label unchanged.
    ''' </summary>
    Private Sub UpdateTotalLabel()
        Try
            TotalLabel.Text = CallerVerifier.GetString2(-1142908683) & If(GridHelper.ValidateLookUpEdit(SecondLookUp, String.Empty, False, False), CountPLOT * CountTRAY, CountPLOT).ToString()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Previews a code as the prefix plus a fixed string, left-padded with zeros to the DigitsEdit
    ''' width. It uses the same padding rule as the run loops, without touching any data.
    ''' </summary>
    Private Sub GenerateButton_Click(sender As Object, e As EventArgs) Handles GenerateButton.Click
        Try
            GeneratedCodeEdit.Text = PrefixEdit.Text & CallerVerifier.GetString2(-1144101506).PadLeft(CInt(DigitsEdit.EditValue), "0"c)
        Catch
            'Ignore here if value is empty
        End Try
    End Sub
End Class
