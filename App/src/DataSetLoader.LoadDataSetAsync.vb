' Loads everything tied to one order and batch into a single DataSet. It runs a chain of queries
' on one SqlDataAdapter, and most of those queries are built from values read out of the first row
' of tables filled earlier, so the fills must keep their written order. The table from
' BuildSummaryTable supplies the keys for nearly every later query. BuildDetailReport and
' BuildFrame produce detail and frame pairs, while BuildDatabaseConnectionString,
' ReportContext.BuildSettingsSummary and BuildSignedRequest produce the remaining tables. Once
' filled, the tables are linked with DataRelation objects, their null columns are passed through
' DataAccess.FillNullColumnsWithDefaults, and the set is handed to ProcessDataSetAsync. Warnings
' and alerts appear only when showMessages is True.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports System.Data.SqlClient

Partial Public NotInheritable Class DataSetLoader
    ''' <summary>
    ''' Returns Nothing in three cases: orderId is not positive, the summary column tested before
    ''' the second signed request is DBNull, or any exception is thrown along the way. Four further
    ''' summary columns each switch on an optional group of three extra tables and three relations,
    ''' added only when that column is not DBNull.
    ''' </summary>
    Private Shared Async Function LoadDataSetAsync(orderId As Integer, batchNo As Integer, showMessages As Boolean) As Task(Of DataSet)
        Dim result As New DataSet
        Try
            ' This check runs before any database work, so orderId 0 or -5 returns Nothing without
            ' touching the connection. batchNo gets no check here and goes straight into
            ' BuildSummaryTable.
            If orderId <= 0 Then
                If showMessages Then
                    ' Both the message and the title go through TranslationModule.Translate. The
                    ' same title key is reused for the second warning below, so the two warnings
                    ' share a caption.
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143971085)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
                Return Nothing
            End If
            result = New DataSet
            ' Runs before the adapter is created, so that every Fill below uses
            ' DataAccess.Connection after ReopenConnection has run on it.
            DataAccess.ReopenConnection(DataAccess.Connection)
            ' One adapter serves every query in the method. Only SelectCommand.CommandText changes
            ' between fills, so every table is read through the same shared connection.
            Dim adapter As New SqlDataAdapter(BuildSummaryTable(orderId, batchNo), DataAccess.Connection)
            ' Fill creates the summary table under this name. Nearly every later step reads its
            ' Rows(0), so if this query returns no rows, the first Rows(0) access throws
            ' IndexOutOfRangeException and the Catch returns Nothing.
            adapter.Fill(result, CallerVerifier.GetString2(-1143382466))
            ' The next query is built from one column of the summary row. That same column is the
            ' parent key of the first relation added below, linking the summary row to the table
            ' filled next.
            adapter.SelectCommand.CommandText = BuildDatabaseConnectionString(result.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143971140)))
            adapter.Fill(result, CallerVerifier.GetString2(-1143037913))
            ' This query takes no input from earlier tables, unlike the fills around it.
            adapter.SelectCommand.CommandText = ReportContext.BuildSettingsSummary()
            adapter.Fill(result, CallerVerifier.GetString2(-1144106252))
            ' BuildSignedRequest receives two columns of the summary row. The first of them is
            ' later the parent key of the second relation, matched against a column of the table
            ' filled here.
            adapter.SelectCommand.CommandText = BuildSignedRequest(result.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143971184)), result.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143971249)))
            adapter.Fill(result, CallerVerifier.GetString2(-1144816244))
            ' This column is required. When it is DBNull, the load stops and returns Nothing even
            ' though three queries have already run, and the tables they filled are dropped with
            ' it.
            If result.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143971318)) Is DBNull.Value Then
                If showMessages Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143970827)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
                Return Nothing
            Else
                ' Pairs a different summary column with the one just tested. That other column
                ' becomes the parent key of the third relation.
                adapter.SelectCommand.CommandText = BuildSignedRequest(result.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143970952)), result.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143971318)))
                adapter.Fill(result, CallerVerifier.GetString2(-1144831899))
            End If
            ' The same summary column feeds both BuildDetailReport and BuildFrame. Row 0 of the
            ' detail table filled here is the source for the signed request made after the
            ' relations.
            adapter.SelectCommand.CommandText = BuildDetailReport(result.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1144733943)))
            adapter.Fill(result, CallerVerifier.GetString2(-1143970985))
            adapter.SelectCommand.CommandText = BuildFrame(result.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1144733943)))
            adapter.Fill(result, CallerVerifier.GetString2(-1143971024))
            ' DataRelation(name, parents, children) creates constraints by default. Relations.Add
            ' therefore needs unique values in the parent column and a matching parent for every
            ' non-null child value; otherwise it throws, and the whole load returns Nothing
            ' through the Catch.
            Dim parentKeys() As DataColumn = {result.Tables(CallerVerifier.GetString2(-1143382466)).Columns(CallerVerifier.GetString2(-1143971140))}
            Dim childKeys() As DataColumn = {result.Tables(CallerVerifier.GetString2(-1143037913)).Columns(CallerVerifier.GetString2(-1143971049))}
            Dim relation As DataRelation = New DataRelation(CallerVerifier.GetString2(-1143970620), parentKeys, childKeys)
            result.Relations.Add(relation)
            parentKeys = {result.Tables(CallerVerifier.GetString2(-1143382466)).Columns(CallerVerifier.GetString2(-1143971184))}
            childKeys = {result.Tables(CallerVerifier.GetString2(-1144816244)).Columns(CallerVerifier.GetString2(-1144101327))}
            relation = New DataRelation(CallerVerifier.GetString2(-1143970631), parentKeys, childKeys)
            result.Relations.Add(relation)
            parentKeys = {result.Tables(CallerVerifier.GetString2(-1143382466)).Columns(CallerVerifier.GetString2(-1143970952))}
            childKeys = {result.Tables(CallerVerifier.GetString2(-1144831899)).Columns(CallerVerifier.GetString2(-1144101327))}
            relation = New DataRelation(CallerVerifier.GetString2(-1143970664), parentKeys, childKeys)
            result.Relations.Add(relation)
            ' This group is optional: when the column is DBNull, the fill, the relation and the
            ' default filling are all skipped. The table under this name is then absent from the
            ' returned set, so code reading it has to check that it exists.
            If result.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143970689)) IsNot DBNull.Value Then
                adapter.SelectCommand.CommandText = BuildSignedRequest(result.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143970689)), result.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143970734)))
                adapter.Fill(result, CallerVerifier.GetString2(-1143383328))
                parentKeys = {result.Tables(CallerVerifier.GetString2(-1143382466)).Columns(CallerVerifier.GetString2(-1143970689))}
                childKeys = {result.Tables(CallerVerifier.GetString2(-1143383328)).Columns(CallerVerifier.GetString2(-1144101327))}
                relation = New DataRelation(CallerVerifier.GetString2(-1143970791), parentKeys, childKeys)
                result.Relations.Add(relation)
                ' Only the first row of this table passes through the default filling.
                DataAccess.FillNullColumnsWithDefaults(result.Tables(CallerVerifier.GetString2(-1143383328)).Rows(0), False)

            End If
            ' Built from row 0 of the detail table rather than the summary row, so it depends on
            ' the detail fill above and throws if that query returned no rows.
            adapter.SelectCommand.CommandText = BuildSignedRequest(result.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)(CallerVerifier.GetString2(-1144216835)), result.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0)(CallerVerifier.GetString2(-1143775879)))
            adapter.Fill(result, CallerVerifier.GetString2(-1143759840))
            parentKeys = {result.Tables(CallerVerifier.GetString2(-1143382466)).Columns(CallerVerifier.GetString2(-1144733943))}
            childKeys = {result.Tables(CallerVerifier.GetString2(-1143970985)).Columns(CallerVerifier.GetString2(-1144043418))}
            ' childKeys is passed in the parent position. The detail table's column is therefore
            ' the parent and the summary column the child, which puts the uniqueness requirement
            ' on the detail column.
            relation = New DataRelation(CallerVerifier.GetString2(-1143970332), childKeys, parentKeys)
            result.Relations.Add(relation)
            ' Links the detail table to the frame table through a column with the same name in
            ' both. Every non-null value in the frame rows must therefore appear in the detail
            ' table.
            parentKeys = {result.Tables(CallerVerifier.GetString2(-1143970985)).Columns(CallerVerifier.GetString2(-1144043418))}
            childKeys = {result.Tables(CallerVerifier.GetString2(-1143971024)).Columns(CallerVerifier.GetString2(-1144043418))}
            relation = New DataRelation(CallerVerifier.GetString2(-1143970361), parentKeys, childKeys)
            result.Relations.Add(relation)
            parentKeys = {result.Tables(CallerVerifier.GetString2(-1143970985)).Columns(CallerVerifier.GetString2(-1144216835))}
            childKeys = {result.Tables(CallerVerifier.GetString2(-1143759840)).Columns(CallerVerifier.GetString2(-1144101327))}
            ' The arguments are reversed here as well: the column of the table filled from the
            ' detail row is the parent, and the detail column is the child.
            relation = New DataRelation(CallerVerifier.GetString2(-1143970376), childKeys, parentKeys)
            result.Relations.Add(relation)
            ' First of four blocks built on the same pattern, each switched on by its own summary
            ' column. A block fills a detail table, a frame table and a signed-request table keyed
            ' from that detail's row 0, then adds three relations in the same directions as the
            ' main detail group above.
            If result.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1144749875)) IsNot DBNull.Value Then
                adapter.SelectCommand.CommandText = BuildDetailReport(result.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1144749875)))
                adapter.Fill(result, CallerVerifier.GetString2(-1143970461))
                adapter.SelectCommand.CommandText = BuildFrame(result.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1144749875)))
                adapter.Fill(result, CallerVerifier.GetString2(-1143970478))
                ' Reads row 0 of the detail table filled two steps earlier. If that query returned
                ' nothing, this throws and the whole result is lost.
                adapter.SelectCommand.CommandText = BuildSignedRequest(result.Tables(CallerVerifier.GetString2(-1143970461)).Rows(0)(CallerVerifier.GetString2(-1144216835)), result.Tables(CallerVerifier.GetString2(-1143970461)).Rows(0)(CallerVerifier.GetString2(-1143775879)))
                adapter.Fill(result, CallerVerifier.GetString2(-1143970553))
                parentKeys = {result.Tables(CallerVerifier.GetString2(-1143382466)).Columns(CallerVerifier.GetString2(-1144749875))}
                childKeys = {result.Tables(CallerVerifier.GetString2(-1143970461)).Columns(CallerVerifier.GetString2(-1144043418))}
                ' As in the main group, the detail column is passed as the parent and the summary
                ' column as the child.
                relation = New DataRelation(CallerVerifier.GetString2(-1143970106), childKeys, parentKeys)
                result.Relations.Add(relation)
                parentKeys = {result.Tables(CallerVerifier.GetString2(-1143970461)).Columns(CallerVerifier.GetString2(-1144043418))}
                childKeys = {result.Tables(CallerVerifier.GetString2(-1143970478)).Columns(CallerVerifier.GetString2(-1144043418))}
                relation = New DataRelation(CallerVerifier.GetString2(-1143970127), parentKeys, childKeys)
                result.Relations.Add(relation)
                parentKeys = {result.Tables(CallerVerifier.GetString2(-1143970461)).Columns(CallerVerifier.GetString2(-1144216835))}
                childKeys = {result.Tables(CallerVerifier.GetString2(-1143970553)).Columns(CallerVerifier.GetString2(-1144101327))}
                relation = New DataRelation(CallerVerifier.GetString2(-1143970182), childKeys, parentKeys)
                result.Relations.Add(relation)
                ' Only row 0 of each of the three tables is passed to the default filling, unlike
                ' the main frame table, whose rows are all processed further down.
                DataAccess.FillNullColumnsWithDefaults(result.Tables(CallerVerifier.GetString2(-1143970461)).Rows(0), False)
                DataAccess.FillNullColumnsWithDefaults(result.Tables(CallerVerifier.GetString2(-1143970478)).Rows(0), False)
                DataAccess.FillNullColumnsWithDefaults(result.Tables(CallerVerifier.GetString2(-1143970553)).Rows(0), False)
            End If
            ' Same three fills and three relations as the previous block, driven by the next
            ' optional summary column. It uses its own table and relation names, which must differ
            ' from every other block's, because Relations.Add rejects a duplicate relation name.
            If result.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1144749946)) IsNot DBNull.Value Then
                adapter.SelectCommand.CommandText = BuildDetailReport(result.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1144749946)))
                adapter.Fill(result, CallerVerifier.GetString2(-1143970253))
                adapter.SelectCommand.CommandText = BuildFrame(result.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1144749946)))
                adapter.Fill(result, CallerVerifier.GetString2(-1143969824))
                adapter.SelectCommand.CommandText = BuildSignedRequest(result.Tables(CallerVerifier.GetString2(-1143970253)).Rows(0)(CallerVerifier.GetString2(-1144216835)), result.Tables(CallerVerifier.GetString2(-1143970253)).Rows(0)(CallerVerifier.GetString2(-1143775879)))
                adapter.Fill(result, CallerVerifier.GetString2(-1143969877))
                parentKeys = {result.Tables(CallerVerifier.GetString2(-1143382466)).Columns(CallerVerifier.GetString2(-1144749946))}
                childKeys = {result.Tables(CallerVerifier.GetString2(-1143970253)).Columns(CallerVerifier.GetString2(-1144043418))}
                relation = New DataRelation(CallerVerifier.GetString2(-1143969944), childKeys, parentKeys)
                result.Relations.Add(relation)
                parentKeys = {result.Tables(CallerVerifier.GetString2(-1143970253)).Columns(CallerVerifier.GetString2(-1144043418))}
                childKeys = {result.Tables(CallerVerifier.GetString2(-1143969824)).Columns(CallerVerifier.GetString2(-1144043418))}
                relation = New DataRelation(CallerVerifier.GetString2(-1143969959), parentKeys, childKeys)
                result.Relations.Add(relation)
                parentKeys = {result.Tables(CallerVerifier.GetString2(-1143970253)).Columns(CallerVerifier.GetString2(-1144216835))}
                childKeys = {result.Tables(CallerVerifier.GetString2(-1143969877)).Columns(CallerVerifier.GetString2(-1144101327))}
                relation = New DataRelation(CallerVerifier.GetString2(-1143970048), childKeys, parentKeys)
                result.Relations.Add(relation)
                DataAccess.FillNullColumnsWithDefaults(result.Tables(CallerVerifier.GetString2(-1143970253)).Rows(0), False)
                DataAccess.FillNullColumnsWithDefaults(result.Tables(CallerVerifier.GetString2(-1143969824)).Rows(0), False)
                DataAccess.FillNullColumnsWithDefaults(result.Tables(CallerVerifier.GetString2(-1143969877)).Rows(0), False)
            End If
            ' Third optional block, with the same structure and the same dependency on row 0 of
            ' the detail table it fills first.
            If result.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1144749988)) IsNot DBNull.Value Then
                adapter.SelectCommand.CommandText = BuildDetailReport(result.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1144749988)))
                adapter.Fill(result, CallerVerifier.GetString2(-1143969569))
                adapter.SelectCommand.CommandText = BuildFrame(result.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1144749988)))
                adapter.Fill(result, CallerVerifier.GetString2(-1143969616))
                adapter.SelectCommand.CommandText = BuildSignedRequest(result.Tables(CallerVerifier.GetString2(-1143969569)).Rows(0)(CallerVerifier.GetString2(-1144216835)), result.Tables(CallerVerifier.GetString2(-1143969569)).Rows(0)(CallerVerifier.GetString2(-1143775879)))
                adapter.Fill(result, CallerVerifier.GetString2(-1143969681))
                parentKeys = {result.Tables(CallerVerifier.GetString2(-1143382466)).Columns(CallerVerifier.GetString2(-1144749988))}
                childKeys = {result.Tables(CallerVerifier.GetString2(-1143969569)).Columns(CallerVerifier.GetString2(-1144043418))}
                relation = New DataRelation(CallerVerifier.GetString2(-1143969712), childKeys, parentKeys)
                result.Relations.Add(relation)
                parentKeys = {result.Tables(CallerVerifier.GetString2(-1143969569)).Columns(CallerVerifier.GetString2(-1144043418))}
                childKeys = {result.Tables(CallerVerifier.GetString2(-1143969616)).Columns(CallerVerifier.GetString2(-1144043418))}
                relation = New DataRelation(CallerVerifier.GetString2(-1143969781), parentKeys, childKeys)
                result.Relations.Add(relation)
                parentKeys = {result.Tables(CallerVerifier.GetString2(-1143969569)).Columns(CallerVerifier.GetString2(-1144216835))}
                childKeys = {result.Tables(CallerVerifier.GetString2(-1143969681)).Columns(CallerVerifier.GetString2(-1144101327))}
                relation = New DataRelation(CallerVerifier.GetString2(-1143969308), childKeys, parentKeys)
                result.Relations.Add(relation)
                DataAccess.FillNullColumnsWithDefaults(result.Tables(CallerVerifier.GetString2(-1143969569)).Rows(0), False)
                DataAccess.FillNullColumnsWithDefaults(result.Tables(CallerVerifier.GetString2(-1143969616)).Rows(0), False)
                DataAccess.FillNullColumnsWithDefaults(result.Tables(CallerVerifier.GetString2(-1143969681)).Rows(0), False)
            End If
            ' Fourth and last optional block. Like the others, it runs only when its summary
            ' column holds a value.
            If result.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1144749585)) IsNot DBNull.Value Then
                adapter.SelectCommand.CommandText = BuildDetailReport(result.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1144749585)))
                adapter.Fill(result, CallerVerifier.GetString2(-1143969369))
                adapter.SelectCommand.CommandText = BuildFrame(result.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1144749585)))
                adapter.Fill(result, CallerVerifier.GetString2(-1143969378))
                adapter.SelectCommand.CommandText = BuildSignedRequest(result.Tables(CallerVerifier.GetString2(-1143969369)).Rows(0)(CallerVerifier.GetString2(-1144216835)), result.Tables(CallerVerifier.GetString2(-1143969369)).Rows(0)(CallerVerifier.GetString2(-1143775879)))
                adapter.Fill(result, CallerVerifier.GetString2(-1143969461))
                parentKeys = {result.Tables(CallerVerifier.GetString2(-1143382466)).Columns(CallerVerifier.GetString2(-1144749585))}
                childKeys = {result.Tables(CallerVerifier.GetString2(-1143969369)).Columns(CallerVerifier.GetString2(-1144043418))}
                relation = New DataRelation(CallerVerifier.GetString2(-1143969486), childKeys, parentKeys)
                result.Relations.Add(relation)
                parentKeys = {result.Tables(CallerVerifier.GetString2(-1143969369)).Columns(CallerVerifier.GetString2(-1144043418))}
                childKeys = {result.Tables(CallerVerifier.GetString2(-1143969378)).Columns(CallerVerifier.GetString2(-1144043418))}
                relation = New DataRelation(CallerVerifier.GetString2(-1143969045), parentKeys, childKeys)
                result.Relations.Add(relation)
                parentKeys = {result.Tables(CallerVerifier.GetString2(-1143969369)).Columns(CallerVerifier.GetString2(-1144216835))}
                childKeys = {result.Tables(CallerVerifier.GetString2(-1143969461)).Columns(CallerVerifier.GetString2(-1144101327))}
                relation = New DataRelation(CallerVerifier.GetString2(-1143969062), childKeys, parentKeys)
                result.Relations.Add(relation)
                DataAccess.FillNullColumnsWithDefaults(result.Tables(CallerVerifier.GetString2(-1143969369)).Rows(0), False)
                DataAccess.FillNullColumnsWithDefaults(result.Tables(CallerVerifier.GetString2(-1143969378)).Rows(0), False)
                DataAccess.FillNullColumnsWithDefaults(result.Tables(CallerVerifier.GetString2(-1143969461)).Rows(0), False)
            End If
            ' The default filling for the always-present tables runs only after every relation has
            ' been added. It covers row 0 of each of them.
            DataAccess.FillNullColumnsWithDefaults(result.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0), False)
            DataAccess.FillNullColumnsWithDefaults(result.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0), False)
            DataAccess.FillNullColumnsWithDefaults(result.Tables(CallerVerifier.GetString2(-1144816244)).Rows(0), False)
            DataAccess.FillNullColumnsWithDefaults(result.Tables(CallerVerifier.GetString2(-1144831899)).Rows(0), False)
            DataAccess.FillNullColumnsWithDefaults(result.Tables(CallerVerifier.GetString2(-1143970985)).Rows(0), False)
            DataAccess.FillNullColumnsWithDefaults(result.Tables(CallerVerifier.GetString2(-1143759840)).Rows(0), False)
            ' The main frame table is the only table whose every row goes through the default
            ' filling; all the other tables get only their first row processed.
            For Each currentRow As DataRow In result.Tables(CallerVerifier.GetString2(-1143971024)).Rows
                DataAccess.FillNullColumnsWithDefaults(currentRow, False)
            Next currentRow
            ' This is the only awaited call in the method. Everything above it, including all the
            ' queries, runs synchronously before control first returns to the caller.
            Await ProcessDataSetAsync(result)
            Return result
        Catch ex As Exception
            ' Any failure, whether from a query, a missing row or a relation constraint, closes
            ' the splash form, and does so whether or not messages are shown.
            SplashScreenManager.CloseForm(False)
            If showMessages Then
                ' Failures are reported with GridHelper.ShowTimedAlert carrying the exception
                ' text, not with the XtraMessageBox warnings used for the validation cases.
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End If
            ' Callers get Nothing both for validation stops and for exceptions, so the return
            ' value alone cannot tell them apart.
            Return Nothing
        Finally
            result.Dispose()
        End Try
    End Function
End Class
