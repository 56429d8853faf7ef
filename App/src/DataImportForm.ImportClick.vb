' Copies table data from the application's database into the file chosen in PathBox, and lets the
' user list what is queued. RunImport takes each table name from DataImporter2.GetFileNames and
' loads that table's fields from the database and its columns from the file. It turns the database
' rows into scripts that it queues in PendingScripts, then runs the whole queue against the file
' path. ProcessPendingItems writes each queued script, and then each entry of PendingColumnNames,
' into FileGridView. PendingScripts is the state the two handlers share.
Imports System.IO
Imports System.Data
Imports DevExpress.XtraEditors
Imports System.Collections.Generic

Partial Public NotInheritable Class DataImportForm
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Τύποι"
    Private Structure ColumnGroup
        Dim Key As String
        Dim Path As String
        Dim Name As String
        Dim Label As String
        Dim Added As List(Of String)
        Dim Removed As List(Of String)
    End Structure
    ''' <summary>
    ''' Its Result field uses ProcessingState.ColumnBuffers, the type RunImport gets for a file
    ''' table's columns, and Batches holds ColumnGroup values.
    ''' </summary>
    Private Structure ColumnMapping
        Dim JobId As String
        Dim SourcePath As String
        Dim TargetName As String
        Dim IsActive As Boolean
        Dim IsLocked As Boolean
        Dim Comment As String
        Dim Result As ProcessingState.ColumnBuffers
        Dim Details As String
        Dim Description As String
        Dim ExcludedColumns As String
        Dim Caption As String
        Dim Batches As List(Of DataImportForm.ColumnGroup)
    End Structure
    Private Structure ExportOptions
        Dim Title As String
        Dim Server As String
        Dim Database As String
        Dim UserName As String
        Dim Password As String
        Dim Schema As String
        Dim Tables As List(Of String)
    End Structure
#End Region

#Region "Μεταβλητές"
    ''' <summary>
    ''' Form-level, so it keeps what RunImport queued even after an early exit. ProcessPendingItems
    ''' can then list a partial queue that was never run.
    ''' </summary>
    Private PendingScripts As New List(Of String)

#End Region

#Region "Έντυπα Βιβλία"
    ''' <summary>
    ''' Checks that the chosen file exists, then compares each table's columns with the file, builds
    ''' insert scripts for the shared columns and runs them against the file. On every exit,
    ''' including early returns, the Finally block re-enables ConnectButton and hides the wait panel.
    ''' </summary>
    Private Sub RunImport(ByVal sender As Object, ByVal e As EventArgs) Handles ConnectButton.Click
        Try
            ' The log row carries the missing path, and the Finally block still restores the
            ' button and the wait panel.
            If Not File.Exists(PathBox.Text) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142537450) & PathBox.Text, FileGridView, Nothing, String.Empty, False)
                Return
            End If

            WaitPanel.Visible = True
            WaitPanel.Visible = True
            Refresh()

            ' Both are replaced on every loop pass, so these first instances are never read.
            Dim target As New ProcessingState.ColumnLists
            Dim source As New ProcessingState.ColumnBuffers
            Dim tables As List(Of String) = DataImporter2.GetFileNames()
            ' Clearing at the start keeps scripts from an earlier click from being queued or run
            ' again.
            PendingScripts.Clear()
            Dim counter As Integer = 0
            Dim targetColumns As New List(Of String)
            Dim sourceColumns As New List(Of String)
            Dim extraScripts As New List(Of String)
            Dim diffColumns As New List(Of String)

            ' With Maximum set to the table count and a step of 1, each table moves the bar once.
            ' With 4 tables, each step adds 25%.
            LoadProgress.Properties.Step = 1
            LoadProgress.Properties.PercentView = True
            LoadProgress.Properties.Maximum = tables.Count
            LoadProgress.Properties.Minimum = 0
            LoadProgress.EditValue = 0

            For i As Integer = 0 To tables.Count - 1
                Dim tableName As String = tables(i)
                GridHelper.AddTimestampedLogRow(i.ToString & CallerVerifier.GetString2(-1142099004) & tableName, FileGridView, Nothing, String.Empty, False)
                target = FormLauncher.LoadFormDefinition(tableName, DataAccess.Connection, DataAccess.ConnectionString)
                ' Both name lists are sorted, so the difference and the column builders see them
                ' in the same order.
                targetColumns = target.Fields.ToArray().Select(Function(item) item.ToString()).ToList()
                targetColumns.Sort()
                source = DataAccess2.GetTableMetadata(tableName, PathBox.Text, String.Empty)
                ' A table the file can't describe stops the whole import with a message box. No
                ' scripts run, but those queued for earlier tables stay in PendingScripts.
                If source.Columns Is Nothing Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                sourceColumns = source.Columns.ToArray().Select(Function(item) item.ToString()).ToList()
                sourceColumns.Sort()
                ' Differences are computed for every table. They are logged only when the column
                ' counts differ.
                diffColumns = AppHelper.GetSymmetricDifference(targetColumns, sourceColumns)
                ' Only the counts are compared. Twelve fields against twelve columns logs nothing,
                ' even if the names differ, yet diffColumns still reaches both builders.
                If target.Fields.Count <> source.Columns.Count Then
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142099035) & tableName & CallerVerifier.GetString2(-1142099070) & target.Fields.Count & CallerVerifier.GetString2(-1142099111) & source.Columns.Count, FileGridView, Nothing, String.Empty, False)
                    For k As Integer = 0 To diffColumns.Count - 1
                        GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142099115) & k.ToString & CallerVerifier.GetString2(-1144519632) & diffColumns(k), FileGridView, Nothing, String.Empty, False)
                    Next
                End If
                ' For this one table, an extra column name joins diffColumns before either column
                ' list is built, so both builders receive it.
                If tableName = CallerVerifier.GetString2(-1144214960) Then diffColumns.Add(CallerVerifier.GetString2(-1143562035))
                ' Horites is built from the file's column names and later guides AppendRowValues.
                ' The aliased list built from the database names goes into _connectionString,
                ' which is passed to FillDataTable as its first argument.
                Dim Horites As String = SqlClauseBuilder.BuildColumnList(tableName, sourceColumns, diffColumns, True)
                _connectionString = SqlClauseBuilder.BuildColumnListWithAlias(tableName, targetColumns, diffColumns, True)
                Dim data As DataTable = DataAccess.FillDataTable(_connectionString, tableName, DataAccess.Connection)
                ' A null table is logged and a table with no rows is skipped silently. In both
                ' cases the loop still advances the progress bar.
                If data Is Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142099192) & tableName, FileGridView, Nothing, String.Empty, False)
                If data IsNot Nothing AndAlso data.Rows.Count > 0 Then
                    If tableName = CallerVerifier.GetString2(-1144214960) Then
                        ' For that same table, a second query yields one extra script per row,
                        ' built from two column values. These are held apart and appended only
                        ' after every table is done.
                        Dim receipts As DataTable = DataAccess.FillDataTable(CallerVerifier.GetString2(-1142099170), CallerVerifier.GetString2(-1144214960), DataAccess.Connection)
                        For Each row As DataRow In receipts.Rows
                            extraScripts.Add(CStr(CallerVerifier.GetString2(-1142098740) & row(CallerVerifier.GetString2(-1143562035)) & CallerVerifier.GetString2(-1144077231) & row(CallerVerifier.GetString2(-1144101327))))
                        Next
                    End If
                    ' A False result abandons the whole import. Scripts already queued are not
                    ' run.
                    If SqlClauseBuilder.AppendRowValues(data, Horites, PendingScripts, diffColumns, FileGridView, counter, Nothing) = False Then
                        GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142098753) & tableName, FileGridView, Nothing, String.Empty, False)
                        Exit Sub
                    Else
                        GridHelper.AddTimestampedLogRow(i.ToString & CallerVerifier.GetString2(-1144519632) & tableName & CallerVerifier.GetString2(-1142098844), FileGridView, Nothing, String.Empty, False)
                    End If

                End If

                Application.DoEvents()
                LoadProgress.PerformStep()
                LoadProgress.Update()
                ' DoEvents lets other handlers run. If WaitPanel was hidden meanwhile, the
                ' import stops without running anything.
                If WaitPanel.Visible = False Then Exit Sub
            Next

            ' Extra scripts run only when the tables produced at least one script of their own. On
            ' their own they are never executed.
            If PendingScripts.Count > 0 Then
                PendingScripts.AddRange(extraScripts)
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142532288) & PendingScripts.Count.ToString & CallerVerifier.GetString2(-1142098850), FileGridView, Nothing, String.Empty, False)
                ' The file path, LoadProgress, 300 and False go to the runner, and its Boolean
                ' result picks which of two alerts appears.
                If DataAccess2.RunScriptsWithProgress(Me, PendingScripts, PathBox.Text, String.Empty, LoadProgress, 300, False) Then
                    GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1142098931), 5000)
                Else
                    GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1142098482), 5000)
                End If
            End If
            ' Shown whenever the loop completes, whether or not any script ran.
            GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144387288), 5000)
        Catch ex As Exception
            ' Any exception, including one from the script runner, ends the import here. The
            ' Finally block then resets the controls.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ConnectButton.Enabled = True
            WaitPanel.Visible = False
            WaitPanel.Visible = False
        End Try
    End Sub
    ''' <summary>
    ''' Warns and stops only when both lists are empty. If just one is empty, its loop runs zero
    ''' times.
    ''' </summary>
    Private Sub ProcessPendingItems(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If PendingScripts.Count = 0 And PendingColumnNames.Count = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143096244)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            StatusLabel.Text = CallerVerifier.GetString2(-1142532311)
            ' The bar is reset before each list, with Maximum set to that list's count.
            LoadProgress.Properties.Maximum = PendingScripts.Count
            LoadProgress.Properties.Minimum = 0
            LoadProgress.EditValue = 0
            ' The step comes before each log row, so the bar reaches Maximum as the last script is
            ' written.
            For i As Integer = 0 To PendingScripts.Count - 1
                LoadProgress.PerformStep()
                LoadProgress.Update()
                Application.DoEvents()
                GridHelper.AddTimestampedLogRow(PendingScripts(i), FileGridView, Nothing, String.Empty, False)
            Next

            ' The same pattern repeats for PendingColumnNames, with its own status text.
            StatusLabel.Text = CallerVerifier.GetString2(-1142531872)
            LoadProgress.Properties.Maximum = PendingColumnNames.Count
            LoadProgress.Properties.Minimum = 0
            LoadProgress.EditValue = 0
            For i As Integer = 0 To PendingColumnNames.Count - 1
                LoadProgress.PerformStep()
                LoadProgress.Update()
                Application.DoEvents()
                GridHelper.AddTimestampedLogRow(PendingColumnNames(i), FileGridView, Nothing, String.Empty, False)
            Next
        Catch ex As Exception
            ' A failure part-way leaves the rows already written in FileGridView.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
#End Region

End Class
