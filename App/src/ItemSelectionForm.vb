' Lets the user split the quantity of the grid row focused in a caller's GridView across the
' members of one or two groups, and stores that split in a DataTable the caller passes in. Load
' reads style options from an XML settings file and reads the row's document, article and
' quantity. It loads the group members of the document's configuration into parallel lists, then
' builds one check button per member and one result button per member or member pair. Counts and
' availability figures are kept inside each result button's text and parsed back out by helper
' methods; a summary table filled from four queries per document supplies the availability
' figures. Check buttons and the positive-only toggle drive ApplyFilters, and saving replaces the
' article's rows in the passed table and can write the total back to the source row.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

''' <summary>
''' Nothing is read from the database until the Load handler runs, and the order of Load's steps
''' matters because each one reads fields or controls that an earlier one filled.
''' </summary>
Public NotInheritable Class ItemSelectionForm
    ''' <summary>
    ''' The caller's table, kept as the same object, so the caller sees rows that SaveSelection
    ''' deletes or adds. LoadExistingQuantities reads it, and SaveSelection rewrites the rows whose
    ''' article column equals articleId.
    ''' </summary>
    Private allocationTable As DataTable
    ''' <summary>
    ''' Each button kind has three integer style values here, three matching texts below and one
    ''' flag, all from the settings file. The filter set styles the check buttons, the item set
    ''' styles result buttons whose count is zero, and the active set styles result buttons with a
    ''' nonzero count. They stay 0, Nothing or False when no settings file is parsed.
    ''' </summary>
    Private filterStyle1 As Integer
    Private filterStyle2 As Integer
    Private filterStyle3 As Integer
    Private itemStyle1 As Integer
    Private itemStyle2 As Integer
    Private itemStyle3 As Integer
    Private activeStyle1 As Integer
    Private activeStyle2 As Integer
    Private activeStyle3 As Integer
    ''' <summary>
    ''' Splitter positions from the settings file, applied in LoadRowData only after a nonzero
    ''' documentId has been read.
    ''' </summary>
    Private mainSplitterPosition As Integer
    Private secondSplitterPosition As Integer
    Private filterStyleText1 As String
    Private filterStyleText2 As String
    Private filterStyleText3 As String
    Private itemStyleText1 As String
    Private itemStyleText2 As String
    Private itemStyleText3 As String
    Private activeStyleText1 As String
    Private activeStyleText2 As String
    Private activeStyleText3 As String
    Private filterStyleFlag As Boolean
    Private itemStyleFlag As Boolean
    Private activeStyleFlag As Boolean
    ''' <summary>
    ''' Used when no check button is checked (in both panels if a second group exists): True shows
    ''' every result button that passes the positive-only rule, and False lets the group rule hide
    ''' them all.
    ''' </summary>
    Private showAllWhenNoneChecked As Boolean
    Private query As String
    ''' <summary>
    ''' Read from the focused grid row in LoadRowData; a value of zero tells the Load handler to
    ''' stop after LoadRowData. It is also placed into every query that BuildResultTable runs.
    ''' </summary>
    Public documentId As Integer
    ''' <summary>
    ''' LoadExistingQuantities and SaveSelection match allocation rows on this value, and
    ''' LoadRowData requires it to be above zero before it loads any group.
    ''' </summary>
    Public articleId As Integer
    Private sourceView As GridView
    ''' <summary>
    ''' Handle of the row that had focus when the form loaded; SaveSelection falls back to it when
    ''' the current focused handle gives no data row.
    ''' </summary>
    Private rowHandle As Integer
    Private rowDescription As String
    ''' <summary>
    ''' Filled by LoadRowData. A secondaryGroupId of 0 puts the whole form in single-group mode: the
    ''' top buttons are not built, and result buttons and summary rows are keyed by the primary id
    ''' alone.
    ''' </summary>
    Public configurationId As Integer
    Public primaryGroupId As Integer
    Public secondaryGroupId As Integer
    Public configurationName As String
    Public primaryGroupName As String
    Public secondaryGroupName As String

    ''' <summary>
    ''' Parallel lists: index i of the ids, names and descriptions lists describes the same group
    ''' member, taken from one reader row. CreateFilterButtons and BuildResultTable index them
    ''' together, so entries must always be appended to all three lists at once.
    ''' </summary>
    Private primaryIds As List(Of String) = New List(Of String)
    Private secondaryIds As List(Of String) = New List(Of String)
    Private primaryDescriptions As List(Of String) = New List(Of String)
    Private secondaryDescriptions As List(Of String) = New List(Of String)
    Private primaryNames As List(Of String) = New List(Of String)
    Private secondaryNames As List(Of String) = New List(Of String)

    ''' <summary>
    ''' Set to the Tag of the last check button turned on through either filter handler.
    ''' </summary>
    Private lastCheckedId As Integer
    Private allocationRow As DataRow
    ''' <summary>
    ''' Holds one row per primary id, or one per primary and secondary pair, and has two key columns
    ''' so that Rows.Find can match query results. It is shown in the report window and read by
    ''' ApplyAvailability.
    ''' </summary>
    Private summaryTable As DataTable = New DataTable
    ''' <summary>
    ''' Set just before SaveSelection closes the form, so FormClosing does not ask about unsaved
    ''' amounts.
    ''' </summary>
    Private saved As Boolean = False
    ''' <summary>
    ''' While True, ApplyFilters returns at once. The expand handlers set it around bulk checking so
    ''' that the filter runs once at the end rather than once per button.
    ''' </summary>
    Private suppressFilter As Boolean = False

    ''' <summary>
    ''' Only keeps the view and the table. Nothing is read from them until Load, so the row focused
    ''' in the view at Load time is the one the form edits.
    ''' </summary>
    Public Sub New(ByVal view As GridView, ByRef table As DataTable)
        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata 
        ' InitializeComponent().

        sourceView = view
        allocationTable = table

    End Sub

    ''' <summary>
    ''' Reads a settings file path from DataAccess.SettingsKey, asks for another file when that one
    ''' does not exist, and parses every style, splitter and filter option from child elements of
    ''' the XML root.
    ''' </summary>
    Private Sub LoadButtonSettings()
        Try
            Dim fileName As String = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144011262), String.Empty))
            ' A missing file is reported first and the user then picks a file; if the dialog gives
            ' back an empty string, the length check below skips parsing.
            If Not File.Exists(fileName) Then
                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144011247)), fileName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                fileName = AppHelper.ShowOpenFileDialog(CallerVerifier.GetString2(-1144010948), String.Empty)
            End If
            If fileName.Length > 0 Then
                Dim root As XElement = XDocument.Load(fileName).Root
                ' Each element must exist and hold text that Integer.Parse or Boolean.Parse
                ' accepts. The first one that fails throws and the Catch shows the message; fields
                ' assigned before it keep their new values, and the fields after it keep their old
                ' ones.
                filterStyle2 = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144302082)).Value)
                filterStyle3 = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144302130)).Value)
                filterStyle1 = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144302115)).Value)
                filterStyleText1 = root.Element(CallerVerifier.GetString2(-1144302174)).Value
                filterStyleText2 = root.Element(CallerVerifier.GetString2(-1144302154)).Value
                filterStyleText3 = root.Element(CallerVerifier.GetString2(-1144302182)).Value
                filterStyleFlag = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1144302227)).Value)
                itemStyle2 = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144302210)).Value)
                itemStyle3 = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144302269)).Value)
                itemStyle1 = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144302249)).Value)
                itemStyleText1 = root.Element(CallerVerifier.GetString2(-1144302279)).Value
                itemStyleText2 = root.Element(CallerVerifier.GetString2(-1144302334)).Value
                itemStyleText3 = root.Element(CallerVerifier.GetString2(-1144301845)).Value
                itemStyleFlag = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1144301837)).Value)
                activeStyle2 = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144301887)).Value)
                activeStyle3 = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144301867)).Value)
                activeStyle1 = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144301896)).Value)
                activeStyleText1 = root.Element(CallerVerifier.GetString2(-1144301951)).Value
                activeStyleText2 = root.Element(CallerVerifier.GetString2(-1144301975)).Value
                activeStyleText3 = root.Element(CallerVerifier.GetString2(-1144301967)).Value
                activeStyleFlag = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1144301992)).Value)
                mainSplitterPosition = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144302035)).Value)
                secondSplitterPosition = Integer.Parse(root.Element(CallerVerifier.GetString2(-1144302020)).Value)
                showAllWhenNoneChecked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1144302078)).Value)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the summary columns and seeds one zero row per member or member pair from the lists
    ''' LoadRowData filled. It then runs four queries for documentId and copies each query's value
    ''' column into one decimal column of the matching row. The columns are added on every call, and
    ''' the shown code calls this once, from Load.
    ''' </summary>
    Public Sub BuildResultTable()
        Dim targetRow, sourceRow, tableRow As DataRow
        Dim data As DataTable
        Dim sql As String
        Dim i, j, k As Integer
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            summaryTable.TableName = CallerVerifier.GetString2(-1144302060)
            sql = String.Empty
            DataAccess.AddIntColumn(summaryTable, CallerVerifier.GetString2(-1144301596), -1, False, 0, False)
            DataAccess.AddStringColumn(summaryTable, CallerVerifier.GetString2(-1144301578), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddIntColumn(summaryTable, CallerVerifier.GetString2(-1144301651), -1, False, 0, False)
            DataAccess.AddStringColumn(summaryTable, CallerVerifier.GetString2(-1144302438), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddDecimalColumn(summaryTable, CallerVerifier.GetString2(-1144301633), True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddDecimalColumn(summaryTable, CallerVerifier.GetString2(-1144301678), True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddDecimalColumn(summaryTable, CallerVerifier.GetString2(-1144301705), True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddDecimalColumn(summaryTable, CallerVerifier.GetString2(-1144301778), True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddDecimalColumn(summaryTable, CallerVerifier.GetString2(-1144301817), True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddDecimalColumn(summaryTable, CallerVerifier.GetString2(-1144301330), True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddDecimalColumn(summaryTable, CallerVerifier.GetString2(-1144357670), True, String.Empty, Decimal.Zero, -1)
            ' The two integer id columns form a composite key, so each Rows.Find below takes two
            ' values in this order: primary id, then secondary id.
            summaryTable.PrimaryKey = New DataColumn() {summaryTable.Columns(CallerVerifier.GetString2(-1144301596)), summaryTable.Columns(CallerVerifier.GetString2(-1144301651))}

            If configurationId > 0 Then
                ' In single-group mode there is one row per primary id, and the secondary key
                ' column is not assigned here. The Find calls in this mode pass 0 for it, so they
                ' match only if that column holds 0 on these rows.
                If secondaryGroupId = 0 Then
                    For i = 0 To primaryIds.Count - 1
                        tableRow = summaryTable.NewRow()
                        ' The ids come from the lists as strings; assigning them to the integer
                        ' key column converts them, so a non-numeric id throws and control goes to
                        ' the Catch.
                        tableRow(CallerVerifier.GetString2(-1144301596)) = primaryIds(i)
                        tableRow(CallerVerifier.GetString2(-1144301578)) = primaryNames(i)
                        ' Every decimal column starts at 0, so a member that appears in no query
                        ' still gives numeric operands to ComputeTableTotals.
                        tableRow(CallerVerifier.GetString2(-1144301778)) = 0
                        tableRow(CallerVerifier.GetString2(-1144301705)) = 0
                        tableRow(CallerVerifier.GetString2(-1144301678)) = 0
                        tableRow(CallerVerifier.GetString2(-1144301633)) = 0
                        tableRow(CallerVerifier.GetString2(-1144301817)) = 0
                        tableRow(CallerVerifier.GetString2(-1144301330)) = 0
                        tableRow(CallerVerifier.GetString2(-1144357670)) = 0
                        summaryTable.Rows.Add(tableRow)
                    Next
                ElseIf secondaryIds IsNot Nothing Then
                    ' In two-group mode the rows are the cross product of the two lists: 3 primary
                    ' ids and 4 secondary ids give 12 rows, each with both keys set.
                    For j = 0 To primaryIds.Count - 1
                        For k = 0 To secondaryIds.Count - 1
                            tableRow = summaryTable.NewRow()
                            tableRow(CallerVerifier.GetString2(-1144301596)) = primaryIds(j)
                            tableRow(CallerVerifier.GetString2(-1144301651)) = secondaryIds(k)
                            tableRow(CallerVerifier.GetString2(-1144301578)) = primaryNames(j)
                            tableRow(CallerVerifier.GetString2(-1144302438)) = secondaryNames(k)
                            tableRow(CallerVerifier.GetString2(-1144301778)) = 0
                            tableRow(CallerVerifier.GetString2(-1144301705)) = 0
                            tableRow(CallerVerifier.GetString2(-1144301678)) = 0
                            tableRow(CallerVerifier.GetString2(-1144301633)) = 0
                            tableRow(CallerVerifier.GetString2(-1144301817)) = 0
                            tableRow(CallerVerifier.GetString2(-1144301330)) = 0
                            tableRow(CallerVerifier.GetString2(-1144357670)) = 0
                            summaryTable.Rows.Add(tableRow)
                        Next
                    Next
                End If

                If secondaryGroupId = 0 Then
                    ' Each query is a fixed prefix, then documentId, then a suffix. Two queries
                    ' share this prefix, and two more share the prefix below. ComputeTableTotals
                    ' adds one column from each prefix into each of its two sums.
                    sql = CallerVerifier.GetString2(-1144301321) & documentId.ToString() & CallerVerifier.GetString2(-1144301247)
                    data = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1144099859))
                    If data IsNot Nothing Then
                        For Each sourceRow In data.Rows
                            ' Each result row is matched on its primary id and 0. A row whose id
                            ' was not among the loaded members finds nothing and is ignored, and a
                            ' later result row with the same id overwrites the earlier value.
                            targetRow = summaryTable.Rows.Find(New Object() {sourceRow(CallerVerifier.GetString2(-1144301294)), 0})
                            If targetRow IsNot Nothing Then
                                targetRow.BeginEdit()
                                targetRow(CallerVerifier.GetString2(-1144301705)) = sourceRow(CallerVerifier.GetString2(-1144300819))
                                targetRow.EndEdit()
                            End If
                        Next
                    End If

                    sql = CallerVerifier.GetString2(-1144301321) & documentId.ToString() & CallerVerifier.GetString2(-1144300808)
                    data = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1144099859))
                    If data IsNot Nothing Then
                        For Each sourceRow In data.Rows
                            targetRow = summaryTable.Rows.Find(New Object() {sourceRow(CallerVerifier.GetString2(-1144301294)), 0})
                            If targetRow IsNot Nothing Then
                                targetRow.BeginEdit()
                                targetRow(CallerVerifier.GetString2(-1144301778)) = sourceRow(CallerVerifier.GetString2(-1144300819))
                                targetRow.EndEdit()
                            End If
                        Next
                    End If

                    sql = CallerVerifier.GetString2(-1144300920) & documentId.ToString() & CallerVerifier.GetString2(-1144300788)
                    data = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1144099859))
                    If data IsNot Nothing Then
                        For Each sourceRow In data.Rows
                            targetRow = summaryTable.Rows.Find(New Object() {sourceRow(CallerVerifier.GetString2(-1144301294)), 0})
                            If targetRow IsNot Nothing Then
                                targetRow.BeginEdit()
                                targetRow(CallerVerifier.GetString2(-1144301633)) = sourceRow(CallerVerifier.GetString2(-1144300819))
                                targetRow.EndEdit()
                            End If
                        Next
                    End If

                    sql = CallerVerifier.GetString2(-1144300920) & documentId.ToString() & CallerVerifier.GetString2(-1144300322)
                    data = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1144099859))
                    If data IsNot Nothing Then
                        For Each sourceRow In data.Rows
                            targetRow = summaryTable.Rows.Find(New Object() {sourceRow(CallerVerifier.GetString2(-1144301294)), 0})
                            If targetRow IsNot Nothing Then
                                targetRow.BeginEdit()
                                targetRow(CallerVerifier.GetString2(-1144301678)) = sourceRow(CallerVerifier.GetString2(-1144300819))
                                targetRow.EndEdit()
                            End If
                        Next
                    End If
                Else
                    ' The two-group branch follows the same four-column pattern, but each result
                    ' row also carries a secondary id, which becomes the second key value for
                    ' Find.
                    sql = CallerVerifier.GetString2(-1144300433) & documentId.ToString() & CallerVerifier.GetString2(-1144299792)
                    data = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1144099859))
                    If data IsNot Nothing Then
                        For Each sourceRow In data.Rows
                            targetRow = summaryTable.Rows.Find(New Object() {sourceRow(CallerVerifier.GetString2(-1144301294)), sourceRow(CallerVerifier.GetString2(-1144299883))})
                            If targetRow IsNot Nothing Then
                                targetRow.BeginEdit()
                                targetRow(CallerVerifier.GetString2(-1144301705)) = sourceRow(CallerVerifier.GetString2(-1144300819))
                                targetRow.EndEdit()
                            End If
                        Next
                    End If

                    sql = CallerVerifier.GetString2(-1144300433) & documentId.ToString() & CallerVerifier.GetString2(-1144299936)
                    data = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1144099859))
                    If data IsNot Nothing Then
                        For Each sourceRow In data.Rows
                            targetRow = summaryTable.Rows.Find(New Object() {sourceRow(CallerVerifier.GetString2(-1144301294)), sourceRow(CallerVerifier.GetString2(-1144299883))})
                            If targetRow IsNot Nothing Then
                                targetRow.BeginEdit()
                                targetRow(CallerVerifier.GetString2(-1144301778)) = sourceRow(CallerVerifier.GetString2(-1144300819))
                                targetRow.EndEdit()
                            End If
                        Next
                    End If

                    sql = CallerVerifier.GetString2(-1144300028) & documentId.ToString() & CallerVerifier.GetString2(-1144315748)
                    data = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1144099859))
                    If data IsNot Nothing Then
                        For Each sourceRow In data.Rows
                            targetRow = summaryTable.Rows.Find(New Object() {sourceRow(CallerVerifier.GetString2(-1144301294)), sourceRow(CallerVerifier.GetString2(-1144299883))})
                            If targetRow IsNot Nothing Then
                                targetRow.BeginEdit()
                                targetRow(CallerVerifier.GetString2(-1144301633)) = sourceRow(CallerVerifier.GetString2(-1144300819))
                                targetRow.EndEdit()
                            End If
                        Next
                    End If

                    sql = CallerVerifier.GetString2(-1144300028) & documentId.ToString() & CallerVerifier.GetString2(-1144315855)
                    data = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1144099859))
                    If data IsNot Nothing Then
                        For Each sourceRow In data.Rows
                            targetRow = summaryTable.Rows.Find(New Object() {sourceRow(CallerVerifier.GetString2(-1144301294)), sourceRow(CallerVerifier.GetString2(-1144299883))})
                            If targetRow IsNot Nothing Then
                                targetRow.BeginEdit()
                                targetRow(CallerVerifier.GetString2(-1144301678)) = sourceRow(CallerVerifier.GetString2(-1144300819))
                                targetRow.EndEdit()
                            End If
                        Next
                    End If
                End If
            Else
                ' Without a configuration the summary table keeps its columns but gets no rows,
                ' and only the Finally steps still run.
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144315435)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Placed in Finally, so rows that were filled before a failed query still get their
            ' totals.
            ComputeTableTotals()
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ComputeTableTotals()
        ' Any failure, such as a DBNull value copied in from a query, ends the loop silently, and
        ' the remaining rows get no totals.
        Try
            For Each row As DataRow In summaryTable.Rows
                row.BeginEdit()
                ' Example: values of 10 and 5 in the first pair give a first sum of 15, and values
                ' of 4 and 3 in the second pair give a second sum of 7. The difference is 15 - 7 =
                ' 8, and ApplyAvailability shows that figure on the row's result button.
                row(CallerVerifier.GetString2(-1144301817)) = row(CallerVerifier.GetString2(-1144301633)) + row(CallerVerifier.GetString2(-1144301705))
                row(CallerVerifier.GetString2(-1144301330)) = row(CallerVerifier.GetString2(-1144301678)) + row(CallerVerifier.GetString2(-1144301778))
                row(CallerVerifier.GetString2(-1144357670)) = row(CallerVerifier.GetString2(-1144301817)) - row(CallerVerifier.GetString2(-1144301330))
                row.EndEdit()
            Next
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Reads the focused source row and, for a data row with a nonzero document id, loads the
    ''' configuration and its group members into the fields and parallel lists. The loading sequence
    ''' exists twice: through SqlDataReader when DataAccess.IsDirty is True, and through
    ''' OleDbDataReader otherwise. Both copies read the same column names and must be kept in step.
    ''' </summary>
    Private Sub LoadRowData()
        Dim reader As SqlDataReader
        Dim oleReader As OleDbDataReader
        Try
            rowHandle = sourceView.FocusedRowHandle
            ' Group rows are turned away before any cell is read, and documentId is set to zero so
            ' that Load stops.
            If sourceView.IsGroupRow(rowHandle) Then
                documentId = 0
                rowDescription = String.Empty
                articleId = 0
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144315538)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' Closing from inside Load does not stop the handler, so Load checks documentId
                ' and skips the remaining load steps.
                Me.Close()
            Else
                rowHandle = sourceView.FocusedRowHandle
                ' CInt throws on a DBNull cell and the Catch reports it; a zero id is handled the
                ' same way as a group row.
                documentId = CInt(sourceView.GetRowCellValue(rowHandle, sourceView.Columns(CallerVerifier.GetString2(-1144315611))))
                If documentId = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144315538)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.Close()
                    Return
                End If
                ' The saved splitter positions are applied only after a usable document id is
                ' known.
                mainSplitContainer.SplitterPosition = mainSplitterPosition
                rightSplitContainer.SplitterPosition = secondSplitterPosition
                articleId = CInt(sourceView.GetRowCellValue(rowHandle, sourceView.Columns(CallerVerifier.GetString2(-1144101327))))
                rowDescription = CStr(sourceView.GetRowCellValue(rowHandle, sourceView.Columns(CallerVerifier.GetString2(-1144123753))))
                Me.Text = CallerVerifier.GetString2(-1144315599) & rowDescription
                ' The row's quantity, rounded to FormLauncher.UnitPrecision, is kept as caption
                ' text, and UpdateTotals parses it back to work out the remaining amount.
                selectedNameItem.Caption = AppHelper.ParseRoundedDecimal(sourceView.GetRowCellValue(rowHandle, sourceView.Columns(CallerVerifier.GetString2(-1144126548))), FormLauncher.UnitPrecision).ToString()
                ' A scalar query on documentId returns the configuration; a value of 0 or less,
                ' like an articleId of 0 or less, leads to the message in the outer Else and no
                ' groups are loaded.
                configurationId = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144315160) & CStr(documentId) & CallerVerifier.GetString2(-1144100262))

                If configurationId > 0 And articleId > 0 Then
                    ' Selects the data path. Both branches read the configuration row first, then
                    ' the members of each group, with the same columns in the same order.
                    If DataAccess.IsDirty Then
                        query = CallerVerifier.GetString2(-1144315172) & CStr(configurationId) & CallerVerifier.GetString2(-1144100262)
                        reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, query, True)
                        ' Only the first configuration row is read. If there is none, the reader
                        ' is closed and the method returns with empty lists, while documentId
                        ' stays nonzero so Load goes on with its later steps.
                        If reader.HasRows Then
                            reader.Read()
                            configurationName = CStr(reader(CallerVerifier.GetString2(-1144246832)))
                            primaryGroupId = CInt(reader(CallerVerifier.GetString2(-1144315026)))
                            secondaryGroupId = CInt(reader(CallerVerifier.GetString2(-1144315016)))
                            primaryGroupName = CStr(reader(CallerVerifier.GetString2(-1144315062)))
                            secondaryGroupName = CStr(reader(CallerVerifier.GetString2(-1144315045)))
                        Else
                            reader.Close()
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144315052)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return
                        End If
                        reader.Close()

                        leftGroup.Text = primaryGroupName
                        expandCheckItem.Caption = primaryGroupName & CallerVerifier.GetString2(-1144314711)
                        ' One query per group id; each reader row adds an id, a name and a
                        ' description to the three lists at the same index.
                        query = CallerVerifier.GetString2(-1144314742) & CStr(primaryGroupId) & CallerVerifier.GetString2(-1144051193)
                        reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, query, True)
                        If reader.HasRows Then
                            Do While reader.Read()
                                primaryIds.Add(CStr(reader(CallerVerifier.GetString2(-1144314380))))
                                primaryNames.Add(CStr(reader(CallerVerifier.GetString2(-1144314427))))
                                primaryDescriptions.Add(CStr(reader(CallerVerifier.GetString2(-1144314415))))
                            Loop
                        End If
                        reader.Close()
                        reader = Nothing
                        ' An empty group is reported but the form continues, with no buttons for
                        ' that group.
                        If primaryIds.Count = 0 Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144314464)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

                        ' Without a second group, the right splitter shows only its second panel
                        ' and the second expand toggle is removed, which matches the single-group
                        ' mode used by every later step.
                        If secondaryGroupId > 0 Then
                            topGroup.Text = secondaryGroupName
                            secondExpandCheckItem.Caption = secondaryGroupName & CallerVerifier.GetString2(-1144314711)
                            query = CallerVerifier.GetString2(-1144314742) & CStr(secondaryGroupId) & CallerVerifier.GetString2(-1144051193)
                            reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, query, True)
                            If reader.HasRows Then
                                Do While reader.Read()
                                    secondaryIds.Add(CStr(reader(CallerVerifier.GetString2(-1144314380))))
                                    secondaryNames.Add(CStr(reader(CallerVerifier.GetString2(-1144314427))))
                                    secondaryDescriptions.Add(CStr(reader(CallerVerifier.GetString2(-1144314415))))
                                Loop
                            End If
                            reader.Close()
                            reader = Nothing
                            If secondaryIds.Count = 0 Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144314151)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Else
                            rightSplitContainer.PanelVisibility = SplitPanelVisibility.Panel2
                            secondExpandCheckItem.Visibility = BarItemVisibility.Never
                        End If
                    Else
                        ' The OleDb path repeats the SqlClient sequence above through DataAccess2,
                        ' with its own query prefixes for the configuration and the member lists.
                        query = CallerVerifier.GetString2(-1144313870) & CStr(configurationId) & CallerVerifier.GetString2(-1144100262)
                        oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, query, True)
                        If oleReader.HasRows Then
                            oleReader.Read()
                            configurationName = CStr(oleReader(CallerVerifier.GetString2(-1144246832)))
                            primaryGroupId = CInt(oleReader(CallerVerifier.GetString2(-1144315026)))
                            secondaryGroupId = CInt(oleReader(CallerVerifier.GetString2(-1144315016)))
                            primaryGroupName = CStr(oleReader(CallerVerifier.GetString2(-1144315062)))
                            secondaryGroupName = CStr(oleReader(CallerVerifier.GetString2(-1144315045)))
                        Else
                            oleReader.Close()
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144315052)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return
                        End If
                        oleReader.Close()

                        leftGroup.Text = primaryGroupName
                        expandCheckItem.Caption = primaryGroupName & CallerVerifier.GetString2(-1144314711)
                        query = CallerVerifier.GetString2(-1144313706) & CStr(primaryGroupId) & CallerVerifier.GetString2(-1144051193)
                        oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, query, True)
                        If oleReader.HasRows Then
                            Do While oleReader.Read()
                                primaryIds.Add(CStr(oleReader(CallerVerifier.GetString2(-1144314380))))
                                primaryNames.Add(CStr(oleReader(CallerVerifier.GetString2(-1144314427))))
                                primaryDescriptions.Add(CStr(oleReader(CallerVerifier.GetString2(-1144314415))))
                            Loop
                        End If
                        oleReader.Close()
                        oleReader = Nothing
                        If primaryIds.Count = 0 Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144314464)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

                        If secondaryGroupId > 0 Then
                            topGroup.Text = secondaryGroupName
                            secondExpandCheckItem.Caption = secondaryGroupName & CallerVerifier.GetString2(-1144314711)
                            query = CallerVerifier.GetString2(-1144313706) & CStr(secondaryGroupId) & CallerVerifier.GetString2(-1144051193)
                            oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, query, True)
                            If oleReader.HasRows Then
                                Do While oleReader.Read()
                                    secondaryIds.Add(CStr(oleReader(CallerVerifier.GetString2(-1144314380))))
                                    secondaryNames.Add(CStr(oleReader(CallerVerifier.GetString2(-1144314427))))
                                    secondaryDescriptions.Add(CStr(oleReader(CallerVerifier.GetString2(-1144314415))))
                                Loop
                            End If
                            oleReader.Close()
                            oleReader = Nothing
                            If secondaryIds.Count = 0 Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144314151)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Else
                            rightSplitContainer.PanelVisibility = SplitPanelVisibility.Panel2
                            secondExpandCheckItem.Visibility = BarItemVisibility.Never
                        End If
                    End If
                Else
                    ' When articleId or configurationId is not positive, the message names the row
                    ' and nothing is loaded. documentId keeps the value read, so Load still runs
                    ' its remaining steps on empty lists.
                    XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144313414)), rowDescription), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Also clears the ItemSelectionForm slot, so the slot is empty even when FormClosing did not run its Finally.
    ''' </summary>
    Private Sub ItemSelectionForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        ServiceRegistry.SetItemSelectionForm(Nothing)
        ' Bounds are saved here as well as in FormClosing, so the final bounds are stored once the
        ' close actually happens.
        FormLauncher.SaveFormBounds(Me)
    End Sub

    ''' <summary>
    ''' Adds one check button per list index to the left panel, and to the top panel when a second
    ''' group exists, passing each member's name, id and description. It then unchecks them all and
    ''' adds the button count to the group caption.
    ''' </summary>
    Private Sub CreateFilterButtons()
        Try
            ' SuspendLayout and ResumeLayout bracket the additions, so each panel is laid out once
            ' instead of once per button.
            leftFlowPanel.SuspendLayout()
            Dim i, j As Integer
            For i = 0 To primaryIds.Count - 1
                ProcessingState.AddCheckButton(leftFlowPanel, primaryNames(i), primaryIds(i), filterStyle1, filterStyle2, filterStyle3, AddressOf PrimaryFilter_CheckedChanged, filterStyleFlag, filterStyleText1, filterStyleText2, filterStyleText3, primaryDescriptions(i), 7, Nothing)
            Next
            leftFlowPanel.ResumeLayout()
            ' Everything starts unchecked, so the first ApplyFilters pass in Load depends on
            ' showAllWhenNoneChecked.
            ProcessingState.SetAllChecked(leftFlowPanel, False)
            ' The format combines the group name that LoadRowData put in the caption with the
            ' number of buttons now in the panel.
            leftGroup.Text = String.Format(CallerVerifier.GetString2(-1144313525), leftGroup.Text, leftFlowPanel.Controls.Count)

            If secondaryGroupId > 0 Then
                topFlowPanel.SuspendLayout()
                For j = 0 To secondaryIds.Count - 1
                    ProcessingState.AddCheckButton(topFlowPanel, secondaryNames(j), secondaryIds(j), filterStyle1, filterStyle2, filterStyle3, AddressOf SecondaryFilter_CheckedChanged, filterStyleFlag, filterStyleText1, filterStyleText2, filterStyleText3, secondaryDescriptions(j), 7, Nothing)
                Next
                topFlowPanel.ResumeLayout()
                ProcessingState.SetAllChecked(topFlowPanel, False)
                topGroup.Text = String.Format(CallerVerifier.GetString2(-1144313525), topGroup.Text, topFlowPanel.Controls.Count)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Refilters the result buttons after any primary toggle, then records the button's Tag if the
    ''' button is now checked. Errors, such as a Tag that is not numeric, are ignored.
    ''' </summary>
    Private Sub PrimaryFilter_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim button As CheckButton = CType(sender, CheckButton)
            ApplyFilters()
            If button.Checked Then lastCheckedId = CInt(button.Tag)
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Same as the primary handler, for buttons in the top panel.
    ''' </summary>
    Private Sub SecondaryFilter_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim button As CheckButton = CType(sender, CheckButton)
            ApplyFilters()
            If button.Checked Then lastCheckedId = CInt(button.Tag)
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Opens a number entry window for the clicked result button; the window is owned by this form
    ''' and receives the button itself. When FormLauncher.ActivateOwnedForm finds an owned form
    ''' under the given name, that form is brought forward and no new window opens. SetButtonCount,
    ''' ApplyButtonState and UpdateTotals are public, so code outside this class can change a
    ''' button's count.
    ''' </summary>
    Private Sub ResultButton_EditValue(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim button As SimpleButton = CType(sender, SimpleButton)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144313509)) Then
                Dim entryForm As New NumberEntryForm(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144313515)), button.Text), 0, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1144234618)), 8, Nothing, Decimal.Zero, button, False, False)
                Me.AddOwnedForm(entryForm)
                entryForm.Show()
            End If
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Asks for confirmation before closing when an amount was entered but not saved. The amount
    ''' caption is parsed with 8 decimals, and a total of zero or less closes without asking. Only
    ''' Yes lets the close go ahead; No, which is the default button, and Cancel both set e.Cancel.
    ''' </summary>
    Private Sub ItemSelectionForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try

            Dim amount As Decimal = AppHelper.ParseRoundedDecimal(Me.amountItem.Caption, 8)
            If Not saved And amount > 0 Then
                Select Case XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144313586)), Me.amountItem.Caption, CallerVerifier.GetString2(-1144108132)), TranslationModule.Translate(CallerVerifier.GetString2(-1144313253)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    Case System.Windows.Forms.DialogResult.Yes
                    Case Else
                        e.Cancel = True

                End Select
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs even when closing is cancelled, so the bounds are saved while the form stays
            ' open. The ItemSelectionForm slot is cleared only when the close goes ahead.
            If Not e.Cancel Then ServiceRegistry.SetItemSelectionForm(Nothing)
            FormLauncher.SaveFormBounds(Me)
        End Try
    End Sub

    ''' <summary>
    ''' The steps run in a fixed order. Settings come first because LoadRowData applies the splitter
    ''' positions, and LoadRowData must come before the button builders that read its lists. Result
    ''' buttons must exist before ApplyAvailability and LoadExistingQuantities write into their
    ''' text, and UpdateTotals and ApplyFilters run last because they read those values. An
    ''' exception stops the sequence and is shown as a timed alert, while translation still runs in
    ''' Finally.
    ''' </summary>
    Private Sub ItemSelectionForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Registers this form in the ItemSelectionForm slot. Both FormClosing and FormClosed clear it again.
            ServiceRegistry.SetItemSelectionForm(Me)

            FormLauncher.RestoreFormBounds(Me, 1000, 760)
            LoadButtonSettings()
            LoadRowData()
            ' LoadRowData sets this to 0 for a group row or a missing id, and in those cases it
            ' has already called Close.
            If documentId = 0 Then Return
            CreateFilterButtons()
            BuildResultTable()
            CreateResultButtons()
            ApplyAvailability()
            LoadExistingQuantities()
            UpdateTotals()
            ApplyFilters()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, mainBarManager, Nothing)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the result buttons from the check buttons now in the panels, not from the lists: one
    ''' per primary button, or one per primary and secondary pair, in panel order. The text joins
    ''' the captions with one separator and the Tag joins the Tags with another.
    ''' GetPrimaryFilterButton splits the text at the first separator, and GetSecondaryFilterButton
    ''' and SaveSelection split the Tag, so names and ids must not contain their separator.
    ''' </summary>
    Private Sub CreateResultButtons()
        Dim primaryButton As CheckButton
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            resultPanel.SuspendLayout()
            ' Clears any earlier buttons so the panel is rebuilt from scratch.
            resultPanel.Controls.Clear()

            For Each primaryButton In leftFlowPanel.Controls

                If secondaryGroupId > 0 Then
                    For Each secondaryButton As CheckButton In topFlowPanel.Controls
                        ' Example: primary buttons A and B with secondary buttons X, Y and Z give
                        ' six result buttons, A with X through B with Z, each tagged with both
                        ' member ids. GetButtonCount and GetButtonAvailable later read numbers
                        ' back out of this text, so the shape given here decides what they find.
                        ProcessingState.AddButton(resultPanel, primaryButton.Text & CallerVerifier.GetString2(-1144132237) & secondaryButton.Text & CallerVerifier.GetString2(-1144313330), CStr(primaryButton.Tag & CallerVerifier.GetString2(-1144313313) & secondaryButton.Tag), itemStyle1, itemStyle2, itemStyle3, AddressOf ResultButton_Click, itemStyleFlag, itemStyleText1, itemStyleText2, itemStyleText3, String.Empty, 7, AddressOf ResultButton_EditValue)
                    Next
                Else
                    ProcessingState.AddButton(resultPanel, primaryButton.Text & CallerVerifier.GetString2(-1144313330), CStr(primaryButton.Tag), itemStyle1, itemStyle2, itemStyle3, AddressOf ResultButton_Click, itemStyleFlag, itemStyleText1, itemStyleText2, itemStyleText3, String.Empty, 7, AddressOf ResultButton_EditValue)
                End If
            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            resultPanel.ResumeLayout()
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Each click adds exactly 1 to the count kept in the button text, then refreshes the totals
    ''' captions and the button's style from that count.
    ''' </summary>
    Private Sub ResultButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim button As SimpleButton = CType(sender, SimpleButton)
            Dim count As Decimal = GetButtonCount(button)
            SetButtonCount(button, count + 1)
            UpdateTotals()
            ApplyButtonState(button)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Uses the active style for any nonzero count, negative counts included, and the item style
    ''' for zero.
    ''' </summary>
    Public Sub ApplyButtonState(ByVal button As SimpleButton)
        Try
            Dim count As Decimal = GetButtonCount(button)
            If count <> 0 Then
                ProcessingState.ApplyButtonStyle(button, activeStyle1, activeStyle2, activeStyle3, activeStyleFlag, activeStyleText1, activeStyleText2, activeStyleText3, String.Empty, 7)
            Else
                ProcessingState.ApplyButtonStyle(button, itemStyle1, itemStyle2, itemStyle3, itemStyleFlag, itemStyleText1, itemStyleText2, itemStyleText3, String.Empty, 7)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Maps a result button back to the check button of its primary member. If the text has a
    ''' separator, the part before the first one is used as a control key, which matches only a
    ''' check button whose Name equals that caption. Otherwise the whole Tag is compared with the
    ''' check button Tags.
    ''' </summary>
    Private Function GetPrimaryFilterButton(ByVal button As SimpleButton) As CheckButton
        Try
            Dim separatorIndex As Integer = button.Text.IndexOf(CallerVerifier.GetString2(-1144132237))
            If separatorIndex > -1 Then
                Dim primaryName As String = button.Text.Substring(0, separatorIndex)

                ' The Controls string indexer looks up by Name and returns Nothing when no control
                ' matches, and the cast then gives Nothing as well.
                Return CType(leftFlowPanel.Controls(primaryName), CheckButton)
            Else
                Return FindButtonByTag(leftFlowPanel, CStr(button.Tag))
            End If

        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Linear search by Tag. Because Tag is an Object, the comparison is late bound and compares it
    ''' as text with tag. Returns Nothing when no button matches or when a control in the panel is
    ''' not a CheckButton.
    ''' </summary>
    Private Function FindButtonByTag(ByVal panel As System.Windows.Forms.FlowLayoutPanel, ByVal tag As String) As CheckButton
        Try
            For Each button As CheckButton In panel.Controls
                If button.Tag = tag Then
                    Return button
                End If
            Next

            Return Nothing
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Takes everything after the first separator in the Tag as the secondary id. Example: a
    ''' 7-character Tag with the separator at index 3 gives the substring starting at 4 with length
    ''' 7 - 3 - 1 = 3, which is the last three characters. A Tag without a separator, as in
    ''' single-group mode, gives Nothing.
    ''' </summary>
    Private Function GetSecondaryFilterButton(ByVal button As SimpleButton) As CheckButton
        Try
            Dim separatorIndex As Integer = button.Tag.IndexOf(CallerVerifier.GetString2(-1144313313))
            If separatorIndex > -1 Then
                Dim secondaryTag As String = button.Tag.Substring(separatorIndex + 1, button.Tag.ToString.Length - separatorIndex - 1)
                Return FindButtonByTag(topFlowPanel, secondaryTag)
            Else
                Return Nothing
            End If
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Builds a control key from both ids with one format string, or uses the primary id alone, and
    ''' looks up a control with that Name in the result panel.
    ''' </summary>
    Private Function GetResultButton(ByVal primaryId As String, ByVal secondaryId As String) As SimpleButton
        Try
            Dim id As String
            If secondaryId.Length > 0 Then
                id = String.Format(CallerVerifier.GetString2(-1144312847), primaryId, secondaryId)
            Else
                id = primaryId
            End If
            Return CType(resultPanel.Controls(id), SimpleButton)
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Unlike GetResultButton, compares the ids with a property of each control read through
    ''' CallByName, so it does not depend on control Names. ApplyAvailability and
    ''' LoadExistingQuantities call it with ids taken from table rows.
    ''' </summary>
    Private Function FindResultButton(ByVal primaryId As String, ByVal secondaryId As String) As SimpleButton
        Try
            Dim id As String
            ' An empty secondary id means matching on the primary id alone; callers pass it for
            ' rows whose secondary id is 0.
            If secondaryId.Length > 0 Then
                id = String.Format(CallerVerifier.GetString2(-1144312894), primaryId, secondaryId)
            Else
                id = primaryId
            End If

            For Each result As Object In resultPanel.Controls
                If CallByName(result, CallerVerifier.GetString2(-1144312868), CallType.Get) = id Then
                    Return CType(result, SimpleButton)
                End If
            Next

            Return Nothing
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Sets each result button's visibility from the check buttons and the positive-only toggle. A
    ''' progress bar advances once per button, and the visible-count caption is updated at the end.
    ''' </summary>
    Private Sub ApplyFilters()
        Dim button As SimpleButton
        Dim visibleByGroup As Boolean
        Dim secondaryChecked As Integer
        Dim primaryButton As CheckButton
        Dim visibleCount As Integer = 0
        Try
            If suppressFilter Then Exit Sub

            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim showAll As Boolean = False
            Dim position As Integer
            Dim visibleByAmount As Boolean
            Dim available As Decimal

            secondaryChecked = 0
            ' The number checked in each panel drives the rules below; in two-group mode, showAll
            ' requires both panels to have nothing checked.
            Dim primaryChecked As Integer = ProcessingState.CountChecked(leftFlowPanel, True)
            If secondaryGroupId > 0 Then
                secondaryChecked = ProcessingState.CountChecked(topFlowPanel, True)
                If primaryChecked = 0 And secondaryChecked = 0 Then
                    ' showAll becomes True only when showAllWhenNoneChecked is True and nothing
                    ' relevant is checked, so the override further down applies only in that case.
                    showAll = showAllWhenNoneChecked
                End If
            Else
                If primaryChecked = 0 And showAllWhenNoneChecked Then
                    showAll = showAllWhenNoneChecked
                End If
            End If

            Dim count As Decimal = 0
            available = 0

            Me.progressEditItem.Visibility = BarItemVisibility.Always
            Me.progressEditItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144202038))

            ' The progress bar runs from 0 to the number of buttons in the panel.
            Me.progressRepository.Maximum = Me.resultPanel.Controls.Count
            Me.progressRepository.Minimum = 0
            Me.progressRepository.PercentView = True
            Me.progressEditItem.EditValue = 0

            position = 0
            resultPanel.SuspendLayout()
            For Each button In resultPanel.Controls
                position += 1
                Me.progressEditItem.EditValue = position
                Me.progressEditItem.Refresh()
                ' DoEvents processes pending window messages at each step, so the progress bar
                ' repaints during the loop.
                System.Windows.Forms.Application.DoEvents()

                visibleByAmount = True
                visibleByGroup = True

                primaryButton = GetPrimaryFilterButton(button)
                count = GetButtonCount(button)
                available = GetButtonAvailable(button)

                ' Two-group rule: a button is visible when both of its members are checked, or
                ' when its primary is checked and no secondary is, or when its secondary is
                ' checked and no primary is. Example: checking only primary A shows every A pair;
                ' also checking secondary X narrows this to A with X, because A with Y then fails
                ' all three clauses.
                If secondaryGroupId > 0 Then
                    Dim secondaryButton As CheckButton = GetSecondaryFilterButton(button)
                    If Not ((primaryButton.Checked And secondaryButton.Checked) Or (primaryButton.Checked And secondaryChecked = 0) Or (secondaryButton.Checked And primaryChecked = 0)) Then
                        visibleByGroup = False
                    End If
                Else
                    ' Single-group rule: a button is visible exactly when its primary check button
                    ' is checked.
                    If Not ((primaryButton.Checked) Or (primaryButton.Checked And secondaryChecked = 0)) Then
                        visibleByGroup = False
                    End If
                End If
                ' The positive-only toggle hides buttons whose availability figure is 0 or less,
                ' including any figure that could not be parsed, since GetButtonAvailable returns
                ' 0 in that case.
                If Me.positiveOnlyCheckItem.Checked Then
                    If Not available > 0 Then
                        visibleByAmount = False
                    End If
                End If
                ' showAll restores visibility for the group rule only; the positive-only rule
                ' still applies.
                If showAll And Not visibleByGroup And showAllWhenNoneChecked Then
                    visibleByGroup = True
                End If

                If visibleByAmount And visibleByGroup Then
                    button.Visible = True
                    visibleCount += 1
                Else
                    button.Visible = False
                End If
            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            resultPanel.ResumeLayout()
            Me.progressEditItem.Visibility = BarItemVisibility.Never
            ' Runs in Finally, so the caption is refreshed even after an error, counting only the
            ' buttons reached before it.
            Me.countInfoItem.Caption = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144312918)), visibleCount, resultPanel.Controls.Count)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Checks or unchecks every primary button at once and sets the caption with one of two
    ''' translated words. suppressFilter makes ApplyFilters return early for any filter calls raised
    ''' while the buttons change, so one full pass runs at the end.
    ''' </summary>
    Private Sub expandCheckItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles expandCheckItem.CheckedChanged
        Try
            suppressFilter = True
            If Me.expandCheckItem.Checked Then
                ProcessingState.SetAllChecked(leftFlowPanel, True)
                Me.expandCheckItem.Caption = String.Format(CallerVerifier.GetString2(-1144121885), primaryGroupName, TranslationModule.Translate(CallerVerifier.GetString2(-1144312907)))
            Else
                ProcessingState.SetAllChecked(leftFlowPanel, False)
                Me.expandCheckItem.Caption = String.Format(CallerVerifier.GetString2(-1144121885), primaryGroupName, TranslationModule.Translate(CallerVerifier.GetString2(-1144312982)))
            End If
            suppressFilter = False
            ApplyFilters()
        Catch
        Finally
            ' Reset again in Finally, so an exception cannot leave filtering switched off.
            suppressFilter = False
        End Try
    End Sub

    ''' <summary>
    ''' Same as the primary toggle, applied to the top panel and the secondary group name.
    ''' </summary>
    Private Sub secondExpandCheckItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles secondExpandCheckItem.CheckedChanged
        Try
            suppressFilter = True
            If Me.secondExpandCheckItem.Checked Then
                ProcessingState.SetAllChecked(topFlowPanel, True)
                Me.secondExpandCheckItem.Caption = String.Format(CallerVerifier.GetString2(-1144121885), secondaryGroupName, TranslationModule.Translate(CallerVerifier.GetString2(-1144312907)))
            Else
                ProcessingState.SetAllChecked(topFlowPanel, False)
                Me.secondExpandCheckItem.Caption = String.Format(CallerVerifier.GetString2(-1144121885), secondaryGroupName, TranslationModule.Translate(CallerVerifier.GetString2(-1144312982)))
            End If
            suppressFilter = False
            ApplyFilters()
        Catch
        Finally
            suppressFilter = False
        End Try
    End Sub

    Private Sub closeItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles closeItem.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads the count as the text after the last count marker, up to but not including the final
    ''' character. Example: with the marker at index 10 in a 14-character text, the substring starts
    ''' at 11 with length 14 - 10 - 2 = 2, so characters 11 and 12 are read. A marker at index 0, a
    ''' missing marker, or text that does not convert gives 0; conversion uses the current culture.
    ''' </summary>
    Private Function GetButtonCount(ByVal button As SimpleButton) As Decimal
        Try
            Dim openIndex As Integer = button.Text.LastIndexOf(CallerVerifier.GetString2(-1144185877))
            If openIndex > 0 Then
                Dim sm As String = button.Text.Substring(openIndex + 1, button.Text.Length - openIndex - 2)
                Return Convert.ToDecimal(sm)
            Else
                Return CDec(0)
            End If
        Catch
            Return CDec(0)
        End Try
    End Function

    ''' <summary>
    ''' Reads the availability figure between the first opening marker and the first closing marker.
    ''' Example: markers at indexes 5 and 9 give the substring from 6 with length 9 - 5 - 1 = 3.
    ''' Missing or misordered markers, or text that does not convert, give 0.
    ''' </summary>
    Private Function GetButtonAvailable(ByVal button As SimpleButton) As Decimal
        Try
            Dim openIndex As Integer = button.Text.IndexOf(CallerVerifier.GetString2(-1144129025))
            Dim closeIndex As Integer = button.Text.IndexOf(CallerVerifier.GetString2(-1144129033))
            If openIndex > -1 And closeIndex > -1 And closeIndex > openIndex Then
                Dim sm As String = button.Text.Substring(openIndex + 1, closeIndex - openIndex - 1)
                Return Convert.ToDecimal(sm)
            Else
                Return CDec(0)
            End If
        Catch
            Return CDec(0)
        End Try
    End Function

    ''' <summary>
    ''' Adds up the counts of every result button, hidden or not, into the amount caption, and sets
    ''' the remaining caption to the row's quantity minus that amount; both are rounded to
    ''' FormLauncher.UnitPrecision. Example: a quantity of 10 and counts of 3 and 4 give an amount
    ''' of 7 and a remaining of 3, and the remaining can go below zero. On an error both captions
    ''' keep their previous text.
    ''' </summary>
    Public Sub UpdateTotals()
        Try
            Dim button As SimpleButton
            Dim count As Decimal
            Dim total As Decimal = CDec(0)
            For Each button In resultPanel.Controls
                count = GetButtonCount(button)
                total += count
            Next
            Me.amountItem.Caption = CStr(AppHelper.ParseRoundedDecimal(total, FormLauncher.UnitPrecision))
            ' Both values are converted back from caption text, so the subtraction uses the
            ' rounded amount rather than the raw total.
            Me.remainingItem.Caption = CStr(AppHelper.ParseRoundedDecimal(Convert.ToDecimal(Me.selectedNameItem.Caption) - Convert.ToDecimal(Me.amountItem.Caption), FormLauncher.UnitPrecision))

        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Saves the split without changing the source grid row.
    ''' </summary>
    Private Sub saveItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles saveItem.ItemClick
        SaveSelection(False)
    End Sub

    ''' <summary>
    ''' Saves the split and also writes the total into the source grid row.
    ''' </summary>
    Private Sub confirmItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles confirmItem.ItemClick
        SaveSelection(True)
    End Sub

    ''' <summary>
    ''' Replaces every allocation row for articleId with one row per result button that has a
    ''' nonzero count. It can then write the total back to the source row and ask an owner form to
    ''' recalculate it, and finally marks the form saved and closes it. An exception is shown and
    ''' the form stays open, and table changes already made remain in place.
    ''' </summary>
    Private Sub SaveSelection(ByVal updateSource As Boolean)
        Dim focusedRow As DataRow
        Dim button As SimpleButton
        Dim matchCount As Integer
        Dim separatorIndex As Integer
        Try
            matchCount = 0
            ' Matching rows are counted first, copied into an array and then deleted in a separate
            ' loop, so the Rows collection is not changed while it is being enumerated.
            For Each row As DataRow In allocationTable.Rows
                If row(CallerVerifier.GetString2(-1144312971)) = articleId Then matchCount += 1
            Next

            If matchCount > 0 Then
                Dim rowsToDelete(matchCount - 1) As DataRow
                Dim index As Integer = 0

                For Each row As DataRow In allocationTable.Rows
                    If row(CallerVerifier.GetString2(-1144312971)) = articleId Then
                        rowsToDelete(index) = row
                        index += 1
                    End If
                Next

                For Each deletedRow As DataRow In rowsToDelete
                    deletedRow.Delete()
                Next

                ' AcceptChanges removes the deleted rows from the caller's table and also commits
                ' pending changes on all its other rows.
                allocationTable.AcceptChanges()
            End If

            Dim primaryId As Integer
            Dim secondaryId As Integer
            Dim count As Decimal

            For Each button In resultPanel.Controls
                count = GetButtonCount(button)
                If count <> 0 Then
                    ' A Tag with a separator after position 0 is a primary and secondary pair;
                    ' otherwise it is a primary id alone and the secondary column gets 0, which
                    ' LoadExistingQuantities treats as single-group. Example: a separator at index
                    ' 2 makes the first two characters the primary id and everything after the
                    ' separator the secondary id.
                    separatorIndex = button.Tag.ToString.IndexOf(CallerVerifier.GetString2(-1144313313))
                    If separatorIndex > 0 Then
                        primaryId = CInt(button.Tag.ToString.Substring(0, separatorIndex))
                        secondaryId = CInt(button.Tag.ToString.Substring(separatorIndex + 1, button.Tag.ToString.Length - separatorIndex - 1))
                    Else
                        primaryId = CInt(button.Tag)
                        secondaryId = 0
                    End If

                    ' The new row sets only the article, primary, secondary and quantity columns,
                    ' and its other columns keep the values NewRow gave them.
                    allocationRow = allocationTable.NewRow()
                    allocationRow(CallerVerifier.GetString2(-1144312971)) = articleId
                    allocationRow(CallerVerifier.GetString2(-1144313023)) = primaryId
                    allocationRow(CallerVerifier.GetString2(-1144313005)) = secondaryId
                    allocationRow(CallerVerifier.GetString2(-1144234618)) = count
                    allocationTable.Rows.Add(allocationRow)
                End If
            Next

            ' The rounded total from the amount caption, parsed with 8 decimals, goes into the
            ' same source column that LoadRowData read into selectedNameItem.
            If updateSource Then
                ' If GetDataRow returns Nothing, the data row the form was opened for is tried
                ' instead. Both branches write the same rounded total.
                focusedRow = sourceView.GetDataRow(sourceView.FocusedRowHandle)
                If focusedRow Is Nothing Then
                    focusedRow = sourceView.GetDataRow(rowHandle)
                    focusedRow.BeginEdit()
                    focusedRow(CallerVerifier.GetString2(-1144126548)) = AppHelper.ParseRoundedDecimal(amountItem.Caption, 8)
                    focusedRow.EndEdit()
                    sourceView.UpdateCurrentRow()
                Else
                    focusedRow.BeginEdit()
                    focusedRow(CallerVerifier.GetString2(-1144126548)) = AppHelper.ParseRoundedDecimal(amountItem.Caption, 8)
                    focusedRow.EndEdit()
                    sourceView.UpdateCurrentRow()
                End If
                ' Only the first registered owner form, MainForm2 before RecordEditForm5, is asked to
                ' refresh.
                If ServiceRegistry.GetMainForm2() IsNot Nothing Then
                    ServiceRegistry.GetMainForm2().RecalculateRow(sourceView.FocusedRowHandle)
                ElseIf ServiceRegistry.GetRecordEditForm5() IsNot Nothing Then
                    ServiceRegistry.GetRecordEditForm5().RecalculateRow(sourceView.FocusedRowHandle)
                End If
            End If

            ' saved stops FormClosing from asking about unsaved amounts during the Close that
            ' follows.
            saved = True
            Me.Close()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the text between the first count marker and the first closing marker with the new
    ''' count, leaving both markers in place. Example: markers at indexes 8 and 10 in an
    ''' 11-character text keep characters 0 to 8, insert the count, then keep character 10. It finds
    ''' the opening marker with IndexOf while GetButtonCount uses LastIndexOf, so the two agree only
    ''' while the marker occurs once in the text.
    ''' </summary>
    Public Sub SetButtonCount(ByVal button As SimpleButton, ByVal count As Decimal)
        Try
            Dim openIndex As Integer = button.Text.IndexOf(CallerVerifier.GetString2(-1144185877))
            Dim closeIndex As Integer = button.Text.IndexOf(CallerVerifier.GetString2(-1144186110))

            If openIndex > -1 And closeIndex > -1 And closeIndex > openIndex Then
                Dim sm As String = button.Text
                button.Text = sm.Substring(0, openIndex + 1) + count.ToString + sm.Substring(closeIndex, sm.Length - closeIndex)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Same replacement as SetButtonCount, using the availability markers. The value is written
    ''' with Decimal.ToString, so the rounding the caller applies decides how many decimals appear.
    ''' </summary>
    Private Sub SetButtonAvailable(ByVal button As SimpleButton, ByVal available As Decimal)
        Try
            Dim openIndex As Integer = button.Text.IndexOf(CallerVerifier.GetString2(-1144129025))
            Dim closeIndex As Integer = button.Text.IndexOf(CallerVerifier.GetString2(-1144129033))

            If openIndex > -1 And closeIndex > -1 And closeIndex > openIndex Then
                Dim sm As String = button.Text
                button.Text = sm.Substring(0, openIndex + 1) + available.ToString + sm.Substring(closeIndex, sm.Length - closeIndex)
            End If
        Catch

        End Try
    End Sub


    ''' <summary>
    ''' Writes each summary row's difference, rounded to 2 decimals, into its result button. Rows
    ''' whose difference is exactly 0 are skipped, so those buttons keep the text they were created
    ''' with.
    ''' </summary>
    Private Sub ApplyAvailability()
        Dim row As DataRow
        Dim button As SimpleButton

        Try
            resultPanel.SuspendLayout()

            For Each row In summaryTable.Rows

                If row(CallerVerifier.GetString2(-1144357670)) <> 0 Then
                    ' A secondary key of 0 marks a single-group row. The ids are turned back into
                    ' text so that FindResultButton can compare them with the button property.
                    If row(CallerVerifier.GetString2(-1144301651)) = 0 Then

                        button = FindResultButton(CStr(row(CallerVerifier.GetString2(-1144301596))), String.Empty)

                        If button IsNot Nothing Then
                            SetButtonAvailable(button, Math.Round(row(CallerVerifier.GetString2(-1144357670)), 2))
                        End If
                    Else
                        button = FindResultButton(CStr(row(CallerVerifier.GetString2(-1144301596))), CStr(row(CallerVerifier.GetString2(-1144301651))))

                        If button IsNot Nothing Then
                            SetButtonAvailable(button, Math.Round(row(CallerVerifier.GetString2(-1144357670)), 2))
                        End If
                    End If
                End If

            Next

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            resultPanel.ResumeLayout()
        End Try

    End Sub

    ''' <summary>
    ''' Restores counts saved earlier: each allocation row for articleId with a nonzero quantity
    ''' sets the count of its matching result button and restyles it. Rows whose button is not
    ''' found, such as a member no longer in the group, are skipped, and when several rows map to
    ''' one button the last row's quantity remains.
    ''' </summary>
    Private Sub LoadExistingQuantities()
        Dim button As SimpleButton

        Try
            resultPanel.SuspendLayout()

            For Each row As DataRow In allocationTable.Rows
                If row(CallerVerifier.GetString2(-1144312971)) = articleId And row(CallerVerifier.GetString2(-1144234618)) <> 0 Then
                    ' SaveSelection stores single-group rows with a secondary id of 0, so this
                    ' value selects matching on the primary id alone.
                    If row(CallerVerifier.GetString2(-1144313005)) = 0 Then
                        button = FindResultButton(CStr(row(CallerVerifier.GetString2(-1144313023))), String.Empty)
                        If button IsNot Nothing Then
                            SetButtonCount(button, CDec(row(CallerVerifier.GetString2(-1144234618))))
                            ApplyButtonState(button)
                        End If
                    Else
                        button = FindResultButton(CStr(row(CallerVerifier.GetString2(-1144313023))), CStr(row(CallerVerifier.GetString2(-1144313005))))
                        If button IsNot Nothing Then
                            SetButtonCount(button, CDec(row(CallerVerifier.GetString2(-1144234618))))
                            ApplyButtonState(button)
                        End If
                    End If
                End If
            Next

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            resultPanel.ResumeLayout()
        End Try

    End Sub


    ''' <summary>
    ''' Opens the summary table in a grid window owned by this form. The third text argument takes
    ''' one of two pieces depending on whether a second group exists, and any error here is ignored.
    ''' </summary>
    Private Sub reportItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles reportItem.ItemClick
        Try
            Dim reportForm As New GridForm8(String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1144313043)), 1024, 728, CStr(CallerVerifier.GetString2(-1144313066) & IIf(secondaryGroupId = 0, CallerVerifier.GetString2(-1144099316), CallerVerifier.GetString2(-1144186268)) & CallerVerifier.GetString2(-1144312601)), String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, summaryTable)

            Me.AddOwnedForm(reportForm)
            reportForm.Show()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Refilters at once, so the positive-only rule applies to the current check state.
    ''' </summary>
    Private Sub positiveOnlyCheckItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles positiveOnlyCheckItem.CheckedChanged
        ApplyFilters()
    End Sub

End Class
