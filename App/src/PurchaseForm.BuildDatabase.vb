' BuildDatabase collects SQL statement strings in _exportItems from queries and in-memory loops,
' then runs them one by one on a MySQL connection in a single transaction that is committed only
' when the user answers Yes. After the start-up checks and a first confirmation, it reads several
' ID lists once, then works through many blocks that reset count, append entries and, for most of
' them, log the count. Every block reuses the fields _query, _resultTable, _exportFileName and
' _exportItems. Cancellation is polled through RefreshButton.Text after Application.DoEvents, and
' the outer Finally hides and resets that button on every exit.
#Region "Imports"
Imports DevExpress.XtraEditors

Imports MySql.Data.MySqlClient
#End Region ' Imports

Partial Public NotInheritable Class PurchaseForm
    Inherits XtraForm

#Region "Master Operations"
    ''' <summary>
    ''' Neither sender nor e is read; the method works only from form fields, controls and settings.
    ''' Only the optional backup statement, the idList fallback statement and the setup batch in the
    ''' conditional section are executed before the final transaction loop; everything else waits in
    ''' _exportItems.
    ''' </summary>
    Private Sub BuildDatabase(sender As Object, e As EventArgs)
        Dim count As Integer
        Dim j As Integer
        Dim idList As List(Of Integer)
        Dim parentRow As DataRow
        Dim itemIds As List(Of Integer)
        Dim parentId As Integer
        Dim connection As MySqlConnection
        Dim treeTable As DataTable
        Dim offset As Integer
        Dim detailNo As Integer
        Dim groupIds As List(Of Integer)
        Dim filterTable As DataTable
        Dim secondaryIds As List(Of Integer)
        Dim transaction As MySqlTransaction
        Dim baseTable As DataTable
        Dim mapRow As DataRow
        ' Any exception not handled by an inner Try ends in the Catch below as a log row in
        ' ItemsGridView rather than a dialog. The Finally of this Try also runs on each Exit Sub,
        ' restoring RefreshButton.
        Try
            Dim command As MySqlCommand
            Dim include As Boolean
            Dim itemIdList As String
            Dim extraIds As List(Of Integer)
            Dim mappingTable As DataTable
            Dim headerNo As Integer
            Dim balance As Decimal
            Dim balanceRow As DataRow
            Dim lastStatement As String
            Dim lastIndex As Integer
            Dim selectionForm As SelectionForm4
            Dim statement As String
            Dim setupStatements As List(Of String)
            Dim rowNumber As Integer
            Dim addedKeys As List(Of String)
            Dim nextNumber As Integer
            Dim newId As Integer
            Dim balanceTable As DataTable

            ' With ExtraCheckTwo on and RemoteSync.CheckPending(False) returning True, the user is
            ' warned and may get a SelectionForm4 window. There is no Exit Sub here, so the build
            ' carries on either way.
            If ExtraCheckTwo.Checked Then
                If RemoteSync.CheckPending(False) Then
                    ' A new SelectionForm4 is created only when ActivateOwnedForm returns False;
                    ' as an owned form it stays above this form and closes with it.
                    If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143174576)) Then
                        selectionForm = New SelectionForm4(1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, String.Empty)
                        AddOwnedForm(selectionForm)
                        selectionForm.Show()
                    End If
                    XtraMessageBox.Show(CallerVerifier.GetString2(-1143092028), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
            ' Every later progress and error message of this method is written as a row of
            ' ItemsGridView.
            GridHelper.BindNoteColumn(ItemsGrid, ItemsGridView, False)
            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143091830)), ItemsGridView, Nothing, String.Empty, False)
            ' An empty _selectedPath only produces a warning. The method continues, and in
            ' filter-by-sales mode that empty value is still concatenated into the filter query.
            If _selectedPath = String.Empty Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143079681)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143091841)), ItemsGridView, Nothing, String.Empty, False)
            ' This check is the one start-up test that stops the run: after the message the notes
            ' page is selected and the method exits with nothing collected.
            If Not controlloVerificadatiOracle() Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143091932)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                DetailTabs.SelectedTabPage = DetailPageNotes
                Exit Sub
            End If
            ' Only an explicit Yes continues; No, Cancel and closing the dialog all exit. The
            ' default is the second button, so pressing Enter declines. IIf evaluates both of its
            ' text arguments before picking the one for RemoteSync.IsDisabled.
            If XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143091519)), IIf(RemoteSync.IsDisabled, TranslationModule.Translate(CallerVerifier.GetString2(-1143091594)), TranslationModule.Translate(CallerVerifier.GetString2(-1143091623)))), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                Exit Sub
            End If
            ' The bar is first sized to _pageItems.Length; it is resized to the number of
            ' collected entries just before they are executed.
            Me.BuyProgressBar.Properties.Step = 1
            Me.BuyProgressBar.Properties.PercentView = True
            Me.BuyProgressBar.Properties.Maximum = _pageItems.Length
            Me.BuyProgressBar.Properties.Minimum = 0
            Me.BuyProgressBar.EditValue = 0
            ' RefreshButton is shown with a new caption. Its Text is later compared with the
            ' caption the Finally block writes back, and a match stops the run. Me.Refresh
            ' repaints the form before the long work starts.
            Me.RefreshButton.Visible = True
            Me.RefreshButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143091698))
            Me.Refresh()
            ' The later leading-entry conditions test ExtraCheckOne.Checked Or
            ' RemoteSync.IsDisabled, so those entries are added either way when IsDisabled is
            ' True.
            If RemoteSync.IsDisabled Then
                ExtraCheckOne.Checked = True
            End If
            ' GetValue falls back to False when the setting is missing, and False never equals 1
            ' in this late-bound comparison. The backup step therefore runs only for a stored
            ' value equal to 1.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143124051), False) = 1 Then
                Dim backupCount As Integer = 0
                ' This statement runs straight away rather than through _exportItems, so the final
                ' transaction and its rollback do not cover it. The value logged is whatever
                ' backupCount holds after the call.
                DataAccess2.ExecuteNonQueryWithProgress(CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143091221) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143091239) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1144100262), String.Empty, backupCount, 30)
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143091294) & backupCount.ToString() & CallerVerifier.GetString2(-1143091399), ItemsGridView, Nothing, String.Empty, False)
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143091426), ItemsGridView, Nothing, String.Empty, False)
            ' nextNumber is read once here and used only by BuildPaddedStatements further down.
            nextNumber = CInt(DatabaseHelper.GetNextNumber())
            ' Each run starts from an empty list. A run that exits early leaves its partial list
            ' in the field until the next run clears it.
            _exportItems.Clear()
            count = 0
            groupIds = New List(Of Integer)
            ' groupIds is used only in the conditional section near the end, where it multiplies
            ' the entries added per group row and per base row.
            groupIds = DataAccess.ReadIntList(CallerVerifier.GetString2(-1143091009))
            idList = New List(Of Integer)
            ' idList is the inner dimension of every cross-product loop below, so its size
            ' multiplies most entry counts.
            idList = DataAccess.ReadIntList(CallerVerifier.GetString2(-1143091053))
            ' When the first read returns no IDs, a statement is executed at once, its count is
            ' logged, and idList is read again with a different query. If that second read is also
            ' empty, every idList loop adds nothing.
            If idList.Count = 0 Then
                _query = CallerVerifier.GetString2(-1143091083)
                DataAccess2.ExecuteNonQueryWithProgress(_query, String.Empty, count, 30)
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143090760) & count.ToString(), ItemsGridView, Nothing, String.Empty, False)
                idList = DataAccess.ReadIntList(CallerVerifier.GetString2(-1143090817))
            End If
            filterTable = Nothing
            ' filterTable is filled only in filter-by-sales mode and stays Nothing otherwise.
            ' _selectedPath is placed between two fixed texts to form the query.
            If rbFilterByItemSales.Checked Then
                _query = CallerVerifier.GetString2(-1143090857) & _selectedPath & CallerVerifier.GetString2(-1143090545)
                filterTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))
                ' Setting the primary key throws if the key column holds duplicates or nulls, and
                ' the outer Catch then logs it.
                filterTable.PrimaryKey = New DataColumn() {filterTable.Columns(CallerVerifier.GetString2(-1144428399))}
            End If
            itemIds = New List(Of Integer)
            itemIdList = String.Empty
            count = 0
            ' treeTable is keyed on the same column so Rows.Find can follow parent links; Find
            ' throws MissingPrimaryKeyException on a table without a primary key. The table stays
            ' loaded for the ancestor walks later in the method.
            treeTable = RemoteSync.LoadSortedTree(String.Empty, String.Empty)
            treeTable.PrimaryKey = New DataColumn() {treeTable.Columns(CallerVerifier.GetString2(-1144428399))}
            ' In filter mode itemIds starts as the distinct key values of filterTable and grows
            ' with every ancestor of each filtered row. The walk reads the parent value, adds it,
            ' and looks it up in treeTable. It stops at the first value that has no row of its
            ' own, and that value is still added. Example: a filtered row 7 with parent 3, where 3
            ' has parent 1 and 1 has parent 0 with no row 0, adds 3, 1 and 0.
            If rbFilterByItemSales.Checked Then
                itemIds = DataAccess2.CollectDistinctIntColumn(filterTable, CallerVerifier.GetString2(-1144428399))
                For Each filterRow As DataRow In filterTable.Rows
                    parentId = CInt(filterRow(CallerVerifier.GetString2(-1143203453)))
                    If Not itemIds.Contains(parentId) Then itemIds.Add(parentId)
                    Do
                        parentRow = treeTable.Rows.Find(parentId)
                        If parentRow IsNot Nothing Then
                            parentId = CInt(parentRow(CallerVerifier.GetString2(-1143203453)))
                            If Not itemIds.Contains(parentId) Then itemIds.Add(parentId)
                        End If
                    Loop While parentRow IsNot Nothing
                Next
                ' itemIdList is set only in filter mode and is inserted into two later queries.
                ' Outside filter mode it stays empty, and those queries use their other text.
                itemIdList = GridHelper.JoinIntegerList(itemIds, CallerVerifier.GetString2(-1144066343), False)
            Else
                ' Outside filter mode itemIds comes from a query instead, with no ancestor
                ' expansion.
                _query = CallerVerifier.GetString2(-1143090611)
                itemIds = DataAccess.ReadIntList(_query)
            End If
            extraIds = New List(Of Integer)
            ' extraIds and secondaryIds are read once here and later paired with every idList
            ' entry. The secondaryIds query gets an extra piece only when RemoteSync.IsDisabled,
            ' and it takes AppDataFolderName and ConfigFileName as they are.
            extraIds = DataAccess.ReadIntList(CallerVerifier.GetString2(-1143161126))
            secondaryIds = New List(Of Integer)
            secondaryIds = DataAccess.ReadIntList(CallerVerifier.GetString2(-1144044582) & IIf(RemoteSync.IsDisabled, CallerVerifier.GetString2(-1143090625), String.Empty) & CallerVerifier.GetString2(-1143090678) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143091239) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1144100262))
            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143090181)), ItemsGridView, Nothing, String.Empty, False)
            ' DoEvents lets pending clicks and repaints run. The run then stops if
            ' RefreshButton.Text equals the caption the Finally block writes. An exit here has
            ' executed nothing in the final transaction.
            Application.DoEvents()
            If Me.RefreshButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144793485)) Then Exit Sub

            ' Most blocks follow this pattern: reset count, append a leading entry joined with
            ' DatabaseHelper.LineSeparator, fill _resultTable from _query, set _exportFileName as
            ' the prefix text, and pass the table, the prefix, _exportItems and count to
            ' BuildInsertStatements. The count is then logged.
            count = 0
            _exportItems.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143090297))
            _query = CallerVerifier.GetString2(-1143090325)
            _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))
            _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143090421)
            ' Exiting here discards only the collected list. Nothing has gone through the final
            ' transaction yet, because all entries run there at the end.
            If Not DatabaseHelper.BuildInsertStatements(_resultTable, _exportFileName, _exportItems, ItemsGridView, count, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143089981), ItemsGridView, Nothing, String.Empty, False)
                Exit Sub
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143090003) & count.ToString(), ItemsGridView, Nothing, String.Empty, False)

            ' This block follows the same pattern with its own query and prefix. Resetting count
            ' makes each logged number cover only its own block.
            count = 0
            _exportItems.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143092401))
            _query = CallerVerifier.GetString2(-1143090034)
            _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))
            _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143090137)
            If Not DatabaseHelper.BuildInsertStatements(_resultTable, _exportFileName, _exportItems, ItemsGridView, count, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143089723), ItemsGridView, Nothing, String.Empty, False)
                Exit Sub
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143089758) & count.ToString(), ItemsGridView, Nothing, String.Empty, False)

            count = 0
            _exportItems.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143089778))
            _query = CallerVerifier.GetString2(-1143089774)
            _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))
            _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143089832)
            If Not DatabaseHelper.BuildInsertStatements(_resultTable, _exportFileName, _exportItems, ItemsGridView, count, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143089913), ItemsGridView, Nothing, String.Empty, False)
                Exit Sub
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143089439) & count.ToString(), ItemsGridView, Nothing, String.Empty, False)

            count = 0
            _exportItems.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143089470))
            _query = CallerVerifier.GetString2(-1143089502)
            _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))
            _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143089589)
            If Not DatabaseHelper.BuildInsertStatements(_resultTable, _exportFileName, _exportItems, ItemsGridView, count, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143089647), ItemsGridView, Nothing, String.Empty, False)
                Exit Sub
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143089201) & count.ToString(), ItemsGridView, Nothing, String.Empty, False)

            count = 0
            _exportItems.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143089244))
            _query = CallerVerifier.GetString2(-1143089272)
            _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))
            _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143089290)
            If Not DatabaseHelper.BuildInsertStatements(_resultTable, _exportFileName, _exportItems, ItemsGridView, count, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143089347), ItemsGridView, Nothing, String.Empty, False)
                Exit Sub
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143089377) & count.ToString(), ItemsGridView, Nothing, String.Empty, False)

            count = 0
            _exportItems.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143088904))
            _query = CallerVerifier.GetString2(-1143088936)
            _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))
            _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143089055)
            If Not DatabaseHelper.BuildInsertStatements(_resultTable, _exportFileName, _exportItems, ItemsGridView, count, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143089137), ItemsGridView, Nothing, String.Empty, False)
                Exit Sub
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143088667) & count.ToString(), ItemsGridView, Nothing, String.Empty, False)
            ' This second cancellation checkpoint comes after the first six table blocks.
            Application.DoEvents()
            If Me.RefreshButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144793485)) Then Exit Sub

            count = 0
            _exportItems.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143088686))
            ' In filter mode, this block and the next read only the selected items by placing
            ' itemIdList between two fixed texts; otherwise they use their other query. This block
            ' passes True as the last BuildInsertStatements argument, unlike most blocks.
            If rbFilterByItemSales.Checked Then
                _query = CallerVerifier.GetString2(-1143088734) & itemIdList & CallerVerifier.GetString2(-1144100262)
            Else
                _query = CallerVerifier.GetString2(-1143088883)
            End If
            _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))
            _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143088511)
            If Not DatabaseHelper.BuildInsertStatements(_resultTable, _exportFileName, _exportItems, ItemsGridView, count, True) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143088614), ItemsGridView, Nothing, String.Empty, False)
                Exit Sub
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143088160) & count.ToString(), ItemsGridView, Nothing, String.Empty, False)

            ' The query is chosen by filter mode as in the block above, but the last argument is
            ' False.
            count = 0
            _exportItems.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143088179))
            If rbFilterByItemSales.Checked Then
                _query = CallerVerifier.GetString2(-1143088215) & itemIdList & CallerVerifier.GetString2(-1144100262)
            Else
                _query = CallerVerifier.GetString2(-1143088332)
            End If
            _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))
            _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143087992)
            If Not DatabaseHelper.BuildInsertStatements(_resultTable, _exportFileName, _exportItems, ItemsGridView, count, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143088127), ItemsGridView, Nothing, String.Empty, False)
                Exit Sub
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143087621) & count.ToString(), ItemsGridView, Nothing, String.Empty, False)

            ' Every itemIds value is paired with every idList value, one entry each, so count is
            ' itemIds.Count times idList.Count. For example, 4 items and 3 IDs give 12 entries.
            ' The leading entry is not counted.
            count = 0
            _exportItems.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143087652))
            _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143087685)
            For itemIndex As Integer = 0 To itemIds.Count - 1
                For j = 0 To idList.Count - 1
                    _exportItems.Add(_exportFileName & CStr(itemIds(itemIndex)) & CallerVerifier.GetString2(-1144066343) & CStr(idList(j)) & CallerVerifier.GetString2(-1144100262))
                    count += 1
                Next
            Next
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143087770) & count.ToString(), ItemsGridView, Nothing, String.Empty, False)

            ' The pairing is repeated over the same two lists with a different closing text, so it
            ' adds as many entries again.
            count = 0
            _exportItems.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143087803))
            _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143087837)
            For treeIndex As Integer = 0 To itemIds.Count - 1
                For j = 0 To idList.Count - 1
                    _exportItems.Add(_exportFileName & CStr(itemIds(treeIndex)) & CallerVerifier.GetString2(-1144066343) & CStr(idList(j)) & CallerVerifier.GetString2(-1144150650))
                    count += 1
                Next
            Next
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143087367) & count.ToString(), ItemsGridView, Nothing, String.Empty, False)

            ' This section has its own handler. On a failure it logs how many entries were reached
            ' and exits instead of reaching the outer Catch.
            Try
                count = 0
                _exportItems.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143087393))
                ' The tree is loaded a second time into _resultTable, but the ancestor walk below
                ' still looks rows up in treeTable.
                _resultTable = RemoteSync.LoadSortedTree(String.Empty, String.Empty)
                _resultTable.PrimaryKey = New DataColumn() {_resultTable.Columns(CallerVerifier.GetString2(-1144428399))}
                ' include is set True once before the loop and changes only in filter mode.
                ' Outside filter mode, every row that passes the value test is included.
                include = True
                For Each row As DataRow In _resultTable.Rows
                    ' This runs on each row before any of its values are compared or used in
                    ' arithmetic.
                    DataAccess.FillNullColumnsWithDefaults(row, False)
                    ' Only rows whose value in this column is above 1 produce entries. The
                    ' comparison is late bound on the column's Object value.
                    If row(CallerVerifier.GetString2(-1143201004)) > 1 Then
                        If rbFilterByItemSales.Checked Then
                            include = False
                            If itemIds.Contains(CInt(row(CallerVerifier.GetString2(-1144428399)))) Then include = True
                        End If
                        If include Then
                            ' Subtraction binds tighter than &, so the column value minus one is
                            ' concatenated. The row's own key appears twice, paired with its own
                            ' value minus one.
                            _exportItems.Add(CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143087454) & row(CallerVerifier.GetString2(-1144428399)).ToString() & CallerVerifier.GetString2(-1144066343) & row(CallerVerifier.GetString2(-1144428399)) & CallerVerifier.GetString2(-1144066343) & row(CallerVerifier.GetString2(-1143201004)) - 1 & CallerVerifier.GetString2(-1144100262))
                            count += 1
                            ' Each ancestor found in treeTable then adds one entry pairing the
                            ' row's key with that ancestor's key and the ancestor's value minus
                            ' one. Example: row 7 with value 3 has parent 3 with value 2, whose
                            ' parent 1 has value 1 and parent 0 with no row. It adds (7, 7, 2),
                            ' (7, 3, 1) and (7, 1, 0). Unlike the itemIds walk, the last parent
                            ' value without a row adds nothing.
                            parentId = CInt(row(CallerVerifier.GetString2(-1143203453)))
                            Do
                                parentRow = treeTable.Rows.Find(parentId)
                                If parentRow IsNot Nothing Then
                                    _exportItems.Add(CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143087454) & row(CallerVerifier.GetString2(-1144428399)).ToString() & CallerVerifier.GetString2(-1144066343) & CStr(parentId) & CallerVerifier.GetString2(-1144066343) & parentRow(CallerVerifier.GetString2(-1143201004)) - 1 & CallerVerifier.GetString2(-1144100262))
                                    count += 1
                                    parentId = CInt(parentRow(CallerVerifier.GetString2(-1143203453)))
                                End If
                            Loop While parentRow IsNot Nothing
                        End If
                    End If
                Next
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143087518) & count.ToString(), ItemsGridView, Nothing, String.Empty, False)
            Catch ex As Exception
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143087550) & count.ToString(), ItemsGridView, Nothing, String.Empty, False)
                Exit Sub
            End Try
            ' This cancellation checkpoint follows the tree entries.
            Application.DoEvents()
            If Me.RefreshButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144793485)) Then Exit Sub

            ' Five more table blocks follow the common pattern, and only the last of them passes
            ' True as its final argument.
            count = 0
            _exportItems.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143087582))
            _query = CallerVerifier.GetString2(-1143087605)
            _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))
            _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143087155)
            If Not DatabaseHelper.BuildInsertStatements(_resultTable, _exportFileName, _exportItems, ItemsGridView, count, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143087231), ItemsGridView, Nothing, String.Empty, False)
                Exit Sub
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143087264) & count.ToString(), ItemsGridView, Nothing, String.Empty, False)

            count = 0
            _exportItems.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143087290))
            _query = CallerVerifier.GetString2(-1143087301)
            _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))
            _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143103293)
            If Not DatabaseHelper.BuildInsertStatements(_resultTable, _exportFileName, _exportItems, ItemsGridView, count, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143103381), ItemsGridView, Nothing, String.Empty, False)
                Exit Sub
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143103418) & count.ToString(), ItemsGridView, Nothing, String.Empty, False)

            count = 0
            _exportItems.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143103440))
            _query = CallerVerifier.GetString2(-1143103481)
            _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))
            _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143103022)
            If Not DatabaseHelper.BuildInsertStatements(_resultTable, _exportFileName, _exportItems, ItemsGridView, count, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143103123), ItemsGridView, Nothing, String.Empty, False)
                Exit Sub
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143103158) & count.ToString(), ItemsGridView, Nothing, String.Empty, False)

            count = 0
            _exportItems.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143103146))
            _query = CallerVerifier.GetString2(-1143103183)
            _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))
            _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143102772)
            If Not DatabaseHelper.BuildInsertStatements(_resultTable, _exportFileName, _exportItems, ItemsGridView, count, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143102824), ItemsGridView, Nothing, String.Empty, False)
                Exit Sub
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143102863) & count.ToString(), ItemsGridView, Nothing, String.Empty, False)

            count = 0
            _exportItems.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143102935))
            _query = CallerVerifier.GetString2(-1143102915)
            _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))
            _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143102517)
            If Not DatabaseHelper.BuildInsertStatements(_resultTable, _exportFileName, _exportItems, ItemsGridView, count, True) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143102586), ItemsGridView, Nothing, String.Empty, False)
                Exit Sub
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143102624) & count.ToString(), ItemsGridView, Nothing, String.Empty, False)

            ' Every extraIds value is paired with every idList value, so count is their product.
            ' The cancellation check comes before this block's count is logged, so a cancel here
            ' skips that log row.
            count = 0
            _exportItems.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143102655))
            _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143102676)
            For extraIndex As Integer = 0 To extraIds.Count - 1
                For j = 0 To idList.Count - 1
                    _exportItems.Add(_exportFileName & CStr(extraIds(extraIndex)) & CallerVerifier.GetString2(-1144066343) & CStr(idList(j)) & CallerVerifier.GetString2(-1144100262))
                    count += 1
                Next
            Next
            Application.DoEvents()
            If Me.RefreshButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144793485)) Then Exit Sub
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143102233) & count.ToString(), ItemsGridView, Nothing, String.Empty, False)

            ' From here on, the leading entry is added only when ExtraCheckOne is checked or
            ' RemoteSync.IsDisabled, and Or evaluates both sides. The entries that follow are
            ' appended either way.
            count = 0
            If ExtraCheckOne.Checked Or RemoteSync.IsDisabled Then _exportItems.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143164110))
            ' The query joins several fixed pieces, plus one extra piece only when
            ' RemoteSync.IsDisabled, then inserts AppDataFolderName and ConfigFileName as they
            ' are.
            _query = CallerVerifier.GetString2(-1144044582) & IIf(RemoteSync.IsDisabled, CallerVerifier.GetString2(-1143090625), String.Empty) & CallerVerifier.GetString2(-1143102246) & CallerVerifier.GetString2(-1143102314) & CallerVerifier.GetString2(-1143102464) & CallerVerifier.GetString2(-1143102071) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143091239) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1144100262)
            _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))
            _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143102064)
            If Not DatabaseHelper.BuildInsertStatements(_resultTable, _exportFileName, _exportItems, ItemsGridView, count, True) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143101939), ItemsGridView, Nothing, String.Empty, False)
                Exit Sub
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143101932) & count.ToString(), ItemsGridView, Nothing, String.Empty, False)
            Application.DoEvents()
            If Me.RefreshButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144793485)) Then Exit Sub

            count = 0
            If ExtraCheckOne.Checked Or RemoteSync.IsDisabled Then _exportItems.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143101454))
            ' These rows are filtered by ConfigFileName and AppDataFolderName. They go to
            ' BuildPaddedStatements, which also receives nextNumber and two more texts, instead of
            ' BuildInsertStatements.
            _query = CallerVerifier.GetString2(-1143101473) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1143112762) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144051193)
            _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))
            _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143101193)
            If Not DatabaseHelper.BuildPaddedStatements(_resultTable, _exportFileName, _exportItems, ItemsGridView, count, False, nextNumber, CallerVerifier.GetString2(-1143206711), CallerVerifier.GetString2(-1144249874)) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143101364), ItemsGridView, Nothing, String.Empty, False)
                Exit Sub
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143101401) & count.ToString(), ItemsGridView, Nothing, String.Empty, False)

            count = 0
            If ExtraCheckOne.Checked Or RemoteSync.IsDisabled Then _exportItems.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143101415))
            _query = CallerVerifier.GetString2(-1143100954) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1143112762) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144051193)
            _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))
            _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143101090)
            ' A missing setting yields False, and False equals 0 in this late-bound comparison. By
            ' default the rows therefore go through BuildInsertStatements, and any other stored
            ' value takes the tree-walk branch.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143125339), False) = 0 Then
                If Not DatabaseHelper.BuildInsertStatements(_resultTable, _exportFileName, _exportItems, ItemsGridView, count, False) Then
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143101155), ItemsGridView, Nothing, String.Empty, False)
                    Exit Sub
                End If
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143100688) & count.ToString(), ItemsGridView, Nothing, String.Empty, False)
            Else
                ' The tree-walk branch starts at the node whose key matches the source row, not at
                ' its parent, and climbs until Find returns Nothing. Each step builds an entry
                ' pairing the source row's other column with the node's key. Example: source key 7
                ' in the tree 7, 3, 1, where 1 has a parent with no row, yields entries for 7, 3
                ' and 1.
                Try
                    For Each sourceRow As DataRow In _resultTable.Rows
                        parentRow = treeTable.Rows.Find(sourceRow(CallerVerifier.GetString2(-1144428399)))
                        Do While parentRow IsNot Nothing
                            parentId = CInt(parentRow(CallerVerifier.GetString2(-1143203453)))
                            statement = _exportFileName & sourceRow(CallerVerifier.GetString2(-1144622751)) & CallerVerifier.GetString2(-1144066343) & parentRow(CallerVerifier.GetString2(-1144428399)) & CallerVerifier.GetString2(-1144100262)
                            ' Duplicates are skipped because several source rows can share
                            ' ancestors. Contains scans all of _exportItems, so each check takes
                            ' time in proportion to everything collected so far. This branch never
                            ' raises count, and its log row carries no number.
                            If Not _exportItems.Contains(statement) Then _exportItems.Add(statement)
                            parentRow = treeTable.Rows.Find(parentId)
                        Loop
                    Next
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143100758), ItemsGridView, Nothing, String.Empty, False)
                Catch ex As Exception
                    ' A failure in the walk writes this branch's own log row and ends the method.
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143100793), ItemsGridView, Nothing, String.Empty, False)
                    Exit Sub
                End Try
            End If

            ' This block uses the common pattern and is followed by a cancellation checkpoint.
            count = 0
            If ExtraCheckOne.Checked Or RemoteSync.IsDisabled Then _exportItems.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143100804))
            _query = CallerVerifier.GetString2(-1143100837) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1143112762) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144051193)
            _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))
            _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143100536)
            If Not DatabaseHelper.BuildInsertStatements(_resultTable, _exportFileName, _exportItems, ItemsGridView, count, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143100589), ItemsGridView, Nothing, String.Empty, False)
                Exit Sub
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143100624) & count.ToString(), ItemsGridView, Nothing, String.Empty, False)
            Application.DoEvents()
            If Me.RefreshButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144793485)) Then Exit Sub

            ' secondaryIds is paired with every idList value twice, with different prefixes and
            ' closing texts. Each of the two blocks adds secondaryIds.Count times idList.Count
            ' entries.
            count = 0
            If ExtraCheckOne.Checked Or RemoteSync.IsDisabled Then _exportItems.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143100652))
            _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143100164)
            For secondaryIndex As Integer = 0 To secondaryIds.Count - 1
                For j = 0 To idList.Count - 1
                    _exportItems.Add(_exportFileName & CStr(secondaryIds(secondaryIndex)) & CallerVerifier.GetString2(-1144066343) & CStr(idList(j)) & CallerVerifier.GetString2(-1144100262))
                    count += 1
                Next
            Next
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143100231) & count.ToString(), ItemsGridView, Nothing, String.Empty, False)

            count = 0
            If ExtraCheckOne.Checked Or RemoteSync.IsDisabled Then _exportItems.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143100263))
            _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143100320)
            For secondaryIndex2 As Integer = 0 To secondaryIds.Count - 1
                For j = 0 To idList.Count - 1
                    _exportItems.Add(_exportFileName & CStr(secondaryIds(secondaryIndex2)) & CallerVerifier.GetString2(-1144066343) & CStr(idList(j)) & CallerVerifier.GetString2(-1144150650))
                    count += 1
                Next
            Next
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143100360) & count.ToString(), ItemsGridView, Nothing, String.Empty, False)

            ' Five table blocks filtered by ConfigFileName and AppDataFolderName follow. The
            ' second passes True as its final argument, and a cancellation checkpoint sits before
            ' the fifth.
            count = 0
            If ExtraCheckOne.Checked Or RemoteSync.IsDisabled Then _exportItems.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143100385))
            _query = CallerVerifier.GetString2(-1143099936) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1143112762) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144051193)
            _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))
            _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143100081)
            If Not DatabaseHelper.BuildInsertStatements(_resultTable, _exportFileName, _exportItems, ItemsGridView, count, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143100149), ItemsGridView, Nothing, String.Empty, False)
                Exit Sub
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143099670) & count.ToString(), ItemsGridView, Nothing, String.Empty, False)

            count = 0
            If ExtraCheckOne.Checked Or RemoteSync.IsDisabled Then _exportItems.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143099704))
            _query = CallerVerifier.GetString2(-1143099693) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1143112762) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144051193)
            _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))
            _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143099893)
            If Not DatabaseHelper.BuildInsertStatements(_resultTable, _exportFileName, _exportItems, ItemsGridView, count, True) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143099426), ItemsGridView, Nothing, String.Empty, False)
                Exit Sub
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143099457) & count.ToString(), ItemsGridView, Nothing, String.Empty, False)

            count = 0
            If ExtraCheckOne.Checked Or RemoteSync.IsDisabled Then _exportItems.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143099489))
            _query = CallerVerifier.GetString2(-1143099552) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1143112762) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144051193)
            _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))
            _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143099214)
            If Not DatabaseHelper.BuildInsertStatements(_resultTable, _exportFileName, _exportItems, ItemsGridView, count, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143099337), ItemsGridView, Nothing, String.Empty, False)
                Exit Sub
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143099370) & count.ToString(), ItemsGridView, Nothing, String.Empty, False)

            count = 0
            If ExtraCheckOne.Checked Or RemoteSync.IsDisabled Then _exportItems.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143098892))
            _query = CallerVerifier.GetString2(-1143098916) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1143112762) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144051193)
            _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))
            _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143098651)
            If Not DatabaseHelper.BuildInsertStatements(_resultTable, _exportFileName, _exportItems, ItemsGridView, count, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143098763), ItemsGridView, Nothing, String.Empty, False)
                Exit Sub
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143098837) & count.ToString(), ItemsGridView, Nothing, String.Empty, False)
            Application.DoEvents()
            If Me.RefreshButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144793485)) Then Exit Sub

            count = 0
            If ExtraCheckOne.Checked Or RemoteSync.IsDisabled Then _exportItems.Add(CallerVerifier.GetString2(-1143090242) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143098872))
            _query = CallerVerifier.GetString2(-1143098862) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1143112762) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144051193)
            _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))
            _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143098560)
            If Not DatabaseHelper.BuildInsertStatements(_resultTable, _exportFileName, _exportItems, ItemsGridView, count, False) Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143098143), ItemsGridView, Nothing, String.Empty, False)
                Exit Sub
            End If
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143098175) & count.ToString(), ItemsGridView, Nothing, String.Empty, False)

            ' The section below runs only when the first element of FormLauncher.CodeChars, as a
            ' string, equals a fixed text and ExtraCheckTwo is checked; And evaluates both sides.
            ' Otherwise one log row is written and the method goes straight to execution.
            If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144101506) And ExtraCheckTwo.Checked Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143098208), ItemsGridView, Nothing, String.Empty, False)
                count = 0
                ' setupStatements is run at once by RunBatchInTransaction, before the final
                ' transaction is opened, so the closing rollback cannot undo it.
                setupStatements = New List(Of String)
                setupStatements.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143098297))
                DatabaseHelper.RunBatchInTransaction(Me, setupStatements, 30, BuyProgressBar, 0, False, String.Empty)
                ' offset is read once and added to every ID taken from the group and base tables
                ' in this section. Example: offset 1000 and a group value of 5 give newId 1005.
                offset = DatabaseHelper.ExecuteScalarInt(CallerVerifier.GetString2(-1143098360) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143097885), _currentUser, 30)
                _exportItems.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143097859) & offset.ToString())
                _query = CallerVerifier.GetString2(-1144674534)
                _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))
                ' Each group row adds one entry for newId and then one per groupIds value, so
                ' count ends at the number of rows times (1 + groupIds.Count). For example, 2 rows
                ' and 3 groupIds give 8.
                For Each groupRow As DataRow In _resultTable.Rows
                    newId = CInt(offset + groupRow(CallerVerifier.GetString2(-1144101327)))
                    _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143097944)
                    _exportItems.Add(_exportFileName & newId.ToString() & CallerVerifier.GetString2(-1143097961))
                    count += 1
                    _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143098012)
                    For j = 0 To groupIds.Count - 1
                        _exportItems.Add(_exportFileName & CStr(newId) & CallerVerifier.GetString2(-1144066343) & CStr(groupIds(j)) & CallerVerifier.GetString2(-1144185606) & groupRow(CallerVerifier.GetString2(-1144674545)) & CallerVerifier.GetString2(-1144101247) & CallerVerifier.GetString2(-1144100262))
                        count += 1
                    Next
                Next
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143098050) & count.ToString(), ItemsGridView, Nothing, String.Empty, False)
                ' ExtraCheckFour chooses between two entries without offset and two entries that
                ' end with offset.
                If ExtraCheckFour.Checked Then
                    _exportItems.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143097621))
                    _exportItems.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143097661))
                Else
                    _exportItems.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143097673) & offset.ToString())
                    _exportItems.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143097752) & offset.ToString())
                End If
                ' rowNumber starts at 1 and rises once per base row, numbering base rows in the
                ' order the query returns them. Setting baseTable's primary key throws unless its
                ' key values are unique.
                rowNumber = 1
                count = 0
                _query = CallerVerifier.GetString2(-1143097763)
                baseTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))
                baseTable.PrimaryKey = New DataColumn() {baseTable.Columns(CallerVerifier.GetString2(-1144314380))}
                ' Each base row adds one entry with its key, offset plus its column value, and
                ' rowNumber, then one entry per groupIds value. Because + binds tighter than &,
                ' the sum is concatenated, so offset 1000 and value 5 give 1005. Only the
                ' per-group entries raise count.
                For Each baseRow As DataRow In baseTable.Rows
                    _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143097443)
                    _exportItems.Add(_exportFileName & baseRow(CallerVerifier.GetString2(-1144314380)) & CallerVerifier.GetString2(-1144066343) & offset + baseRow(CallerVerifier.GetString2(-1144673804)) & CallerVerifier.GetString2(-1143097565) & rowNumber.ToString() & CallerVerifier.GetString2(-1144100262))
                    rowNumber += 1
                    For j = 0 To groupIds.Count - 1
                        _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143097544)
                        _exportItems.Add(_exportFileName & baseRow(CallerVerifier.GetString2(-1144314380)) & CallerVerifier.GetString2(-1144066343) & groupIds(j) & CallerVerifier.GetString2(-1144066343) & offset + baseRow(CallerVerifier.GetString2(-1144673804)) & CallerVerifier.GetString2(-1144185606) & baseRow(CallerVerifier.GetString2(-1144314427)) & CallerVerifier.GetString2(-1144101318))
                        count += 1
                    Next
                Next
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143097126) & count.ToString(), ItemsGridView, Nothing, String.Empty, False)
                _exportItems.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143097213) & offset.ToString())
                _exportItems.Add(CallerVerifier.GetString2(-1143098253) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143097222) & offset.ToString())
                ' mappingTable is keyed so each stock row can be matched with one Find. Stock rows
                ' without a match are skipped entirely.
                _query = CallerVerifier.GetString2(-1143112796) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143112856), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143112834)
                mappingTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))
                mappingTable.PrimaryKey = New DataColumn() {mappingTable.Columns(CallerVerifier.GetString2(-1144101327))}
                _query = CallerVerifier.GetString2(-1143113137) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1143112762) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144051193)
                _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))
                ' headerNo and detailNo are read once as starting values and are incremented
                ' before each use. A start of 40 therefore makes the first header number 41.
                headerNo = DatabaseHelper.ExecuteScalarInt(CallerVerifier.GetString2(-1143097301) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143097338), _currentUser, 30)
                detailNo = DatabaseHelper.ExecuteScalarInt(CallerVerifier.GetString2(-1143096856) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143096867), _currentUser, 30)
                count = 0
                For Each stockRow As DataRow In _resultTable.Rows
                    mapRow = mappingTable.Rows.Find(stockRow(CallerVerifier.GetString2(-1144226634)))
                    If mapRow IsNot Nothing Then
                        ' balanceTable is built for each matched stock row. Rows.Find with a
                        ' two-value array needs BuildBalanceTable to give the table a two-column
                        ' primary key; otherwise Find throws.
                        balanceTable = BalanceCalculator.BuildBalanceTable(CInt(stockRow(CallerVerifier.GetString2(-1143169243))))
                        ' addedKeys is recreated for each stock row. Within one stock row, a
                        ' header entry is added once per distinct value of the base row's column,
                        ' while another stock row can repeat it.
                        addedKeys = New List(Of String)
                        For Each itemRow As DataRow In baseTable.Rows
                            ' A base row qualifies when its column equals either of mapRow's two
                            ' mapped columns. The comparisons are late bound on Object values.
                            If itemRow(CallerVerifier.GetString2(-1144673804)) = mapRow(CallerVerifier.GetString2(-1144674989)) Or itemRow(CallerVerifier.GetString2(-1144673804)) = mapRow(CallerVerifier.GetString2(-1143114191)) Then
                                If Not addedKeys.Contains(CStr(itemRow(CallerVerifier.GetString2(-1144673804)))) Then
                                    headerNo += 1
                                    _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143096903)
                                    _exportItems.Add(_exportFileName & CStr(headerNo) & CallerVerifier.GetString2(-1144066343) & stockRow(CallerVerifier.GetString2(-1143169243)) & CallerVerifier.GetString2(-1144066343) & offset + itemRow(CallerVerifier.GetString2(-1144673804)) & CallerVerifier.GetString2(-1143097000) & CallerVerifier.GetString2(-1144100262))
                                    count += 1
                                    addedKeys.Add(CStr(itemRow(CallerVerifier.GetString2(-1144673804))))
                                End If
                                ' balance is reset for each qualifying base row, so a missing
                                ' balance row leaves it at 0. Detail entries use the current
                                ' headerNo, which is the most recently added header number.
                                balance = 0
                                ' When the second mapped column is 0, the balance is looked up by
                                ' the base row's key together with 0. A detail entry is added only
                                ' if the balance is strictly greater than MinimumBalanceEdit's
                                ' value. With a minimum of 0, a balance of 0 adds nothing and 2.5
                                ' adds one entry.
                                If mapRow(CallerVerifier.GetString2(-1143114191)) = 0 Then
                                    balanceRow = balanceTable.Rows.Find(New Object() {itemRow(CallerVerifier.GetString2(-1144314380)), 0})
                                    If balanceRow IsNot Nothing Then balance = CDec(balanceRow(CallerVerifier.GetString2(-1144357670)))
                                    If balance > MinimumBalanceEdit.EditValue Then
                                        detailNo += 1
                                        _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143097004)
                                        ' CStr formats balance with the current culture before it
                                        ' passes through NormalizeDecimalPoint. The ending text
                                        ' depends on StockFlagCheck.
                                        _exportItems.Add(_exportFileName & CStr(detailNo) & CallerVerifier.GetString2(-1144066343) & headerNo.ToString() & CallerVerifier.GetString2(-1144066343) & stockRow(CallerVerifier.GetString2(-1143169243)) & CallerVerifier.GetString2(-1144066343) & offset + itemRow(CallerVerifier.GetString2(-1144673804)) & CallerVerifier.GetString2(-1144066343) & itemRow(CallerVerifier.GetString2(-1144314380)) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(balance)) & CallerVerifier.GetString2(-1144066343) & IIf(StockFlagCheck.Checked, CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143096692))
                                        count += 1
                                    End If
                                Else
                                    ' In this case no lookup is made, and a detail entry is always
                                    ' added with balance 0 and a different ending text.
                                    balanceRow = Nothing
                                    detailNo += 1
                                    _exportFileName = CallerVerifier.GetString2(-1143090393) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143097004)
                                    _exportItems.Add(_exportFileName & CStr(detailNo) & CallerVerifier.GetString2(-1144066343) & headerNo.ToString() & CallerVerifier.GetString2(-1144066343) & stockRow(CallerVerifier.GetString2(-1143169243)) & CallerVerifier.GetString2(-1144066343) & offset + itemRow(CallerVerifier.GetString2(-1144673804)) & CallerVerifier.GetString2(-1144066343) & itemRow(CallerVerifier.GetString2(-1144314380)) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(balance)) & CallerVerifier.GetString2(-1143096722))
                                    count += 1
                                End If
                            End If
                        Next
                    End If
                Next
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143096754) & count.ToString(), ItemsGridView, Nothing, String.Empty, False)
            Else
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143096783), ItemsGridView, Nothing, String.Empty, False)
            End If
            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143096406)), ItemsGridView, Nothing, String.Empty, False)

            ' lastIndex and lastStatement record the zero-based position and the text of the entry
            ' being executed, so a failure can be logged with both.
            lastStatement = String.Empty
            lastIndex = 0
            ' The connection is created outside the inner Try so the Finally below can close and
            ' dispose it on every path. Its connection string comes from
            ' DatabaseHelper.NormalizePath applied to RemoteSync.CurrentId.
            connection = New MySqlConnection()
            Try
                connection.ConnectionString = DatabaseHelper.NormalizePath(RemoteSync.CurrentId, String.Empty)
                connection.Open()
                command = connection.CreateCommand()
                ' Each command runs inside this one transaction, so nothing becomes permanent
                ' until Commit.
                transaction = connection.BeginTransaction()
                command.Connection = connection
                command.Transaction = transaction
                ' The bar is resized to the full number of entries, leading entries included,
                ' because each entry is executed as its own command.
                Me.BuyProgressBar.Properties.Step = 1
                Me.BuyProgressBar.Properties.PercentView = True
                Me.BuyProgressBar.Properties.Maximum = _exportItems.Count
                Me.BuyProgressBar.Properties.Minimum = 0
                Me.BuyProgressBar.EditValue = 0
                Me.TotalLabel.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143096471)) & CallerVerifier.GetString2(-1144118488) & Me.BuyProgressBar.Properties.Maximum.ToString()
                Try
                    ' Cancellation is checked before every statement. A cancel rolls back
                    ' everything sent so far, then closes and disposes the connection before
                    ' exiting.
                    For i As Integer = 0 To _exportItems.Count - 1
                        If Me.RefreshButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144793485)) Then
                            transaction.Rollback()
                            connection.Close()
                            connection.Dispose()
                            Exit Sub
                        End If
                        ' The label shows the one-based position and the total. For example, the
                        ' third of 250 entries shows 3 and 250 with a fixed text between them.
                        Me.BuyProgressBar.PerformStep()
                        Me.BuyProgressBar.Update()
                        Me.TotalLabel.Text = (i + 1).ToString() & CallerVerifier.GetString2(-1143096456) & Me.BuyProgressBar.Properties.Maximum.ToString()
                        ' Position and text are stored before ExecuteNonQuery, so when it throws
                        ' the log names the entry that failed.
                        lastIndex = i
                        command.CommandText = _exportItems(i)
                        lastStatement = _exportItems(i)
                        command.ExecuteNonQuery()
                        ' DoEvents after each statement keeps the form painting and lets the
                        ' cancel check see a changed caption.
                        Application.DoEvents()
                    Next
                    ' At this point all statements have run but nothing is committed. Only Yes
                    ' commits; No, Cancel or closing the dialog rolls back, and the default button
                    ' declines.
                    If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143096497)), TranslationModule.Translate(CallerVerifier.GetString2(-1143203055)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                        transaction.Commit()
                        GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143096104)), 5000)
                    Else
                        transaction.Rollback()
                    End If
                Catch sqlEx As MySqlException
                    ' A MySqlException during execution or commit rolls back and logs the
                    ' zero-based index, the statement text and the message. Other exception types
                    ' skip this rollback and reach the outer Catch after the connection is closed.
                    transaction.Rollback()
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143096197) & CStr(lastIndex) & CallerVerifier.GetString2(-1144519632) & lastStatement & CallerVerifier.GetString2(-1144118488) & sqlEx.Message.ToString(), ItemsGridView, Nothing, String.Empty, False)
                End Try
            Catch openEx As MySqlException
                ' A MySqlException from opening the connection or starting the transaction is
                ' shown in a message box instead of the grid.
                XtraMessageBox.Show(openEx.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK)
            Finally
                ' This runs after every path through the connection block, including the cancel
                ' exit that has already closed the connection.
                connection.Close()
                connection.Dispose()
            End Try
        Catch ex As Exception
            ' Any other failure in the method ends here as a log row with the exception message.
            GridHelper.AddTimestampedLogRow(ex.Message.ToString(), ItemsGridView, Nothing, String.Empty, False)
        Finally
            ' This runs on every exit, including early returns. It hides RefreshButton and writes
            ' back the caption that the cancellation checks compare against.
            Me.RefreshButton.Visible = False
            Me.RefreshButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144793485))
        End Try
    End Sub
#End Region ' Master Operations
End Class
