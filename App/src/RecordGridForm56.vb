' Edits the rows of tableName that belong to one parent value in a DevExpress grid, with add,
' delete, save, print and lookup actions. Load reads the table schema, builds a select filtered on
' parentId, fills the grid through VeriGetir, then attaches lookup editors, precision editors,
' column widths and footer totals. Edits pass through MainGridView_CellValueChanged, which fills a
' row from database queries when its search-lookup column changes and keeps net and gross price
' pairs and the row totals in step. The degisim flag stops the handler from re-running on its own
' writes. Deletions gather in deletedKeys until SiparisVer hands them, with the edited rows, to
' GridHelper.SaveModifiedGridRows; a reload clears them, and closing with pending work asks
' whether to save first.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports Microsoft.VisualBasic.CompilerServices

Public NotInheritable Class RecordGridForm56
    ''' <summary>
    ''' LookUpEdit passed in by the opener; when set, its value is refreshed once this form has
    ''' closed.
    ''' </summary>
    Dim callerLookUp As LookUpEdit
    Dim tableName As String
    ''' <summary>
    ''' Schema returned by DataAccess2.GetTableSchema in Load. A Nothing Fields list there aborts
    ''' the load, and the same object is passed on to the layout, apply and save helpers.
    ''' </summary>
    Dim columnLists As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Column names given to GridHelper.ApplyColumnLayout and SaveModifiedGridRows; columnValues
    ''' and originalValues are sized from its count after ApplyColumnLayout runs.
    ''' </summary>
    Dim columnNames As List(Of String) = New List(Of String)
    Dim keyField As String
    Dim parentId As String
    Dim focusValue As String
    Dim selectSql As String
    Dim querySql As String
    Dim whereSql As String
    Dim orderSql As String
    Dim columnValues As List(Of String) = New List(Of String)
    Dim originalValues As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Keys of rows removed through CollectAndDeleteSelectedRows. They are kept here until a save
    ''' passes them to SaveModifiedGridRows, are checked on close by HasPendingChangesOrDeletions,
    ''' and are cleared on every reload in VeriGetir.
    ''' </summary>
    Dim deletedKeys As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Parallel to fixedValues: entry i of fixedColumns pairs with entry i of fixedValues, and both
    ''' lists go to SaveModifiedGridRows together. Load adds one column paired with parentId.
    ''' </summary>
    Dim fixedColumns As List(Of String) = New List(Of String)
    Dim fixedValues As List(Of String) = New List(Of String)
    Dim repositoryLookUp As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit
    Dim repositorySearchLookUp As RepositoryItemSearchLookUpEdit = New RepositoryItemSearchLookUpEdit
    ''' <summary>
    ''' Find-panel text of the item search popup, captured when the popup closes and used in the
    ''' count query the lookup-column branch runs.
    ''' </summary>
    Dim searchFilterText As String
    ''' <summary>
    ''' Rate read from the -1144125052 column (the one GetVatRate fills) just before each net/gross
    ''' conversion in CellValueChanged.
    ''' </summary>
    Dim kdvOrani As Decimal
    Dim hesapSonucu As Decimal
    ''' <summary>
    ''' Re-entry guard. It is set True right before the handler writes a cell itself, so the
    ''' CellValueChanged event raised by that SetRowCellValue returns at once and resets it to
    ''' False.
    ''' </summary>
    Dim degisim As Boolean = False
    ''' <summary>
    ''' Precision editors created in GridView_Ozellikler. UnitEdit uses UnitPrecision, PriceEdit
    ''' uses QuantityPrecision, AmountEdit uses ColorSchemeIndex, and PercentEdit uses 2 decimal
    ''' digits.
    ''' </summary>
    Dim UnitEdit, AmountEdit, PriceEdit, PercentEdit As RepositoryItemTextEdit

    ''' <summary>
    ''' Only stores its arguments and sets the find and auto-filter bar items' visibility; schema
    ''' reading and data loading wait for the Load event.
    ''' </summary>
    Public Sub New(ByVal table As String, Optional ByVal key As String = "Id", Optional ByVal formCaption As String = "", Optional ByVal parentValue As String = "", Optional ByVal showFindItem As Boolean = True, Optional ByVal showAutoFilterItem As Boolean = True, Optional ByVal reservedFlag As Boolean = True, Optional ByVal sourceLookUp As LookUpEdit = Nothing)
        InitializeComponent()
        tableName = table
        keyField = key
        ' An empty caption keeps the designer's Text.
        If formCaption.Length > 0 Then Me.Text = formCaption
        callerLookUp = sourceLookUp
        parentId = parentValue
        If showFindItem Then
            Me.FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            Me.FindPanelItem.Visibility = BarItemVisibility.Never
        End If
        If showAutoFilterItem Then
            Me.AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            Me.AutoFilterItem.Visibility = BarItemVisibility.Never
        End If
    End Sub

    Private Sub SearchLookUpEdit1_CloseUp(sender As Object, e As CloseUpEventArgs)
        ' Keeps the popup's find text after it closes, so a later change to the lookup cell can
        ' include it in its count query.
        searchFilterText = CType(sender, SearchLookUpEdit).Properties.View.FindFilterText
    End Sub

    Private Sub RecordGridForm56_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Saves the window bounds that RestoreFormBounds reads back in Load.
        FormLauncher.SaveFormBounds(Me)
        If callerLookUp IsNot Nothing Then GridHelper.RefreshLookUpValue(callerLookUp)
    End Sub

    Private Sub RecordGridForm56_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Any exception in here is swallowed, so the close goes ahead without a prompt.
        Try
            ' The prompt appears only when the grid has unsaved edits or deletedKeys is not empty.
            If GridHelper.HasPendingChangesOrDeletions(MainGridView, deletedKeys) Then
                Dim answer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = Windows.Forms.DialogResult.Yes Then
                    ' CloseEditor commits the cell being typed into. UpdateCurrentRow then runs
                    ' ValidateRow; a False result leaves the form open instead of saving an
                    ' invalid row.
                    MainGridView.CloseEditor()
                    ' Saves without reloading, since the form is closing anyway.
                    If MainGridView.UpdateCurrentRow() Then SiparisVer(False) Else e.Cancel = True
                ElseIf answer = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True 'Kapama isteği iptal edildi
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

#Region "Mantık"

    Private Sub SearchLookUpEdit_Load()
        Try
            ' The lookup's Tag holds the source text built from pieces plus a FormatLabelText
            ' result; it is read back as the binding source on the next line.
            repositoryLookUp.Tag = CallerVerifier.GetString2(-1144246764) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144246381), String.Empty, False) & CallerVerifier.GetString2(-1144246428)
            GridHelper.BindRepositoryLookUpFromFile(repositoryLookUp, CStr(repositoryLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246483), String.Empty, False, 14)
            ' Each repository item is registered with the grid before it is set as a column
            ' editor.
            MainGridControl.RepositoryItems.Add(repositoryLookUp)
            MainGridView.Columns(CallerVerifier.GetString2(-1144212466)).ColumnEdit = repositoryLookUp
            ' This source text embeds MainMenuHelper.DatabaseProvider between its fixed pieces, so
            ' the search lookup is built per provider.
            repositorySearchLookUp.Tag = CallerVerifier.GetString2(-1144211040) & MainMenuHelper.DatabaseProvider & CallerVerifier.GetString2(-1144210716) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144245953), False) & CallerVerifier.GetString2(-1144245995)
            GridHelper.BindSearchLookUpFromQuery(repositorySearchLookUp, repositorySearchLookUp.View, CStr(repositorySearchLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246835), String.Empty, True)
            MainGridControl.RepositoryItems.Add(repositorySearchLookUp)
            MainGridView.Columns(CallerVerifier.GetString2(-1144212385)).ColumnEdit = repositorySearchLookUp
            ' The popup view always shows both an auto-filter row and a find panel. That find
            ' panel is the one whose text SearchLookUpEdit1_CloseUp captures.
            repositorySearchLookUp.View.OptionsView.ShowAutoFilterRow = True
            repositorySearchLookUp.View.OptionsFind.AlwaysVisible = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub AddUnboundColumn()
        Try
            ' Returns early if the column already exists, so repeated calls add it only once.
            If MainGridView.Columns(CallerVerifier.GetString2(-1144011206)) IsNot Nothing Then Return
            Dim column As GridColumn = New GridColumn
            column.FieldName = CallerVerifier.GetString2(-1144011206)
            column.Caption = CallerVerifier.GetString2(-1144209964)
            ' Unbound Decimal column: the grid computes it from UnboundExpression for each row, it
            ' is read-only, and it is not part of the data table.
            column.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
            column.UnboundExpression = CallerVerifier.GetString2(-1144210045)
            column.OptionsColumn.AllowEdit = False
            column.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            ' The digit count appended to the format comes from FormLauncher.ColorSchemeIndex, the
            ' same value used for AmountEdit.
            column.DisplayFormat.FormatString = CallerVerifier.GetString2(-1144251394) & FormLauncher.ColorSchemeIndex.ToString()
            column.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            MainGridView.Columns.Add(column)
            column.Visible = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView_Ozellikler(ByVal view As GridView)
        ' Indexing MainGridView.Columns with a name that is not present returns Nothing. The next
        ' member access then throws, and the catch ends the rest of this setup without any
        ' message.
        Try
            AddUnboundColumn()
            ' The key column is pinned left and hidden. It still stays in the view for the save
            ' and focus helpers.
            MainGridView.Columns(CallerVerifier.GetString2(-1144101327)).Fixed = FixedStyle.Left
            MainGridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            MainGridView.Columns(CallerVerifier.GetString2(-1144212385)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1144123753)).Width = 215
            MainGridView.Columns(CallerVerifier.GetString2(-1144212466)).Width = 50
            MainGridView.Columns(CallerVerifier.GetString2(-1144126548)).Width = 55
            MainGridView.Columns(CallerVerifier.GetString2(-1144212035)).Width = 60
            MainGridView.Columns(CallerVerifier.GetString2(-1144212110)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1144010416)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1144212218)).Width = 60
            MainGridView.Columns(CallerVerifier.GetString2(-1144211745)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1144211865)).Width = 60
            MainGridView.Columns(CallerVerifier.GetString2(-1144211935)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1144123361)).Width = 45
            MainGridView.Columns(CallerVerifier.GetString2(-1144122903)).Width = 50
            MainGridView.Columns(CallerVerifier.GetString2(-1144125052)).Width = 40
            MainGridView.Columns(CallerVerifier.GetString2(-1144110079)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1144113078)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1144123118)).Width = 140
            ' Each column gets its display decimals from the same precision used by its edit
            ' repository below. For example, the UnitEdit column uses UnitPrecision for both
            ' display and editing.
            GridHelper.FormatNumericColumnDecimals(MainGridView, CallerVerifier.GetString2(-1144126548), FormLauncher.UnitPrecision)
            GridHelper.FormatNumericColumnDecimals(MainGridView, CallerVerifier.GetString2(-1144212035), FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(MainGridView, CallerVerifier.GetString2(-1144212110), FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(MainGridView, CallerVerifier.GetString2(-1144212110), FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(MainGridView, CallerVerifier.GetString2(-1144211745), FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(MainGridView, CallerVerifier.GetString2(-1144211865), FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(MainGridView, CallerVerifier.GetString2(-1144211935), FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(MainGridView, CallerVerifier.GetString2(-1144010416), FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(MainGridView, CallerVerifier.GetString2(-1144122903), FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(MainGridView, CallerVerifier.GetString2(-1144110079), FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(MainGridView, CallerVerifier.GetString2(-1144113078), FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(MainGridView, CallerVerifier.GetString2(-1144123361), 2)
            ' The four PriceEdit columns that CellValueChanged derives from each other get a
            ' two-tone cell background.
            MainGridView.Columns(CallerVerifier.GetString2(-1144211865)).AppearanceCell.BackColor = Color.DeepSkyBlue
            MainGridView.Columns(CallerVerifier.GetString2(-1144211865)).AppearanceCell.BackColor2 = Color.LightCyan
            MainGridView.Columns(CallerVerifier.GetString2(-1144211935)).AppearanceCell.BackColor = Color.DeepSkyBlue
            MainGridView.Columns(CallerVerifier.GetString2(-1144211935)).AppearanceCell.BackColor2 = Color.LightCyan
            MainGridView.Columns(CallerVerifier.GetString2(-1144212218)).AppearanceCell.BackColor = Color.DeepSkyBlue
            MainGridView.Columns(CallerVerifier.GetString2(-1144212218)).AppearanceCell.BackColor2 = Color.LightCyan
            MainGridView.Columns(CallerVerifier.GetString2(-1144211745)).AppearanceCell.BackColor = Color.DeepSkyBlue
            MainGridView.Columns(CallerVerifier.GetString2(-1144211745)).AppearanceCell.BackColor2 = Color.LightCyan
            ' Price-related columns are shown only when
            ' ServiceRegistry.GetComponent76().ShowPrices is True. They are still loaded and
            ' recalculated when hidden.
            MainGridView.Columns(CallerVerifier.GetString2(-1144211865)).Visible = ServiceRegistry.GetComponent76().ShowPrices
            MainGridView.Columns(CallerVerifier.GetString2(-1144211935)).Visible = ServiceRegistry.GetComponent76().ShowPrices
            MainGridView.Columns(CallerVerifier.GetString2(-1144212035)).Visible = ServiceRegistry.GetComponent76().ShowPrices
            MainGridView.Columns(CallerVerifier.GetString2(-1144212110)).Visible = ServiceRegistry.GetComponent76().ShowPrices
            MainGridView.Columns(CallerVerifier.GetString2(-1144212218)).Visible = ServiceRegistry.GetComponent76().ShowPrices
            MainGridView.Columns(CallerVerifier.GetString2(-1144211745)).Visible = ServiceRegistry.GetComponent76().ShowPrices
            MainGridView.Columns(CallerVerifier.GetString2(-1144010416)).Visible = ServiceRegistry.GetComponent76().ShowPrices
            MainGridView.Columns(CallerVerifier.GetString2(-1144122903)).Visible = ServiceRegistry.GetComponent76().ShowPrices
            MainGridView.Columns(CallerVerifier.GetString2(-1144110079)).Visible = ServiceRegistry.GetComponent76().ShowPrices
            MainGridView.Columns(CallerVerifier.GetString2(-1144113078)).Visible = ServiceRegistry.GetComponent76().ShowPrices
            MainGridView.Columns(CallerVerifier.GetString2(-1144125052)).Visible = ServiceRegistry.GetComponent76().ShowPrices
            MainGridView.Columns(CallerVerifier.GetString2(-1144123361)).Visible = ServiceRegistry.GetComponent76().ShowPrices
            ' The GetVatRate column is filled by lookups and cannot be edited here.
            MainGridView.Columns(CallerVerifier.GetString2(-1144125052)).OptionsColumn.AllowEdit = False
            MainGridView.Columns(CallerVerifier.GetString2(-1144125052)).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            ' Repository editors must be added to RepositoryItems before they are assigned as
            ' ColumnEdit.
            UnitEdit = GridHelper.CreatePrecisionTextEdit(FormLauncher.UnitPrecision, FormLauncher.UnitPrecision)
            MainGridControl.RepositoryItems.Add(UnitEdit)
            PriceEdit = GridHelper.CreatePrecisionTextEdit(FormLauncher.QuantityPrecision, FormLauncher.QuantityPrecision)
            MainGridControl.RepositoryItems.Add(PriceEdit)
            AmountEdit = GridHelper.CreatePrecisionTextEdit(FormLauncher.ColorSchemeIndex, FormLauncher.ColorSchemeIndex)
            MainGridControl.RepositoryItems.Add(AmountEdit)
            PercentEdit = GridHelper.CreatePrecisionTextEdit(2, 2)
            MainGridControl.RepositoryItems.Add(PercentEdit)
            ' Editor assignment: PercentEdit for -1144123361, UnitEdit for -1144126548, PriceEdit
            ' for the price pairs and -1144212035/-1144212110, and AmountEdit for the rate column
            ' and the four computed total columns.
            MainGridView.Columns(CallerVerifier.GetString2(-1144123361)).ColumnEdit = PercentEdit
            MainGridView.Columns(CallerVerifier.GetString2(-1144122903)).ColumnEdit = AmountEdit
            MainGridView.Columns(CallerVerifier.GetString2(-1144126548)).ColumnEdit = UnitEdit
            MainGridView.Columns(CallerVerifier.GetString2(-1144211865)).ColumnEdit = PriceEdit
            MainGridView.Columns(CallerVerifier.GetString2(-1144211935)).ColumnEdit = PriceEdit
            MainGridView.Columns(CallerVerifier.GetString2(-1144212218)).ColumnEdit = PriceEdit
            MainGridView.Columns(CallerVerifier.GetString2(-1144211745)).ColumnEdit = PriceEdit
            MainGridView.Columns(CallerVerifier.GetString2(-1144212035)).ColumnEdit = PriceEdit
            MainGridView.Columns(CallerVerifier.GetString2(-1144212110)).ColumnEdit = PriceEdit
            MainGridView.Columns(CallerVerifier.GetString2(-1144010416)).ColumnEdit = AmountEdit
            MainGridView.Columns(CallerVerifier.GetString2(-1144125052)).ColumnEdit = AmountEdit
            MainGridView.Columns(CallerVerifier.GetString2(-1144110079)).ColumnEdit = AmountEdit
            MainGridView.Columns(CallerVerifier.GetString2(-1144113078)).ColumnEdit = AmountEdit
        Catch ex As Exception

        End Try
    End Sub

    Private Sub RecordGridForm56_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Restores saved bounds, using 1024 by 600 when none are stored.
            FormLauncher.RestoreFormBounds(Me, 1024, 600)
            ' Subscribed by hand because repositorySearchLookUp is created in code, not by the
            ' designer.
            AddHandler repositorySearchLookUp.CloseUp, AddressOf SearchLookUpEdit1_CloseUp
            columnLists = DataAccess2.GetTableSchema(tableName)
            ' With no field list the form cannot lay out or save, so it warns and closes. The
            ' Finally block still translates the form.
            If columnLists.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Close()
                Return
            End If
            ' Each call pairs a column key with a second string and records it in columnLists
            ' before ApplyColumnLayout uses it.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144250686), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144212385), CallerVerifier.GetString2(-1144212439), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144212466), CallerVerifier.GetString2(-1144212449), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144125052), CallerVerifier.GetString2(-1144211970), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144126548), CallerVerifier.GetString2(-1144234618), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144110079), CallerVerifier.GetString2(-1144212019), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123361), CallerVerifier.GetString2(-1144212010), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144212035), CallerVerifier.GetString2(-1144212093), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144212110), CallerVerifier.GetString2(-1144212155), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144010416), CallerVerifier.GetString2(-1144099913), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144212218), CallerVerifier.GetString2(-1144211734), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144211745), CallerVerifier.GetString2(-1144211808), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144211865), CallerVerifier.GetString2(-1144211850), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144211935), CallerVerifier.GetString2(-1144211915), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144122903), CallerVerifier.GetString2(-1144211470), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144113078), CallerVerifier.GetString2(-1144031158), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123118), CallerVerifier.GetString2(-1144211503), columnLists)
            ' Only fixedColumns is cleared here; the parentId is appended to fixedValues, and the
            ' two lists are meant to line up by index.
            fixedColumns.Clear()
            fixedColumns.Add(CallerVerifier.GetString2(-1144211546))
            fixedValues.Add(parentId)
            ' Applies the AutoWidthItem check state once at startup; the handler ignores its
            ' sender and e.
            AutoWidthItem_CheckedChanged(Nothing, Nothing)
            selectSql = CallerVerifier.GetString2(-1144675561) & tableName
            whereSql = CallerVerifier.GetString2(-1144675287) & parentId.ToString() & CallerVerifier.GetString2(-1144100262)
            orderSql = CallerVerifier.GetString2(-1144101327)
            ' The query is the select, the parentId filter and the ordering, joined by
            ' DataAccess.JoinNonEmpty. VeriGetir reruns this exact text on each refresh.
            querySql = DataAccess.JoinNonEmpty(selectSql, whereSql, orderSql)
            ' Data must be bound before ApplyColumnLayout and the column setup below, because
            ' those steps look up columns by name in the view.
            VeriGetir()
            GridHelper.ApplyColumnLayout(MainGridView, columnLists, columnNames)
            ' columnValues and originalValues get one blank entry per name in columnNames after
            ' layout is applied.
            columnValues = DataAccess.CreateBlankStrings(columnNames.Count)
            originalValues = DataAccess.CreateBlankStrings(columnNames.Count)
            MainGridView.OptionsView.ColumnAutoWidth = True
            ' Footer sums for the four columns CalismaMantigi writes, each with 2 as the last
            ' argument.
            GridHelper.AddFooterSummary(MainGridView, CallerVerifier.GetString2(-1144010416), String.Empty, 2)
            GridHelper.AddFooterSummary(MainGridView, CallerVerifier.GetString2(-1144122903), String.Empty, 2)
            GridHelper.AddFooterSummary(MainGridView, CallerVerifier.GetString2(-1144110079), String.Empty, 2)
            GridHelper.AddFooterSummary(MainGridView, CallerVerifier.GetString2(-1144113078), String.Empty, 2)
            ' Syncs the find panel and auto-filter row with their bar items' check state.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            barOtomatikFiltreSatiri_CheckedChanged(Nothing, Nothing)
            SearchLookUpEdit_Load()
            GridView_Ozellikler(MainGridView)
            ' ForceInitialize makes the grid finish creating rows before FocusRowByValue searches
            ' them.
            MainGridControl.ForceInitialize()
            ' FocusRowByValue runs only when focusValue differs from the GetString2(-1144004860)
            ' string; it then finds the row whose keyField matches.
            If focusValue <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(MainGridView, focusValue, keyField)
        Catch ex As Exception
            ' Any load failure is shown as a timed alert for 10000 ms, and the form stays open
            ' with whatever setup completed.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try
    End Sub

    Private Sub VeriGetir()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Pending deletions are dropped on every reload, because the deleted rows come back
            ' from the new query anyway.
            deletedKeys.Clear()
            ' The grid gets a fresh DataTable on each call. Unsaved edits in the old one are lost,
            ' so save callers reload only after a successful save.
            MainGridControl.DataSource = DataAccess2.FillDataTable(querySql, CallerVerifier.GetString2(-1144099859))
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)

        Finally
            ' CloseForm is in Finally so the wait form closes even when the query fails.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ButonSorgu_Click(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        VeriGetir()
    End Sub

    Private Sub ButonSil_Click(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            ' Only Yes continues; both No and Cancel leave the rows untouched.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
            Else
                Exit Sub
            End If
            ' Selected rows are removed from the grid and their keyField values go into
            ' deletedKeys. The database is not touched until SiparisVer saves.
            GridHelper.CollectAndDeleteSelectedRows(MainGridView, deletedKeys, keyField)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ButonYazdir_Click(sender As Object, e As ItemClickEventArgs) Handles PrintItem.ItemClick, PreviewItem.ItemClick
        MainGridView.ShowPrintPreview() 'gridi yazdırmak için bunu kullanıyoruz
    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            ' Checked shows the find panel and keeps it visible; unchecked disables and hides it.
            MainGridView.OptionsFind.AllowFindPanel = True ' filtre metni yazılacak alanı ekrana gosterir
            MainGridView.OptionsFind.AlwaysVisible = True
            MainGridView.ShowFindPanel()
        Else
            MainGridView.OptionsFind.AllowFindPanel = False
            MainGridView.OptionsFind.AlwaysVisible = False
            MainGridView.HideFindPanel()
        End If
    End Sub

    Private Sub barOtomatikFiltreSatiri_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        MainGridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub barSiparisVer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        Try
            ' Commits the open editor first. UpdateCurrentRow runs ValidateRow, and the save only
            ' happens if the row passes.
            MainGridView.CloseEditor()
            If MainGridView.UpdateCurrentRow() Then SiparisVer(True)
            ' The caption update runs even when validation blocked the save. It formats a
            ' translated label with the current DataRowCount onto RecordEditorForm15's
            ' PrintButtonItem.
            ServiceRegistry.GetRecordEditorForm15().PrintButtonItem.Caption = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144000099)), MainGridView.DataRowCount)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SiparisVer(ByVal reload As Boolean)
        Try
            ' SaveItem is disabled while saving to block a second click, and Finally turns it back
            ' on even after an error.
            SaveItem.Enabled = False
            ' All edited rows, deletedKeys and the fixed parent column/value pairs go to one
            ' helper call. The grid is reloaded only when the helper returns True and reload was
            ' requested.
            If GridHelper.SaveModifiedGridRows(Me, MainGridView, tableName, selectSql, keyField, columnLists, columnNames, columnValues, deletedKeys, fixedColumns, fixedValues, False) Then
                If reload Then VeriGetir()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString(), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub MainGridView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles MainGridView.CellValueChanged
        Try
            ' A flagged write from this handler or from CalismaMantigi lands here, clears the flag
            ' and stops. Writes made without setting the flag do come back through the name checks
            ' below.
            If degisim Then
                degisim = False
                Return
            End If
            ' Branches compare e.Column.Name, not FieldName. So the names tested here are separate
            ' strings from the field keys used with Columns(...).
            If e.Column.Name = CallerVerifier.GetString2(-1144225543) Then
                Dim SatirId As Integer = 0
                ' SatirId stays 0 when the -1144212385 lookup cell is DBNull, and that sends the
                ' row into the clearing branch below.
                If MainGridView.GetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144212385))) IsNot DBNull.Value Then SatirId = CInt(MainGridView.GetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144212385))))
                If SatirId > 0 Then
                    ' The statement is built from SatirId and the popup's last find text, with
                    ' each single quote doubled, and it is stored in DataAccess.BaseUrl before it
                    ' runs.
                    DataAccess.BaseUrl = CallerVerifier.GetString2(-1144225592) & SatirId.ToString() & CallerVerifier.GetString2(-1144225602) & Replace(searchFilterText, "'", "''") & CallerVerifier.GetString2(-1144101318)
                    Dim KurFarkUygulanmisSatirSayisi As Integer = DataAccess2.ExecuteScalarInt(DataAccess.BaseUrl)
                    ' A count of 0 fills the row from queries keyed by SatirId and sets the
                    ' UnitEdit column to 1. Any other result is used as the key for the
                    ' alternative queries, which also supply the UnitEdit value.
                    If KurFarkUygulanmisSatirSayisi = 0 Then
                        degisim = True
                        MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144123753)), DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144225659) & SatirId.ToString() & CallerVerifier.GetString2(-1144100262)))
                        degisim = True
                        MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144212466)), DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144225717) & SatirId.ToString() & CallerVerifier.GetString2(-1144100262)))
                        MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144126548)), 1)
                    Else
                        degisim = True
                        MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144123753)), DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144225741) & KurFarkUygulanmisSatirSayisi.ToString() & CallerVerifier.GetString2(-1144100262)))
                        degisim = True
                        MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144212466)), DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144225307) & KurFarkUygulanmisSatirSayisi.ToString() & CallerVerifier.GetString2(-1144100262)))
                        MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144126548)), DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144225375) & KurFarkUygulanmisSatirSayisi.ToString() & CallerVerifier.GetString2(-1144100262)))
                    End If
                    ' Whichever branch ran, the rate and three price columns are then filled from
                    ' SatirId. GetVatRate yields 0 if its query fails.
                    MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144125052)), GetVatRate(CInt(SatirId.ToString())))
                    MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144212035)), DataAccess2.ExecuteScalarFloat(CallerVerifier.GetString2(-1144225388) & SatirId.ToString() & CallerVerifier.GetString2(-1144100262)))
                    MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144212218)), DataAccess2.ExecuteScalarFloat(CallerVerifier.GetString2(-1144225456) & SatirId.ToString() & CallerVerifier.GetString2(-1144100262)))
                    MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144211865)), DataAccess2.ExecuteScalarFloat(CallerVerifier.GetString2(-1144225517) & SatirId.ToString() & CallerVerifier.GetString2(-1144100262)))
                Else
                    ' With no item picked, the descriptive cells are cleared to DBNull and the
                    ' numeric cells are reset to 0.
                    degisim = True
                    MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144123753)), System.DBNull.Value)
                    degisim = True
                    MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144212466)), System.DBNull.Value)
                    degisim = True
                    MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144225083)), 0)
                    degisim = True
                    MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144212035)), 0)
                    degisim = True
                    MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144212218)), 0)
                    degisim = True
                    MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144211865)), 0)
                    MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144212110)), 0)
                    MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144225071)), 0)
                    MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144211935)), 0)
                End If

                ' Moves focus to the UnitEdit column and commits the row, which triggers
                ' ValidateRow.
                MainGridView.FocusedColumn = MainGridView.Columns(CallerVerifier.GetString2(-1144126548))
                MainGridView.UpdateCurrentRow()
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225093) Or e.Column.Name = CallerVerifier.GetString2(-1144225143) Then
                CalismaMantigi()
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225128) Then
                ' When the rate changes, each net column in the focused row is grossed up into its
                ' pair. For example, net 100 at rate 18 becomes 100 + 100 × 0.18 = 118 in the
                ' -1144212110 column, and likewise for the other two pairs.
                kdvOrani = AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144125052))), 8)
                hesapSonucu = AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144212035))), 8) + AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144212035))), 8) * (kdvOrani / 100)
                degisim = True
                MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144212110)), hesapSonucu)
                hesapSonucu = AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144212218))), 8) + AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144212218))), 8) * (kdvOrani / 100)
                degisim = True
                MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144211745)), hesapSonucu)
                hesapSonucu = AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144211865))), 8) + AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144211865))), 8) * (kdvOrani / 100)
                degisim = True
                MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144211935)), hesapSonucu)
                CalismaMantigi()
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225173) Then
                kdvOrani = AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144125052))), 8)
                ' Gross = net × (1 + rate/100): with e.Value 50 and rate 20, the -1144212110
                ' column becomes 60. A rate of 0 copies the value unchanged.
                hesapSonucu = AppHelper.ParseRoundedDecimal(e.Value, 8) + AppHelper.ParseRoundedDecimal(e.Value, 8) * (kdvOrani / 100)
                degisim = True
                MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144212110)), hesapSonucu)
                CalismaMantigi()
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225154) Then
                kdvOrani = AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144125052))), 8)
                ' Reverse conversion, net = gross / (1 + rate/100): 120 at rate 20 gives 100 in
                ' the -1144212035 column. A rate of -100 divides by zero, and the catch drops the
                ' edit.
                hesapSonucu = AppHelper.ParseRoundedDecimal(e.Value, 8) / (1 + kdvOrani / 100)
                degisim = True
                MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144212035)), hesapSonucu)
                CalismaMantigi()
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225210) Then
                kdvOrani = AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144125052))), 8)
                ' Same gross-up as above, writing the -1144211745 partner of the edited net value.
                hesapSonucu = AppHelper.ParseRoundedDecimal(e.Value, 8) + AppHelper.ParseRoundedDecimal(e.Value, 8) * (kdvOrani / 100)
                degisim = True
                MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144211745)), hesapSonucu)
                CalismaMantigi()
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225233) Then
                kdvOrani = AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144125052))), 8)
                ' Same reverse conversion, writing the -1144212218 net partner of the edited gross
                ' value.
                hesapSonucu = AppHelper.ParseRoundedDecimal(e.Value, 8) / (1 + kdvOrani / 100)
                degisim = True
                MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144212218)), hesapSonucu)
                CalismaMantigi()
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225227) Then
                kdvOrani = AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144125052))), 8)
                ' Same gross-up, writing the -1144211935 partner.
                hesapSonucu = AppHelper.ParseRoundedDecimal(e.Value, 8) + AppHelper.ParseRoundedDecimal(e.Value, 8) * (kdvOrani / 100)
                degisim = True
                MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144211935)), hesapSonucu)
                CalismaMantigi()
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144224029) Then
                kdvOrani = AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144125052))), 8)
                ' Same reverse conversion, writing the -1144211865 net partner.
                hesapSonucu = AppHelper.ParseRoundedDecimal(e.Value, 8) / (1 + kdvOrani / 100)
                degisim = True
                MainGridView.SetRowCellValue(e.RowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144211865)), hesapSonucu)
                CalismaMantigi()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns the rate scalar for a stock id through a provider-specific query, or 0 if the query
    ''' throws.
    ''' </summary>
    Private Function GetVatRate(ByVal stokId As Integer) As Decimal
        Try
            Return DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144209594) & MainMenuHelper.DatabaseProvider & CallerVerifier.GetString2(-1144209580) & stokId.ToString() & CallerVerifier.GetString2(-1144100262))
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Private Sub CalismaMantigi()
        Try
            ' Works on the focused row. Tutar = UnitEdit column × -1144212035 price, Iskonto =
            ' Tutar × PercentEdit column / 100, and Kdv = (Tutar − Iskonto) × rate / 100. Example:
            ' 3 × 10 = 30; at 10% Iskonto is 3 and NetTutar 27; at rate 18 Kdv is 4.86 and Toplam
            ' is 31.86.
            Dim Tutar As Decimal = AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144126548))), 8) * AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144212035))), 8)
            Dim Iskonto As Decimal = Tutar * (AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144123361))), 8) / 100)
            Dim NetTutar As Decimal = Tutar - Iskonto
            Dim Kdv As Decimal = NetTutar * (AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144125052))), 8) / 100)
            Dim Toplam As Decimal = NetTutar + Kdv
            ' Each write is flagged so the four results do not re-enter the CellValueChanged
            ' handler. These are the same four columns with footer sums.
            degisim = True
            MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144010416)), Tutar)
            degisim = True
            MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144122903)), Iskonto)
            degisim = True
            MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144110079)), Kdv)
            degisim = True
            MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144113078)), Toplam)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MainGridView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles MainGridView.InvalidRowException
        ' NoAction suppresses the grid's own error dialog for an invalid row. The row stays
        ' invalid, so UpdateCurrentRow returns False and the save and close paths stop.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    Private Sub MainGridView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles MainGridView.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)
            ' Each helper gets the same e and can set e.Valid to False for its column. Every check
            ' runs, so several column errors can show at once.
            GridHelper.ValidateNonZeroInteger(view, CallerVerifier.GetString2(-1144212385), e)
            GridHelper.ValidateNonEmptyString(view, CallerVerifier.GetString2(-1144123753), e)
            GridHelper.ValidateNonZeroInteger(view, CallerVerifier.GetString2(-1144212466), e)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144125052), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144126548), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144110079), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144123361), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144212035), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144212110), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144212218), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144211745), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144211865), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144211935), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144010416), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144122903), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144113078), e, True)

            ' When the UnitEdit column exists, a value of 0 fails the row. CDec on a DBNull cell
            ' throws, and the catch leaves the row with the result of the earlier checks.
            Dim ColumnMiktar As GridColumn = view.Columns(CallerVerifier.GetString2(-1144126548))
            If ColumnMiktar Is Nothing Then Return
            Dim Data As Decimal = CDec(view.GetRowCellValue(e.RowHandle, ColumnMiktar))
            If Data = 0 Then
                e.Valid = False
                view.SetColumnError(ColumnMiktar, TranslationModule.Translate("Lütfen Miktar Değerini 0 olarak giriniz..!"))
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MainGridControl_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MainGridControl.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Same confirmation and deletion as the bar's delete item; only Yes proceeds.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(MainGridView, deletedKeys, keyField)
            End If
        End If
    End Sub

    Private Sub ContextSaveMenu_Click(sender As Object, e As EventArgs) Handles ContextSaveMenu.Click
        ' The context menu's save, delete and lookup items reuse the bar and grid handlers,
        ' passing Nothing for sender and e.
        barSiparisVer_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ContextDeleteMenu_Click(sender As Object, e As EventArgs) Handles ContextDeleteMenu.Click
        ButonSil_Click(Nothing, Nothing)
    End Sub

    Private Sub ToolStripMenuItem8_SatirEkle_Click(sender As Object, e As EventArgs) Handles ContextAddMenu.Click
        MainGridView.AddNewRow()
    End Sub

    Private Sub ToolStripMenuItem4_SelectAll_Click(sender As Object, e As EventArgs) Handles ContextSelectAllMenu.Click
        MainGridView.SelectAll()
    End Sub

    Private Sub DeselectAll_Click(sender As Object, e As EventArgs) Handles ContextClearSelectionMenu.Click
        MainGridView.ClearSelection()
    End Sub

    Private Sub NewRow_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        MainGridView.AddNewRow()
    End Sub

    Private Sub MainGridView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles MainGridView.InitNewRow
        ' A new row starts with 0 in the PercentEdit column, so CalismaMantigi computes no Iskonto
        ' until one is typed.
        MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144123361)), 0)
    End Sub

#End Region

    Private Sub MainGridView_ShownEditor(sender As Object, e As EventArgs) Handles MainGridView.ShownEditor
        Try
            Dim View As GridView = CType(sender, GridView)
            ' Applies only when the -1144212385 cell opens its search lookup. The popup columns
            ' are generated, the first column is hidden, and the popup is best-fitted to its
            ' content.
            If View.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144212385) AndAlso TypeOf View.ActiveEditor Is SearchLookUpEdit Then
                Dim editor As SearchLookUpEdit = CType(View.ActiveEditor, SearchLookUpEdit)
                editor.Properties.PopulateViewColumns()
                editor.Properties.View.Columns(0).Visible = False
                editor.Properties.BestFitMode = BestFitMode.BestFitResizePopup
                editor.Properties.View.BestFitColumns()
            End If
        Catch ex As Exception

        End Try

        Try
            ' When the focused column's Tag is an Integer, a System.Math member named by the
            ' GetString2(-1144208015) string is called late-bound on that Tag. The result becomes
            ' the text editor's MaxLength.
            If TypeOf MainGridView.FocusedColumn.Tag Is Integer AndAlso TypeOf MainGridView.ActiveEditor Is TextEdit Then
                CType(MainGridView.ActiveEditor, TextEdit).Properties.MaxLength = CInt(NewLateBinding.LateGet(Nothing, GetType(Math), CallerVerifier.GetString2(-1144208015), New Object() {MainGridView.FocusedColumn.Tag}, Nothing, Nothing, Nothing))
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub RecordGridForm56_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F5, F6 and F7 reach the same handlers as the add-row, save and delete items.
        If e.KeyCode = Keys.F5 Then
            NewRow_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            barSiparisVer_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            ButonSil_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub ContextLookupMenu_Click(sender As Object, e As EventArgs) Handles ContextLookupMenu.Click
        MainGridView_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub MainGridView_DoubleClick(sender As Object, e As EventArgs) Handles MainGridView.DoubleClick
        ' An empty lookup cell opens the picker for repositorySearchLookUp. Otherwise the cell's
        ' id is passed to OpenRepositoryLookUpGrid along with this grid and its view.
        If MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144212385))) Is DBNull.Value Then
            FormLauncher.OpenRepositoryLookUp(Me, repositorySearchLookUp, Nothing)
        Else
            FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144212385)))), MainGridControl, String.Empty, Nothing, False, Nothing, MainGridView, repositorySearchLookUp, Nothing)
        End If
    End Sub

    Private Sub AutoWidthItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoWidthItem.CheckedChanged
        Try
            ' Any failure while toggling auto width is ignored.
            MainGridView.OptionsView.ColumnAutoWidth = AutoWidthItem.Checked
        Catch ex As Exception

        End Try
    End Sub

End Class
