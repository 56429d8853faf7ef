' Loads a report query into ItemsGrid, fits its columns with lookup and fixed-precision editors,
' adds unbound calculated columns, checks edited rows and builds a status summary. RefreshReport
' drives the sequence: it resets filters and key columns, loads data, applies the saved layout,
' builds editors, configures columns and loads the record. Its Finally block then refreshes the
' status text and focus. The order matters: editors are assigned to columns looked up by name, so
' data and layout come first. EnsureCalculatedColumns gives one added column the AmountEditor, so
' it must run after BuildLookupEditors. Editor fields and WarehousePrefixed persist across
' refreshes, and the editors are created once, guarded by data-source checks.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraBars

Partial Public NotInheritable Class MainForm2
    Inherits DevExpress.XtraEditors.XtraForm

#Region "grn;Deklarasi;"

#Region "number"

    'angka
    Public RecordId As Int32

#End Region

#Region "string"

    'string
    Public ParamText1, ParamText2, ParamText3 As String
    ''' <summary>
    ''' Read only by UpdateStatusText2, which joins the A pair and the B pair each into one status
    ''' line around a fixed separator; no method here assigns them.
    ''' </summary>
    Private RangeEndA, RangeEndB, RangeStartB, RangeStartA As String
    ''' <summary>
    ''' Handed unchanged to PrintSelectionForm when RunPendingAction opens it.
    ''' </summary>
    Public SelectionCode As Int32

#End Region

#Region "boolean"

    'boolean
    Private PrintFlag As Boolean
    ''' <summary>
    ''' Chooses the branch in UpdateStatusText2 that also writes the supplier name into CountLabel
    ''' and treats a zero LocationId specially.
    ''' </summary>
    Public IsSupplierMode As Boolean

#End Region

#Region "integer"

#End Region

#Region "boolean"

    'bool
    Private IsRefreshing As Boolean
    ''' <summary>
    ''' True only while LoadReportData runs; its Finally clears it even when the query fails.
    ''' </summary>
    Private IsLoading As Boolean
    ''' <summary>
    ''' Set True by ConfigureGridColumns when the warehouse code starts with the fixed prefix;
    ''' nothing here sets it back to False.
    ''' </summary>
    Private WarehousePrefixed As Boolean

#End Region

#Region "object"

    ''' <summary>
    ''' Editor whose decimal count comes from FormLauncher.ColorSchemeIndex; it is shared by three
    ''' bound columns and the editable unbound column added in EnsureCalculatedColumns.
    ''' </summary>
    Private AmountEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' Editor fixed at two decimals for both input and display, matching the columns formatted with
    ''' 2 in ConfigureGridColumns.
    ''' </summary>
    Private TwoDecimalEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' Lookup editor created and bound in the same guarded block as the category lookup, so it is
    ''' bound only once.
    ''' </summary>
    Private GroupLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Search lookup for the item column; BuildSearchLookupEditor binds it once, then reapplies its
    ''' view options on every call.
    ''' </summary>
    Private ItemSearchLookup As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit

#End Region

#Region "string"

    'string
    Private BaseQuery As String
    ''' <summary>
    ''' The query actually run: BaseQuery joined with SelectedGroup by DataAccess.JoinNonEmpty.
    ''' </summary>
    Private ReportQuery As String
    ''' <summary>
    ''' Saved column layout that RefreshReport applies together with _columnNames right after new
    ''' data is bound.
    ''' </summary>
    Private ColumnLayout As ProcessingState.ColumnLists
    ''' <summary>
    ''' Cleared and refilled with exactly one key at the start of every RefreshReport.
    ''' </summary>
    Private _keyColumns As List(Of String)

#End Region

#Region "boolean"

    ''' <summary>
    ''' When True, RefreshReport shows the welcome message in its Finally block, whether or not the
    ''' refresh succeeded.
    ''' </summary>
    Public ShowWelcomeOnLoad As Boolean

#End Region

#End Region

#Region "grn;Event;"

    ''' <summary>
    ''' NoAction stops the grid's own error dialog for a row that failed ValidateRows, so the only
    ''' feedback comes from the validation helpers; the row stays focused and uncommitted until
    ''' corrected or cancelled.
    ''' </summary>
    Private Sub HandleInvalidRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs)
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Runs every check on the same event args, so any single failing check can mark the row
    ''' invalid. The first and third checks require a non-zero integer in the columns bound to
    ''' ItemSearchLookup and CategoryLookup. One check requires a non-empty string. The remaining
    ''' eight call ValidateColumnNotEmpty with True. Together they span the lookup columns, the
    ''' precision-edited columns and the read-only column set in ConfigureGridColumns.
    ''' </summary>
    Private Sub ValidateRows(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs)
        Try
            Dim view = DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            GridHelper.ValidateNonZeroInteger(view, CallerVerifier.GetString2(-1144315611), e)
            GridHelper.ValidateNonEmptyString(view, CallerVerifier.GetString2(-1144123753), e)
            GridHelper.ValidateNonZeroInteger(view, CallerVerifier.GetString2(-1144212466), e)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144125052), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144126548), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144110079), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144123361), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144212035), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144212110), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144010416), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144122903), e, True)
        Catch ex As Exception
            ' A failure inside a helper ends the remaining checks for this row and is reported in
            ' a timed alert with duration 10000 instead of reaching the grid.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144462210) + ex.Message.ToString, 10000)
        End Try
    End Sub

#End Region

#Region "grn;MemuatData;"

    ''' <summary>
    ''' The query text is built into ItemSearchLookup.Tag and then read back from Tag by the bind
    ''' call, so Tag keeps the query used. DataAccess.IsDirty picks between two fragments, the same
    ''' flag LoadReportData uses to choose BaseQuery. Header and row fonts take their sizes from
    ''' settings values, with a shared default when a value is absent. A non-numeric value makes
    ''' CSng throw, which skips the rest of the block and shows an alert.
    ''' </summary>
    Private Sub BuildSearchLookupEditor()
        Try

            If Not GridHelper.HasSearchLookUpDataSource(ItemSearchLookup) Then
                ItemSearchLookup.Tag = CallerVerifier.GetString2(-1143014858) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1143014582), CallerVerifier.GetString2(-1143014145)) & CallerVerifier.GetString2(-1143014224) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1143014397) & CallerVerifier.GetString2(-1143013910) & CallerVerifier.GetString2(-1143013714) & CallerVerifier.GetString2(-1143013834) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1143013383), False) & CallerVerifier.GetString2(-1144245995)
                GridHelper.BindSearchLookUpFromQuery(ItemSearchLookup, ItemSearchLookup.View, CStr(ItemSearchLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246835), String.Empty, True)
                ItemsGrid.RepositoryItems.Add(ItemSearchLookup)
                ItemsGridView.Columns(CallerVerifier.GetString2(-1144315611)).ColumnEdit = ItemSearchLookup
                ItemSearchLookup.View.Appearance.HeaderPanel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), CSng(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517845), CallerVerifier.GetString2(-1144033397))))
                ItemSearchLookup.View.Appearance.Row.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), CSng(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517827), CallerVerifier.GetString2(-1144033397))))
            End If

            ' These two view options sit outside the guard, so they are applied again on every
            ' call, even when the editor is already bound.
            ItemSearchLookup.View.OptionsView.ShowAutoFilterRow = True
            ItemSearchLookup.View.OptionsFind.AlwaysVisible = True

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143013445) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The search lookup is handled first and has its own guard. Everything else hangs on
    ''' CategoryLookup having no data source. Once it is bound, the group, brand and customer
    ''' lookups and the four numeric editors are all skipped, so each is created and registered
    ''' once. Each lookup follows one pattern: store its query in Tag, bind it with the same
    ''' value-member key, add it to ItemsGrid.RepositoryItems, and assign it to a column fetched by
    ''' name.
    ''' </summary>
    Private Sub BuildLookupEditors()
        Try
            BuildSearchLookupEditor()

            If Not GridHelper.HasLookUpDataSource(CategoryLookup) Then
                ' Each bind call passes 14 as its last argument and the same key that
                ' LoadReportData uses as the join key and ConfigureGridColumns hides first.
                CategoryLookup.Tag = CallerVerifier.GetString2(-1144246764) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144246381), String.Empty, False) & CallerVerifier.GetString2(-1144246428)
                GridHelper.BindRepositoryLookUpFromFile(CategoryLookup, CStr(CategoryLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246483), String.Empty, False, 14)
                ItemsGrid.RepositoryItems.Add(CategoryLookup)
                ItemsGridView.Columns(CallerVerifier.GetString2(-1144212466)).ColumnEdit = CategoryLookup

                GroupLookup.Tag = CallerVerifier.GetString2(-1144243024) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144243115), String.Empty, False) & CallerVerifier.GetString2(-1144243137)
                GridHelper.BindRepositoryLookUpFromFile(GroupLookup, CStr(GroupLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144258423), String.Empty, False, 14)
                ItemsGrid.RepositoryItems.Add(GroupLookup)
                ItemsGridView.Columns(CallerVerifier.GetString2(-1144747068)).ColumnEdit = GroupLookup

                ' The brand query embeds DataAccess.DefaultBackgroundPath twice, so the query
                ' changes whenever that value changes, but only the first binding is ever kept.
                BrandLookup.Tag = CallerVerifier.GetString2(-1143013449) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143013473) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143013483) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144254495), String.Empty, False) & CallerVerifier.GetString2(-1143013622)
                GridHelper.BindRepositoryLookUpFromFile(BrandLookup, CStr(BrandLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144231461), String.Empty, False, 14)
                ItemsGrid.RepositoryItems.Add(BrandLookup)
                ItemsGridView.Columns(CallerVerifier.GetString2(-1144345480)).ColumnEdit = BrandLookup

                ' The customer query embeds DataAccess.LastOpenedName. Unlike the other lookups,
                ' it passes a non-empty third key argument to the bind helper.
                CustomerLookup.Tag = CallerVerifier.GetString2(-1144255011) & DataAccess.LastOpenedName & CallerVerifier.GetString2(-1143013603) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144254737), CallerVerifier.GetString2(-1144254727), False) & CallerVerifier.GetString2(-1143013622)
                GridHelper.BindRepositoryLookUpFromFile(CustomerLookup, CStr(CustomerLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), CallerVerifier.GetString2(-1144254805), False, 14)
                ItemsGrid.RepositoryItems.Add(CustomerLookup)
                ItemsGridView.Columns(CallerVerifier.GetString2(-1144127086)).ColumnEdit = CustomerLookup

                ' Each precision editor receives the same value for both arguments. These are the
                ' precisions that ConfigureGridColumns later passes to
                ' FormatNumericColumnDecimals, so typed and displayed decimals agree. For example,
                ' with QuantityPrecision 3, both columns using PriceEditor edit with 3 decimals
                ' and format with 3.
                CodeEditor = GridHelper.CreatePrecisionTextEdit(FormLauncher.UnitPrecision, FormLauncher.UnitPrecision)
                ItemsGrid.RepositoryItems.Add(CodeEditor)

                PriceEditor = GridHelper.CreatePrecisionTextEdit(FormLauncher.QuantityPrecision, FormLauncher.QuantityPrecision)
                ItemsGrid.RepositoryItems.Add(PriceEditor)

                AmountEditor = GridHelper.CreatePrecisionTextEdit(FormLauncher.ColorSchemeIndex, FormLauncher.ColorSchemeIndex)
                ItemsGrid.RepositoryItems.Add(AmountEditor)

                TwoDecimalEditor = GridHelper.CreatePrecisionTextEdit(2, 2)
                ItemsGrid.RepositoryItems.Add(TwoDecimalEditor)

                ' The columns given TwoDecimalEditor, AmountEditor, CodeEditor and PriceEditor
                ' here match the columns ConfigureGridColumns formats with 2, ColorSchemeIndex,
                ' UnitPrecision and QuantityPrecision decimals respectively.
                ItemsGridView.Columns(CallerVerifier.GetString2(-1144123361)).ColumnEdit = TwoDecimalEditor
                ItemsGridView.Columns(CallerVerifier.GetString2(-1144122903)).ColumnEdit = AmountEditor
                ItemsGridView.Columns(CallerVerifier.GetString2(-1144229648)).ColumnEdit = TwoDecimalEditor
                ItemsGridView.Columns(CallerVerifier.GetString2(-1144126548)).ColumnEdit = CodeEditor
                ItemsGridView.Columns(CallerVerifier.GetString2(-1144212035)).ColumnEdit = PriceEditor
                ItemsGridView.Columns(CallerVerifier.GetString2(-1144212110)).ColumnEdit = PriceEditor
                ItemsGridView.Columns(CallerVerifier.GetString2(-1144010416)).ColumnEdit = AmountEditor
                ItemsGridView.Columns(CallerVerifier.GetString2(-1144113078)).ColumnEdit = AmountEditor

            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144952994) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The first added column serves as a marker: if it already exists, the method returns at once
    ''' and skips even the caption and colour changes below. Three unbound columns are therefore
    ''' added only once per grid. The first is a read-only decimal at visible index 8. Its display
    ''' format is a fixed prefix followed by ColorSchemeIndex; with ColorSchemeIndex 2 the format
    ''' ends in "2", matching AmountEditor's decimals.
    ''' </summary>
    Private Sub EnsureCalculatedColumns()
        Try
            If ItemsGridView.Columns(CallerVerifier.GetString2(-1144011206)) IsNot Nothing Then Exit Sub
            Dim column As New DevExpress.XtraGrid.Columns.GridColumn

            column.FieldName = CallerVerifier.GetString2(-1144011206)
            column.Caption = CallerVerifier.GetString2(-1144209964)
            column.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
            column.UnboundExpression = CallerVerifier.GetString2(-1143029668)
            column.OptionsColumn.AllowEdit = False
            column.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            column.DisplayFormat.FormatString = CallerVerifier.GetString2(-1144251394) & FormLauncher.ColorSchemeIndex.ToString
            column.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

            column.VisibleIndex = 8

            ItemsGridView.Columns.Add(column)

            ' Integer unbound column at visible index 100, left out of the customization form;
            ' ConfigureGridColumns then hides it by the same name.
            column = New DevExpress.XtraGrid.Columns.GridColumn
            column.FieldName = CallerVerifier.GetString2(-1144745488)
            column.UnboundType = DevExpress.Data.UnboundColumnType.Integer
            column.UnboundExpression = CallerVerifier.GetString2(-1144475816)
            column.OptionsColumn.AllowEdit = False
            column.VisibleIndex = 100
            column.OptionsColumn.ShowInCustomizationForm = False
            ItemsGridView.Columns.Add(column)

            ' Makes an existing bound column read-only, tints it LemonChiffon and renames its
            ' caption. ConfigureGridColumns also hides this column.
            ItemsGridView.Columns(CallerVerifier.GetString2(-1144745529)).OptionsColumn.AllowEdit = False
            ItemsGridView.Columns(CallerVerifier.GetString2(-1144745529)).AppearanceCell.BackColor = Color.LemonChiffon
            ItemsGridView.Columns(CallerVerifier.GetString2(-1144745529)).Caption = CallerVerifier.GetString2(-1144745513)

            ' An editable unbound decimal column placed one position after the column fetched on
            ' that line, reading that column's current VisibleIndex. If that column is hidden, its
            ' VisibleIndex is -1, so the new column goes to position 0.
            column = New DevExpress.XtraGrid.Columns.GridColumn
            column.FieldName = CallerVerifier.GetString2(-1144745496)
            column.Caption = CallerVerifier.GetString2(-1144745566)
            column.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
            column.UnboundExpression = CallerVerifier.GetString2(-1144745581)
            column.OptionsColumn.AllowEdit = True
            column.VisibleIndex = ItemsGridView.Columns(CallerVerifier.GetString2(-1144122903)).VisibleIndex + 1
            column.OptionsColumn.ShowInCustomizationForm = False
            ItemsGridView.Columns.Add(column)

            ' Depends on AmountEditor already existing. RefreshReport calls BuildLookupEditors
            ' before ConfigureGridColumns, which is what invokes this method.
            ItemsGridView.Columns(CallerVerifier.GetString2(-1144745496)).ColumnEdit = AmountEditor

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144127664) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Calls EnsureCalculatedColumns first because later steps hide or format two of the columns it
    ''' adds; a name the indexer cannot find returns Nothing and throws on the AllowEdit line.
    ''' Columns are hidden before ApplyColumnPositions applies the per-column slot values, and
    ''' decimal formats are set last.
    ''' </summary>
    Private Sub ConfigureGridColumns(view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            EnsureCalculatedColumns()
            GridHelper.HideGridColumn(ItemsGridView, CallerVerifier.GetString2(-1144101327))
            GridHelper.HideGridColumn(ItemsGridView, CallerVerifier.GetString2(-1144745669))
            GridHelper.HideGridColumn(ItemsGridView, CallerVerifier.GetString2(-1144745488))
            GridHelper.HideGridColumn(ItemsGridView, CallerVerifier.GetString2(-1144506837))
            GridHelper.HideGridColumn(ItemsGridView, CallerVerifier.GetString2(-1144745529))
            GridHelper.HideGridColumn(ItemsGridView, CallerVerifier.GetString2(-1144745651))
            GridHelper.HideGridColumn(ItemsGridView, CallerVerifier.GetString2(-1143018658))
            GridHelper.HideGridColumn(ItemsGridView, CallerVerifier.GetString2(-1144397672))
            GridHelper.HideGridColumn(ItemsGridView, CallerVerifier.GetString2(-1143016827))
            ItemsGridView.Columns(CallerVerifier.GetString2(-1144506837)).OptionsColumn.AllowEdit = False
            ApplyColumnPositions()
            GridHelper.FormatNumericColumnDecimals(ItemsGridView, CallerVerifier.GetString2(-1144126548), FormLauncher.UnitPrecision)
            GridHelper.FormatNumericColumnDecimals(ItemsGridView, CallerVerifier.GetString2(-1144746541), FormLauncher.UnitPrecision)
            GridHelper.FormatNumericColumnDecimals(ItemsGridView, CallerVerifier.GetString2(-1144212035), FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(ItemsGridView, CallerVerifier.GetString2(-1144212110), FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(ItemsGridView, CallerVerifier.GetString2(-1144010416), FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(ItemsGridView, CallerVerifier.GetString2(-1144122903), FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(ItemsGridView, CallerVerifier.GetString2(-1144745496), FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(ItemsGridView, CallerVerifier.GetString2(-1144110079), FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(ItemsGridView, CallerVerifier.GetString2(-1144113078), FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(ItemsGridView, CallerVerifier.GetString2(-1144123361), 2)
            GridHelper.FormatNumericColumnDecimals(ItemsGridView, CallerVerifier.GetString2(-1144229648), 2)
            GridHelper.FormatNumericColumnDecimals(ItemsGridView, CallerVerifier.GetString2(-1144746651), 2)
            GridHelper.FormatNumericColumnDecimals(ItemsGridView, CallerVerifier.GetString2(-1144745716), 2)
            GridHelper.FormatNumericColumnDecimals(ItemsGridView, CallerVerifier.GetString2(-1144746541), 2)
            ItemsGridView.Columns(CallerVerifier.GetString2(-1144110079)).OptionsColumn.AllowEdit = False
            ItemsGridView.Columns(CallerVerifier.GetString2(-1144125052)).OptionsColumn.AllowEdit = False

            ItemsGridView.Columns(CallerVerifier.GetString2(-1144125052)).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

            ' A non-empty warehouse code sets this column's width to 55 after ApplyColumnPositions
            ' has run. A code with the fixed prefix then overrides that width to match the
            ' unit-precision column and moves this column directly after it.
            If FormLauncher.WarehouseCode.Length > 0 Then ItemsGridView.Columns(CallerVerifier.GetString2(-1143016839)).Width = 55

            If FormLauncher.WarehouseCode.StartsWith(CallerVerifier.GetString2(-1144234618)) Then
                WarehousePrefixed = True
                ItemsGridView.Columns(CallerVerifier.GetString2(-1143016839)).Width = ItemsGridView.Columns(CallerVerifier.GetString2(-1144126548)).Width
                ItemsGridView.Columns(CallerVerifier.GetString2(-1143016839)).VisibleIndex = ItemsGridView.Columns(CallerVerifier.GetString2(-1144126548)).VisibleIndex + 1
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143029734) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' _selectedKeys is cleared first so selections never refer to rows of the previous data set.
    ''' </summary>
    Private Sub LoadReportData()
        Try
            IsLoading = True
            _selectedKeys.Clear()

            Dim filter As String = String.Empty

            ' Any exception while reading WarehouseCode, such as a Nothing value, is swallowed
            ' here. The filter stays empty and the query runs without the warehouse condition.
            Try
                If FormLauncher.WarehouseCode.Length > 0 Then filter &= CallerVerifier.GetString2(-1143029737)
            Catch ex As Exception
            End Try

            ' Both branches end with the same suffix and differ only in their prefix, chosen by
            ' DataAccess.IsDirty.
            If DataAccess.IsDirty Then
                BaseQuery = CallerVerifier.GetString2(-1143029277) & filter & CallerVerifier.GetString2(-1143028928)
            Else
                BaseQuery = CallerVerifier.GetString2(-1143028959) & filter & CallerVerifier.GetString2(-1143028928)
            End If

            ' SelectedGroup is overwritten with one fixed value on every load, so ReportQuery
            ' never carries a group chosen earlier.
            SelectedGroup = CallerVerifier.GetString2(-1143027982)
            ReportQuery = DataAccess.JoinNonEmpty(BaseQuery, SelectedGroup, CallerVerifier.GetString2(-1144101327))
            ' If FillDataTable throws, the assignment is skipped and the grid keeps its previous
            ' data source; the error is only shown as an alert.
            ItemsGrid.DataSource = DataAccess2.FillDataTable(ReportQuery, CallerVerifier.GetString2(-1144099859))
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143028028) + ex.Message.ToString, 10000)
        Finally
            IsLoading = False
        End Try
    End Sub

#End Region

#Region "grn;SharedSetting;"

    Private Sub RunPendingAction()
        Try
            ' Values of PageIndex other than 1 to 4 do nothing, and every exception in this method
            ' is shown in a timed alert.
            If PageIndex = 1 Then
                RefreshReport()
                Exit Sub

            ElseIf PageIndex = 2 Then
                ' The revisioned export is followed by a refresh, whereas case 4 exports without
                ' refreshing.
                ExportRevisioned()
                RefreshReport()
                Exit Sub

            ElseIf PageIndex = 3 Then

                ' A new print form is created only when ActivateOwnedForm returns False for that
                ' name, so repeated requests do not open duplicates. Adding it as an owned form
                ' makes it close and minimize with this form.
                If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144747499)) = False Then
                    Dim printForm = New PrintSelectionForm(RecordId, CountK, CountL, PrintFlag, ParamText1, ParamText2, ParamText3, BatchNumber, SelectionCode, CountG, CountI, 3)
                    Me.AddOwnedForm(printForm)
                    printForm.Show()
                End If

            ElseIf PageIndex = 4 Then
                ExportReport()
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' ResetFilters, the key-column reset and InitializeColumns run before LoadReportData, so the
    ''' new data meets clean settings. The saved layout, editors and column configuration follow the
    ''' load because each looks up columns by name. An exception at any step skips all later steps
    ''' but not the Finally block.
    ''' </summary>
    Public Sub RefreshReport()
        Try
            IsRefreshing = True
            ResetFilters()
            _keyColumns.Clear()
            _keyColumns.Add(CallerVerifier.GetString2(-1144246573))
            InitializeColumns()

            LoadReportData()
            GridHelper.ApplyColumnLayout(ItemsGridView, ColumnLayout, _columnNames)
            BuildLookupEditors()
            ConfigureGridColumns(ItemsGridView)
            LoadRecord(False, False)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143028015) + ex.Message.ToString, 10000)
        Finally
            UpdateStatusText2()
            If ShowWelcomeOnLoad Then ShowWelcomeMessage()
            SearchEdit.Select()
            If ProcessingState.PrimaryRecord.IsConfirmed = False Then ShowModalDialog()
        End Try
    End Sub

#End Region

#Region "grn;InfoSetting;"

    ''' <summary>
    ''' The text is assembled in order. It starts with the A range line and a separator. A path line
    ''' is added only when the second element of FormLauncher.CodeChars (index 1) equals a fixed
    ''' value. The B range line follows, then a location line wrapped in separators on both sides.
    ''' As side effects, the method writes PathEdit.EditValue, DataAccess.ControlTypeName and, in
    ''' supplier mode, CountLabel.
    ''' </summary>
    Public Sub UpdateStatusText2()
        Try
            Dim line As String
            Dim statusText As String = String.Empty

            line = TranslationModule.Translate(CallerVerifier.GetString2(-1143016946)) & CallerVerifier.GetString2(-1144118488) & RangeStartA & CallerVerifier.GetString2(-1144120496) & RangeEndA
            statusText &= line & CallerVerifier.GetString2(-1143059627)

            If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                ' The scalar query appends PrimaryRecord.RecordId to its text; the decimal result
                ' goes into PathEdit first, and that control's value is what appears in the status
                ' line.
                PathEdit.EditValue = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144044582) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143028051), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1143028034) + CStr(ProcessingState.PrimaryRecord.RecordId))
                line = PathEdit.EditValue.ToString
                statusText &= TranslationModule.Translate(CallerVerifier.GetString2(-1143028068)) & CallerVerifier.GetString2(-1144118488) & line & CallerVerifier.GetString2(-1143059627)
            End If

            line = TranslationModule.Translate(CallerVerifier.GetString2(-1143016915)) & CallerVerifier.GetString2(-1144118488) & RangeStartB & CallerVerifier.GetString2(-1144120496) & RangeEndB
            statusText &= line

            If IsSupplierMode Then
                CountLabel.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143028121)) & ImportService.GetSupplierName(ProcessingState.PrimaryRecord.SupplierId)

                ' In supplier mode, a LocationId of 0 shows a fixed translated text instead of a
                ' table lookup. Outside supplier mode, the lookup runs even for 0.
                If ProcessingState.PrimaryRecord.LocationId = 0 Then
                    line = CallerVerifier.GetString2(-1143059627) & TranslationModule.Translate(CallerVerifier.GetString2(-1143028152)) & CallerVerifier.GetString2(-1143059627)
                Else
                    DataAccess.ControlTypeName = SqlClauseBuilder.FindRowValue(TableLoader.LocationTable, CallerVerifier.GetString2(-1144216597), ProcessingState.PrimaryRecord.LocationId)
                    line = CallerVerifier.GetString2(-1143059627) & TranslationModule.Translate(CallerVerifier.GetString2(-1143016519)) & CallerVerifier.GetString2(-1144118488) & DataAccess.ControlTypeName & CallerVerifier.GetString2(-1143059627)
                End If
            Else
                DataAccess.ControlTypeName = SqlClauseBuilder.FindRowValue(TableLoader.LocationTable, CallerVerifier.GetString2(-1144216597), ProcessingState.PrimaryRecord.LocationId)
                line = CallerVerifier.GetString2(-1143059627) & TranslationModule.Translate(CallerVerifier.GetString2(-1144335057)) & CallerVerifier.GetString2(-1144118488) & DataAccess.ControlTypeName & CallerVerifier.GetString2(-1143059627)
            End If

            statusText &= line

            FilterEdit.Text = statusText

        Catch
            ' Any failure replaces the whole status text with a translated fallback, but
            ' CountLabel or PathEdit may already hold values written before the failure.
            FilterEdit.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143028165))
        End Try
    End Sub

#End Region

#Region "grn;SetKolom;"

    ''' <summary>
    ''' Each column receives its AmountSlot value through SetColumnVisibilityOrWidth; the two
    ''' columns on consecutive lines share AmountSlotY. ConfigureGridColumns calls this method after
    ''' hiding columns and later assigns the warehouse column's Width directly. That later
    ''' assignment replaces any width given here.
    ''' </summary>
    Private Sub ApplyColumnPositions()
        Try
            GridHelper.SetColumnVisibilityOrWidth(ItemsGridView, CallerVerifier.GetString2(-1144309511), AmountSlotA)
            GridHelper.SetColumnVisibilityOrWidth(ItemsGridView, CallerVerifier.GetString2(-1144315611), AmountSlotB)
            GridHelper.SetColumnVisibilityOrWidth(ItemsGridView, CallerVerifier.GetString2(-1144123753), AmountSlotC)
            GridHelper.SetColumnVisibilityOrWidth(ItemsGridView, CallerVerifier.GetString2(-1144212466), AmountSlotD)
            GridHelper.SetColumnVisibilityOrWidth(ItemsGridView, CallerVerifier.GetString2(-1144126548), AmountSlotE)
            GridHelper.SetColumnVisibilityOrWidth(ItemsGridView, CallerVerifier.GetString2(-1144212035), AmountSlotF)
            GridHelper.SetColumnVisibilityOrWidth(ItemsGridView, CallerVerifier.GetString2(-1144212110), AmountSlotG)
            GridHelper.SetColumnVisibilityOrWidth(ItemsGridView, CallerVerifier.GetString2(-1144125052), AmountSlotH)
            GridHelper.SetColumnVisibilityOrWidth(ItemsGridView, CallerVerifier.GetString2(-1144123361), AmountSlotI)
            GridHelper.SetColumnVisibilityOrWidth(ItemsGridView, CallerVerifier.GetString2(-1144123118), AmountSlotM)
            GridHelper.SetColumnVisibilityOrWidth(ItemsGridView, CallerVerifier.GetString2(-1144746504), AmountSlotN)
            GridHelper.SetColumnVisibilityOrWidth(ItemsGridView, CallerVerifier.GetString2(-1144010416), AmountSlotO)
            GridHelper.SetColumnVisibilityOrWidth(ItemsGridView, CallerVerifier.GetString2(-1144122903), AmountSlotP)
            GridHelper.SetColumnVisibilityOrWidth(ItemsGridView, CallerVerifier.GetString2(-1144745496), AmountSlotQ)
            GridHelper.SetColumnVisibilityOrWidth(ItemsGridView, CallerVerifier.GetString2(-1144011206), AmountSlotR)
            GridHelper.SetColumnVisibilityOrWidth(ItemsGridView, CallerVerifier.GetString2(-1144110079), AmountSlotS)
            GridHelper.SetColumnVisibilityOrWidth(ItemsGridView, CallerVerifier.GetString2(-1144113078), AmountSlotT)
            GridHelper.SetColumnVisibilityOrWidth(ItemsGridView, CallerVerifier.GetString2(-1144747068), AmountSlotU)
            GridHelper.SetColumnVisibilityOrWidth(ItemsGridView, CallerVerifier.GetString2(-1144746541), AmountSlotV)
            GridHelper.SetColumnVisibilityOrWidth(ItemsGridView, CallerVerifier.GetString2(-1144745687), AmountSlotW)
            GridHelper.SetColumnVisibilityOrWidth(ItemsGridView, CallerVerifier.GetString2(-1144746598), AmountSlotX)
            GridHelper.SetColumnVisibilityOrWidth(ItemsGridView, CallerVerifier.GetString2(-1144746651), AmountSlotY)
            GridHelper.SetColumnVisibilityOrWidth(ItemsGridView, CallerVerifier.GetString2(-1144745716), AmountSlotY)
            GridHelper.SetColumnVisibilityOrWidth(ItemsGridView, CallerVerifier.GetString2(-1144229648), AmountSlotJ)
            GridHelper.SetColumnVisibilityOrWidth(ItemsGridView, CallerVerifier.GetString2(-1144127086), AmountSlotK)
            GridHelper.SetColumnVisibilityOrWidth(ItemsGridView, CallerVerifier.GetString2(-1144345480), AmountSlotL)

            ' position starts at -1, and the non-prefixed branch passes that -1 to SetColumnLayout
            ' along with a width of 50.
            Dim position As Int16 = -1

            If FormLauncher.WarehouseCode.Length > 0 Then
                If FormLauncher.WarehouseCode.StartsWith(CallerVerifier.GetString2(-1144234618)) Then
                    ' Same repositioning that ConfigureGridColumns repeats after this method
                    ' returns: the warehouse column is placed right after the unit-precision
                    ' column.
                    ItemsGridView.Columns(CallerVerifier.GetString2(-1143016839)).VisibleIndex = ItemsGridView.Columns(CallerVerifier.GetString2(-1144126548)).VisibleIndex + 1
                    position += 1
                Else
                    GridHelper.SetColumnLayout(ItemsGridView, CallerVerifier.GetString2(-1143016839), 50, position)
                    position += 1
                End If
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144514516) + ex.Message.ToString, 10000)
        End Try
    End Sub

#End Region

End Class
