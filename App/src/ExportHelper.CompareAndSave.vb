' Builds update scripts that compare a record's source rows against optional lookup values, checks
' whether a record has dependent data, and saves a copy of a record inside a transaction.
' CompareAndReport loads the source rows, picks a cost for each row from the lookup table or from
' the row itself, derives amount and price, and sends all collected scripts to DataAccess2 in one
' batch. HasDependentRecords runs up to three queries in order and stops at the first hit.
' SaveWithTransaction picks SqlClient or OleDb from DataAccess.IsDirty and stages every statement
' in the shared DataAccess.ControlTypeName field before running it, so that field changes as a
' side effect.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class ExportHelper


    ''' <summary>
    ''' Returns nothing to the caller. Failures appear only as message boxes or timed alerts, and
    ''' the progress bar moves once per source row.
    ''' </summary>
    Public Shared Sub CompareAndReport(ByVal recordId As Integer, ByVal useLookupTable As Boolean, ByVal fallbackOnZero As Boolean, ByVal extraOption As Boolean, ByVal progressBar As ProgressBarControl)

        Try
            Dim sourceTable, lookupTable As New DataTable
            Dim sql As String
            Dim row As DataRow
            Dim amount, price, cost As Decimal

            sql = CallerVerifier.GetString2(-1142023004) & recordId & CallerVerifier.GetString2(-1142022736)
            sourceTable = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1144025244))
            sourceTable.PrimaryKey = {sourceTable.Columns(CallerVerifier.GetString2(-1144101327))}

            If useLookupTable Then
                Try
                    sql = CallerVerifier.GetString2(-1142022763)
                    lookupTable = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1144155168))
                    ' Rows.Find on the lookup table needs this primary key, and without it Find
                    ' throws instead of matching rows.
                    lookupTable.PrimaryKey = {lookupTable.Columns(CallerVerifier.GetString2(-1144101327))}
                Catch ex As Exception
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144155149)) + CallerVerifier.GetString2(-1144108132) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' If the lookup table cannot be loaded, the whole comparison stops here and no
                    ' scripts are built or run.
                    Return
                End Try
            End If

            ' The bar runs from 0 to the row count in steps of 1, so it reaches Maximum on the
            ' last row. An empty source table gives a Maximum of 0 and no steps.
            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = False
            progressBar.Properties.Maximum = sourceTable.Rows.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0

            Dim scripts As New List(Of String)

            For Each row In sourceTable.Rows

                progressBar.PerformStep()
                ' Runs on the UI thread, so DoEvents lets the bar repaint while the loop is still
                ' going.
                Application.DoEvents()

                If useLookupTable Then
                    ' The lookup key is the string form of the row's column value. It must match
                    ' the lookup table's key column as text.
                    Dim lookupRow As DataRow = lookupTable.Rows.Find((row(CallerVerifier.GetString2(-1144246894))).ToString)
                    ' Picks the cost for the row. With no lookup row, the row's own cost is used.
                    ' With a lookup row, its value is rounded to 8 places. A result of 0 falls
                    ' back to the row's cost only when fallbackOnZero is set, and otherwise a zero
                    ' cost is kept.
                    If lookupRow Is Nothing Then
                        cost = row(CallerVerifier.GetString2(-1144232832))
                    Else
                        cost = AppHelper.ParseRoundedDecimal(lookupRow(CallerVerifier.GetString2(-1142022952)), 8)
                        If cost = 0 And fallbackOnZero Then cost = row(CallerVerifier.GetString2(-1144232832))
                    End If
                Else
                    cost = row(CallerVerifier.GetString2(-1144232832))
                End If

                ' Amount is cost times a second row value, rounded to 2 places. For example, cost
                ' 2.5 times 3 gives 7.50. Price then adds a percentage from a third column, so
                ' 7.50 + 7.50 × 22 / 100 = 9.15.
                amount = CDec(Math.Round(cost * row(CallerVerifier.GetString2(-1142022999)), 2))

                'prezzo
                price = CDec(Math.Round(amount + amount * row(CallerVerifier.GetString2(-1144125052)) / 100, 2))


                ' Adds one script per source row. It includes today's date, the cost and amount
                ' rounded to 4 places away from zero, the percentage and the price, each with its
                ' decimal point normalized. The script is tied to the row's key value and
                ' recordId.
                scripts.Add(CallerVerifier.GetString2(-1144154918) + AppHelper.FormatQuotedDate(AppHelper.GetTodayShortDate()) + CallerVerifier.GetString2(-1144155032) + AppHelper.NormalizeDecimalPoint(Math.Round(cost, 4, MidpointRounding.AwayFromZero)) + CallerVerifier.GetString2(-1144155021) + AppHelper.NormalizeDecimalPoint(CStr(row(CallerVerifier.GetString2(-1144125052)))) + CallerVerifier.GetString2(-1144155072) + AppHelper.NormalizeDecimalPoint(Math.Round(amount, 4, MidpointRounding.AwayFromZero)) + CallerVerifier.GetString2(-1144155052) + AppHelper.NormalizeDecimalPoint(price) + CallerVerifier.GetString2(-1144207392) & row(CallerVerifier.GetString2(-1144246894)) & CallerVerifier.GetString2(-1144154896) & recordId.ToString & CallerVerifier.GetString2(-1144100262))
            Next
            ' Scripts run only after the loop ends, all in one call, so nothing is written while
            ' rows are being read. A False result shows a warning. A True result does nothing
            ' further.
            If DataAccess2.RunScriptsWithProgressAndSql(AppHost.AppHost.AppHost(), scripts, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144156034)), CallerVerifier.GetString2(-1144155721), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            ' Any other failure, including one inside the script run, is shown as a timed alert,
            ' not rethrown.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Returns True as soon as one check finds something. It first tests whether a count is greater
    ''' than 0, then runs two boolean scalar queries in order. Any exception returns False, so a
    ''' failing query reads the same as having no dependents.
    ''' </summary>
    Public Shared Function HasDependentRecords(ByVal recordId As Integer) As Boolean
        Try
            Dim query As String

            query = CallerVerifier.GetString2(-1144044582) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144226634), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1142022219) + recordId.ToString + CallerVerifier.GetString2(-1144100262)
            If DataAccess2.ExecuteScalarInt(query) > 0 Then
                Return True
            Else

                query = CallerVerifier.GetString2(-1142022273) + recordId.ToString + CallerVerifier.GetString2(-1144100262)
                If DataAccess2.ExecuteScalarBool(query) Then Return True

                query = CallerVerifier.GetString2(-1142022365) + recordId.ToString + CallerVerifier.GetString2(-1144100262)
                If DataAccess2.ExecuteScalarBool(query) Then Return True

                Return False

            End If
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the id read back after the first statement, or 0 when an exception stops the save.
    ''' When that id is not above 0, the transaction is rolled back and the id is still returned.
    ''' </summary>
    Public Shared Function SaveWithTransaction(ByVal recordId As Integer) As Integer
        Try

            Dim query, sqlPart As String
            Dim newId As Integer

            ' The same IsDirty flag later chooses the provider, so this fragment matches the
            ' connection the statement will run on.
            If DataAccess.IsDirty Then
                sqlPart = CallerVerifier.GetString2(-1142022378)
            Else
                sqlPart = CallerVerifier.GetString2(-1141972924)
            End If
            ' ControlTypeName is shared state. It is overwritten with each statement in turn, so
            ' after the method returns it holds the last statement that was staged.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141972529) + sqlPart + CallerVerifier.GetString2(-1141971436) + recordId.ToString + CallerVerifier.GetString2(-1144100262)

            If DataAccess.IsDirty Then

                Dim c1 As SqlConnection
                Dim cc1 As SqlCommand
                Dim cc1t As SqlTransaction

                c1 = New SqlConnection(DataAccess.ConnectionString)
                cc1 = New SqlCommand

                If c1.State = ConnectionState.Closed Then c1.Open()
                ' The SqlClient branch uses ReadUncommitted isolation. The OleDb branch below uses
                ' the provider's default.
                cc1t = c1.BeginTransaction(IsolationLevel.ReadUncommitted)

                cc1.Connection = c1
                cc1.Transaction = cc1t

                Try
                    cc1.CommandText = DataAccess.ControlTypeName
                    cc1.ExecuteNonQuery()

                    query = CallerVerifier.GetString2(-1144203384)
                    cc1.CommandText = query
                    ' The scalar result is converted to Integer implicitly. Nothing becomes 0 and
                    ' takes the rollback branch, while DBNull throws and lands in the Catch.
                    newId = cc1.ExecuteScalar()

                    ' The three follow-up statements use newId together with the data folder name
                    ' and recordId. They commit together with the first statement or not at all.
                    If newId > 0 Then

                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141969855) + newId.ToString + CallerVerifier.GetString2(-1141969431) + DataAccess.AppDataFolderName + CallerVerifier.GetString2(-1144100262)
                        cc1.CommandText = DataAccess.ControlTypeName
                        cc1.ExecuteNonQuery()

                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141969446) + newId.ToString + CallerVerifier.GetString2(-1141969632) + recordId.ToString + CallerVerifier.GetString2(-1144100262)
                        cc1.CommandText = DataAccess.ControlTypeName
                        cc1.ExecuteNonQuery()

                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141969228) + newId.ToString + CallerVerifier.GetString2(-1141969340) + recordId.ToString + CallerVerifier.GetString2(-1144100262)
                        cc1.CommandText = DataAccess.ControlTypeName
                        cc1.ExecuteNonQuery()

                        cc1t.Commit()

                    Else
                        ' Rolling back here also undoes the first statement, because it ran in the
                        ' same transaction.
                        cc1t.Rollback()
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141969390), 10000)
                    End If

                Catch ex As Exception
                    cc1t.Rollback()
                    XtraMessageBox.Show(CallerVerifier.GetString2(-1143555349) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' Finally still disposes the command and connection before this Return takes
                    ' effect.
                    Return 0
                Finally
                    cc1.Dispose()
                    c1.Dispose()
                End Try

            Else

                Dim c1 As OleDbConnection
                Dim cc1 As OleDbCommand
                Dim cc1t As OleDbTransaction

                ' Follows the same sequence and statement fragments as the SqlClient branch, but
                ' opens its connection from DataAccess2.ConnectionString.
                c1 = New OleDbConnection(DataAccess2.ConnectionString)
                cc1 = New OleDbCommand

                If c1.State = ConnectionState.Closed Then c1.Open()
                cc1t = c1.BeginTransaction()

                cc1.Connection = c1
                cc1.Transaction = cc1t

                Try
                    cc1.CommandText = DataAccess.ControlTypeName
                    cc1.ExecuteNonQuery()

                    query = CallerVerifier.GetString2(-1144202308)
                    cc1.CommandText = query
                    newId = cc1.ExecuteScalar()

                    If newId > 0 Then

                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141969855) + newId.ToString + CallerVerifier.GetString2(-1141969431) + DataAccess.AppDataFolderName + CallerVerifier.GetString2(-1144100262)
                        cc1.CommandText = DataAccess.ControlTypeName
                        cc1.ExecuteNonQuery()

                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141969446) + newId.ToString + CallerVerifier.GetString2(-1141969632) + recordId.ToString + CallerVerifier.GetString2(-1144100262)
                        cc1.CommandText = DataAccess.ControlTypeName
                        cc1.ExecuteNonQuery()


                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141969228) + newId.ToString + CallerVerifier.GetString2(-1141969340) + recordId.ToString + CallerVerifier.GetString2(-1144100262)
                        cc1.CommandText = DataAccess.ControlTypeName
                        cc1.ExecuteNonQuery()

                        cc1t.Commit()

                    Else
                        cc1t.Rollback()
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141969390), 10000)
                    End If

                Catch ex As Exception
                    cc1t.Rollback()
                    XtraMessageBox.Show(CallerVerifier.GetString2(-1143555349) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return 0
                Finally
                    cc1.Dispose()
                    c1.Dispose()
                End Try
            End If

            Return newId

        Catch ex As Exception
            ' Catches failures outside the inner Try blocks, such as a connection that cannot
            ' open, and in that case no transaction was started.
            XtraMessageBox.Show(ex.Message.ToString)
            Return 0
        End Try
    End Function

End Class
