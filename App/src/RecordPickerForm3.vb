' Shows a database table in a grid with an added check column so the user can tick records, then
' writes the ticked key values back into whichever caller controls were passed in. The constructor
' stores the table name and up to three target controls and sets which menu items are visible.
' Load fills the grid through RefreshGrid, configures the columns, and then MakeSelezione
' pre-ticks rows whose keys the targets already hold. Every tick change flows through
' CountSelected, which keeps RowCountItem's caption equal to the number of ticked rows; bulk
' operations set _clickSelected to silence it and recount once at the end. Accept and Apply read
' the ticked keys and that caption to update the text edit, search lookup or button, then close
' the form.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordPickerForm3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Maps numeric cell values onto a check box: -1 is checked, 0 unchecked and 1 grayed. Because
    ''' CInt(True) is -1 in VB, a column that stores True as an integer shows as ticked. Load
    ''' attaches this editor to a single column.
    ''' </summary>
    Dim repositoryCheck As New RepositoryItemCheckEdit() With {
            .ValueChecked = -1,
            .ValueUnchecked = 0,
            .ValueGrayed = 1
        }
    ''' <summary>
    ''' Multi-line editor with a vertical scroll bar; Load attaches it to one text column so long
    ''' values can be read inside the cell.
    ''' </summary>
    Dim repositoryMemo As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit() With {
            .ScrollBars = ScrollBars.Vertical
        }

    Dim _table As String
    Dim _column As String
    Dim _test As String

    ''' <summary>
    ''' Target controls that receive the result. Any of them may be Nothing, and each one that is
    ''' set is written on Accept/Apply and read by MakeSelezione to pre-tick rows.
    ''' </summary>
    Dim _afterCloseTextEDit As CheckedComboBoxEdit
    Dim _afterCloseSimpleButton As SimpleButton = Nothing
    ''' <summary>
    ''' Last computed number of ticked rows; CountSelected copies it into RowCountItem's caption,
    ''' which the accept code later compares and prints.
    ''' </summary>
    Dim _foundList As Integer
    ''' <summary>
    ''' While True, CountSelected returns at once, so loops that set many cells do not recount after
    ''' every cell; each such loop resets it and recounts in its Finally block.
    ''' </summary>
    Dim _clickSelected As Boolean = False
    ''' <summary>
    ''' Prefix for the target button's text, taken from the _refreshModeT argument and not from
    ''' _refreshMode.
    ''' </summary>
    Dim _refreshMode As String = String.Empty
    Dim _afterCloseSearchLookUpEdit As SearchLookUpEdit

    Sub New(_table As String,
            Optional _width As Integer = 1024,
            Optional _heigth As Integer = 728,
            Optional _selectList As String = "",
            Optional ___afterCloseTextEDit As CheckedComboBoxEdit = Nothing,
            Optional _refreshMode As String = "",
            Optional _wZoom As Boolean = True,
            Optional _wRisultato As Boolean = True,
            Optional _wPulsantiManager As Boolean = True,
            Optional _wMemo As Boolean = True,
            Optional _wSelezionaAggiungi As Boolean = True,
            Optional _wBloccaAggiungi As Boolean = True,
            Optional _wClick As Boolean = True,
            Optional _wModifica As Boolean = True,
            Optional _wMultiCheck As Boolean = True,
            Optional _afterCloseSimpleButton As SimpleButton = Nothing,
            Optional _refreshModeT As String = "",
            Optional _afterCloseSearchLookUpEdit As SearchLookUpEdit = Nothing
           )

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If _table = String.Empty Then
            ' An empty table argument falls back to a fixed table name, so _table is never empty
            ' after construction.
            Me._table = CallerVerifier.GetString2(-1144259842)
        Else
            Me._table = _table
        End If
        Me._column = _selectList
        Me._test = _refreshMode

        Me._afterCloseTextEDit = ___afterCloseTextEDit
        Me._afterCloseSimpleButton = _afterCloseSimpleButton
        Me._refreshMode = _refreshModeT
        Me._afterCloseSearchLookUpEdit = _afterCloseSearchLookUpEdit

        'parametri

        Me.ViewMenu.Visibility = GridHelper.BoolToIndex(_wZoom)
        ' Each flag shows or hides one bar item through GridHelper.BoolToIndex; the flag order in
        ' the signature decides which item each argument controls.
        Me.FindPanelItem.Visibility = GridHelper.BoolToIndex(_wRisultato)
        Me.GroupPanelItem.Visibility = GridHelper.BoolToIndex(_wPulsantiManager)
        Me.AutoFilterItem.Visibility = GridHelper.BoolToIndex(_wMemo)
        Me.FilterEditorItem.Visibility = GridHelper.BoolToIndex(_wSelezionaAggiungi)
        Me.MultiSelectItem.Visibility = GridHelper.BoolToIndex(_wBloccaAggiungi)
        Me.MultiSelectModeItem.Visibility = GridHelper.BoolToIndex(_wClick)
        ' _wModifica turns multi-select on and also sets the menu check, so the later
        ' MultiSelectItem_CheckedChanged call in Load keeps the same value.
        Me.RecordsView.OptionsSelection.MultiSelect = _wModifica
        Me.MultiSelectItem.Checked = _wModifica
        Me.MultiSelectModeItem.Checked = _wMultiCheck
        ' True selects whole rows and False selects single cells; Load re-applies this through
        ' MultiSelectModeItem_CheckedChanged, which also sets the matching caption.
        If _wMultiCheck Then
            Me.RecordsView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            Me.RecordsView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub RecordPickerForm3_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Stores the window position and size so the RestoreFormBounds call in Load can reuse them
        ' the next time the form opens.
        FormLauncher.SaveFormBounds(Me)
    End Sub

    Private Sub RefreshGrid()
        ' Each call builds a new DataTable, so any ticks made earlier are lost when the grid is
        ' refilled.
        Dim gD = DataAccess2.FillDataTable(Me._table, CallerVerifier.GetString2(-1144099859))
        ' Extra tick column that is never null and starts False for every row; MakeSelezione,
        ' CountSelected, SelectedAll and HowManyChecked all locate it by this same name.
        Dim gcBool As New DataColumn(CallerVerifier.GetString2(-1144258481), Type.GetType(CallerVerifier.GetString2(-1144185892))) With {
            .AllowDBNull = False,
            .DefaultValue = False
        }
        gD.Columns.Add(gcBool)
        ' Moves the tick column to position 1, the second column, right after the first column of
        ' the table.
        gD.Columns(CallerVerifier.GetString2(-1144258481)).SetOrdinal(1)
        Me.RecordsGrid.DataSource = gD.DefaultView
    End Sub

    Private Sub DisableEdit()
        ' Locks every column; Load then unlocks only the tick column, so the user can change ticks
        ' and nothing else.
        For i = 0 To (RecordsView.Columns.Count - 1)
            RecordsView.Columns(i).OptionsColumn.AllowEdit = False
        Next
    End Sub

    Private Sub RecordPickerForm3_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' Passes 950 and 750 to RestoreFormBounds.
            FormLauncher.RestoreFormBounds(Me, 950, 750)
            RefreshGrid()
            Me.RecordsView.OptionsBehavior.Editable = True
            Me.RecordsView.OptionsFind.HighlightFindResults = True

            'parametri
            Me.FindPanelItem.Checked = True
            ' The handlers are called directly with Nothing so the grid options match the menu
            ' checks set just above; they only read the menu items, so the missing sender and args
            ' do no harm.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            GroupPanelItem_CheckedChanged(Nothing, Nothing)
            Me.AutoFilterItem.Checked = True
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            MultiSelectModeItem_CheckedChanged(Nothing, Nothing)
            MultiSelectItem_CheckedChanged(Nothing, Nothing)

            ' Must run after RefreshGrid has created the columns, and before the tick column is
            ' unlocked again on the next line.
            DisableEdit()
            Me.RecordsView.Columns(CallerVerifier.GetString2(-1144258481)).OptionsColumn.AllowEdit = True
            Me.RecordsView.Columns(CallerVerifier.GetString2(-1144258481)).Fixed = FixedStyle.Left
            Me.RecordsView.Columns(CallerVerifier.GetString2(-1144258481)).AppearanceCell.BackColor = Color.LightPink

            ' The key column stays hidden but is still read by MakeSelezione, SelectedAll,
            ' HowManyChecked and the double-click handler.
            Me.RecordsView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False

            ' The editor is registered with the grid before it is assigned to the column.
            Me.RecordsGrid.RepositoryItems.Add(repositoryCheck)
            Me.RecordsView.Columns(CallerVerifier.GetString2(-1144259238)).ColumnEdit = repositoryCheck

            Me.RecordsGrid.RepositoryItems.Add(repositoryMemo)
            Me.RecordsView.Columns(CallerVerifier.GetString2(-1144211503)).ColumnEdit = repositoryMemo

            Me.RecordsView.Columns(CallerVerifier.GetString2(-1144102885)).AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far

            Me.RecordsView.Columns(CallerVerifier.GetString2(-1144258481)).Width = 50
            Me.RecordsView.Columns(CallerVerifier.GetString2(-1144368536)).Width = 85
            Me.RecordsView.Columns(CallerVerifier.GetString2(-1144046671)).Width = 180
            Me.RecordsView.Columns(CallerVerifier.GetString2(-1144099841)).Width = 200

            Me.RecordsView.Columns(CallerVerifier.GetString2(-1144099425)).Width = 80
            Me.RecordsView.Columns(CallerVerifier.GetString2(-1144099448)).Width = 47
            Me.RecordsView.Columns(CallerVerifier.GetString2(-1144102885)).Width = 53
            Me.RecordsView.Columns(CallerVerifier.GetString2(-1144099913)).Width = 90

            Me.RecordsView.Columns(CallerVerifier.GetString2(-1144099950)).Width = 90
            Me.RecordsView.Columns(CallerVerifier.GetString2(-1144099987)).Width = 90
            Me.RecordsView.Columns(CallerVerifier.GetString2(-1144259238)).Width = 50
            Me.RecordsView.Columns(CallerVerifier.GetString2(-1144259293)).Width = 60
            Me.RecordsView.Columns(CallerVerifier.GetString2(-1144213696)).Width = 100
            Me.RecordsView.Columns(CallerVerifier.GetString2(-1144211503)).Width = 160

            GridHelper.FormatNumericColumnDecimals(Me.RecordsView, CallerVerifier.GetString2(-1144099913), FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(Me.RecordsView, CallerVerifier.GetString2(-1144099950), FormLauncher.ColorSchemeIndex)
            GridHelper.FormatNumericColumnDecimals(Me.RecordsView, CallerVerifier.GetString2(-1144099987), FormLauncher.ColorSchemeIndex)

            ' FixColumns receives a fixed value set here, so the _test value stored by the
            ' constructor is replaced before it is used.
            Me._test = CallerVerifier.GetString2(-1144259870)
            GridHelper.FixColumns(Me.RecordsGrid, Me.RecordsView, Me._test)
            ' Runs last, once the grid is bound and configured, so the pre-ticking sees every data
            ' row.
            MakeSelezione()
        Catch ex As System.Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
            Me.CenterToScreen()
            ' CloseForm is also reached after the Catch has already closed the wait form, so on
            ' error it runs twice.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub MakeSelezione()

        Try
            ' Suppresses CountSelected while SetRowCellValue fires cell-change events for each
            ' row; the Finally block recounts once.
            _clickSelected = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim g_telai = Me.RecordsView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144101327))
            Dim g_selezionato = Me.RecordsView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))
            RecordsGrid.BeginUpdate()

            Dim gC_Valori As New List(Of String)
            ' The target's current value is a comma list of keys. After a fixed substring is
            ' removed, a value such as 3,7 splits into "3" and "7", and rows whose key text equals
            ' either one get ticked. A Nothing EditValue or Tag raises an exception, which is
            ' swallowed, so nothing is pre-ticked.
            If Not _afterCloseTextEDit Is Nothing Then gC_Valori.AddRange(_afterCloseTextEDit.EditValue.ToString().Replace(CallerVerifier.GetString2(-1144118488), String.Empty).Split(","c))
            If Not _afterCloseSimpleButton Is Nothing Then gC_Valori.AddRange(_afterCloseSimpleButton.Tag.ToString().Replace(CallerVerifier.GetString2(-1144118488), String.Empty).Split(","c))

            ' Row handles 0 to DataRowCount-1 cover the data rows the view currently holds; rows
            ' whose key is not in the list keep their existing tick.
            For i As Integer = 0 To Me.RecordsView.DataRowCount - 1
                If gC_Valori.Contains(CStr(Me.RecordsView.GetRowCellValue(i, g_telai))) Then
                    Me.RecordsView.SetRowCellValue(i, g_selezionato, True)
                End If
            Next

        Catch ex As System.Exception
        Finally
            RecordsGrid.EndUpdate()
            _clickSelected = False
            CountSelected(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If Me.FindPanelItem.Checked Then
            RecordsView.OptionsFind.AllowFindPanel = True
            RecordsView.OptionsFind.AlwaysVisible = True
            RecordsView.ShowFindPanel()
        Else
            RecordsView.OptionsFind.AllowFindPanel = False
            RecordsView.OptionsFind.AlwaysVisible = False
            RecordsView.HideFindPanel()
        End If
    End Sub

    Private Sub GroupPanelItem_CheckedChanged(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        Me.RecordsView.OptionsView.ShowGroupPanel = Me.GroupPanelItem.Checked
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        Me.RecordsView.OptionsView.ShowAutoFilterRow = Me.AutoFilterItem.Checked
    End Sub

    Private Sub RecordsView_CustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles RecordsView.CustomDrawRowIndicator
        Dim view As GridView = CType(sender, GridView)
        ' Numbers the row indicator from 1, so handle 0 shows "1". Negative handles, such as group
        ' rows, keep their default text.
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then e.Info.DisplayText = (e.RowHandle + 1).ToString()
    End Sub

    Private Sub ShowSelectionItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ShowSelectionItem.ItemClick
        GridHelper.SetCustomizationVisible(Me.RecordsView, True)
    End Sub

    Private Sub FilterEditorItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles FilterEditorItem.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(Me.RecordsView)
    End Sub

    Private Sub CollapseAllItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CollapseAllItem.ItemClick
        ' CollapseAllItem and ExpandAllItem differ only in the first flag passed to
        ' SetColumnsVisibility.
        GridHelper.SetColumnsVisibility(Me.RecordsView, False, False, False)
    End Sub

    Private Sub ExpandAllItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ExpandAllItem.ItemClick
        GridHelper.SetColumnsVisibility(Me.RecordsView, True, False, False)
    End Sub

    Private Sub MultiSelectModeItem_CheckedChanged(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        If Me.MultiSelectModeItem.Checked Then
            Me.MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144292194))
            Me.RecordsView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            Me.MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144307604))
            Me.RecordsView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub MultiSelectItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        Me.RecordsView.OptionsSelection.MultiSelect = Me.MultiSelectItem.Checked
    End Sub

    Private Sub ExportItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExportItem.ItemClick

        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Hands the grid and the table name to DataAccess2.BindGridFromCode, with the wait
            ' form shown while it runs.
            DataAccess2.BindGridFromCode(Me.RecordsGrid, Me._table)
        Catch ex As System.Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    Private Sub AutoColumnWidthItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoColumnWidthItem.CheckedChanged
        Me.RecordsView.OptionsView.ColumnAutoWidth = Me.AutoColumnWidthItem.Checked
    End Sub

    Private Sub RecordsView_DoubleClick(sender As Object, e As EventArgs) Handles RecordsView.DoubleClick

        Try
            If Not _afterCloseSearchLookUpEdit Is Nothing Then
                ' With a search lookup target, a double click takes the key of the focused row
                ' directly and closes, whatever rows are ticked. Without one, the double click
                ' acts like Accept. Any exception is swallowed.
                _afterCloseSearchLookUpEdit.EditValue = Me.RecordsView.GetRowCellValue(Me.RecordsView.FocusedRowHandle, CallerVerifier.GetString2(-1144101327))
                Me.Close()
            Else
                AcceptItem_ItemClick(Nothing, Nothing)
            End If
        Catch ex As Exception

        End Try
    End Sub

#Region "Tools manager"


    ''' <summary>
    ''' Returns the key of the first ticked row converted to Integer, not a count. It returns 0 when
    ''' no row is ticked or when any step fails, for example a key that cannot be converted.
    ''' </summary>
    Private Function HowManyChecked() As Integer
        Try
            Dim g_selezionato = Me.RecordsView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))
            For i As Integer = 0 To Me.RecordsView.DataRowCount - 1
                If Me.RecordsView.GetRowCellValue(i, g_selezionato) = True Then
                    Return CInt(Me.RecordsView.GetRowCellValue(i, CallerVerifier.GetString2(-1144101327)))
                End If
            Next
            Return 0

        Catch ex As Exception
            Return 0
        End Try

    End Function

    Private Sub AcceptItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AcceptItem.ItemClick
        Try
            ' Commits a tick still open in the cell editor, so the reads below see the latest
            ' value.
            Me.RecordsView.CloseEditor()
            If Not _afterCloseTextEDit Is Nothing Then
                ' AddCommasToSelezione also recounts, so the caption compared on the next lines
                ' matches the ticks just read.
                _afterCloseTextEDit.EditValue = AddCommasToSelezione()
            End If
            If Not _afterCloseSearchLookUpEdit Is Nothing Then
                ' The search lookup is written only when the count caption equals one fixed
                ' string; otherwise a warning is shown and the form still closes.
                If Me.RowCountItem.Caption = CallerVerifier.GetString2(-1144101506) Then
                    _afterCloseSearchLookUpEdit.EditValue = HowManyChecked()
                Else
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144265671)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
            If Not _afterCloseSimpleButton Is Nothing Then
                _afterCloseSimpleButton.Tag = AddCommasToSelezione()
                ' Button text is the _refreshMode prefix, a fixed string, the ticked count and
                ' another fixed string.
                _afterCloseSimpleButton.Text = _refreshMode & CallerVerifier.GetString2(-1144066716) & Me.RowCountItem.Caption & CallerVerifier.GetString2(-1144100262)
                ' The Integer row count is compared with the caption text through VB conversion.
                ' TabIndex becomes 0 when every row is ticked and 1 otherwise; for example, 5 rows
                ' with 5 ticked gives 0, and 5 rows with 3 ticked gives 1.
                If Me.RecordsView.DataRowCount = Me.RowCountItem.Caption Then
                    _afterCloseSimpleButton.TabIndex = 0
                Else
                    _afterCloseSimpleButton.TabIndex = 1
                End If
            End If
        Catch ex As Exception
        Finally
            ' The form closes even when updating a target throws, and the error is dropped.
            Me.Close()
        End Try

    End Sub

    Private Function AddCommasToSelezione() As String
        Try

            ' Reads the keys first and then refreshes RowCountItem, so callers that check the
            ' caption afterwards get the current count; any failure yields an empty string.
            Dim _text = SelectedAll()
            CountSelected(-1, False)
            Return _text
        Catch ex As Exception
            Return String.Empty
        End Try

    End Function

    Private Sub CloseItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CloseItem.ItemClick
        Me.Close()
    End Sub

    Private Sub KeyPressEvent(sender As Object, e As KeyPressEventArgs)
        ' Enter (13) accepts like the Accept button, and Esc (27) closes without writing any
        ' target.
        If e.KeyChar = (ChrW(13)) Then
            AcceptItem_ItemClick(Nothing, Nothing)
        ElseIf e.KeyChar = (ChrW(27)) Then
            Me.Close()
        End If
    End Sub

    Private Sub AcceptMenuItem_Click(sender As Object, e As EventArgs) Handles AcceptMenuItem.Click
        AcceptItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub CloseMenuItem_Click(sender As Object, e As EventArgs) Handles CloseMenuItem.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' With multiselect = -1, it counts every ticked row from the grid. Otherwise row multiselect
    ''' counts as isChecked, because CellValueChanging runs before the new value is stored. For
    ''' example, with rows 0 and 2 ticked and the user ticking row 4, the call (4, True) gives 3.
    ''' </summary>
    Private Sub CountSelected(multiselect As Integer, isChecked As Boolean)
        Try
            ' Bulk operations set _clickSelected and then call this method again after clearing
            ' the flag.
            If _clickSelected Then Return
            Try
                Dim g_selezionato = Me.RecordsView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))
                _foundList = 0
                Dim intRow = Me.RecordsView.DataRowCount - 1
                For i As Integer = 0 To intRow
                    If multiselect = -1 Then
                        If Me.RecordsView.GetRowCellValue(i, g_selezionato) = True Then _foundList += 1

                    ElseIf i = multiselect Then
                        If isChecked Then _foundList += 1

                    Else
                        If Me.RecordsView.GetRowCellValue(i, g_selezionato) = True Then _foundList += 1

                    End If
                Next
            Catch ex As Exception
            Finally
                ' The caption is written even if the loop fails, showing whatever count was
                ' reached by then.
                Me.RowCountItem.Caption = _foundList.ToString
            End Try

        Catch
        End Try
    End Sub

    Private Sub RecordsView_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles RecordsView.CellValueChanging

        If e.Column.FieldName = CallerVerifier.GetString2(-1144258481) Then
            ' Gives immediate feedback from the pending value; the CellValueChanged handler below
            ' recounts from stored values once the edit is committed.
            CountSelected(e.RowHandle, CBool(e.Value))

        End If
    End Sub

    Private Sub RecordsView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles RecordsView.CellValueChanged
        If e.Column.FieldName = CallerVerifier.GetString2(-1144258481) Then
            CountSelected(-1, False)
        End If
    End Sub


    ''' <summary>
    ''' Sets the tick of every data row to the given value, so True ticks all rows and False clears
    ''' them; counting is suppressed until the single recount in Finally.
    ''' </summary>
    Private Sub SelectAll(oneTwo As Boolean)
        Try
            _clickSelected = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim g_selezionato = Me.RecordsView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))
            RecordsGrid.BeginUpdate()
            For i As Integer = 0 To Me.RecordsView.DataRowCount - 1
                Me.RecordsView.SetRowCellValue(i, g_selezionato, oneTwo)
            Next
        Catch ex As System.Exception
        Finally
            RecordsGrid.EndUpdate()
            _clickSelected = False
            CountSelected(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub SelectAllMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SelectAllMenuItem.Click
        SelectAll(True)
    End Sub

    Private Sub ClearAllMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearAllMenuItem.Click
        SelectAll(False)
    End Sub

    ''' <summary>
    ''' Applies the value only to rows the grid currently has selected, as returned by
    ''' GetSelectedRows, not to every row; other rows keep their ticks.
    ''' </summary>
    Private Sub InvertAll(oneTwo As Boolean)
        Try
            _clickSelected = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim g_selezionato = Me.RecordsView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))
            RecordsGrid.BeginUpdate()
            Dim selezionate As Integer()
            selezionate = Me.RecordsView.GetSelectedRows()
            For Each curSel As Integer In selezionate
                Me.RecordsView.SetRowCellValue(curSel, g_selezionato, oneTwo)
            Next
        Catch ex As System.Exception
        Finally
            RecordsGrid.EndUpdate()
            _clickSelected = False
            CountSelected(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub CheckSelectedMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CheckSelectedMenuItem.Click
        InvertAll(True)
    End Sub


    Private Sub UncheckSelectedMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UncheckSelectedMenuItem.Click
        InvertAll(False)
    End Sub

    ''' <summary>
    ''' Joins the keys of ticked rows in grid order, each followed by a fixed separator, and then
    ''' drops the last character to remove the trailing separator. No ticked rows give an empty
    ''' string, and an exception also returns empty.
    ''' </summary>
    Private Function SelectedAll() As String
        Try
            Dim _text = String.Empty
            Dim g_selezionato = Me.RecordsView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))
            For i As Integer = 0 To Me.RecordsView.DataRowCount - 1
                If Me.RecordsView.GetRowCellValue(i, g_selezionato) = True Then
                    _text += Me.RecordsView.GetRowCellValue(i, CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144066343)
                End If
            Next
            If _text.Length > 0 Then _text = _text.Substring(0, _text.Length - 1)
            Return _text
        Catch ex As Exception
            Return String.Empty
        End Try

    End Function

    ''' <summary>
    ''' Does the same as Accept but without a Try block and without recounting, so the caption it
    ''' compares relies on the count already kept up to date by the cell-change handlers.
    ''' </summary>
    Private Sub ApplySelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ApplySelectionMenuItem.Click
        Me.RecordsView.CloseEditor()
        If Not _afterCloseTextEDit Is Nothing Then
            _afterCloseTextEDit.EditValue = SelectedAll()
        End If
        If Not _afterCloseSearchLookUpEdit Is Nothing Then
            If Me.RowCountItem.Caption = CallerVerifier.GetString2(-1144101506) Then
                _afterCloseSearchLookUpEdit.EditValue = HowManyChecked()
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144265671)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
        If Not _afterCloseSimpleButton Is Nothing Then
            _afterCloseSimpleButton.Tag = SelectedAll()
            _afterCloseSimpleButton.Text = _refreshMode & CallerVerifier.GetString2(-1144066716) & Me.RowCountItem.Caption & CallerVerifier.GetString2(-1144100262)
            ' Same rule as in Accept: TabIndex 0 when the row count equals the ticked count, 1
            ' otherwise.
            If Me.RecordsView.DataRowCount = Me.RowCountItem.Caption Then
                _afterCloseSimpleButton.TabIndex = 0
            Else
                _afterCloseSimpleButton.TabIndex = 1
            End If
        End If

        Me.Close()
    End Sub

    Private Sub ApplyItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ApplyItem.ItemClick
        ApplySelectionMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub SelectAllItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SelectAllItem.ItemClick
        SelectAll(True)
    End Sub

    Private Sub ClearAllItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ClearAllItem.ItemClick
        SelectAll(False)
    End Sub

    Private Sub CheckSelectedItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CheckSelectedItem.ItemClick
        InvertAll(True)
    End Sub

    Private Sub UncheckSelectedItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles UncheckSelectedItem.ItemClick
        InvertAll(False)
    End Sub

    Private Sub PickRowMenuItem_Click(sender As Object, e As EventArgs) Handles PickRowMenuItem.Click
        ' The context-menu pick reuses the double-click logic on the focused row.
        RecordsView_DoubleClick(Nothing, Nothing)
    End Sub

#End Region

End Class
