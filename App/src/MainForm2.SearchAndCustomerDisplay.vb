' Loads a saved document file into the item grid and the shared primary record, and writes it back
' as an XML DataSet whose header row comes from the query text BuildReportText builds. It also
' looks up a customer from the title box, mirrors the focused item row into one of two secondary
' forms, colors status cells, and writes two-line messages to a serial pole display. LoadDataFile
' and ExportData share DataFileSet. Each creates it, uses it, then disposes it and sets it to
' Nothing in Finally, so the field holds data only during one call. The display writers use
' CustomerDisplay, which OpenDisplayPort creates. Each writer has an empty Catch, so a missing or
' failed port leaves the form running without output.
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class MainForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Holds the path LoadDataFile last opened, after renaming. ExportData saves back to it for
    ''' existing documents and returns True without writing when it is empty.
    ''' </summary>
    Public CurrentFilePath As String
    ''' <summary>
    ''' When True, ColorRowCells leaves every cell with its default appearance.
    ''' </summary>
    Public SkipRowStyling As Boolean
    ''' <summary>
    ''' ShowTotalLine puts this text on the first display line, and ProcessSearchInput appends it to
    ''' its success alert.
    ''' </summary>
    Private DisplayTitle As String
    Private IdleText As String
    ''' <summary>
    ''' Scratch DataSet for one load or export. Both methods dispose it and reset it in Finally, so
    ''' between calls it is Nothing.
    ''' </summary>
    Private DataFileSet As DataSet
    ''' <summary>
    ''' An empty value makes OpenDisplayPort turn the display off and warn instead of opening a
    ''' port.
    ''' </summary>
    Private DisplayPortName As String
    ''' <summary>
    ''' Cleared whenever the port cannot be opened. ProcessSearchInput checks it before blanking the
    ''' display.
    ''' </summary>
    Public DisplayEnabled As Boolean

    ''' <summary>
    ''' A missing file shows a message and exits. The Exit Sub still runs Finally, so SourceNumber,
    ''' totals and status text are refreshed after a missing file, a read error or a successful load
    ''' alike.
    ''' </summary>
    Public Sub LoadDataFile(ByVal filePath As String, ByVal sourceText As String)
        Try
            If Not File.Exists(filePath) Then
                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143022710)), filePath), CallerVerifier.GetString2(-1144101147))
                Exit Sub
            End If
            ' The name RenameAndGetName returns is the one that is stored and read, so a later
            ' ExportData saves to that name rather than the one passed in.
            filePath = ProcessingState.RenameAndGetName(filePath, True)
            CurrentFilePath = filePath
            DataFileSet = New DataSet()
            ' ReadSchema takes column types from the schema written inside the file, so numeric
            ' columns come back typed instead of as plain strings.
            DataFileSet.ReadXml(filePath, XmlReadMode.ReadSchema)
            ' The header table is copied into PrimaryRecord before the grid is bound. The same
            ' table name is what ExportData gives its header table.
            ProcessingState.ReadRecord(DataFileSet.Tables(CallerVerifier.GetString2(-1144747002)), ProcessingState.PrimaryRecord, filePath)
            Busy = False
            ' DataTableCollection returns Nothing for an unknown name. A file without an items
            ' table therefore falls back to LoadReportData instead of binding the grid.
            If DataFileSet.Tables(CallerVerifier.GetString2(-1144746991)) Is Nothing Then
                LoadReportData()
            Else
                ItemsGrid.DataSource = DataFileSet.Tables(CallerVerifier.GetString2(-1144746991))
                ' These calls come after binding because they work through ItemsGridView, which
                ' only shows the file's rows once DataSource is set.
                GridHelper.ClearZeroCellValues(ItemsGridView, CallerVerifier.GetString2(-1144747068))
                GridHelper.ClearZeroCellValues(ItemsGridView, CallerVerifier.GetString2(-1144127086))
                GridHelper.ClearZeroCellValues(ItemsGridView, CallerVerifier.GetString2(-1144345480))
            End If
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143022788) + ex.Message.ToString, CallerVerifier.GetString2(-1144101147))
        Finally
            ' CInt needs a numeric sourceText; for example "12" sets SourceNumber to 12.
            ProcessingState.PrimaryRecord.SourceNumber = CInt(sourceText)
            LoadTotals()
            UpdateStatusText2()
            If DataFileSet IsNot Nothing Then DataFileSet.Dispose()
            DataFileSet = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Returns True after a save, and also when there is nowhere to save or the file exists and
    ''' overwrite is False. Returns False only after an exception, once the error box is shown.
    ''' </summary>
    Public Function ExportData(ByVal recordId As Integer, ByVal overwrite As Boolean, ByVal isNew As Boolean) As Boolean
        Try
            ' Runs before the header text is built, so whatever it changes in the record is
            ' reflected in the header row.
            If isNew = True Then PrepareNewRecord()
            DataFileSet = New DataSet()
            If Not ItemsGridView.DataSource Is Nothing Then
                ' The view's data source is cast to DataView. Any other source type throws, which
                ' is caught and ends with False.
                ItemTable = DirectCast(ItemsGridView.DataSource, DataView).Table
                For Each row As DataRow In ItemTable.Rows
                    DataAccess.FillNullColumnsWithDefaults(row, False)
                Next
                ' Renames the grid's own table to the name LoadDataFile looks up, so a saved file
                ' reloads into the grid rather than falling back to LoadReportData.
                ItemTable.TableName = CallerVerifier.GetString2(-1144746991)
                ' Clears the live ItemTable, not just the copy, so for a new document the grid
                ' bound to it is emptied too.
                If isNew = True Then ItemTable.Clear()
                ' Adds a copy because a DataTable can belong to only one DataSet, and disposing
                ' DataFileSet must not touch the grid's table.
                DataFileSet.Tables.Add(ItemTable.Copy)
            End If
            ' The table is filled by running BuildReportText's text, under the same table name
            ' LoadDataFile passes to ReadRecord.
            HeaderTable = DataAccess2.FillDataTable(BuildReportText(recordId, isNew), CallerVerifier.GetString2(-1144747002))
            ' Only existing documents pass the header through WriteRecord. This happens before
            ' nulls are defaulted and the copy is taken, so its changes reach the file.
            If isNew = False Then ProcessingState.WriteRecord(HeaderTable, ProcessingState.PrimaryRecord)
            ' Needs at least one header row; an empty result throws and the method returns False.
            DataAccess.FillNullColumnsWithDefaults(HeaderTable.Rows(0), False)
            DataFileSet.Tables.Add(HeaderTable.Copy)
            Dim targetPath As String
            If isNew = True Then
                ' New documents get a name built from recordId and the fixed number 1 instead of
                ' the loaded path.
                targetPath = ProcessingState.BuildStatementName(recordId, CallerVerifier.GetString2(-1144099316), 1)
            Else
                If CurrentFilePath.Length = 0 Then Return True
                targetPath = CurrentFilePath
            End If
            ' If the file exists and overwrite is False, nothing is written, but SaveRowTotals
            ' still runs and the method returns True.
            If File.Exists(targetPath) Then
                If overwrite = True Then
                    ' Deletes the old file first so the save starts from a fresh file, then passes
                    ' the saved name back through RenameAndGetName, this time with False.
                    My.Computer.FileSystem.DeleteFile(targetPath)
                    targetPath = ImportService.SaveDataSetXml(DataFileSet, targetPath)
                    targetPath = ProcessingState.RenameAndGetName(targetPath, False)
                End If
            Else
                targetPath = ImportService.SaveDataSetXml(DataFileSet, targetPath)
            End If
            ' Looked up by name, so it receives Nothing when the grid had no data source and no
            ' items table was added.
            ImportService.SaveRowTotals(DataFileSet.Tables(CallerVerifier.GetString2(-1144746991)), ProcessingState.PrimaryRecord.SourceNumber)
            Return True
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143022840) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            If DataFileSet IsNot Nothing Then DataFileSet.Dispose()
            DataFileSet = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Joins PrimaryRecord's header values between fixed text fragments. Text fields pass through
    ''' EscapeQuotes and decimals through NormalizeDecimalPoint. Any exception yields an empty
    ''' string, which makes the header fill in ExportData fail.
    ''' </summary>
    Public Function BuildReportText(ByVal recordId As Integer, ByVal isNew As Boolean) As String
        Try
            If isNew Then
                ' CachedText is a shared field and is overwritten here. Only new documents run
                ' this scalar lookup and link its result to recordId.
                CachedText = CallerVerifier.GetString2(-1143022844) & recordId & CallerVerifier.GetString2(-1144100262)
                Dim accountId As Integer = DataAccess2.ExecuteScalarInt(CachedText)
                ImportService.SetAccountLink(recordId, accountId)
            End If
            Dim customerId As Integer, customerName As String = String.Empty
            ' customerId is filled ByRef and goes into its own slot, separate from
            ' PrimaryRecord.CustomerId, which is also included.
            ImportService.FindCustomerForAccount(recordId, customerId, customerName)
            Dim dateText As String
            If DataAccess.IsDirty Then dateText = ProcessingState.PrimaryRecord.DateText Else dateText = ProcessingState.PrimaryRecord.DateText
            ' One slot always receives the literal 1, whatever the record holds.
            Return CallerVerifier.GetString2(-1144044582) & ProcessingState.PrimaryRecord.CompanyId & CallerVerifier.GetString2(-1143023524) & ProcessingState.PrimaryRecord.CustomerId & CallerVerifier.GetString2(-1143023557) & ProcessingState.PrimaryRecord.WarehouseId & CallerVerifier.GetString2(-1143023603) & AppHelper.EscapeQuotes(ProcessingState.PrimaryRecord.DocumentType) & CallerVerifier.GetString2(-1143023125) & ProcessingState.PrimaryRecord.SeriesId & CallerVerifier.GetString2(-1143023106) & customerId & CallerVerifier.GetString2(-1143023144) & ProcessingState.PrimaryRecord.PaymentTypeId & CallerVerifier.GetString2(-1143023197) & recordId.ToString & CallerVerifier.GetString2(-1143023184) & ProcessingState.PrimaryRecord.UserId & CallerVerifier.GetString2(-1143023228) & AppHelper.EscapeQuotes(ProcessingState.PrimaryRecord.DocumentDate) & CallerVerifier.GetString2(-1143023249) & AppHelper.EscapeQuotes(ProcessingState.PrimaryRecord.DueDate) & CallerVerifier.GetString2(-1143022393) & AppHelper.EscapeQuotes(ProcessingState.PrimaryRecord.Remark) & CallerVerifier.GetString2(-1143023265) & AppHelper.EscapeQuotes(ProcessingState.PrimaryRecord.CustomerName) & CallerVerifier.GetString2(-1143023321) & AppHelper.EscapeQuotes(ProcessingState.PrimaryRecord.Address) & CallerVerifier.GetString2(-1143023358) & ProcessingState.PrimaryRecord.CityId & CallerVerifier.GetString2(-1143022867) & ProcessingState.PrimaryRecord.CurrencyId & CallerVerifier.GetString2(-1143022859) & AppHelper.NormalizeDecimalPoint(ProcessingState.PrimaryRecord.ExchangeRate) & CallerVerifier.GetString2(-1143022418) & AppHelper.NormalizeDecimalPoint(ProcessingState.PrimaryRecord.Discount) & CallerVerifier.GetString2(-1143022409) & 1 & CallerVerifier.GetString2(-1143022921) & AppHelper.NormalizeDecimalPoint(ProcessingState.PrimaryRecord.Divisor) & CallerVerifier.GetString2(-1143022440) & AppHelper.NormalizeDecimalPoint(ProcessingState.PrimaryRecord.Amount) & CallerVerifier.GetString2(-1143022490) & AppHelper.NormalizeDecimalPoint(ProcessingState.PrimaryRecord.NetAmount) & CallerVerifier.GetString2(-1143022516) & AppHelper.NormalizeDecimalPoint(ProcessingState.PrimaryRecord.TaxAmount) & CallerVerifier.GetString2(-1143022546) & AppHelper.NormalizeDecimalPoint(ProcessingState.PrimaryRecord.TotalAmount) & CallerVerifier.GetString2(-1143022544) & AppHelper.EscapeQuotes(ProcessingState.PrimaryRecord.Description) & CallerVerifier.GetString2(-1143022646)
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Copies the name editor's value into the code editor, then pushes it to whichever secondary
    ''' form is open.
    ''' </summary>
    Private Sub SyncEditValue(ByVal sender As Object, ByVal e As EventArgs)
        CodeEdit.EditValue = NameEdit.EditValue
        RefreshDetailPanel()
    End Sub

    Private Sub CopyGridData(ByVal sourceView As GridView, ByVal targetView As GridView)
        Try
            ' Reads the object assigned to the control, such as the DataTable LoadDataFile binds,
            ' not the view's DataView. A source that is not a DataTable fails here and shows a 10
            ' second alert.
            Dim sourceTable As DataTable = sourceView.GridControl.DataSource
            AppHelper.BindGridToTable(targetView, sourceTable, String.Empty)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143022125) + ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub RefreshDetailPanel()
        Try
            ' Tag 1 fills the about form, including a picture. Tag 2 copies the whole grid into
            ' the info dialog. Any other tag changes nothing.
            If ProcessingState.CurrentForm Is Nothing Then Exit Sub
            If ProcessingState.CurrentForm.Tag = 1 Then
                ServiceRegistry.GetAboutForm.CodeEdit.EditValue = CodeEdit.EditValue
                ServiceRegistry.GetAboutForm.TotalEdit.EditValue = PathEdit.EditValue
                ServiceRegistry.GetAboutForm.InfoEdit.Text = FilterEdit.Text
                ' Detaches the old image before disposing it, so the picture control never paints
                ' a disposed image and the file Image.FromFile locked is released before another
                ' load.
                If LogMessage.Length = 0 AndAlso ServiceRegistry.GetAboutForm.ItemPicture.Image IsNot Nothing Then
                    Dim previousImage As System.Drawing.Image = ServiceRegistry.GetAboutForm.ItemPicture.Image
                    ServiceRegistry.GetAboutForm.ItemPicture.Image = Nothing
                    previousImage.Dispose()
                End If
                Dim picturePath As String
                ' When the focused row has no key value, the method stops here, after any picture
                ' clearing, and the labels keep their previous values.
                If AppHelper.IsNullOrEmptyValue(ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144315611)))) = True Then Exit Sub
                ServiceRegistry.GetAboutForm.ItemNameLabel.Text = ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144123753)))
                ServiceRegistry.GetAboutForm.QuantityEdit.EditValue = ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144126548)))
                ServiceRegistry.GetAboutForm.PriceEdit.EditValue = ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212110)))
                ServiceRegistry.GetAboutForm.AmountEdit.EditValue = ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144113078)))
                picturePath = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1143022168) & ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144315611))))
                ' While LogMessage is non-empty, the picture is neither cleared above nor reloaded
                ' here.
                If LogMessage.Length = 0 Then
                    If File.Exists(picturePath) Then
                        ServiceRegistry.GetAboutForm.ItemPicture.Image = System.Drawing.Image.FromFile(picturePath)
                    Else
                        ServiceRegistry.GetAboutForm.ItemPicture.Image = Nothing
                    End If
                End If
            ElseIf ProcessingState.CurrentForm.Tag = 2 Then
                ServiceRegistry.GetInfoDialog.CodeEdit.EditValue = CodeEdit.EditValue
                ServiceRegistry.GetInfoDialog.TotalEdit.EditValue = PathEdit.EditValue
                ServiceRegistry.GetInfoDialog.InfoEdit.Text = FilterEdit.Text
                CopyGridData(ItemsGridView, ServiceRegistry.GetInfoDialog.ItemsView)
                Dim column As GridColumn
                For Each column In ServiceRegistry.GetInfoDialog.ItemsView.Columns
                    ' Only columns listed in ItemNames are shown. They take width, caption, format
                    ' and alignment from the main grid, and a listed column the main grid lacks
                    ' throws and is reported by the alert.
                    If ItemNames.Contains(column.FieldName) Then
                        column.Visible = True
                        column.Width = ItemsGridView.Columns(column.FieldName).Width
                        column.Caption = ItemsGridView.Columns(column.FieldName).Caption
                        column.DisplayFormat.FormatType = ItemsGridView.Columns(column.FieldName).DisplayFormat.FormatType
                        column.DisplayFormat.FormatString = ItemsGridView.Columns(column.FieldName).DisplayFormat.FormatString
                        column.AppearanceCell.TextOptions.HAlignment = ItemsGridView.Columns(column.FieldName).AppearanceCell.TextOptions.HAlignment
                    Else
                        column.Visible = False
                    End If
                Next
                ' Uses the main grid's focused handle, relying on the dialog showing the same
                ' table in the same row order.
                ServiceRegistry.GetInfoDialog.ItemsView.MakeRowVisible(ItemsGridView.FocusedRowHandle)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143022189) + ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OnRefreshClick(ByVal sender As Object, ByVal e As EventArgs)
        RefreshDetailPanel()
    End Sub

    Private Sub FocusDisplayControl(sender As Object, e As EventArgs) Handles Me.Activated
        Try
            ' Each time the form is activated, focus returns to the search editor. Errors are
            ' ignored.
            SearchEdit.Select()
        Catch

        End Try
    End Sub

    Private Sub ColorRowCells(sender As Object, e As RowCellStyleEventArgs)
        Try
            If SkipRowStyling Then Exit Sub
            ' Only the status column is styled. The tests run in order and the first match wins,
            ' so a status containing both the first and second words turns blue.
            If e.Column.FieldName = CallerVerifier.GetString2(-1144123118) Then
                Dim view As GridView = DirectCast(sender, GridView)
                Dim statusText As String = view.GetRowCellDisplayText(e.RowHandle, view.Columns(CallerVerifier.GetString2(-1144123118)))
                If statusText.Contains(TranslationModule.Translate(CallerVerifier.GetString2(-1144236259))) Then
                    e.Appearance.BackColor = Color.DeepSkyBlue
                    e.Appearance.BackColor2 = Color.LightCyan
                ElseIf statusText.Contains(TranslationModule.Translate(CallerVerifier.GetString2(-1143022228))) Then
                    e.Appearance.BackColor = Color.DarkOrange
                    e.Appearance.BackColor2 = Color.LightYellow
                ElseIf statusText.StartsWith(TranslationModule.Translate(CallerVerifier.GetString2(-1143022219))) Then
                    e.Appearance.BackColor = Color.LightSeaGreen
                    e.Appearance.BackColor2 = Color.Lime
                ElseIf statusText.Contains(TranslationModule.Translate(CallerVerifier.GetString2(-1144230570))) Then
                    e.Appearance.BackColor = Color.DeepPink
                    e.Appearance.BackColor2 = Color.LightCoral
                End If
            End If
        Catch
        End Try
    End Sub

    Public Sub ProcessSearchInput()
        Try
            ' Empty or whitespace-only input does nothing.
            If TitleEdit.Text.Trim.Length = 0 Then Exit Sub
            Dim query As String = CallerVerifier.GetString2(-1143022246) + AppHelper.EscapeQuotes(TitleEdit.Text) + CallerVerifier.GetString2(-1144101318)
            Dim recordId As Integer = DataAccess2.ExecuteScalarInt(query)
            ' A first-query result of 0 means no match. The pole display is blanked only if it is
            ' enabled.
            If recordId = 0 Then
                If DisplayEnabled Then ClearDisplayLines()
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143022310)) + TitleEdit.Text, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' A second query checks that the resolved id exists in the qualified table before the
            ' record is switched.
            query = CallerVerifier.GetString2(-1144044582) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143021867), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1143021914) + recordId.ToString + CallerVerifier.GetString2(-1144100262)
            Dim found As Boolean = DataAccess2.ExecuteScalarBool(query)
            If Not found Then
                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143021925)), TitleEdit.Text), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ' On success the record switches, a 5 second alert shows, and the title box is
                ' cleared so the next Enter starts fresh.
                ProcessingState.PrimaryRecord.CustomerId = recordId
                LoadRecordDetails(ProcessingState.PrimaryRecord.CustomerId, True, False)
                GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143022022)) + CallerVerifier.GetString2(-1144118488) + DisplayTitle, 5000)
                UpdateStatusText2()
                TitleEdit.Text = String.Empty
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OnSearchKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ProcessSearchInput()
        End If
    End Sub

    ''' <summary>
    ''' Follows the same path as a successful search but skips both lookups. Its alert appears only
    ''' when the matching option is enabled and lasts 3 seconds.
    ''' </summary>
    Public Sub SelectRecord(ByVal recordId As Integer)
        Try
            ProcessingState.PrimaryRecord.CustomerId = recordId
            LoadRecordDetails(ProcessingState.PrimaryRecord.CustomerId, True, False)
            GridHelper.ShowAlertIfOptionEnabled(TranslationModule.Translate(CallerVerifier.GetString2(-1143022063)), 3000)
            UpdateStatusText2()
            TitleEdit.Text = String.Empty
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143013445) + ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OnResetClick(ByVal sender As Object, ByVal e As EventArgs)
        OpenSelectedRecord()
    End Sub

    Private Sub OnDeleteKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Delete Then
            OnRowClicked()
        End If
    End Sub

    Private Sub OnSearchEnter(sender As Object, e As EventArgs)
        OpenSubForm(Nothing, Nothing)
    End Sub

    Private Sub ApplyToFirstEditor(sender As Object, e As EventArgs)
        Try
            ' Passes the editor, its current text and the index 1. Any error is swallowed.
            OpenTextEditor(TitleEdit, TitleEdit.Text, 1, False)
        Catch

        End Try
    End Sub

    Private Sub ApplyToSecondEditor(sender As Object, e As EventArgs)
        Try
            ' Same as the first editor, but with the search editor and index 2.
            OpenTextEditor(SearchEdit, SearchEdit.Text, 2, False)
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Creates a new display object on every call. An empty port name, or any failure while
    ''' opening, leaves DisplayEnabled False so later code can skip the display.
    ''' </summary>
    Private Sub OpenDisplayPort()
        Try
            If DisplayPortName.Length > 0 Then
                CustomerDisplay = New AlnoLin.IO.PoleDisplay(AlnoLin.IO.PoleDisplays.ttrs220)
                CustomerDisplay.SerialPort.PortName = DisplayPortName
                CustomerDisplay.OpenSerialPort()
            Else
                DisplayEnabled = False
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143021614)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143037699) + ex.Message.ToString, 10000)
            DisplayEnabled = False
        End Try
    End Sub

    Private Sub ShowWelcomeMessage()
        Try
            ' Both lines start at column 1 and pass through FixedWidthUpper so every write covers
            ' the whole line.
            CustomerDisplay.Write(1, 1, AppHelper.FixedWidthUpper(TranslationModule.Translate(CallerVerifier.GetString2(-1143037751))))
            CustomerDisplay.Write(2, 1, AppHelper.FixedWidthUpper(TranslationModule.Translate(CallerVerifier.GetString2(-1143037790))))
        Catch

        End Try
    End Sub

    Private Sub ShowTotalLine()
        Try
            Dim headerText As String = DisplayTitle
            CustomerDisplay.Write(1, 1, AppHelper.FixedWidthUpper(headerText))
            Dim suffix As String = CallerVerifier.GetString2(-1143037821)
            ' Falls back to a translated currency word when no symbol is set.
            If CurrencySymbol.Length > 0 Then
                suffix += CurrencySymbol
            Else
                suffix += TranslationModule.Translate(CallerVerifier.GetString2(-1143037796))
            End If
            ' Rounds to two places and swaps a comma for a dot. For example, 7.456 becomes "7,46"
            ' in a comma culture and then "7.46".
            Dim totalText As String = CallerVerifier.GetString2(-1143037825) + Math.Round(PathEdit.EditValue, 2).ToString.Replace(","c, "."c) + suffix
            CustomerDisplay.Write(2, 1, AppHelper.FixedWidthUpper(totalText))
        Catch

        End Try
    End Sub

    Private Sub ClearDisplayLines()
        Try
            CustomerDisplay.Write(1, 1, AppHelper.FixedWidthUpper(TranslationModule.Translate(CallerVerifier.GetString2(-1143037880))))
            ' Twenty spaces overwrite whatever the second line showed before.
            CustomerDisplay.Write(2, 1, AppHelper.FixedWidthUpper(New String(" "c, 20)))
        Catch

        End Try
    End Sub

    Private Sub ShowIdleScreen()
        Try
            CustomerDisplay.Write(1, 1, AppHelper.FixedWidthUpper(TranslationModule.Translate(CallerVerifier.GetString2(-1143037913))))
            ' The second line shows IdleText as it stands.
            CustomerDisplay.Write(2, 1, AppHelper.FixedWidthUpper(IdleText))
        Catch

        End Try
    End Sub

    Private Sub ShowRowSummary(ByVal rowHandle As Integer)
        Try
            ' Uses the same name, quantity, price and amount columns that RefreshDetailPanel
            ' copies to the about form.
            CustomerDisplay.Write(1, 1, AppHelper.FixedWidthUpper(ItemsGridView.GetRowCellValue(rowHandle, CallerVerifier.GetString2(-1144123753))))
            Dim summaryText As String = Math.Round(ItemsGridView.GetRowCellValue(rowHandle, CallerVerifier.GetString2(-1144126548)), 2).ToString + CallerVerifier.GetString2(-1143037950) + Math.Round(ItemsGridView.GetRowCellValue(rowHandle, CallerVerifier.GetString2(-1144212110)), 2).ToString + CallerVerifier.GetString2(-1144252835) + Math.Round(ItemsGridView.GetRowCellValue(rowHandle, CallerVerifier.GetString2(-1144113078)), 2).ToString
            CustomerDisplay.Write(2, 1, AppHelper.FixedWidthUpper(summaryText))
        Catch

        End Try
    End Sub

    Public Sub ShowCalculatedTotals()
        Try
            ' Both values are rounded to two places after their translated labels and a separator.
            Dim firstLine As String = TranslationModule.Translate(CallerVerifier.GetString2(-1144121124)) + CallerVerifier.GetString2(-1144118488) + Math.Round(CountEdit.EditValue, 2).ToString
            CustomerDisplay.Write(1, 1, AppHelper.FixedWidthUpper(firstLine))
            Dim secondLine As String = TranslationModule.Translate(CallerVerifier.GetString2(-1143037928)) + CallerVerifier.GetString2(-1144118488) + Math.Round(NotesEdit.EditValue, 2).ToString
            CustomerDisplay.Write(2, 1, AppHelper.FixedWidthUpper(secondLine))
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Writes caller text unchanged apart from FixedWidthUpper. Failures are ignored.
    ''' </summary>
    Public Sub WriteTwoLines(ByVal firstLine As String, ByVal secondLine As String)
        Try
            CustomerDisplay.Write(1, 1, AppHelper.FixedWidthUpper(firstLine))
            CustomerDisplay.Write(2, 1, AppHelper.FixedWidthUpper(secondLine))
        Catch

        End Try
    End Sub
End Class
