' Shows database rows in an editable DevExpress grid: rows are loaded through DataAccess2 and
' edits are written back through GridHelper. On load the form checks a feature permission and
' reads the table schema. It then builds the query text from joined filter parts, fills the grid,
' applies the column layout and attaches lookup and combo editors to three columns. Pending edits
' are tracked by the grid view and by the CheckedOK list. FillData clears that list, and the save,
' delete and close paths pass it to GridHelper. Closing with pending changes asks whether to save,
' and a caller-supplied LookUpEdit is refreshed once the form has closed.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public Class DataGridForm16
    ''' <summary>
    ''' Editor supplied by the caller through the constructor. When it is not Nothing, it is
    ''' refreshed after the form closes so it reflects rows edited here.
    ''' </summary>
    Dim WxLookUpEditControl As LookUpEdit
    ''' <summary>
    ''' Fixed at "Id" and passed to GetTableSchema and SaveModifiedGridRows. The constructor's
    ''' SqlModeResp goes to IdField instead, so it does not change this value.
    ''' </summary>
    Dim SQLMode As String = "Id"
    Dim Fields As New ProcessingState.ColumnLists
    Dim ColumnName As New List(Of String)
    Dim ConstIdEntidad As String
    ''' <summary>
    ''' Key column name, used by FocusRowByValue, CollectAndDeleteSelectedRows and
    ''' SaveModifiedGridRows to identify rows.
    ''' </summary>
    Dim IdField As String
    Dim TextEditCategory As String
    ''' <summary>
    ''' Holds FiltroActivoResp, the key value of the row to focus after loading. Form1_Load skips
    ''' the focus when it equals the sentinel string compared there.
    ''' </summary>
    Dim DefaultLayout As String
    Dim GridFind As String
    ''' <summary>
    ''' Query text assembled once in Form1_Load and reused by every FillData call, so a reload
    ''' repeats the same query.
    ''' </summary>
    Dim TextEditStatus As String
    Dim FiltroActivo As String
    Dim TextEditCriteria As String
    Dim ColumnNameUnder As New List(Of String)
    Dim ValidCheck As New List(Of String)
    ''' <summary>
    ''' Shared with GridHelper for change and deletion tracking. FillData clears it because tracked
    ''' rows belong to the previous data source.
    ''' </summary>
    Dim CheckedOK As New List(Of String)
    Dim ValidRelCheck As New List(Of String)
    Dim ValidStatusCheck As New List(Of String)
    ''' <summary>
    ''' Lookup editor whose bound rows CopyToThird reads back by key value, so it must be bound in
    ''' Contexto before that runs.
    ''' </summary>
    Dim ID_AddUIRepository As New RepositoryItemLookUpEdit
    Dim TypeRepository As New RepositoryItemComboBox
    Dim TabRepository As New RepositoryItemComboBox
    ''' <summary>
    ''' Set only when the permission check fails, so FormParam_Closing skips the unsaved-changes
    ''' prompt for a form that never loaded data.
    ''' </summary>
    Dim CancelOpen As Boolean = False

    Public Sub New(Optional ByVal SqlModeResp As String = "Id", Optional ByVal Titulo As String = "", Optional ByVal FiltroActivoResp As String = "-1", Optional ByVal UtEditor As Boolean = True, Optional ByVal PrnID As Boolean = True, Optional ByVal Visible As Boolean = True, Optional ByVal LkpEdit As LookUpEdit = Nothing)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        IdField = SqlModeResp
        ' An empty title keeps the caption set by the designer.
        If Titulo.Length > 0 Then Text = Titulo
        WxLookUpEditControl = LkpEdit
        DefaultLayout = FiltroActivoResp
        ' Only the visibility of the two bar buttons is decided here. Their checked state is
        ' applied to the grid later, in Form1_Load.
        If UtEditor = True Then
            Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        If PrnID = True Then
            Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Stores the window bounds for RestoreFormBounds on the next opening.
    ''' </summary>
    Private Sub FormParam_Closed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If WxLookUpEditControl IsNot Nothing Then
            GridHelper.RefreshLookUpValue(WxLookUpEditControl)
        End If
    End Sub

    ''' <summary>
    ''' The order of steps matters. CloseEditor commits the value in the open cell editor, and
    ''' UpdateCurrentRow runs DataView_ValidateRow and posts the row. If posting fails, the close is
    ''' cancelled and the user stays on the invalid row. Answering No closes without saving. Any
    ''' exception is swallowed and the close goes ahead.
    ''' </summary>
    Private Sub FormParam_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If CancelOpen = True Then Exit Sub
            If (GridHelper.HasPendingChangesOrDeletions(DataView, CheckedOK) = True) Then
                Dim resp As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If resp = Windows.Forms.DialogResult.Yes Then
                    DataView.CloseEditor()
                    If DataView.UpdateCurrentRow() Then Save(False) Else e.Cancel = True
                    ' Checked again after saving: if anything is still pending, for example
                    ' because SaveModifiedGridRows did not write every row, the form stays open.
                    If GridHelper.HasPendingChangesOrDeletions(DataView, CheckedOK) Then e.Cancel = True
                ElseIf resp = Windows.Forms.DialogResult.Cancel Then
                    ' Aqui se cancela el cierre '
                    e.Cancel = True
                End If
            End If
        Catch
            ' Nada que hacer '
        End Try
    End Sub

    ''' <summary>
    ''' Must run after ApplyColumnLayout, because the columns it addresses have to exist. A missing
    ''' column throws, shows an alert and skips the remaining editor and width settings.
    ''' </summary>
    Private Sub Contexto(ByVal VistaPadre As GridView)
        Try
            ' The bind source is kept in the repository's Tag and then passed to
            ' BindRepositoryLookUpFromFile, so the tag and the binding always use the same text.
            ID_AddUIRepository.Tag = CallerVerifier.GetString2(-1144669669) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144390896), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144254220)
            GridHelper.BindRepositoryLookUpFromFile(ID_AddUIRepository, CType(ID_AddUIRepository.Tag, String), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), CallerVerifier.GetString2(-1144246835), False, 14)
            ' Each repository item is registered with the grid before it is assigned as a
            ' ColumnEdit.
            DataGrid.RepositoryItems.Add(ID_AddUIRepository)
            DataView.Columns.Item(CallerVerifier.GetString2(-1144390438)).ColumnEdit = ID_AddUIRepository

            GridHelper.FillComboBoxItems(TypeRepository, CallerVerifier.GetString2(-1144669296), 12)
            DataGrid.RepositoryItems.Add(TypeRepository)
            DataView.Columns.Item(CallerVerifier.GetString2(-1144124564)).ColumnEdit = TypeRepository

            GridHelper.FillComboBoxItems(TabRepository, CallerVerifier.GetString2(-1144669355), 12)
            DataGrid.RepositoryItems.Add(TabRepository)
            DataView.Columns.Item(CallerVerifier.GetString2(-1144669407)).ColumnEdit = TabRepository

            ' The key column stays in the data but is hidden from the user.
            DataView.Columns.Item(CallerVerifier.GetString2(-1144101327)).Visible = False
            DataView.Columns.Item(CallerVerifier.GetString2(-1144122413)).Width = 120
            DataView.Columns.Item(CallerVerifier.GetString2(-1144390438)).Width = 100
            DataView.Columns.Item(CallerVerifier.GetString2(-1144124564)).Width = 90
            DataView.Columns.Item(CallerVerifier.GetString2(-1144124564)).ToolTip = CallerVerifier.GetString2(-1144669390)
            DataView.Columns.Item(CallerVerifier.GetString2(-1144669407)).Width = 80
            DataView.Columns.Item(CallerVerifier.GetString2(-1144669407)).ToolTip = CallerVerifier.GetString2(-1144669133)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460567) & ex.Message.ToString, 10000)
            Exit Sub
        End Try
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Permission check for feature 51. On failure the splash is closed first so the error
            ' box is not hidden behind it, then the form is closed with CancelOpen set.
            If MainMenuHelper.IsFeatureAllowed(51, CallerVerifier.GetString2(-1144247508)) = False Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 51 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                CancelOpen = True
                Close()
            End If

            FormLauncher.RestoreFormBounds(Me, 750, 600)
            ' Without a schema there is nothing to lay out, so the form shows an error and closes
            ' before any query runs.
            Fields = DataAccess2.GetTableSchema(SQLMode)
            If Fields.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Close()
                Exit Sub
            End If

            ' Sets layout values on Fields for four columns before ApplyColumnLayout reads them.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144122413), CallerVerifier.GetString2(-1144246832), Fields)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144390438), CallerVerifier.GetString2(-1144668682), Fields)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144124564), CallerVerifier.GetString2(-1144668719), Fields)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144669407), CallerVerifier.GetString2(-1144668740), Fields)

            GridFind = CallerVerifier.GetString2(-1144668781)
            FiltroActivo = String.Empty
            TextEditCriteria = String.Empty
            ' Both other parts are empty here, so the query text is built from GridFind alone.
            TextEditStatus = DataAccess.JoinNonEmpty(GridFind, FiltroActivo, TextEditCriteria)
            FillData()

            ' ApplyColumnLayout fills ColumnName. The two lists below get one blank entry per
            ' column, e.g. four columns give four empty strings, keeping them index-aligned for
            ' SaveModifiedGridRows.
            GridHelper.ApplyColumnLayout(DataView, Fields, ColumnName)
            ColumnNameUnder = DataAccess.CreateBlankStrings(ColumnName.Count)
            ValidCheck = DataAccess.CreateBlankStrings(ColumnName.Count)
            DataView.OptionsView.ColumnAutoWidth = True
            ' Called with Nothing arguments so the grid matches the button states set in the
            ' constructor.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            Contexto(DataView)
            ' Builds the grid's rows now so that FocusRowByValue can find the row holding
            ' DefaultLayout.
            DataGrid.ForceInitialize()
            If DefaultLayout <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(DataView, DefaultLayout, IdField)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so the form is translated even when loading failed
            ' partway.
            TranslationModule.TranslateForm(Me, MenuManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Any exception is swallowed. The data source is only replaced when FillDataTable returns.
    ''' </summary>
    Private Sub FillData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            CheckedOK.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(TextEditStatus, CallerVerifier.GetString2(-1144099859))
        Catch
        Finally
            ' The wait form is closed even when loading fails. A failed query shows its own alert
            ' in FillDataTable, which returns Nothing, so the grid is left empty.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ReloadItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick
        FillData()
    End Sub

    ''' <summary>
    ''' The default button is the second one (No), so pressing Enter does not delete.
    ''' </summary>
    Private Sub DeleteItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            Dim resp As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If resp = Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(DataView, CheckedOK, IdField)
            Else
                ' Nada que hacer '
            End If
        Catch
            ' Nada que hacer '
        End Try
    End Sub

    ''' <summary>
    ''' Both the print and the preview buttons open the preview. Printing is done from there.
    ''' </summary>
    Private Sub PrintItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        DataView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' AllowFindPanel and AlwaysVisible are switched together, so the panel cannot be closed while
    ''' the button is checked.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked = True Then
            DataView.OptionsFind.AllowFindPanel = True
            DataView.OptionsFind.AlwaysVisible = True
            DataView.ShowFindPanel()
        ElseIf FindPanelItem.Checked = False Then
            DataView.OptionsFind.AllowFindPanel = False
            DataView.OptionsFind.AlwaysVisible = False
            DataView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        DataView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' CloseEditor posts the cell being edited and UpdateCurrentRow validates the row. If
    ''' validation fails, nothing is saved.
    ''' </summary>
    Private Sub SaveItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        DataView.CloseEditor()
        If DataView.UpdateCurrentRow() Then Save(True)
    End Sub

    ''' <summary>
    ''' The save button is disabled during the save to block a second click and re-enabled in
    ''' Finally even on error. ReloadGrid is False from the closing path, where reloading a form
    ''' that is about to close is pointless.
    ''' </summary>
    Private Sub Save(ByVal ReloadGrid As Boolean)
        Try
            SaveItem.Enabled = False
            ' The capacity warning and the reload happen only when SaveModifiedGridRows reports
            ' success.
            If (GridHelper.SaveModifiedGridRows(Me, DataView, SQLMode, GridFind, IdField, Fields, ColumnName, ColumnNameUnder, CheckedOK, Nothing, Nothing, False)) = True Then
                ExportHelper.ShowCapacityWarning()
                If ReloadGrid Then FillData()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub DataView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles DataView.CellValueChanged
    End Sub

    ''' <summary>
    ''' Suppresses the grid's own error dialog and leaves the row invalid. UpdateCurrentRow then
    ''' returns False, and the save and close paths rely on that.
    ''' </summary>
    Private Sub DataView_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction ' No desplegar mensaje, devolver si error para validar '
    End Sub

    Private Sub DataView_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)
            ' Marks the row invalid through e when the first laid-out column is empty.
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144122413), e, True)
        Catch
            ' Nada que hacer '
        End Try
    End Sub

    ''' <summary>
    ''' Same confirmation and deletion as DeleteItem_ItemClick, triggered by the Delete key on the
    ''' grid.
    ''' </summary>
    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim resp As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If resp = Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(DataView, CheckedOK, IdField)
            Else
                ' Nada que hacer '
            End If
        End If
    End Sub

    Private Sub SaveMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ReloadMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReloadMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddRowMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddRowMenuItem.Click
        DataView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllMenuItem.Click
        DataView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        DataView.ClearSelection()
    End Sub

    Private Sub AddRowItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        DataView.AddNewRow()
    End Sub

    Private Sub DataView_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles DataView.InitNewRow
        Try

        Catch
            ' Nada que hacer '
        End Try
    End Sub

    ' Subrutinas y funciones '
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' Keyboard shortcuts: F5 adds a row, F6 saves and F7 deletes, each through the matching
        ' toolbar handler.
        If e.KeyCode = Keys.F5 Then AddRowItem_ItemClick(Nothing, Nothing) ' Nuevo '
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing) ' Guardar '
        If e.KeyCode = Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing) ' Eliminar '
    End Sub

    Private Sub DataView_ShownEditor(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataView.ShownEditor
        Try
            ' Column Tags hold an integer length limit. Columns without an integer Tag keep the
            ' editor's default.
            If TypeOf DataView.FocusedColumn.Tag Is Integer Then
                If TypeOf DataView.ActiveEditor Is TextEdit Then
                    Dim ElementoTxt As RepositoryItemTextEdit = CType(DataView.ActiveEditor, TextEdit).Properties
                    ' Math.Abs turns a negative tag into a usable limit, e.g. a Tag of -50 gives
                    ' MaxLength 50.
                    ElementoTxt.MaxLength = Math.Abs(DataView.FocusedColumn.Tag)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)
            Exit Sub
        End Try
    End Sub

    Private Sub HelpItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles HelpItem.ItemClick
        ' Opens a fixed help target with the shell's default handler.
        Process.Start(CallerVerifier.GetString2(-1144668873))
    End Sub

    ''' <summary>
    ''' For each data row, the key in the lookup column is used to find its source row in
    ''' ID_AddUIRepository. One field of that row is mapped through GetReference, and the result is
    ''' written into the combo column.
    ''' </summary>
    Private Sub CopyToThird(sender As Object, e As EventArgs) Handles TranslateAllMenuItem.Click
        Try
            Dim CopyCount As Integer
            ' DataRowCount excludes the new-item row, so only existing rows are updated.
            For CopyCount = 0 To DataView.DataRowCount - 1
                ' An unknown key yields Nothing, and reading from it throws. The loop then stops
                ' with an alert, and rows already processed keep their new values.
                Dim hold As DataRowView = ID_AddUIRepository.GetDataSourceRowByKeyValue(DataView.GetRowCellValue(CopyCount, CallerVerifier.GetString2(-1144390438)))
                Dim ConsecRow As Object = hold.Item(CallerVerifier.GetString2(-1144246835))
                DataView.SetRowCellValue(CopyCount, CallerVerifier.GetString2(-1144124564), GetReference(ConsecRow))
            Next CopyCount
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460569) & ex.Message.ToString, 10000)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Maps each of eight fixed input strings to a fixed output. Any other input, or an exception,
    ''' gives an empty string, which clears the target cell.
    ''' </summary>
    Private Function GetReference(ByVal valIN As String) As String
        Try
            Select Case valIN
                Case CallerVerifier.GetString2(-1144101506)
                    Return CallerVerifier.GetString2(-1144668428)
                Case CallerVerifier.GetString2(-1144118448)
                    Return CallerVerifier.GetString2(-1144668478)
                Case CallerVerifier.GetString2(-1144116718)
                    Return CallerVerifier.GetString2(-1144668456)
                Case CallerVerifier.GetString2(-1144033896)
                    Return CallerVerifier.GetString2(-1144668458)
                Case CallerVerifier.GetString2(-1144110061)
                    Return CallerVerifier.GetString2(-1144668500)
                Case CallerVerifier.GetString2(-1144033957)
                    Return CallerVerifier.GetString2(-1144668486)
                Case CallerVerifier.GetString2(-1144033904)
                    Return CallerVerifier.GetString2(-1144126316)
                Case CallerVerifier.GetString2(-1144033397)
                    Return CallerVerifier.GetString2(-1144668496)
                Case Else
                    Return String.Empty
            End Select
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' The toolbar button, the item below and the menu entry all end in CopyToThird.
    ''' </summary>
    Private Sub TranslateAllItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles TranslateAllItem.ItemClick
        CopyToThird(Nothing, Nothing)
    End Sub

    Private Sub TranslateItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles TranslateItem.ItemClick
        TranslateAllItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub TranslateMenuItem_Click(sender As Object, e As EventArgs) Handles TranslateMenuItem.Click
        TranslateItem_ItemClick(Nothing, Nothing)
    End Sub
End Class
