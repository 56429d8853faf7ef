' Turns grid column metadata and edited values into text, and runs lists of statements.
' BuildFilterText and BuildColumnFilter walk ProcessingState.ColumnLists index by index, so
' Fields, Sorts, Widths and the value lists must line up position for position. Each column's
' Sorts entry decides how its new value is written: as a number with a dot decimal, inside fixed
' wrappers, as a fixed choice, or as a fixed placeholder when blank. The two batch runners run a
' list of statements in one transaction, step an optional progress bar, commit only after every
' entry succeeds and roll back on the first failure. The lookup loaders rebind an editor from the
' query text held in its Tag.
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils.Svg
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Children
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.XtraSplashScreen
Imports RestSharp
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports System.Text.Json.Nodes
Imports System.Web.Script.Serialization
Imports System.Windows
Imports System.Windows.Forms


Partial Public NotInheritable Class DataAccess

    ''' <summary>
    ''' Builds the text in two passes over the same index. The first pass appends each qualifying
    ''' field name and then each extra field, each followed by the same separator. The second pass
    ''' appends the matching values in the same order, then the extra values. A column qualifies
    ''' when it is not keyField and its entry in values is not Nothing, or when it is keyField and
    ''' includeKey is True. values is only a presence test; the written text comes from newValues,
    ''' and view is not read. On any exception a message box is shown and String.Empty is returned.
    ''' </summary>
    Public Shared Function BuildFilterText(view As GridView, tableName As String, keyField As String, columns As ProcessingState.ColumnLists, values As List(Of String), newValues As List(Of String), extraFields As List(Of String), extraValues As List(Of String), includeKey As Boolean) As String
        Dim sql As String
        Dim valueIndex, fieldIndex, extraValueIndex, extraFieldIndex As Integer
        Try
            sql = CallerVerifier.GetString2(-1144506856) & tableName & CallerVerifier.GetString2(-1144066716)
            For fieldIndex = 0 To columns.Fields.Count - 1
                ' VB And and Or do not short-circuit, so values(fieldIndex) is read for every
                ' field; values must have at least as many entries as columns.Fields.
                If (Not (columns.Fields(fieldIndex) = keyField) And values(fieldIndex) IsNot Nothing) Or (includeKey And columns.Fields(fieldIndex) = keyField) Then
                    ' Field names pass through FormLauncher.EnsureBracketed, while extra field
                    ' names in the next loop are appended exactly as given.
                    sql = sql & FormLauncher.EnsureBracketed(CStr(columns.Fields(fieldIndex))) & CallerVerifier.GetString2(-1144066343)
                End If
            Next
            If extraFields IsNot Nothing Then
                For extraFieldIndex = 0 To extraFields.Count - 1
                    sql = sql & extraFields(extraFieldIndex) & CallerVerifier.GetString2(-1144066343)
                Next
            End If
            ' Drops the last character, which ends the separator after the final name, so at least
            ' one field or extra field must have been appended.
            sql = sql.Remove(sql.Length - 1, 1)
            sql &= CallerVerifier.GetString2(-1144506396)
            ' This loop runs to values.Count and indexes columns.Fields, columns.Sorts and
            ' newValues with the same index. All of them must be at least that long and in the
            ' same order as in the name pass, or names and values will not pair up.
            For valueIndex = 0 To values.Count - 1
                If (Not (columns.Fields(valueIndex) = keyField) And values(valueIndex) IsNot Nothing) Or (includeKey And columns.Fields(valueIndex) = keyField) Then
                    If values(valueIndex) Is Nothing Then
                        Continue For
                    End If
                    ' First Sorts group, with five values, writes the new value as a number. A
                    ' comma is swapped for a dot, so 12,5 is written as 12.5 followed by the
                    ' separator. Nothing or an empty string writes one fixed placeholder instead.
                    If columns.Sorts(valueIndex) = CallerVerifier.GetString2(-1144506422) Or
                        columns.Sorts(valueIndex) = CallerVerifier.GetString2(-1144506427) Or
                        columns.Sorts(valueIndex) = CallerVerifier.GetString2(-1144506416) Or
                        columns.Sorts(valueIndex) = CallerVerifier.GetString2(-1144460547) Or
                        columns.Sorts(valueIndex) = CallerVerifier.GetString2(-1144460598) Then
                        If newValues(valueIndex) Is Nothing Then
                            sql &= CallerVerifier.GetString2(-1144506462)
                        ElseIf newValues(valueIndex).Length = 0 Then
                            sql &= CallerVerifier.GetString2(-1144506462)
                        Else
                            sql = sql & newValues(valueIndex).Replace(","c, "."c) & CallerVerifier.GetString2(-1144066343)
                        End If
                    ElseIf columns.Sorts(valueIndex) = CallerVerifier.GetString2(-1144506439) Or
                        columns.Sorts(valueIndex) = CallerVerifier.GetString2(-1144460602) Or
                        columns.Sorts(valueIndex) = CallerVerifier.GetString2(-1144460580) Or
                        columns.Sorts(valueIndex) = CallerVerifier.GetString2(-1144460627) Or
                        columns.Sorts(valueIndex) = CallerVerifier.GetString2(-1144506466) Or
                        columns.Sorts(valueIndex) = CallerVerifier.GetString2(-1144460609) Then
                        ' Second Sorts group, with six values. Nothing or empty writes the
                        ' placeholder that the later groups also use. A non-empty value is written
                        ' bare when its field is in columns.Formats or it differs from the
                        ' GetString2(-1144099316) text. A value equal to that text in a field
                        ' outside Formats goes to the next test: it is written bare only if it
                        ' also differs from the GetString2(-1144224437) text, and otherwise gets
                        ' the placeholder.
                        If newValues(valueIndex) Is Nothing Then
                            sql &= CallerVerifier.GetString2(-1144506517)
                        ElseIf newValues(valueIndex).Length = 0 Then
                            sql &= CallerVerifier.GetString2(-1144506517)
                        ElseIf columns.Formats.Contains(columns.Fields(valueIndex)) Or newValues(valueIndex) <> CallerVerifier.GetString2(-1144099316) Then
                            sql = sql & newValues(valueIndex) & CallerVerifier.GetString2(-1144066343)
                        ElseIf Not columns.Formats.Contains(columns.Fields(valueIndex)) And newValues(valueIndex) <> CallerVerifier.GetString2(-1144224437) Then
                            sql = sql & newValues(valueIndex) & CallerVerifier.GetString2(-1144066343)
                        Else
                            sql &= CallerVerifier.GetString2(-1144506517)
                        End If
                    ElseIf columns.Sorts(valueIndex) = CallerVerifier.GetString2(-1144460320) Then
                        ' For this single Sorts value, a non-blank value is put between two fixed
                        ' texts. Nothing, empty, or the GetString2(-1144224437) text write the
                        ' placeholder instead.
                        If newValues(valueIndex) Is Nothing Then
                            sql &= CallerVerifier.GetString2(-1144506517)
                        ElseIf newValues(valueIndex).Length = 0 Or newValues(valueIndex) = CallerVerifier.GetString2(-1144224437) Then
                            sql &= CallerVerifier.GetString2(-1144506517)
                        Else
                            sql = sql & CallerVerifier.GetString2(-1144460291) & newValues(valueIndex) & CallerVerifier.GetString2(-1144460676)
                        End If
                    ElseIf columns.Sorts(valueIndex) = CallerVerifier.GetString2(-1144506521) Or
                        columns.Sorts(valueIndex) = CallerVerifier.GetString2(-1144460662) Then
                        ' These two Sorts values follow the previous group but use a different
                        ' opening wrapper; the closing wrapper is the same.
                        If newValues(valueIndex) Is Nothing Then
                            sql &= CallerVerifier.GetString2(-1144506517)
                        ElseIf newValues(valueIndex).Length = 0 Or newValues(valueIndex) = CallerVerifier.GetString2(-1144224437) Then
                            sql &= CallerVerifier.GetString2(-1144506517)
                        Else
                            sql = sql & CallerVerifier.GetString2(-1144460651) & newValues(valueIndex) & CallerVerifier.GetString2(-1144460676)
                        End If
                    ElseIf columns.Sorts(valueIndex) = CallerVerifier.GetString2(-1144460352) Then
                        ' For this Sorts value, a blank value (Nothing, empty or the
                        ' GetString2(-1144224437) text) writes the column's Widths entry when the
                        ' field is in Formats, so Widths carries a fallback text here; otherwise
                        ' it writes the placeholder. OrElse short-circuits, so Length is never
                        ' read on Nothing.
                        If newValues(valueIndex) Is Nothing OrElse newValues(valueIndex).Length = 0 OrElse newValues(valueIndex) = CallerVerifier.GetString2(-1144224437) Then
                            If columns.Formats.Contains(columns.Fields(valueIndex)) Then
                                sql += columns.Widths(valueIndex) & CallerVerifier.GetString2(-1144066343)
                            Else
                                sql &= CallerVerifier.GetString2(-1144506517)
                            End If
                        Else
                            ' A non-blank value is mapped to one of two fixed texts: the first
                            ' when it equals the GetString2(-1144518654) text, the second for any
                            ' other value.
                            sql += IIf(newValues(valueIndex) = CallerVerifier.GetString2(-1144518654), CallerVerifier.GetString2(-1144099316), CallerVerifier.GetString2(-1144101506)) & CallerVerifier.GetString2(-1144066343)
                        End If
                    ElseIf newValues(valueIndex) Is Nothing Then
                        If columns.Widths(valueIndex) = CallerVerifier.GetString2(-1144129202) Then
                            sql &= CallerVerifier.GetString2(-1144506517)
                        Else
                            sql &= CallerVerifier.GetString2(-1144506535)
                        End If
                    ElseIf newValues(valueIndex).Length = 0 Then
                        If columns.Widths(valueIndex) = CallerVerifier.GetString2(-1144129202) Then
                            sql &= CallerVerifier.GetString2(-1144506517)
                        Else
                            sql &= CallerVerifier.GetString2(-1144506535)
                        End If
                    ElseIf newValues(valueIndex) = CallerVerifier.GetString2(-1144224437) Or newValues(valueIndex) = "" Then
                        If columns.Widths(valueIndex) = CallerVerifier.GetString2(-1144129202) Then
                            sql &= CallerVerifier.GetString2(-1144506517)
                        Else
                            sql &= CallerVerifier.GetString2(-1144506535)
                        End If
                    Else
                        ' A non-blank text value is put between fixed texts. Before that, each
                        ' occurrence inside it of the text that also opens non-numeric extra
                        ' values is replaced by another fixed text.
                        sql = sql & CallerVerifier.GetString2(-1144129864) & newValues(valueIndex).Replace(CallerVerifier.GetString2(-1144101247), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144016215)
                    End If
                End If
            Next
            If extraValues IsNot Nothing Then
                For extraValueIndex = 0 To extraValues.Count - 1
                    ' Extra values are sorted by IsNumeric: 42 is appended bare, while anything
                    ' else is wrapped and passed through AppHelper.EscapeQuotes. Entries pair with
                    ' extraFields by position, and extraValues is read whenever it is not Nothing,
                    ' whatever extraFields holds.
                    If IsNumeric(extraValues(extraValueIndex)) Then
                        sql = sql & extraValues(extraValueIndex) & CallerVerifier.GetString2(-1144066343)
                    Else
                        sql = sql & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(extraValues(extraValueIndex)) & CallerVerifier.GetString2(-1144016215)
                    End If
                Next
            End If
            ' Drops the end of the separator after the last value, then closes the text with a
            ' fixed ending.
            sql = sql.Remove(sql.Length - 1, 1)
            sql &= CallerVerifier.GetString2(-1144253922)
            Return sql
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1144460332) & ex.Message.ToString(), CallerVerifier.GetString2(-1144026065), MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Writes one entry for each qualifying column whose value changed, pairing the field name with
    ''' its new value, then adds keyField and keyValue at the end. When oldValues is Nothing or
    ''' empty, every qualifying column counts as changed; otherwise a column counts only when its
    ''' oldValues and newValues entries differ. Values are formatted by the same Sorts groups as in
    ''' BuildFilterText. String.Empty means that nothing changed or that an exception occurred, in
    ''' which case a message box is also shown.
    ''' </summary>
    Public Shared Function BuildColumnFilter(view As GridView, tableName As String, keyField As String, keyValue As Integer, columns As ProcessingState.ColumnLists, values As List(Of String), oldValues As List(Of String), newValues As List(Of String), includeKey As Boolean) As String
        Dim index As Integer
        Dim sql As String
        Try
            Dim allChanged As Boolean = False
            Dim changed As Boolean
            Dim changedCount As Short = 0
            If oldValues Is Nothing Then
                allChanged = True
            ElseIf oldValues.Count = 0 Then
                allChanged = True
            End If
            sql = CallerVerifier.GetString2(-1144251236) & tableName & CallerVerifier.GetString2(-1144251282)
            For index = 0 To values.Count - 1
                ' Same eligibility test as in BuildFilterText; because VB And and Or read every
                ' operand, values must cover columns.Fields at each index.
                If (Not (columns.Fields(index) = keyField) And values(index) IsNot Nothing) Or (includeKey And columns.Fields(index) = keyField) Then
                    If allChanged Then
                        changed = True
                    ElseIf oldValues(index) <> newValues(index) Then
                        changed = True
                    Else
                        changed = False
                    End If
                    If changed Then
                        changedCount += 1S
                        ' A field name that already contains the GetString2(-1144185877) text is
                        ' used as given, with one suffix. Any other name gets that text put in
                        ' front and a different suffix after it.
                        If columns.Fields(index).ToString().Contains(CallerVerifier.GetString2(-1144185877)) Then
                            sql += columns.Fields(index) & CallerVerifier.GetString2(-1144506537)
                        Else
                            sql += CallerVerifier.GetString2(-1144185877) & columns.Fields(index) & CallerVerifier.GetString2(-1144506579)
                        End If
                        If values(index) Is Nothing Then
                            Continue For
                        End If
                        If columns.Sorts(index) = CallerVerifier.GetString2(-1144506422) Or
                            columns.Sorts(index) = CallerVerifier.GetString2(-1144506427) Or
                            columns.Sorts(index) = CallerVerifier.GetString2(-1144506416) Or
                            columns.Sorts(index) = CallerVerifier.GetString2(-1144460547) Or
                            columns.Sorts(index) = CallerVerifier.GetString2(-1144460598) Then
                            If newValues(index) Is Nothing Then
                                sql &= CallerVerifier.GetString2(-1144506517)
                            ElseIf newValues(index).Length = 0 Then
                                ' Here Nothing writes the GetString2(-1144506517) placeholder and
                                ' an empty string writes the GetString2(-1144506462) one, whereas
                                ' BuildFilterText writes the latter for both.
                                sql &= CallerVerifier.GetString2(-1144506462)
                            Else
                                sql = sql & newValues(index).Replace(","c, "."c) & CallerVerifier.GetString2(-1144066343)
                            End If
                        ElseIf columns.Sorts(index) = CallerVerifier.GetString2(-1144506439) Or
                            columns.Sorts(index) = CallerVerifier.GetString2(-1144460602) Or
                            columns.Sorts(index) = CallerVerifier.GetString2(-1144460580) Or
                            columns.Sorts(index) = CallerVerifier.GetString2(-1144460627) Or
                            columns.Sorts(index) = CallerVerifier.GetString2(-1144506466) Or
                            columns.Sorts(index) = CallerVerifier.GetString2(-1144460609) Then
                            If newValues(index) Is Nothing Then
                                sql &= CallerVerifier.GetString2(-1144506517)
                            ElseIf newValues(index).Length = 0 Then
                                sql &= CallerVerifier.GetString2(-1144506517)
                            ElseIf columns.Formats.Contains(columns.Fields(index)) Or newValues(index) <> CallerVerifier.GetString2(-1144099316) Then
                                sql = sql & newValues(index) & CallerVerifier.GetString2(-1144066343)
                            ElseIf Not columns.Formats.Contains(columns.Fields(index)) And newValues(index) <> CallerVerifier.GetString2(-1144224437) Then
                                sql = sql & newValues(index) & CallerVerifier.GetString2(-1144066343)
                            Else
                                sql &= CallerVerifier.GetString2(-1144506517)
                            End If
                        ElseIf columns.Sorts(index) = CallerVerifier.GetString2(-1144460320) Then
                            If newValues(index) Is Nothing Then
                                sql &= CallerVerifier.GetString2(-1144506517)
                            ElseIf newValues(index).Length = 0 Or newValues(index) = CallerVerifier.GetString2(-1144224437) Then
                                sql &= CallerVerifier.GetString2(-1144506517)
                            Else
                                sql = sql & CallerVerifier.GetString2(-1144460291) & newValues(index) & CallerVerifier.GetString2(-1144460676)
                            End If
                        ElseIf columns.Sorts(index) = CallerVerifier.GetString2(-1144506521) Or
                            columns.Sorts(index) = CallerVerifier.GetString2(-1144460662) Then
                            If newValues(index) Is Nothing Then
                                sql &= CallerVerifier.GetString2(-1144506517)
                            ElseIf newValues(index).Length = 0 Or newValues(index) = CallerVerifier.GetString2(-1144224437) Then
                                sql &= CallerVerifier.GetString2(-1144506517)
                            Else
                                sql = sql & CallerVerifier.GetString2(-1144460651) & newValues(index) & CallerVerifier.GetString2(-1144460676)
                            End If
                        ElseIf columns.Sorts(index) = CallerVerifier.GetString2(-1144460352) Then
                            If newValues(index) Is Nothing OrElse newValues(index).Length = 0 OrElse newValues(index) = CallerVerifier.GetString2(-1144224437) Then
                                If columns.Formats.Contains(columns.Fields(index)) Then
                                    sql += columns.Widths(index) & CallerVerifier.GetString2(-1144066343)
                                Else
                                    sql &= CallerVerifier.GetString2(-1144506517)
                                End If
                            Else
                                sql += IIf(newValues(index) = CallerVerifier.GetString2(-1144518654), CallerVerifier.GetString2(-1144099316), CallerVerifier.GetString2(-1144101506)) & CallerVerifier.GetString2(-1144066343)
                            End If
                        ElseIf newValues(index) Is Nothing Then
                            If columns.Widths(index) = CallerVerifier.GetString2(-1144129202) Then
                                sql &= CallerVerifier.GetString2(-1144506517)
                            Else
                                sql &= CallerVerifier.GetString2(-1144506535)
                            End If
                        ElseIf newValues(index).Length = 0 Then
                            If columns.Widths(index) = CallerVerifier.GetString2(-1144129202) Then
                                sql &= CallerVerifier.GetString2(-1144506517)
                            Else
                                sql &= CallerVerifier.GetString2(-1144506535)
                            End If
                        ElseIf newValues(index) = CallerVerifier.GetString2(-1144224437) Or newValues(index) = "" Then
                            If columns.Widths(index) = CallerVerifier.GetString2(-1144129202) Then
                                sql &= CallerVerifier.GetString2(-1144506517)
                            Else
                                sql &= CallerVerifier.GetString2(-1144506535)
                            End If
                        Else
                            sql = sql & CallerVerifier.GetString2(-1144129864) & newValues(index).Replace(CallerVerifier.GetString2(-1144101247), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144016215)
                        End If
                    End If
                End If
            Next
            ' changedCount is a Short that counts the columns written. With three qualifying
            ' columns and one changed value it is 1: the trailing separator is dropped and the key
            ' part is appended, with keyValue converted by CStr. With 0 the caller gets
            ' String.Empty and has nothing to run.
            If changedCount > 0 Then
                sql = sql.Remove(sql.Length - 1, 1)
                sql = sql & CallerVerifier.GetString2(-1144251270) & keyField & CallerVerifier.GetString2(-1144252835) & CStr(keyValue) & CallerVerifier.GetString2(-1144253922)
                Return sql
            End If
            Return String.Empty
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1144460332) & ex.Message.ToString(), CallerVerifier.GetString2(-1144026065), MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Runs each non-blank entry of scripts in order on the shared Connection inside one
    ''' transaction, committing after the last one, so either all entries apply or none do. When
    ''' DataAccess2.CheckNotLocked fails it returns False at once; that return still passes through
    ''' the outer Finally, which closes the wait form and re-enables controls on every path. After
    ''' the commit, messageMode 1 shows a warning notice and 2 or 3 a translated alert; any other
    ''' value shows nothing.
    ''' </summary>
    Public Shared Function ExecuteBatchWithProgress(form As XtraForm, scripts As List(Of String), timeout As Integer, progressBar As ProgressBarControl, messageMode As Byte) As Boolean
        Dim sqlConnection As SqlConnection
        Dim command As SqlCommand
        Dim index As Integer
        Try
            If Not DataAccess2.CheckNotLocked() Then
                Return False
            End If
            DataAccess2.SetControlsEnabled(False)
            SplashScreenManager.ShowForm(form, GetType(WaitForm), True, True, False)
            sqlConnection = New SqlConnection()
            command = New SqlCommand()
            ' The SqlConnection created above is replaced by the shared Connection. It is opened
            ' only if closed, and the inner Finally closes it again on success as well as on
            ' failure.
            sqlConnection = Connection
            If sqlConnection.State = ConnectionState.Closed Then sqlConnection.Open()
            Dim transaction As SqlTransaction = sqlConnection.BeginTransaction()
            command.Connection = sqlConnection
            command.Transaction = transaction
            command.CommandTimeout = timeout
            Try
                If progressBar IsNot Nothing Then
                    progressBar.Properties.Step = 1
                    progressBar.Properties.PercentView = True
                    ' Maximum is the full list count, but blank entries do not step the bar. With
                    ' 5 entries of which 1 is blank, the bar stops at 4 of 5, that is 80 percent.
                    progressBar.Properties.Maximum = scripts.Count
                    progressBar.Properties.Minimum = 0
                    progressBar.EditValue = 0
                End If
                For index = 0 To scripts.Count - 1
                    If scripts(index).Trim().Length > 0 Then
                        command.CommandText = scripts(index)
                        command.ExecuteNonQuery()
                        If progressBar IsNot Nothing Then
                            progressBar.PerformStep()
                            progressBar.Update()
                        End If
                        ' Application.DoEvents lets the form process pending messages between
                        ' statements, so the bar and the wait form repaint during a long batch.
                        Application.DoEvents()
                    End If
                Next
                transaction.Commit()
                If messageMode = 1 Then
                    GridHelper.ShowWarningNotice(String.Empty)
                ElseIf messageMode = 2 Then
                    GridHelper.ShowAlert(form, CInt(FormLauncher.MaxTextLength), 3, TranslationModule.Translate(CallerVerifier.GetString2(-1144140556)), TranslationModule.Translate(CallerVerifier.GetString2(-1144519313)), ImageResources.BitmapResource005())
                ElseIf messageMode = 3 Then
                    GridHelper.ShowAlert(form, CInt(FormLauncher.MaxTextLength), 3, TranslationModule.Translate(CallerVerifier.GetString2(-1144140556)), TranslationModule.Translate(CallerVerifier.GetString2(-1144140646)), ImageResources.GetBitmap1143())
                End If
                Return True
            Catch innerEx As Exception
                ' A failure in any entry rolls back all earlier entries of this batch, closes the
                ' wait form, shows the error text in a timed alert and returns False.
                transaction.Rollback()
                SplashScreenManager.CloseForm(False)
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460322) & innerEx.Message.ToString(), 10000)
                Return False
            Finally
                sqlConnection.Close()
            End Try
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460322) & ex.Message.ToString(), 10000)
            Return False
        Finally
            SplashScreenManager.CloseForm(False)
            DataAccess2.SetControlsEnabled(True)
        End Try
    End Function

    ''' <summary>
    ''' Works like ExecuteBatchWithProgress, but on a new connection from connString with the given
    ''' isolation level, and without the lock check, DoEvents or completion notice. Blank entries
    ''' are skipped, the commit happens only after all entries have run, and any failure rolls
    ''' everything back and returns False.
    ''' </summary>
    Public Shared Function ExecuteBatchInTransaction(form As XtraForm, scripts As List(Of String), timeout As Integer, connString As String, progressBar As ProgressBarControl, isolation As IsolationLevel) As Boolean
        Dim index As Integer
        Dim sqlConnection As SqlConnection
        Dim command As SqlCommand
        Try
            SplashScreenManager.ShowForm(form, GetType(WaitForm), True, True, False)
            DataAccess2.SetControlsEnabled(False)
            sqlConnection = New SqlConnection(connString)
            command = New SqlCommand()
            If sqlConnection.State = ConnectionState.Closed Then sqlConnection.Open()
            ' The isolation level passed in applies to every statement of the batch, since all of
            ' them share this one transaction.
            Dim transaction As SqlTransaction = sqlConnection.BeginTransaction(isolation)
            command.Connection = sqlConnection
            command.Transaction = transaction
            command.CommandTimeout = timeout
            Try
                If progressBar IsNot Nothing Then
                    progressBar.Properties.Step = 1
                    progressBar.Properties.PercentView = True
                    progressBar.Properties.Maximum = scripts.Count
                    progressBar.Properties.Minimum = 0
                    progressBar.EditValue = 0
                End If
                For index = 0 To scripts.Count - 1
                    If scripts(index).Trim().Length > 0 Then
                        command.CommandText = scripts(index)
                        command.ExecuteNonQuery()
                        If progressBar IsNot Nothing Then
                            progressBar.PerformStep()
                            progressBar.Update()
                        End If
                    End If
                Next
                transaction.Commit()
                Return True
            Catch innerEx As Exception
                transaction.Rollback()
                ' index still holds the zero-based position of the failing entry, so a failure in
                ' the third entry reports 2.
                XtraMessageBox.Show(index.ToString() & CallerVerifier.GetString2(-1144519632) & innerEx.Message.ToString(), CallerVerifier.GetString2(-1144026065), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return False
            Finally
                sqlConnection.Close()
            End Try
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1144460332) & ex.Message.ToString(), CallerVerifier.GetString2(-1144026065), MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return False
        Finally
            SplashScreenManager.CloseForm(False)
            DataAccess2.SetControlsEnabled(True)
        End Try
    End Function

    ''' <summary>
    ''' Reloads a LookUpEdit's list from the query text in its Tag through BindLookUpFromQuery, then
    ''' puts the previous selection back. A previous value of DBNull, Nothing or the empty string
    ''' becomes DBNull.Value; any other value is restored as the original object. Exceptions are
    ''' swallowed, so a failed reload shows no message and leaves the selection as it was at the
    ''' point of failure.
    ''' </summary>
    Public Shared Sub LoadLookUpValue(lookUp As LookUpEdit)
        Try
            Dim originalValue As Object = lookUp.EditValue
            Dim currentValue As String = CStr(IIf(IsDBNull(lookUp.EditValue), String.Empty, lookUp.EditValue))
            BindLookUpFromQuery(lookUp, CStr(lookUp.Tag), lookUp.Properties.ValueMember, lookUp.Properties.DisplayMember, ConnectionString, String.Empty, False, 12)
            If currentValue = String.Empty Then
                lookUp.EditValue = DBNull.Value
            Else
                lookUp.EditValue = originalValue
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Refills a repository lookup from the query text in its Tag through LoadLookUpEdit, with no
    ''' extra columns and autoSearch False. The popup therefore shows at most 12 rows and uses
    ''' auto-filter search when its columns are first built. Errors are shown in a message box.
    ''' </summary>
    Public Shared Sub LoadRepositoryLookUp(lookUp As RepositoryItemLookUpEdit)
        Try
            LoadLookUpEdit(lookUp, CStr(lookUp.Tag), lookUp.ValueMember, lookUp.DisplayMember, ConnectionString, String.Empty, False, 12)
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1144460332) & ex.Message.ToString(), CallerVerifier.GetString2(-1144026065), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

End Class
