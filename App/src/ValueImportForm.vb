' A dialog that displays a comma-separated ID list handed in by the caller and offers buttons that
' run bulk database scripts. Each button first asks a Yes/No/Cancel question whose default is the
' second button, so only an explicit Yes does anything. The report, single and progress buttons
' assemble statement text from resource strings and pass it to DataAccess2 helpers. The database
' button does the heavy work: it reads three lists, then, inside one transaction on either a
' SqlClient or an OleDb connection chosen by DataAccess.IsDirty, writes rows per value and per ID,
' and rolls everything back on the first error. The field newstr is shared scratch text reused by
' every handler.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Public Class ValueImportForm

    ''' <summary>
    ''' The list string is only stored here; splitting and display happen in the Load handler. If
    ''' Nothing is passed, Load fails on .Length and shows the error alert instead of the list.
    ''' </summary>
    Sub New(valueList As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        HistoryPath = valueList
    End Sub

    ''' <summary>
    ''' Raw comma-separated text from the constructor, shown unchanged in the memo.
    ''' </summary>
    Dim HistoryPath As String
    ''' <summary>
    ''' Split form of HistoryPath; only its Length is used, for the count in the tab caption.
    ''' </summary>
    Dim HistoryList() As String
    ''' <summary>
    ''' Statement buffer reused by every handler; each use overwrites it before appending, so
    ''' nothing carries over between clicks.
    ''' </summary>
    Dim newstr As String

    Private Sub ValueImportForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' An empty string skips the split, leaving the memo and caption as designed. Empty
            ' segments are kept by Split, so "5,7,9" and "5,,9" both count as 3.
            If HistoryPath.Length > 0 Then
                HistoryList = HistoryPath.Split(","c)

                ContentMemo.Text = HistoryPath
                ' The caption is the translated label followed by the element count between two
                ' resource strings, so three IDs put 3 into the caption.
                TextTabPage.Text = TranslationModule.Translate("Raw output of IDs") & CallerVerifier.GetString2(-1144066716) & HistoryList.Length.ToString & CallerVerifier.GetString2(-1144100262)
            End If

        Catch ex As Exception
            ' Load errors appear as a 10000 ms timed alert rather than an exception dialog.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Placed in Finally so the form is translated whether or not the list was loaded.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub ReportButton_Click(sender As Object, e As EventArgs) Handles ReportButton.Click
        Try
            ' Enter picks the default second button (No); No, Cancel or closing the prompt leave
            ' the database untouched.
            If XtraMessageBox.Show(TranslationModule.Translate("Using this tool can delete or create IDs against items by database engine index in bulk. A backup will be generated before any changes are made. Proceed?"), TranslationModule.Translate("Question"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                ' The batch is stitched from resource strings, with DataAccess.ConfigFileName
                ' inserted at several points, and is sent as a single text.
                newstr = CallerVerifier.GetString2(-1142946631) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1142946806) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1142946357) & _
                    IIf(AppendCheck.Checked, CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1144101506)) & CallerVerifier.GetString2(-1142946431) & CallerVerifier.GetString2(-1142946462) & CallerVerifier.GetString2(-1142946098) & _
                    IIf(AppendCheck.Checked, CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1144101506)) & CallerVerifier.GetString2(-1142946134) & _
                    IIf(AppendCheck.Checked, CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1144101506)) & CallerVerifier.GetString2(-1142946122) & _
                    IIf(AppendCheck.Checked, CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1144101506)) & CallerVerifier.GetString2(-1144066343) & CallerVerifier.GetString2(-1142946155) & _
                    DataAccess.ConfigFileName & CallerVerifier.GetString2(-1142946190) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1142946223) & DataAccess.ConfigFileName & String.Empty
                ' Appends the closing part, which also carries ConfigFileName, before the whole
                ' batch is executed at once.
                newstr &= CallerVerifier.GetString2(-1142946293) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1144100262)

                ' Runs with the same timeout value and flags as the single-button path.
                DataAccess2.ExecuteWithStatus(newstr, 30, True, True, True)
            End If
        Catch ex As Exception
            ' Failures while building or running the batch are shown for 10 seconds, not rethrown.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub SingleButton_Click(sender As Object, e As EventArgs) Handles SingleButton.Click
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("This will capture the IDs from current descriptor codes, so you can reload them back later if required. Proceed?"), TranslationModule.Translate("Question"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' The statement is one fixed resource string with no inserted values, so every
                ' confirmed click runs identical text.
                newstr = CallerVerifier.GetString2(-1143086170)
                DataAccess2.ExecuteWithStatus(newstr, 30, True, True, True)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' For each non-blank value: one write, a scalar read giving newId, and, if newId is positive,
    ''' one statement per entry of ids. It then handles every related row for that value's key in
    ''' the same way under childId, with an optional cascade. For example, 2 values, 2 IDs, one
    ''' matching related row each and no cascade give 8 statements per value, 16 in all, in one
    ''' transaction.
    ''' </summary>
    Private Sub DatabaseButton_Click(sender As Object, e As EventArgs) Handles DatabaseButton.Click
        Dim sql As String
        Dim command As SqlCommand
        Dim oleCommand As OleDbCommand
        Dim values As List(Of String)
        Dim ids As List(Of Integer)
        Dim i As Integer
        Dim reader As OleDbDataReader
        Dim j As Integer
        Dim oleConnection As OleDbConnection
        Dim row As DataRow
        Dim connection As SqlConnection
        Dim oleTransaction As OleDbTransaction
        Dim childReader As OleDbDataReader
        Dim k As Integer
        Dim m As Integer
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("This will run the query as specified. Proceed?"), TranslationModule.Translate("Question"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                sql = String.Empty
                ids = New List(Of Integer)
                ' ids, values and keys are read before any connection opens. values(i) pairs with
                ' keys(i) by position, so keys must have at least as many entries as values are
                ' reached. Otherwise the index fails and the transaction rolls back.
                ids = DataAccess.ReadIntList(CallerVerifier.GetString2(-1143091009))
                values = New List(Of String)
                values = DataAccess2.ReadStringList(CallerVerifier.GetString2(-1142946284))
                Dim readerCommand, childCommand As OleDbCommand
                Dim n, p, newId, childId As Integer
                Dim keys As New List(Of String)
                keys = DataAccess2.ReadStringList(CallerVerifier.GetString2(-1142945829))
                ' IsDirty picks the engine. True uses SqlClient through
                ' DataAccess.ConnectionString, with both tables preloaded into memory. False uses
                ' OleDb through DataAccess2.ConnectionString and queries related rows per value
                ' with readers.
                If DataAccess.IsDirty Then
                    Dim transaction As SqlTransaction
                    Dim childRow As DataRow
                    ' Both tables are filled before the transaction starts, so the loops match
                    ' against that snapshot, not against rows written during this run.
                    Dim parentTable As DataTable = DataAccess.FillDataTable(CallerVerifier.GetString2(-1143085943) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144231981), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143085933), CallerVerifier.GetString2(-1144099859), DataAccess.Connection)
                    Dim childTable As DataTable = DataAccess.FillDataTable(CallerVerifier.GetString2(-1144255011) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144232081), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143085962), CallerVerifier.GetString2(-1144099859), DataAccess.Connection)
                    connection = New SqlConnection(DataAccess.ConnectionString)
                    command = New SqlCommand()
                    ' A new SqlConnection is always Closed, so this opens it. The transaction must
                    ' be begun after opening and assigned to the command before any execute,
                    ' because SqlClient rejects commands without the pending local transaction.
                    If connection.State = ConnectionState.Closed Then connection.Open()
                    transaction = connection.BeginTransaction()
                    command.Connection = connection
                    command.Transaction = transaction
                    Try
                        For i = 0 To values.Count - 1
                            ' Whitespace-only values are skipped, but i still advances, so keys(i)
                            ' stays aligned with values(i).
                            If values(i).ToString().Trim().Length > 0 Then
                                newstr = CallerVerifier.GetString2(-1143086032)
                                ' The value enters the text through AppHelper.EscapeQuotes and
                                ' concatenation, as in every statement built here.
                                sql = newstr & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(values(i)) & CallerVerifier.GetString2(-1143085671) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143180790) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144066343) & _
                                    IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144101247) & AppHelper.GetNowDateTimeText() & CallerVerifier.GetString2(-1144101247)) & CallerVerifier.GetString2(-1144066343) & _
                                    IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144101247) & AppHelper.GetNowDateTimeText() & CallerVerifier.GetString2(-1144101247)) & CallerVerifier.GetString2(-1144100262)
                                command.CommandText = sql
                                command.ExecuteNonQuery()
                                command.CommandText = CallerVerifier.GetString2(-1144354481)
                                ' The scalar read right after the write becomes newId. CInt throws
                                ' on DBNull, which rolls back everything. A result of zero or less
                                ' skips the per-ID and related-row steps for this value, but the
                                ' row just written stays in the transaction.
                                newId = CInt(command.ExecuteScalar())
                                If newId > 0 Then
                                    newstr = CallerVerifier.GetString2(-1143085717)
                                    ' One statement per entry of ids, each carrying newId, that ID
                                    ' and the escaped value three times. An empty ids list writes
                                    ' none.
                                    For k = 0 To ids.Count - 1
                                        sql = newstr & newId.ToString() & CallerVerifier.GetString2(-1144066343) & CStr(ids(k)) & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(values(i)) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(values(i)) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(values(i)) & CallerVerifier.GetString2(-1143085316)
                                        command.CommandText = sql
                                        command.ExecuteNonQuery()
                                    Next
                                    ' Every preloaded parent row is checked; only rows whose
                                    ' column equals keys(i) are copied under newId.
                                    For Each row In parentTable.Rows
                                        If row(CallerVerifier.GetString2(-1144231981)) = keys(i) Then
                                            newstr = CallerVerifier.GetString2(-1143086032)
                                            sql = newstr & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(CStr(row(CallerVerifier.GetString2(-1144865441)))) & CallerVerifier.GetString2(-1143085363) & newId.ToString() & CallerVerifier.GetString2(-1144066343) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1143085351) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144066343) & _
                                                IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144101247) & AppHelper.GetNowDateTimeText() & CallerVerifier.GetString2(-1144101247)) & CallerVerifier.GetString2(-1144066343) & _
                                                IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144101247) & AppHelper.GetNowDateTimeText() & CallerVerifier.GetString2(-1144101247)) & CallerVerifier.GetString2(-1144100262)
                                            command.CommandText = sql
                                            command.ExecuteNonQuery()
                                            command.CommandText = CallerVerifier.GetString2(-1144354481)
                                            ' childId ties the copied row to its per-ID statements
                                            ' and to the cascade below.
                                            childId = CInt(command.ExecuteScalar())
                                            newstr = CallerVerifier.GetString2(-1143085717)
                                            For m = 0 To ids.Count - 1
                                                sql = newstr & childId.ToString() & CallerVerifier.GetString2(-1144066343) & CStr(ids(m)) & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(CStr(row(CallerVerifier.GetString2(-1144865441)))) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(CStr(row(CallerVerifier.GetString2(-1144865441)))) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(CStr(row(CallerVerifier.GetString2(-1144865441)))) & CallerVerifier.GetString2(-1143085316)
                                                command.CommandText = sql
                                                command.ExecuteNonQuery()
                                            Next
                                            ' When checked, every preloaded child row whose column
                                            ' equals this parent row's column gets one statement
                                            ' pairing it with childId. The full child table is
                                            ' rescanned for each matching parent row.
                                            If CascadeCheck.Checked Then
                                                For Each childRow In childTable.Rows
                                                    If childRow(CallerVerifier.GetString2(-1144232081)) = row(CallerVerifier.GetString2(-1144101327)) Then
                                                        sql = CallerVerifier.GetString2(-1143085355) & childRow(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144066343) & childId & CallerVerifier.GetString2(-1144100262)
                                                        command.CommandText = sql
                                                        command.ExecuteNonQuery()
                                                    End If
                                                Next
                                            End If
                                        End If
                                    Next
                                End If
                            End If
                        Next
                        ' Commit happens only after all values succeed. One failure anywhere
                        ' undoes earlier values too.
                        transaction.Commit()
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143085465)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Catch ex As Exception
                        transaction.Rollback()
                        ' sql holds the last composed write. The scalar reads set CommandText
                        ' directly, so a failing scalar shows the write before it.
                        GridHelper.ShowTimedAlert(sql, 10000)
                        XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally
                        ' Closes whether committed or rolled back. Failures in opening or
                        ' beginning the transaction occur before this Try and reach the outer
                        ' handler.
                        connection.Close()
                    End Try
                Else
                    ' Three commands share one connection and transaction: readerCommand drives
                    ' the related-row loop, childCommand the cascade, and oleCommand every write.
                    ' Each must have the transaction assigned, or OleDb refuses to execute.
                    oleConnection = New OleDbConnection()
                    oleCommand = New OleDbCommand()
                    readerCommand = New OleDbCommand()
                    childCommand = New OleDbCommand()
                    oleConnection.ConnectionString = DataAccess2.ConnectionString
                    If oleConnection.State = ConnectionState.Closed Then oleConnection.Open()
                    oleTransaction = oleConnection.BeginTransaction()
                    oleCommand.Connection = oleConnection
                    oleCommand.Transaction = oleTransaction
                    readerCommand.Connection = oleConnection
                    readerCommand.Transaction = oleTransaction
                    childCommand.Connection = oleConnection
                    childCommand.Transaction = oleTransaction
                    Try
                        ' Readers start as Nothing, so the first Close checks are skipped.
                        reader = Nothing
                        childReader = Nothing
                        For j = 0 To values.Count - 1
                            If values(j).ToString().Trim().Length > 0 Then
                                newstr = CallerVerifier.GetString2(-1143086032)
                                ' Unlike the SqlClient branch, timestamps always come from
                                ' GetNowDateTimeText.
                                sql = newstr & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(values(j)) & CallerVerifier.GetString2(-1143085671) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143180790) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144185606) & AppHelper.GetNowDateTimeText() & CallerVerifier.GetString2(-1144252568) & AppHelper.GetNowDateTimeText() & CallerVerifier.GetString2(-1144101318)
                                oleCommand.CommandText = sql
                                oleCommand.ExecuteNonQuery()
                                ' The OleDb path reads newId with its own scalar resource string,
                                ' different from the SqlClient one.
                                oleCommand.CommandText = CallerVerifier.GetString2(-1144349263)
                                newId = CInt(oleCommand.ExecuteScalar())
                                If newId > 0 Then
                                    newstr = CallerVerifier.GetString2(-1143085717)
                                    For n = 0 To ids.Count - 1
                                        sql = newstr & newId.ToString() & CallerVerifier.GetString2(-1144066343) & CStr(ids(n)) & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(values(j)) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(values(j)) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(values(j)) & CallerVerifier.GetString2(-1143085316)
                                        oleCommand.CommandText = sql
                                        oleCommand.ExecuteNonQuery()
                                    Next
                                    ' keys(j) is read whenever newId is positive, so keys must
                                    ' cover every index reached here.
                                    readerCommand.CommandText = CallerVerifier.GetString2(-1143085094) & AppHelper.EscapeQuotes(keys(j)) & CallerVerifier.GetString2(-1144100262)
                                    ' The previous value's reader is closed before the next one
                                    ' opens on the shared connection.
                                    If reader IsNot Nothing Then reader.Close()
                                    reader = readerCommand.ExecuteReader()
                                    While reader.Read()
                                        newstr = CallerVerifier.GetString2(-1143086032)
                                        ' Each row returned for this key is written under newId,
                                        ' and childId is read the same way as newId.
                                        sql = newstr & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(CStr(reader(CallerVerifier.GetString2(-1144865441)))) & CallerVerifier.GetString2(-1143085363) & newId.ToString() & CallerVerifier.GetString2(-1144066343) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1143085351) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144185606) & AppHelper.GetNowDateTimeText() & CallerVerifier.GetString2(-1144252568) & AppHelper.GetNowDateTimeText() & CallerVerifier.GetString2(-1144101318)
                                        oleCommand.CommandText = sql
                                        oleCommand.ExecuteNonQuery()
                                        oleCommand.CommandText = CallerVerifier.GetString2(-1144349263)
                                        childId = CInt(oleCommand.ExecuteScalar())
                                        newstr = CallerVerifier.GetString2(-1143085717)
                                        For p = 0 To ids.Count - 1
                                            sql = newstr & childId.ToString() & CallerVerifier.GetString2(-1144066343) & CStr(ids(p)) & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(CStr(reader(CallerVerifier.GetString2(-1144865441)))) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(CStr(reader(CallerVerifier.GetString2(-1144865441)))) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(CStr(reader(CallerVerifier.GetString2(-1144865441)))) & CallerVerifier.GetString2(-1143085316)
                                            oleCommand.CommandText = sql
                                            oleCommand.ExecuteNonQuery()
                                        Next
                                        If CascadeCheck.Checked Then
                                            ' The child reader from the previous related row is
                                            ' closed before reopening.
                                            If childReader IsNot Nothing Then childReader.Close()
                                            ' The query is built from the current reader row's
                                            ' column, placed between two resource strings.
                                            childCommand.CommandText = CallerVerifier.GetString2(-1143085184) & reader(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144051193)
                                            childReader = childCommand.ExecuteReader()
                                            While childReader.Read()
                                                sql = CallerVerifier.GetString2(-1143085270) & childReader(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144066343) & childId & CallerVerifier.GetString2(-1144100262)
                                                oleCommand.CommandText = sql
                                                oleCommand.ExecuteNonQuery()
                                            End While
                                        End If
                                    End While
                                End If
                            End If
                        Next
                        ' Same all-or-nothing commit as the SqlClient branch.
                        oleTransaction.Commit()
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143085465)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Catch ex As Exception
                        oleTransaction.Rollback()
                        ' Shows the last composed write, then the error message in a dialog.
                        GridHelper.ShowTimedAlert(sql, 10000)
                        XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally
                        ' Closing the connection also ends any reader still open on it.
                        oleConnection.Close()
                    End Try
                End If
            End If
        Catch ex As Exception
            ' Catches failures before either transaction exists, such as reading the lists,
            ' filling the tables or opening a connection, as well as a Rollback that throws.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub HelpButton_Click(sender As Object, e As EventArgs) Handles HelpButton.Click
        ' A new RecordsForm10 is built only when ActivateOwnedForm returns False for this key.
        ' Adding it as an owned form makes it close and minimize with this dialog.
        If Not FormLauncher.ActivateOwnedForm(Me, "ajk_p1") Then
            Dim pi As New RecordsForm10("Read Magento CSV XML (.pheonix)", String.Empty, "Select file and column to search within", True, True, True, Nothing, Nothing)
            AddOwnedForm(pi)
            pi.Show()
        End If
    End Sub

    Private Sub ProgressButton_Click(sender As Object, e As EventArgs) Handles ProgressButton.Click
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("Build List of Updated Catalog Pages for Google Analytics" & vbCrLf & "Outputs a list of URLs only for Catalog pages updated within granularity setting."), TranslationModule.Translate("Question"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Dim LocationListb As New List(Of String)

                ' Three resource scripts are queued, and they are passed in the order added.
                LocationListb.Add(CallerVerifier.GetString2(-1143085032))
                LocationListb.Add(CallerVerifier.GetString2(-1143084712))
                LocationListb.Add(CallerVerifier.GetString2(-1143084377))
                ' This form is passed as the owner of the progress display.
                DataAccess2.RunScriptsWithProgressAndSql(Me, LocationListb, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)

            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
End Class
