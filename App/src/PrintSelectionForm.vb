' Lists the documents that ProcessingState.ScanReceipts finds under MainMenuHelper.LastQuery as
' check buttons, loads the checked document's XML into the viewLines grid, and from there prints,
' saves, copies, deletes or opens it. Checking a button drives LoadDocument, which prepares the
' schema columns, binds the lines table and formats the grid. btnPrint_Click re-reads the same
' file and prints one report set per id row returned by a query, then marks those grid lines
' complete and writes them back through ExportData. Saving stamps and validates
' ProcessingState.ActiveRecord, builds a header statement plus the _scriptLines batch and runs
' both through DataAccess2.ExecuteSqlBatch. _savedId links a save of the current order to a later
' new-order save, and DataAccess.ControlTypeName serves as a shared query buffer.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports AlnoLin.Printing

Public NotInheritable Class PrintSelectionForm
    ''' <summary>
    ''' Stores the look of the document check buttons (size, font, word wrap, colours, image index)
    ''' so LoadDocumentButtons can pass it to every AddCheckButton call, plus the mode that
    ''' PrintSelectionForm_Load tests. formWidth and formHeight only set the initial Size, and Load
    ''' calls RestoreFormBounds after this size is set.
    ''' </summary>
    Public Sub New(ByVal buttonWidth As Integer, ByVal buttonHeight As Integer, ByVal fontSize As Integer, ByVal wordWrap As Boolean, ByVal fontName As String, ByVal foreColor As String, ByVal backColor As String, ByVal checkedColor As String, ByVal imageIndex As Integer, ByVal formWidth As Integer, ByVal formHeight As Integer, Optional ByVal mode As Integer = 0)

        ' Αυτή η κλήση απαιτείται από το Σχεδιαστή Windows Forms.
        InitializeComponent()

        Me._buttonWidth = buttonWidth
        Me._buttonHeight = buttonHeight
        Me._fontSize = fontSize
        Me._mode = mode

        Me._wordWrap = wordWrap
        Me._fontName = fontName
        Me._foreColor = foreColor
        Me._backColor = backColor
        Me._checkedColor = checkedColor
        Me._imageIndex = imageIndex


        ' Add any initialization after the InitializeComponent() call.
        Me.Size = New Point(formWidth, formHeight)
    End Sub
#Region "Private Properties And Fields"
    ''' <summary>
    ''' Off by default. The Alt+Shift+F10 handler turns it on for the rest of the form's life, and
    ''' btnPrint_Click then writes every print data set to an XML file in the application's startup
    ''' folder before printing it.
    ''' </summary>
    Private _debugExport As Boolean = False
    Private _buttonWidth As Integer
    Private _buttonHeight As Integer
    Private _fontSize As Integer
    Private _spare As Integer
    Private _fontName As String
    Private _foreColor As String
    Private _backColor As String
    Private _checkedColor As String
    Private _imageIndex As Integer
    Private _wordWrap As Boolean
    ''' <summary>
    ''' LoadDocument, btnPrint_Click and ExportData each re-create this from the document file.
    ''' LoadDocument and ExportData dispose it and set it to Nothing when done, so no method can
    ''' count on it still holding data from an earlier call.
    ''' </summary>
    Private _documentSet As New DataSet
    Private _linesTable As DataTable
    Private _headerTable As DataTable
    ''' <summary>
    ''' LoadOrderStatus fills this from a query when the order has lines, and sets it to 0 when the
    ''' line-count query returns 0.
    ''' </summary>
    Private _pendingCount As Integer
    Public _selectedCount As Integer
    Public _isBusy As Boolean

    ''' <summary>
    ''' BindRepositoryItems creates the four numeric editors inside its guarded block. Each one gets
    ''' equal values for both arguments of CreatePrecisionTextEdit, taken from FormLauncher
    ''' precision settings or the constant 2.
    ''' </summary>
    Private _unitPriceEdit As RepositoryItemTextEdit
    Private _amountEdit As RepositoryItemTextEdit
    Private _quantityEdit As RepositoryItemTextEdit
    Private _percentEdit As RepositoryItemTextEdit
    ''' <summary>
    ''' These look-ups are created with the form and reused across document loads. BindProductLookUp
    ''' and BindRepositoryItems only bind and attach them while their data sources are still empty,
    ''' so later loads reuse the items already bound.
    ''' </summary>
    Private _itemLookUp As New RepositoryItemLookUpEdit
    Private _statusLookUp As New RepositoryItemLookUpEdit
    Private _productLookUp As New RepositoryItemSearchLookUpEdit

    ''' <summary>
    ''' _keyField and _tableName are fixed when the form is created. PrepareColumns reads the schema
    ''' of _tableName, and BuildLineScripts uses both values for every per-row script and every
    ''' _extraKeys statement.
    ''' </summary>
    Private _keyField As String = CallerVerifier.GetString2(-1144101327)
    Private _tableName As String = CallerVerifier.GetString2(-1144447387)

    ''' <summary>
    ''' PrepareColumns fills this schema from DataAccess2.GetTableSchema. Its Fields.Count sizes
    ''' _fieldValues and _fieldDefaults, and LoadDocument applies the layout values written into it
    ''' to the grid through ApplyColumnLayout.
    ''' </summary>
    Private _columns As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Holds one slot per schema field. GetRowValuesByFields refills it for each grid row before
    ''' BuildUpdateScript turns that row into a statement.
    ''' </summary>
    Private _fieldValues As New List(Of String)
    Private _fieldDefaults As New List(Of String)
    ''' <summary>
    ''' Each entry becomes one extra statement, appended after the per-row scripts in
    ''' BuildLineScripts.
    ''' </summary>
    Private _extraKeys As New List(Of String)
    Private _fieldNames As New List(Of String)

    ''' <summary>
    ''' Statement batch for SaveOrder. BuildLineScripts(True) clears it and refills it with row
    ''' scripts, SaveOrder appends its own statements, and the whole list goes to ExecuteSqlBatch
    ''' together with the header statement.
    ''' </summary>
    Private _scriptLines As New List(Of String)
    ''' <summary>
    ''' PrepareColumns resets this to a single entry on every document load.
    ''' </summary>
    Private _excludedFields As New List(Of String)
    ''' <summary>
    ''' ComputeSeriesNumber sets this, either from a query or, when that query returns 0, to the
    ''' order's own id. SaveOrder embeds it in several statements, so ResetOrderStamp must compute
    ''' it before the script is built.
    ''' </summary>
    Private _rootId As Integer


    ''' <summary>
    ''' LoadOrderStatus refreshes this and the flags below from scalar queries on
    ''' ActiveRecord.OrderId. Within this class, _lineCount decides whether the two line queries
    ''' run, and _hasRecord together with _isFinal decides whether ComputeSeriesNumber runs.
    ''' </summary>
    Private _hasRecord As Boolean
    Private _isFinal As Boolean
    Private _isCancelled As Boolean
    Private _isPrinted As Boolean
    Private _lineCount As Short
    Private _hasLines As Boolean
    ''' <summary>
    ''' Holds the id returned by the last SaveOrder(False), and is reset to 0 after Load and after
    ''' each LoadDocument. SaveNewOrder will not continue while it is 0 and MainForm2 still reports
    ''' pending orders. SaveOrder(True) adds statements keyed by it when it is above 0.
    ''' </summary>
    Private _savedId As Integer
    ''' <summary>
    ''' Comes from the constructor's optional argument, which defaults to 0. Only the value 3
    ''' changes behaviour, in PrintSelectionForm_Load.
    ''' </summary>
    Private _mode As Integer
#End Region

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Rebuilds txtWarning from the grid rows whose _statusLookUp column is null or 0, which are
    ''' the same rows viewLines_RowStyle colours. For each such row, a second column's value plus a
    ''' separator is appended to names. For example, two such rows with values A and B give count 2
    ''' and the text A, separator, B, separator, and the final Substring cuts the last character off
    ''' that text.
    ''' </summary>
    Private Sub UpdateMissingStatusText()
        Try
            Dim names As String = String.Empty
            Me.txtWarning.Text = String.Empty

            Dim count As Integer = 0
            For rowIx As Integer = 0 To Me.viewLines.DataRowCount - 1

                ' Null is tested on its own first. The numeric comparison with 0 sits in the Else
                ' branch, so it only sees non-null values.
                If Me.viewLines.GetRowCellValue(rowIx, Me.viewLines.Columns(CallerVerifier.GetString2(-1144747068))) Is DBNull.Value Then
                    names += Me.viewLines.GetRowCellValue(rowIx, Me.viewLines.Columns(CallerVerifier.GetString2(-1144123753))) & CallerVerifier.GetString2(-1144104199)
                    count += 1
                Else
                    If Me.viewLines.GetRowCellValue(rowIx, Me.viewLines.Columns(CallerVerifier.GetString2(-1144747068))) = 0 Then
                        names += Me.viewLines.GetRowCellValue(rowIx, Me.viewLines.Columns(CallerVerifier.GetString2(-1144123753))) & CallerVerifier.GetString2(-1144104199)
                        count += 1
                    End If
                End If
            Next

            If count > 0 Then
                ' The text is the count, a fixed text, the translated label, another fixed text,
                ' then the names without their final character. Any exception in the loop is
                ' swallowed and leaves txtWarning empty, as cleared above.
                Me.txtWarning.Text = count.ToString & CallerVerifier.GetString2(-1144118488) & TranslationModule.Translate(CallerVerifier.GetString2(-1144747056)) & CallerVerifier.GetString2(-1144346843) & names.Substring(0, names.Length - 1)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Clearing the PrintSelectionForm slot means it no longer refers to this form once the form is closed.
    ''' </summary>
    Private Sub PrintSelectionForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Saves the current bounds so RestoreFormBounds can use them in the next Load, then clears
        ' the registry entry.
        FormLauncher.SaveFormBounds(Me)
        ServiceRegistry.SetPrintSelectionForm(Nothing)
    End Sub
    Private Sub PrintSelectionForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            ' The PrintSelectionForm slot points at this form from load until FormClosed clears it.
            ServiceRegistry.SetPrintSelectionForm(Me)
            ' Compares character 7 of FormLauncher.CodeChars with a fixed text. On a match, an
            ' error message is shown and Close is requested. SaveOrder applies the same gate when
            ' SentinelValue is not 657893.
            If CStr(FormLauncher.CodeChars(7)) = CallerVerifier.GetString2(-1144099316) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144747127)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Restores the bounds that SaveFormBounds stored in FormClosed, passing 970 and 650
            ' along with the form.
            FormLauncher.RestoreFormBounds(Me, 970, 650)
            ' Order matters here. RefreshDocuments builds the buttons, SelectLastDocument checks
            ' the last one, and the mode 3 branch below prints whichever button is then checked,
            ' using the grid rows loaded for it.
            Me.RefreshDocuments()
            Me.SelectLastDocument()
            ' Mode 3 prints the last document without user input, reloads MainForm2's print queue
            ' and closes the form.
            If _mode = 3 Then
                ' Called directly with Nothing arguments; btnPrint_Click never reads sender or e.
                Me.btnPrint_Click(Nothing, Nothing)
                ServiceRegistry.GetMainForm2().RefreshReport()
                Me.Close()
            End If
            ' Saving is available only while the MainForm2 slot reports pending orders.
            If ServiceRegistry.GetMainForm2().PendingOrderCount = 0 Then
                Me.btnSave.Enabled = False
            End If

        Catch exception As Exception
            ' A failure in any step above skips the remaining steps, including the mode 3 print.
            ' The message is shown in a timed alert with timeout 10000, the value every timed
            ' alert in this class uses.
            GridHelper.ShowTimedAlert(exception.Message.ToString, 10000)
        Finally
            ' Runs even after a failure. The form is translated, and _savedId starts at 0, so the
            ' first SaveNewOrder goes through SaveAndPrintCurrent when orders are pending.
            ' ColumnAutoWidth is matched to chkAutoWidth, overriding the True that PrepareColumns
            ' set during any initial document load.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
            _savedId = 0
            Me.chkAutoWidth_CheckedChanged(Nothing, Nothing)
        End Try
    End Sub
    Private Sub PrintSelectionForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' Alt+Shift+F10 relabels btnPrint with a translated text and switches on _debugExport.
        ' Nothing in this class switches it off again.
        If e.KeyCode = Keys.F10 And e.Alt And e.Shift Then
            Me.btnPrint.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144743089))
            Me._debugExport = True
        End If
    End Sub
    Private Sub SelectLastDocument()
        ' GetLastCheckButton returns Nothing when flowDocuments has no buttons; in that case no
        ' document gets selected.
        Dim button As DevExpress.XtraEditors.CheckButton = ProcessingState.GetLastCheckButton(Me.flowDocuments)
        If button IsNot Nothing Then button.Checked = True
    End Sub
    Private Sub UpdateDocumentCount()
        ' The translated text is used as a format pattern, with the number of controls in
        ' flowDocuments as argument 0. It therefore counts the buttons currently shown, including
        ' after btnDelete_Click removes one.
        Me.grpDocuments.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144746762)), Me.flowDocuments.Controls.Count)

    End Sub
    Private Sub LoadDocumentButtons()
        Try
            ' The last argument False lets ShowForm skip throwing when a wait form is already
            ' open. That happens when RefreshDocuments or btnClearDocuments_Click call this method
            ' from their Finally blocks while their own wait form is still up.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim names As New List(Of String)
            Dim captions As New List(Of String)
            ' ScanReceipts fills two parallel lists, so names(ix) and captions(ix) belong to the
            ' same entry. Elsewhere, a button's Tag is combined with LastQuery to form its file
            ' path.
            ProcessingState.ScanReceipts(names, captions)

            ' Clearing first makes each rescan replace the buttons instead of appending
            ' duplicates. A rescan also drops which button was checked.
            Me.flowDocuments.Controls.Clear()

            For ix As Integer = 0 To names.Count - 1
                ' Each button gets its caption wrapped between two fixed pieces,
                ' DocumentButton_Selected and DocumentButton_Open as its two handlers, and the
                ' style values stored by the constructor.
                ProcessingState.AddCheckButton(Me.flowDocuments, CallerVerifier.GetString2(-1144746819) & captions(ix) & CallerVerifier.GetString2(-1144191201),
                             names(ix), Me._buttonWidth, Me._buttonHeight, Me._fontSize,
                             AddressOf Me.DocumentButton_Selected,
                             Me._wordWrap, Me._fontName, Me._foreColor, Me._backColor, Me._checkedColor, Me._imageIndex, AddressOf Me.DocumentButton_Open)

            Next

        Catch exception As Exception
            ' The wait form is closed before the alert is shown. The Finally below calls CloseForm
            ' again, and its False argument stops that second call from throwing.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            GridHelper.ShowTimedAlert(exception.Message.ToString, 10000)
        Finally
            ' The count label is refreshed even when scanning failed, so it matches the buttons
            ' actually present.
            Me.UpdateDocumentCount()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Acts only when the sender has become checked. It unchecks every other button first, which
    ''' gives radio-style selection, then loads the document. A call for a button that is not
    ''' checked does nothing, so unchecking the others cannot load them.
    ''' </summary>
    Private Sub DocumentButton_Selected(ByVal sender As Object, ByVal e As EventArgs)
        Try

            Dim button As DevExpress.XtraEditors.CheckButton = DirectCast(sender, DevExpress.XtraEditors.CheckButton)

            If button.Checked Then
                ProcessingState.SetCheckedExcept(Me.flowDocuments, False, button)
                Me.LoadSelectedDocument(button)
            End If


        Catch exception As Exception
            GridHelper.ShowTimedAlert(exception.Message.ToString, 10000)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Delegates to btnOpen_Click, which works on the button FindChecked returns, not on sender.
    ''' The document opened is therefore always the checked one.
    ''' </summary>
    Private Sub DocumentButton_Open(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim button As DevExpress.XtraEditors.CheckButton = DirectCast(sender, DevExpress.XtraEditors.CheckButton)
            Me.btnOpen_Click(Nothing, Nothing)

        Catch exception As Exception
            GridHelper.ShowTimedAlert(exception.Message.ToString, 10000)
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Deletes every file in LastQuery that matches ProcessingState.ReceiptPrefix plus a fixed
    ''' pattern, then rescans. The Exit Sub for a missing folder still runs the Finally block, so on
    ''' that path too the buttons are reloaded and the wait form closed.
    ''' </summary>
    Private Sub btnClearDocuments_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClearDocuments.Click
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim folder As New IO.DirectoryInfo(MainMenuHelper.LastQuery)
            If Not folder.Exists Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144191210)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                                                    MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' GetFiles takes the prefix and the fixed text as a search pattern. A file that fails
            ' to delete raises an exception that stops the loop, leaving later matches in place.
            Dim files() As IO.FileInfo = folder.GetFiles(ProcessingState.ReceiptPrefix & CallerVerifier.GetString2(-1144190815))
            For Each file As IO.FileInfo In files
                My.Computer.FileSystem.DeleteFile(file.FullName)
            Next

        Catch exception As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            GridHelper.ShowTimedAlert(exception.Message.ToString, 10000)
        Finally
            Me.LoadDocumentButtons()
            Me.UpdateDocumentCount()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' MainForm2's ExportRevisioned runs first. The button rebuild sits in Finally, so the list is
    ''' refreshed from the folder even when that export throws.
    ''' </summary>
    Private Sub RefreshDocuments()
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ServiceRegistry.GetMainForm2().ExportRevisioned()
        Catch exception As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            GridHelper.ShowTimedAlert(exception.Message.ToString, 10000)
        Finally
            Me.LoadDocumentButtons()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub btnOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOpen.Click
        Try
            ' FindChecked returns Nothing when no button is checked. Every command that needs a
            ' selected document shows this same message in that case.
            Dim button As DevExpress.XtraEditors.CheckButton = ProcessingState.FindChecked(Me.flowDocuments)
            If button Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144746866)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                ' Hands the full path to the MainForm2 slot and then closes this form.
                ServiceRegistry.GetMainForm2().ImportFile(AppHelper.CombinePathSegments(MainMenuHelper.LastQuery, CStr(button.Tag)))
                Me.Close()
            End If
        Catch exception As Exception
            GridHelper.ShowTimedAlert(exception.Message.ToString, 10000)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' DocumentButton_Selected calls this with the button just checked. Errors are swallowed here
    ''' because LoadDocument reports its own.
    ''' </summary>
    Private Sub LoadSelectedDocument(ByVal button As DevExpress.XtraEditors.CheckButton)
        Try
            If button Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144746866)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                ' The button's Tag is taken as a file name under MainMenuHelper.LastQuery. The
                ' open, delete, copy, print and categories commands build the path the same way.
                Me.LoadDocument(AppHelper.CombinePathSegments(MainMenuHelper.LastQuery, CStr(button.Tag)))
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the checked document's file and removes its button without rescanning the folder.
    ''' btnSync_Click also calls this after a successful save.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete.Click
        Try
            Dim button As DevExpress.XtraEditors.CheckButton = ProcessingState.FindChecked(Me.flowDocuments)
            If button Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144746866)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                Dim path As String = AppHelper.CombinePathSegments(MainMenuHelper.LastQuery, CStr(button.Tag))
                If Not IO.File.Exists(path) Then
                    ' A missing file only produces a message. Its button stays, and the Finally
                    ' block still updates the count.
                    DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144746913)), path), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)))
                    Exit Sub
                End If
                My.Computer.FileSystem.DeleteFile(path)
                ' Only the button is removed. The grid keeps showing the deleted document's lines
                ' until another document is loaded.
                Me.flowDocuments.Controls.Remove(button)
            End If
        Catch exception As Exception
            GridHelper.ShowTimedAlert(exception.Message.ToString, 10000)
        Finally
            Me.UpdateDocumentCount()
        End Try
    End Sub
    ''' <summary>
    ''' Loads one document file into the grid. PrepareColumns runs before binding because
    ''' ApplyColumnLayout uses the _columns schema it reads. FormatGrid runs after the repository
    ''' items are bound.
    ''' </summary>
    Private Sub LoadDocument(ByVal path As String)
        Try
            If Not IO.File.Exists(path) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144746913)), path), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)))
                Exit Sub
            End If
            Me.PrepareColumns()
            Me._documentSet = New System.Data.DataSet
            ' Read errors are swallowed, so the steps below run on whatever tables the set holds.
            Try
                Me._documentSet.ReadXml(path, XmlReadMode.ReadSchema)
            Catch
            End Try
            ' The header table is handed to ReadRecord together with ProcessingState.ActiveRecord
            ' and the path. ValidateOrder, SaveOrder and btnCategories_Click read ActiveRecord
            ' afterwards.
            ProcessingState.ReadRecord(Me._documentSet.Tables(CallerVerifier.GetString2(-1144747002)), ProcessingState.ActiveRecord, path)
            ' The grid is bound to the lines table inside _documentSet. The Finally below disposes
            ' the set and sets the field to Nothing, while the grid keeps its binding; ExportData
            ' later reads that binding back through viewLines.DataSource.
            Me.gridLines.DataSource = Me._documentSet.Tables(CallerVerifier.GetString2(-1144746991))
            ' ClearZeroCellValues works on the _statusLookUp column, the same column that
            ' UpdateMissingStatusText and viewLines_RowStyle test for null or 0.
            GridHelper.ClearZeroCellValues(Me.viewLines, CallerVerifier.GetString2(-1144747068))
            GridHelper.ApplyColumnLayout(Me.viewLines, Me._columns, Me._fieldNames)
            Me.CopyColumnCaptions()
            Me.BindRepositoryItems()
            Me.FormatGrid(Me.viewLines)
            Me.UpdateMissingStatusText()
        Catch exception As Exception
            GridHelper.ShowTimedAlert(exception.Message.ToString, 10000)
        Finally
            Me._documentSet.Dispose()
            Me._documentSet = Nothing
            ' Each load starts with no saved order, so a following SaveNewOrder first saves the
            ' current one when MainForm2 reports pending orders.
            Me._savedId = 0
        End Try
    End Sub
    ''' <summary>
    ''' Copies captions from MainForm2's OrdersGridView, matching on column name with a fixed text
    ''' removed. Source columns without a match here are skipped.
    ''' </summary>
    Private Sub CopyColumnCaptions()
        ' Replace removes a fixed text from each source column name wherever it occurs, and the
        ' result is looked up in viewLines.Columns. For example, a source column named with that
        ' text followed by Qty gives its caption to this view's Qty column. Names this view lacks
        ' return Nothing and are skipped, and any exception ends the copy silently.
        Try
            Dim sourceView As GridView = ServiceRegistry.GetMainForm2().ItemsGridView
            Dim column As GridColumn
            For ix As Integer = 0 To sourceView.Columns.Count - 1
                column = Me.viewLines.Columns(sourceView.Columns(ix).Name.Replace(CallerVerifier.GetString2(-1144746526), String.Empty))
                If Not IsNothing(column) Then
                    Me.viewLines.Columns(sourceView.Columns(ix).Name.Replace(CallerVerifier.GetString2(-1144746526), String.Empty)).Caption = sourceView.Columns(ix).Caption
                End If
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the column schema and layout before each document is bound; only LoadDocument calls
    ''' this.
    ''' </summary>
    Private Sub PrepareColumns()
        Try
            MainMenuHelper.GetEditionName()
            ' The schema of _tableName drives the field list used for layout and scripts. If this
            ' call fails, _columns keeps the previous load's schema, or stays Nothing on the first
            ' load.
            Me._columns = DataAccess2.GetTableSchema(Me._tableName)
            ' Sixteen SetColumnLayoutValue calls each pair a column with a layout value in
            ' _columns. They run in sequence, so an exception in one skips the rest, the exclusion
            ' reset and the buffer sizing below.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144250686), Me._columns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144315611), CallerVerifier.GetString2(-1144212439), Me._columns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144212466), CallerVerifier.GetString2(-1144212449), Me._columns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144125052), CallerVerifier.GetString2(-1144211970), Me._columns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144126548), CallerVerifier.GetString2(-1144234618), Me._columns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144110079), CallerVerifier.GetString2(-1144212019), Me._columns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123361), CallerVerifier.GetString2(-1144212010), Me._columns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144010416), CallerVerifier.GetString2(-1144099913), Me._columns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144122903), CallerVerifier.GetString2(-1144211470), Me._columns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144113078), CallerVerifier.GetString2(-1144031158), Me._columns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144746504), CallerVerifier.GetString2(-1144746550), Me._columns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123118), CallerVerifier.GetString2(-1144211503), Me._columns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144747068), CallerVerifier.GetString2(-1144237557), Me._columns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144746541), CallerVerifier.GetString2(-1144746589), Me._columns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144746598), CallerVerifier.GetString2(-1144746602), Me._columns)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144746651), CallerVerifier.GetString2(-1144746677), Me._columns)
            ' The exclusion list starts over with one entry each time, so repeated loads do not
            ' grow it.
            Me._excludedFields.Clear()
            Me._excludedFields.Add(CallerVerifier.GetString2(-1144746660))
            ' Forced on for every load. Only Load's Finally and chkAutoWidth set it back to the
            ' checkbox state.
            Me.viewLines.OptionsView.ColumnAutoWidth = True
            ' Each list gets Fields.Count entries from CreateBlankStrings. For example, 20 schema
            ' fields give two lists of 20 for GetRowValuesByFields to fill.
            Me._fieldValues = DataAccess.CreateBlankStrings(Me._columns.Fields.Count)
            Me._fieldDefaults = DataAccess.CreateBlankStrings(Me._columns.Fields.Count)
        Catch exception As Exception
            GridHelper.ShowTimedAlert(exception.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the search look-up once per form. After the first successful bind,
    ''' HasSearchLookUpDataSource is true and later loads skip the block. The query text is kept in
    ''' Tag and passed to BindSearchLookUpFromQuery with a key field and a display field.
    ''' </summary>
    Private Sub BindProductLookUp()
        Try
            If Not GridHelper.HasSearchLookUpDataSource(Me._productLookUp) Then
                Me._productLookUp.Tag = CallerVerifier.GetString2(-1144746708) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144746424) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144745995) _
                        & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144745948), False) & CallerVerifier.GetString2(-1144245995)
                GridHelper.BindSearchLookUpFromQuery(Me._productLookUp, Me._productLookUp.View, CStr(Me._productLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246835), String.Empty, True)

                Me.gridLines.RepositoryItems.Add(Me._productLookUp)

                Me.viewLines.Columns(CallerVerifier.GetString2(-1144315611)).ColumnEdit = Me._productLookUp

                ' Header and row fonts use a size read from DataAccess.SettingsKey with a fallback
                ' argument and converted by CSng. If CSng cannot convert the value it throws, and
                ' the empty Catch then skips the filter-row and find-panel settings below.
                Me._productLookUp.View.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma",
                                CSng(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517845), CallerVerifier.GetString2(-1144033397))))
                Me._productLookUp.View.Appearance.Row.Font = New System.Drawing.Font("Tahoma",
                                CSng(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517827), CallerVerifier.GetString2(-1144033397))))


                ' Shows the auto-filter row and keeps the find panel visible in the drop-down
                ' grid.
                Me._productLookUp.View.OptionsView.ShowAutoFilterRow = True
                Me._productLookUp.View.OptionsFind.AlwaysVisible = True

            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Attaches every column editor. The product look-up goes first behind its own guard.
    ''' Everything else sits in one block guarded by _itemLookUp, so the status look-up and the four
    ''' numeric editors are created and assigned only while _itemLookUp has no data source.
    ''' </summary>
    Private Sub BindRepositoryItems()
        Try
            Me.BindProductLookUp()
            If Not GridHelper.HasLookUpDataSource(Me._itemLookUp) Then
                Me._itemLookUp.Tag = CallerVerifier.GetString2(-1144246764) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144246381), String.Empty, False) & CallerVerifier.GetString2(-1144246428)
                ' BindRepositoryLookUpFromFile binds _itemLookUp and _statusLookUp using the text
                ' stored in each Tag, the same key field, and the value 14.
                GridHelper.BindRepositoryLookUpFromFile(Me._itemLookUp, CStr(Me._itemLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246483), String.Empty, False, 14)

                Me.gridLines.RepositoryItems.Add(Me._itemLookUp)
                Me.viewLines.Columns(CallerVerifier.GetString2(-1144212466)).ColumnEdit = Me._itemLookUp

                Me._statusLookUp.Tag = CallerVerifier.GetString2(-1144243024) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144243115), String.Empty, False) & CallerVerifier.GetString2(-1144243137)
                GridHelper.BindRepositoryLookUpFromFile(Me._statusLookUp, CStr(Me._statusLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144258423), String.Empty, False, 14)

                Me.gridLines.RepositoryItems.Add(Me._statusLookUp)
                Me.viewLines.Columns(CallerVerifier.GetString2(-1144747068)).ColumnEdit = Me._statusLookUp

                ' Each editor is added to gridLines.RepositoryItems before a column uses it. Unit
                ' and quantity editors use FormLauncher.UnitPrecision and QuantityPrecision,
                ' amount editors use FormLauncher.ColorSchemeIndex, and the percent editor uses 2.
                ' These match the decimals FormatGrid later sets on the same columns.
                Me._unitPriceEdit = GridHelper.CreatePrecisionTextEdit(FormLauncher.UnitPrecision, FormLauncher.UnitPrecision)
                Me.gridLines.RepositoryItems.Add(Me._unitPriceEdit)

                Me._quantityEdit = GridHelper.CreatePrecisionTextEdit(FormLauncher.QuantityPrecision, FormLauncher.QuantityPrecision)
                Me.gridLines.RepositoryItems.Add(Me._quantityEdit)

                Me._amountEdit = GridHelper.CreatePrecisionTextEdit(FormLauncher.ColorSchemeIndex, FormLauncher.ColorSchemeIndex)
                Me.gridLines.RepositoryItems.Add(Me._amountEdit)

                Me._percentEdit = GridHelper.CreatePrecisionTextEdit(2, 2)
                Me.gridLines.RepositoryItems.Add(Me._percentEdit)


                Me.viewLines.Columns(CallerVerifier.GetString2(-1144123361)).ColumnEdit = Me._percentEdit
                Me.viewLines.Columns(CallerVerifier.GetString2(-1144122903)).ColumnEdit = Me._amountEdit
                Me.viewLines.Columns(CallerVerifier.GetString2(-1144745496)).ColumnEdit = Me._amountEdit
                Me.viewLines.Columns(CallerVerifier.GetString2(-1144126548)).ColumnEdit = Me._unitPriceEdit

                Me.viewLines.Columns(CallerVerifier.GetString2(-1144212035)).ColumnEdit = Me._quantityEdit
                Me.viewLines.Columns(CallerVerifier.GetString2(-1144212110)).ColumnEdit = Me._quantityEdit

                Me.viewLines.Columns(CallerVerifier.GetString2(-1144010416)).ColumnEdit = Me._amountEdit


                Me.viewLines.Columns(CallerVerifier.GetString2(-1144113078)).ColumnEdit = Me._amountEdit
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Adds three unbound columns and restyles one bound column. The early exit, taken when the
    ''' first unbound column already exists, means repeated calls from FormatGrid on later loads add
    ''' nothing.
    ''' </summary>
    Private Sub AddUnboundColumns()
        Try

            If Me.viewLines.Columns(CallerVerifier.GetString2(-1144011206)) IsNot Nothing Then Exit Sub

            Dim column As New GridColumn
            column.FieldName = CallerVerifier.GetString2(-1144011206)
            column.Caption = CallerVerifier.GetString2(-1144209964)
            column.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
            ' This column is a read-only, right-aligned decimal computed by an expression, placed
            ' at visible index 8. Its numeric format is a fixed text followed by
            ' FormLauncher.ColorSchemeIndex, so a value of 3 appends the digit 3.
            column.UnboundExpression = CallerVerifier.GetString2(-1144210045)
            column.OptionsColumn.AllowEdit = False
            column.DisplayFormat.FormatType = FormatType.Numeric
            column.DisplayFormat.FormatString = CallerVerifier.GetString2(-1144251394) & FormLauncher.ColorSchemeIndex.ToString
            column.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
            column.VisibleIndex = 8

            Me.viewLines.Columns.Add(column)

            column = New GridColumn
            ' This integer expression column sits at visible index 100 and is kept out of the
            ' customization form; FormatGrid hides it again.
            column.FieldName = CallerVerifier.GetString2(-1144745488)
            column.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
            column.UnboundExpression = CallerVerifier.GetString2(-1144475816)
            column.OptionsColumn.AllowEdit = False
            column.VisibleIndex = 100
            column.OptionsColumn.ShowInCustomizationForm = False
            Me.viewLines.Columns.Add(column)

            ' An existing bound column becomes read-only and gets a LemonChiffon background and a
            ' new caption. FormatGrid hides it afterwards, so these settings only show if it is
            ' made visible again.
            Me.viewLines.Columns(CallerVerifier.GetString2(-1144745529)).OptionsColumn.AllowEdit = False
            Me.viewLines.Columns(CallerVerifier.GetString2(-1144745529)).AppearanceCell.BackColor = Color.LemonChiffon
            Me.viewLines.Columns(CallerVerifier.GetString2(-1144745529)).Caption = CallerVerifier.GetString2(-1144745513)

            column = New GridColumn
            ' An editable decimal expression column is placed one position after another column's
            ' current visible index; for example, if that column is at 6, this one goes to 7.
            column.FieldName = CallerVerifier.GetString2(-1144745496)
            column.Caption = CallerVerifier.GetString2(-1144745566)
            column.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
            column.UnboundExpression = CallerVerifier.GetString2(-1144745581)
            column.OptionsColumn.AllowEdit = True
            column.VisibleIndex = Me.viewLines.Columns(CallerVerifier.GetString2(-1144122903)).VisibleIndex + 1
            column.OptionsColumn.ShowInCustomizationForm = False

            Me.viewLines.Columns.Add(column)

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Widths come from MainForm2's ColumnWidth01 to ColumnWidth22, in this fixed column order.
    ''' </summary>
    Private Sub ApplyColumnWidths()
        Try

            ' One column is hidden outright. Each of the following twenty-two calls passes a
            ' column and its matching MainForm2 width property, so that pairing must be kept when
            ' columns are added or moved.
            GridHelper.HideGridColumn(Me.viewLines, CallerVerifier.GetString2(-1144745651))
            GridHelper.SetColumnVisibilityOrWidth(Me.viewLines, CallerVerifier.GetString2(-1144309511), ServiceRegistry.GetMainForm2().ColumnWidth01)
            GridHelper.SetColumnVisibilityOrWidth(Me.viewLines, CallerVerifier.GetString2(-1144315611), ServiceRegistry.GetMainForm2().ColumnWidth02)
            GridHelper.SetColumnVisibilityOrWidth(Me.viewLines, CallerVerifier.GetString2(-1144123753), ServiceRegistry.GetMainForm2().ColumnWidth03)
            GridHelper.SetColumnVisibilityOrWidth(Me.viewLines, CallerVerifier.GetString2(-1144212466), ServiceRegistry.GetMainForm2().ColumnWidth04)

            GridHelper.SetColumnVisibilityOrWidth(Me.viewLines, CallerVerifier.GetString2(-1144126548), ServiceRegistry.GetMainForm2().ColumnWidth05)
            GridHelper.SetColumnVisibilityOrWidth(Me.viewLines, CallerVerifier.GetString2(-1144212035), ServiceRegistry.GetMainForm2().ColumnWidth06)
            GridHelper.SetColumnVisibilityOrWidth(Me.viewLines, CallerVerifier.GetString2(-1144212110), ServiceRegistry.GetMainForm2().ColumnWidth07)
            GridHelper.SetColumnVisibilityOrWidth(Me.viewLines, CallerVerifier.GetString2(-1144125052), ServiceRegistry.GetMainForm2().ColumnWidth08)
            GridHelper.SetColumnVisibilityOrWidth(Me.viewLines, CallerVerifier.GetString2(-1144123361), ServiceRegistry.GetMainForm2().ColumnWidth09)

            GridHelper.SetColumnVisibilityOrWidth(Me.viewLines, CallerVerifier.GetString2(-1144123118), ServiceRegistry.GetMainForm2().ColumnWidth10)
            GridHelper.SetColumnVisibilityOrWidth(Me.viewLines, CallerVerifier.GetString2(-1144746504), ServiceRegistry.GetMainForm2().ColumnWidth11)
            GridHelper.SetColumnVisibilityOrWidth(Me.viewLines, CallerVerifier.GetString2(-1144010416), ServiceRegistry.GetMainForm2().ColumnWidth12)
            GridHelper.SetColumnVisibilityOrWidth(Me.viewLines, CallerVerifier.GetString2(-1144122903), ServiceRegistry.GetMainForm2().ColumnWidth13)
            GridHelper.SetColumnVisibilityOrWidth(Me.viewLines, CallerVerifier.GetString2(-1144745496), ServiceRegistry.GetMainForm2().ColumnWidth14)
            GridHelper.SetColumnVisibilityOrWidth(Me.viewLines, CallerVerifier.GetString2(-1144011206), ServiceRegistry.GetMainForm2().ColumnWidth15)
            GridHelper.SetColumnVisibilityOrWidth(Me.viewLines, CallerVerifier.GetString2(-1144110079), ServiceRegistry.GetMainForm2().ColumnWidth16)
            GridHelper.SetColumnVisibilityOrWidth(Me.viewLines, CallerVerifier.GetString2(-1144113078), ServiceRegistry.GetMainForm2().ColumnWidth17)
            GridHelper.SetColumnVisibilityOrWidth(Me.viewLines, CallerVerifier.GetString2(-1144747068), ServiceRegistry.GetMainForm2().ColumnWidth18)
            GridHelper.SetColumnVisibilityOrWidth(Me.viewLines, CallerVerifier.GetString2(-1144746541), ServiceRegistry.GetMainForm2().ColumnWidth19)
            GridHelper.SetColumnVisibilityOrWidth(Me.viewLines, CallerVerifier.GetString2(-1144745687), ServiceRegistry.GetMainForm2().ColumnWidth20)
            GridHelper.SetColumnVisibilityOrWidth(Me.viewLines, CallerVerifier.GetString2(-1144746598), ServiceRegistry.GetMainForm2().ColumnWidth21)
            GridHelper.SetColumnVisibilityOrWidth(Me.viewLines, CallerVerifier.GetString2(-1144746651), ServiceRegistry.GetMainForm2().ColumnWidth22)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Applies fonts, unbound columns, visibility, widths and number formats to viewLines.
    ''' AddUnboundColumns must run before the hide and width calls, because several of those calls
    ''' name the unbound columns.
    ''' </summary>
    Private Sub FormatGrid(ByVal view As GridView)
        Try
            ' Header and row font sizes come from DataAccess.SettingsKey with a fallback argument.
            ' A value CSng cannot convert makes it throw, and the empty Catch then skips every
            ' later step of this method.
            Me.viewLines.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma",
                            CSng(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517773), CallerVerifier.GetString2(-1144033904))))
            Me.viewLines.Appearance.Row.Font = New System.Drawing.Font("Tahoma",
                            CSng(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517823), CallerVerifier.GetString2(-1144033904))))
            Me.AddUnboundColumns()
            ' Hides eight columns, among them the _keyField column and the unbound integer column.
            GridHelper.HideGridColumn(Me.viewLines, CallerVerifier.GetString2(-1144101327))
            GridHelper.HideGridColumn(Me.viewLines, CallerVerifier.GetString2(-1144745669))
            GridHelper.HideGridColumn(Me.viewLines, CallerVerifier.GetString2(-1144745488))
            GridHelper.HideGridColumn(Me.viewLines, CallerVerifier.GetString2(-1144506837))
            GridHelper.HideGridColumn(Me.viewLines, CallerVerifier.GetString2(-1144745529))
            GridHelper.HideGridColumn(Me.viewLines, CallerVerifier.GetString2(-1144745651))
            GridHelper.HideGridColumn(Me.viewLines, CallerVerifier.GetString2(-1144746651))
            GridHelper.HideGridColumn(Me.viewLines, CallerVerifier.GetString2(-1144745716))
            Me.ApplyColumnWidths()
            ' The decimals match the precision editors from BindRepositoryItems: unit precision,
            ' quantity precision, ColorSchemeIndex for amounts, and 2 for the percent column.
            GridHelper.FormatNumericColumnDecimals(Me.viewLines, CallerVerifier.GetString2(-1144126548), FormLauncher.UnitPrecision)
            GridHelper.FormatNumericColumnDecimals(Me.viewLines, CallerVerifier.GetString2(-1144746541), FormLauncher.UnitPrecision)
            GridHelper.FormatNumericColumnDecimals(Me.viewLines, CallerVerifier.GetString2(-1144212035), FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(Me.viewLines, CallerVerifier.GetString2(-1144212110), FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(Me.viewLines, CallerVerifier.GetString2(-1144010416), FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(Me.viewLines, CallerVerifier.GetString2(-1144122903), FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(Me.viewLines, CallerVerifier.GetString2(-1144745496), FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(Me.viewLines, CallerVerifier.GetString2(-1144110079), FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(Me.viewLines, CallerVerifier.GetString2(-1144113078), FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(Me.viewLines, CallerVerifier.GetString2(-1144123361), 2)
            Me.viewLines.Columns(CallerVerifier.GetString2(-1144110079)).OptionsColumn.AllowEdit = False
            Me.viewLines.Columns(CallerVerifier.GetString2(-1144125052)).OptionsColumn.AllowEdit = False
            Me.viewLines.Columns(CallerVerifier.GetString2(-1144125052)).AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Copies the checked document's file to a new numbered path and shows the copy.
    ''' LoadNumberedFile supplies the new path from ProcessingState's next counter value and the
    ''' number extracted from the source path.
    ''' </summary>
    Private Sub btnCopyDocument_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopyDocument.Click
        Try
            Dim button As DevExpress.XtraEditors.CheckButton = ProcessingState.FindChecked(Me.flowDocuments)
            If button Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144746866)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                Dim path As String = AppHelper.CombinePathSegments(MainMenuHelper.LastQuery, CStr(button.Tag))
                If Not IO.File.Exists(path) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144745711)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    Dim newPath As String
                    Dim counter As Integer = ProcessingState.NextCounterValue()
                    newPath = CStr(ProcessingState.LoadNumberedFile(counter, ProcessingState.ExtractDocumentNumber(path)))
                    ' FileSystem.CopyFile without an overwrite flag throws if the target already
                    ' exists. The Catch then shows that message in a box, and nothing is copied.
                    My.Computer.FileSystem.CopyFile(path, newPath)
                    ' The rescan rebuilds all buttons, and SelectLastDocument checks the last one.
                    Me.LoadDocumentButtons()
                    Me.SelectLastDocument()
                End If
            End If
        Catch exception As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(exception.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the lines for one id. It filters source's DefaultView, copies the matching rows to a
    ''' new table, then adds five columns and fills them row by row. It returns Nothing when no row
    ''' matches or anything throws, and btnPrint_Click skips such ids.
    ''' </summary>
    Private Function BuildLinesTable(ByVal orderId As Integer, ByVal source As System.Data.DataTable) As System.Data.DataTable
        Try
            Dim view As DataView = source.DefaultView
            ' The filter is set on the table's shared DefaultView, so each call replaces the
            ' previous id's filter. ToTable.Copy detaches the result from source.
            view.RowFilter = CallerVerifier.GetString2(-1144745252) & CStr(orderId) & CallerVerifier.GetString2(-1144745309)
            If view.Count > 0 Then
                Dim lines As DataTable = view.ToTable.Copy
                lines.TableName = CallerVerifier.GetString2(-1144745337)

                DataAccess.AddStringColumn(lines, CallerVerifier.GetString2(-1144246835), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(lines, CallerVerifier.GetString2(-1144745368), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(lines, CallerVerifier.GetString2(-1144234618), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(lines, CallerVerifier.GetString2(-1144745347), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddDecimalColumn(lines, CallerVerifier.GetString2(-1144745406), True, String.Empty, Decimal.Zero, -1)

                For Each row As DataRow In lines.Rows
                    row.BeginEdit()
                    ' Two scalar queries per row join in ids rendered by ToIdLiteral, so only
                    ' integer text enters the SQL; a null id becomes empty text.
                    Dim sql As String = CallerVerifier.GetString2(-1144745417) & ToIdLiteral(row(CallerVerifier.GetString2(-1144315611))) & CallerVerifier.GetString2(-1144100262)
                    row(CallerVerifier.GetString2(-1144246835)) = DataAccess2.ExecuteScalarString(sql)

                    sql = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144744964), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144745011) & ToIdLiteral(row(CallerVerifier.GetString2(-1144212466))) & CallerVerifier.GetString2(-1144100262)
                    row(CallerVerifier.GetString2(-1144745368)) = DataAccess2.ExecuteScalarString(sql)


                    ' One column is filled with the same fixed text as its own column name,
                    ' another with 50 dashes.
                    row(CallerVerifier.GetString2(-1144234618)) = CallerVerifier.GetString2(-1144234618)
                    row(CallerVerifier.GetString2(-1144745347)) = New String("-"c, 50)

                    ' The decimal column holds the _unitPriceEdit column minus the column
                    ' CountPendingRows compares it with. For example, 10 and 4 give 6; after
                    ' CompleteRowQuantities the two are equal, giving 0.
                    row(CallerVerifier.GetString2(-1144745406)) = row(CallerVerifier.GetString2(-1144126548)) - row(CallerVerifier.GetString2(-1144746541))
                    row.EndEdit()
                Next
                Return lines
            End If
            Return Nothing
        Catch
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Renders an id as invariant-culture integer text for SQL. Nothing or DBNull gives an empty
    ''' string. Numbers go through Convert.ToInt64, which rounds halves to even, so 7.5 gives 8 and
    ''' 6.5 gives 6. Text that is not a number throws FormatException.
    ''' </summary>
    Private Shared Function ToIdLiteral(ByVal value As Object) As String
        If value Is Nothing OrElse value Is DBNull.Value Then Return String.Empty
        Return Convert.ToInt64(value, System.Globalization.CultureInfo.InvariantCulture).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function
    ''' <summary>
    ''' Counts grid rows whose value in fieldName is below the _unitPriceEdit column. For example,
    ''' rows with 2 and 5, 5 and 5, and 0 and 1 give 2. The comparison is late-bound, and any
    ''' exception returns 0, which btnPrint_Click reads as nothing left to print.
    ''' </summary>
    Public Function CountPendingRows(ByVal view As GridView, ByVal fieldName As String) As Integer
        Try
            Dim column As GridColumn = view.Columns.ColumnByFieldName(fieldName)
            Dim count As Integer = 0
            For rowIx As Integer = 0 To view.DataRowCount - 1
                If view.GetRowCellValue(rowIx, column) < view.GetRowCellValue(rowIx, CallerVerifier.GetString2(-1144126548)) Then count += 1
            Next

            Return count
        Catch
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' For every row whose _statusLookUp column equals orderId and whose compared column is still
    ''' below the _unitPriceEdit column, sets the compared column equal to it. For example, 4
    ''' against 10 becomes 10, so CountPendingRows stops counting that row. Rows with a null
    ''' _statusLookUp value are skipped before any comparison.
    ''' </summary>
    Public Sub CompleteRowQuantities(ByVal view As GridView, ByVal orderId As Integer)
        Try
            For rowIx As Integer = 0 To view.DataRowCount - 1
                If view.GetRowCellValue(rowIx, view.Columns(CallerVerifier.GetString2(-1144747068))) Is DBNull.Value Then Continue For
                If view.GetRowCellValue(rowIx, view.Columns(CallerVerifier.GetString2(-1144746541))) < view.GetRowCellValue(rowIx, view.Columns(CallerVerifier.GetString2(-1144126548))) _
                    And view.GetRowCellValue(rowIx, view.Columns(CallerVerifier.GetString2(-1144747068))) = orderId Then
                    view.BeginUpdate()
                    view.SetRowCellValue(rowIx, view.Columns(CallerVerifier.GetString2(-1144746541)), _
                                            view.GetRowCellValue(rowIx, view.Columns(CallerVerifier.GetString2(-1144126548))))
                    view.EndUpdate()

                    view.CloseEditor()
                    view.UpdateCurrentRow()
                End If
            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Prints the checked document once per id row returned by a query, then saves the completed
    ''' lines back to the file. btnPrint stays disabled until the Finally block, which also runs on
    ''' every Exit Sub.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.Click
        Try
            Me.btnPrint.Enabled = False

            Dim button As DevExpress.XtraEditors.CheckButton = ProcessingState.FindChecked(Me.flowDocuments)
            If button Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144746866)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                ' Counts the grid rows still below the _unitPriceEdit column. With none, there is
                ' nothing to print, and the method leaves after an error alert with timeout 5000.
                Dim pendingRows As Integer = Me.CountPendingRows(Me.viewLines, CallerVerifier.GetString2(-1144746541))
                If pendingRows = 0 Then
                    GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144745080)), 5000)
                    Exit Sub
                End If

                Dim path As String = AppHelper.CombinePathSegments(MainMenuHelper.LastQuery, CStr(button.Tag))
                If IO.File.Exists(path) = False Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144746913)), path), CallerVerifier.GetString2(-1144101147))
                    Exit Sub
                End If

                ' The file is read again instead of the grid, so header and lines for printing
                ' come from the file as last saved. The grid is only updated afterwards, by
                ' CompleteRowQuantities.
                Me._documentSet = New System.Data.DataSet
                Me._documentSet.ReadXml(path, XmlReadMode.ReadSchema)

                Dim header As DataTable
                ' A copy of the header table gets a new name, one integer column and eleven string
                ' columns. All later writes go to its first row, so the document must have at
                ' least one header row.
                header = Me._documentSet.Tables(CallerVerifier.GetString2(-1144747002)).Copy
                header.TableName = CallerVerifier.GetString2(-1144110655)

                DataAccess.AddIntColumn(header, CallerVerifier.GetString2(-1144101327), -1, False, 0, False)

                DataAccess.AddStringColumn(header, CallerVerifier.GetString2(-1144099841), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(header, CallerVerifier.GetString2(-1144046671), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(header, CallerVerifier.GetString2(-1144184623), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(header, CallerVerifier.GetString2(-1144118336), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(header, CallerVerifier.GetString2(-1144342076), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(header, CallerVerifier.GetString2(-1144745207), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(header, CallerVerifier.GetString2(-1144745198), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(header, CallerVerifier.GetString2(-1144258423), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(header, CallerVerifier.GetString2(-1144744709), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(header, CallerVerifier.GetString2(-1144099425), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(header, CallerVerifier.GetString2(-1144744764), False, 0, String.Empty, String.Empty, -1)

                header.Rows(0).BeginEdit()
                ' The integer column takes the record code extracted from the path; near the end,
                ' a string column copies it.
                header.Rows(0)(CallerVerifier.GetString2(-1144101327)) = ProcessingState.ExtractRecordCode(path)
                Dim sql As String
                ' When MainForm2.UseLookupNames is set and character 8 of CodeChars matches a
                ' fixed text, three names come from ImportService. Otherwise, the same three are
                ' fetched by scalar queries. Both branches key on the same three header id
                ' columns.
                If ServiceRegistry.GetMainForm2().UseLookupNames And CStr(FormLauncher.CodeChars(8)) = CallerVerifier.GetString2(-1144101506) Then
                    header.Rows(0)(CallerVerifier.GetString2(-1144099841)) = ImportService.GetPeriodName(CInt(Me._documentSet.Tables(CallerVerifier.GetString2(-1144747002)).Rows(0)(CallerVerifier.GetString2(-1144118778))))
                    header.Rows(0)(CallerVerifier.GetString2(-1144342076)) = ImportService.GetCustomerName(CInt(Me._documentSet.Tables(CallerVerifier.GetString2(-1144747002)).Rows(0)(CallerVerifier.GetString2(-1144396810))))
                    header.Rows(0)(CallerVerifier.GetString2(-1144745207)) = ImportService.GetSupplierName(CInt(Me._documentSet.Tables(CallerVerifier.GetString2(-1144747002)).Rows(0)(CallerVerifier.GetString2(-1144226630))))
                Else
                    sql = CallerVerifier.GetString2(-1144744745) & ToIdLiteral(Me._documentSet.Tables(CallerVerifier.GetString2(-1144747002)).Rows(0)(CallerVerifier.GetString2(-1144118778))) _
                        & CallerVerifier.GetString2(-1144100262)
                    header.Rows(0)(CallerVerifier.GetString2(-1144099841)) = DataAccess2.ExecuteScalarString(sql)

                    sql = CallerVerifier.GetString2(-1144744858) & ToIdLiteral(Me._documentSet.Tables(CallerVerifier.GetString2(-1144747002)).Rows(0)(CallerVerifier.GetString2(-1144396810))) _
                        & CallerVerifier.GetString2(-1144100262)
                    header.Rows(0)(CallerVerifier.GetString2(-1144342076)) = DataAccess2.ExecuteScalarString(sql)

                    sql = CallerVerifier.GetString2(-1144744924) & ToIdLiteral(Me._documentSet.Tables(CallerVerifier.GetString2(-1144747002)).Rows(0)(CallerVerifier.GetString2(-1144226630))) _
                        & CallerVerifier.GetString2(-1144100262)
                    header.Rows(0)(CallerVerifier.GetString2(-1144745207)) = DataAccess2.ExecuteScalarString(sql)

                End If

                ' This lookup and the notes query below both key on the same header id column.
                sql = CallerVerifier.GetString2(-1144744461) & ToIdLiteral(Me._documentSet.Tables(CallerVerifier.GetString2(-1144747002)).Rows(0)(CallerVerifier.GetString2(-1144216835))) _
                    & CallerVerifier.GetString2(-1144100262)
                header.Rows(0)(CallerVerifier.GetString2(-1144046671)) = DataAccess2.ExecuteScalarString(sql)

                ' A failed notes query shows its own alert and leaves notes as Nothing; the header
                ' is still completed.
                Dim notes As DataTable = Nothing
                Try
                    sql = CallerVerifier.GetString2(-1144744516) & ToIdLiteral(Me._documentSet.Tables(CallerVerifier.GetString2(-1144747002)).Rows(0)(CallerVerifier.GetString2(-1144216835))) _
                        & CallerVerifier.GetString2(-1144100262)

                    notes = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1144743712))
                Catch
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144743733)), 10000)
                End Try

                sql = CallerVerifier.GetString2(-1144743852) & ToIdLiteral(Me._documentSet.Tables(CallerVerifier.GetString2(-1144747002)).Rows(0)(CallerVerifier.GetString2(-1144397593))) _
                        & CallerVerifier.GetString2(-1144100262)

                header.Rows(0)(CallerVerifier.GetString2(-1144745198)) = DataAccess2.ExecuteScalarString(sql)

                ' The print date and time are taken at the moment of printing, not from the
                ' document.
                header.Rows(0)(CallerVerifier.GetString2(-1144099425)) = AppHelper.GetTodayShortDate()
                header.Rows(0)(CallerVerifier.GetString2(-1144744764)) = AppHelper.GetTimeOfDayText()
                header.Rows(0)(CallerVerifier.GetString2(-1144744709)) = header.Rows(0)(CallerVerifier.GetString2(-1144101327))

                header.Rows(0).EndEdit()

                ' FillNullColumnsWithDefaults is applied to the header row and to every line row
                ' of the file copy before any print set is built.
                DataAccess.FillNullColumnsWithDefaults(header.Rows(0), False)

                Dim lines As DataTable = Me._documentSet.Tables(CallerVerifier.GetString2(-1144746991))
                For Each row As DataRow In lines.Rows
                    DataAccess.FillNullColumnsWithDefaults(row, False)
                Next

                Dim settings As DataTable
                ' The settings table is loaded once and copied into each print set.
                settings = DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), CallerVerifier.GetString2(-1144106252))

                ' lineCounter counts the rows read from the query, and counter counts the ids
                ' whose printing reported success. Together they choose the closing message.
                Dim lineCounter As Integer = 0
                Dim counter As Integer = 0

                ' The query text embeds DataAccess.AppDataFolderName. DataAccess.IsDirty chooses
                ' between a SqlClient reader on DataAccess.ConnectionString and an OleDb reader
                ' from DataAccess2, and both branches run the same loop.
                sql = CallerVerifier.GetString2(-1144743453) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144100262)

                If DataAccess.IsDirty Then
                    Dim reader As System.Data.SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sql, True)
                    If reader.HasRows Then
                        While reader.Read()
                            lineCounter += 1
                            ' Each reader row names one id. BuildLinesTable keeps only the file's
                            ' lines for that id, and an id without lines prints nothing and is not
                            ' counted.
                            Dim orderLines As DataTable = Me.BuildLinesTable(CInt(reader(CallerVerifier.GetString2(-1144101327))), lines)
                            If orderLines IsNot Nothing Then
                                Dim printSet As New DataSet

                                ' The header's field is set from the reader before the header is
                                ' copied. Every table enters printSet as a copy, so each set keeps
                                ' its own values while the same header row is reused for the next
                                ' id.
                                header.Rows(0).BeginEdit()
                                header.Rows(0)(CallerVerifier.GetString2(-1144258423)) = reader(CallerVerifier.GetString2(-1144747068))
                                header.Rows(0).EndEdit()
                                printSet.Tables.Add(header.Copy)

                                printSet.Tables.Add(notes.Copy)

                                printSet.Tables.Add(orderLines.Copy)

                                printSet.Tables.Add(settings.Copy)
                                Dim report As New PrintReport
                                Dim printed As Boolean = True
                                ' The loop bound comes from the reader. Each pass prints one copy
                                ' to the printer and with the report file that the reader names.
                                ' The copy description is the reader value used for the header
                                ' followed by the pass number, for example X1, X2 and X3 for three
                                ' passes.
                                For copyIx As Object = 1 To reader(CallerVerifier.GetString2(-1144743607))

                                    report.PrintToFile = False
                                    report.FileNameToPrint = String.Empty

                                    report.PrintToPrinter1 = True
                                    report.NoPrintingAnyReport = False
                                    report.NumberΟfCopies = 1
                                    report.PrintingPrinters = New String() {CStr(reader(CallerVerifier.GetString2(-1144743612)))}
                                    report.ReportFileNames = New String() {CStr(reader(CallerVerifier.GetString2(-1144743638)))}
                                    report.CopyDescriptions = New String() {CStr(reader(CallerVerifier.GetString2(-1144747068)) & copyIx.ToString)}
                                    If Me._debugExport Then
                                        ' With _debugExport on, each pass writes printSet with its
                                        ' schema to the startup folder. The file name joins the
                                        ' reader id, that same reader value and the pass number
                                        ' between fixed pieces.
                                        printSet.WriteXml(AppHelper.CombinePathSegments(Application.StartupPath,
                                             CallerVerifier.GetString2(-1144743622) & reader(CallerVerifier.GetString2(-1144101327)).ToString & CallerVerifier.GetString2(-1144076964) & _
                                             reader(CallerVerifier.GetString2(-1144747068)).ToString & copyIx.ToString & CallerVerifier.GetString2(-1144109581)),
                                             XmlWriteMode.WriteSchema)
                                    End If

                                    ' printed keeps only the result of the last pass. With a bound
                                    ' below 1 the loop does not run, and printed stays True.
                                    printed = report.Print(printSet)
                                Next

                                ' A success counts the id and completes that id's grid lines
                                ' through CompleteRowQuantities.
                                If printed Then
                                    counter += 1
                                    Me.CompleteRowQuantities(Me.viewLines, CInt(reader(CallerVerifier.GetString2(-1144101327))))
                                End If
                            End If


                        End While
                    Else
                        ' A query with no rows shows a warning and leaves; the Finally block still
                        ' re-enables btnPrint.
                        DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144743627)),
                                                                   TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                    reader.Close()
                    reader = Nothing
                Else
                    ' Runs the same sequence as the SqlClient branch above, using an OleDb reader
                    ' from DataAccess2. A change to one branch needs the same change in the other.
                    Dim reader As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sql, True)
                    If reader.HasRows Then
                        While reader.Read()
                            lineCounter += 1
                            Dim orderLines As DataTable = Me.BuildLinesTable(CInt(reader(CallerVerifier.GetString2(-1144101327))), lines)
                            If orderLines IsNot Nothing Then
                                Dim printSet As New DataSet

                                header.Rows(0).BeginEdit()
                                header.Rows(0)(CallerVerifier.GetString2(-1144258423)) = reader(CallerVerifier.GetString2(-1144747068))
                                header.Rows(0).EndEdit()
                                printSet.Tables.Add(header.Copy)

                                printSet.Tables.Add(notes.Copy)

                                printSet.Tables.Add(orderLines.Copy)

                                printSet.Tables.Add(settings.Copy)
                                Dim report As New PrintReport
                                Dim printed As Boolean = True
                                For copyIx As Object = 1 To reader(CallerVerifier.GetString2(-1144743607))

                                    report.PrintToFile = False
                                    report.FileNameToPrint = String.Empty

                                    report.PrintToPrinter1 = True
                                    report.NoPrintingAnyReport = False
                                    report.NumberΟfCopies = 1
                                    report.PrintingPrinters = New String() {CStr(reader(CallerVerifier.GetString2(-1144743612)))}
                                    report.ReportFileNames = New String() {CStr(reader(CallerVerifier.GetString2(-1144743638)))}
                                    report.CopyDescriptions = New String() {CStr(reader(CallerVerifier.GetString2(-1144747068)) & copyIx.ToString)}
                                    If Me._debugExport Then
                                        printSet.WriteXml(AppHelper.CombinePathSegments(Application.StartupPath,
                                             CallerVerifier.GetString2(-1144743622) & reader(CallerVerifier.GetString2(-1144101327)).ToString & CallerVerifier.GetString2(-1144076964) & _
                                             reader(CallerVerifier.GetString2(-1144747068)).ToString & copyIx.ToString & CallerVerifier.GetString2(-1144109581)),
                                             XmlWriteMode.WriteSchema)
                                    End If

                                    printed = report.Print(printSet)
                                Next

                                If printed Then
                                    counter += 1
                                    Me.CompleteRowQuantities(Me.viewLines, CInt(reader(CallerVerifier.GetString2(-1144101327))))
                                End If
                            End If


                        End While
                    Else
                        DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144743627)),
                                                                   TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                    reader.Close()
                    reader = Nothing
                End If


                ' After at least one success, ExportData writes the grid lines, now completed for
                ' the printed ids, back to the same file before the success alert.
                If counter > 0 Then
                    Me.ExportData(path)
                    GridHelper.ShowAlert(Me, CInt(FormLauncher.MaxTextLength), 3, TranslationModule.Translate(CallerVerifier.GetString2(-1144140556)), TranslationModule.Translate(CallerVerifier.GetString2(-1144743340)), ImageResources.LoadBitmap044())

                ElseIf counter = 0 And lineCounter = 0 Then
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144743421)), 10000)
                Else
                    ' Reached when rows were read but none printed successfully.
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144742994)), 10000)
                End If
            End If

        Catch exception As Exception
            GridHelper.ShowTimedAlert(exception.Message.ToString, 10000)
        Finally
            Me.btnPrint.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Writes the grid's current lines into the document file while keeping the file's other
    ''' tables. A missing file only shows a message, and an empty grid writes nothing. Both checks
    ''' sit before the Try, so _documentSet is left untouched on those paths.
    ''' </summary>
    Public Sub ExportData(ByVal path As String)
        If IO.File.Exists(path) = False Then
            DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144746913)), path), CallerVerifier.GetString2(-1144101147))
            Exit Sub
        End If
        If Me.viewLines.DataRowCount = 0 Then Exit Sub
        Try

            Me._documentSet = New System.Data.DataSet
            Me._documentSet.ReadXml(path, XmlReadMode.ReadSchema)

            ' The file's lines table is removed and replaced by a copy of the table behind the
            ' grid, reached through the grid's DataView.
            Me._documentSet.Tables.Remove(CallerVerifier.GetString2(-1144746991))

            Me._linesTable = DirectCast(Me.viewLines.DataSource, System.Data.DataView).Table()

            ' The rename and FillNullColumnsWithDefaults act on the grid's own table, so the
            ' grid's rows change too, not only the copy that is written out.
            Me._linesTable.TableName = CallerVerifier.GetString2(-1144746991)

            For Each row As DataRow In Me._linesTable.Rows
                DataAccess.FillNullColumnsWithDefaults(row, False)
            Next


            ' A copy is added because a DataTable can belong to only one DataSet, and the grid's
            ' table already belongs to the set LoadDocument created.
            Me._documentSet.Tables.Add(Me._linesTable.Copy())
            AppHelper.SaveDataSetAsXml(Me._documentSet, path, False)
        Catch exception As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(exception.Message.ToString, CallerVerifier.GetString2(-1144101147))
        Finally
            Me._documentSet.Dispose()
            Me._documentSet = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Checks the order before saving, in this order: grid rows, order id, supplier id, store id,
    ''' then approval. The first failure shows its message and returns False, and any exception also
    ''' returns False.
    ''' </summary>
    Private Function ValidateOrder() As Boolean
        Try
            If Me.viewLines.DataRowCount = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144743082)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If ProcessingState.ActiveRecord.OrderId = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144743163)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If ProcessingState.ActiveRecord.SupplierId = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144742734)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If ProcessingState.ActiveRecord.StoreId = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144742839)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            ' The approver check applies only when character 8 of CodeChars matches a fixed text
            ' and MainForm2.RequireApproval is set. An ApproverId of 0 then blocks the save.
            If CStr(FormLauncher.CodeChars(8)) = CallerVerifier.GetString2(-1144099316) Then
                If ServiceRegistry.GetMainForm2().RequireApproval And ProcessingState.ActiveRecord.ApproverId = 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144742890)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End If
            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Stamps ActiveRecord with today's date and the current time, then reloads status and series.
    ''' SaveOrder calls this before validation, so both the stamp and _rootId are current when the
    ''' script is built.
    ''' </summary>
    Public Sub ResetOrderStamp()
        Try


            ' CDate parses the text from GetTodayShortDate using the current culture.
            ProcessingState.ActiveRecord.OrderDate = CDate(AppHelper.GetTodayShortDate())
            ProcessingState.ActiveRecord.OrderTime = AppHelper.GetTimeOfDayText()
            Me.LoadOrderStatus()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Clears Series and SeriesNumber, then refreshes the status fields from scalar queries on
    ''' ActiveRecord.OrderId. Each query text is built into the shared DataAccess.ControlTypeName
    ''' before it runs, so that property holds the last query afterwards.
    ''' </summary>
    Private Sub LoadOrderStatus()
        Try


            ProcessingState.ActiveRecord.Series = String.Empty
            ProcessingState.ActiveRecord.SeriesNumber = 0
            If ProcessingState.ActiveRecord.OrderId > 0 Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144355260) & CStr(ProcessingState.ActiveRecord.OrderId) & CallerVerifier.GetString2(-1144100262)
                Me._hasRecord = DataAccess2.ExecuteScalarBool(DataAccess.ControlTypeName)

                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144742175) & CStr(ProcessingState.ActiveRecord.OrderId) & CallerVerifier.GetString2(-1144100262)
                ' CShort throws for counts above 32767. The empty Catch then leaves the remaining
                ' flags as they were.
                Me._lineCount = CShort(DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))
                ' Without lines, the two line queries are skipped and _pendingCount is set to 0.
                If Me._lineCount > 0 Then
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144742240) & CStr(ProcessingState.ActiveRecord.OrderId) & CallerVerifier.GetString2(-1144100262)
                    Me._hasLines = DataAccess2.ExecuteScalarBool(DataAccess.ControlTypeName)

                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144742273) & CStr(ProcessingState.ActiveRecord.OrderId) & CallerVerifier.GetString2(-1144100262)
                    Me._pendingCount = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                Else
                    Me._pendingCount = 0
                End If
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144742352) & CStr(ProcessingState.ActiveRecord.OrderId) & CallerVerifier.GetString2(-1144100262)
                Me._isPrinted = DataAccess2.ExecuteScalarBool(DataAccess.ControlTypeName)

                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144741902) & CStr(ProcessingState.ActiveRecord.OrderId) & CallerVerifier.GetString2(-1144100262)
                Me._isCancelled = DataAccess2.ExecuteScalarBool(DataAccess.ControlTypeName)

                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144741964) & CStr(ProcessingState.ActiveRecord.OrderId) & CallerVerifier.GetString2(-1144100262)
                Me._isFinal = DataAccess2.ExecuteScalarBool(DataAccess.ControlTypeName)

                ' Series numbering runs only for an order that exists and is not final; otherwise
                ' Series stays empty and SeriesNumber stays 0.
                If Me._hasRecord And Not Me._isFinal Then Me.ComputeSeriesNumber(False)
            Else
                ' For an order id of 0 or below, only the printed and cancelled flags are reset;
                ' the other flags keep their values from the previous call.
                Me._isPrinted = False
                Me._isCancelled = False
            End If
        Catch

        Finally


        End Try
    End Sub
    ''' <summary>
    ''' Finds the order's root id and series, then picks the next free series number. When a root
    ''' exists, the root's series and the order's series must match. On a mismatch, an error is
    ''' shown and SeriesNumber stays 0, as LoadOrderStatus set it.
    ''' </summary>
    Private Sub ComputeSeriesNumber(ByVal includeCurrent As Boolean)
        Try

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144742068) & CStr(ProcessingState.ActiveRecord.OrderId) & CallerVerifier.GetString2(-1144100262)
            Me._rootId = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)

            Dim rootSeries As String = String.Empty
            ' A root id of 0 means the order is its own root, and only its own series is read.
            If Me._rootId = 0 Then
                Me._rootId = ProcessingState.ActiveRecord.OrderId
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144509307) & CStr(ProcessingState.ActiveRecord.OrderId) & CallerVerifier.GetString2(-1144100262)
                ProcessingState.ActiveRecord.Series = DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName)

            Else
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144509307) & Me._rootId.ToString & CallerVerifier.GetString2(-1144100262)
                rootSeries = DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName)

                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144509307) & CStr(ProcessingState.ActiveRecord.OrderId) & CallerVerifier.GetString2(-1144100262)
                ProcessingState.ActiveRecord.Series = DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName)


                If ProcessingState.ActiveRecord.Series <> rootSeries Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144742140)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144354656) & Me._rootId.ToString & CallerVerifier.GetString2(-1144100262)
            Dim found As Integer
            ' The search starts from a number queried for the root, plus 1 when includeCurrent is
            ' True. The loop increments before each check, so a base of 5 tries 6 first, or 7 with
            ' includeCurrent, and moves upward until the existence query returns 0.
            Dim counter As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName) + IIf(includeCurrent, 1, 0)
            Do
                counter += 1
                ' An empty series uses a query without the series condition.
                If ProcessingState.ActiveRecord.Series = String.Empty Then
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144692732) & CStr(ProcessingState.ActiveRecord.OrderId) & CallerVerifier.GetString2(-1144692302) & counter.ToString & CallerVerifier.GetString2(-1144253922)
                Else
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144692732) & CStr(ProcessingState.ActiveRecord.OrderId) & CallerVerifier.GetString2(-1144692372) & ProcessingState.ActiveRecord.Series & CallerVerifier.GetString2(-1144692391) & counter.ToString & CallerVerifier.GetString2(-1144253922)
                End If
                found = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            Loop Until found = IIf(True, 0, 1)

            ProcessingState.ActiveRecord.SeriesNumber = counter
        Catch

        End Try

    End Sub
    ''' <summary>
    ''' Fills _scriptLines with one statement per grid row, then one per _extraKeys entry.
    ''' clearFirst True discards statements left from an earlier save.
    ''' </summary>
    Private Sub BuildLineScripts(ByVal clearFirst As Boolean)
        Try

            Dim rowsCount As Integer = Me.viewLines.DataRowCount

            If clearFirst Then Me._scriptLines.Clear()


            For rowIx As Integer = 0 To rowsCount - 1
                Dim dr As DataRow = Me.viewLines.GetDataRow(rowIx)

                If dr.RowState = DataRowState.Unchanged And False Then Continue For

                Dim regID As Integer = AppHelper.ToInt32Safe(Me.viewLines.GetRowCellValue(rowIx,
                                                Me.viewLines.Columns.ColumnByFieldName(Me._keyField)))

                If dr.RowState = DataRowState.Added Or True Or regID = 0 Then
                    ' The row's current values are copied into _fieldValues in _fieldNames order.
                    ' BuildUpdateScript then turns them into one statement for _tableName keyed by
                    ' _keyField, with two one-item lists of fixed names as extra arguments.
                    GridHelper.GetRowValuesByFields(Me.viewLines, rowIx, Me._fieldNames, Me._fieldValues)
                    Me._scriptLines.Add(GridHelper.BuildUpdateScript(Me.viewLines, Me._tableName, Me._keyField, Me._columns, Me._fieldNames, Me._fieldValues, _
                                            New List(Of String)(New String() {CallerVerifier.GetString2(-1144746660)}),
                                            New List(Of String)(New String() {CallerVerifier.GetString2(-1144518802)}), False))
                End If

            Next

            For lineIx As Integer = 0 To Me._extraKeys.Count - 1
                ' Each extra key produces a statement built from _tableName, _keyField and the key
                ' text.
                Me._scriptLines.Add(CallerVerifier.GetString2(-1144253916) & Me._tableName & CallerVerifier.GetString2(-1144252861) & Me._keyField & CallerVerifier.GetString2(-1144252835) & Me._extraKeys(lineIx))
            Next

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Saves ActiveRecord and the grid lines in one batch and returns the id from ExecuteSqlBatch.
    ''' It returns 0 when a gate, the validation or the batch fails, or on any exception. isNew True
    ''' adds statements for the previously saved order plus a closing statement.
    ''' </summary>
    Private Function SaveOrder(ByVal isNew As Boolean) As Integer
        Try
            ' When MainMenuHelper.SentinelValue equals 657893, the gate is
            ' ProcessingState.IsLicenseExceeded. Otherwise it is the CodeChars(7) check that Load
            ' also makes.
            If MainMenuHelper.SentinelValue = 657893 Then
                If ProcessingState.IsLicenseExceeded() Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144099471)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return 0
                End If
            Else
                If CStr(FormLauncher.CodeChars(7)) = CallerVerifier.GetString2(-1144099316) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144747127)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return 0
                End If
            End If

            ' Must come before ValidateOrder and the script. It stamps date and time and, through
            ' LoadOrderStatus, sets _rootId and the series used below.
            Me.ResetOrderStamp()

            If Not Me.ValidateOrder() Then Return 0

            ' ClearZeroCellValues runs on the _statusLookUp column again, so values entered since
            ' loading get the same treatment before they are scripted.
            GridHelper.ClearZeroCellValues(Me.viewLines, CallerVerifier.GetString2(-1144747068))

            Dim dcl As String

            dcl = CallerVerifier.GetString2(-1144692470)
            dcl += CallerVerifier.GetString2(-1144692037)
            dcl += CallerVerifier.GetString2(-1144692141)
            dcl += CallerVerifier.GetString2(-1144495455)

            ' The header statement is assembled by concatenation. It starts with four fixed
            ' pieces, then the order, supplier and store ids separated by a fixed text, then the
            ' date with day and month swapped and wrapped in DataAccess.LogFolderName, then the
            ' escaped time.
            dcl = dcl & CStr(ProcessingState.ActiveRecord.OrderId) & CallerVerifier.GetString2(-1144066343) & CStr(ProcessingState.ActiveRecord.SupplierId) & CallerVerifier.GetString2(-1144066343) & CStr(ProcessingState.ActiveRecord.StoreId) & CallerVerifier.GetString2(-1144066343)
            dcl = dcl & CallerVerifier.GetString2(-1144691741) & DataAccess.LogFolderName & AppHelper.SwapDayMonthFormat(CStr(ProcessingState.ActiveRecord.OrderDate)) & DataAccess.LogFolderName & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(ProcessingState.ActiveRecord.OrderTime) & CallerVerifier.GetString2(-1144016215)

            ' The Format helpers append the remaining header values one per call, in the order
            ' listed.
            dcl += ProcessingState.FormatCount(ProcessingState.ActiveRecord.DepartmentId)
            dcl += ProcessingState.FormatCount(ProcessingState.ActiveRecord.ApproverId)
            dcl += ProcessingState.FormatCount(ProcessingState.ActiveRecord.PaymentId)
            dcl += ProcessingState.FormatCount(ProcessingState.ActiveRecord.ShippingId)
            dcl += ProcessingState.FormatCount(ProcessingState.ActiveRecord.CurrencyId)
            dcl += ProcessingState.FormatText(ProcessingState.ActiveRecord.Remarks)
            dcl += ProcessingState.FormatText(ProcessingState.ActiveRecord.Reference)
            dcl += ProcessingState.FormatText(ProcessingState.ActiveRecord.Terms)

            Dim savedId As Integer
            Dim discountType As Integer
            ' Discount and charge types are written as 0 when their amount is zero. For example, a
            ' discount of 0 with type 3 writes 0, while a discount of 5 with type 3 writes 3.
            If ProcessingState.ActiveRecord.DiscountAmount = Decimal.Zero Then discountType = 0 Else discountType = ProcessingState.ActiveRecord.DiscountTypeId
            dcl += ProcessingState.FormatCount(discountType)
            Dim chargeType As Integer
            If ProcessingState.ActiveRecord.ChargeAmount = Decimal.Zero Then chargeType = 0 Else chargeType = ProcessingState.ActiveRecord.ChargeTypeId
            dcl += ProcessingState.FormatCount(chargeType)
            dcl += ProcessingState.FormatAmount(ProcessingState.ActiveRecord.DiscountAmount)
            dcl += ProcessingState.FormatAmount(ProcessingState.ActiveRecord.ChargeAmount)
            ' The urgent flag writes DataAccess.AppDataFolderName when set and a fixed text
            ' otherwise, followed by the separator.
            dcl += IIf(ProcessingState.ActiveRecord.IsUrgent, DataAccess.AppDataFolderName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343)
            dcl += ProcessingState.FormatText(ProcessingState.ActiveRecord.Notes)
            dcl += ProcessingState.FormatText(ProcessingState.PrimaryRecord.UserName)

            ' The final character of the accumulated text is dropped before the closing text is
            ' appended.
            dcl = dcl.Substring(0, dcl.Length - 1) & CallerVerifier.GetString2(-1144100262)

            ' Row scripts are rebuilt from scratch so a second save does not repeat the first
            ' save's statements.
            Me.BuildLineScripts(True)

            ' This statement and many below embed the _rootId that ComputeSeriesNumber set.
            Me._scriptLines.Add(CallerVerifier.GetString2(-1144691715) & Me._rootId.ToString & CallerVerifier.GetString2(-1144100262))

            ' DataAccess.IsDirty, the same flag that picks the SqlClient reader in btnPrint_Click,
            ' selects between two sets of follow-up statements. In either set, when character 1 of
            ' CodeChars matches a fixed text, three more statements are added that include
            ' FormLauncher.PendingAmount with its decimal point normalized.
            If DataAccess.IsDirty Then
                Me._scriptLines.Add(CallerVerifier.GetString2(-1144691838) & Me._rootId.ToString & CallerVerifier.GetString2(-1144691503))

                Me._scriptLines.Add(CallerVerifier.GetString2(-1144354088) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144354208) & CStr(FormLauncher.ColorSchemeIndex) & _
                 CallerVerifier.GetString2(-1144353827) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144354043) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144691569))

                Me._scriptLines.Add(CallerVerifier.GetString2(-1144353437) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144691264))
                Me._scriptLines.Add(CallerVerifier.GetString2(-1144691268))

                Me._scriptLines.Add(CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) _
                        & CallerVerifier.GetString2(-1144277653) _
                        & CallerVerifier.GetString2(-1144277634) _
                        & CallerVerifier.GetString2(-1144277379) _
                        & CallerVerifier.GetString2(-1144277136) _
                        & CallerVerifier.GetString2(-1144276866) _
                        & CallerVerifier.GetString2(-1144276613) _
                        & CallerVerifier.GetString2(-1144510311) _
                        & CallerVerifier.GetString2(-1144691160))

                Me._scriptLines.Add(CallerVerifier.GetString2(-1144690696))
                Me._scriptLines.Add(CallerVerifier.GetString2(-1144690260))
                If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                    Me._scriptLines.Add(CallerVerifier.GetString2(-1144689991))
                    Me._scriptLines.Add(CallerVerifier.GetString2(-1144351023) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144351153) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144689907))
                    Me._scriptLines.Add(CallerVerifier.GetString2(-1144689642))
                End If

            Else
                Me._scriptLines.Add(CallerVerifier.GetString2(-1144688952) & Me._rootId.ToString & CallerVerifier.GetString2(-1144691503))
                Me._scriptLines.Add(CallerVerifier.GetString2(-1144349287) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144348982) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144349090) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144348738) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144689093))
                Me._scriptLines.Add(CallerVerifier.GetString2(-1144353437) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144691264))

                Me._scriptLines.Add(CallerVerifier.GetString2(-1144688717))
                Me._scriptLines.Add(CallerVerifier.GetString2(-1144688608))
                Me._scriptLines.Add(CallerVerifier.GetString2(-1144688335))

                Me._scriptLines.Add(CallerVerifier.GetString2(-1144687621))
                If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                    Me._scriptLines.Add(CallerVerifier.GetString2(-1144687810))
                    Me._scriptLines.Add(CallerVerifier.GetString2(-1144297797) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297555) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144687143))
                    Me._scriptLines.Add(CallerVerifier.GetString2(-1144686860))
                End If
            End If
            ' For a new order, statements keyed by _savedId are added when an earlier
            ' SaveOrder(False) stored one; the fifth of them is chosen by IsDirty. A final
            ' statement, also chosen by IsDirty, is added in every isNew case.
            If isNew Then
                If Me._savedId > 0 Then
                    Me._scriptLines.Add(CallerVerifier.GetString2(-1144687093) & CStr(Me._savedId) & CallerVerifier.GetString2(-1144100262))
                    Me._scriptLines.Add(CallerVerifier.GetString2(-1144686640) & CStr(Me._savedId) & CallerVerifier.GetString2(-1144686698))
                    Me._scriptLines.Add(CallerVerifier.GetString2(-1144686773) & CStr(Me._savedId) & CallerVerifier.GetString2(-1144100262))
                    Me._scriptLines.Add(CallerVerifier.GetString2(-1144509247) & CStr(Me._savedId) & CallerVerifier.GetString2(-1144686841))
                    If DataAccess.IsDirty Then
                        Me._scriptLines.Add(CallerVerifier.GetString2(-1144509510) & CStr(Me._savedId) & CallerVerifier.GetString2(-1144100262))
                    Else
                        Me._scriptLines.Add(CallerVerifier.GetString2(-1144298284) & CStr(Me._savedId) & CallerVerifier.GetString2(-1144100262))
                    End If
                End If

                If DataAccess.IsDirty Then
                    Me._scriptLines.Add(CallerVerifier.GetString2(-1144686832))
                Else
                    Me._scriptLines.Add(CallerVerifier.GetString2(-1144687621))
                End If
            End If
            ' Runs the header statement and _scriptLines as one batch; a return value above 0 is
            ' the saved id.
            savedId = DataAccess2.ExecuteSqlBatch(Me, dcl, True, Me._scriptLines, 0, Nothing, String.Empty, Nothing, True)

            ' On success, ActiveRecord.SavedId is updated, and for a save of the current order
            ' _savedId is updated too, which lets SaveNewOrder proceed. For example,
            ' SaveOrder(False) returning 42 sets _savedId to 42, and the next SaveOrder(True) adds
            ' the statements keyed by 42.
            If savedId > 0 Then
                ProcessingState.ActiveRecord.SavedId = savedId
                If Not isNew Then
                    Me._savedId = savedId
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251170)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return 0
            End If
            Return savedId
        Catch exception As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(exception.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0
        Finally

        End Try


    End Function
    ''' <summary>
    ''' Commits the open cell editor first. When UpdateCurrentRow reports that the row could not be
    ''' posted, nothing is saved and 0 is returned.
    ''' </summary>
    Private Function SaveCurrentOrder() As Integer
        Try
            Me.viewLines.CloseEditor()
            If Me.viewLines.UpdateCurrentRow Then
                Return Me.SaveOrder(False)
            End If

            Return 0
        Catch
            Return 0
        End Try
    End Function
    Private Function SaveNewOrder() As Integer
        Try

            ' When MainForm2 has pending orders, the current order must be saved before a new one.
            ' SaveAndPrintCurrent is tried once, and the second check reads _savedId again rather
            ' than that call's return value, returning 0 if the save did not happen.
            If Me._savedId = 0 And ServiceRegistry.GetMainForm2().PendingOrderCount > 0 Then
                Me.SaveAndPrintCurrent()
            End If


            If Me._savedId = 0 And ServiceRegistry.GetMainForm2().PendingOrderCount > 0 Then

                Return 0

            End If
            ' The editor is committed and the row posted before the new order's fields are
            ' replaced, as SaveCurrentOrder does.
            Me.viewLines.CloseEditor()
            If Me.viewLines.UpdateCurrentRow() Then
                ' The new order takes its id and discount type from the MainForm2 slot and DefaultDiscount as
                ' its amount, replacing the values loaded from the document.
                ProcessingState.ActiveRecord.OrderId = ServiceRegistry.GetMainForm2().CurrentOrderId
                ProcessingState.ActiveRecord.DiscountTypeId = ServiceRegistry.GetMainForm2().CurrentDiscountTypeId
                ProcessingState.ActiveRecord.DiscountAmount = ProcessingState.ActiveRecord.DefaultDiscount
                Return Me.SaveOrder(True)
            Else

                Return 0
            End If
        Catch
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Saves the current order and prints it; a successful save also increments
    ''' MainForm2.ChangeCounter. btnSave is disabled during the call and re-enabled in Finally,
    ''' whatever the result.
    ''' </summary>
    Private Function SaveAndPrintCurrent() As Integer
        Try
            Me.btnSave.Enabled = False
            Dim res As Integer = Me.SaveCurrentOrder()
            If res > 0 Then
                ServiceRegistry.GetMainForm2().ChangeCounter += 1
                Me.PrintOrder(res)
            End If
            Return res
        Catch
            Return 0
        Finally
            Me.btnSave.Enabled = True

        End Try
    End Function
    ''' <summary>
    ''' Only ids above 0 are sent to ReportContext.PrintJobRunner.RunPrintJob, with fixed flags and
    ''' zero amounts. Errors are shown in a message box.
    ''' </summary>
    Private Sub PrintOrder(ByVal num As Integer)
        Try
            If num > 0 Then
                ReportContext.PrintJobRunner.RunPrintJob(Me, num, False, False, False,
                                              Decimal.Zero, Decimal.Zero, True,
                                              True, True, True, String.Empty, String.Empty,
                                              0, Nothing)
            End If

        Catch exception As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(exception.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        Me.SaveAndPrintCurrent()
    End Sub
    ''' <summary>
    ''' Saves a new order, then prints it when the returned id is above 0.
    ''' </summary>
    Private Function SaveNewAndPrint() As Integer
        Try
            Dim result As Integer = Me.SaveNewOrder()
            If result > 0 Then
                Me.PrintOrder(result)
            End If
            Return result

        Catch
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' After a successful new-order save, increments MainForm2.ChangeCounter and deletes the
    ''' checked document's file and button through btnDelete_Click. If SaveNewOrder first saved the
    ''' current order, ChangeCounter has already gone up once, so one click can raise it by 2.
    ''' </summary>
    Private Sub btnSync_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSync.Click
        Try
            Me.btnSync.Enabled = False
            If Me.SaveNewAndPrint() > 0 Then
                ServiceRegistry.GetMainForm2().ChangeCounter += 1
                Me.btnDelete_Click(Nothing, Nothing)
            End If
        Catch exception As Exception
            GridHelper.ShowTimedAlert(exception.Message.ToString, 10000)
        Finally
            Me.btnSync.Enabled = True

        End Try
    End Sub
    ''' <summary>
    ''' Opens CategoryPickerForm for the checked document without blocking. The picker is owned by
    ''' this form, so it closes along with it. It receives a query built into
    ''' DataAccess.ControlTypeName, nine settings from MainForm2, ActiveRecord.ApproverId and the
    ''' document path.
    ''' </summary>
    Private Sub btnCategories_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCategories.Click
        Try

            Dim button As DevExpress.XtraEditors.CheckButton = ProcessingState.FindChecked(Me.flowDocuments)
            If button Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144746866)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                Dim path As String = AppHelper.CombinePathSegments(MainMenuHelper.LastQuery, CStr(button.Tag))
                If IO.File.Exists(path) = False Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144745711)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144686508) & DataAccess.ExportFolderName _
                             & CallerVerifier.GetString2(-1144686098)
                    Dim picker As New CategoryPickerForm(Nothing, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1144686134)), _
                                           DataAccess.ControlTypeName, ServiceRegistry.GetMainForm2().PickerSetting1, ServiceRegistry.GetMainForm2().PickerSetting2,
                                           ServiceRegistry.GetMainForm2().PickerSetting3, ServiceRegistry.GetMainForm2().PickerSetting4, ServiceRegistry.GetMainForm2().PickerSetting5, ServiceRegistry.GetMainForm2().PickerSetting6,
                                           ServiceRegistry.GetMainForm2().PickerSetting7, ServiceRegistry.GetMainForm2().PickerSetting8, ServiceRegistry.GetMainForm2().PickerSetting9, Nothing, _
                                           String.Empty, 0, ProcessingState.ActiveRecord.ApproverId, path, CallerVerifier.GetString2(-1144396810))
                    Me.AddOwnedForm(picker)
                    picker.Show()
                End If
            End If
        Catch
        End Try

    End Sub

#Region "Grid Events"
    ''' <summary>
    ''' Colours the rows whose _statusLookUp value is null or 0, the same rows
    ''' UpdateMissingStatusText lists. Negative row handles, which the grid uses for group and
    ''' special rows, are skipped.
    ''' </summary>
    Private Sub viewLines_RowStyle(ByVal sender As Object, ByVal e As RowStyleEventArgs) Handles viewLines.RowStyle
        Try
            Dim view As GridView = DirectCast(sender, GridView)
            If Not e.RowHandle < 0 Then
                If view.GetRowCellValue(e.RowHandle, view.Columns(CallerVerifier.GetString2(-1144747068))) Is DBNull.Value Then
                    ' Both colours are named in settings, read with a fallback argument and
                    ' converted by Color.FromName. The null and 0 cases share both setting keys
                    ' and the first fallback, and differ only in the fallback for BackColor2.
                    e.Appearance.BackColor = Color.FromName(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517670), CallerVerifier.GetString2(-1144475732))))
                    e.Appearance.BackColor2 = Color.FromName(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517703), CallerVerifier.GetString2(-1144475732))))
                ElseIf view.GetRowCellValue(e.RowHandle, view.Columns(CallerVerifier.GetString2(-1144747068))) = 0 Then
                    e.Appearance.BackColor = Color.FromName(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517670), CallerVerifier.GetString2(-1144475732))))
                    e.Appearance.BackColor2 = Color.FromName(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517703), CallerVerifier.GetString2(-1144517747))))
                End If
            End If
        Catch exception As Exception
            GridHelper.ShowTimedAlert(exception.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Load's Finally also calls this, so the grid starts in the checkbox's state.
    ''' </summary>
    Private Sub chkAutoWidth_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAutoWidth.CheckedChanged
        Me.viewLines.OptionsView.ColumnAutoWidth = Me.chkAutoWidth.Checked
    End Sub
#End Region

End Class
