' Adds item rows to the grid from the search box and, depending on per-item flags, opens follow-up
' forms for the new row. It also copies rows in bulk from a filtered table, and saves or loads the
' grid and a header record as XML through a DataSet. Pressing Enter calls ProcessCurrentRow, which
' adds the row through ExportHelper.AddItemRow. It then reads three flags either from
' TableLoader.ProductTable or from a database query, and those flags decide which forms open. The
' export methods copy the grid's table and a header table built by BuildHeaderText into
' ExportDataSet and write it to a file. The import methods read such a file back, rebind the grid,
' restore ProcessingState.PrimaryRecord and delete the file.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class MainForm2
    Inherits XtraForm

#Region "Variabili"

    ''' <summary>
    ''' Set to True just before ExportHelper.AddItemRow and reset in the Finally of the same block,
    ''' so it is True only while a row is being added and its follow-up forms are opening.
    ''' </summary>
    Public IsProcessing As Boolean

    ''' <summary>
    ''' Passed to ExportHelper.AddItemRow on every row entry; nothing in this part of the class
    ''' assigns it.
    ''' </summary>
    Private SourceCode As String

    ''' <summary>
    ''' Scratch DataSet for one import or export call: each of those methods creates it, then
    ''' disposes it and sets it to Nothing in its Finally.
    ''' </summary>
    Private ExportDataSet As DataSet

    ''' <summary>
    ''' A nonzero value, together with the first-character check in ProcessCurrentRow, makes the
    ''' record editor open after each successful insert.
    ''' </summary>
    Public EditMode As Short

    ''' <summary>
    ''' When True, OpenRowEditor runs on the focused row before OpenRecordEditor in the post-insert
    ''' step.
    ''' </summary>
    Private EditAfterInsert As Boolean

    Private LastSearchText As String

    ''' <summary>
    ''' Read in ProcessCurrentRow's Finally, so the row summary is shown even when the add failed.
    ''' </summary>
    Public ShowSummaryOnFocus As Boolean

    ''' <summary>
    ''' Passed to AddItemRow, and also the gate that lets OpenRowEditor replace the row with the
    ''' picker form.
    ''' </summary>
    Private ShowPicker As Boolean

    Private PickerCount As Integer

#End Region

#Region "Righe"

    ''' <summary>
    ''' Adds a row for the text in SearchEdit, then chooses follow-up forms from the item's flags.
    ''' Every exit path, including the early Exit Subs, goes through the outer Finally, which clears
    ''' and refocuses the search box.
    ''' </summary>
    Public Sub ProcessCurrentRow()

        Try

            ' Blank or whitespace-only input does nothing except clear the box in the Finally.
            If SearchEdit.Text.Trim.Length = 0 Then

                Exit Sub

            End If

            ' When both the sentinel value and the first launcher code character match, a
            ' translated error is shown and no row is added.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144099316) Then

                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143023683)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)

                Exit Sub

            End If

            Dim AdEtichetta As Boolean = False

            Dim usePlus As Boolean = False

            ' VB's And/Or evaluate every operand. The flag is True only when all four parts hold:
            ' a city name or a busy launcher, totals shown, CountTotal above zero, and a
            ' selection.
            If (CityName.Length > 0 Or FormLauncher.IsBusy) And FormLauncher.ShowTotals And CountTotal > 0 And HasSelection Then

                AdEtichetta = True

            End If

            Try

                IsProcessing = True

                ' The follow-up logic runs only when AddItemRow returns True; on False the method
                ' goes straight to the Finally blocks.
                If ExportHelper.AddItemRow(ItemsGrid,
                        ItemsGridView,
                        SearchEdit.Text,
                        CityName,
                        GetStatusCaption(),
                        False,
                        True,
                        AdEtichetta,
                        ProcessingState.PrimaryRecord.StoreId,
                        ProcessingState.PrimaryRecord.RecordId,
                        CountTotal,
                        1,
                        IsFlagged,
                        CallerVerifier.GetString2(-1144315611),
                        ProcessingState.PrimaryRecord.MovementDate,
                        DefaultAmount2,
                        DefaultAmount3,
                        MinValue,
                        MaxValue,
                        ShowPicker,
                        PickerCount,
                        Filter,
                        0,
                        SourceCode,
                        ColorCode,
                        CByte(CountFinal),
                        0) Then

                    LastSearchText = SearchEdit.Text

                    ' These defaults apply when no flag row is found. Example: no product row
                    ' means useStart True and usePlus False, so only the tax-form branch below can
                    ' run.
                    Dim useStart As Boolean = True

                    Dim useMinus As Boolean = False

                    Try

                        If MainMenuHelper.IsLoggedIn Then

                            Dim objRow As DataRow

                            ' Rows.Find looks up the focused row's item value by primary key, so
                            ' ProductTable must have a primary key defined or Find throws.
                            objRow = TableLoader.ProductTable.Rows.Find(ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144315611))))

                            If Not objRow Is Nothing Then

                                useStart = CBool(objRow(CallerVerifier.GetString2(-1143018809)))
                                useMinus = CBool(objRow(CallerVerifier.GetString2(-1143018829)))
                                usePlus = CBool(objRow(CallerVerifier.GetString2(-1143018837)))

                            End If
                        Else

                            ' The ID is formatted with the invariant culture so that the query
                            ' text does not depend on the user's regional settings.
                            Dim itemId As Integer = CInt(ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144315611))))

                            ' The query text is stored in DataAccess.ControlTypeName and passed
                            ' from there as the command text to whichever reader runs below.
                            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144515327) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143018854), DataAccess.ConfigFileName) &
                                CallerVerifier.GetString2(-1143018912) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143018942), DataAccess.ConfigFileName) &
                                CallerVerifier.GetString2(-1143023854) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143018957), DataAccess.ConfigFileName) &
                                CallerVerifier.GetString2(-1143018982) & itemId.ToString(System.Globalization.CultureInfo.InvariantCulture) & CallerVerifier.GetString2(-1144100262)

                            ' IsDirty selects the SqlClient path; otherwise the OleDb connection
                            ' is used. Both paths read only the first row returned.
                            If DataAccess.IsDirty Then
                                Dim sqlReader As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                                Try
                                    If sqlReader.HasRows Then
                                        sqlReader.Read()
                                        ' The flags are assigned one by one. If a later CBool
                                        ' fails, for example on a DBNull, the earlier flags keep
                                        ' their new values and the rest keep their defaults.
                                        useMinus = CBool(sqlReader(CallerVerifier.GetString2(-1143018829)))
                                        useStart = CBool(sqlReader(CallerVerifier.GetString2(-1143018809)))
                                        usePlus = CBool(sqlReader(CallerVerifier.GetString2(-1143018837)))
                                    End If
                                Finally
                                    ' Close runs in the Finally, so the reader is released even
                                    ' when a conversion throws.
                                    sqlReader.Close()
                                    sqlReader = Nothing
                                End Try

                            Else
                                Dim oleReader As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                                Try
                                    If oleReader.HasRows Then
                                        oleReader.Read()
                                        useMinus = CBool(oleReader(CallerVerifier.GetString2(-1143018829)))
                                        useStart = CBool(oleReader(CallerVerifier.GetString2(-1143018809)))
                                        usePlus = CBool(oleReader(CallerVerifier.GetString2(-1143018837)))
                                    End If
                                Finally
                                    oleReader.Close()
                                    oleReader = Nothing
                                End Try

                            End If

                        End If

                    Catch ex As Exception
                        ' A lookup failure is only reported; processing continues with whatever
                        ' flag values were set by then.
                        GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
                    End Try

                    ' Decision table: with start and plus, a zero amount opens the amount editor
                    ' and any other amount opens the remove form. With start only, a zero amount
                    ' opens the tax form and other amounts open nothing. With plus only, the
                    ' remove form opens. Example: start True, plus True, amount 0 gives
                    ' OpenAmountEditForm.
                    If useStart And usePlus Then
                        Dim importo As Decimal = CDec(ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212110))))
                        If importo = Decimal.Zero Then
                            OpenAmountEditForm()

                        Else
                            OpenItemRemoveForm()

                        End If

                    ElseIf useStart Then
                        Dim importo As Decimal = CDec(ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212110))))
                        If importo = Decimal.Zero Then
                            OpenTaxForm()
                        End If
                    ElseIf usePlus Then
                        OpenItemRemoveForm()
                    End If

                    ' The minus flag is checked on its own, so ShowOrUpdateRecord can run in
                    ' addition to any form chosen above.
                    If useMinus Then
                        ShowOrUpdateRecord()
                    End If


                    If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144101506) And EditMode <> 0 Then

                        If EditAfterInsert Then
                            ' Passing -1 makes OpenRowEditor commit pending edits and work on the
                            ' focused row.
                            OpenRowEditor(-1)
                        End If

                        OpenRecordEditor()

                    End If


                End If

            Catch ex As Exception

                ' This catches failures in the add and in the follow-up forms, for example CDec on
                ' an empty amount cell. The Finally below still runs.
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

            Finally

                If ShowSummaryOnFocus Then

                    ShowRowSummary(ItemsGridView.FocusedRowHandle)

                End If

                IsProcessing = False

            End Try

        Catch ex As Exception

            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally
            SearchEdit.Text = String.Empty
            SearchEdit.Select()
        End Try

    End Sub

    ''' <summary>
    ''' Only Enter is handled; e.Handled is not set, so the key still reaches other handlers.
    ''' </summary>
    Private Sub HandleKeyDown2(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ProcessCurrentRow()
        End If
    End Sub

    ''' <summary>
    ''' A rowHandle of -1 or less means "the focused row". When ShowPicker is on, the row is removed
    ''' from the grid and an ItemPickerForm4 opens for its item ID.
    ''' </summary>
    Private Sub OpenRowEditor(ByVal rowHandle As Integer)

        Try

            If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144099316) Then

                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143023361)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)

                Exit Sub

            End If

            Dim objRow As DataRow = Nothing

            ' Pending edits are committed first so that the focused row's current values are in
            ' its DataRow before it is read.
            If rowHandle <= -1 Then

                ItemsGridView.CloseEditor()
                ItemsGridView.UpdateCurrentRow()

                rowHandle = ItemsGridView.FocusedRowHandle

                ' Negative handles, such as the new-item row, have no DataRow, so objRow stays
                ' Nothing.
                If rowHandle >= 0 Then

                    objRow = ItemsGridView.GetDataRow(rowHandle)

                End If

            Else
                objRow = ItemsGridView.GetDataRow(rowHandle)

            End If

            ' Nothing happens when the row has no item value.
            If Not AppHelper.IsNullOrEmptyValue(ItemsGridView.GetRowCellValue(rowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144315611)))) Then
                Dim rsv As Integer = CInt(ItemsGridView.GetRowCellValue(rowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144315611))))

                If ShowPicker Then
                    Dim prevPrenot1 As New ItemPickerForm4(rsv)

                    ' A row without a DataRow is dropped by cancelling the pending update.
                    ' Otherwise DataRow.Delete is called: a row still in the Added state is
                    ' removed outright, and any other row is marked Deleted.
                    If objRow Is Nothing Then

                        ItemsGridView.CancelUpdateCurrentRow()

                    Else

                        objRow.Delete()

                    End If

                    ' Owning the picker keeps it tied to this form, and Show is non-modal, so this
                    ' method returns while the picker stays open.
                    AddOwnedForm(prevPrenot1)
                    prevPrenot1.Show()
                End If
            End If

        Catch ex As Exception

            XtraMessageBox.Show(CallerVerifier.GetString2(-1143023496) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)

        End Try

    End Sub

    ''' <summary>
    ''' Appends one grid row per row of TabFiltrata, copying four fields into it, then recalculates
    ''' totals and the status text once at the end.
    ''' </summary>
    Public Sub AppendRows(ByVal TabFiltrata As DataTable)

        Try

            ' An empty table shows an error and returns before the loop, so totals are not
            ' recalculated.
            If TabFiltrata.Rows.Count = 0 Then

                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144310963)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)

                Exit Sub

            End If


            ' Inserimento

            For Each rowFil As DataRow In TabFiltrata.Rows

                Try

                    ' The previous row is committed before AddNewRow, so each source row ends up
                    ' in its own grid row.
                    ItemsGridView.CloseEditor()
                    ItemsGridView.UpdateCurrentRow()

                    ItemsGridView.AddNewRow()

                    ItemsGridView.FocusedColumn = ItemsGridView.Columns(CallerVerifier.GetString2(-1144315611))

                    ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144315611)), rowFil(CallerVerifier.GetString2(-1144212385)))

                    ItemsGridView.FocusedColumn = ItemsGridView.Columns(CallerVerifier.GetString2(-1144126548))

                    ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144126548)), rowFil(CallerVerifier.GetString2(-1144234618)))

                    ItemsGridView.FocusedColumn = ItemsGridView.Columns(CallerVerifier.GetString2(-1143016827))

                    ' The text is cut to at most 200 characters by AppHelper.TruncateWithWarning
                    ' before it is stored.
                    ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1143016827)), AppHelper.TruncateWithWarning(CStr(rowFil(CallerVerifier.GetString2(-1144310788))), 200, Nothing, String.Empty, Nothing, String.Empty, String.Empty))

                    ItemsGridView.FocusedColumn = ItemsGridView.Columns(CallerVerifier.GetString2(-1144397672))

                    ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144397672)), rowFil(CallerVerifier.GetString2(-1144310804)))


                    ' Only the newest row is left selected; after the loop the last appended row
                    ' is the selection.
                    ItemsGridView.ClearSelection()
                    ItemsGridView.SelectRow(ItemsGridView.FocusedRowHandle)


                    ItemsGrid.Select()

                Catch ex As Exception

                    ' A failure is reported for that source row only, and the loop moves on to the
                    ' next one.
                    XtraMessageBox.Show(CallerVerifier.GetString2(-1143023500) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)

                End Try

            Next

            ' Commits the last appended row, which no later loop pass commits, before totals are
            ' calculated.
            ItemsGridView.CloseEditor()
            ItemsGridView.UpdateCurrentRow()

            LoadTotals()

            UpdateStatusText2()


        Catch ex As Exception

            XtraMessageBox.Show(CallerVerifier.GetString2(-1143023552) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)

        End Try

    End Sub

    ''' <summary>
    ''' When the item column gets focus with a SearchLookUpEdit already active, the lookup's popup
    ''' columns are rebuilt, the first one is hidden and the popup is sized to fit. Any exception,
    ''' such as a Nothing FocusedColumn, is ignored.
    ''' </summary>
    Private Sub OnFocusedColumnChanged(sender As Object, e As EventArgs)

        Try

            ' Assigning Object to GridView without CType relies on implicit narrowing, which needs
            ' Option Strict Off.
            Dim objView As GridView = sender

            If objView.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144315611) Then

                ' The editor is often not open yet when focus moves, in which case this test is
                ' False and nothing changes.
                If TypeOf objView.ActiveEditor Is SearchLookUpEdit Then

                    Dim objSearchLookUp As SearchLookUpEdit = objView.ActiveEditor

                    objSearchLookUp.Properties.PopulateViewColumns()
                    objSearchLookUp.Properties.View.Columns(0).Visible = False

                    objSearchLookUp.Properties.BestFitMode = BestFitMode.BestFitResizePopup

                    objSearchLookUp.Properties.View.BestFitColumns()


                End If

            End If

        Catch

        End Try

    End Sub

#End Region

#Region "Metodi"

    ''' <summary>
    ''' Builds one text record from ProcessingState.PrimaryRecord's fields, joined by fixed
    ''' segments; the export methods pass it to DataAccess2.FillDataTable to create the header
    ''' table.
    ''' </summary>
    Public Function BuildHeaderText() As String

        Try

            Dim flagText As String

            ' With IsDirty set, the active state is written as one of two fixed strings. Otherwise
            ' CStr of the Boolean writes True or False.
            If DataAccess.IsDirty Then

                If ProcessingState.PrimaryRecord.IsActive Then
                    flagText = CallerVerifier.GetString2(-1144101506)
                Else
                    flagText = CallerVerifier.GetString2(-1144099316)
                End If

            Else
                flagText = CStr(ProcessingState.PrimaryRecord.IsActive)

            End If

            ' Text fields pass through EscapeQuotes, with Nothing turned into an empty string.
            ' Decimal fields pass through NormalizeDecimalPoint because CStr uses the current
            ' culture: a Discount of 12.5 under a comma-decimal culture is 12,5 before
            ' normalising.
            Return CallerVerifier.GetString2(-1144044582) & ProcessingState.PrimaryRecord.RecordId &
                CallerVerifier.GetString2(-1143023524) & ProcessingState.PrimaryRecord.StoreId &
                CallerVerifier.GetString2(-1143023557) & ProcessingState.PrimaryRecord.SectionId &
                CallerVerifier.GetString2(-1143023603) & ProcessingState.PrimaryRecord.DateText &
                CallerVerifier.GetString2(-1143023125) & ProcessingState.PrimaryRecord.CustomerId &
                CallerVerifier.GetString2(-1143023106) & ProcessingState.PrimaryRecord.AgentId &
                CallerVerifier.GetString2(-1143023144) & ProcessingState.PrimaryRecord.PaymentId &
                CallerVerifier.GetString2(-1143023197) & ProcessingState.PrimaryRecord.DocumentNumber &
                CallerVerifier.GetString2(-1143023184) & ProcessingState.PrimaryRecord.DocumentYear &
                CallerVerifier.GetString2(-1143023228) & ProcessingState.PrimaryRecord.Series &
                CallerVerifier.GetString2(-1143023249) & AppHelper.EscapeQuotes(If(ProcessingState.PrimaryRecord.Reference, String.Empty)) &
                CallerVerifier.GetString2(-1143023241) & AppHelper.EscapeQuotes(If(ProcessingState.PrimaryRecord.Notes, String.Empty)) &
                CallerVerifier.GetString2(-1143023265) & ProcessingState.PrimaryRecord.DateFromText &
                CallerVerifier.GetString2(-1143023321) & ProcessingState.PrimaryRecord.DateToText &
                CallerVerifier.GetString2(-1143023358) & ProcessingState.PrimaryRecord.ItemCount &
                CallerVerifier.GetString2(-1143022867) & ProcessingState.PrimaryRecord.LineCount &
                CallerVerifier.GetString2(-1143022859) & AppHelper.NormalizeDecimalPoint(CStr(ProcessingState.PrimaryRecord.Discount)) &
                CallerVerifier.GetString2(-1143022883) & AppHelper.NormalizeDecimalPoint(CStr(ProcessingState.PrimaryRecord.Surcharge)) &
                CallerVerifier.GetString2(-1143022942) & flagText &
                CallerVerifier.GetString2(-1143022921) & AppHelper.NormalizeDecimalPoint(CStr(ProcessingState.PrimaryRecord.Divisor)) &
                CallerVerifier.GetString2(-1143022945) & AppHelper.NormalizeDecimalPoint(CStr(ProcessingState.PrimaryRecord.Amount)) &
                CallerVerifier.GetString2(-1143023007) & AppHelper.NormalizeDecimalPoint(CStr(ProcessingState.PrimaryRecord.TaxAmount)) &
                CallerVerifier.GetString2(-1143023029) & AppHelper.NormalizeDecimalPoint(CStr(ProcessingState.PrimaryRecord.NetAmount)) &
                CallerVerifier.GetString2(-1143023023) & AppHelper.NormalizeDecimalPoint(CStr(ProcessingState.PrimaryRecord.TotalAmount)) &
                CallerVerifier.GetString2(-1143023065) & AppHelper.EscapeQuotes(If(ProcessingState.PrimaryRecord.Description, String.Empty)) &
                CallerVerifier.GetString2(-1143022646)

        Catch ex As Exception

            ' Any failure returns an empty string; the caller's FillDataTable then gets that empty
            ' text.
            Return String.Empty

        End Try

    End Function

    ''' <summary>
    ''' Writes the grid rows, a header row and a copy of TableLoader.ItemsTable to an XML file, and
    ''' returns the file name, or an empty string when the grid is empty or the export fails.
    ''' </summary>
    Public Function ExportReport() As String

        ' This return comes before the Try, so an empty grid neither creates the DataSet nor calls
        ' RefreshReport.
        If ItemsGridView.DataRowCount = 0 Then

            Return String.Empty

        End If

        Try

            ' DataSet

            ExportDataSet = New DataSet

            ' Datatable righe

            ItemTable = CType(ItemsGridView.DataSource, DataView).Table
            ' ItemTable is the grid's own table, so the rename and the per-row
            ' FillNullColumnsWithDefaults calls act on the live data, not on a copy.
            ItemTable.TableName = CallerVerifier.GetString2(-1144746991)

            For Each rig As DataRow In ItemTable.Rows

                DataAccess.FillNullColumnsWithDefaults(rig, False)

            Next

            ' Copies are added because a DataTable can belong to only one DataSet, and a copy
            ' keeps the exported snapshot separate from the live table.
            ExportDataSet.Tables.Add(ItemTable.Copy)

            HeaderTable = DataAccess2.FillDataTable(BuildHeaderText(), CallerVerifier.GetString2(-1144747002))

            ' Reading Rows.Item(0) throws if the header text produced no row, and that failure
            ' ends in the Catch below.
            DataAccess.FillNullColumnsWithDefaults(HeaderTable.Rows.Item(0), False)

            ExportDataSet.Tables.Add(HeaderTable.Copy)

            ' ImportFile later tries to restore TableLoader.ItemsTable from a table read out of
            ' the file.
            ExportDataSet.Tables.Add(TableLoader.ItemsTable.Copy)

            ' The name is built from the total multiplied by 100, rounded to 2 places with halves
            ' away from zero and formatted invariantly. Example: a total of 12.345 becomes 1234.5
            ' before formatting.
            Dim datr As String = ProcessingState.BuildDocumentName(Math.Round(ProcessingState.PrimaryRecord.TotalAmount * 100, 2, MidpointRounding.AwayFromZero).ToString(CallerVerifier.GetString2(-1144227077), System.Globalization.CultureInfo.InvariantCulture))

            AppHelper.SaveDataSetAsXml(ExportDataSet, datr, False)

            Return datr

        Catch ex As Exception

            XtraMessageBox.Show(CallerVerifier.GetString2(-1143022658) & ex.Message.ToString, CallerVerifier.GetString2(-1144101147))

            Return String.Empty

        Finally

            ' The DataSet is released and the report refreshed on both success and failure.
            ExportDataSet.Dispose()
            ExportDataSet = Nothing

            RefreshReport()

        End Try

    End Function

    ''' <summary>
    ''' Loads a file written by the export: restores the header into PrimaryRecord, binds the grid
    ''' to the file's row table, blanks zero values in three columns, tries to restore
    ''' TableLoader.ItemsTable, and then deletes the file.
    ''' </summary>
    Public Sub ImportFile(ByVal fileName As String)

        Try

            ' A missing file still runs the Finally, where ExportDataSet may be Nothing; the IsNot
            ' Nothing check there covers that case.
            If Not IO.File.Exists(fileName) Then

                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143022710)), fileName), CallerVerifier.GetString2(-1144101147))

                Exit Sub

            End If

            ExportDataSet = New DataSet

            ' ReadSchema applies the schema written into the file, so column types come back as
            ' they were saved rather than as plain strings.
            ExportDataSet.ReadXml(fileName, XmlReadMode.ReadSchema)

            ProcessingState.ReadRecord(ExportDataSet.Tables(CallerVerifier.GetString2(-1144747002)), ProcessingState.PrimaryRecord, String.Empty)

            ' The grid is bound to a table from the loaded DataSet, and it is that table the three
            ' ClearZeroCellValues calls then work on.
            ItemsGrid.DataSource = ExportDataSet.Tables(CallerVerifier.GetString2(-1144746991))

            GridHelper.ClearZeroCellValues(ItemsGridView, CallerVerifier.GetString2(-1144747068))
            GridHelper.ClearZeroCellValues(ItemsGridView, CallerVerifier.GetString2(-1144127086))
            GridHelper.ClearZeroCellValues(ItemsGridView, CallerVerifier.GetString2(-1144345480))

            Try

                ' Failures here are ignored, so a file without this table still loads its header
                ' and rows.
                TableLoader.ItemsTable = ExportDataSet.Tables(CallerVerifier.GetString2(-1143022735))

            Catch

            End Try

            ' The file is deleted only after everything above succeeded; on any exception it stays
            ' on disk.
            AppHost.FileSystemHelper.FileSystem.DeleteFile(fileName)

        Catch ex As Exception

            XtraMessageBox.Show(CallerVerifier.GetString2(-1143022760) & ex.Message.ToString, CallerVerifier.GetString2(-1144101147))

        Finally

            ' Totals are recalculated on every path, including a missing file and a failed load.
            LoadTotals()

            If ExportDataSet IsNot Nothing Then
                ExportDataSet.Dispose()
            End If
            ExportDataSet = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' Same load as ImportFile, with three differences: the file name is passed to ReadRecord,
    ''' TableLoader.ItemsTable is not restored, and the status text is refreshed in the Finally.
    ''' </summary>
    Public Sub ImportFileWithSource(ByVal fileName As String)

        Try

            If Not IO.File.Exists(fileName) Then

                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143022710)), fileName), CallerVerifier.GetString2(-1144101147))

                Exit Sub

            End If

            ExportDataSet = New DataSet

            ExportDataSet.ReadXml(fileName, XmlReadMode.ReadSchema)

            ProcessingState.ReadRecord(ExportDataSet.Tables(CallerVerifier.GetString2(-1144747002)), ProcessingState.PrimaryRecord, fileName)

            ItemsGrid.DataSource = ExportDataSet.Tables(CallerVerifier.GetString2(-1144746991))

            GridHelper.ClearZeroCellValues(ItemsGridView, CallerVerifier.GetString2(-1144747068))
            GridHelper.ClearZeroCellValues(ItemsGridView, CallerVerifier.GetString2(-1144127086))
            GridHelper.ClearZeroCellValues(ItemsGridView, CallerVerifier.GetString2(-1144345480))

            ' As in ImportFile, the file is deleted only after a fully successful load.
            AppHost.FileSystemHelper.FileSystem.DeleteFile(fileName)

        Catch ex As Exception

            XtraMessageBox.Show(CallerVerifier.GetString2(-1143022764) & ex.Message.ToString, CallerVerifier.GetString2(-1144101147))

        Finally

            LoadTotals()

            UpdateStatusText2()

            If ExportDataSet IsNot Nothing Then
                ExportDataSet.Dispose()
            End If
            ExportDataSet = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' Saves the grid rows and the header like ExportReport but without the item table, stores
    ''' CountRounded in the exported header row, and names the file from the plain rounded total.
    ''' </summary>
    Public Sub ExportRevisioned()

        ' Returning before the Try means an empty grid writes nothing and skips RefreshReport.
        If ItemsGridView.DataRowCount = 0 Then

            Exit Sub

        End If

        Try

            ExportDataSet = New DataSet

            ItemTable = CType(ItemsGridView.DataSource, DataView).Table
            ItemTable.TableName = CallerVerifier.GetString2(-1144746991)

            For Each rig As DataRow In ItemTable.Rows

                DataAccess.FillNullColumnsWithDefaults(rig, False)

            Next

            ExportDataSet.Tables.Add(ItemTable.Copy)

            HeaderTable = DataAccess2.FillDataTable(BuildHeaderText(), CallerVerifier.GetString2(-1144747002))

            DataAccess.FillNullColumnsWithDefaults(HeaderTable.Rows.Item(0), False)

            ExportDataSet.Tables.Add(HeaderTable.Copy)

            ' Only the header copy inside ExportDataSet gets CountRounded; the HeaderTable field
            ' keeps the value built from BuildHeaderText.
            ExportDataSet.Tables(CallerVerifier.GetString2(-1144747002)).Rows(0).BeginEdit()
            ExportDataSet.Tables(CallerVerifier.GetString2(-1144747002)).Rows(0)(CallerVerifier.GetString2(-1144118778)) = CountRounded
            ExportDataSet.Tables(CallerVerifier.GetString2(-1144747002)).Rows(0).EndEdit()

            ' The total is rounded to 2 places with halves away from zero, and ToString uses the
            ' current culture before a fixed substring is removed. Example: 12.345 rounds to 12.35
            ' before conversion.
            AppHelper.SaveDataSetAsXml(ExportDataSet, ProcessingState.BuildReceiptName(Math.Round(ProcessingState.PrimaryRecord.TotalAmount, 2, MidpointRounding.AwayFromZero).ToString.Replace(CallerVerifier.GetString2(-1144066343), String.Empty)), False)

        Catch ex As Exception

            XtraMessageBox.Show(CallerVerifier.GetString2(-1143022816) & ex.Message.ToString, CallerVerifier.GetString2(-1144101147))

        Finally

            ' As in ExportReport, the DataSet is released and the report refreshed whether or not
            ' the save worked.
            ExportDataSet.Dispose()
            ExportDataSet = Nothing

            RefreshReport()

        End Try

    End Sub

#End Region

End Class
