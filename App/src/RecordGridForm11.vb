' Loads a data table into a DevExpress grid, adds a non-null tick column at ordinal 1 and two
' columns copied from a lookup table, and lets the user tick rows while BarStaticItem2 shows how
' many rows are ticked. The constructor stores the toolbar options and the initial labels. Load
' binds the data through PasaDatos, applies each toolbar toggle, locks every column except the
' tick column, and then ticks the rows that match the labels. Single ticks reach
' SeleccionarRegistro through the two cell-value events. Bulk tick routines set isUpdating around
' their loops and recount once at the end. Menu actions read the ticked or focused rows to open
' other forms.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class RecordGridForm11
    ''' <summary>
    ''' Read only by PasaDatos as the first argument to DataAccess2.FillDataTable; set once in the
    ''' constructor.
    ''' </summary>
    Private sourceName As String
    Private formTitle As String
    ''' <summary>
    ''' Rebuilt from zero on every SeleccionarRegistro call rather than kept up to date
    ''' incrementally, so it cannot drift from the grid.
    ''' </summary>
    Private selectedCount As Integer
    ''' <summary>
    ''' While True, SeleccionarRegistro returns at once; the bulk tick routines raise it around
    ''' their write loops so cell changes made there are not recounted row by row, then clear it and
    ''' recount once.
    ''' </summary>
    Public isUpdating As Boolean = False
    ''' <summary>
    ''' Comma-separated labels applied by PonerEtiquetas at the end of Load; the constructor
    ''' guarantees it is never Nothing, so Load can read Length safely.
    ''' </summary>
    Private initialLabels As String

    ''' <summary>
    ''' Toolbar flags only show or hide bar items. Load later re-runs the BarCheckItem2 and
    ''' BarCheckItem3 handlers, which overwrite MultiSelect and MultiSelectMode from those items'
    ''' Checked states, so the multiSelect and rowSelect arguments hold only until the form loads.
    ''' </summary>
    Public Sub New(Optional formWidth As Integer = 1024, Optional formHeight As Integer = 728, Optional title As String = "", Optional subtitle As String = "", Optional showPageMenu As Boolean = True, Optional showFindPanel As Boolean = True, Optional showGroupPanel As Boolean = True, Optional showLayoutMenu As Boolean = True, Optional showFilterEditor As Boolean = True, Optional showMultiSelect As Boolean = True, Optional showSelectionMode As Boolean = True, Optional multiSelect As Boolean = True, Optional rowSelect As Boolean = True, Optional labels As String = "")
        InitializeComponent()

        initialLabels = labels
        If initialLabels Is Nothing Then initialLabels = String.Empty
        If DataAccess.IsLocalMode Then sourceName = CallerVerifier.GetString2(-1142934889) Else sourceName = CallerVerifier.GetString2(-1142934889)
        formTitle = title
        ' GridHelper.BoolToIndex turns each flag into the item's Visibility value; a hidden item
        ' still exists and its handler still works when called from code.
        Me.BarSubItem7.Visibility = GridHelper.BoolToIndex(showPageMenu)
        Me.BarCheckItem5.Visibility = GridHelper.BoolToIndex(showFindPanel)
        Me.BarCheckItem1.Visibility = GridHelper.BoolToIndex(showGroupPanel)
        Me.BarSubItem3.Visibility = GridHelper.BoolToIndex(showLayoutMenu)
        Me.BarButtonItem7.Visibility = GridHelper.BoolToIndex(showFilterEditor)
        Me.BarCheckItem2.Visibility = GridHelper.BoolToIndex(showMultiSelect)
        Me.BarCheckItem3.Visibility = GridHelper.BoolToIndex(showSelectionMode)
        GridView2.OptionsSelection.MultiSelect = multiSelect
        If rowSelect Then GridView2.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect Else GridView2.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
    End Sub

    ''' <summary>
    ''' Load registered this form in the RecordGridForm11 slot, so closing clears it. Errors here are swallowed so
    ''' that closing never fails.
    ''' </summary>
    Private Sub Formulario_task_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            ServiceRegistry.SetRecordGridForm11(Nothing)
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Builds the grid source from scratch on each call, so any existing ticks are discarded. For
    ''' each row with a non-null key, it looks up the same key in the lookup table and copies two
    ''' values across. Rows with no match stay in the grid with those columns at their defaults, and
    ''' an alert is shown for each one. Any exception is reported as an alert, and the grid keeps
    ''' its previous data source because the binding is the last step.
    ''' </summary>
    Private Sub PasaDatos()
        Try
            Dim dt As DataTable
            Dim row As DataRow
            dt = DataAccess2.FillDataTable(sourceName, CallerVerifier.GetString2(-1144099859))
            Dim dc As DataColumn
            Dim dtc As DataTable = RemoteSync.LoadSortedTree(CallerVerifier.GetString2(-1143200963), String.Empty)
            dc = New DataColumn(CallerVerifier.GetString2(-1144258481), Type.GetType(CallerVerifier.GetString2(-1144185892)))
            ' With no nulls and a default of False, every row starts unticked and the tick column
            ' never holds DBNull, which the comparisons with True in SeleccionarRegistro and
            ' seleccionConIds rely on.
            dc.AllowDBNull = False
            dc.DefaultValue = False
            dt.Columns.Add(dc)
            dt.Columns(CallerVerifier.GetString2(-1144258481)).SetOrdinal(1)
            ' The two added columns use the same names as the lookup table's columns, so the loop
            ' below can copy each value by one name on both sides.
            DataAccess.AddStringColumnWithDefault(dt, CallerVerifier.GetString2(-1143200963), False, 4)
            DataAccess.AddIntColumn(dt, CallerVerifier.GetString2(-1143201004), 5, False, 0, False)

            For Each row In dt.Rows
                If Not row(CallerVerifier.GetString2(-1144428399)) Is DBNull.Value Then
                    Dim FoundRow As DataRow
                    ' Rows.Find searches by primary key, so the lookup table must have one;
                    ' otherwise it throws and the whole load falls to the alert in the Catch.
                    FoundRow = dtc.Rows.Find(row(CallerVerifier.GetString2(-1144428399)))
                    If Not FoundRow Is Nothing Then
                        ' BeginEdit/EndEdit commit both copied values as one row edit instead of
                        ' two separate changes.
                        row.BeginEdit()
                        row(CallerVerifier.GetString2(-1143200963)) = FoundRow(CallerVerifier.GetString2(-1143200963))
                        row(CallerVerifier.GetString2(-1143201004)) = FoundRow(CallerVerifier.GetString2(-1143201004))
                        row.EndEdit()
                    Else
                        GridHelper.ShowTimedAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143128564)), row(CallerVerifier.GetString2(-1143128113))), 10000)
                    End If
                End If
            Next
            ' Binding DefaultView lets grid sorting and filtering act on the view without
            ' reordering the table itself.
            GridControl2.DataSource = dt.DefaultView
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Makes every grid column read-only; Load then re-enables only the tick column, so the call
    ''' must come before that step or the tick column would be locked as well.
    ''' </summary>
    Private Sub GridView2_Fija()
        For i As Integer = 0 To Me.GridView2.Columns.Count - 1
            Me.GridView2.Columns(i).OptionsColumn.AllowEdit = False
        Next
    End Sub

    ''' <summary>
    ''' The order matters. The form registers itself before loading, then binds the data, then
    ''' configures columns by name, because those columns exist only after binding. If PasaDatos
    ''' fails, the first column lookup returns Nothing and throws, so the Catch shows the message
    ''' box. The Finally block always translates the form, centres it, applies the labels and closes
    ''' the wait form.
    ''' </summary>
    Private Sub RecordGridForm11_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Restores the saved bounds, but CenterToScreen in the Finally block then moves the
            ' form back to the centre of the screen.
            FormLauncher.RestoreFormBounds(Me, 980, 750)

            ServiceRegistry.SetRecordGridForm11(Me)
            PasaDatos()
            ' The view must be editable for the tick column to accept clicks; per-column AllowEdit
            ' then limits editing to that column alone.
            GridView2.OptionsBehavior.Editable = True
            GridView2.OptionsFind.HighlightFindResults = True
            BarCheckItem5.Checked = True
            ' The handlers are called directly so the grid matches each toggle's current Checked
            ' state whether or not setting Checked raised the event. BarCheckItem6 is not applied
            ' here, so ColumnAutoWidth keeps its designer value until the user toggles it.
            BarCheckItem5_CheckedChanged(Nothing, Nothing)
            BarCheckItem1_CheckedChanged(Nothing, Nothing)
            BarCheckItem4.Checked = True
            BarCheckItem4_CheckedChanged(Nothing, Nothing)
            BarCheckItem3_CheckedChanged(Nothing, Nothing)
            BarCheckItem2_CheckedChanged(Nothing, Nothing)
            GridView2_Fija()
            Me.GridView2.Columns(CallerVerifier.GetString2(-1144258481)).OptionsColumn.AllowEdit = True
            Me.GridView2.Columns(CallerVerifier.GetString2(-1144258481)).Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
            Me.GridView2.Columns(CallerVerifier.GetString2(-1144258481)).AppearanceCell.BackColor = Color.LightPink
            ' These hidden columns stay in the data and are still read by seleccionConIds,
            ' PonerEtiquetas, the double-click handler and BarButtonItem8_ItemClick.
            Me.GridView2.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            Me.GridView2.Columns(CallerVerifier.GetString2(-1143128154)).Visible = False
            Me.GridView2.Columns(CallerVerifier.GetString2(-1144428399)).Visible = False
            Me.GridView2.Columns(CallerVerifier.GetString2(-1144258481)).Width = 60
            Me.GridView2.Columns(CallerVerifier.GetString2(-1143200963)).Width = 290
            Me.GridView2.Columns(CallerVerifier.GetString2(-1143201004)).Width = 50
            Me.GridView2.Columns(CallerVerifier.GetString2(-1144246835)).Width = 90
            Me.GridView2.Columns(CallerVerifier.GetString2(-1144246832)).Width = 240
            Me.GridView2.Columns(CallerVerifier.GetString2(-1143128138)).Width = 70
            Me.GridView2.Columns(CallerVerifier.GetString2(-1144235074)).Width = 70

            ' Runs after the widths are set, so it sees the final column layout.
            GridHelper.FixColumns(Me.GridControl2, Me.GridView2, String.Empty)
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            TranslationModule.TranslateForm(Me, Me.BarManager1, Nothing)
            CenterToScreen()

            ' Applied in Finally, after the data is bound. If loading failed, PonerEtiquetas
            ' catches its own error and shows it as an alert instead of letting it escape.
            If initialLabels.Length > 0 Then
                PonerEtiquetas(initialLabels)
            End If
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Turning the panel off clears both AllowFindPanel and AlwaysVisible, because AlwaysVisible
    ''' alone would keep the panel on screen.
    ''' </summary>
    Private Sub BarCheckItem5_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItem5.CheckedChanged
        If Me.BarCheckItem5.Checked Then
            GridView2.OptionsFind.AllowFindPanel = True
            GridView2.OptionsFind.AlwaysVisible = True
            GridView2.ShowFindPanel()
        Else
            GridView2.OptionsFind.AllowFindPanel = False
            GridView2.OptionsFind.AlwaysVisible = False
            GridView2.HideFindPanel()
        End If
    End Sub

    Private Sub BarCheckItem1_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItem1.CheckedChanged
        GridView2.OptionsView.ShowGroupPanel = Me.BarCheckItem1.Checked
    End Sub

    Private Sub BarCheckItem4_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItem4.CheckedChanged
        Me.GridView2.OptionsView.ShowAutoFilterRow = Me.BarCheckItem4.Checked
    End Sub

    Private Sub BarButtonItem6_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        GridHelper.SetCustomizationVisible(Me.GridView2, True)
    End Sub

    Private Sub BarButtonItem7_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(Me.GridView2)
    End Sub

    Private Sub BarButtonItem10_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem10.ItemClick
        GridHelper.SetColumnsVisibility(Me.GridView2, False, False, False)
    End Sub

    Private Sub BarButtonItem14_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem14.ItemClick
        GridHelper.SetColumnsVisibility(Me.GridView2, True, False, False)
    End Sub

    ''' <summary>
    ''' The caption is translated each time it changes, so it always names the mode currently in
    ''' effect.
    ''' </summary>
    Private Sub BarCheckItem3_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItem3.CheckedChanged
        If Me.BarCheckItem3.Checked Then
            BarCheckItem3.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144292194))
            GridView2.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            BarCheckItem3.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144307604))
            GridView2.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub BarCheckItem2_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItem2.CheckedChanged
        GridView2.OptionsSelection.MultiSelect = Me.BarCheckItem2.Checked
    End Sub

    ''' <summary>
    ''' Public so other code can trigger a reload. The reload discards all ticks, but BarStaticItem2
    ''' is not recounted here, so it shows the old count until the next tick change. Errors are
    ''' ignored silently, and the wait form is always closed.
    ''' </summary>
    Public Sub BarButtonItem3_Click(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Me.PasaDatos()
        Catch

        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub BarCheckItem6_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItem6.CheckedChanged
        Me.GridView2.OptionsView.ColumnAutoWidth = BarCheckItem6.Checked
    End Sub

    Private Sub BarButtonItem12_ItemClick(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Counts ticked rows over the loop range 0 to DataRowCount-1, which covers only rows that pass
    ''' the current filter. With rowHandle -1 it reads every stored value. Otherwise the pending
    ''' value stands in for that row's stored value, which CellValueChanging has not yet written.
    ''' Example: rows 0 and 2 are ticked and the user ticks row 1. The call (1, True) counts row 0,
    ''' then row 1 through the pending value, then row 2, and shows 3.
    ''' </summary>
    Public Sub SeleccionarRegistro(rowHandle As Integer, value As Boolean)
        Try
            If isUpdating Then
                Exit Sub
            End If
            Try
                Dim mColumnSeleccion As DevExpress.XtraGrid.Columns.GridColumn
                mColumnSeleccion = Me.GridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))

                selectedCount = 0
                Dim i As Integer
                For i = 0 To Me.GridView2.DataRowCount - 1
                    If rowHandle = -1 Then
                        ' The comparison with True is late-bound on an Object; a DBNull or
                        ' non-Boolean cell would throw, and the inner Catch stops the count there.
                        If (Me.GridView2.GetRowCellValue(i, mColumnSeleccion) = True) Then
                            selectedCount += 1 : Continue For
                        End If
                    Else
                        If i = rowHandle Then
                            If value = True Then
                                selectedCount += 1
                            End If

                        Else

                            If (Me.GridView2.GetRowCellValue(i, mColumnSeleccion) = True) Then
                                selectedCount += 1 : Continue For
                            End If
                        End If
                    End If

                Next

            Catch

            Finally
                ' Runs even if the loop threw, so the caption shows the count reached so far.
                Me.BarStaticItem2.Caption = selectedCount.ToString
            End Try
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Fires while an editor is changing the value, before it is stored, so the new value is passed
    ''' in explicitly.
    ''' </summary>
    Private Sub GridView2_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles GridView2.CellValueChanging
        If e.Column.FieldName = CallerVerifier.GetString2(-1144258481) Then
            SeleccionarRegistro(e.RowHandle, CBool(e.Value))
        End If
    End Sub

    ''' <summary>
    ''' After the value is stored, a full recount from the grid corrects the count from the
    ''' pending-value pass.
    ''' </summary>
    Private Sub GridView2_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridView2.CellValueChanged
        If e.Column.FieldName = CallerVerifier.GetString2(-1144258481) Then
            SeleccionarRegistro(-1, False)
        End If
    End Sub

    ''' <summary>
    ''' Writes the value to every row in view; rows hidden by the filter keep their ticks. The
    ''' Finally block clears isUpdating and recounts even when the loop fails, so the flag cannot
    ''' stay set.
    ''' </summary>
    Private Sub SeleccionarTodosSinEventos(value As Boolean)
        Try

            isUpdating = True
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim mColumnSeleccion As DevExpress.XtraGrid.Columns.GridColumn
            mColumnSeleccion = Me.GridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))

            ' BeginUpdate stops the grid from repainting on every row; the matching EndUpdate in
            ' Finally runs even when an error occurs.
            Me.GridControl2.BeginUpdate()
            Dim i As Integer
            For i = 0 To Me.GridView2.DataRowCount - 1
                Me.GridView2.SetRowCellValue(i, mColumnSeleccion, value)
            Next
        Catch
        Finally
            Me.GridControl2.EndUpdate()
            isUpdating = False
            SeleccionarRegistro(-1, False)
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the ticks of every row in view: a row is ticked only when its label exactly equals
    ''' one of the comma-separated entries. Entries are not trimmed, so "a, b" ticks rows labelled
    ''' "a" and " b" but not "b". Unlike the bulk tick routines, it does not set isUpdating, then
    ''' recounts once at the end.
    ''' </summary>
    Public Sub PonerEtiquetas(labels As String)
        Try
            Dim i As Integer
            Dim listaetiquetas As New List(Of String)
            Dim column2 As DevExpress.XtraGrid.Columns.GridColumn
            Dim etiquetas() As String = labels.Split(","c)
            listaetiquetas.AddRange(etiquetas)
            column2 = Me.GridView2.Columns(CallerVerifier.GetString2(-1144258481))
            Dim ColumnaEtiqueta As DevExpress.XtraGrid.Columns.GridColumn = Me.GridView2.Columns(CallerVerifier.GetString2(-1144101327))
            Try
                Me.GridControl2.BeginUpdate()
                For i = 0 To Me.GridView2.DataRowCount - 1
                    ' A null label cell matches no label, so that row is unticked.
                    Dim etiqueta As Object = Me.GridView2.GetRowCellValue(i, ColumnaEtiqueta)
                    If (Not IsDBNull(etiqueta) AndAlso listaetiquetas.Contains(CStr(etiqueta))) Then
                        Me.GridView2.SetRowCellValue(i, column2, True)
                    Else
                        Me.GridView2.SetRowCellValue(i, column2, False)
                    End If
                Next
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Finally
                Me.GridControl2.EndUpdate()
                SeleccionarRegistro(-1, False)
            End Try
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub SeleccioarTodosEliminandoEventos(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        SeleccionarTodosSinEventos(True)
    End Sub

    Private Sub DeseleccioarTodosEliminandoEventos(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        SeleccionarTodosSinEventos(False)
    End Sub

    ''' <summary>
    ''' Despite the name, only the rows currently selected in the grid are changed, and every one of
    ''' them gets the same value. Flag handling and the final recount mirror
    ''' SeleccionarTodosSinEventos.
    ''' </summary>
    Private Sub SeleccionarTodosMenosUno(value As Boolean)
        Try

            isUpdating = True
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim mColumnSeleccion As DevExpress.XtraGrid.Columns.GridColumn
            mColumnSeleccion = Me.GridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))

            Me.GridControl2.BeginUpdate()
            Dim selectedRows As Integer() = Me.GridView2.GetSelectedRows()

            For Each rowHandle As Integer In selectedRows
                Me.GridView2.SetRowCellValue(rowHandle, mColumnSeleccion, value)
            Next
        Catch
        Finally
            Me.GridControl2.EndUpdate()
            isUpdating = False
            SeleccionarRegistro(-1, False)
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub SeleccioarTodosMenosUnoEliminandoEventos(sender As Object, e As EventArgs) Handles ToolStripMenuItem7.Click
        SeleccionarTodosMenosUno(True)
    End Sub

    Private Sub DeseleccioarTodosMenosUnoEliminandoEventos(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click
        SeleccionarTodosMenosUno(False)
    End Sub

    Private Sub BarButtonItem9_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem9.ItemClick
        Me.SeleccionarTodosSinEventos(True)
    End Sub

    Private Sub BarButtonItem13_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem13.ItemClick
        Me.SeleccionarTodosSinEventos(False)
    End Sub

    Private Sub BarButtonItem17_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem17.ItemClick
        Me.SeleccionarTodosMenosUno(True)
    End Sub

    Private Sub BarButtonItem18_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem18.ItemClick
        Me.SeleccionarTodosMenosUno(False)
    End Sub

    ''' <summary>
    ''' Collects the ticked rows through seleccionConIds and opens a ListProcessForm with the three
    ''' joined strings. If ActivateOwnedForm returns True, no new form is created. With no ticked
    ''' rows, a warning is shown instead, and any exception is ignored.
    ''' </summary>
    Private Sub BarButtonItem16_ItemClick(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        Try
            Dim xss As String = String.Empty
            Dim paParcela As ListProcessForm
            Dim xuuid As String = String.Empty
            Dim parcela As String = String.Empty

            seleccionConIds(xss, xuuid, parcela)
            If (xss.Length > 0) Then
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142937934)) Then
                    paParcela = New ListProcessForm(xss, xuuid, parcela)
                    Me.AddOwnedForm(paParcela)
                    paParcela.Show()
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143128163)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Appends the values of the ticked rows to the three ByRef strings, so callers must pass them
    ''' empty. Key values are added once each, ids once each and only when not null or empty, and
    ''' label values once per row without removing duplicates. Example: three ticked rows with keys
    ''' 7, 7 and 9 give two key entries but three label entries when all three rows have a label.
    ''' </summary>
    Private Sub seleccionConIds(ByRef coda As String, ByRef couid As String, ByRef capa As String)
        Try
            Dim FilasSeleccionadas = New List(Of Integer)()
            Dim FilasSeleccionadasIds = New List(Of Integer)()
            ' Commits an in-progress tick edit so the row just clicked is included in the loop
            ' below.
            Me.GridView2.PostEditor()
            Me.GridView2.UpdateCurrentRow()
            Dim column2 As DevExpress.XtraGrid.Columns.GridColumn
            Dim column As DevExpress.XtraGrid.Columns.GridColumn
            Dim columnId As DevExpress.XtraGrid.Columns.GridColumn
            Dim columnapa As DevExpress.XtraGrid.Columns.GridColumn
            column2 = Me.GridView2.Columns(CallerVerifier.GetString2(-1144258481))
            column = Me.GridView2.Columns(CallerVerifier.GetString2(-1143128154))
            columnId = Me.GridView2.Columns(CallerVerifier.GetString2(-1144428399))
            columnapa = Me.GridView2.Columns(CallerVerifier.GetString2(-1144101327))
            Dim row As Integer
            For row = 0 To Me.GridView2.DataRowCount - 1
                If (Me.GridView2.GetRowCellValue(row, column2) = True) Then
                    ' CInt needs an integer-convertible key; a failure throws into the silent
                    ' Catch, leaving the strings with only the values gathered up to that row.
                    If (Not FilasSeleccionadas.Contains(CInt(Me.GridView2.GetRowCellValue(row, column)))) Then

                        FilasSeleccionadas.Add(CInt(Me.GridView2.GetRowCellValue(row, column)))
                        coda &= Me.GridView2.GetRowCellValue(row, column).ToString() + CallerVerifier.GetString2(-1144066343)
                    End If
                    If Not AppHelper.IsNullOrEmptyValue(Me.GridView2.GetRowCellValue(row, columnId)) Then
                        If (Not FilasSeleccionadasIds.Contains(CInt(Me.GridView2.GetRowCellValue(row, columnId)))) Then

                            FilasSeleccionadasIds.Add(CInt(Me.GridView2.GetRowCellValue(row, columnId)))
                            couid &= Me.GridView2.GetRowCellValue(row, columnId).ToString() + CallerVerifier.GetString2(-1144066343)
                        End If
                    End If

                    If (Me.GridView2.GetRowCellValue(row, columnapa) IsNot DBNull.Value) Then

                        capa &= Me.GridView2.GetRowCellValue(row, columnapa).ToString() + CallerVerifier.GetString2(-1144066343)
                    End If
                End If
            Next

            ' Drops the trailing separator added after the last value; only one character is
            ' removed.
            If (coda.Length > 0) Then
                coda = coda.Substring(0, coda.Length - 1)
            End If
            If (couid.Length > 0) Then
                couid = couid.Substring(0, couid.Length - 1)
            End If

            If (capa.Length > 0) Then
                capa = capa.Substring(0, capa.Length - 1)
            End If

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Joins the named column's values from the ticked rows with the same separator, keeps
    ''' duplicates, and returns an empty string on any error.
    ''' </summary>
    Private Function seleccion(columnName As String) As String
        Try
            Me.GridView2.PostEditor()
            Me.GridView2.UpdateCurrentRow()
            Dim coda As String = String.Empty
            Dim column2 As DevExpress.XtraGrid.Columns.GridColumn
            Dim column As DevExpress.XtraGrid.Columns.GridColumn
            column2 = Me.GridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))
            column = Me.GridView2.Columns.ColumnByFieldName(columnName)
            Dim row As Integer
            For row = 0 To Me.GridView2.DataRowCount - 1
                If CBool(Me.GridView2.GetRowCellValue(row, column2)) Then

                    coda &= Me.GridView2.GetRowCellValue(row, column).ToString() + CallerVerifier.GetString2(-1144066343)
                End If
            Next
            If (coda.Length > 0) Then
                coda = coda.Substring(0, coda.Length - 1)
            End If
            seleccion = coda
        Catch
            seleccion = String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Uses the focused row; when that row is not a data row, GetDataRow returns Nothing and the
    ''' resulting error is ignored silently.
    ''' </summary>
    Private Sub GridView2_DoubleClick(sender As Object, e As EventArgs) Handles GridView2.DoubleClick
        Try
            Dim row As DataRow = GridView2.GetDataRow(GridView2.FocusedRowHandle)
            FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(row(CallerVerifier.GetString2(-1143128154))), Me.GridControl2, String.Empty, Nothing, False, Nothing, Me.GridView2, Nothing, Nothing)

        Catch
        End Try
    End Sub

    Private Sub BarButtonItem20_ItemClick(sender As Object, e As EventArgs) Handles ToolStripMenuItem8.Click
        GridView2_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        BarButtonItem16_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Requires the focused row to have a label. Without one it shows an error and stops; otherwise
    ''' it opens RecordGridForm53 for that row unless ActivateOwnedForm returns True.
    ''' </summary>
    Private Sub BarButtonItem8_ItemClick(sender As Object, e As EventArgs) Handles ToolStripMenuItem13.Click
        Try
            If AppHelper.IsNullOrEmptyValue(Me.GridView2.GetRowCellValue(Me.GridView2.FocusedRowHandle, Me.GridView2.Columns(CallerVerifier.GetString2(-1144101327)))) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143129730)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208788)) Then
                Dim cfa As New RecordGridForm53(CallerVerifier.GetString2(-1144101327), CStr(Me.GridView2.GetRowCellValue(Me.GridView2.FocusedRowHandle, Me.GridView2.Columns(CallerVerifier.GetString2(-1144246832)))), CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, CInt(Me.GridView2.GetRowCellValue(Me.GridView2.FocusedRowHandle, Me.GridView2.Columns(CallerVerifier.GetString2(-1143128154)))))
                Me.AddOwnedForm(cfa)
                cfa.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub InformeConEscudoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click
        ' The report form is shown with this form as its owner.
        Dim escudo As Form = AppHost.AppHost.GetReportForm()
        escudo.Show(Me)
    End Sub

    ''' <summary>
    ''' The toolbar buttons from here on have no logic of their own; each forwards to the menu
    ''' handler or form action that matches it, with Nothing arguments that those handlers ignore.
    ''' </summary>
    Private Sub BarButtonItem35_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem35.ItemClick
        BarButtonItem8_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub BarButtonItem28_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem28.ItemClick
        InformeConEscudoToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub BarButtonItem48_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem48.ItemClick
        BarButtonItem16_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub BarButtonItem27_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem27.ItemClick
        BarButtonItem20_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub BarButtonItem39_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem39.ItemClick
        SeleccioarTodosEliminandoEventos(Nothing, Nothing)
    End Sub

    Private Sub BarButtonItem40_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem40.ItemClick
        DeseleccioarTodosEliminandoEventos(Nothing, Nothing)
    End Sub

    Private Sub BarButtonItem42_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem42.ItemClick
        SeleccioarTodosMenosUnoEliminandoEventos(Nothing, Nothing)
    End Sub

    Private Sub BarButtonItem43_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem43.ItemClick
        DeseleccioarTodosMenosUnoEliminandoEventos(Nothing, Nothing)
    End Sub

    Private Sub BarButtonItem33_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem33.ItemClick
        Me.Close()
    End Sub

End Class
