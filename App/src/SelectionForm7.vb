' Shows the rows returned for a query code in a DevExpress grid, adds a check column, and writes a
' separator-joined list of cleaned numbers from one column into a memo editor passed in by the
' caller. The constructor sets bar item visibility and the starting selection options. Load then
' fills the data, fixes the column layout and runs each toggle handler so the grid matches the bar
' state. Check counts go through seleccionaCh into RowCountItem, and bSilenciarEvents mutes the
' per-row recounts during bulk changes. Apply replaces the memo text with values from every data
' row, while Append adds values from checked rows only; both close the form.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class SelectionForm7
    ''' <summary>
    ''' Query code that showDgv uses to fill the grid and that ReloadGrid uses to bind it again.
    ''' </summary>
    Private txtCodigoSelect As String

    Private Path As String
    ''' <summary>
    ''' Kept from the constructor, but Load overwrites it with a fixed looked-up string before
    ''' passing it to GridHelper.FixColumns.
    ''' </summary>
    Private columnasConfig As String

    ''' <summary>
    ''' Memo editor that receives the result of Apply or Append; when it is Nothing, nothing is
    ''' written but the form still closes.
    ''' </summary>
    Private RegistroObj As DevExpress.XtraEditors.MemoEdit = Nothing

    ''' <summary>
    ''' Set back to zero and recounted by each call to seleccionaCh, then shown as the RowCountItem
    ''' caption.
    ''' </summary>
    Private iCountChecked As Integer

    Public Sub New(ByVal codigo As String, Optional ByVal sizeW As Integer = 1024, Optional ByVal sizeH As Integer = 728, Optional ByVal metodo As String = "", Optional ByVal _ObjRef As DevExpress.XtraEditors.MemoEdit = Nothing, Optional ByVal sqlp As String = "", Optional barraH As Boolean = True, Optional ByVal barraHB As Boolean = True, Optional ByVal barraV As Boolean = True, Optional ByVal barraVB As Boolean = True, Optional ByVal barraVC As Boolean = True, Optional ByVal barraVK As Boolean = True, Optional ByVal barraVF As Boolean = True, Optional ByVal grdSeleccMultiple As Boolean = True, Optional ByVal hereChecks As Boolean = True)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        If (codigo = String.Empty) Then
            ' An empty code is replaced by a looked-up default code, so showDgv always receives a
            ' non-empty query code.
            Me.txtCodigoSelect = CallerVerifier.GetString2(-1144264537)
        Else
            Me.txtCodigoSelect = codigo
        End If
        Me.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144263000))

        ' Stored as given; no other code in this class reads Path.
        Path = metodo
        Me.columnasConfig = sqlp
        Me.RegistroObj = _ObjRef

        ' Each flag maps through GridHelper.BoolToIndex to a bar item visibility, so the caller
        ' decides which toolbar controls appear.
        ViewSubItem.Visibility = GridHelper.BoolToIndex(barraH)
        FindPanelItem.Visibility = GridHelper.BoolToIndex(barraHB)
        ShowGroupPanelItem.Visibility = GridHelper.BoolToIndex(barraV)
        AutoFilterItem.Visibility = GridHelper.BoolToIndex(barraVB)
        FilterEditorItem.Visibility = GridHelper.BoolToIndex(barraVC)
        MultiSelectToggleItem.Visibility = GridHelper.BoolToIndex(barraVK)
        MultiSelectModeItem.Visibility = GridHelper.BoolToIndex(barraVF)

        ' Load sets both again from the bar items, so the items are set from these values first.
        MultiSelectToggleItem.Checked = grdSeleccMultiple
        ' CheckedChanged fires only when the value actually changes, so the grid options below are
        ' also set directly here and do not rely on the event.
        MultiSelectModeItem.Checked = hereChecks
        Me.GridView.OptionsSelection.MultiSelect = grdSeleccMultiple
        If (hereChecks) Then
            ' hereChecks True gives whole-row selection and False gives cell selection, matching
            ' the captions set in btnSeleccionMultiple_CheckedChanged.
            Me.GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            Me.GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub dgv_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Saves the window bounds so that RestoreFormBounds in Load can reuse them the next time
        ' the form opens.
        FormLauncher.SaveFormBounds(Me)
    End Sub

    Private Sub showDgv()
        ' Loads a fresh DataTable for the query code, so each call starts from newly read data.
        Dim _dt As DataTable = DataAccess2.FillDataTable(Me.txtCodigoSelect, CallerVerifier.GetString2(-1144099859))
        Dim column_copy As DataColumn = New DataColumn(CallerVerifier.GetString2(-1144258481), Type.GetType(CallerVerifier.GetString2(-1144185892)))

        ' The column does not allow nulls and defaults to False, so every loaded row starts
        ' unchecked and the comparisons with True in seleccionaCh and listaSelColumnas always find
        ' a value.
        column_copy.AllowDBNull = False
        column_copy.DefaultValue = False
        _dt.Columns.Add(column_copy)
        ' Moves the new column to position 1 (the second column). The grid creates its columns
        ' from this table order when it is bound on the next line.
        _dt.Columns(CallerVerifier.GetString2(-1144258481)).SetOrdinal(1)

        ' Binds to the table's DefaultView, so grid sorting and filtering work on the view and do
        ' not reorder the table.
        DataGrid.DataSource = _dt.DefaultView
    End Sub

    Private Sub soloLec()
        ' Holds the last column index rather than a table, so the loop visits every grid column
        ' once.
        Dim _dt As Integer = Me.GridView.Columns.Count - 1

        For i As Integer = 0 To _dt
            ' Makes every column read-only. Load calls this before it enables editing again for
            ' the check column alone, so the order of those two steps matters.
            Me.GridView.Columns(i).OptionsColumn.AllowEdit = False
        Next
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' The final False keeps ShowForm from throwing if a wait form is already open.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Restores saved bounds, using 950 by 750 when none are stored.
            FormLauncher.RestoreFormBounds(Me, 950, 750)

            Me.showDgv()

            ' The view is editable overall, but soloLec and the check-column line below leave only
            ' the check column open to edits.
            GridView.OptionsBehavior.Editable = True

            'activando el panel de busquedas como defecto 
            GridView.OptionsFind.HighlightFindResults = True
            ' Setting Checked raises the event only if the value changes, so the handler is also
            ' called directly on the next line to apply the state in either case.
            FindPanelItem.Checked = True

            ' Each handler is called with Nothing so the grid takes on the current state of its
            ' bar item; none of these handlers reads sender or e.
            Me.btnFiltros_CheckedChanged(Nothing, Nothing)
            Me.btnAgrupar_CheckedChanged(Nothing, Nothing)

            Me.AutoFilterItem.Checked = True
            Me.btnAlternos_CheckedChanged(Nothing, Nothing)

            Me.btnSeleccionMultiple_CheckedChanged(Nothing, Nothing)
            Me.btnMulti_CheckedChanged(Nothing, Nothing)

            'columnas correctas
            Me.soloLec()

            'columna fija 0
            Me.GridView.Columns(CallerVerifier.GetString2(-1144258481)).OptionsColumn.AllowEdit = True
            ' Pins the check column to the left edge so it stays in view during horizontal
            ' scrolling.
            Me.GridView.Columns(CallerVerifier.GetString2(-1144258481)).Fixed = FixedStyle.Left
            Me.GridView.Columns(CallerVerifier.GetString2(-1144258481)).AppearanceCell.BackColor = Color.LightPink

            ' Each column is looked up by its field name; if any name is missing from the query
            ' result, the lookup fails, the remaining layout steps are skipped and the catch block
            ' shows the error.
            Me.GridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False

            Me.GridView.Columns(CallerVerifier.GetString2(-1144258481)).Width = 60
            Me.GridView.Columns(CallerVerifier.GetString2(-1144246835)).Width = 80
            Me.GridView.Columns(CallerVerifier.GetString2(-1144105735)).Width = 180
            Me.GridView.Columns(CallerVerifier.GetString2(-1144265775)).Width = 80
            Me.GridView.Columns(CallerVerifier.GetString2(-1144118279)).Width = 80
            Me.GridView.Columns(CallerVerifier.GetString2(-1144118336)).Width = 70
            Me.GridView.Columns(CallerVerifier.GetString2(-1144234784)).Width = 80
            Me.GridView.Columns(CallerVerifier.GetString2(-1144118350)).Width = 80
            Me.GridView.Columns(CallerVerifier.GetString2(-1144223720)).Width = 70
            Me.GridView.Columns(CallerVerifier.GetString2(-1144265848)).Width = 80

            Me.GridView.Columns(CallerVerifier.GetString2(-1144265848)).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
            ' The custom display format is built from a looked-up prefix joined with the current
            ' FormLauncher.ColorSchemeIndex value.
            Me.GridView.Columns(CallerVerifier.GetString2(-1144265848)).DisplayFormat.FormatString = CallerVerifier.GetString2(-1144189172) & FormLauncher.ColorSchemeIndex.ToString
            Me.GridView.Columns(CallerVerifier.GetString2(-1144265848)).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

            Me.GridView.Columns(CallerVerifier.GetString2(-1144340575)).Width = 80
            Me.GridView.Columns(CallerVerifier.GetString2(-1144106143)).Width = 60
            Me.GridView.Columns(CallerVerifier.GetString2(-1144118419)).Width = 70
            Me.GridView.Columns(CallerVerifier.GetString2(-1144265873)).Width = 80
            Me.GridView.Columns(CallerVerifier.GetString2(-1144265920)).Width = 80
            Me.GridView.Columns(CallerVerifier.GetString2(-1144184595)).Width = 80
            Me.GridView.Columns(CallerVerifier.GetString2(-1144328669)).Width = 80
            Me.GridView.Columns(CallerVerifier.GetString2(-1144265921)).Width = 60
            Me.GridView.Columns(CallerVerifier.GetString2(-1144181396)).Width = 80
            Me.GridView.Columns(CallerVerifier.GetString2(-1144328739)).Width = 80
            Me.GridView.Columns(CallerVerifier.GetString2(-1144213696)).Width = 90
            Me.GridView.Columns(CallerVerifier.GetString2(-1144265982)).Width = 80

            columnasConfig = CallerVerifier.GetString2(-1144320058)

            ' Called last so that GridHelper.FixColumns works on the widths and visibility set
            ' above.
            GridHelper.FixColumns(DataGrid, GridView, columnasConfig)

        Catch ex As Exception
            'error
            SplashScreenManager.CloseForm(False)
            ' The wait form is closed first so it does not cover the error box. Because CloseForm
            ' is passed False, the second CloseForm call in Finally is harmless.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            'pintando la forma 
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
            ' Runs whether or not loading failed, so the form is always translated, centred and
            ' freed from the wait form.
            Me.CenterToScreen()

            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub btnFiltros_CheckedChanged(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            ' AlwaysVisible keeps the find panel open even when the user presses Escape or clears
            ' the search; turning the item off clears both settings and hides the panel.
            Me.GridView.OptionsFind.AllowFindPanel = True
            Me.GridView.OptionsFind.AlwaysVisible = True
            Me.GridView.ShowFindPanel()
        Else
            Me.GridView.OptionsFind.AllowFindPanel = False
            Me.GridView.OptionsFind.AlwaysVisible = False
            Me.GridView.HideFindPanel()
        End If
    End Sub

    Private Sub btnAgrupar_CheckedChanged(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ShowGroupPanelItem.CheckedChanged
        Me.GridView.OptionsView.ShowGroupPanel = Me.ShowGroupPanelItem.Checked
    End Sub

    Private Sub btnAlternos_CheckedChanged(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        Me.GridView.OptionsView.ShowAutoFilterRow = Me.AutoFilterItem.Checked
    End Sub

    Private Sub AlternatingRowsItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AlternatingRowsItem.ItemClick
        ' Opens the grid's column customization through GridHelper.
        GridHelper.SetCustomizationVisible(Me.GridView, True)
    End Sub

    Private Sub btnSelColumn_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(GridView)
    End Sub

    Private Sub ClearSelectionItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ClearSelectionItem.ItemClick
        ' All three visibility flags are passed to GridHelper as False, while the SelectRowsItem
        ' handler passes True as the first flag.
        GridHelper.SetColumnsVisibility(Me.GridView, False, False, False)
    End Sub

    Private Sub SelectRowsItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SelectRowsItem.ItemClick
        GridHelper.SetColumnsVisibility(Me.GridView, True, False, False)
    End Sub

    Private Sub btnSeleccionMultiple_CheckedChanged(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        If (MultiSelectModeItem.Checked) Then
            ' Both the caption and the selection mode come from the item's checked state, so the
            ' caption always names the mode in effect.
            Me.MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144292194))
            Me.GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            Me.MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144307604))
            Me.GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub btnMulti_CheckedChanged(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MultiSelectToggleItem.CheckedChanged
        ' Switching multi-select off leaves only one row or cell selectable, which limits what the
        ' Check Selected and Uncheck Selected actions reach.
        Me.GridView.OptionsSelection.MultiSelect = MultiSelectToggleItem.Checked
    End Sub

    Private Sub ReloadGrid(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExportItem.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' Binds the grid again from the query code. Any error is swallowed, but the wait form
            ' is still closed in Finally.
            DataAccess2.BindGridFromCode(DataGrid, txtCodigoSelect)

        Catch ex As Exception
            'error
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ColumnAutoWidthItem_CheckedChanged(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ColumnAutoWidthItem.CheckedChanged
        Me.GridView.OptionsView.ColumnAutoWidth = Me.ColumnAutoWidthItem.Checked
    End Sub

    Private Sub btnActualizar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ApplyItem.ItemClick
        Try
            ' Commits any cell editor still open, such as a check box just clicked, so the values
            ' read next are the current ones.
            Me.GridView.CloseEditor()

            If (Not Me.RegistroObj Is Nothing) Then
                ' Replaces the memo text with values from every data row, whether checked or not.
                Me.RegistroObj.Text = Me.listaCol()
            End If
        Catch ex As Exception
            'existe un error al salvar
        Finally
            ' Runs in Finally, so the form closes even if building the list throws.
            Me.Close()
        End Try
    End Sub

    Private Function listaCol() As String
        Try
            Dim _return As String = String.Empty
            Dim fProcesado As String
            ' Loops from 0 to DataRowCount - 1, which takes only the data rows of the view and
            ' skips group rows.
            For i As Integer = 0 To Me.GridView.DataRowCount - 1
                ' Each value goes through limpiaPedido. For example, the values "1234567890",
                ' "abc" and "123456789012" give the prefixed first number, nothing, and the second
                ' number unchanged.
                fProcesado = limpiaPedido(Convert.ToString(GridView.GetRowCellValue(i, CallerVerifier.GetString2(-1144184595))))

                If fProcesado.Length > 0 Then
                    _return = _return & fProcesado & CallerVerifier.GetString2(-1144066343)
                End If

            Next

            If _return.Length > 0 Then
                ' Removes the trailing separator by cutting exactly one character, so this relies
                ' on the looked-up separator being one character long.
                _return = _return.Substring(0, _return.Length - 1)
            End If

            ' Sets the counter caption to the number of data rows, overwriting the checked count
            ' that seleccionaCh placed there.
            Me.RowCountItem.Caption = Me.GridView.DataRowCount.ToString

            Return _return

        Catch ex As Exception
            ' Any failure returns an empty string, so the caller then writes empty text into the
            ' memo.
            Return String.Empty
        End Try
    End Function

    Private Sub btnSalir_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CloseItem.ItemClick
        Me.Close()
    End Sub

    Private Sub ApplyMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ApplyMenuItem.Click
        ' Sends the context menu action to the same path as the bar button; Nothing is safe
        ' because the handler uses neither argument.
        Me.btnActualizar_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub CloseMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CloseMenuItem.Click
        Me.Close()
    End Sub

#Region "zona de seleccionar con el check"

    ''' <summary>
    ''' Set to True by the bulk check routines so that seleccionaCh returns at once for each per-row
    ''' change event and only the final recount runs.
    ''' </summary>
    Private bSilenciarEvents As Boolean = False

    ''' <summary>
    ''' Counts the checked rows. When fila is -1, every row's stored value is used. Otherwise row
    ''' fila counts as si, because during CellValueChanging the new value is not yet stored.
    ''' Example: with rows 0 and 2 checked, ticking row 4 gives a count of 3.
    ''' </summary>
    Private Sub seleccionaCh(ByVal fila As Integer, ByVal si As Boolean)
        Try
            If (bSilenciarEvents) Then
                Exit Sub
            End If

            Try
                Dim cWhich As DevExpress.XtraGrid.Columns.GridColumn = Me.GridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))
                Me.iCountChecked = 0

                For i As Integer = 0 To Me.GridView.DataRowCount - 1
                    If (fila = -1) Then
                        'all
                        If (Me.GridView.GetRowCellValue(i, cWhich) = True) Then
                            Me.iCountChecked += 1
                        End If
                    Else

                        If (i = fila) Then
                            If (si = True) Then
                                Me.iCountChecked += 1
                            End If
                        Else
                            If (Me.GridView.GetRowCellValue(i, cWhich) = True) Then
                                Me.iCountChecked += 1
                            End If
                        End If
                    End If
                Next
            Catch ex As Exception
            Finally
                ' In Finally, so the caption is updated with whatever count was reached even if
                ' reading a cell throws.
                Me.RowCountItem.Caption = Me.iCountChecked.ToString
            End Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Me_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView.CellValueChanging
        If (e.Column.FieldName = CallerVerifier.GetString2(-1144258481)) Then
            ' e.Value holds the value about to be stored; it is passed as si so the count reflects
            ' the edit before it is committed.
            seleccionaCh(e.RowHandle, e.Value)
        End If
    End Sub

    Private Sub Me_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView.CellValueChanged
        If (e.Column.FieldName = CallerVerifier.GetString2(-1144258481)) Then
            ' After the value is stored, all rows are counted again from their stored values,
            ' which corrects the earlier count if the change was cancelled.
            seleccionaCh(-1, False)
        End If
    End Sub

    Private Sub _selectAll(ByVal si As Boolean)
        Try
            Me.bSilenciarEvents = True

            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim cWhich As DevExpress.XtraGrid.Columns.GridColumn = Me.GridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))

            ' BeginUpdate stops repainting while every row is changed; the matching EndUpdate is
            ' in Finally so it runs even on error.
            Me.DataGrid.BeginUpdate()

            For i As Integer = 0 To Me.GridView.DataRowCount - 1
                ' Sets each row one at a time. Each SetRowCellValue raises the change events,
                ' which bSilenciarEvents turns into no-ops.
                Me.GridView.SetRowCellValue(i, cWhich, si)
            Next

        Catch ex As Exception
        Finally
            Me.DataGrid.EndUpdate()
            Me.bSilenciarEvents = False

            ' Runs after the flag is cleared, so this one recount updates the caption for the
            ' whole batch.
            seleccionaCh(-1, False)

            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub CheckAllMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CheckAllMenuItem.Click
        Me._selectAll(True)
    End Sub

    Private Sub UncheckAllMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UncheckAllMenuItem.Click
        Me._selectAll(False)
    End Sub

    Private Sub _selectOpuestos(ByVal si As Boolean)
        Try
            Me.bSilenciarEvents = True

            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim cWhich As DevExpress.XtraGrid.Columns.GridColumn = Me.GridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))

            Me.DataGrid.BeginUpdate()

            ' Only the currently selected rows are changed. How many there are depends on the
            ' MultiSelect and MultiSelectMode settings.
            Dim rows() As Integer = Me.GridView.GetSelectedRows

            For Each i As Integer In rows
                ' Checks or unchecks the selected rows to the given value, unlike the all-rows
                ' routine that covers every data row.
                Me.GridView.SetRowCellValue(i, cWhich, si)
            Next

        Catch ex As Exception
        Finally
            Me.DataGrid.EndUpdate()
            Me.bSilenciarEvents = False

            seleccionaCh(-1, False)

            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub CheckSelectedMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CheckSelectedMenuItem.Click
        Me._selectOpuestos(True)
    End Sub

    Private Sub UncheckSelectedMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UncheckSelectedMenuItem.Click
        Me._selectOpuestos(False)
    End Sub

#End Region

#Region "Actualizar la consulta y menu contextual"

    ''' <summary>
    ''' Builds the same joined list as listaCol, but only from rows whose check column is True; it
    ''' leaves the counter caption unchanged.
    ''' </summary>
    Private Function listaSelColumnas() As String
        Try
            Dim _return As String = String.Empty

            Dim cWhich As DevExpress.XtraGrid.Columns.GridColumn = Me.GridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))

            For i As Integer = 0 To Me.GridView.DataRowCount - 1

                If Me.GridView.GetRowCellValue(i, cWhich) = True Then
                    Dim fProcesado As String = limpiaPedido(Convert.ToString(GridView.GetRowCellValue(i, CallerVerifier.GetString2(-1144184595))))

                    If fProcesado.Length > 0 Then
                        _return = _return & fProcesado & CallerVerifier.GetString2(-1144066343)
                    End If
                End If
            Next

            If _return.Length > 0 Then
                ' The same one-character cut as in listaCol removes the trailing separator.
                _return = _return.Substring(0, _return.Length - 1)
            End If

            Return _return

        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Keeps only numeric values that are 10 or 12 characters long after trimming. A 10-character
    ''' value gets a looked-up prefix and a 12-character value is returned as is, so "  1234567890 "
    ''' gets the prefix and "12345" returns empty. IsNumeric also accepts signs and decimal
    ''' separators, which count toward the length.
    ''' </summary>
    Private Function limpiaPedido(ByVal razon As String) As String
        Try
            If (razon.Trim.Length = 0) Then
                Return String.Empty
            Else
                If Not (IsNumeric(razon.Trim)) Then
                    Return String.Empty
                Else
                    If razon.Trim.Length = 10 Then
                        Return CallerVerifier.GetString2(-1144034006) & razon.Trim
                    Else
                        If razon.Trim.Length = 12 Then
                            Return razon.Trim
                        Else
                            Return String.Empty
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ' A Nothing argument fails on Trim and ends up here, so null cells give an empty
            ' string; Convert.ToString in the callers already turns DBNull into an empty string.
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Appends the ticked numbers to the field instead of replacing it, adding a separator first
    ''' only when the field already has text and at least one number is appended.
    ''' </summary>
    Private Sub AppendMenuItem_Click(sender As Object, e As System.EventArgs) Handles AppendMenuItem.Click
        ' Commits a pending check-box edit so listaSelColumnas reads the latest check state.
        Me.GridView.CloseEditor()

        If (Not Me.RegistroObj Is Nothing) Then
            Dim lista As String = Me.listaSelColumnas()
            If (Me.RegistroObj.Text.Length > 0 AndAlso lista.Length > 0) Then lista = CallerVerifier.GetString2(-1144066343) & lista
            Me.RegistroObj.Text = Me.RegistroObj.Text & lista
        End If
        ' Closes even when there is no target memo, so Append then only dismisses the form.
        Me.Close()
    End Sub

#End Region

    Private Sub AppendItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AppendItem.ItemClick
        ' The bar button runs the same code as the Append context menu item.
        Me.AppendMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub btnSelTodos_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CheckAllItem.ItemClick
        ' The bar buttons for all rows and for selected rows reuse the same routines as the
        ' matching context menu items, so both entry points behave the same way.
        Me._selectAll(True)
    End Sub

    Private Sub btnSelNinguno_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles UncheckAllItem.ItemClick
        Me._selectAll(False)
    End Sub

    Private Sub btnSelOpuestos_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CheckSelectedItem.ItemClick
        Me._selectOpuestos(True)
    End Sub

    Private Sub btnSelNoOpuestos_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles UncheckSelectedItem.ItemClick
        Me._selectOpuestos(False)
    End Sub

End Class
