' Shows store orders in a DevExpress grid so the user can tick them in a boolean "Orden" column
' and send the ticked Ids to a BatchPostingForm. A download (DescargarOrdenes) fetches orders
' through a WooCommerceNET client and binds the table WooCommerceSync builds. It then adds the
' "Orden" and "Omitir" columns. CargaOrdenes pre-ticks rows against a stored Id list, and
' CheckRowsByIds can override the ticks with the Ids given to the constructor. The shared
' checkOption flag lets bulk edits suppress the per-cell recount in UpdateCheckedCount, which
' keeps the ticked total in RowCountItem's caption. Toolbar check items switch the find panel,
' group panel, auto-filter row and selection mode on the view.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports WooCommerceNET
Imports WooCommerceNET.WooCommerce.v3

Public NotInheritable Class OrdersForm

    Private campoAbuscar As String
    Private campoPresentacion As String
    ''' <summary>
    ''' Number of data rows whose "Orden" cell is True, rebuilt from zero on every
    ''' UpdateCheckedCount pass and shown in RowCountItem.
    ''' </summary>
    Private checkCount As Integer
    ''' <summary>
    ''' While True, UpdateCheckedCount returns at once; bulk routines set it around their loops and
    ''' recount once afterwards.
    ''' </summary>
    Public checkOption As Boolean = False
    ''' <summary>
    ''' Comma-separated Ids from the constructor's listaOrdenes; forced to an empty string so later
    ''' Length checks never meet Nothing.
    ''' </summary>
    Private Hoy As String
    ''' <summary>
    ''' Dataset from the latest download, handed to BatchPostingForm together with the ticked Id
    ''' list.
    ''' </summary>
    Private DsTemp As DataSet = New DataSet


    ''' <summary>
    ''' Each Barra flag becomes a BarItemVisibility through GridHelper.BoolToIndex, and each flag
    ''' drives the item it is paired with below (for example ColumnLayout drives FindPanelItem). The
    ''' selection settings made here are replaced on Load, where the MultiSelectItem and
    ''' SelectionModeItem handlers reapply their own checked state.
    ''' </summary>
    Sub New(Optional altura As Integer = 1024, Optional ancho As Integer = 728, Optional path As String = "", Optional campoPresen As String = "", Optional BarraPrincipal As Boolean = True, Optional ColumnLayout As Boolean = True, Optional BarraHerramientas As Boolean = True, _
                   Optional BarraStatus As Boolean = True, Optional BarraNavegador As Boolean = True, Optional BarraGrupos As Boolean = True, Optional BarraFiltro As Boolean = True, Optional MultiSelect As Boolean = True, _
                   Optional ByVal SingleSelectMode As Boolean = True, Optional listaOrdenes As String = "")
        InitializeComponent()
        Hoy = listaOrdenes
        If Hoy Is Nothing Then Hoy = String.Empty
        campoPresentacion = path
        MainSubItem.Visibility = CType(GridHelper.BoolToIndex(BarraPrincipal), BarItemVisibility)
        FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(ColumnLayout), BarItemVisibility)
        GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(BarraHerramientas), BarItemVisibility)
        AutoFilterRowItem.Visibility = CType(GridHelper.BoolToIndex(BarraStatus), BarItemVisibility)
        FilterEditorItem.Visibility = CType(GridHelper.BoolToIndex(BarraNavegador), BarItemVisibility)
        MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(BarraGrupos), BarItemVisibility)
        SelectionModeItem.Visibility = CType(GridHelper.BoolToIndex(BarraFiltro), BarItemVisibility)
        OrdersView.OptionsSelection.MultiSelect = MultiSelect
        ' True picks whole-row selection and False picks cell selection.
        If SingleSelectMode Then
            OrdersView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            OrdersView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    ''' <summary>
    ''' Stores the window bounds and clears the registry's reference to this form; any error while
    ''' closing is discarded.
    ''' </summary>
    Private Sub Productov2_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            ServiceRegistry.SetOrdersForm(Nothing)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Async Sub, so callers cannot await it and its exceptions are handled here. The load button
    ''' stays disabled until the Finally block, which also runs on every Exit Sub taken inside the
    ''' Try.
    ''' </summary>
    Private Async Sub DescargarOrdenes()
        Try
            LoadOrdersButtonItem.Enabled = False
            ' Downloads only when ConnectionMode is 2; otherwise it shows an error and stops, and
            ' Finally still re-enables the button.
            If Not (DatabaseHelper.ConnectionMode = 2) Then
                XtraMessageBox.Show("", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' A False result from SetFlagAsync(False) stops the download before any client is
            ' built.
            If Not Await WooCommerceSync.SetFlagAsync(False) Then Exit Sub

            Dim UseSandbox As Boolean = True
            ' Sandbox mode is the default and is turned off only when the nested setting value
            ' converts to True.
            If CBool(CallByName(CallByName(DataAccess.SettingsKey.GetValue("", String.Empty), "", CallType.Get), "", CallType.Get, "")) Then UseSandbox = False
            ' Three settings strings plus the sandbox flag build the REST client, which WCObject
            ' wraps for the fetch call.
            Dim ApiClient As New RestAPI(CStr(DataAccess.SettingsKey.GetValue("", String.Empty)), CStr(DataAccess.SettingsKey.GetValue("", String.Empty)), CStr(DataAccess.SettingsKey.GetValue("", String.Empty)), UseSandbox)
            Dim WcObject As New WCObject(ApiClient)
            Dim Ordenes As List(Of Order) = New List(Of Order)
            ' An empty result exits without touching the grid, so the orders from the previous
            ' load stay on screen.
            Ordenes = Await WooCommerceSync.FetchOrdersAsync(WcObject, 100, CInt(StoreSelectItem.EditValue))
            If Ordenes.Count = 0 Then Exit Sub

            DsTemp = WooCommerceSync.BuildProductTable(Ordenes)
            If DsTemp.Tables("") Is Nothing Then
                XtraMessageBox.Show("", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Dim OrdersTable As DataTable = DsTemp.Tables("")
            ' "Orden" cannot hold DBNull and starts False, so each fetched row begins unticked.
            Dim SelectionColumn As New DataColumn("Orden", Type.GetType(""))
            SelectionColumn.AllowDBNull = False
            SelectionColumn.DefaultValue = False
            OrdersTable.Columns.Add(SelectionColumn)
            OrdersTable.Columns("Orden").SetOrdinal(1)
            ' Both new columns are moved to ordinal 1, so the one moved last wins that slot. For
            ' example [Id, a, b] becomes [Id, Orden, a, b] and then [Id, Omitir, Orden, a, b].
            Dim ExtraColumn As New DataColumn("Omitir", Type.GetType(""))
            ExtraColumn.AllowDBNull = True
            ExtraColumn.DefaultValue = False
            OrdersTable.Columns.Add(ExtraColumn)
            OrdersTable.Columns("Omitir").SetOrdinal(1)

            ' The column lookups by name below depend on the grid having built its columns from
            ' this bound view.
            OrdersGrid.DataSource = OrdersTable.DefaultView
            OrdersView.Columns("Orden").OptionsColumn.AllowEdit = True
            OrdersView.Columns("Orden").Fixed = FixedStyle.Left
            OrdersView.Columns("Orden").AppearanceCell.BackColor = Color.LightPink
            OrdersView.Columns("Orden").Width = 65
            OrdersView.Columns("Omitir").Width = 65
            OrdersView.Columns("Id").Width = 75
            OrdersView.Columns("").Width = 80
            OrdersView.Columns("").Width = 130
            OrdersView.Columns("").Width = 150
            OrdersView.Columns("").Width = 70
            OrdersView.Columns("").Width = 100
            OrdersView.Columns("").Width = 100
            OrdersView.Columns("").Width = 80
            OrdersView.Columns("").AppearanceCell.BackColor = Color.SkyBlue
            OrdersView.Columns("").AppearanceCell.BackColor = Color.LightGreen
            GridHelper.SetColumnNumberFormat(OrdersView, "", "")
            GridHelper.SetColumnNumberFormat(OrdersView, "", "")
            GridHelper.SetColumnNumberFormat(OrdersView, "", "")
            GridHelper.SetColumnNumberFormat(OrdersView, "", "")
            ' Order matters here: CheckRowsByIds rewrites "Orden" on every row, so a non-empty Hoy
            ' replaces the ticks CargaOrdenes just set, while the "Omitir" values stay as
            ' CargaOrdenes left them.
            CargaOrdenes()
            If Hoy.Length > 0 Then
                CheckRowsByIds(Hoy)
            End If
            OrdersView.Columns("Id").Fixed = FixedStyle.Left
            OrdersView.Columns("Omitir").Fixed = FixedStyle.Left
        Catch ex As Exception
            ' Any failure in the download or the grid setup ends up here as a timed alert instead
            ' of an error dialog.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            LoadOrdersButtonItem.Enabled = True
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Ticks "Orden" for every row except those whose Id appears in the stored list; those rows get
    ''' "Omitir" instead. For example, with the list {"15"}, row 15 gets Orden False and Omitir
    ''' True, and row 16 gets Orden True and Omitir False. If the list is Nothing or the Id is
    ''' empty, the row is ticked.
    ''' </summary>
    Private Sub CargaOrdenes()
        Try
            Dim OrdenesNum As List(Of String) = New List(Of String)
            OrdenesNum = DataAccess2.ReadStringList("")
            ' Suppresses the per-cell recount while the loop writes values; Finally clears the
            ' flag and does one full recount.
            checkOption = True

            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim dColOrden As GridColumn = Me.OrdersView.Columns("Orden")
            Dim dColOmitir As GridColumn = Me.OrdersView.Columns("Omitir")
            Dim dColNumeroOrden As GridColumn = Me.OrdersView.Columns("Id")

            ' BeginUpdate is matched by EndUpdate in Finally, so redrawing resumes even when the
            ' loop throws.
            OrdersGrid.BeginUpdate()

            For i = 0 To OrdersView.DataRowCount - 1
                If Me.OrdersView.GetRowCellValue(i, dColNumeroOrden).ToString().Length > 0 Then
                    If Not OrdenesNum Is Nothing Then
                        If Not OrdenesNum.Contains(CStr(Me.OrdersView.GetRowCellValue(i, dColNumeroOrden))) Then
                            Me.OrdersView.SetRowCellValue(i, dColOrden, True)
                            Me.OrdersView.SetRowCellValue(i, dColOmitir, False)
                        Else
                            Me.OrdersView.SetRowCellValue(i, dColOrden, False)
                            Me.OrdersView.SetRowCellValue(i, dColOmitir, True)
                        End If

                    Else
                        Me.OrdersView.SetRowCellValue(i, dColOrden, True)
                        Me.OrdersView.SetRowCellValue(i, dColOmitir, False)

                    End If

                Else
                    Me.OrdersView.SetRowCellValue(i, dColOrden, True)
                    Me.OrdersView.SetRowCellValue(i, dColOmitir, False)

                End If
            Next

        Catch ex As Exception
            Dim Mensaje As String = "Error al cargar Ordenes :" & ex.Message.ToString
            GridHelper.ShowTimedAlert(Mensaje, 10000)
        Finally
            OrdersGrid.EndUpdate()
            checkOption = False
            UpdateCheckedCount(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    Private Sub SeleccionarColumnas()
        For i = 0 To Me.OrdersView.Columns.Count - 1
            Me.OrdersView.Columns(i).OptionsColumn.AllowEdit = False
        Next
    End Sub

    ''' <summary>
    ''' Registers this form and syncs the view with the bar items' checked state. The handlers are
    ''' called directly with Nothing arguments, which works because each handler reads only its
    ''' item's Checked property.
    ''' </summary>
    Private Sub frmBO_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' The stored bounds are restored, with 900 and 650 passed as the fallback size values.
            FormLauncher.RestoreFormBounds(Me, 900, 650)
            ServiceRegistry.SetOrdersForm(Me)
            Me.OrdersView.OptionsBehavior.Editable = True
            Me.OrdersView.OptionsFind.HighlightFindResults = True

            Me.FindPanelItem.Checked = True
            Me.BarCheckItem2_ConsultaPorCriterio(Nothing, Nothing)
            Me.BarCheckItem7_CheckedChanged(Nothing, Nothing)

            Me.AutoFilterRowItem.Checked = True
            Me.AutoFilterRowItem_CheckedChanged(Nothing, Nothing)
            Me.BarCheckItem5_CheckedChanged2(Nothing, Nothing)
            Me.MultiSelectItem_CheckedChanged(Nothing, Nothing)
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Finally translates the captions, centres the window and applies Hoy, so these steps
            ' run even when the setup above fails.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
            Me.CenterToScreen()
            If Hoy.Length > 0 Then
                Me.CheckRowsByIds(Hoy)
            End If
            SplashScreenManager.CloseForm(False)

        End Try
    End Sub

    ''' <summary>
    ''' The find-panel options and the panel's visibility all follow the single FindPanelItem check.
    ''' </summary>
    Private Sub BarCheckItem2_ConsultaPorCriterio(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged

        If Me.FindPanelItem.Checked Then
            Me.OrdersView.OptionsFind.AllowFindPanel = True
            Me.OrdersView.OptionsFind.AlwaysVisible = True

            Me.OrdersView.ShowFindPanel()
        Else
            Me.OrdersView.OptionsFind.AllowFindPanel = False
            Me.OrdersView.OptionsFind.AlwaysVisible = False

            Me.OrdersView.HideFindPanel()

        End If


    End Sub

    Private Sub BarCheckItem7_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged

        Me.OrdersView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked


    End Sub

    ''' <summary>
    ''' Muestra o Oculta la Barra del Autofiltro
    ''' </summary>
    Private Sub AutoFilterRowItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
        Me.OrdersView.OptionsView.ShowAutoFilterRow = Me.AutoFilterRowItem.Checked
    End Sub

    Private Sub ShowCustomization(sender As Object, e As ItemClickEventArgs) Handles DisableEditingItem.ItemClick

        GridHelper.SetCustomizationVisible(Me.OrdersView, True)
    End Sub

    Private Sub BarButtonItem7_ShowFilterEditor(sender As Object, e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick

        GridHelper.ShowFilterEditorOnSecondColumn(Me.OrdersView)
    End Sub

    Private Sub HideAllColumns(sender As Object, e As ItemClickEventArgs) Handles CollapseGroupsItem.ItemClick
        GridHelper.SetColumnsVisibility(OrdersView, False, False, False)
    End Sub

    Private Sub ShowAllColumns(sender As Object, e As ItemClickEventArgs) Handles ExpandGroupsItem.ItemClick
        GridHelper.SetColumnsVisibility(OrdersView, True, False, False)
    End Sub

    ''' <summary>
    ''' Checked gives row selection with the "Multiple Selection" caption; unchecked gives cell
    ''' selection with the "Single selection" caption.
    ''' </summary>
    Private Sub BarCheckItem5_CheckedChanged2(sender As Object, e As ItemClickEventArgs) Handles SelectionModeItem.CheckedChanged

        If Me.SelectionModeItem.Checked Then
            Me.SelectionModeItem.Caption = TranslationModule.Translate("Multiple Selection")
            Me.OrdersView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
        Else
            Me.SelectionModeItem.Caption = TranslationModule.Translate("Single selection")
            Me.OrdersView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect

        End If

    End Sub

    Private Sub MultiSelectItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        Me.OrdersView.OptionsSelection.MultiSelect = Me.MultiSelectItem.Checked
    End Sub

    ''' <summary>
    ''' DescargarOrdenes returns here at its first Await, so this Finally closes the splash while
    ''' the download goes on. The download then shows and closes its own splash.
    ''' </summary>
    Public Sub LoadOrdersCommand(sender As Object, e As ItemClickEventArgs) Handles LoadOrdersItem.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DescargarOrdenes()
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub BarCheckItem3_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoColumnWidthItem.CheckedChanged
        Me.OrdersView.OptionsView.ColumnAutoWidth = AutoColumnWidthItem.Checked
    End Sub

    ''' <summary>
    ''' Joins the Id of each data row with commas and drops the trailing comma (Ids 5 and 7 give
    ''' "5,7"). It also sets RowCountItem to the row count; any error gives an empty string.
    ''' </summary>
    Private Function Totales() As String
        Try

            Dim Total As String = String.Empty

            For i = 0 To Me.OrdersView.DataRowCount - 1
                Total += Me.OrdersView.GetRowCellValue(i, "Id") & ","
            Next i
            If Total.Length > 0 Then Total = Total.Substring(0, Total.Length - 1)
            RowCountItem.Caption = Me.OrdersView.DataRowCount.ToString()
            Return Total
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A rowHandle of -1 recounts from the stored cell values. Any other handle counts that row by
    ''' valor instead of by its cell, which suits CellValueChanging, where the new value is not
    ''' stored yet. For example, with 3 rows ticked and row 1 being unticked, the count is 2. The
    ''' caption is written in Finally, so an error mid-loop shows a partial count.
    ''' </summary>
    Public Sub UpdateCheckedCount(rowHandle As Integer, valor As Boolean)
        Try
            If checkOption Then Exit Sub
            Try

                Dim column As GridColumn = Me.OrdersView.Columns.ColumnByFieldName("Orden")

                checkCount = 0
                For i = 0 To Me.OrdersView.DataRowCount - 1
                    If rowHandle = -1 Then
                        If Me.OrdersView.GetRowCellValue(i, column) = True Then checkCount += 1
                    ElseIf i = rowHandle Then
                        If valor Then checkCount += 1
                    Else
                        If Me.OrdersView.GetRowCellValue(i, column) = True Then checkCount += 1
                    End If
                Next i

            Catch

            Finally

                Me.RowCountItem.Caption = checkCount.ToString()

            End Try
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Gives an immediate count from the pending value while the checkbox is being edited.
    ''' </summary>
    Private Sub GridView1_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles OrdersView.CellValueChanging
        If e.Column.FieldName = "Orden" Then
            UpdateCheckedCount(e.RowHandle, CBool(e.Value))
        End If
    End Sub

    ''' <summary>
    ''' After the value is committed, recounts every row from its stored cell.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles OrdersView.CellValueChanged
        If e.Column.FieldName = "Orden" Then
            UpdateCheckedCount(-1, False)
        End If
    End Sub

    ''' <summary>
    ''' Writes valor into "Orden" for each row handle from 0 to DataRowCount - 1, with the recount
    ''' suppressed until one pass in Finally.
    ''' </summary>
    Private Sub CambiarValores(valor As Boolean)
        Try
            checkOption = True
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim ColOrden As GridColumn = Me.OrdersView.Columns.ColumnByFieldName("Orden")
            OrdersGrid.BeginUpdate()
            For lastRowHandle = 0 To Me.OrdersView.DataRowCount - 1
                Me.OrdersView.SetRowCellValue(lastRowHandle, ColOrden, valor)
            Next
        Catch
        Finally
            OrdersGrid.EndUpdate()
            checkOption = False
            UpdateCheckedCount(-1, False)
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

        End Try
    End Sub

    ''' <summary>
    ''' Ticks rows whose Id matches an entry of the comma-separated list exactly and unticks all
    ''' others. Entries are not trimmed: "5, 7" gives " 7", which does not match Id 7. Unlike the
    ''' bulk routines, this does not set checkOption; it recounts once in Finally.
    ''' </summary>
    Public Sub CheckRowsByIds(campos As String)
        Try
            Dim OrdenesNum As List(Of String) = New List(Of String)
            Dim cantMaquina() As String
            cantMaquina = campos.Split(",")
            OrdenesNum.AddRange(cantMaquina)
            Dim ColOrden As GridColumn = Me.OrdersView.Columns("Orden")
            Dim ColNumeroOrden As GridColumn = Me.OrdersView.Columns("Id")

            Try
                OrdersGrid.BeginUpdate()

                For i = 0 To Me.OrdersView.DataRowCount - 1
                    If OrdenesNum.Contains(CStr(Me.OrdersView.GetRowCellValue(i, ColNumeroOrden))) Then
                        Me.OrdersView.SetRowCellValue(i, ColOrden, True)
                    Else
                        Me.OrdersView.SetRowCellValue(i, ColOrden, False)
                    End If
                Next i

            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Finally
                OrdersGrid.EndUpdate()
                UpdateCheckedCount(-1, False)

            End Try
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles CheckAllMenuItem.Click
        CambiarValores(True)
    End Sub

    Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles UncheckAllMenuItem.Click
        CambiarValores(False)
    End Sub

    ''' <summary>
    ''' Selecciona solo la Columna
    ''' </summary>
    Private Sub SeleccionarColumna(ByVal valor As Boolean)
        Try
            checkOption = True
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim ColOrden As GridColumn = Me.OrdersView.Columns.ColumnByFieldName("Orden")
            Dim selection() As Integer
            OrdersGrid.BeginUpdate()
            selection = OrdersView.GetSelectedRows()
            For Each rowNumber As Integer In selection
                Me.OrdersView.SetRowCellValue(rowNumber, ColOrden, valor)
            Next

        Catch
        Finally
            OrdersGrid.EndUpdate()
            checkOption = False
            UpdateCheckedCount(-1, False)
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' The menu items and bar items below route to the same two bulk routines, CambiarValores and
    ''' SeleccionarColumna.
    ''' </summary>
    Private Sub BarButtonItem8_SelectColumn(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckSelectedMenuItem.Click
        SeleccionarColumna(True)
    End Sub

    Private Sub BarButtonItem9_DeselectColumn(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UncheckSelectedMenuItem.Click
        SeleccionarColumna(False)
    End Sub

    Private Sub BarButtonItem8_SelectAll(sender As Object, e As ItemClickEventArgs) Handles CheckRowsItem.ItemClick
        CambiarValores(True)
    End Sub

    Private Sub BarButtonItem9_DeselectAll(sender As Object, e As ItemClickEventArgs) Handles UncheckRowsItem.ItemClick
        CambiarValores(False)
    End Sub

    Private Sub BarButtonItem12_SelectColumnByCount(sender As Object, e As ItemClickEventArgs) Handles SelectCheckItem.ItemClick
        SeleccionarColumna(True)
    End Sub

    Private Sub BarButtonItem13_DeselectColumnByCount(sender As Object, e As ItemClickEventArgs) Handles SelectUncheckItem.ItemClick
        SeleccionarColumna(False)
    End Sub

    ''' <summary>
    ''' Opens a BatchPostingForm for the ticked Ids unless an owned form named "frmChartOrdenes" is
    ''' activated instead. With nothing ticked it warns; other errors are dropped silently.
    ''' </summary>
    Private Sub BarButtonItem14_ItemClick(sender As Object, e As EventArgs) Handles OpenCheckedMenuItem.Click
        Try
            Dim Lista As String = GetListaOrden()
            If Lista.Length > 0 Then
                If Not FormLauncher.ActivateOwnedForm(Me, "frmChartOrdenes") Then
                    Dim frmO As New BatchPostingForm(Lista, DsTemp)
                    Me.AddOwnedForm(frmO)
                    frmO.Show()
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Debe seleccionar una orden para visualizar los productos"), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' PostEditor and UpdateCurrentRow commit a checkbox that is still being edited, so the row
    ''' just clicked is included. For example, ticked Ids 3 and 9 with 4 unticked give "3,9"; an
    ''' error gives an empty string.
    ''' </summary>
    Private Function GetListaOrden() As String
        Try
            OrdersView.PostEditor()
            OrdersView.UpdateCurrentRow()
            Dim ListaOrden As String = String.Empty
            Dim colLanzado As GridColumn = OrdersView.Columns.ColumnByFieldName("Orden")
            Dim colIDDB As GridColumn = OrdersView.Columns.ColumnByFieldName("Id")
            For i = 0 To OrdersView.DataRowCount - 1
                If CBool(OrdersView.GetRowCellValue(i, colLanzado)) Then
                    ListaOrden = ListaOrden & OrdersView.GetRowCellValue(i, colIDDB).ToString() & ","
                End If
            Next
            If ListaOrden.Length > 0 Then ListaOrden = ListaOrden.Substring(0, ListaOrden.Length - 1)
            Return ListaOrden
        Catch
            Return String.Empty
        End Try
    End Function

    Private Sub GridView1_DoubleClick(sender As Object, e As EventArgs) Handles OrdersView.DoubleClick
        Try
            ' Looks up idwoocommerce for the focused row's Id, doubling single quotes inside the
            ' SQL literal, and opens the detail view with the number found.
            Dim DataRowOrden As DataRow = OrdersView.GetDataRow(OrdersView.FocusedRowHandle)
            Dim IDWC As Integer = DataAccess2.ExecuteScalarInt("select idwoocommerce from faencomenda where idfaencomenda='" & DataRowOrden("Id").ToString().Replace("'", "''") & "'")

            FormLauncher.OpenGridDetail(Me, IDWC, OrdersGrid, String.Empty, Nothing, False, OrdersView, False, False, True)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Reuses the double-click path, so the menu opens the order in the focused row.
    ''' </summary>
    Private Sub OpenFocusedOrder(sender As Object, e As EventArgs) Handles MultiSelectMenuItem.Click
        GridView1_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub BarButtonItem15_AbrirEnlace(sender As Object, e As ItemClickEventArgs) Handles OpenCheckedItem.ItemClick
        BarButtonItem14_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The toolbar button and LoadOrdersItem share LoadOrdersCommand; the button is also disabled
    ''' by DescargarOrdenes while a download runs.
    ''' </summary>
    Private Sub BarButtonItem20_ItemClick(sender As Object, e As ItemClickEventArgs) Handles LoadOrdersButtonItem.ItemClick
        LoadOrdersCommand(Nothing, Nothing)
    End Sub

End Class
