' Shared helpers that build query text from fragments returned by CallerVerifier.GetString2 and
' record ids, run it through DataAccess or DataAccess2, and return scalar amounts, id hierarchies
' or the outcome of a batch of scripts. Each helper first writes its query into the shared
' DataAccess.ControlTypeName and then executes that value, so the text is only valid until the
' next helper overwrites it. DataAccess.IsDirty selects between a SqlClient path through
' DataAccess and an OleDb or DataAccess2 path, or between two query templates. The hierarchy walks
' grow a caller-supplied id list recursively, and AppHelper turns that list into an IN clause. The
' batch actions read two id lists, build one script per source and target pair, and hand the whole
' list to a DataAccess2 runner, usually behind a splash wait form.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab

Partial Public NotInheritable Class ExportHelper

    ''' <summary>
    ''' Returns the single decimal from one scalar query keyed by recordId; any exception gives 0,
    ''' so callers can't tell a failure from a real zero.
    ''' </summary>
    Public Shared Function FetchAmount(recordId As Integer) As Decimal
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142007484) + recordId.ToString + CallerVerifier.GetString2(-1142000028)
            FetchAmount = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
        Catch
            FetchAmount = 0
        End Try
    End Function

    ''' <summary>
    ''' Runs two scalar queries for the same record and returns the second minus the first; for
    ''' example, a start of 120.5 and an end of 200 give 79.5. An exception in either query returns
    ''' 0.
    ''' </summary>
    Public Shared Function FetchDifference(recordId As Integer) As Decimal
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144827861) + recordId.ToString + CallerVerifier.GetString2(-1144100262)
            Dim startValue As Decimal = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144827561) + recordId.ToString + CallerVerifier.GetString2(-1144827313)
            Dim endValue As Decimal = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
            ' The subtraction happens only after both reads succeed, so a failure never returns a
            ' half-computed value.
            FetchDifference = endValue - startValue
        Catch
            FetchDifference = 0
        End Try
    End Function

    ''' <summary>
    ''' Public wrapper that turns any exception from ComputeVariance into 0.
    ''' </summary>
    Public Shared Function FetchVariance(recordId As Integer) As Decimal
        Try
            FetchVariance = ComputeVariance(recordId)
        Catch
            FetchVariance = 0
        End Try
    End Function

    ''' <summary>
    ''' Has no handler of its own, so an exception reaches the caller; AppendStatusLine depends on
    ''' this to skip its write. The suffixes match FetchDifference, but the two prefixes differ.
    ''' </summary>
    Private Shared Function ComputeVariance(recordId As Integer) As Decimal
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142006088) + recordId.ToString + CallerVerifier.GetString2(-1144100262)
        Dim startValue As Decimal = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142005877) + recordId.ToString + CallerVerifier.GetString2(-1144827313)
        Dim endValue As Decimal = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
        Return endValue - startValue
    End Function

    ''' <summary>
    ''' Builds a single statement that embeds the variance for recordId and the record id, then runs
    ''' it against DataAccess2's connection; every failure is swallowed silently.
    ''' </summary>
    Public Shared Sub AppendStatusLine(recordId As Integer)

        Try
            ' VB IIf evaluates both branch arguments, so both GetString2 calls run whichever way
            ' DataAccess.IsDirty points. The variance query also runs here; an exception inside it
            ' skips the write, while a query error is alerted by ExecuteScalarDecimal and reads 0.
            Dim sql As String = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144277653) & AppHelper.NormalizeDecimalPoint(ComputeVariance(recordId)) & CallerVerifier.GetString2(-1144132016) & recordId & CallerVerifier.GetString2(-1144100262)
            Dim connectionString As String = DataAccess2.ConnectionString
            Dim affected As Integer = 0

            ' The variable affected is passed in beside the SQL and connection string, but its
            ' value isn't read again afterwards.
            DataAccess2.ExecuteNonQueryWithProgress(sql, connectionString, affected, 30)

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Returns an IN clause over the descendants of rootId only, or an empty string when there are
    ''' none or the walk throws.
    ''' </summary>
    Public Shared Function CollectIdChain(fieldName As String, rootId As Integer) As String
        Try
            Dim ids As New List(Of Integer)
            ids.Clear()
            ' Seeding the list with the root makes the walk's Contains filter skip the root if it
            ' turns up as its own descendant.
            ids.Add(rootId)
            CollectDescendants(rootId, ids)
            ' Drops the seeded root again. For example, with root 5, children 7 and 9, and 11
            ' under 7, the list goes from [5,7,9,11] to [7,9,11].
            ids.RemoveAt(0)
            If ids.Count > 0 Then
                Return AppHelper.BuildInClauseFromIntegers(ids, fieldName)
            Else
                Return String.Empty
            End If

        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Appends every id reachable below parentId to ids, level by level, by recursing. The ids list
    ''' is shared and grows in place, and it is also the visited set, so any id already in it is
    ''' never followed again. An exception stops that branch and leaves whatever was gathered so
    ''' far.
    ''' </summary>
    Public Shared Sub CollectDescendants(parentId As Integer, ids As List(Of Integer))
        Try
            Dim found As New List(Of Integer)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142021975) + parentId.ToString + CallerVerifier.GetString2(-1142021986) + parentId.ToString + CallerVerifier.GetString2(-1144100262)
            ' IsDirty picks the reader type: a SqlDataReader on DataAccess's connection, or an
            ' OleDbDataReader on DataAccess2's. The query text is the same for both.
            If (DataAccess.IsDirty) Then
                Using reader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                    If (reader.HasRows) Then
                        Do While reader.Read
                            ' The first column of a row is kept only when it is neither already in
                            ' ids nor parentId itself. New ids go into found, not ids, so the
                            ' check during this loop sees only ids gathered before this query.
                            If Not ids.Contains(reader(0)) And reader(0) <> parentId Then found.Add(reader(0))
                        Loop
                    End If
                End Using
            Else
                Using reader As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                    If (reader.HasRows) Then
                        Do While reader.Read
                            If Not ids.Contains(reader(0)) And reader(0) <> parentId Then found.Add(reader(0))
                        Loop
                    End If
                End Using
            End If


            ' A parent with no new rows ends this branch, which is where the recursion stops.
            If found.Count = 0 Then
                Exit Sub
            End If

            ' All ids of one level are added before any recursion. A child's walk then already
            ' sees its siblings in ids and won't add them a second time if they also appear below
            ' it.
            For index = 0 To found.Count - 1
                ids.Add(found(index))
            Next

            ' Recursion runs in the order the rows came back, so the final list order depends on
            ' the reader's row order.
            For index = 0 To found.Count - 1
                CollectDescendants(found(index), ids)
            Next

        Catch
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Returns an IN clause over rootId, its ancestors and its descendants. For example, root 9
    ''' with parent 4 and grandparent 1, and children 12 and 13, gives the ids [9,4,1,12,13].
    ''' </summary>
    Public Shared Function BuildHierarchyPath(fieldName As String, rootId As Integer) As String
        Try
            Dim ids As New List(Of Integer)
            ids.Clear()
            ids.Add(rootId)
            ' Ancestors are collected before children, so CollectChildren's Contains filter skips
            ' any ancestor that also shows up below the root.
            CollectAncestors(rootId, ids)
            CollectChildren(rootId, ids)
            If ids.Count > 0 Then
                Return AppHelper.BuildInClauseFromIntegers(ids, fieldName)
            Else
                Return String.Empty
            End If

        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Public entry point that starts the upward walk with a fresh visited set.
    ''' </summary>
    Public Shared Sub CollectAncestors(childId As Integer, ids As List(Of Integer))
        CollectAncestors(childId, ids, New HashSet(Of Integer))
    End Sub

    ''' <summary>
    ''' Follows single parent links upward, one scalar query per level, adding each parent to ids.
    ''' Exceptions end the walk quietly, and ids keep the parents found so far.
    ''' </summary>
    Private Shared Sub CollectAncestors(childId As Integer, ids As List(Of Integer), visited As HashSet(Of Integer))
        Try
            ' HashSet.Add returns False for an id already walked, so a loop such as 3 → 4 → 3
            ' stops after one pass instead of recursing forever.
            If Not visited.Add(childId) Then Exit Sub
            Dim parentId As Integer
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142022049) + childId.ToString
            parentId = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)

            ' A parent of 0 ends the walk, so 0 is never added or followed as an id.
            If parentId = 0 Then Exit Sub

            ' A parent already present is not added twice, but the walk still continues upward
            ' from it unless it was already walked.
            If ids.Contains(parentId) = False Then
                ids.Add(parentId)
            End If

            ' The walk continues from the parent whether or not it was newly added; only the
            ' visited set ends it.
            CollectAncestors(parentId, ids, visited)


        Catch
        Finally

        End Try


    End Sub

    ''' <summary>
    ''' Works the same way as CollectDescendants, with its own query text built from parentId alone:
    ''' each level is filtered against ids and parentId, added as a group, then recursed into, and
    ''' exceptions end the branch silently.
    ''' </summary>
    Public Shared Sub CollectChildren(parentId As Integer, ids As List(Of Integer))
        Try

            Dim found As New List(Of Integer)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143782902) + parentId.ToString
            If (DataAccess.IsDirty) Then
                Using reader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                    If (reader.HasRows) Then
                        Do While reader.Read
                            If Not ids.Contains(reader(0)) And reader(0) <> parentId Then found.Add(reader(0))
                        Loop
                    End If
                End Using
            Else
                Using reader As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                    If (reader.HasRows) Then
                        Do While reader.Read
                            If Not ids.Contains(reader(0)) And reader(0) <> parentId Then found.Add(reader(0))
                        Loop
                    End If
                End Using
            End If

            If found.Count = 0 Then
                Exit Sub
            End If

            For index = 0 To found.Count - 1
                ids.Add(found(index))
            Next

            For index = 0 To found.Count - 1
                CollectChildren(found(index), ids)
            Next

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' fieldName is concatenated straight into the query text between two fixed fragments, so it
    ''' must already be a usable field reference.
    ''' </summary>
    Public Shared Function LookupIdByName(recordId As Integer, fieldName As String) As Integer
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142022120) + fieldName + CallerVerifier.GetString2(-1142021700) + recordId.ToString + CallerVerifier.GetString2(-1144100262)
            LookupIdByName = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
        Catch
            ' 0 comes back both on failure and when the query itself yields 0.
            LookupIdByName = 0
        End Try
    End Function

    ''' <summary>
    ''' Does nothing unless DataAccess.IsDirty is set. Inside that block the IIf always picks its
    ''' first branch, though both arguments are still evaluated.
    ''' </summary>
    Public Shared Sub ShowReportForm(recordId As Integer, useAltMode As Boolean)
        Try
            If (DataAccess.IsDirty) Then
                Dim scripts As New List(Of String)
                scripts.Add(CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144277653) & CallerVerifier.GetString2(-1144277634) & CallerVerifier.GetString2(-1144277379) & CallerVerifier.GetString2(-1144277136) & CallerVerifier.GetString2(-1144276866) & CallerVerifier.GetString2(-1144276613) & CallerVerifier.GetString2(-1144276677) & CallerVerifier.GetString2(-1144276280) & recordId.ToString & CallerVerifier.GetString2(-1144100262))
                scripts.Add(CallerVerifier.GetString2(-1144276350) + recordId.ToString + CallerVerifier.GetString2(-1144100262))
                ' The two calls differ only in the fifth argument, 2 for useAltMode and 0
                ' otherwise. Both run the same two scripts with 30 as the third argument.
                If useAltMode Then
                    DataAccess2.RunScriptsWithProgressAndSql(AppHost.AppHost.AppHost, scripts, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty)
                Else
                    DataAccess2.RunScriptsWithProgressAndSql(AppHost.AppHost.AppHost, scripts, 30, Nothing, 0, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
            End If
        Catch ex As Exception
            ' Any failure, including one raised by the script runner, becomes a timed alert that
            ' carries the exception message.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143891249) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Reads a list of integer ids for recordId and hands it to SendIntBatch; a failure shows an
    ''' error box with a translated caption.
    ''' </summary>
    Public Shared Sub ShowRelatedRecords(recordId As Integer)
        Dim ids As New List(Of Integer)

        Try

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142021739) + recordId.ToString + CallerVerifier.GetString2(-1144100262)
            ids = DataAccess2.ReadIntList(DataAccess.ControlTypeName)
            SendIntBatch(ids, False, Nothing)
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1142021804) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ids = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as ShowRelatedRecords, with a different query and error text.
    ''' </summary>
    Public Shared Sub ShowLinkedRecords(recordId As Integer)
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142021856) + recordId.ToString + CallerVerifier.GetString2(-1144100262)
            Dim ids As New List(Of Integer)
            ids = DataAccess2.ReadIntList(DataAccess.ControlTypeName)
            SendIntBatch(ids, False, Nothing)
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1142021406) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one script per pair of source and target ids, embedding a per-pair amount, then runs
    ''' all of them as one batch. It returns True only when the runner reports success; if the
    ''' runner returns False, no message appears and the function result stays at its default,
    ''' False.
    ''' </summary>
    Public Shared Function RunPairwiseComparison(sourceIds As List(Of Integer), targetIds As List(Of Integer), showMessages As Boolean, progress As DevExpress.XtraEditors.ProgressBarControl) As Boolean
        Try

            ' The progress bar is optional, and every use of it is guarded.
            If progress IsNot Nothing Then
                progress.Properties.Step = 1
                progress.Properties.PercentView = True
                ' There is one step per pair: 3 sources and 4 targets give a maximum of 12 and 12
                ' scripts.
                progress.Properties.Maximum = sourceIds.Count * targetIds.Count
                progress.Properties.Minimum = 0
                progress.EditValue = 0
            End If

            Dim i, j As Integer
            Dim scripts As New List(Of String)

            For i = 0 To sourceIds.Count - 1
                For j = 0 To targetIds.Count - 1
                    ' FetchPairAmount runs its own scalar query here for every pair, so 12 pairs
                    ' mean 12 queries before the batch starts. A pair whose query fails
                    ' contributes 0, because FetchPairAmount catches its exceptions.
                    scripts.Add(CallerVerifier.GetString2(-1144486303) & AppHelper.NormalizeDecimalPoint(FetchPairAmount(sourceIds(i), targetIds(j))) & CallerVerifier.GetString2(-1144486308) & sourceIds(i) & CallerVerifier.GetString2(-1144486352) & targetIds(j) & CallerVerifier.GetString2(-1144051193))
                    If progress IsNot Nothing Then
                        progress.PerformStep()
                        progress.Update()
                    End If
                    ' DoEvents lets the window repaint and handle input during a long build loop.
                    Application.DoEvents()
                Next
            Next

            If DataAccess2.RunScriptsWithProgressAndSql(Nothing, scripts, 300, progress, 0, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                If showMessages Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144942850)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                RunPairwiseComparison = True
            End If
        Catch ex As Exception
            If showMessages Then XtraMessageBox.Show(CallerVerifier.GetString2(-1142021378) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Null lists, or a failure while building or running the scripts, land here.
            RunPairwiseComparison = False
        End Try
    End Function

    ''' <summary>
    ''' Returns one decimal for a source and target pair. IsDirty chooses between two templates that
    ''' each splice both ids in five places; an exception gives 0.
    ''' </summary>
    Public Shared Function FetchPairAmount(sourceId As Integer, targetId As Integer) As Decimal
        Try
            If DataAccess.IsDirty Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142021430) + sourceId.ToString + CallerVerifier.GetString2(-1142021182) + targetId.ToString + CallerVerifier.GetString2(-1142021190) + sourceId.ToString + CallerVerifier.GetString2(-1142021182) + targetId.ToString + CallerVerifier.GetString2(-1142020981) + sourceId.ToString + CallerVerifier.GetString2(-1142020727) + targetId.ToString + CallerVerifier.GetString2(-1142020756) + sourceId.ToString + CallerVerifier.GetString2(-1142020727) + targetId.ToString + CallerVerifier.GetString2(-1142020511) + sourceId.ToString + CallerVerifier.GetString2(-1144486352) + targetId.ToString + CallerVerifier.GetString2(-1144153456)
            Else
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142020167) + sourceId.ToString + CallerVerifier.GetString2(-1142021182) + targetId.ToString + CallerVerifier.GetString2(-1142019960) + sourceId.ToString + CallerVerifier.GetString2(-1142021182) + targetId.ToString + CallerVerifier.GetString2(-1142019689) + sourceId.ToString + CallerVerifier.GetString2(-1142020727) + targetId.ToString + CallerVerifier.GetString2(-1142019485) + sourceId.ToString + CallerVerifier.GetString2(-1142020727) + targetId.ToString + CallerVerifier.GetString2(-1142019202) + sourceId.ToString + CallerVerifier.GetString2(-1144486352) + targetId.ToString + CallerVerifier.GetString2(-1144153456)
            End If
            FetchPairAmount = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
        Catch
            FetchPairAmount = 0
        End Try
    End Function

    ''' <summary>
    ''' Uses the same template as the non-dirty branch of FetchPairAmount whatever IsDirty says, and
    ''' passes key on to ExecuteDecimalQuery.
    ''' </summary>
    Public Shared Function FetchPairAmountByKey(sourceId As Integer, targetId As Integer, key As String) As Decimal
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142020167) + sourceId.ToString + CallerVerifier.GetString2(-1142021182) + targetId.ToString + CallerVerifier.GetString2(-1142019960) + sourceId.ToString + CallerVerifier.GetString2(-1142021182) + targetId.ToString + CallerVerifier.GetString2(-1142019689) + sourceId.ToString + CallerVerifier.GetString2(-1142020727) + targetId.ToString + CallerVerifier.GetString2(-1142019485) + sourceId.ToString + CallerVerifier.GetString2(-1142020727) + targetId.ToString + CallerVerifier.GetString2(-1142019202) + sourceId.ToString + CallerVerifier.GetString2(-1144486352) + targetId.ToString + CallerVerifier.GetString2(-1144153456)
            FetchPairAmountByKey = DataAccess2.ExecuteDecimalQuery(DataAccess.ControlTypeName, key)
        Catch
            FetchPairAmountByKey = 0
        End Try
    End Function

    ''' <summary>
    ''' Returns one decimal for recordId from a template that repeats the id five times; IsDirty
    ''' picks the template, and an exception gives 0.
    ''' </summary>
    Public Shared Function FetchTotalAmount(recordId As Integer) As Decimal
        Try
            If DataAccess.IsDirty Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142021430) + recordId.ToString + CallerVerifier.GetString2(-1142018939) + recordId.ToString + CallerVerifier.GetString2(-1142018690) + recordId.ToString + CallerVerifier.GetString2(-1142018480) + recordId.ToString + CallerVerifier.GetString2(-1142018255) + recordId.ToString + CallerVerifier.GetString2(-1144253922)
            Else
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142020167) + recordId.ToString + CallerVerifier.GetString2(-1142017924) + recordId.ToString + CallerVerifier.GetString2(-1142017757) + recordId.ToString + CallerVerifier.GetString2(-1142017517) + recordId.ToString + CallerVerifier.GetString2(-1142018255) + recordId.ToString + CallerVerifier.GetString2(-1144253922)
            End If
            FetchTotalAmount = DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
        Catch
            FetchTotalAmount = 0
        End Try
    End Function

    ''' <summary>
    ''' Compares the product of two counts with a third count and calls ShowCapacityWarning only
    ''' when the product is larger. For example, 20 × 50 = 1000 against 800 triggers it, while 1000
    ''' against 1000 does not.
    ''' </summary>
    Public Shared Sub CheckCapacityLimit()
        Try
            Dim firstCount As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143847266))
            Dim secondCount As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143847354))
            Dim required As Integer = firstCount * secondCount
            Dim available As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143847367))

            ' Any failure reading the three counts is swallowed, so no warning is shown.
            If required > available Then ShowCapacityWarning()

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' When IsDirty is set, runs one fixed statement on DataAccess.Connection; otherwise it runs
    ''' the whole pairwise export through RunSplashComparison with no progress bar.
    ''' </summary>
    Public Shared Sub ShowCapacityWarning()
        Try

            If DataAccess.IsDirty Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142016822)
                DataAccess.ExecuteNonQueryReport(DataAccess.ControlTypeName, DataAccess.Connection, 30, True, True)
            Else
                RunSplashComparison(Nothing)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143851564) + ex.Message.ToString, 10000)
        End Try
    End Sub


    ''' <summary>
    ''' Shows a wait form, reads the source and target id lists, and runs RunPairwiseExport with
    ''' messages on. The Finally block closes the wait form whether or not that succeeds.
    ''' </summary>
    Public Shared Sub RunSplashComparison(progress As DevExpress.XtraEditors.ProgressBarControl)
        Try

            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(AppHost.AppHost.AppHost, GetType(WaitForm), True, True, False)

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142016569)
            Dim sourceIds As New List(Of Integer)
            sourceIds = DataAccess2.ReadIntList(DataAccess.ControlTypeName)

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144486150)
            Dim targetIds As New List(Of Integer)
            targetIds = DataAccess2.ReadIntList(DataAccess.ControlTypeName)

            ' The result of RunPairwiseExport is ignored here; any failure inside it has already
            ' been reported by its own message box.
            RunPairwiseExport(sourceIds, targetIds, True, progress)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142016729) + ex.Message.ToString, 10000)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Same loop as RunPairwiseComparison, but each script embeds only the two ids, with no
    ''' per-pair query, and the batch goes through RunScriptsWithBarItem. It returns True only when
    ''' that runner succeeds.
    ''' </summary>
    Public Shared Function RunPairwiseExport(sourceIds As List(Of Integer), targetIds As List(Of Integer), showMessages As Boolean, progress As DevExpress.XtraEditors.ProgressBarControl) As Boolean
        Try

            If progress IsNot Nothing Then
                progress.Properties.Step = 1
                progress.Properties.PercentView = True
                progress.Properties.Maximum = sourceIds.Count * targetIds.Count
                progress.Properties.Minimum = 0
                progress.EditValue = 0
            End If

            Dim i, j As Integer
            Dim scripts As New List(Of String)

            For i = 0 To sourceIds.Count - 1
                For j = 0 To targetIds.Count - 1
                    scripts.Add(CallerVerifier.GetString2(-1142016718) & sourceIds(i) & CallerVerifier.GetString2(-1144066343) & targetIds(j) & CallerVerifier.GetString2(-1142016305))
                    If progress IsNot Nothing Then
                        progress.PerformStep()
                        progress.Update()
                    End If
                    Application.DoEvents()
                Next
            Next

            If DataAccess2.RunScriptsWithBarItem(Nothing, scripts, 300, progress, 0, False, Nothing, String.Empty, Nothing, True) Then
                If showMessages Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144942850)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                RunPairwiseExport = True
            End If
        Catch ex As Exception
            If showMessages Then XtraMessageBox.Show(CallerVerifier.GetString2(-1142021378) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            RunPairwiseExport = False
        End Try
    End Function

    ''' <summary>
    ''' Runs the same fixed statement on either path. With IsDirty set it goes through DataAccess on
    ''' its connection, otherwise through DataAccess2.ExecuteWithStatus; failures become a timed
    ''' alert.
    ''' </summary>
    Public Shared Sub RefreshDataView()
        Try
            If DataAccess.IsDirty Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142016293)
                DataAccess.ExecuteNonQueryReport(DataAccess.ControlTypeName, DataAccess.Connection, 30, True, True)
            Else
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142016293)
                DataAccess2.ExecuteWithStatus(DataAccess.ControlTypeName, 30, True, True, True)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143864245) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Runs one fixed statement when IsDirty is set, otherwise the pairwise lookup run through
    ''' RunSplashRefresh.
    ''' </summary>
    Public Shared Sub RefreshReportView()
        Try

            If DataAccess.IsDirty Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143150238)
                DataAccess.ExecuteNonQueryReport(DataAccess.ControlTypeName, DataAccess.Connection, 30, True, True)
            Else
                RunSplashRefresh(Nothing)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143864061) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same wait-form flow as RunSplashComparison, but with its own two id queries, and it finishes
    ''' in RunPairwiseLookup.
    ''' </summary>
    Public Shared Sub RunSplashRefresh(progress As DevExpress.XtraEditors.ProgressBarControl)
        Try

            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(AppHost.AppHost.AppHost, GetType(WaitForm), True, True, False)

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142016482)
            Dim sourceIds As New List(Of Integer)
            sourceIds = DataAccess2.ReadIntList(DataAccess.ControlTypeName)

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142016130)
            Dim targetIds As New List(Of Integer)
            targetIds = DataAccess2.ReadIntList(DataAccess.ControlTypeName)

            RunPairwiseLookup(sourceIds, targetIds, True, progress)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142016729) + ex.Message.ToString, 10000)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Loads a lookup table once, finds one value for each source id, and builds one script per
    ''' pair with that value spliced in twice. The whole batch then runs through
    ''' RunScriptsWithBarItem, and the function returns True only on the runner's success.
    ''' </summary>
    Public Shared Function RunPairwiseLookup(sourceIds As List(Of Integer), targetIds As List(Of Integer), showMessages As Boolean, progress As DevExpress.XtraEditors.ProgressBarControl) As Boolean

        Try

            ' The table and schema parts come from DataAccess.BuildQualifiedPath, so the query
            ' follows whatever qualification that method applies.
            Dim query As String = CallerVerifier.GetString2(-1143562142) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144791252), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1143073595) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295961), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1142016176)
            Dim lookupTable As DataTable = DataAccess2.FillDataTable(query, CallerVerifier.GetString2(-1144031639))
            ' When the fill yields no table, the wait form is closed before the alert is shown.
            ' RunSplashRefresh's Finally calls CloseForm again afterward.
            If lookupTable Is Nothing Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142016237)), 10000)
                Return False
            End If
            ' Keys the table on one column before any FindRowValue lookup runs against it.
            lookupTable.PrimaryKey = {lookupTable.Columns(CallerVerifier.GetString2(-1144101327))}

            If progress IsNot Nothing Then
                progress.Properties.Step = 1
                progress.Properties.PercentView = True
                progress.Properties.Maximum = sourceIds.Count * targetIds.Count
                progress.Properties.Minimum = 0
                progress.EditValue = 0
            End If

            Dim rowValue As String = String.Empty
            Dim scripts As New List(Of String)
            Dim i, j As Integer

            For i = 0 To sourceIds.Count - 1
                ' The value is looked up once per source id, outside the inner loop; 2 sources and
                ' 3 targets mean 2 lookups and 6 scripts.
                rowValue = SqlClauseBuilder.FindRowValue(lookupTable, CallerVerifier.GetString2(-1144295887), sourceIds(i))
                ' The value is passed through AppHelper.EscapeQuotes because it is spliced into
                ' script text twice below.
                rowValue = AppHelper.EscapeQuotes(rowValue)
                For j = 0 To targetIds.Count - 1
                    scripts.Add(CallerVerifier.GetString2(-1142015934) & sourceIds(i) & CallerVerifier.GetString2(-1144066343) & targetIds(j) & CallerVerifier.GetString2(-1144185606) & rowValue & CallerVerifier.GetString2(-1144252568) & rowValue & CallerVerifier.GetString2(-1144101318))
                    If progress IsNot Nothing Then
                        progress.PerformStep()
                        progress.Update()
                    End If

                    Application.DoEvents()
                Next
            Next

            If DataAccess2.RunScriptsWithBarItem(Nothing, scripts, 300, progress, 0, False, Nothing, String.Empty, Nothing, True) Then
                If showMessages Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144942850)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return True
            End If
        Catch ex As Exception
            If showMessages Then XtraMessageBox.Show(CallerVerifier.GetString2(-1142015515) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Returns one string for recordId, or an empty string when the query throws.
    ''' </summary>
    Public Shared Function FetchLabel(recordId As Integer) As String
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142015503) + recordId.ToString + CallerVerifier.GetString2(-1144100262)
            Return DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName)
        Catch
            FetchLabel = String.Empty
        End Try
    End Function

End Class
