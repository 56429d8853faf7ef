' Shows, edits, adds and deletes grid rows for one customer and address, whose ids are passed to
' the constructor. Load reads the schema of the mapping table in tableName and builds the select
' query from sourceTable. It then fills the grid through LoadData, applies the column layout and
' focuses the row that matches the initial value. Cell edits stay in the grid and row deletions
' collect in deletedRows until SaveChanges hands both to GridHelper.SaveModifiedGridRows. Each
' LoadData clears deletedRows, so a reload drops pending deletions along with unsaved edits.
' Toolbar items, context menu entries and the F5, F6 and F7 keys all route to the same handlers.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors
Imports System.Linq
Imports System.Xml.Linq

Public NotInheritable Class GridEditorForm10
    Dim lookUpControl As LookUpEdit
    ''' <summary>
    ''' Mapping table whose schema fills columnLists and which is passed as the save target; the
    ''' grid itself reads from sourceTable.
    ''' </summary>
    Dim tableName As String = "001_Integrador"
    ''' <summary>
    ''' Set in Load from GetTableSchema; when its Fields is Nothing the form reports the error and
    ''' closes before any further setup.
    ''' </summary>
    Dim columnLists As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by ApplyColumnLayout; its count sizes columnValues and columnDefaults, so those lists
    ''' must be built after the layout is applied.
    ''' </summary>
    Dim columnNames As New List(Of String)
    Dim keyColumn As String
    ''' <summary>
    ''' Key value of the row to focus once loading is done; the value "vc" skips focusing.
    ''' </summary>
    Dim focusValue As String
    Dim sourceTable As String
    Dim selectQuery As String
    Dim whereClause As String
    Dim orderColumn As String
    Dim columnValues As New List(Of String)
    Dim columnDefaults As New List(Of String)
    ''' <summary>
    ''' Keys of rows removed from the grid but not yet saved; cleared by every LoadData and checked
    ''' when the form closes.
    ''' </summary>
    Dim deletedRows As New List(Of String)
    Dim addressId As Integer
    Dim customerId As Integer

    ''' <summary>
    ''' Stores the key column, ids, lookup and focus value for Load. An empty caption keeps the
    ''' designer title. The find-panel and auto-filter flags only show or hide the two toolbar
    ''' toggles; their checked state is applied to the view in Load.
    ''' </summary>
    Public Sub New(Optional keyFieldName As String = "Id", Optional caption As String = "",
                   Optional initialValue As String = "-1", Optional showFindPanel As Boolean = True,
                   Optional showAutoFilter As Boolean = True, Optional allowEdit As Boolean = True,
                   Optional idCustomer As Integer = 0, Optional idAddress As Integer = 0,
                   Optional lookUp As LookUpEdit = Nothing)
        InitializeComponent()

        Me.keyColumn = keyFieldName
        Me.customerId = idCustomer
        Me.addressId = idAddress
        If caption.Length > 0 Then
            Me.Text = caption
        End If
        Me.lookUpControl = lookUp
        Me.focusValue = initialValue
        If showFindPanel Then
            Me.FindPanelCheckItem.Visibility = BarItemVisibility.Always
        Else
            Me.FindPanelCheckItem.Visibility = BarItemVisibility.Never
        End If

        If showAutoFilter Then
            Me.AutoFilterCheckItem.Visibility = BarItemVisibility.Always
        Else
            Me.AutoFilterCheckItem.Visibility = BarItemVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Runs only when closing was not cancelled; refreshes the lookup editor passed to the
    ''' constructor so it shows rows saved here.
    ''' </summary>
    Private Sub GridEditorForm10_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        FormLauncher.SaveFormBounds(Me)

        If (lookUpControl IsNot Nothing) Then
            GridHelper.RefreshLookUpValue(lookUpControl)
        End If
    End Sub

    Private Sub GridEditorForm10_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The prompt appears only when the helper finds modified grid rows or queued
            ' deletions; otherwise the form closes without asking.
            If GridHelper.HasPendingChangesOrDeletions(GridView, Me.deletedRows) Then
                Dim result As Integer = XtraMessageBox.Show(TranslationModule.Translate("<size=10>¿Desea salvar los cambios realizados?</size>"), TranslationModule.Translate("<size=10>Hay cambios pendientes por salvar</size>"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                ' Close the open editor and commit the current row first,
                ' so that the cell being edited is saved too. No reload happens because the form
                ' is closing.
                If result = DialogResult.Yes Then
                    Me.GridView.CloseEditor()
                    If (Me.GridView.UpdateCurrentRow()) Then
                        SaveChanges(False)
                        ' Checked again after saving: if anything is still pending, for example
                        ' because the save did not go through, the close is cancelled so the edits
                        ' are kept.
                        If GridHelper.HasPendingChangesOrDeletions(GridView, Me.deletedRows) Then e.Cancel = True
                    Else
                        ' UpdateCurrentRow returns False when ValidateRow rejects the current row,
                        ' so the form stays open for the user to correct it.
                        e.Cancel = True
                    End If
                ElseIf result = DialogResult.Cancel Then

                    ' Cancelling keeps the form open. Choosing No
                    ' falls through, so the form closes and pending edits and deletions are
                    ' discarded.
                    e.Cancel = True
                End If
            End If
        Catch

        End Try
    End Sub

    Private Sub PrepareView()
        Try


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Called from Load after the grid is bound, because the named columns come from the loaded
    ''' table; a missing column throws and is reported in a timed alert. The id columns are hidden
    ''' because InitNewRow fills them, which leaves SelDir as the column the user edits. The tooltip
    ''' text goes into the shared DataAccess.ControlTypeName and is reused for the toolbar supertip
    ''' and the column tooltip.
    ''' </summary>
    Private Sub ConfigureColumns(view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try

            Me.GridView.Columns("rowguid").Visible = False
            Me.GridView.Columns("idCliente").Visible = False
            Me.GridView.Columns("idDir").Visible = False
            Me.GridView.Columns("SelDir").Width = 360
            DataAccess.ControlTypeName = TranslationModule.Translate("Seleccione que Dir. se va a cargar")
            Me.ShowDetailsItem.SuperTip = GridHelper.BuildSuperToolTip("Carga de Datos", DataAccess.ControlTypeName, String.Empty, False)
            Me.GridView.Columns("SelDir").ToolTip = DataAccess.ControlTypeName


        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error de Carga " + ex.Message.ToString, 10000)
        End Try
    End Sub

    '#############################################################################################################
    Private Sub GridEditorForm10_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            FormLauncher.RestoreFormBounds(Me, 450, 600)
            columnLists = DataAccess2.GetTableSchema(tableName)
            ' Exit Sub matters here: without it the remaining setup would run against a form that
            ' is already closing.
            If (columnLists.Fields Is Nothing) Then
                XtraMessageBox.Show(TranslationModule.Translate("<size=10>Tabla de Mapeo no Encontrada</size>"), TranslationModule.Translate("<size=10>Error de Carga</size>"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Close()
                Exit Sub
            End If
            ' These captions must be set before ApplyColumnLayout runs at the end of Load, or they
            ' would not reach the grid.
            GridHelper.SetColumnLayoutValue("idCliente", "Me Id", columnLists)
            GridHelper.SetColumnLayoutValue("idDir", "idDoc", columnLists)
            GridHelper.SetColumnLayoutValue("SelDir", "Seleccionar Dir.", columnLists)
            sourceTable = "N0203"
            whereClause = String.Empty
            orderColumn = "rowguid"
            ' And evaluates both sides, and both ids must be above zero; for example customer 5
            ' with address 0 shows the error and closes the form.
            If customerId > 0 And addressId > 0 Then
                ' For example, customerId 12 and addressId 3 give " Filtrar por idCliente = 12 y
                ' idDir = 3 ".
                whereClause = " Filtrar por idCliente = " & customerId & " y idDir = " & addressId & " "
            Else

                XtraMessageBox.Show(TranslationModule.Translate("<size=10>No existe Cliente/Dir.</size>"), TranslationModule.Translate("<size=10>Error de Carga</size>"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Close()
            End If
            ' The query built here is kept in selectQuery and reused by every later LoadData call,
            ' so reloads keep the same filter and order.
            selectQuery = DataAccess.JoinNonEmpty(sourceTable, whereClause, orderColumn)
            LoadData()
            GridHelper.ApplyColumnLayout(GridView, columnLists, columnNames)
            ' Creates one blank string per entry in columnNames; this depends on ApplyColumnLayout
            ' having filled columnNames on the line before.
            columnValues = DataAccess.CreateBlankStrings(columnNames.Count)
            columnDefaults = DataAccess.CreateBlankStrings(columnNames.Count)
            Me.GridView.OptionsView.ColumnAutoWidth = True
            ' The handlers are called with Nothing, which they never read, so the view matches the
            ' toggles' current checked state when the form opens.
            FindPanelCheckItem_CheckedChanged(Nothing, Nothing)
            AutoFilterCheckItem_CheckedChanged(Nothing, Nothing)
            PrepareView()
            ConfigureColumns(GridView)
            ' Makes the grid build its view data now, so FocusRowByValue can find the row by its
            ' key.
            GridControl.ForceInitialize()

            If (focusValue <> "vc") Then
                GridHelper.FocusRowByValue(Me.GridView, Me.focusValue, keyColumn)

            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error de Carga " + ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally so the form is translated even when loading fails.
            TranslationModule.TranslateForm(Me, Me.BarManager1, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The wait form covers the query. If FillDataTable throws, the assignment never runs and the
    ''' grid keeps its previous DataSource, but deletedRows has already been cleared. CloseForm runs
    ''' in Finally, so the splash screen closes even after an error.
    ''' </summary>
    Private Sub LoadData()
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Me.deletedRows.Clear()
            Me.GridControl.DataSource = DataAccess2.FillDataTable(selectQuery, "datos")
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error de Carga " + ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Reloads from selectQuery without asking first, which drops any unsaved edits and queued
    ''' deletions.
    ''' </summary>
    Private Sub CloseItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CloseItem.ItemClick
        LoadData()
    End Sub

    ''' <summary>
    ''' Any answer other than Yes exits. After Yes, the selection, deletedRows and keyColumn go to
    ''' CollectAndDeleteSelectedRows; deletedRows is the list that SaveChanges later passes to the
    ''' save routine.
    ''' </summary>
    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            Dim resultado As DialogResult = XtraMessageBox.Show(TranslationModule.Translate("<size=10>Esta acción borrará al mismo tiempo los cambios no salvados. Desea continuar?</size>"), TranslationModule.Translate("<size=10>Restauración de Variables</size>"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If resultado <> DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(Me.GridView, Me.deletedRows, Me.keyColumn)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves both the preview item and the print item.
    ''' </summary>
    Private Sub PrintPreviewItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        Me.GridView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' ShowFindPanel and HideFindPanel are called in addition to setting the options so the panel
    ''' changes at once, not only on the next layout.
    ''' </summary>
    Private Sub FindPanelCheckItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelCheckItem.CheckedChanged
        If Me.FindPanelCheckItem.Checked Then
            Me.GridView.OptionsFind.AllowFindPanel = True
            Me.GridView.OptionsFind.AlwaysVisible = True
            Me.GridView.ShowFindPanel()
        Else
            Me.GridView.OptionsFind.AllowFindPanel = False
            Me.GridView.OptionsFind.AlwaysVisible = False
            Me.GridView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterCheckItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterCheckItem.CheckedChanged
        Me.GridView.OptionsView.ShowAutoFilterRow = Me.AutoFilterCheckItem.Checked
    End Sub

    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick
        ' CloseEditor writes the open cell into the row, and UpdateCurrentRow then triggers
        ' ValidateRow; the save runs only if the row passes.
        Me.GridView.CloseEditor()
        If (Me.GridView.UpdateCurrentRow()) Then
            SaveChanges(True)
        End If

    End Sub

    ''' <summary>
    ''' The toolbar passes reload True so the grid refetches after a save; closing passes False.
    ''' SaveItem is disabled during the save to block a second click and is enabled again in
    ''' Finally, even after an error. The grid reloads only when the helper returns True, so after a
    ''' failed save the edits stay in the grid.
    ''' </summary>
    Private Sub SaveChanges(reload As Boolean)
        Try
            Me.SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, Me.GridView, tableName, sourceTable, keyColumn, columnLists, columnNames, columnValues, deletedRows, Nothing, Nothing, False) Then
                If reload Then
                    LoadData()
                End If
            End If
        Catch

        Finally
            Me.SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub GridView_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        ' NoAction suppresses the grid's own error dialog for a rejected row; the row stays
        ' unsaved and UpdateCurrentRow reports the failure to its callers.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub


    ''' <summary>
    ''' All three columns must be non-empty. The hidden id columns pass because InitNewRow fills
    ''' them, so in practice only an empty SelDir blocks a row.
    ''' </summary>
    Private Sub GridView_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim main As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            GridHelper.ValidateColumnNotEmpty(main, "idCliente", e, True)
            GridHelper.ValidateColumnNotEmpty(main, "idDir", e, True)
            GridHelper.ValidateColumnNotEmpty(main, "SelDir", e, True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        ' The Delete key follows the same confirm-then-delete path as RefreshItem.
        If (e.KeyCode = Keys.Delete) Then
            Dim result As Integer = XtraMessageBox.Show(TranslationModule.Translate("<size=10>Esta acción borrará al mismo tiempo los cambios no salvados. Desea continuar?</size>"), TranslationModule.Translate("<size=10>Restauración de Variables</size>"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If result <> DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(Me.GridView, Me.deletedRows, Me.keyColumn)

        End If

    End Sub


#Region "It Menu Handlers"

    ''' <summary>
    ''' Context menu entries call the toolbar handlers with Nothing, which those handlers never
    ''' read.
    ''' </summary>
    Private Sub ContextSaveMenu_Click(sender As Object, e As EventArgs) Handles ContextSaveMenu.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ContextDeleteMenu_Click(sender As Object, e As EventArgs) Handles ContextDeleteMenu.Click
        RefreshItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ContextAddRowMenu_Click(sender As Object, e As EventArgs) Handles ContextAddRowMenu.Click
        GridView.AddNewRow()
    End Sub

    Private Sub ContextSelectAllMenu_Click(sender As Object, e As EventArgs) Handles ContextSelectAllMenu.Click
        GridView.SelectAll()
    End Sub

    Private Sub ContextClearSelectionMenu_Click(sender As Object, e As EventArgs) Handles ContextClearSelectionMenu.Click
        GridView.ClearSelection()
    End Sub

#End Region

    Private Sub AddRowItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        GridView.AddNewRow()
    End Sub

    ''' <summary>
    ''' Fills the hidden id columns so a new row belongs to this form's customer and address and
    ''' passes validation. When either id is not positive, nothing is filled in.
    ''' </summary>
    Private Sub GridView_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView.InitNewRow
        Try
            If customerId > 0 And addressId > 0 Then

                Me.GridView.SetRowCellValue(e.RowHandle, Me.GridView.Columns("idCliente"), customerId)
                Me.GridView.SetRowCellValue(e.RowHandle, Me.GridView.Columns("idDir"), addressId)
            End If
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves, and F7 deletes the selected rows after confirmation.
    ''' </summary>
    Private Sub GridEditorForm10_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If (e.KeyCode = Keys.F5) Then
            AddRowItem_ItemClick(Nothing, Nothing)
        End If

        If (e.KeyCode = Keys.F6) Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If

        If (e.KeyCode = Keys.F7) Then
            RefreshItem_ItemClick(Nothing, Nothing)
        End If


    End Sub

    ''' <summary>
    ''' Translates each field caption and builds a numbered table from the list. The table opens in
    ''' a GridForm6 placed one pixel to the right of this form at the same top edge, as an owned
    ''' window, so it closes and minimizes together with this form.
    ''' </summary>
    Private Sub ShowDetailsItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ShowDetailsItem.ItemClick
        Try

            Dim fields As New List(Of String)
            fields.Add("<size=10>A. Mercantil</size>")
            fields.Add("<size=10>A. Paterno</size>")
            fields.Add("<size=10>A. Materno</size>")
            fields.Add("<size=10>Nombre</size>")
            fields.Add("<size=10>Nombre Completo</size>")
            fields.Add("<size=10>Buscar Como</size>")
            fields.Add("<size=10>Fecha Nac.</size>")
            fields.Add("<size=10>Curp</size>")
            fields.Add("<size=10>Rfc</size>")
            fields.Add("<size=10>Id CIC</size>")
            fields.Add("<size=10>Cta Correo</size>")
            fields.Add("<size=10>Telefono</size>")
            fields.Add("<size=10>Calle</size>")
            fields.Add("<size=10>Num. Ext.</size>")
            fields.Add("<size=10>Num. Int.</size>")
            fields.Add("<size=10>Colonia</size>")
            fields.Add("<size=10>Poblacion</size>")
            fields.Add("<size=10>Estado</size>")
            fields.Add("<size=10>Cp</size>")
            fields.Add("<size=10>A. Mercantil Dir.</size>")
            fields.Add("<size=10>A. P. Dir.</size>")
            fields.Add("<size=10>A. M. Dir.</size>")
            fields.Add("<size=10>Nombre Dir.</size>")
            fields.Add("<size=10>Nombre Completo Dir.</size>")
            fields.Add("<size=10>Fecha Nac. Dir.</size>")
            fields.Add("<size=10>Curp Dir.</size>")
            fields.Add("<size=10>Rfc Dir.</size>")
            fields.Add("<size=10>Id CIC Dir.</size>")
            fields.Add("<size=10>Tel. Casa</size>")
            fields.Add("<size=10>Tel. Oficina</size>")
            fields.Add("<size=10>Mensaje</size>")
            fields.Add("<size=10>No Serie</size>")
            fields.Add("<size=10>No Poliza</size>")
            fields.Add("<size=10>Monto</size>")
            fields.Add("<size=10>Folio Siniestro</size>")
            fields.Add("<size=10>Tipo Siniestro</size>")
            fields.Add("<size=10>Estatus</size>")
            fields.Add("<size=10>Estatus Solbetor</size>")
            fields.Add("<size=10>Importancia</size>")
            fields.Add("<size=10>Tipo Relacion</size>")
            fields.Add("<size=10>idRef Integrador</size>")
            fields.Add("<size=10>Exportador</size>")
            fields.Add("idAcFin")
            fields.Add("idAcRfc")
            fields.Add("idAcPoblacion")
            fields.Add("idAcEstado")
            fields.Add("idAcCp")
            For i As Integer = 0 To fields.Count - 1
                fields(i) = TranslationModule.Translate(fields(i))
            Next
            Dim data As DataTable = DataAccess.CreateNumberedTable(fields, TranslationModule.Translate("<size=10>Documentación de Campos</size>"), TranslationModule.Translate("Integrador Importador Campos"), 0)
            Dim frm As New GridForm6(data, TranslationModule.Translate("<size=11>Documentación de Campos</size>"), 380, 600, "Integrador", Me.Location.X + Me.Size.Width + 1, Me.Location.Y, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, 0, String.Empty, 0)
            Me.AddOwnedForm(frm)
            frm.Show(Me)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error de Carga " + ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
