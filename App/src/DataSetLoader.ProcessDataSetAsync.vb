' Fills in and derives the values of row 0 of one table in a DataSet. It copies values from
' sibling tables, sums and rounds amounts, loads two sets of numbered lines through
' DataAccess.FillDataTable, and decodes a JSON column. ProcessDataSetAsync runs its steps in a
' fixed order, and each step sits in its own Try, so a failure shows a timed alert through
' GridHelper and the following steps still run. Later steps read what earlier ones wrote: the
' prefix chosen in the third step names columns in the first line loop, and the columns filled by
' the pending-split step feed the totals. AppHelper.LastReportPath keeps the last string built for
' FillDataTable.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports Newtonsoft.Json

Partial Public NotInheritable Class DataSetLoader

    ''' <summary>
    ''' Edits ResultSet in place and returns no value. The main table, looked up by the string from
    ''' CallerVerifier.GetString2(-1143382466), must have a row 0. The sibling tables read below
    ''' must also have a row 0, or the step that reads them raises an exception and only shows an
    ''' alert. The only Await is the row refresh near the end, so every earlier step runs
    ''' synchronously on the caller's thread. A null result from the first FillDataTable call ends
    ''' the method early.
    ''' </summary>
    Public Shared Async Function ProcessDataSetAsync(ByVal ResultSet As DataSet) As Task
        Try
            ' CurrentTable is the same DataTable object that every later ResultSet.Tables(...)
            ' lookup with this key returns. Later reads through CurrentTable.Rows(0) therefore see
            ' the values earlier steps wrote, not the values as originally loaded.
            Dim CurrentTable As DataTable = ResultSet.Tables(CallerVerifier.GetString2(-1143382466))
            ' Index is reused as the loop counter of the copy loops and as the numeric suffix of
            ' column names in both FillDataTable loops. It is reset to 0 before each of those
            ' loops.
            Dim Index As Integer
            Dim RowTable As DataTable
            Try
                ' When this column holds 0, five columns, including this one, are cleared to
                ' DBNull. For example, a 0 here leaves all five empty. Any other value leaves all
                ' five untouched.
                If CurrentTable.Rows(0)(CallerVerifier.GetString2(-1143969125)) = 0 Then
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).BeginEdit()
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143969125)) = DBNull.Value
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143969156)) = DBNull.Value
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143969241)) = DBNull.Value
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143969264)) = DBNull.Value
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143968803)) = DBNull.Value
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).EndEdit()
                    ' AcceptChanges on the whole DataSet commits every pending edit in every table
                    ' and marks the rows Unchanged. A later RejectChanges can no longer restore
                    ' the values from before this step.
                    ResultSet.AcceptChanges()
                End If
            Catch FirstError As Exception
                ' The alert text is a fixed prefix followed by the exception message, and 10000 is
                ' passed as the second argument. Execution then continues with the sum step, so
                ' one failing step does not stop the others.
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144505385) & FirstError.Message.ToString(), 10000)
            End Try
            Try
                ' Each of the three target columns receives the sum of four other columns of the
                ' same row, rounded to two decimals. AwayFromZero rounds a value such as 10.125 to
                ' 10.13, where the default banker's rounding would give 10.12. Any value that
                ' cannot be added makes the whole step fail into the alert below.
                ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).BeginEdit()
                ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143968882)) = Math.Round(ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143968903)) + ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143968936)) + ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143968961)) + ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143968994)), 2, MidpointRounding.AwayFromZero)
                ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143968515)) = Math.Round(ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143968608)) + ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143968609)) + ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143968650)) + ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143968723)), 2, MidpointRounding.AwayFromZero)
                ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143968764)) = Math.Round(ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143968311)) + ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143968350)) + ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143968357)) + ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143968388)), 2, MidpointRounding.AwayFromZero)
                ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).EndEdit()
                ResultSet.AcceptChanges()
            Catch SecondError As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143968427) & SecondError.Message.ToString(), 10000)
            End Try
            ' Sql holds a column-name prefix chosen by the branch below and read again in the line
            ' loop. If the selector comparison throws before either branch assigns it, Sql stays
            ' String.Empty, and the names built in that loop have no prefix.
            Dim Sql As String = String.Empty
            Try
                ' A selector value of exactly 2 takes this branch. Any other value, including 1
                ' and 0, takes the Else branch. Both branches copy the same sources, but into
                ' different target column families and with different constants.
                If CurrentTable.Rows(0)(CallerVerifier.GetString2(-1143418857)) = 2 Then
                    Sql = CallerVerifier.GetString2(-1143968477)
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).BeginEdit()
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143968456)) = CallerVerifier.GetString2(-1143968491)
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143968014)) = CallerVerifier.GetString2(-1143968491)
                    ' These three columns are copied within the same row from three source
                    ' columns. The Else branch copies the same three sources into its own targets.
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143968087)) = ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143968136))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143968203)) = ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143967806))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143967867)) = ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143967914))
                    ' Copies six values for each Index from row 0 of a second table, so 18 values
                    ' in total. Source and target names are a fixed string followed by the index.
                    ' For example, Index 2 reads the column named by the string plus "2" and
                    ' writes the target named by its string plus "2". When the loop ends, Index
                    ' holds 4.
                    For Index = 1 To 3
                        ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143967507) & Index.ToString()) = ResultSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)(CallerVerifier.GetString2(-1144099950) & Index.ToString())
                        ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143967502) & Index.ToString()) = ResultSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)(CallerVerifier.GetString2(-1143967535) & Index.ToString())
                        ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143967554) & Index.ToString()) = ResultSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)(CallerVerifier.GetString2(-1143967599) & Index.ToString())
                        ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143967630) & Index.ToString()) = ResultSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)(CallerVerifier.GetString2(-1144110034) & Index.ToString())
                        ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143967697) & Index.ToString()) = ResultSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)(CallerVerifier.GetString2(-1143967692) & Index.ToString())
                        ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143967713) & Index.ToString()) = ResultSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)(CallerVerifier.GetString2(-1143967240) & Index.ToString())
                    Next
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).EndEdit()
                    ResultSet.AcceptChanges()
                Else
                    ' The Else branch fills a second column family from the same sources as the
                    ' branch above. This family includes the column that is later added to the
                    ' second total.
                    Sql = CallerVerifier.GetString2(-1143967289)
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).BeginEdit()
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143968456)) = CallerVerifier.GetString2(-1143967268)
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143967299)) = CallerVerifier.GetString2(-1143968491)
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143967340)) = ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143968136))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143967429)) = ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143967806))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966992)) = ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143967914))
                    For Index = 1 To 3
                        ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143967103) & Index.ToString()) = ResultSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)(CallerVerifier.GetString2(-1144099950) & Index.ToString())
                        ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143967082) & Index.ToString()) = ResultSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)(CallerVerifier.GetString2(-1143967535) & Index.ToString())
                        ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143967115) & Index.ToString()) = ResultSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)(CallerVerifier.GetString2(-1143967599) & Index.ToString())
                        ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143967192) & Index.ToString()) = ResultSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)(CallerVerifier.GetString2(-1144110034) & Index.ToString())
                        ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143967227) & Index.ToString()) = ResultSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)(CallerVerifier.GetString2(-1143967692) & Index.ToString())
                        ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966750) & Index.ToString()) = ResultSet.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)(CallerVerifier.GetString2(-1143967240) & Index.ToString())
                    Next
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).EndEdit()
                    ResultSet.AcceptChanges()
                End If
                ' ClearFirstRow is called after whichever branch ran and receives the same
                ' selector converted with CInt. An exception it raises is reported by the same
                ' alert as the copy itself.
                ClearFirstRow(ResultSet, CInt(CurrentTable.Rows(0)(CallerVerifier.GetString2(-1143418857))))
            Catch ThirdError As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143966781) & ThirdError.Message.ToString(), 10000)
            End Try
            Try
                ' The selector chooses which sibling table supplies twelve values: 2 picks one
                ' table, 1 a second, and any other value a third. All three branches map the same
                ' twelve source column names to the same twelve target columns, so only the source
                ' table differs.
                If CurrentTable.Rows(0)(CallerVerifier.GetString2(-1143418857)) = 2 Then
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).BeginEdit()
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966759)) = ResultSet.Tables(CallerVerifier.GetString2(-1144831899)).Rows(0)(CallerVerifier.GetString2(-1143966796))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966871)) = ResultSet.Tables(CallerVerifier.GetString2(-1144831899)).Rows(0)(CallerVerifier.GetString2(-1144105735))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966910)) = ResultSet.Tables(CallerVerifier.GetString2(-1144831899)).Rows(0)(CallerVerifier.GetString2(-1144106143))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966931)) = ResultSet.Tables(CallerVerifier.GetString2(-1144831899)).Rows(0)(CallerVerifier.GetString2(-1144118419))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966968)) = ResultSet.Tables(CallerVerifier.GetString2(-1144831899)).Rows(0)(CallerVerifier.GetString2(-1144118279))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966489)) = ResultSet.Tables(CallerVerifier.GetString2(-1144831899)).Rows(0)(CallerVerifier.GetString2(-1143966550))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966579)) = ResultSet.Tables(CallerVerifier.GetString2(-1144831899)).Rows(0)(CallerVerifier.GetString2(-1143966604))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966685)) = ResultSet.Tables(CallerVerifier.GetString2(-1144831899)).Rows(0)(CallerVerifier.GetString2(-1143966702))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966223)) = ResultSet.Tables(CallerVerifier.GetString2(-1144831899)).Rows(0)(CallerVerifier.GetString2(-1143966300))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966305)) = ResultSet.Tables(CallerVerifier.GetString2(-1144831899)).Rows(0)(CallerVerifier.GetString2(-1144118336))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966346)) = ResultSet.Tables(CallerVerifier.GetString2(-1144831899)).Rows(0)(CallerVerifier.GetString2(-1144118350))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966377)) = ResultSet.Tables(CallerVerifier.GetString2(-1144831899)).Rows(0)(CallerVerifier.GetString2(-1143384002))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).EndEdit()
                    ResultSet.AcceptChanges()
                ElseIf CurrentTable.Rows(0)(CallerVerifier.GetString2(-1143418857)) = 1 Then
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).BeginEdit()
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966759)) = ResultSet.Tables(CallerVerifier.GetString2(-1144816244)).Rows(0)(CallerVerifier.GetString2(-1143966796))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966871)) = ResultSet.Tables(CallerVerifier.GetString2(-1144816244)).Rows(0)(CallerVerifier.GetString2(-1144105735))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966910)) = ResultSet.Tables(CallerVerifier.GetString2(-1144816244)).Rows(0)(CallerVerifier.GetString2(-1144106143))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966931)) = ResultSet.Tables(CallerVerifier.GetString2(-1144816244)).Rows(0)(CallerVerifier.GetString2(-1144118419))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966968)) = ResultSet.Tables(CallerVerifier.GetString2(-1144816244)).Rows(0)(CallerVerifier.GetString2(-1144118279))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966489)) = ResultSet.Tables(CallerVerifier.GetString2(-1144816244)).Rows(0)(CallerVerifier.GetString2(-1143966550))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966579)) = ResultSet.Tables(CallerVerifier.GetString2(-1144816244)).Rows(0)(CallerVerifier.GetString2(-1143966604))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966685)) = ResultSet.Tables(CallerVerifier.GetString2(-1144816244)).Rows(0)(CallerVerifier.GetString2(-1143966702))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966223)) = ResultSet.Tables(CallerVerifier.GetString2(-1144816244)).Rows(0)(CallerVerifier.GetString2(-1143966300))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966305)) = ResultSet.Tables(CallerVerifier.GetString2(-1144816244)).Rows(0)(CallerVerifier.GetString2(-1144118336))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966346)) = ResultSet.Tables(CallerVerifier.GetString2(-1144816244)).Rows(0)(CallerVerifier.GetString2(-1144118350))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966377)) = ResultSet.Tables(CallerVerifier.GetString2(-1144816244)).Rows(0)(CallerVerifier.GetString2(-1143384002))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).EndEdit()
                Else
                    ' This branch covers every selector value other than 1 and 2, for example 0 or
                    ' 3.
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).BeginEdit()
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966759)) = ResultSet.Tables(CallerVerifier.GetString2(-1143383328)).Rows(0)(CallerVerifier.GetString2(-1143966796))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966871)) = ResultSet.Tables(CallerVerifier.GetString2(-1143383328)).Rows(0)(CallerVerifier.GetString2(-1144105735))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966910)) = ResultSet.Tables(CallerVerifier.GetString2(-1143383328)).Rows(0)(CallerVerifier.GetString2(-1144106143))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966931)) = ResultSet.Tables(CallerVerifier.GetString2(-1143383328)).Rows(0)(CallerVerifier.GetString2(-1144118419))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966968)) = ResultSet.Tables(CallerVerifier.GetString2(-1143383328)).Rows(0)(CallerVerifier.GetString2(-1144118279))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966489)) = ResultSet.Tables(CallerVerifier.GetString2(-1143383328)).Rows(0)(CallerVerifier.GetString2(-1143966550))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966579)) = ResultSet.Tables(CallerVerifier.GetString2(-1143383328)).Rows(0)(CallerVerifier.GetString2(-1143966604))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966685)) = ResultSet.Tables(CallerVerifier.GetString2(-1143383328)).Rows(0)(CallerVerifier.GetString2(-1143966702))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966223)) = ResultSet.Tables(CallerVerifier.GetString2(-1143383328)).Rows(0)(CallerVerifier.GetString2(-1143966300))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966305)) = ResultSet.Tables(CallerVerifier.GetString2(-1143383328)).Rows(0)(CallerVerifier.GetString2(-1144118336))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966346)) = ResultSet.Tables(CallerVerifier.GetString2(-1143383328)).Rows(0)(CallerVerifier.GetString2(-1144118350))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966377)) = ResultSet.Tables(CallerVerifier.GetString2(-1143383328)).Rows(0)(CallerVerifier.GetString2(-1143384002))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).EndEdit()
                    ResultSet.AcceptChanges()
                End If
            Catch FourthError As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143966404) & FourthError.Message.ToString(), 10000)
            End Try
            Try
                ' The string passed to FillDataTable joins a fixed prefix, a value from the
                ' current row, and a fixed suffix. It is also stored in the shared
                ' AppHelper.LastReportPath, where it stays after the method returns.
                AppHelper.LastReportPath = CallerVerifier.GetString2(-1143966454) & CurrentTable.Rows(0)(CallerVerifier.GetString2(-1144733943)) & CallerVerifier.GetString2(-1143415969)
                RowTable = DataAccess.FillDataTable(AppHelper.LastReportPath, CallerVerifier.GetString2(-1143416030), DataAccess.Connection)
                ' A null table ends the whole method. The splash form is closed, a translated
                ' message box with a Hand icon is shown, and the totals, the second line load, the
                ' JSON decoding, the refresh and the final AcceptChanges are all skipped.
                If RowTable Is Nothing Then
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143416011)), TranslationModule.Translate(CallerVerifier.GetString2(-1143422949)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Exit Function
                End If
                ' The reset is needed because the copy loop above leaves Index at 4. Without it,
                ' the first fetched row would be written to columns numbered 5.
                Index = 0
                ' The nth row of the fetched table goes into the columns numbered n. If the table
                ' has more rows than the row has numbered columns, the column lookup throws and
                ' the loop stops. Rows already written stay, because each iteration ends with
                ' AcceptChanges.
                For Each CurrentRow As DataRow In RowTable.Rows
                    Index += 1
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).BeginEdit()
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966023) & Index.ToString()) = CurrentRow(CallerVerifier.GetString2(-1144123753))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966078) & Index.ToString() & CallerVerifier.GetString2(-1143966051)) = CurrentRow(CallerVerifier.GetString2(-1144010416))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966078) & Index.ToString() & CallerVerifier.GetString2(-1143966100)) = CurrentRow(CallerVerifier.GetString2(-1144110079))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966078) & Index.ToString() & CallerVerifier.GetString2(-1143966133)) = CurrentRow(CallerVerifier.GetString2(-1144113078))
                    ' The same three values are written a second time as text into the column
                    ' family whose names start with the prefix chosen in the third step. For
                    ' example, the third fetched row writes to the prefix, then a fixed string,
                    ' then "3", then a suffix.
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(Sql & CallerVerifier.GetString2(-1143966122) & Index.ToString() & CallerVerifier.GetString2(-1143966051)) = CurrentRow(CallerVerifier.GetString2(-1144010416)).ToString()
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(Sql & CallerVerifier.GetString2(-1143966122) & Index.ToString() & CallerVerifier.GetString2(-1143966100)) = CurrentRow(CallerVerifier.GetString2(-1144110079)).ToString()
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(Sql & CallerVerifier.GetString2(-1143966122) & Index.ToString() & CallerVerifier.GetString2(-1143966133)) = CurrentRow(CallerVerifier.GetString2(-1144113078)).ToString()
                    ' This unnumbered column is overwritten on every iteration, so after the loop
                    ' it holds the value from the last fetched row. An empty table leaves it as it
                    ' was.
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966169)) = CurrentRow(CallerVerifier.GetString2(-1144125052))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).EndEdit()
                    ResultSet.AcceptChanges()
                Next
            Catch RowError As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143966204) & RowError.Message.ToString(), 10000)
            End Try
            Try
                ' A different selector column decides which of two three-column sets receives the
                ' three source values. A value of 2 fills the first set and nulls the second; any
                ' other value does the reverse, so exactly one set is filled.
                If CurrentTable.Rows(0)(CallerVerifier.GetString2(-1143430110)) = 2 Then
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).BeginEdit()
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966190)) = ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143965755))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143965818)) = ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143965833))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143965890)) = ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143965469))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143965522)) = DBNull.Value
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143965551)) = DBNull.Value
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143965630)) = DBNull.Value
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).EndEdit()
                    ResultSet.AcceptChanges()
                Else
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).BeginEdit()
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143965522)) = ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143965755))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143965551)) = ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143965833))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143965630)) = ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143965469))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966190)) = DBNull.Value
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143965818)) = DBNull.Value
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143965890)) = DBNull.Value
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).EndEdit()
                    ResultSet.AcceptChanges()
                End If
            Catch PendingError As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143965641) & PendingError.Message.ToString(), 10000)
            End Try
            Try
                ' Builds the first total by adding two columns when they are not DBNull. One was
                ' written in the selector-2 branch of the third step, and the other belongs to the
                ' first set of the pending split. For example, a total of 100 with addends 20 and
                ' DBNull ends at 120.
                If Not ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143967867)) Is DBNull.Value Then
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).BeginEdit()
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143965683)) += ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143967867))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).EndEdit()
                End If
                If Not ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143965890)) Is DBNull.Value Then
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).BeginEdit()
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143965683)) += ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143965890))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).EndEdit()
                End If
                ' A total that ends at 0 is stored as DBNull, so a zero total is kept as empty
                ' rather than as 0.
                If ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143965683)) = 0 Then
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).BeginEdit()
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143965683)) = DBNull.Value
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).EndEdit()
                End If
                ' The second total follows the same pattern. It adds the column from the Else
                ' branch of the third step and the column from the second set of the pending
                ' split, and it is also cleared to DBNull when it comes to 0.
                If Not ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966992)) Is DBNull.Value Then
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).BeginEdit()
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143965230)) += ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143966992))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).EndEdit()
                End If
                If Not ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143965630)) Is DBNull.Value Then
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).BeginEdit()
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143965230)) += ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143965630))
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).EndEdit()
                End If
                If ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143965230)) = 0 Then
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).BeginEdit()
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143965230)) = DBNull.Value
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).EndEdit()
                End If
            Catch AwaitError As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143965337) & AwaitError.Message.ToString(), 10000)
            End Try
            Try
                ' AndAlso skips Val when the column is DBNull. Val parses leading digits, so
                ' "12abc" gives 12 and the lines are loaded, while text such as "abc" gives 0 and
                ' the load is skipped.
                If CurrentTable.Rows(0)(CallerVerifier.GetString2(-1144749988)) IsNot DBNull.Value AndAlso Not Val(CurrentTable.Rows(0)(CallerVerifier.GetString2(-1144749988)).ToString()) = 0 Then
                    AppHelper.LastReportPath = CallerVerifier.GetString2(-1143965315) & CurrentTable.Rows(0)(CallerVerifier.GetString2(-1144749988)) & CallerVerifier.GetString2(-1143415969)
                    RowTable = DataAccess.FillDataTable(AppHelper.LastReportPath, CallerVerifier.GetString2(-1143964981), DataAccess.Connection)
                    ' Unlike the first line load, a null table here is skipped silently and the
                    ' method continues.
                    If RowTable IsNot Nothing Then
                        ' Index restarts here, so this column family is numbered from 1 regardless
                        ' of how many lines the first loop wrote.
                        Index = 0
                        For Each ItemRow As DataRow In RowTable.Rows
                            Index += 1
                            ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).BeginEdit()
                            ' The nth fetched row fills three columns numbered n. As in the first
                            ' loop, a row count larger than the available numbered columns makes
                            ' the lookup throw into the alert below.
                            ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143964970) & Index.ToString()) = ItemRow(CallerVerifier.GetString2(-1144123753))
                            ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143965029) & Index.ToString()) = ItemRow(CallerVerifier.GetString2(-1143416655))
                            ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143965066) & Index.ToString()) = ItemRow(CallerVerifier.GetString2(-1144113078))
                            ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).EndEdit()
                            ResultSet.AcceptChanges()
                        Next
                    End If
                End If
                ' The Finally block pairs the EndEdit with the BeginEdit below even when the inner
                ' Catch has handled an exception, so the row never stays in edit mode.
                Try
                    Try
                        ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).BeginEdit()
                        ' The fixed string is filled in only when this column is an empty string
                        ' and a count-like value in row 0 of another table is above 0.
                        If ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1144102554)) = String.Empty And ResultSet.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1144405611)) > 0 Then ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1144102554)) = CallerVerifier.GetString2(-1143965139)
                        ' The copy made here, not the original, is what the emptiness check below
                        ' tests.
                        ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143964762)) = ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1144102554))
                        ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143964793)) = ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143964793))
                        ' GetTypeDescription receives the column converted with CInt, while
                        ' GetTypeCaption receives the raw value of the same column.
                        ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143964818)) = ReportContext.DispatchDataLoader.GetTypeDescription(CInt(ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143964809))))
                        ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143964838)) = ReportContext.DispatchDataLoader.GetTypeCaption(ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143964809)))
                        ' An empty value writes a fixed string into one column. Otherwise the
                        ' current local time, formatted with a fixed pattern, goes into a
                        ' different column, so only one of the two is set.
                        If ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143964762)) = String.Empty Then
                            ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143964888)) = CallerVerifier.GetString2(-1143964921)
                        Else
                            ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143964520)) = Format(Now, CallerVerifier.GetString2(-1144460732))
                        End If
                    Catch ItemError As Exception
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143964576) & ItemError.Message.ToString(), 10000)
                    End Try
                Finally
                    ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).EndEdit()
                End Try
                Try
                    ' Decodes the JSON text stored in one column into a DeliveryNote2. Malformed
                    ' JSON raises an exception and goes to the alert below, and none of the fields
                    ' below are written.
                    Dim Options As InvoiceModels.DeliveryNote2 = JsonConvert.DeserializeObject(Of InvoiceModels.DeliveryNote2)(AppHelper.ToStringOrEmpty(ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143964547))))
                    If Options IsNot Nothing Then
                        ' A dispatchDate equal to DateTime.MinValue, which is also the value a
                        ' DateTime property keeps when the JSON has none, falls back to a date
                        ' column already in the row.
                        If Options.dispatchDate = DateTime.MinValue Then
                            ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143964595)) = ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1144099425))
                        Else
                            ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143964595)) = Options.dispatchDate
                        End If
                        ' dispatchTime is copied as it is, with no fallback.
                        ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143964640)) = Options.dispatchTime
                        ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143964665)) = AppHelper.ToStringOrEmpty(Options.otherMovePurposeTitle)
                        ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143964176)) = AppHelper.ToStringOrEmpty(Options.otherReceivingNotePurposeTitle)
                        ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143964225)) = ReportContext.DispatchDataLoader.GetReceivingPurposeText(Options.receivingNotePurpose)
                        ' Each flag maps to one of the same two fixed strings: the first when the
                        ' flag is True and the second when it is False.
                        ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143964352)) = IIf(Options.nonObligatedRecipient, CallerVerifier.GetString2(-1143198774), CallerVerifier.GetString2(-1143198779))
                        ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143964365)) = IIf(Options.withoutDigitalTransportTracking, CallerVerifier.GetString2(-1143198774), CallerVerifier.GetString2(-1143198779))
                    End If
                Catch CloseError As Exception
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143963968) & CloseError.Message.ToString(), 10000)
                End Try
                Try
                    ' Any exception from the refresh is caught and ignored without an alert, so
                    ' the final AcceptChanges still runs.
                    Await ReportContext.DispatchDataLoader.DispatchRowRefresh(ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0))
                Catch DisposeError As Exception
                End Try
                ' This commits only the main table: the writes from the JSON step, which have no
                ' EndEdit, and any other row changes still pending.
                ResultSet.Tables(CallerVerifier.GetString2(-1143382466)).AcceptChanges()
            Catch CancelError As Exception
                ' This Catch handles exceptions from the second line load and from anything else
                ' in this block not already caught by an inner Try.
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143963951) & CancelError.Message.ToString(), 10000)
            End Try
        Catch FaultError As Exception
            ' The outermost Catch shows an alert for any exception that escapes every inner block,
            ' so the method itself does not rethrow.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143963986) & FaultError.Message.ToString(), 10000)
        End Try
    End Function

End Class
