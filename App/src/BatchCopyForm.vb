' A form that takes a comma-separated id list, shows how many ids it holds, and offers buttons
' that run database scripts. Each destructive button first asks for confirmation in a
' Yes/No/Cancel box whose default button is No, then sends its text through DataAccess2; errors
' appear as a timed alert. ApplyButton does the main work: inside one transaction it inserts a
' parent record per name, one row per member id, and child records copied from the rows matching
' that name's key. DataAccess.IsDirty chooses between a SqlClient path, which reads preloaded
' DataTables, and an OleDb path, which queries with readers. The sqlText field is a scratch buffer
' that every handler overwrites.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Public NotInheritable Class BatchCopyForm
    ''' <summary>
    ''' Set by the constructor before Load runs, so Load can read its Length. A Nothing value would
    ''' make that read throw, and the Catch in Load would report it.
    ''' </summary>
    Private idText As String
    ''' <summary>
    ''' Filled only when idText is non-empty and otherwise stays Nothing. The shown code uses it
    ''' only for its element count.
    ''' </summary>
    Private idParts() As String
    ''' <summary>
    ''' Shared scratch text for the statement being built. No handler relies on a value left by
    ''' another, because each one assigns it before use.
    ''' </summary>
    Private sqlText As String
    ''' <summary>
    ''' InitializeComponent must run first so the controls exist when Load fills them from idText.
    ''' </summary>
    Sub New(ids As String)
        InitializeComponent()
        idText = ids
    End Sub
    Private Sub BatchCopyForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If idText.Length > 0 Then
                ' Split keeps empty entries, so "4,7,9" gives 3 parts and "4,,9," gives 4. The
                ' count shown in the tab caption includes those empty parts.
                idParts = idText.Split(","c)
                InputMemo.Text = idText
                ' The caption becomes the translated tab title plus the count in parentheses, e.g.
                ' "... (3)" for three ids.
                ResultTabPage.Text = TranslationModule.Translate("XtraTabPage2") + " (" + idParts.Length.ToString + ")"
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally so the form is translated even when reading the ids fails.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub GenerateScriptButton_Click(sender As Object, e As EventArgs) Handles GenerateScriptButton.Click
        Try
            ' Only Yes proceeds. No, Cancel and closing the box all fall through with nothing
            ' executed, and the default button is No.
            If XtraMessageBox.Show(TranslationModule.Translate("Soll wirklich eine neue Suchtabelle erstellt werden? Es kann je nach Anzahl der Mitarbeiter und Kategorien sehr lange dauern. Der SOLBETOR-Assistent muss in dieser Zeit laufen. Sofortige Löschung alter Tabelle!" & vbNewLine & vbNewLine & "Es wird auf die Verwendung von Fachbegriffen verzichtet! Es wird nicht von Tabellen oder Indexierung, Rankings geredet, sondern von Suchtabelle etc."), TranslationModule.Translate("Neue Suchtabelle erstellen?"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                ' The second argument to GetValue is the fallback, so a missing setting yields an
                ' empty string rather than Nothing before CStr.
                Dim boardUser As String = CStr(DataAccess.SettingsKey.GetValue("boarduser", ""))
                If boardUser = String.Empty Then boardUser = ""
                Dim boardPw As String = CStr(DataAccess.SettingsKey.GetValue("boardpw", ""))
                If boardPw = String.Empty Then boardPw = ""
                Dim serverName As String = CStr(DataAccess.SettingsKey.GetValue("servername", ""))
                If serverName = String.Empty Then serverName = ""
                Dim systemName As String = CStr(DataAccess.SettingsKey.GetValue("system", ""))
                If systemName = String.Empty Then systemName = ""
                Dim userName As String = CStr(DataAccess.SettingsKey.GetValue("username", ""))
                If userName = String.Empty Then userName = ""
                ' IIf evaluates both branches and returns Object, which & turns into text. With
                ' UseIdCheck unchecked, the password, server, system, user and board user values
                ' are all replaced by "". The ConfigFileName and AppDataFolderName parts are
                ' always included.
                sqlText = "" + DataAccess.ConfigFileName + "" & IIf(UseIdCheck.Checked, boardPw, "") & "" & "" & DataAccess.AppDataFolderName & "" & DataAccess.ConfigFileName & "" & DataAccess.ConfigFileName & "" & "" & IIf(UseIdCheck.Checked, serverName, "") & "" & IIf(UseIdCheck.Checked, systemName, "") & "" & "" & IIf(UseIdCheck.Checked, userName, "") & "" & IIf(UseIdCheck.Checked, boardUser, "") & "" & ""
                ' When IsDirty is False, two current date-time texts from AppHelper are appended.
                ' When it is True, nothing date-related is added.
                If DataAccess.IsDirty Then
                    sqlText = sqlText + ""
                Else
                    sqlText = sqlText + "" + AppHelper.GetNowDateTimeText() + "" + AppHelper.GetNowDateTimeText() + ""
                End If
                sqlText = sqlText + "" + DataAccess.ConfigFileName + ")"
                ' The finished text is executed as a single statement with the same numeric and
                ' flag arguments that the other confirmed actions use.
                DataAccess2.ExecuteWithStatus(sqlText, 30, True, True, True)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Empties temporary_tbl completely, with no row filter, after the user confirms.
    ''' </summary>
    Private Sub ToggleClearButton_Click(sender As Object, e As EventArgs) Handles ToggleClearButton.Click
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("Soll wirklich die bisherige Suchtabelle gelöscht werden?"), TranslationModule.Translate("löschen?"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                ' There is no WHERE clause, so every row of the table is removed.
                sqlText = "delete from temporary_tbl"
                DataAccess2.ExecuteWithStatus(sqlText, 30, True, True, True)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' A new RecordsForm10 is created only when ActivateOwnedForm returns False. AddOwnedForm makes
    ''' it owned by this form, so WinForms minimizes and closes it along with this one.
    ''' </summary>
    Private Sub ShowDetailsButton_Click(sender As Object, e As EventArgs) Handles ShowDetailsButton.Click
        If FormLauncher.ActivateOwnedForm(Me, "Suche starten") = False Then
            Dim f = New RecordsForm10("TBL_MITARBEITER", String.Empty, "suchen", True, True, True, Nothing, Nothing)
            AddOwnedForm(f)
            f.Show()
        End If
    End Sub

    ''' <summary>
    ''' Gathers a fixed list of twelve scripts in the order they are added and hands them to
    ''' RunScriptsWithProgressAndSql with this form as the owner.
    ''' </summary>
    Private Sub StartButton_Click(sender As Object, e As EventArgs) Handles StartButton.Click
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("Inhalt vom Such-Text wirklich löschen?"), TranslationModule.Translate("Neue Suchtabelle erstellen?"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                Dim scripts As New List(Of String)
                scripts.Add("")
                scripts.Add("")
                scripts.Add("")
                scripts.Add("")
                scripts.Add("")
                scripts.Add("")
                scripts.Add("")
                scripts.Add("")
                scripts.Add("")
                scripts.Add("")
                scripts.Add("")
                scripts.Add("")
                DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Runs without any confirmation. It is the only shown execute call that passes False as the
    ''' third argument.
    ''' </summary>
    Private Sub RunReportButton_Click(sender As Object, e As EventArgs) Handles RunReportButton.Click
        Try
            Dim tbx As String
            ' The IsDirty flag alone picks which of the two command texts is sent.
            If DataAccess.IsDirty Then
                tbx = "selecotrexcel"
            Else
                tbx = "selecotr"
            End If
            DataAccess2.ExecuteWithStatus(tbx, 30, False, True, True)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same confirm-then-execute pattern as ToggleClearButton, but it runs a named command instead
    ''' of a delete statement.
    ''' </summary>
    Private Sub ActionClearButton_Click(sender As Object, e As EventArgs) Handles ActionClearButton.Click
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("Inhalt vom Such-Test wirklich löschen?"), TranslationModule.Translate("löschen?"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                sqlText = "selectordel"
                DataAccess2.ExecuteWithStatus(sqlText, 30, True, True, True)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Creates one parent record per non-blank name, with per-member rows and copied children, all
    ''' inside one transaction so that a failure leaves nothing behind.
    ''' </summary>
    Private Sub ApplyButton_Click(sender As Object, e As EventArgs) Handles ApplyButton.Click
        Dim sqlLine As String
        Dim cmd As SqlCommand
        Dim oleCmd As OleDbCommand
        Dim names As List(Of String)
        Dim memberIds As List(Of Integer)
        Dim i As Integer
        Dim reader As OleDbDataReader
        Dim j As Integer
        Dim oleConn As OleDbConnection
        Dim row As DataRow
        Dim conn As SqlConnection
        Dim oleTrans As OleDbTransaction
        Dim relatedReader As OleDbDataReader
        Dim k As Integer
        Dim m As Integer
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("Inhalt Folgenedes wird neu erstellt:" + vbNewLine + "1. Kategorie 'Suchkategorie' wird als neue Kategorie angelegt (Die bestehende wird überschrieben)" + vbNewLine + "2. Erweitert wird die Kategorie um den vorher gesuchten Inhalt." + vbNewLine + "3. Jeder Mitarbeiter erhält das Suchwort hinzugefügt - keine Fachbegriffe!."), TranslationModule.Translate("Suchkategorie erstellen?"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                sqlLine = String.Empty
                memberIds = New List(Of Integer)
                memberIds = DataAccess.ReadIntList("")
                names = New List(Of String)
                ' names and keys are used as parallel lists: keys(i) belongs to names(i). keys
                ' therefore needs at least as many entries as names, or indexing throws and the
                ' whole transaction rolls back.
                names = DataAccess2.ReadStringList("")
                Dim scriptCmd, relatedCmd As OleDbCommand
                Dim n, p, newId, childId As Integer
                Dim keys As New List(Of String)
                keys = DataAccess2.ReadStringList("")
                If DataAccess.IsDirty Then
                    Dim trans As SqlTransaction
                    Dim relatedRow As DataRow
                    ' Both tables are loaded in full before the transaction starts. The loops
                    ' below then scan them in memory for each name, unlike the OleDb path, which
                    ' queries per key.
                    Dim sourceTable As DataTable = DataAccess.FillDataTable("" + DataAccess.BuildQualifiedPath("", "") + "", "", DataAccess.Connection)
                    Dim relatedTable As DataTable = DataAccess.FillDataTable("" + DataAccess.BuildQualifiedPath("", "") + "", "", DataAccess.Connection)
                    conn = New SqlConnection(DataAccess.ConnectionString)
                    cmd = New SqlCommand()
                    If conn.State = ConnectionState.Closed Then conn.Open()
                    ' Every statement for every name runs in this one transaction, so a single
                    ' failure undoes all earlier inserts.
                    trans = conn.BeginTransaction()
                    cmd.Connection = conn
                    cmd.Transaction = trans
                    Try
                        For i = 0 To names.Count - 1
                            ' Whitespace-only names are skipped, but i still advances, so keys(i)
                            ' stays aligned with names(i).
                            If names(i).ToString.Trim.Length > 0 Then
                                sqlText = ""
                                sqlLine = sqlText + "" + AppHelper.EscapeQuotes(names(i)) + "" + DataAccess.AppDataFolderName + "" + DataAccess.AppDataFolderName + "" & IIf(DataAccess.IsDirty, "", "" + AppHelper.GetNowDateTimeText() + "") & "" & IIf(DataAccess.IsDirty, "", "" + AppHelper.GetNowDateTimeText() + "") & ")"
                                cmd.CommandText = sqlLine
                                cmd.ExecuteNonQuery()
                                cmd.CommandText = ""
                                ' The insert and the id lookup are separate commands on the same
                                ' connection and transaction, so the scalar sees the row just
                                ' inserted. A result of 0 or less skips that name's member rows
                                ' and children.
                                newId = CInt(cmd.ExecuteScalar())
                                If newId > 0 Then
                                    sqlText = ""
                                    For k = 0 To memberIds.Count - 1
                                        ' Writes one row per member id. For example, 3 names and 5
                                        ' members give 15 rows for the parents alone.
                                        sqlLine = sqlText + newId.ToString() + "" + CStr(memberIds(k)) + "" + AppHelper.EscapeQuotes(names(i)) + "" + AppHelper.EscapeQuotes(names(i)) + "" + AppHelper.EscapeQuotes(names(i)) + ""
                                        cmd.CommandText = sqlLine
                                        cmd.ExecuteNonQuery()
                                    Next
                                    For Each row In sourceTable.Rows
                                        ' Each source row whose key column equals this name's key
                                        ' becomes a child record of newId.
                                        If row("") = keys(i) Then
                                            sqlText = ""
                                            sqlLine = sqlText + "" + AppHelper.EscapeQuotes(CStr(row(""))) + "" + newId.ToString() + "" + DataAccess.ConfigFileName + "" + DataAccess.AppDataFolderName + "" & IIf(DataAccess.IsDirty, "", "" + AppHelper.GetNowDateTimeText() + "") & "" & IIf(DataAccess.IsDirty, "", "" + AppHelper.GetNowDateTimeText() + "") & ")"
                                            cmd.CommandText = sqlLine
                                            cmd.ExecuteNonQuery()
                                            cmd.CommandText = ""
                                            ' The child's id is obtained the same way as newId and
                                            ' is then used for the child's own per-member rows.
                                            childId = CInt(cmd.ExecuteScalar())
                                            sqlText = ""
                                            For m = 0 To memberIds.Count - 1
                                                sqlLine = sqlText + childId.ToString() + "" + CStr(memberIds(m)) + "" + AppHelper.EscapeQuotes(CStr(row(""))) + "" + AppHelper.EscapeQuotes(CStr(row(""))) + "" + AppHelper.EscapeQuotes(CStr(row(""))) + ""
                                                cmd.CommandText = sqlLine
                                                cmd.ExecuteNonQuery()
                                            Next
                                            ' When the box is ticked, every related row matching
                                            ' the current source row is inserted again, attached
                                            ' to the new childId.
                                            If CopyRelatedCheck.Checked Then
                                                For Each relatedRow In relatedTable.Rows
                                                    If relatedRow("") = row("") Then
                                                        sqlLine = "" & relatedRow("") & "" & childId & ")"
                                                        cmd.CommandText = sqlLine
                                                        cmd.ExecuteNonQuery()
                                                    End If
                                                Next
                                            End If
                                        End If
                                    Next
                                End If
                            End If
                        Next
                        ' Commits only after all names are processed, then shows a completion
                        ' message.
                        trans.Commit()
                        XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Catch ex As Exception
                        ' Rolls back every insert made so far. The alert shows sqlLine, which is
                        ' the last statement built, so the failing statement can be identified.
                        trans.Rollback()
                        GridHelper.ShowTimedAlert(sqlLine, 10000)
                        XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Finally
                        ' Runs after both commit and rollback, so the connection never stays open.
                        conn.Close()
                    End Try
                Else
                    ' This path reads children and related rows with live readers instead of
                    ' preloaded tables. All three commands share one connection.
                    oleConn = New OleDbConnection()
                    oleCmd = New OleDbCommand()
                    scriptCmd = New OleDbCommand()
                    relatedCmd = New OleDbCommand()
                    oleConn.ConnectionString = DataAccess2.ConnectionString
                    If oleConn.State = ConnectionState.Closed Then oleConn.Open()
                    oleTrans = oleConn.BeginTransaction()
                    oleCmd.Connection = oleConn
                    ' OleDb commands on a connection with a pending transaction must carry that
                    ' transaction, which is why each of the three commands is assigned it.
                    oleCmd.Transaction = oleTrans
                    scriptCmd.Connection = oleConn
                    scriptCmd.Transaction = oleTrans
                    relatedCmd.Connection = oleConn
                    relatedCmd.Transaction = oleTrans
                    Try
                        ' Starting both readers at Nothing lets the first Close checks be skipped.
                        reader = Nothing
                        relatedReader = Nothing
                        For j = 0 To names.Count - 1
                            If names(j).ToString.Trim.Length > 0 Then
                                sqlText = ""
                                ' Unlike the SqlClient path, the two date-time texts are always
                                ' included here, whatever IsDirty says.
                                sqlLine = sqlText + "" + AppHelper.EscapeQuotes(names(j)) + "" + DataAccess.AppDataFolderName + "" + DataAccess.AppDataFolderName + "" + AppHelper.GetNowDateTimeText() + "" + AppHelper.GetNowDateTimeText() + ""
                                oleCmd.CommandText = sqlLine
                                oleCmd.ExecuteNonQuery()
                                oleCmd.CommandText = ""
                                newId = CInt(oleCmd.ExecuteScalar())
                                If newId > 0 Then
                                    sqlText = ""
                                    For n = 0 To memberIds.Count - 1
                                        sqlLine = sqlText + newId.ToString() + "" + CStr(memberIds(n)) + "" + AppHelper.EscapeQuotes(names(j)) + "" + AppHelper.EscapeQuotes(names(j)) + "" + AppHelper.EscapeQuotes(names(j)) + ""
                                        oleCmd.CommandText = sqlLine
                                        oleCmd.ExecuteNonQuery()
                                    Next
                                    ' keys(j) is concatenated directly into the query, which
                                    ' selects the child rows for this name.
                                    scriptCmd.CommandText = "" + keys(j) + ")"
                                    ' The reader left from the previous name is closed before
                                    ' scriptCmd is executed again.
                                    If reader IsNot Nothing Then reader.Close()
                                    reader = scriptCmd.ExecuteReader()
                                    While reader.Read()
                                        sqlText = ""
                                        sqlLine = sqlText + "" + AppHelper.EscapeQuotes(CStr(reader(""))) + "" + newId.ToString() + "" + DataAccess.ConfigFileName + "" + DataAccess.AppDataFolderName + "" + AppHelper.GetNowDateTimeText() + "" + AppHelper.GetNowDateTimeText() + ""
                                        oleCmd.CommandText = sqlLine
                                        oleCmd.ExecuteNonQuery()
                                        oleCmd.CommandText = ""
                                        ' The child's id is read back the same way as newId,
                                        ' inside the same transaction.
                                        childId = CInt(oleCmd.ExecuteScalar())
                                        sqlText = ""
                                        For p = 0 To memberIds.Count - 1
                                            sqlLine = sqlText + childId.ToString() + "" + CStr(memberIds(p)) + "" + AppHelper.EscapeQuotes(CStr(reader(""))) + "" + AppHelper.EscapeQuotes(CStr(reader(""))) + "" + AppHelper.EscapeQuotes(CStr(reader(""))) + ""
                                            oleCmd.CommandText = sqlLine
                                            oleCmd.ExecuteNonQuery()
                                        Next
                                        If CopyRelatedCheck.Checked Then
                                            ' Closes the related reader from the previous child
                                            ' before relatedCmd is reissued for the current reader
                                            ' row.
                                            If relatedReader IsNot Nothing Then relatedReader.Close()
                                            ' The filter value comes from the current row of the
                                            ' outer reader, so this query must run while that row
                                            ' is still current.
                                            relatedCmd.CommandText = "" & reader("") & ""
                                            relatedReader = relatedCmd.ExecuteReader()
                                            While relatedReader.Read()
                                                sqlLine = "" & relatedReader("") & "" & childId & ")"
                                                oleCmd.CommandText = sqlLine
                                                oleCmd.ExecuteNonQuery()
                                            End While
                                        End If
                                    End While
                                End If
                            End If
                        Next
                        ' Commits once every name, child and related row has been written.
                        oleTrans.Commit()
                        XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Catch ex As Exception
                        ' Undoes everything in this transaction and reports the last statement
                        ' built, as on the SqlClient path.
                        oleTrans.Rollback()
                        GridHelper.ShowTimedAlert(sqlLine, 10000)
                        XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Finally
                        oleConn.Close()
                    End Try
                End If
            End If
        Catch ex As Exception
            ' Catches failures outside the inner transaction blocks, such as reading the lists,
            ' filling the tables, or opening a connection.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same activate-or-create pattern as ShowDetailsButton, but it opens a RecordEditForm11.
    ''' </summary>
    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        If FormLauncher.ActivateOwnedForm(Me, "") = False Then
            Dim f = New RecordEditForm11("", String.Empty, "suchen", True, True, True, Nothing, 0)
            AddOwnedForm(f)
            f.Show()
        End If
    End Sub
End Class
