' Shows every row of one database table in an editable grid, saves edits, inserts and deletions
' through GridHelper, and keeps a caller's lookup editor in step after a save. Load checks the
' user's permission, reads the table schema into afqInfo, builds the query, fills the grid through
' actlior, records the starting row count and applies the column layout. ArrayChange is shared
' state: the Delete key handler fills it, SaveModifiedGridRows consumes it, FormClosing reads it
' to find unsaved work, and every reload clears it. A successful save sets CloseControl, which
' lets FormClosed refresh the caller's lookup controls and select the newly inserted record.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class RecordGridForm15
    Inherits DevExpress.XtraEditors.XtraForm
#Region "Declara Variables"

    ''' <summary>
    ''' Lookup editor supplied by the caller; after a successful save it is refreshed on close and
    ''' may be pointed at the newest ID.
    ''' </summary>
    Dim toolbarSs As DevExpress.XtraEditors.LookUpEdit ''referencia a la tabla cuyo registro es primario

    ''' <summary>
    ''' Table name used for the schema read, the SELECT query, the save call and the max-ID lookup
    ''' on close.
    ''' </summary>
    Dim cdfname As String = CallerVerifier.GetString2(-1144903591) ''Nombre de la tabla
    ''' <summary>
    ''' Replaced in Load by the schema read; a Nothing Fields list there means the schema could not
    ''' be read and the form closes.
    ''' </summary>
    Dim afqInfo As ProcessingState.ColumnLists = New ProcessingState.ColumnLists

    ''' <summary>
    ''' Filled by ApplyColumnLayout in Load; its count sizes aDBvalidate and aTextKindValid, so
    ''' those lists are only valid after that call.
    ''' </summary>
    Dim aDBColName As New List(Of String) ''campos de la tabla
    Dim cDBIDDescolName As String
    Dim cDBIDColName As String
    Dim ttoolbarSElement As String
    Dim IDName As String
    Dim ddisplayfn As String

    ''' <summary>
    ''' sSelect is passed to the save routine, while sInsert holds the joined query that actlior
    ''' actually runs; sWhere and sQueryFin stay empty.
    ''' </summary>
    Dim sSelect As String
    Dim sInsert As String
    Dim sWhere As String
    Dim sQueryFin As String

    ''variables de control de la validación
    Dim aDBvalidate As New List(Of String)
    Dim aTextKindValid As New List(Of String)

    ''' <summary>
    ''' Pending changes and deletions shared by the Delete key handler, the save and the close
    ''' check; actlior clears it on every reload.
    ''' </summary>
    Dim ArrayChange As New List(Of String)

    Dim aDBupdate As New List(Of String)
    Dim aDBOk As New List(Of String)

    Dim updatePicture As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

    ''' <summary>
    ''' Row count right after the first load; FormClosed compares against it to tell whether rows
    ''' were inserted.
    ''' </summary>
    Dim rowcount As Integer = 0
    ''' <summary>
    ''' Set only when a save returns True and never reset, so one good save is enough for FormClosed
    ''' to refresh the caller's controls.
    ''' </summary>
    Dim CloseControl As Boolean = False

    'variable para validar si las columnas existen
    Dim aColumExist As New List(Of String)

    ''' <summary>
    ''' Set when the permission check fails, so FormClosing skips the unsaved-changes prompt while
    ''' the form shuts itself.
    ''' </summary>
    Dim CancelClosing As Boolean = False

    Dim RepCmb As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
#End Region

#Region "Constructor"
    ''' <summary>
    ''' addnewfunc names the ID column, ddisplayfn is an ID value to focus after loading, and
    ''' detalles and functions decide whether the find-panel and filter-row check items are shown at
    ''' all.
    ''' </summary>
    Public Sub New(Optional addnewfunc As String = "Id", Optional dsValforName As String = "", Optional ttoolbarSElement As String = "", Optional ddisplayfn As String = "-1", Optional detalles As Boolean = True, Optional functions As Boolean = True, Optional printpreview As Boolean = True, Optional ttoolbarSs As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional updatePicture As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)

        ' llamada necesaria para el diseñador
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

        ' columna identificadora de la tabla
        cDBIDColName = addnewfunc

        ' etiqueta el formulario
        If dsValforName.Length > 0 Then
            ' The designer caption is kept when no name is passed.
            Me.Text = dsValforName ' Display val form name
        End If

        ''referenciamos la tabla de modo que si se inserta un nuevo registro, podemos seleccionarlo
        Me.toolbarSs = ttoolbarSs
        Me.updatePicture = updatePicture
        Me.ddisplayfn = ddisplayfn
        Me.ttoolbarSElement = ttoolbarSElement

        ' Only visibility is set here; the find panel itself follows the item's Checked state in
        ' barCheckItem3_CheckedChanged.
        If detalles = True Then
            Me.barCheckItem3.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            Me.barCheckItem3.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If functions = True Then
            Me.barCheckItem2.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            Me.barCheckItem2.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

    End Sub
#End Region

#Region "Funciones Generales de la ventana"
    ''' <summary>
    ''' Window bounds are saved on every close; the lookup refresh below runs only after at least
    ''' one successful save.
    ''' </summary>
    Private Sub RecordGridForm15_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If CloseControl = True Then ''solo se activa si se guardaron los datos correctamente
            If Not toolbarSs Is Nothing Then ''solo activa si se asigno un tabla para los selectores rápidos y solo si se ha insertado un dato en el grid
                GridHelper.RefreshLookUpValue(toolbarSs)
                ' Example: 10 rows at load and 11 now, with ValidateLookUpEdit returning False,
                ' sets the editor to the largest value of the ID column, taken as the inserted
                ' record.
                If Not GridHelper.ValidateLookUpEdit(toolbarSs, String.Empty, False, False) And gridView1.DataRowCount > rowcount Then
                    toolbarSs.EditValue = DataAccess2.ExecuteScalarInt("SELECT max(" & cDBIDColName & ") FROM " & cdfname)
                End If
            End If
            ' Rebuilds the shared repository item so other grids using it list the rows saved
            ' here.
            If Not updatePicture Is Nothing Then
                GridHelper.InitLookUpRepository(updatePicture)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Yes saves and closes only if the save leaves nothing pending, No closes and drops the edits,
    ''' Cancel keeps the window open; No is the default button. Any exception is swallowed and the
    ''' close goes ahead.
    ''' </summary>
    Private Sub RecordGridForm15_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing


        Try
            If CancelClosing Then Exit Sub

            ''preguntamos si desea cerrar la ventana sin guardar los datos
            If GridHelper.HasPendingChangesOrDeletions(gridView1, ArrayChange) Then
                Dim intResponse As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If intResponse = MsgBoxResult.Yes Then 'Yes was clicked
                    gridView1.CloseEditor()
                    ' UpdateCurrentRow fires ValidateRow and returns False for an invalid row, so
                    ' nothing is saved and the window stays open.
                    If gridView1.UpdateCurrentRow Then
                        act_data(False)
                        ' A save that left changes or deletions pending keeps the window open so
                        ' the data is not lost.
                        If GridHelper.HasPendingChangesOrDeletions(gridView1, ArrayChange) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf intResponse = MsgBoxResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Hides the ID column used by the double-click editor, sizes four columns, locks the two
    ''' required columns against editing and adds tooltips. One Try covers all lines, so a missing
    ''' column silently skips every setting after it.
    ''' </summary>
    Private Sub Selecciones(ByVal gridView As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            gridView1.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False

            gridView1.Columns(CallerVerifier.GetString2(-1144124964)).Width = 80
            gridView1.Columns(CallerVerifier.GetString2(-1144123753)).Width = 280
            gridView1.Columns(CallerVerifier.GetString2(-1144904570)).Width = 100
            gridView1.Columns(CallerVerifier.GetString2(-1144904597)).Width = 90

            gridView1.Columns(CallerVerifier.GetString2(-1144124964)).OptionsColumn.AllowEdit = False
            gridView1.Columns(CallerVerifier.GetString2(-1144123753)).OptionsColumn.AllowEdit = False
            gridView1.Columns(CallerVerifier.GetString2(-1144904570)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1144904627))
            gridView1.Columns(CallerVerifier.GetString2(-1144904597)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1144904300))


        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Order matters: the schema must be read before the column layout values are set, and the grid
    ''' must be filled before rowcount is taken and before ApplyColumnLayout reads the grid.
    ''' </summary>
    Private Sub Formulario_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Feature 155 is checked; on refusal the wait form is closed first so the message box
            ' is not hidden behind it.
            If Not MainMenuHelper.IsFeatureAllowed(155, CallerVerifier.GetString2(-1144247508)) Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 155 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                CancelClosing = True
                Me.Close()
            End If

            FormLauncher.RestoreFormBounds(Me, 760, 700)

            afqInfo = DataAccess2.GetTableSchema(cdfname)

            If afqInfo.Fields Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Me.Close()
                Exit Sub
            End If

            ' Each call stores a layout value for one column into afqInfo, which ApplyColumnLayout
            ' reads further down.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144246835), afqInfo)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144246832), afqInfo)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144904570), CallerVerifier.GetString2(-1144903706), afqInfo)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144904597), CallerVerifier.GetString2(-1144903725), afqInfo)

            ''Define la instrucción del query
            sSelect = CallerVerifier.GetString2(-1144903501) & cdfname
            sWhere = String.Empty
            sQueryFin = String.Empty
            ' sInsert is the statement actlior executes for every load and refresh.
            sInsert = DataAccess.JoinNonEmpty(sSelect, sWhere, sQueryFin)

            actlior()

            ''Obtine tamaño original de la tabla para validar cuando cerramos ventanas si insertamos o no datos
            rowcount = gridView1.DataRowCount

            ''Obtenemos las columnas 
            GridHelper.ApplyColumnLayout(gridView1, afqInfo, aDBColName)

            ' One blank entry per grid column, kept index-aligned with aDBColName for the save
            ' routine.
            aDBvalidate = DataAccess.CreateBlankStrings(aDBColName.Count)
            aTextKindValid = DataAccess.CreateBlankStrings(aDBColName.Count)

            gridView1.OptionsView.ColumnAutoWidth = True

            ' Calling both handlers directly applies the check items' initial states, since
            ' CheckedChanged does not fire for the designer value.
            barCheckItem3_CheckedChanged(Nothing, Nothing)

            barCheckItem2_CheckedChanged(Nothing, Nothing)

            Selecciones(gridView1)

            ' Forces the grid to build its rows now so FocusRowByValue can find the requested ID.
            gridControl1.ForceInitialize()

            ''si se debe mostrar un registro concreto lo enfocamos
            If ddisplayfn <> CallerVerifier.GetString2(-1144004860) Then
                GridHelper.FocusRowByValue(Me.gridView1, ddisplayfn, Me.cDBIDColName)
            End If

        Catch ex As Exception
            ' Any load error appears as a timed alert with 10000 passed as its duration;
            ' translation of the form still runs in Finally.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Me.barManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the whole table and discards every pending change by clearing ArrayChange. A failed
    ''' fill is swallowed and the grid keeps its previous data source; the wait form is closed in
    ''' Finally either way.
    ''' </summary>
    Private Sub actlior()

        Try
            ''Abre formulario que no este cortado
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ''limpiar el error array
            ArrayChange.Clear() ''limpiamos el grid de memoria

            ''Define el datasource
            Me.gridControl1.DataSource = DataAccess2.FillDataTable(sInsert, CallerVerifier.GetString2(-1144099859))


        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Restores the focused row by its handle, not by its ID, so after a reload with different
    ''' ordering or count a different record may be focused.
    ''' </summary>
    Private Sub barLargeButtonItem4_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barLargeButtonItem4.ItemClick
        Try
            Dim temp As Integer = gridView1.FocusedRowHandle


            actlior()

            gridView1.FocusedRowHandle = temp
            gridView1.MakeRowVisible(gridView1.FocusedRowHandle)

        Catch
        End Try

    End Sub

    Private Sub barLargeButtonItem8_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barLargeButtonItem8.ItemClick, StatusBar.ItemClick
        Me.gridView1.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Find panel is shown and kept visible while the item is checked, and fully disabled
    ''' otherwise.
    ''' </summary>
    Private Sub barCheckItem3_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barCheckItem3.CheckedChanged
        If Me.barCheckItem3.Checked Then
            gridView1.OptionsFind.AllowFindPanel = True
            gridView1.OptionsFind.AlwaysVisible = True
            gridView1.ShowFindPanel()
        Else
            gridView1.OptionsFind.AllowFindPanel = False
            gridView1.OptionsFind.AlwaysVisible = False
            gridView1.HideFindPanel()
        End If
    End Sub

    ''' <summary>
    ''' Auto-filter row follows the item's checked state.
    ''' </summary>
    Private Sub barCheckItem2_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barCheckItem2.CheckedChanged
        If Me.barCheckItem2.Checked Then
            gridView1.OptionsView.ShowAutoFilterRow = True
        Else
            gridView1.OptionsView.ShowAutoFilterRow = False
        End If
    End Sub

    ''' <summary>
    ''' CloseEditor commits the value being typed; UpdateCurrentRow returns False when ValidateRow
    ''' rejects the row, and then nothing is saved.
    ''' </summary>
    Private Sub actText(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barLargeButtonItem1.ItemClick
        gridView1.CloseEditor()
        If gridView1.UpdateCurrentRow Then
            act_data(True)
        End If
    End Sub

    ''' <summary>
    ''' The save button is disabled while saving to block a second click and re-enabled in Finally.
    ''' bExpanded True, from the toolbar, reloads the grid after success; False, from the closing
    ''' path, skips the reload.
    ''' </summary>
    Private Sub act_data(ByVal bExpanded As Boolean)

        Try
            barLargeButtonItem1.Enabled = False

            If GridHelper.SaveModifiedGridRows(Me,
                        gridView1,
                        cdfname,
                        sSelect,
                        cDBIDColName,
                        afqInfo,
                        aDBColName,
                        aDBvalidate,
                        ArrayChange,
                        Nothing,
                        Nothing,
                        False) Then

                ' Lets FormClosed refresh the caller's lookup editors.
                CloseControl = True

                If bExpanded Then
                    barLargeButtonItem4_ItemClick(Nothing, Nothing)
                End If
            End If

        Catch
        Finally
            barLargeButtonItem1.Enabled = True
        End Try

    End Sub

    Private Sub gridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gridView1.CellValueChanged
    End Sub

    ''' <summary>
    ''' Suppresses the grid's built-in error dialog; the row stays invalid and focused until
    ''' corrected.
    ''' </summary>
    Private Sub gridView1_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles gridView1.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Both locked columns must be non-empty; the helper reports failures through e, which makes
    ''' UpdateCurrentRow return False.
    ''' </summary>
    Private Sub gridView1_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles gridView1.ValidateRow

        Try
            Dim gridView As DevExpress.XtraGrid.Views.Grid.GridView = sender

            GridHelper.ValidateColumnNotEmpty(gridView, CallerVerifier.GetString2(-1144124964), e, True)
            GridHelper.ValidateColumnNotEmpty(gridView, CallerVerifier.GetString2(-1144123753), e, True)
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Delete key on the grid asks for confirmation, then records the selected rows in ArrayChange
    ''' by the ID column, where FormClosing counts them as pending.
    ''' </summary>
    Private Sub Formulario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gridControl1.KeyDown
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(gridView1, ArrayChange, cDBIDColName)
            End If
        End If
    End Sub


#End Region


#Region "Barra de Herramientas"
    ''' <summary>
    ''' Context-menu entry that runs the same commit-and-save path as the toolbar button.
    ''' </summary>
    Private Sub copiarToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles copiarToolStripMenuItem2.Click
        actText(Nothing, Nothing)
    End Sub

    Private Sub Añadir_Click(sender As Object, e As EventArgs) Handles Añadir.Click
        gridView1.SelectAll()
    End Sub

    Private Sub ClearRowSelection(sender As Object, e As EventArgs) Handles Actualizar.Click
        gridView1.ClearSelection()

    End Sub

    ''' <summary>
    ''' Adds a new row; the F5 shortcut below reuses this handler.
    ''' </summary>
    Private Sub ToolBarSeparatorItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolBarSeparatorItem1.ItemClick
        gridView1.AddNewRow()
    End Sub


    ''creamos acceso rápido F5 = Añadir, F6 = Guardar
    Private Sub barManager1_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F5 Then ToolBarSeparatorItem1_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then actText(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Opens RecordEditForm7 for the focused row's ID, skipped when that cell is Nothing or DBNull.
    ''' The editor receives this grid and view, and as an owned form it is minimized and closed
    ''' together with this window.
    ''' </summary>
    Private Sub gridView1_DoubleClick(sender As Object, e As EventArgs) Handles gridView1.DoubleClick
        If Not gridView1.GetRowCellValue(gridView1.FocusedRowHandle, gridView1.Columns(CallerVerifier.GetString2(-1144101327))) Is Nothing AndAlso Not gridView1.GetRowCellValue(gridView1.FocusedRowHandle, gridView1.Columns(CallerVerifier.GetString2(-1144101327))) Is DBNull.Value Then

            Dim xptr As New RecordEditForm7(False, 0, CallerVerifier.GetString2(-1144101327), CInt(gridView1.GetRowCellValue(gridView1.FocusedRowHandle, gridView1.Columns(CallerVerifier.GetString2(-1144101327)))), Me.gridControl1, Me.gridView1, String.Empty)
            Me.AddOwnedForm(xptr)
            xptr.Show()
        End If
    End Sub

    ''' <summary>
    ''' Opens the same record editor as a double-click.
    ''' </summary>
    Private Sub PegarToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PegarToolStripMenuItem1.Click
        gridView1_DoubleClick(Nothing, Nothing)
    End Sub

    ''mostrar selección
    Private Sub gridView1_ShownEditor(sender As Object, e As EventArgs) Handles gridView1.ShownEditor
        Try
            ''verifica q sea un campo de no exceda la referencia de busqueda 
            Dim gvW As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

            ' For the hidden ID column's search editor, builds the popup columns, hides the first
            ' one and best-fits the popup.
            If gvW.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144101327) Then
                ''vemos si es vacio
                If TypeOf (gvW.ActiveEditor) Is DevExpress.XtraEditors.SearchLookUpEdit Then
                    Dim sli As DevExpress.XtraEditors.SearchLookUpEdit = gvW.ActiveEditor

                    sli.Properties.PopulateViewColumns()
                    DirectCast(sli.Properties.View, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(0).Visible = False

                    sli.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
                    sli.Properties.View.BestFitColumns()
                End If
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

        ''restriccion de caracteres en lo maximos permitidos
        Try
            ' An integer column Tag sets the editor's MaxLength to its absolute value, so a Tag of
            ' -50 or 50 both allow 50 characters.
            If TypeOf (gridView1.FocusedColumn.Tag) Is Integer Then
                If TypeOf (gridView1.ActiveEditor) Is DevExpress.XtraEditors.TextEdit Then
                    Dim Tx As DevExpress.XtraEditors.TextEdit = CType(gridView1.ActiveEditor, DevExpress.XtraEditors.TextEdit)
                    Dim abositest As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

                    abositest = Tx.Properties
                    abositest.MaxLength = Math.Abs(gridView1.FocusedColumn.Tag)

                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)
        End Try


    End Sub

#End Region

End Class
