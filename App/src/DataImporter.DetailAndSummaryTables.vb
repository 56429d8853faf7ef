' Flattens a DataSet read from an imported file into plain DataTables, and adds helpers for
' decrementing numeric text, checking a required value and reading file text in a chosen encoding.
' BuildDetailTable first loads three lookup tables through DataAccess2.FillDataTable, each keyed
' on one column. It then walks every row of one named source table, follows four child relations
' and copies values from the first child row into a new output row, resolving extra text through
' the lookups. BuildSummaryTable does the same walk without lookups, progress bar or wait form.
' _formattedNote is shared module state: it holds the last query text and also serves as the
' by-reference message buffer in CheckExpensesAsync.
Partial Module DataImporter
#Region "T-Order"
    'Tablo Ana yapı uyumlaştırılıyor...
    Public Function BuildDetailTable(source As DataSet, progressBar As DevExpress.XtraEditors.ProgressBarControl, stripCode As Boolean) As DataTable
        ' Builds the detailed output table and reports progress on the given bar while it works.
        ' Any exception outside the inner Try blocks is caught at the end, which shows a timed
        ' alert and returns Nothing. The Finally block closes the wait form on every exit path.
        Try
            Dim positionTable As DataTable = Nothing
            Dim rowNumber As Integer
            Dim fallbackText As String
            ' idList is filled and read only in the fallback branch of the first lookup's Catch.
            Dim idList As String
            'Resultant Satış Kanalı Kayıtları
            '-----------------------------------------
            Try
                ' The query text is assembled from fixed fragments with
                ' DataAccess.DefaultBackgroundPath between them, plus one path from
                ' DataAccess.BuildQualifiedPath. It is stored in the module field _formattedNote,
                ' which each later query in this method overwrites.
                _formattedNote = CallerVerifier.GetString2(-1144030367) + DataAccess.DefaultBackgroundPath + CallerVerifier.GetString2(-1144030454) + DataAccess.DefaultBackgroundPath + CallerVerifier.GetString2(-1144030458) + DataAccess.DefaultBackgroundPath + CallerVerifier.GetString2(-1144030454) + DataAccess.DefaultBackgroundPath + CallerVerifier.GetString2(-1144029953) + DataAccess.DefaultBackgroundPath + CallerVerifier.GetString2(-1144030454) + DataAccess.DefaultBackgroundPath + CallerVerifier.GetString2(-1144029986) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144100212), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144029764)
                ''--- Satış Pozisyonu
                positionTable = DataAccess2.FillDataTable(_formattedNote, CallerVerifier.GetString2(-1144031639))
                ' Gives the lookup table a single-column primary key. If the fill returned Nothing
                ' or the column is not found, the exception is handled by the Catch below rather
                ' than by the outer one.
                positionTable.PrimaryKey = New DataColumn() {positionTable.Columns(CallerVerifier.GetString2(-1144029814))}
            Catch ex As Exception
                ' Asks a Yes/No/Cancel question with the second button as the default, and only
                ' Yes continues into the fallback. Unless that fallback returns Nothing, the
                ' method goes on to the next lookup whatever the answer.
                If DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1144029799), CallerVerifier.GetString2(-1144029577), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    ' The fallback runs only when ActivateOwnedForm returns False for the named
                    ' form.
                    If FormLauncher.ActivateOwnedForm(AppHost.AppHost.AppHost(), CallerVerifier.GetString2(-1144029664)) = False Then
                        _formattedNote = CallerVerifier.GetString2(-1144029685)
                        Dim dt As DataTable = DataAccess2.FillDataTable(_formattedNote, CallerVerifier.GetString2(-1144045558))
                        ' A missing or empty result ends the whole build here. A timed alert is
                        ' shown, Nothing is returned, and the Finally block still closes the wait
                        ' form.
                        If dt Is Nothing OrElse dt.Rows.Count = 0 Then
                            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144045562), 10000)
                            Return Nothing
                        End If
                        ' The values of one column of dt are joined into idList. The report viewer
                        ' and grid open only when that text is not blank.
                        idList = DataAccess2.JoinColumnValues(dt, CallerVerifier.GetString2(-1144101327))
                        If String.IsNullOrWhiteSpace(idList) = False Then
                            FormLauncher.OpenReportViewer2(AppHost.AppHost.AppHost(), String.Empty, CallerVerifier.GetString2(-1144045123), String.Format(CallerVerifier.GetString2(-1144045210), idList))
                            ' The grid shows the same rows as dt. It is registered as an owned
                            ' form of the host window and then shown without blocking this method.
                            Dim frm As New GridForm6(dt, CallerVerifier.GetString2(-1144045241), 1024, 728, String.Empty, 100, 100, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, 0, String.Empty, 0)
                            AppHost.AppHost.AppHost().AddOwnedForm(frm)
                            frm.Show()
                        End If
                    End If
                End If
            End Try
            Dim accountTable As DataTable = Nothing
            ' If loading this lookup fails, a timed alert with the exception message is shown, and
            ' the build goes on with accountTable left as Nothing.
            Try
                _formattedNote = CallerVerifier.GetString2(-1144031558)
                accountTable = DataAccess2.FillDataTable(_formattedNote, CallerVerifier.GetString2(-1144031639))
                accountTable.PrimaryKey = New DataColumn() {accountTable.Columns(CallerVerifier.GetString2(-1144115265))}
            Catch ex As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144031647) + ex.Message.ToString, 10000)
            End Try
            '-----------------------------------------
            Dim lookupTable As DataTable = Nothing
            ' This third lookup is handled the same way as the second: a failure only alerts, and
            ' lookupTable stays Nothing.
            Try
                _formattedNote = CallerVerifier.GetString2(-1144045262)
                lookupTable = DataAccess2.FillDataTable(_formattedNote, CallerVerifier.GetString2(-1144031639))
                lookupTable.PrimaryKey = New DataColumn() {lookupTable.Columns(CallerVerifier.GetString2(-1144105847))}
            Catch ex As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144044881) + ex.Message.ToString, 10000)
            End Try
            '-----------------------------------------

            '-----------------------------------------
            Dim dt4 As New DataTable
            ' Defines the 25 output columns. They are a row number, two flag-and-text pairs, a run
            ' of text columns, one date column, seven decimal columns, a note text column and a
            ' trailing integer column. Every nrow.Item call below writes one of these names, so a
            ' renamed column must change in both places.
            DataAccess.AddIntColumn(dt4, CallerVerifier.GetString2(-1144101327), -1, False, 0, False)
            DataAccess.AddBoolColumn(dt4, CallerVerifier.GetString2(-1144031322), False, -1, False)
            DataAccess.AddStringColumn(dt4, CallerVerifier.GetString2(-1144031347), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddBoolColumn(dt4, CallerVerifier.GetString2(-1144102654), False, -1, False)
            DataAccess.AddStringColumn(dt4, CallerVerifier.GetString2(-1144044898), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt4, CallerVerifier.GetString2(-1144101176), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt4, CallerVerifier.GetString2(-1144031380), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt4, CallerVerifier.GetString2(-1144102692), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt4, CallerVerifier.GetString2(-1144101281), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt4, CallerVerifier.GetString2(-1144044937), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt4, CallerVerifier.GetString2(-1144031404), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt4, CallerVerifier.GetString2(-1144099448), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt4, CallerVerifier.GetString2(-1144102885), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddDateColumn(dt4, CallerVerifier.GetString2(-1144099425), False)
            DataAccess.AddStringColumn(dt4, CallerVerifier.GetString2(-1144074188), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt4, CallerVerifier.GetString2(-1144031460), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddDecimalColumn(dt4, CallerVerifier.GetString2(-1144099913), True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(dt4, CallerVerifier.GetString2(-1144030987), True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(dt4, CallerVerifier.GetString2(-1144031022), True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(dt4, CallerVerifier.GetString2(-1144031055), True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(dt4, CallerVerifier.GetString2(-1144031102), True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(dt4, CallerVerifier.GetString2(-1144031127), True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(dt4, CallerVerifier.GetString2(-1144031158), True, String.Empty, 0D, -1)
            DataAccess.AddStringColumn(dt4, CallerVerifier.GetString2(-1144030690), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddIntColumn(dt4, CallerVerifier.GetString2(-1144044976), -1, False, 0, True)
            ' Uses the same name lookup as the source table, so the output table carries the same
            ' name as the table it was built from.
            dt4.TableName = CallerVerifier.GetString2(-1144103012)
            '-----------------------------------------
            rowNumber = 0
            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = False
            ' The maximum equals the source row count and the step is 1, so each PerformStep in
            ' the loop moves the bar by one row. For example, 250 rows leave the bar at 250 of 250
            ' when the loop ends.
            progressBar.Properties.Maximum = source.Tables(CallerVerifier.GetString2(-1144103012)).Rows.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0
            ' The wait form is shown over the host window here and closed only in the Finally
            ' block.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)
            For Each dr As DataRow In source.Tables(CallerVerifier.GetString2(-1144103012)).Rows
                progressBar.PerformStep()
                progressBar.Update()
                progressBar.Refresh()
                ' Processing pending messages once per row lets the bar and the wait form repaint
                ' while this loop holds the UI thread.
                Windows.Forms.Application.DoEvents()
                Dim nrow As DataRow = dt4.NewRow
                '-----------------------------------------
                rowNumber = rowNumber + 1
                ' Rows are numbered from 1 in source order, so the third source row gets 3. The
                ' number is assigned before any step that might fail.
                nrow.Item(CallerVerifier.GetString2(-1144101327)) = rowNumber
                nrow.Item(CallerVerifier.GetString2(-1144101176)) = dr.Item(CallerVerifier.GetString2(-1144101176))
                nrow.Item(CallerVerifier.GetString2(-1144102692)) = dr.Item(CallerVerifier.GetString2(-1144102692))
                ' fallbackText is the value of a second column. It is used only when the note
                ' column's text is null or empty, and StripMarkers is applied in either case.
                fallbackText = GetCellText(dr, CallerVerifier.GetString2(-1144030677))
                Dim noteText As String = GetCellText(dr, CallerVerifier.GetString2(-1144030690))
                If String.IsNullOrEmpty(noteText) = False Then
                    nrow.Item(CallerVerifier.GetString2(-1144030690)) = StripMarkers(noteText)
                Else
                    nrow.Item(CallerVerifier.GetString2(-1144030690)) = StripMarkers(fallbackText)
                End If
                ' The position lookup is keyed on this row's value. An empty result sets the flag
                ' to False and the text to empty. Any other result sets the flag to True and runs
                ' a second lookup with the same key to fetch a different column.
                If SqlClauseBuilder.FindRowValueByKey(positionTable, CallerVerifier.GetString2(-1144029814), dr.Item(CallerVerifier.GetString2(-1144102692))) = String.Empty Then
                    nrow.Item(CallerVerifier.GetString2(-1144102654)) = False
                    nrow.Item(CallerVerifier.GetString2(-1144044898)) = String.Empty
                Else
                    nrow.Item(CallerVerifier.GetString2(-1144102654)) = True
                    nrow.Item(CallerVerifier.GetString2(-1144044898)) = SqlClauseBuilder.FindRowValueByKey(positionTable, CallerVerifier.GetString2(-1144106731), dr.Item(CallerVerifier.GetString2(-1144102692)))
                End If
                '-----------------------------------------
                Try
                    ' A null or empty value sets the flag to False and leaves the paired text at
                    ' its default. Otherwise the flag is set to True and the value is copied. The
                    ' empty Catch means a failure here does not stop the row from being added.
                    If AppHelper.IsNullOrEmptyValue(dr.Item(CallerVerifier.GetString2(-1144030226))) = True Then
                        nrow.Item(CallerVerifier.GetString2(-1144031322)) = False
                    Else
                        nrow.Item(CallerVerifier.GetString2(-1144031322)) = True
                        nrow.Item(CallerVerifier.GetString2(-1144031347)) = dr.Item(CallerVerifier.GetString2(-1144030226))
                    End If
                Catch ex As Exception
                End Try
                '-----------------------------------------
                Dim snc As DataRelation = source.Tables(CallerVerifier.GetString2(-1144103012)).ChildRelations(CallerVerifier.GetString2(-1144031773))
                ' Only the first child row of this relation is read. GetChildRows returns an array
                ' rather than Nothing, so the row count is what matters here. A relation with no
                ' child rows leaves its columns at their defaults.
                Dim drs() As DataRow = dr.GetChildRows(snc)
                If drs IsNot Nothing AndAlso drs.Length > 0 Then
                    nrow.Item(CallerVerifier.GetString2(-1144101281)) = drs(0).Item(CallerVerifier.GetString2(-1144103081))
                    ' The value just copied becomes the key into lookupTable, and the match fills
                    ' the next column.
                    nrow.Item(CallerVerifier.GetString2(-1144044937)) = SqlClauseBuilder.FindRowValueByKey(lookupTable, CallerVerifier.GetString2(-1144102463), nrow.Item(CallerVerifier.GetString2(-1144101281)))
                End If
                '-----------------------------------------
                snc = source.Tables(CallerVerifier.GetString2(-1144103012)).ChildRelations(CallerVerifier.GetString2(-1144031754))
                drs = dr.GetChildRows(snc)
                If drs IsNot Nothing Then
                    If drs.Length > 0 Then
                        ' This nested check is equivalent to the combined AndAlso test used for
                        ' the other relations. Only the first child row is read.
                        nrow.Item(CallerVerifier.GetString2(-1144031404)) = drs(0).Item(CallerVerifier.GetString2(-1144103081))
                    End If
                End If
                '-----------------------------------------
                snc = source.Tables(CallerVerifier.GetString2(-1144103012)).ChildRelations(CallerVerifier.GetString2(-1144031814))
                drs = dr.GetChildRows(snc)
                If drs IsNot Nothing AndAlso drs.Length > 0 Then
                    nrow.Item(CallerVerifier.GetString2(-1144099448)) = drs(0).Item(CallerVerifier.GetString2(-1144117215))
                    ' With stripCode set, a member is invoked by name on the child value with the
                    ' character '0' as its argument. IIf evaluates both of its arguments, so this
                    ' late-bound call runs for every row whatever stripCode is; only the returned
                    ' choice depends on the flag.
                    nrow.Item(CallerVerifier.GetString2(-1144102885)) = IIf(stripCode = True, CallByName(drs(0).Item(CallerVerifier.GetString2(-1144117188)), CallerVerifier.GetString2(-1144044996), CallType.Get, "0"c), drs(0).Item(CallerVerifier.GetString2(-1144117188)))
                    ' Convert.ToDateTime throws on a value it cannot convert, such as DBNull. That
                    ' throw is not caught per row, so it ends the whole build in the outer Catch.
                    nrow.Item(CallerVerifier.GetString2(-1144099425)) = Convert.ToDateTime(drs(0).Item(CallerVerifier.GetString2(-1144117237)))
                    nrow.Item(CallerVerifier.GetString2(-1144074188)) = drs(0).Item(CallerVerifier.GetString2(-1144117221))
                    ' The account lookup is keyed by the value stored on the line above, so these
                    ' two lines must stay in this order.
                    nrow.Item(CallerVerifier.GetString2(-1144031460)) = SqlClauseBuilder.FindRowValueByKey(accountTable, CallerVerifier.GetString2(-1144030224), nrow.Item(CallerVerifier.GetString2(-1144074188)))
                End If
                '-----------------------------------------
                snc = source.Tables(CallerVerifier.GetString2(-1144103012)).ChildRelations(CallerVerifier.GetString2(-1144031866))
                drs = dr.GetChildRows(snc)
                If drs IsNot Nothing AndAlso drs.Length > 0 Then
                    ' Each of the seven decimals is read the same way. A member is called by name
                    ' on the child value with two fixed text arguments, and the result goes
                    ' through Convert.ToDecimal. A conversion failure sends the whole build to the
                    ' outer Catch.
                    nrow.Item(CallerVerifier.GetString2(-1144099913)) = Convert.ToDecimal(CallByName(drs(0).Item(CallerVerifier.GetString2(-1144121619)), CallerVerifier.GetString2(-1144031903), CallType.Get, CallerVerifier.GetString2(-1144031885), CallerVerifier.GetString2(-1144066343)))
                    ''Katsayılar
                    nrow.Item(CallerVerifier.GetString2(-1144030987)) = Convert.ToDecimal(CallByName(drs(0).Item(CallerVerifier.GetString2(-1144121615)), CallerVerifier.GetString2(-1144031903), CallType.Get, CallerVerifier.GetString2(-1144031885), CallerVerifier.GetString2(-1144066343)))
                    nrow.Item(CallerVerifier.GetString2(-1144031022)) = Convert.ToDecimal(CallByName(drs(0).Item(CallerVerifier.GetString2(-1144121660)), CallerVerifier.GetString2(-1144031903), CallType.Get, CallerVerifier.GetString2(-1144031885), CallerVerifier.GetString2(-1144066343)))
                    nrow.Item(CallerVerifier.GetString2(-1144031055)) = Convert.ToDecimal(CallByName(drs(0).Item(CallerVerifier.GetString2(-1144121694)), CallerVerifier.GetString2(-1144031903), CallType.Get, CallerVerifier.GetString2(-1144031885), CallerVerifier.GetString2(-1144066343)))
                    nrow.Item(CallerVerifier.GetString2(-1144031102)) = Convert.ToDecimal(CallByName(drs(0).Item(CallerVerifier.GetString2(-1144121676)), CallerVerifier.GetString2(-1144031903), CallType.Get, CallerVerifier.GetString2(-1144031885), CallerVerifier.GetString2(-1144066343)))
                    nrow.Item(CallerVerifier.GetString2(-1144031127)) = Convert.ToDecimal(CallByName(drs(0).Item(CallerVerifier.GetString2(-1144121711)), CallerVerifier.GetString2(-1144031903), CallType.Get, CallerVerifier.GetString2(-1144031885), CallerVerifier.GetString2(-1144066343)))
                    nrow.Item(CallerVerifier.GetString2(-1144031158)) = Convert.ToDecimal(CallByName(drs(0).Item(CallerVerifier.GetString2(-1144121767)), CallerVerifier.GetString2(-1144031903), CallType.Get, CallerVerifier.GetString2(-1144031885), CallerVerifier.GetString2(-1144066343)))
                End If
                ' GetCellValue reads the trailing integer column from the source row under the
                ' same column name.
                nrow.Item(CallerVerifier.GetString2(-1144044976)) = GetCellValue(dr, CallerVerifier.GetString2(-1144044976))
                ' The row is appended only after every field is set. A row whose build throws is
                ' never added, because the whole method then returns Nothing.
                dt4.Rows.Add(nrow)
            Next
            Return dt4
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144076191) + ex.Message.ToString, 10000)
            Return Nothing
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Function
    'Sonuç muhasebe raporu oluşturma...
    Public Function BuildSummaryTable(source As DataSet) As DataTable
        ' Builds the reduced table. It has 17 columns: no lookup text, no note, no trailing
        ' integer, and no text copied for the first flag. It uses no progress bar, no wait form
        ' and no database queries. Any exception shows a timed alert and returns Nothing.
        Dim drs() As DataRow
        Try
            Dim dt4 As New DataTable
            '-----------------------------------------
            DataAccess.AddIntColumn(dt4, CallerVerifier.GetString2(-1144101327), -1, False, 0, False)
            DataAccess.AddBoolColumn(dt4, CallerVerifier.GetString2(-1144031322), False, -1, False)
            DataAccess.AddStringColumn(dt4, CallerVerifier.GetString2(-1144101176), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt4, CallerVerifier.GetString2(-1144102692), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt4, CallerVerifier.GetString2(-1144101281), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt4, CallerVerifier.GetString2(-1144031404), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt4, CallerVerifier.GetString2(-1144099448), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt4, CallerVerifier.GetString2(-1144102885), False, 0, String.Empty, String.Empty, -1)
            ' Unlike in the detailed table, this column is text. The DateTime produced by
            ' Convert.ToDateTime below is stored as its string form.
            DataAccess.AddStringColumn(dt4, CallerVerifier.GetString2(-1144099425), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt4, CallerVerifier.GetString2(-1144074188), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddDecimalColumn(dt4, CallerVerifier.GetString2(-1144099913), True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(dt4, CallerVerifier.GetString2(-1144030987), True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(dt4, CallerVerifier.GetString2(-1144031022), True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(dt4, CallerVerifier.GetString2(-1144031055), True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(dt4, CallerVerifier.GetString2(-1144031102), True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(dt4, CallerVerifier.GetString2(-1144031127), True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(dt4, CallerVerifier.GetString2(-1144031158), True, String.Empty, 0D, -1)
            ' The output table takes the same name as the source table it is built from.
            dt4.TableName = CallerVerifier.GetString2(-1144103012)
            '-----------------------------------------
            Dim rowNumber As Integer = 0
            ' Rows are numbered from 1 in source order, matching the numbering in BuildDetailTable
            ' for the same DataSet.
            For Each dr As DataRow In source.Tables(CallerVerifier.GetString2(-1144103012)).Rows
                Dim nrow As DataRow = dt4.NewRow
                '-----------------------------------------
                rowNumber = rowNumber + 1
                nrow.Item(CallerVerifier.GetString2(-1144101327)) = rowNumber
                nrow.Item(CallerVerifier.GetString2(-1144101176)) = dr.Item(CallerVerifier.GetString2(-1144101176))
                nrow.Item(CallerVerifier.GetString2(-1144102692)) = dr.Item(CallerVerifier.GetString2(-1144102692))
                ' Only the flag is set here, and the value is not copied. This test is not wrapped
                ' in its own Try, so an error here ends the build through the outer Catch.
                If AppHelper.IsNullOrEmptyValue(dr.Item(CallerVerifier.GetString2(-1144030226))) = True Then
                    nrow.Item(CallerVerifier.GetString2(-1144031322)) = False
                Else
                    nrow.Item(CallerVerifier.GetString2(-1144031322)) = True
                End If
                '-----------------------------------------
                Dim snc As DataRelation = source.Tables(CallerVerifier.GetString2(-1144103012)).ChildRelations(CallerVerifier.GetString2(-1144031773))
                drs = dr.GetChildRows(snc)
                If drs IsNot Nothing AndAlso drs.Length > 0 Then
                    nrow.Item(CallerVerifier.GetString2(-1144101281)) = drs(0).Item(CallerVerifier.GetString2(-1144103081))
                End If
                '-----------------------------------------
                snc = source.Tables(CallerVerifier.GetString2(-1144103012)).ChildRelations(CallerVerifier.GetString2(-1144031754))
                drs = dr.GetChildRows(snc)
                If drs IsNot Nothing Then
                    If drs.Length > 0 Then
                        nrow.Item(CallerVerifier.GetString2(-1144031404)) = drs(0).Item(CallerVerifier.GetString2(-1144103081))
                    End If
                End If
                '-----------------------------------------
                snc = source.Tables(CallerVerifier.GetString2(-1144103012)).ChildRelations(CallerVerifier.GetString2(-1144031814))
                drs = dr.GetChildRows(snc)
                If drs IsNot Nothing AndAlso drs.Length > 0 Then
                    nrow.Item(CallerVerifier.GetString2(-1144099448)) = drs(0).Item(CallerVerifier.GetString2(-1144117215))
                    ' The value is copied as it is; there is no stripCode option in this method.
                    nrow.Item(CallerVerifier.GetString2(-1144102885)) = drs(0).Item(CallerVerifier.GetString2(-1144117188))
                    nrow.Item(CallerVerifier.GetString2(-1144099425)) = Convert.ToDateTime(drs(0).Item(CallerVerifier.GetString2(-1144117237)))
                    nrow.Item(CallerVerifier.GetString2(-1144074188)) = drs(0).Item(CallerVerifier.GetString2(-1144117221))
                End If
                '-----------------------------------------
                snc = source.Tables(CallerVerifier.GetString2(-1144103012)).ChildRelations(CallerVerifier.GetString2(-1144031866))
                drs = dr.GetChildRows(snc)
                If drs IsNot Nothing AndAlso drs.Length > 0 Then
                    ' The seven decimal columns are filled exactly as in BuildDetailTable. A
                    ' conversion failure ends the build.
                    nrow.Item(CallerVerifier.GetString2(-1144099913)) = Convert.ToDecimal(CallByName(drs(0).Item(CallerVerifier.GetString2(-1144121619)), CallerVerifier.GetString2(-1144031903), CallType.Get, CallerVerifier.GetString2(-1144031885), CallerVerifier.GetString2(-1144066343)))
                    ''Katsayılar
                    nrow.Item(CallerVerifier.GetString2(-1144030987)) = Convert.ToDecimal(CallByName(drs(0).Item(CallerVerifier.GetString2(-1144121615)), CallerVerifier.GetString2(-1144031903), CallType.Get, CallerVerifier.GetString2(-1144031885), CallerVerifier.GetString2(-1144066343)))
                    nrow.Item(CallerVerifier.GetString2(-1144031022)) = Convert.ToDecimal(CallByName(drs(0).Item(CallerVerifier.GetString2(-1144121660)), CallerVerifier.GetString2(-1144031903), CallType.Get, CallerVerifier.GetString2(-1144031885), CallerVerifier.GetString2(-1144066343)))
                    nrow.Item(CallerVerifier.GetString2(-1144031055)) = Convert.ToDecimal(CallByName(drs(0).Item(CallerVerifier.GetString2(-1144121694)), CallerVerifier.GetString2(-1144031903), CallType.Get, CallerVerifier.GetString2(-1144031885), CallerVerifier.GetString2(-1144066343)))
                    nrow.Item(CallerVerifier.GetString2(-1144031102)) = Convert.ToDecimal(CallByName(drs(0).Item(CallerVerifier.GetString2(-1144121676)), CallerVerifier.GetString2(-1144031903), CallType.Get, CallerVerifier.GetString2(-1144031885), CallerVerifier.GetString2(-1144066343)))
                    nrow.Item(CallerVerifier.GetString2(-1144031127)) = Convert.ToDecimal(CallByName(drs(0).Item(CallerVerifier.GetString2(-1144121711)), CallerVerifier.GetString2(-1144031903), CallType.Get, CallerVerifier.GetString2(-1144031885), CallerVerifier.GetString2(-1144066343)))
                    nrow.Item(CallerVerifier.GetString2(-1144031158)) = Convert.ToDecimal(CallByName(drs(0).Item(CallerVerifier.GetString2(-1144121767)), CallerVerifier.GetString2(-1144031903), CallType.Get, CallerVerifier.GetString2(-1144031885), CallerVerifier.GetString2(-1144066343)))
                End If
                dt4.Rows.Add(nrow)
            Next
            Return dt4
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144076191) + ex.Message.ToString, 10000)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Parses the text as Int64 and subtracts one, so "42" gives "41" and "0" gives "-1". Nothing
    ''' converts to 0 and gives "-1". Empty or non-numeric text throws during conversion and is
    ''' returned unchanged. The same happens to the smallest Int64, because subtracting one
    ''' overflows.
    ''' </summary>
    Public Function DecrementNumber(value As String) As String
#Region "T-Order"
        Try
            ''eksi 1
            Dim number As Int64 = Convert.ToInt64(value)
            Return ((number) - 1).ToString
        Catch ex As Exception
            Return value
        End Try
#End Region
    End Function

#End Region

#Region "T-Data"
    'Giderleri Kontrol Edilir...
    Public Async Function CheckExpensesAsync(value As String, showMessages As Boolean, confirmFirst As Boolean) As Task(Of Boolean)
#Region "T-Order"
        ' The check runs on a thread-pool task. confirmFirst is passed as ValidateRequired's
        ' silent argument and showMessages as its showMessage argument. The message is written
        ' into _formattedNote by reference.
        Return Await Task.Run(Of Boolean)(Function()
                                              'Gider Hesap Bilgileri Kontrol Ediliyor...
                                              '1024	Gider Hesap Bilgileri
                                              If ValidateRequired(confirmFirst, value, "Gider Hesap Bilgileri", showMessages, _formattedNote, CallerVerifier.GetString2(-1144045529)) = False Then Return False
                                              Return True
                                          End Function)
#End Region
    End Function
    '------------------------------------------------------------------
    'Temel Veri Giriş Uyarılarını Kontrol Eder...
    Public Function ValidateRequired(silent As Boolean, value As String, fieldName As String, showMessage As Boolean, ByRef message As String, prefix As String) As Boolean
        ' When the value is empty, builds the message from the prefix, fixed text, the field name
        ' and a suffix, and returns False. The alert is shown only when silent is False and
        ' showMessage is True. Any other value returns True and leaves message unchanged.
        Try
            Dim isValid As Boolean = False
            ' In Visual Basic, comparing to String.Empty treats Nothing as empty, so a Nothing
            ' value also fails here. A value of only spaces is not empty and passes.
            If value = String.Empty Then
                message = prefix + CallerVerifier.GetString2(-1144045044) + fieldName + CallerVerifier.GetString2(-1144044561)
                If silent = False Then If showMessage = True Then GridHelper.ShowTimedAlert(message, 10000)
                Return isValid
            End If
            Return True
        Catch ex As Exception
        End Try
    End Function
#End Region

#Region "T-SpyREading"
    'Dosyadaki metni okur...
    Public Function ReadFileUtf32(filePath As String, marker As String) As String
#Region "T-Order"
        Try
            ' Reads the whole file as UTF-32. Any error returns an empty string, so a caller
            ' cannot tell a failed read from an empty file.
            Return AppHost.FileSystemHelper.FileSystem.ReadAllText(filePath, System.Text.Encoding.UTF32)
        Catch ex As Exception
            Return String.Empty
        End Try
#End Region
    End Function
    '-------------------------------------------------------------------------
    'Dosyadaki metni verilen kod sayfasıyla okur...
    Public Function ReadFileWithCodePage(filePath As String, codePage As String) As String
        Try
            ' The code page arrives as text and is converted with Convert.ToInt32 before the
            ' encoding is looked up. Non-numeric text or an unknown code page throws and returns
            ' an empty string.
            Dim reader As New IO.StreamReader(filePath, System.Text.Encoding.GetEncoding(Convert.ToInt32(codePage)))
            Dim content As String = reader.ReadToEnd
            ' The reader is closed and disposed once the content has been read; the returned
            ' string does not depend on it.
            reader.Close()
            reader.Dispose()
            Return content
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function
    '-------------------------------------------------------------------------
    'Dosyadaki metni okur...
    Public Function ReadFileWithEncoding(filePath As String, encoding As System.Text.Encoding) As String
        Try
            ' Works the same as the code-page reader but takes the encoding object directly. Any
            ' error returns an empty string.
            Dim reader As New IO.StreamReader(filePath, encoding)
            Dim content As String = reader.ReadToEnd
            reader.Close()
            reader.Dispose()
            Return content
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function
#End Region
End Module
