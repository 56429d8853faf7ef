' Loads one record's data from SQL Server into a DataSet, and blanks fixed groups of fields in a
' loaded row. LoadDataSet runs six queries through one SqlDataAdapter on the shared
' DataAccess.Connection, each into its own named table. It then links the tables with four
' DataRelations, passes rows of four tables to DataAccess.FillNullColumnsWithDefaults and hands
' the DataSet to ProcessDataSet. ClearFirstRow works on the table that LoadDataSet fills second,
' keyed -1143382466, so it needs a DataSet shaped that way. Both methods catch every exception
' instead of throwing it to the caller.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class DataSetLoader

    ''' <summary>
    ''' Sets one of two fixed groups of 33 columns in row 0 of table -1143382466 to DBNull, then
    ''' commits the change. The DataSet must already hold that table with at least one row. An empty
    ''' table, a missing column or a column that rejects DBNull raises an exception. That exception
    ''' is caught and shown as an alert, and the assignments made before it stay in the row.
    ''' </summary>
    Private Shared Sub ClearFirstRow(ByRef data As DataSet, mode As Integer)
        Try
            ' Only the exact value 2 selects the first column group. Any other mode, such as 0, 1
            ' or 3, falls through to the second group.
            If (mode = 2) Then
                ' BeginEdit batches the following assignments into one edit, so the row's change
                ' events and validation run once at EndEdit rather than after each field.
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).BeginEdit()
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143975425)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143975464)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143975503)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143975570)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143975601)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143975648)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143975651)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143975170)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143975209)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143975284)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143975315)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143975354)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143975373)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143975396)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143974923)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143975006)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143975037)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143975068)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143975087)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143975118)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143974677)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143974720)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143974751)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143974758)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143974793)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143974832)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143974903)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143974426)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143974459)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143974468)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143967340)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143967429)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143966992)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).EndEdit()
                ' AcceptChanges on the whole DataSet commits pending changes in every table, not
                ' only this row. Afterwards the row reads as Unchanged, so a later
                ' SqlDataAdapter.Update would not send these nulls or any other earlier
                ' uncommitted edits to the database.
                data.AcceptChanges()
            Else
                ' The second group uses a different set of column keys from the mode 2 branch. Its
                ' edit and commit steps follow the same BeginEdit, EndEdit and AcceptChanges
                ' order.
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).BeginEdit()
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143974545)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143974584)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143974623)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143974626)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143974145)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143974192)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143974259)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143974290)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143974329)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143974340)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143974371)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143973898)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143973981)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143974004)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143974043)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143974062)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143974093)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143974124)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143973695)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143973726)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143973733)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143973776)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143973807)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143973878)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143973401)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143973440)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143973447)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143973482)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143973515)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143973588)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143968087)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143968203)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).Item(CallerVerifier.GetString2(-1143967867)) = DBNull.Value
                data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).EndEdit()
                data.AcceptChanges()
            End If
        Catch ex As Exception
            ' The alert text is a fixed prefix followed by the exception message. The second
            ' argument, 10000, is passed through to GridHelper.ShowTimedAlert unchanged.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143973601) + ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Returns a filled DataSet for recordId, or Nothing when the id is not positive or any step
    ''' fails. Callers therefore have to check for Nothing in both cases. When showMessages is
    ''' False, both failure paths return Nothing without any dialog.
    ''' </summary>
    Public Shared Function LoadDataSet(ByVal recordId As Integer, ByVal showMessages As Boolean) As DataSet
        Dim recordData As DataSet = New DataSet()

        Try
            ' Ids of 0 or below are rejected before any database work. For example, -5 returns
            ' Nothing after an optional exclamation dialog.
            If Not (recordId > 0) Then
                If showMessages Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143973611)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return Nothing
            End If

            recordData = New DataSet()
            ' The connection is reopened before the adapter is built. SqlDataAdapter.Fill leaves
            ' an already open connection open, and opens and closes a closed one on each call.
            DataAccess.ReopenConnection(DataAccess.Connection)
            ' The first query comes from WrapIndexLabel and fills table -1143977743. This table
            ' acts as the parent in the first relation below.
            Dim da As SqlDataAdapter = New SqlDataAdapter(WrapIndexLabel(recordId), DataAccess.Connection)
            da.Fill(recordData, CallerVerifier.GetString2(-1143977743))
            ' The adapter and its SelectCommand are reused for every query. Only CommandText
            ' changes, and each Fill then creates or appends to the table named in its second
            ' argument.
            da.SelectCommand.CommandText = BuildSummaryTable(0, recordId)
            da.Fill(recordData, CallerVerifier.GetString2(-1143382466))
            da.SelectCommand.CommandText = BuildSignedLink(recordId)
            da.Fill(recordData, CallerVerifier.GetString2(-1144816244))
            da.SelectCommand.CommandText = BuildSignedFooter(recordId)
            da.Fill(recordData, CallerVerifier.GetString2(-1144831899))
            da.SelectCommand.CommandText = BuildSignedHeader(recordId)
            da.Fill(recordData, CallerVerifier.GetString2(-1143383328))
            ' The settings query does not depend on recordId. Its table, -1144106252, takes no
            ' part in any relation or in the per-row calls below.
            da.SelectCommand.CommandText = ReportContext.BuildSettingsSummary()
            da.Fill(recordData, CallerVerifier.GetString2(-1144106252))
            ' Tables and columns are looked up only after every Fill has run, because a table
            ' exists only once its Fill has created it. A key that names no table returns Nothing,
            ' and the next member access throws.
            Dim dc = New DataColumn() {recordData.Tables(CallerVerifier.GetString2(-1143977743)).Columns(CallerVerifier.GetString2(-1144101327))}
            Dim dc1 = New DataColumn() {recordData.Tables(CallerVerifier.GetString2(-1143382466)).Columns(CallerVerifier.GetString2(-1143969125))}
            ' This three-argument DataRelation constructor also creates constraints. The parent
            ' column -1144101327 of table -1143977743 gets a unique constraint, and the child
            ' column in table -1143382466 gets a foreign key. Duplicate parent values, or child
            ' values missing from the parent, throw here and make the method return Nothing.
            Dim dr As DataRelation = New DataRelation(CallerVerifier.GetString2(-1143973168), dc, dc1)
            recordData.Relations.Add(dr)
            ' The remaining three relations all take table -1143382466 as parent, each through a
            ' different column. Each child is column -1144101327 of one of the tables filled
            ' third, fourth and fifth.
            dc = New DataColumn() {recordData.Tables(CallerVerifier.GetString2(-1143382466)).Columns(CallerVerifier.GetString2(-1143971184))}
            dc1 = New DataColumn() {recordData.Tables(CallerVerifier.GetString2(-1144816244)).Columns(CallerVerifier.GetString2(-1144101327))}
            ' Passing False builds the relation without unique or foreign key constraints.
            ' Unmatched or repeated values in these tables therefore load without error.
            dr = New DataRelation(CallerVerifier.GetString2(-1143970631), dc, dc1, False)
            recordData.Relations.Add(dr)
            dc = New DataColumn() {recordData.Tables(CallerVerifier.GetString2(-1143382466)).Columns(CallerVerifier.GetString2(-1143970952))}
            dc1 = New DataColumn() {recordData.Tables(CallerVerifier.GetString2(-1144831899)).Columns(CallerVerifier.GetString2(-1144101327))}
            dr = New DataRelation(CallerVerifier.GetString2(-1143970664), dc, dc1, False)
            recordData.Relations.Add(dr)
            dc = New DataColumn() {recordData.Tables(CallerVerifier.GetString2(-1143382466)).Columns(CallerVerifier.GetString2(-1143970689))}
            dc1 = New DataColumn() {recordData.Tables(CallerVerifier.GetString2(-1143383328)).Columns(CallerVerifier.GetString2(-1144101327))}
            dr = New DataRelation(CallerVerifier.GetString2(-1143970791), dc, dc1, False)
            recordData.Relations.Add(dr)
            ' Only row 0 of the first table is passed on, so that query is expected to return at
            ' least one row. An empty result throws IndexOutOfRangeException, which the Catch
            ' turns into a Nothing return.
            DataAccess.FillNullColumnsWithDefaults(recordData.Tables(CallerVerifier.GetString2(-1143977743)).Rows(0), False)

            ' Every row of the four related child and summary tables goes through the same call
            ' with False. The settings table is skipped.
            For Each r As DataRow In recordData.Tables(CallerVerifier.GetString2(-1143382466)).Rows
                DataAccess.FillNullColumnsWithDefaults(r, False)
            Next

            For Each r As DataRow In recordData.Tables(CallerVerifier.GetString2(-1144816244)).Rows
                DataAccess.FillNullColumnsWithDefaults(r, False)
            Next

            For Each r As DataRow In recordData.Tables(CallerVerifier.GetString2(-1144831899)).Rows
                DataAccess.FillNullColumnsWithDefaults(r, False)
            Next

            For Each r As DataRow In recordData.Tables(CallerVerifier.GetString2(-1143383328)).Rows
                DataAccess.FillNullColumnsWithDefaults(r, False)
            Next

            ' ProcessDataSet runs last, after the relations exist and the rows have been passed
            ' through FillNullColumnsWithDefaults.
            ProcessDataSet(recordData)
            Return recordData
        Catch ex As Exception
            ' The dialog shows only the exception message under the translated caption, with the
            ' Hand icon. This separates it from the exclamation dialog used for an invalid id.
            If showMessages Then XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return Nothing
        Finally
            recordData.Dispose()
        End Try
    End Function

End Class
