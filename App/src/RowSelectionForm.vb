' Shows a DataTable in a DevExpress grid with an added tick column, so the user can pick rows by
' Id and hand that choice back to the caller. The caller can pass a CheckedComboBoxEdit, a
' SimpleButton, or both. On load, the comma-separated Id lists they carry pre-tick the matching
' rows. On confirm, the chosen Ids are written back into the editor's EditValue and the button's
' Tag, and the count is added to the button text. A running tick count is kept in found and
' BarStaticItem2; bulk tick changes raise the reloading flag so the per-cell recount is skipped
' until one final recount.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RowSelectionForm
    Dim tabella As String
    Dim campo_id As String
    Dim campo_descrizione As String
    ''' <summary>
    ''' Optional caller-owned editor whose EditValue carries the Id list in (for pre-ticking) and
    ''' out (on confirm).
    ''' </summary>
    Dim filters As CheckedComboBoxEdit
    ''' <summary>
    ''' Optional caller-owned button whose Tag carries an Id list in and out; its Text and TabIndex
    ''' are also rewritten on confirm.
    ''' </summary>
    Dim AggiornaTotale As SimpleButton = Nothing
    ''' <summary>
    ''' Number of ticked rows as of the last run of BarismarcataTutto_Changed; shown in
    ''' BarStaticItem2.
    ''' </summary>
    Dim found As Integer
    ''' <summary>
    ''' While True, BarismarcataTutto_Changed returns at once, so bulk updates do not recount the
    ''' whole grid for every cell they set.
    ''' </summary>
    Dim reloading As Boolean = False
    ''' <summary>
    ''' Text put before the count in the caller's button caption, for example "Depots (12)".
    ''' </summary>
    Dim controllo As String = String.Empty
    ''' <summary>
    ''' Number of rows in the view right after load, before any user filtering; compared with the
    ''' confirmed count to pick the button's TabIndex.
    ''' </summary>
    Dim contatore_originale As Integer = 0
    Private datatab As DataTable

    ''' <summary>
    ''' The bar_search and bar_multi flags set MultiSelect and MultiSelectMode here, but Load later
    ''' calls the BarCheckItem1 and BarCheckItem2 handlers, which set both again from those items'
    ''' check states.
    ''' </summary>
    Public Sub New(ByVal datatable As DataTable, Optional ByVal width As Integer = 1024, Optional ByVal height As Integer = 728, Optional ByVal custom_query As String = "", Optional ByVal _filters As CheckedComboBoxEdit = Nothing, Optional ByVal tipo_filtr As String = "", Optional ByVal filterglobal As Boolean = True, Optional ByVal bar_combo As Boolean = True, Optional ByVal bar_export As Boolean = True, Optional ByVal bar_vista As Boolean = True, Optional ByVal bar_ricerche As Boolean = True, Optional ByVal bar_colibretta As Boolean = True, Optional ByVal bar_filtroricerca As Boolean = True, Optional ByVal bar_search As Boolean = True, Optional ByVal bar_multi As Boolean = True, Optional ByVal ctrl_off As SimpleButton = Nothing, Optional ByVal controlloapp As String = "")
        InitializeComponent()
        Me.datatab = datatable
        campo_id = custom_query
        campo_descrizione = tipo_filtr
        filters = _filters
        AggiornaTotale = ctrl_off
        controllo = controlloapp
        ' Each toolbar item's visibility is taken from its boolean flag through
        ' GridHelper.BoolToIndex.
        Me.BarSubItem1.Visibility = GridHelper.BoolToIndex(filterglobal)
        Me.BarCheckItem4.Visibility = GridHelper.BoolToIndex(bar_combo)
        Me.BarCheckItem8.Visibility = GridHelper.BoolToIndex(bar_export)
        Me.BarCheckItem5.Visibility = GridHelper.BoolToIndex(bar_vista)
        Me.BarButtonItem2.Visibility = GridHelper.BoolToIndex(bar_ricerche)
        Me.BarCheckItem2.Visibility = GridHelper.BoolToIndex(bar_colibretta)
        Me.BarCheckItem1.Visibility = GridHelper.BoolToIndex(bar_filtroricerca)
        Me.GridView1.OptionsSelection.MultiSelect = bar_search
        If bar_multi = True Then
            Me.GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            Me.GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    ''' <summary>
    ''' Pairs with RestoreFormBounds in Load, so the window reopens at its last size and position.
    ''' </summary>
    Private Sub sel_mag_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub

    ''' <summary>
    ''' Adds a non-null Boolean tick column, defaulting to False, as the second column of the
    ''' caller's table, then rebinds the grid to the table's default view. This must run before any
    ''' lookup of the "_Seleziona" column. It adds the column to the passed DataTable itself, so the
    ''' caller's table gains it too.
    ''' </summary>
    Private Sub AggiungiColonnaSeleziona()
        Dim column As New DataColumn("_Seleziona", Type.GetType("System.Boolean"))
        column.AllowDBNull = False
        column.DefaultValue = False
        datatab.Columns.Add(column)
        datatab.Columns("_Seleziona").SetOrdinal(1)
        GridControl1.DataSource = datatab.DefaultView
    End Sub

    ''' <summary>
    ''' Makes every grid column read-only; Load then re-enables editing on the tick column alone.
    ''' </summary>
    Private Sub sel_mag_ClosedPup()
        Dim i As Integer
        For i = 0 To GridView1.Columns.Count - 1
            GridView1.Columns(i).OptionsColumn.AllowEdit = False
        Next
    End Sub

    ''' <summary>
    ''' Order matters here. The tick column must exist before the row count is taken and before it
    ''' is looked up. The check-item handlers are called directly to apply their initial states.
    ''' Editing is disabled on all columns before being re-enabled on the tick column. Pre-ticking
    ''' comes last, when the grid is fully set up. Any error is shown in a message box, and the
    ''' Finally block still translates, centers and closes the wait form.
    ''' </summary>
    Private Sub sel_mag_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            FormLauncher.RestoreFormBounds(Me, 950, 750)
            AggiungiColonnaSeleziona()
            ' DataRowCount counts rows in the view, so this is the unfiltered total at open time.
            contatore_originale = GridView1.DataRowCount
            Me.GridView1.OptionsBehavior.Editable = True
            Me.GridView1.OptionsFind.HighlightFindResults = True
            BarCheckItem4.Checked = True
            BarCheckItem4_CheckedChanged(Nothing, Nothing)
            BarCheckItem8_CheckedChanged(Nothing, Nothing)
            BarCheckItem5.Checked = True
            BarCheckItem5_CheckedChanged(Nothing, Nothing)
            BarCheckItem1_CheckedChanged(Nothing, Nothing)
            BarCheckItem2_CheckedChanged(Nothing, Nothing)
            sel_mag_ClosedPup()
            GridView1.Columns("_Seleziona").OptionsColumn.AllowEdit = True
            GridView1.Columns("_Seleziona").Fixed = FixedStyle.Left
            GridView1.Columns("_Seleziona").AppearanceCell.BackColor = Color.LightPink
            GridView1.Columns("Id").Visible = False
            ' Passes the caller-supplied tipo_filtr value to the shared column-layout helper.
            GridHelper.FixColumns(GridControl1, GridView1, campo_descrizione)
            Selmagazzino()
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
            Me.CenterToScreen()
            SplashScreenManager.CloseForm(False)
        End Try


    End Sub

    ''' <summary>
    ''' Pre-ticks every row whose Id, as a string, appears in the editor's EditValue or the button's
    ''' Tag. Apostrophes are stripped first, so "'3','8'" becomes the entries "3" and "8". Editor
    ''' entries are trimmed, while Tag entries are not and must match exactly. Any error is
    ''' swallowed; Finally still ends the batch update and clears reloading.
    ''' </summary>
    Private Sub Selmagazzino()
        Try
            reloading = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim i As Integer
            Dim lista As List(Of String)
            Dim colonnaMgzs As DevExpress.XtraGrid.Columns.GridColumn = GridView1.Columns.ColumnByFieldName("Id")
            Dim colonnaSeleziona As DevExpress.XtraGrid.Columns.GridColumn = GridView1.Columns.ColumnByFieldName("_Seleziona")

            GridControl1.BeginUpdate()
            lista = New List(Of String)
            If filters IsNot Nothing Then
                lista.AddRange(Array.ConvertAll(filters.EditValue.ToString().Replace("'", String.Empty).Split(","c), Function(s) s.Trim()))
            End If
            If AggiornaTotale IsNot Nothing Then
                lista.AddRange(AggiornaTotale.Tag.ToString().Replace("'", String.Empty).Split(","c))
            End If

            ' Each SetRowCellValue raises the cell-change events, but reloading keeps them from
            ' recounting on every row.
            For i = 0 To GridView1.DataRowCount - 1
                If lista.Contains(CStr(GridView1.GetRowCellValue(i, colonnaMgzs))) Then
                    GridView1.SetRowCellValue(i, colonnaSeleziona, True)
                End If
            Next i

        Catch
        Finally
            GridControl1.EndUpdate()
            reloading = False
            ' The single recount after the batch; it must come after reloading is cleared, or it
            ' would exit without updating the caption.
            BarismarcataTutto_Changed(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try


    End Sub

    ''' <summary>
    ''' Turns the always-visible find panel on or off to match the check item; Load calls it with
    ''' Nothing arguments to apply the initial state.
    ''' </summary>
    Private Sub BarCheckItem4_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarCheckItem4.CheckedChanged
        If BarCheckItem4.Checked Then
            GridView1.OptionsFind.AllowFindPanel = True
            GridView1.OptionsFind.AlwaysVisible = True
            GridView1.ShowFindPanel()
        Else
            GridView1.OptionsFind.AllowFindPanel = False
            GridView1.OptionsFind.AlwaysVisible = False
            GridView1.HideFindPanel()
        End If
    End Sub


    Private Sub BarCheckItem8_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItem8.CheckedChanged
        GridView1.OptionsView.ShowGroupPanel = BarCheckItem8.Checked
    End Sub

    Private Sub BarCheckItem5_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItem5.CheckedChanged
        GridView1.OptionsView.ShowAutoFilterRow = BarCheckItem5.Checked
    End Sub

    Private Sub GridView1_CustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles GridView1.CustomDrawRowIndicator
        ' Only real data rows (handle 0 or higher) are numbered, shown from 1; group and special
        ' rows keep their default indicator.
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            'Set the current row index as a display text
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub

    Private Sub BarButtonItem1_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        GridHelper.SetCustomizationVisible(GridView1, True)
    End Sub

    Private Sub BarButtonItem2_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(GridView1)
    End Sub

    Private Sub BarButtonItem12_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem12.ItemClick
        GridHelper.SetColumnsVisibility(GridView1, False, False, False)
    End Sub

    Private Sub BarButtonItem3_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        GridHelper.SetColumnsVisibility(GridView1, True, False, False)
    End Sub

    ''' <summary>
    ''' Swaps the caption with the check state and switches between whole-row and cell selection,
    ''' which changes what GetSelectedRows returns to selezionevisibili.
    ''' </summary>
    Private Sub BarCheckItem1_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarCheckItem1.CheckedChanged
        If BarCheckItem1.Checked = True Then
            BarCheckItem1.Caption = TranslationModule.Translate("Selezione Singola")
            GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            BarCheckItem1.Caption = TranslationModule.Translate("Selezione Multipla")
            GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub BarCheckItem2_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarCheckItem2.CheckedChanged
        GridView1.OptionsSelection.MultiSelect = BarCheckItem2.Checked
    End Sub


    ''' <summary>
    ''' Rebinds the grid through DataAccess2 using the tabella field; errors are swallowed and the
    ''' wait form is always closed.
    ''' </summary>
    Private Sub BarButtonItem6_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DataAccess2.BindGridFromCode(GridControl1, tabella)
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    Private Sub BarCheckItem3_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarCheckItem3.CheckedChanged
        GridView1.OptionsView.ColumnAutoWidth = BarCheckItem3.Checked
    End Sub


    ''' <summary>
    ''' Opens the lookup for the focused row's Id; it does nothing when no data row is focused, such
    ''' as on a group row.
    ''' </summary>
    Private Sub GridView1_DoubleClick(sender As Object, e As EventArgs) Handles GridView1.DoubleClick
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If row Is Nothing Then Exit Sub
        FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(row("Id")), GridControl1, String.Empty, Nothing, False, Nothing, GridView1, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Confirms with every row still in the view, ticked or not. CloseEditor first commits a
    ''' pending cell edit. The form closes in Finally, even if writing back fails.
    ''' </summary>
    Private Sub BarButtonItem9_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem9.ItemClick
        Try
            GridView1.CloseEditor()

            If filters IsNot Nothing Then
                ' colleziono also sets BarStaticItem2 to the view's row count, which the next
                ' lines read.
                filters.EditValue = colleziono()
            End If
            If AggiornaTotale IsNot Nothing Then
                AggiornaTotale.Tag = colleziono()
                AggiornaTotale.Text = controllo & " (" & BarStaticItem2.Caption & ")"
                ' Example: 120 rows at load, filtered to 30, gives the text "controllo (30)" and
                ' TabIndex 1; with no filtering, the count stays 120 and TabIndex is 0.
                If contatore_originale = CDbl(BarStaticItem2.Caption) Then
                    AggiornaTotale.TabIndex = 0
                Else
                    AggiornaTotale.TabIndex = 1
                End If
            End If

        Catch
        Finally
            Me.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Joins the Id of every row in the view with commas and drops the trailing comma, so Ids 4, 7,
    ''' 9 give "4,7,9" and an empty view gives an empty string. It also replaces the tick-count
    ''' caption with the view's row count. It returns an empty string on any error.
    ''' </summary>
    Private Function colleziono() As String
        Try
            Dim stringa As String = String.Empty
            For i As Integer = 0 To GridView1.DataRowCount - 1
                stringa += GridView1.GetRowCellValue(i, "Id") & ","
            Next
            If stringa.Length > 0 Then
                stringa = stringa.Substring(0, stringa.Length - 1)
            End If
            BarStaticItem2.Caption = GridView1.DataRowCount.ToString
            Return stringa
        Catch
            Return String.Empty

        End Try

    End Function

    Private Sub BarButtonItem10_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem10.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter confirms the same way as BarButtonItem9; Escape closes without writing anything back.
    ''' </summary>
    Private Sub sel_mag_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            BarButtonItem9_ItemClick(Nothing, Nothing)
        ElseIf e.KeyChar = ChrW(Keys.Escape) Then
            Me.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        BarButtonItem9_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Recounts ticked rows into found and BarStaticItem2. With what = -1, it reads every tick
    ''' cell. Otherwise, row what is counted from val, because during CellValueChanging that cell
    ''' still holds its old value. Example: rows 0 and 2 are ticked and the user is ticking row 3,
    ''' so the count is 1 + 1 + 1 = 3. The caption is written in Finally, so a partial count is
    ''' still shown if reading fails.
    ''' </summary>
    Private Sub BarismarcataTutto_Changed(ByVal what As Integer, ByVal val As Boolean)
        Try
            If reloading = True Then Exit Sub
            Try
                Dim i As Integer
                Dim colonnaSeleziona As DevExpress.XtraGrid.Columns.GridColumn = GridView1.Columns.ColumnByFieldName("_Seleziona")
                found = 0
                For i = 0 To GridView1.DataRowCount - 1
                    If what = -1 Then
                        If GridView1.GetRowCellValue(i, colonnaSeleziona) = True Then
                            found += 1
                        End If

                    Else
                        If i = what Then
                            If val Then found += 1
                        Else
                            If GridView1.GetRowCellValue(i, colonnaSeleziona) = True Then
                                found += 1
                            End If
                        End If
                    End If

                Next
            Catch
            Finally
                BarStaticItem2.Caption = found.ToString
            End Try
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Counts with the incoming value, so the caption updates as soon as a tick is clicked, before
    ''' the cell commits.
    ''' </summary>
    Private Sub GridView1_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanging
        If e.Column.FieldName = "_Seleziona" Then
            BarismarcataTutto_Changed(e.RowHandle, CBool(e.Value))
        End If
    End Sub

    ''' <summary>
    ''' Recounts from the committed cells once the change is stored.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        If e.Column.FieldName = "_Seleziona" Then
            BarismarcataTutto_Changed(-1, False)

        End If
    End Sub

    ''' <summary>
    ''' Sets the tick on every row in the view, so rows hidden by a filter are left as they are.
    ''' Batched under reloading and BeginUpdate, with one recount at the end.
    ''' </summary>
    Private Sub selezione(ByVal val As Boolean)
        Try
            reloading = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim colonnaSeleziona As DevExpress.XtraGrid.Columns.GridColumn = GridView1.Columns.ColumnByFieldName("_Seleziona")
            GridControl1.BeginUpdate()
            For i As Integer = 0 To GridView1.DataRowCount - 1
                GridView1.SetRowCellValue(i, colonnaSeleziona, val)
            Next
        Catch
        Finally
            GridControl1.EndUpdate()
            reloading = False
            BarismarcataTutto_Changed(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem4.Click
        selezione(True)
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem5.Click
        selezione(False)
    End Sub

    ''' <summary>
    ''' Sets the tick only on the grid's selected rows, as returned by GetSelectedRows; ticked rows
    ''' and selected rows are separate things.
    ''' </summary>
    Private Sub selezionevisibili(ByVal val As Boolean)
        Try
            reloading = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim colonnaSeleziona As DevExpress.XtraGrid.Columns.GridColumn = GridView1.Columns.ColumnByFieldName("_Seleziona")
            GridControl1.BeginUpdate()
            Dim listarows As Integer() = GridView1.GetSelectedRows()
            For Each riga As Integer In listarows
                GridView1.SetRowCellValue(riga, colonnaSeleziona, val)
            Next
        Catch
        Finally
            GridControl1.EndUpdate()
            reloading = False
            BarismarcataTutto_Changed(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ToolStripMenuItem7_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem7.Click
        selezionevisibili(True)
    End Sub
    Private Sub ToolStripMenuItem8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem8.Click
        selezionevisibili(False)
    End Sub
    ''' <summary>
    ''' Like colleziono, but joins only the Ids of ticked rows and leaves the count caption as last
    ''' recounted.
    ''' </summary>
    Private Function colleziono_true() As String
        Try
            Dim stringa As String = String.Empty
            Dim colonnaSeleziona As DevExpress.XtraGrid.Columns.GridColumn = GridView1.Columns.ColumnByFieldName("_Seleziona")
            For i As Integer = 0 To GridView1.DataRowCount - 1
                If GridView1.GetRowCellValue(i, colonnaSeleziona) = True Then
                    stringa += GridView1.GetRowCellValue(i, "Id") & ","
                End If

            Next
            If stringa.Length > 0 Then
                stringa = stringa.Substring(0, stringa.Length - 1)
            End If
            Return stringa
        Catch
            Return String.Empty

        End Try

    End Function
    ''' <summary>
    ''' Confirms with only the ticked rows. Unlike BarButtonItem9, the form closes only if writing
    ''' back succeeds, because Close sits inside the Try.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem3.Click
        Try
            GridView1.CloseEditor()

            If filters IsNot Nothing Then
                filters.EditValue = colleziono_true()
            End If
            If AggiornaTotale IsNot Nothing Then
                AggiornaTotale.Tag = colleziono_true()
                AggiornaTotale.Text = controllo & " (" & BarStaticItem2.Caption & ")"
                ' Here the caption holds the ticked count, so TabIndex is 0 only when the number
                ' ticked equals the row count at load.
                If contatore_originale = CDbl(BarStaticItem2.Caption) Then
                    AggiornaTotale.TabIndex = 0
                Else
                    AggiornaTotale.TabIndex = 1
                End If
            End If
            Me.Close()

        Catch
        End Try
    End Sub

    Private Sub BarButtonItem5_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        ToolStripMenuItem3_Click(Nothing, Nothing)
    End Sub

    Private Sub BarButtonItem22_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem22.ItemClick
        selezione(True)
    End Sub

    Private Sub BarButtonItem23_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem23.ItemClick
        selezione(False)
    End Sub

    Private Sub BarButtonItem24_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem24.ItemClick
        selezionevisibili(True)
    End Sub

    Private Sub BarButtonItem25_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem25.ItemClick
        selezionevisibili(False)
    End Sub

    ''' <summary>
    ''' Context-menu entry that opens the lookup for the focused row, the same as a double-click.
    ''' </summary>
    Private Sub ToolStripMenuItem10_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem10.Click
        GridView1_DoubleClick(Nothing, Nothing)
    End Sub

End Class
