' Shows the rows of a SQL query in a DevExpress grid with an extra editable "Check" column, and
' lets the user tick rows and send their IDs back to the control that opened the dialog. The
' constructor stores the query and the caller's controls (BarCount, SdCombo, LookUpEdit_S) and
' sets up the bar items. Load then builds the grid, applies the view options, locks every column
' except Check, and pre-ticks the rows whose IDs the caller already holds. MenuRow_Refresh keeps
' the ticked-row count in cmbCount and in MenuRow's caption, and the bulk routines pause it
' through the Changed flag. SELECT_UP or SELECT_UP2 write the result back to whichever caller
' controls are set, then close the form.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class GridSelectionForm

    ''' <summary>
    ''' Memo editor attached to the 備考 column in Load, so long text wraps and scrolls vertically
    ''' inside the cell.
    ''' </summary>
    Private RepositoryItemMemoEdit1 As New RepositoryItemMemoEdit With {.ScrollBars = ScrollBars.Vertical}
    Private SQL_S As String
    Private MyTitle As String
    Private MyMainTitle As String
    ''' <summary>
    ''' Caller's checked combo: its EditValue seeds the initial ticks in ActiveCheck, and it
    ''' receives the comma-joined ID list on confirm.
    ''' </summary>
    Private BarCount As CheckedComboBoxEdit
    ''' <summary>
    ''' Caller's button: its Tag plays the same seed-and-result role as BarCount, and its Text and
    ''' TabIndex are also rewritten on confirm.
    ''' </summary>
    Private SdCombo As SimpleButton = Nothing
    ''' <summary>
    ''' Ticked-row count kept by MenuRow_Refresh; a LookUpEdit_S caller only gets a value when this
    ''' is above zero.
    ''' </summary>
    Private cmbCount As Integer
    ''' <summary>
    ''' While True, MenuRow_Refresh returns at once, so bulk SetRowCellValue loops do not recount on
    ''' every cell they change.
    ''' </summary>
    Private Changed As Boolean = False
    ''' <summary>
    ''' Text placed before the count in SdCombo.Text.
    ''' </summary>
    Private SELECT_ID_S As String = String.Empty
    ''' <summary>
    ''' Caller's lookup editor; when set, a double-click or confirm writes a single ID into it
    ''' instead of a list.
    ''' </summary>
    Private LookUpEdit_S As SearchLookUpEdit

    Sub New(ByVal sql As String, Optional ByVal Kuro As Integer = 1024, Optional ByVal Aka As Integer = 728,
            Optional bbs As String = "", Optional ByVal reg As DevExpress.XtraEditors.CheckedComboBoxEdit = Nothing,
            Optional ByVal MainTitle As String = "", Optional ByVal bar1 As Boolean = True,
                              Optional ByVal bar2 As Boolean = True, Optional ByVal bar3 As Boolean = True, Optional bar4 As Boolean = True,
                              Optional bar5 As Boolean = True, Optional bar6 As Boolean = True, Optional bar7 As Boolean = True,
            Optional ByVal multiselect As Boolean = True, Optional MultiRowSelect As Boolean = True,
            Optional ByVal NCB As DevExpress.XtraEditors.SimpleButton = Nothing,
            Optional SELECT_ID As String = "", Optional lookup As DevExpress.XtraEditors.SearchLookUpEdit = Nothing)

        InitializeComponent()

        ' An empty query string falls back to the full kanri_jyouhou table.
        If sql = String.Empty Then
            SQL_S = "SELECT * FROM kanri_jyouhou"
        Else
            SQL_S = sql
        End If
        MyTitle = bbs
        MyMainTitle = MainTitle
        BarCount = reg

        SdCombo = NCB
        SELECT_ID_S = SELECT_ID
        LookUpEdit_S = lookup

        ' Each bar argument controls whether one menu item is visible; the helper turns the
        ' Boolean into the item's visibility value.
        SubItemView.Visibility = GridHelper.BoolToIndex(bar1)
        MenuText.Visibility = GridHelper.BoolToIndex(bar2)
        MenuGroupPanel.Visibility = GridHelper.BoolToIndex(bar3)
        MenuPic.Visibility = GridHelper.BoolToIndex(bar4)
        MenuFilterEditor.Visibility = GridHelper.BoolToIndex(bar5)
        MenuSubtotal.Visibility = GridHelper.BoolToIndex(bar6)
        ItemCheckAll.Visibility = GridHelper.BoolToIndex(bar7)

        GridView1.OptionsSelection.MultiSelect = multiselect
        ' The menu check states mirror the arguments so that calling their handlers in Load
        ' applies the same settings again.
        MenuSubtotal.Checked = multiselect
        ItemCheckAll.Checked = MultiRowSelect

        If MultiRowSelect Then
            GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If

    End Sub
    ''' <summary>
    ''' Saves the window position and size when the form closes; Load restores them with 950×750 as
    ''' the default.
    ''' </summary>
    Private Sub CloseForm(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub
    ''' <summary>
    ''' Adds the Check column at ordinal 1, right after the first query column, as non-nullable with
    ''' default False, so every loaded row starts unticked. Binding DefaultView lets the grid's
    ''' filtering and sorting work on the table.
    ''' </summary>
    Private Sub ReloadGrid()
        Dim aTable As DataTable = DataAccess2.FillDataTable(SQL_S, "GridList")
        Dim bColumn As New DataColumn("Check", Type.GetType("System.Boolean"))
        bColumn.AllowDBNull = False
        bColumn.DefaultValue = False
        aTable.Columns.Add(bColumn)
        aTable.Columns("Check").SetOrdinal(1)
        GridControl1.DataSource = aTable.DefaultView
    End Sub
    ''' <summary>
    ''' Makes every column read-only; Load then re-enables only Check, so this must run after
    ''' ReloadGrid has created the columns.
    ''' </summary>
    Private Sub SCH_totalCHECKENABLE_FALSE()
        Dim i As Integer
        For i = 0 To GridView1.Columns.Count - 1
            GridView1.Columns(i).OptionsColumn.AllowEdit = False
        Next
    End Sub
    Private Sub GridSelectionForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The wait form stays up while the grid loads; any exception is shown in a message box
            ' and leaves the form open with whatever loaded.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            FormLauncher.RestoreFormBounds(Me, 950, 750)
            ReloadGrid()

            ' The view must be editable for the Check cells to toggle; the other columns stay
            ' locked through their own AllowEdit flags.
            GridView1.OptionsBehavior.Editable = True

            GridView1.OptionsFind.HighlightFindResults = True

            Me.MenuText.Checked = True
            ' The handlers ignore sender and e, so calling them with Nothing just applies each
            ' item's current check state to the view.
            Call Me.MenuText_CheckedChanged(Nothing, Nothing)
            Call Me.MenuGroupPanel_CheckedChanged(Nothing, Nothing)
            Me.MenuPic.Checked = True
            Call Me.MenuPic_CheckedChanged(Nothing, Nothing)

            ' ItemCheckAll and MenuSubtotal start checked in the designer, so no CheckedChanged
            ' fires at load. Calling the handlers applies them; the constructor sets both items from
            ' its multiselect and MultiRowSelect arguments.
            Call Me.ItemCheckAll_CheckedChanged(Nothing, Nothing)
            Call Me.MenuSubtotal_CheckedChanged(Nothing, Nothing)

            Call SCH_totalCHECKENABLE_FALSE()

            ' These lines look columns up by name, so the query must return ID, 備考 and 標準個数 or
            ' Load stops at the first missing one.
            GridView1.Columns("Check").OptionsColumn.AllowEdit = True
            GridView1.Columns("Check").Fixed = FixedStyle.Left
            GridView1.Columns("Check").AppearanceCell.BackColor = Color.LightPink
            Me.GridView1.Columns("ID").Visible = False
            GridControl1.RepositoryItems.Add(RepositoryItemMemoEdit1)
            GridView1.Columns("備考").ColumnEdit = RepositoryItemMemoEdit1

            GridView1.Columns("標準個数").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far

            ' MyTitle is rebuilt from a fixed column-list template, with $11 replaced by
            ' FormLauncher.ColorSchemeIndex, before it goes to ApplyColumnWidths; the value passed
            ' to the constructor is not used past this point.
            MyTitle = "SELECT Check,ID,日付区分,施工内容,起算日,・,検索共通,部品コード,部品名,履歴検索用ポジション,備考,削除対象ID,SortNumber,標準個数 FROM kanri_jyouhou WHERE ctrNum$11 != '-1'  ORDER BY SortNumber,ID"
            MyTitle = MyTitle.Replace("$11", FormLauncher.ColorSchemeIndex.ToString())
            GridHelper.ApplyColumnWidths(GridControl1, GridView1, Me, MyTitle, False, False)
            MyMainTitle = "起算日"
            GridHelper.FixColumns(GridControl1, GridView1, MyMainTitle)
            ActiveCheck()

        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("確認"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs whether or not Load failed, so the form is always translated and centred, and
            ' the wait form is closed even if the Catch already closed it.
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
            CenterToScreen()
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub
    ''' <summary>
    ''' Splits the caller's stored ID strings into tokens after removing "UID" and ticks every
    ''' visible row whose ID, as a string, matches a token. For example, EditValue "UID3,UID7" gives
    ''' {"3","7"}, so the rows with ID 3 and 7 are ticked.
    ''' </summary>
    Private Sub ActiveCheck()
        Try
            Changed = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim i As Integer
            Dim Names As System.Collections.Generic.List(Of String)
            Dim YMD As DevExpress.XtraGrid.Columns.GridColumn = GridView1.Columns.ColumnByFieldName("ID")
            Dim ActiveDate As DevExpress.XtraGrid.Columns.GridColumn = GridView1.Columns.ColumnByFieldName("Check")

            GridControl1.BeginUpdate()
            Names = New System.Collections.Generic.List(Of String)()
            ' A caller control whose value is Nothing throws here; the empty Catch ignores it and
            ' the Finally still refreshes the count.
            If BarCount IsNot Nothing Then Names.AddRange(BarCount.EditValue.ToString.Replace("UID", String.Empty).Split(","c))
            If SdCombo IsNot Nothing Then Names.AddRange(SdCombo.Tag.ToString.Replace("UID", String.Empty).Split(","c))
            For i = 0 To GridView1.DataRowCount - 1
                If Names.Contains(CStr(GridView1.GetRowCellValue(i, YMD))) Then
                    GridView1.SetRowCellValue(i, ActiveDate, True)
                End If
            Next
        Catch
        Finally
            ' Changed is cleared before the refresh, otherwise MenuRow_Refresh would return early
            ' and leave the count stale.
            GridControl1.EndUpdate()
            Changed = False
            MenuRow_Refresh(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the find panel and keeps it pinned when checked; hides and disables it otherwise.
    ''' </summary>
    Private Sub MenuText_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MenuText.CheckedChanged
        If Me.MenuText.Checked Then
            GridView1.OptionsFind.AllowFindPanel = True
            GridView1.OptionsFind.AlwaysVisible = True
            GridView1.ShowFindPanel()
        Else
            GridView1.OptionsFind.AllowFindPanel = False
            GridView1.OptionsFind.AlwaysVisible = False
            GridView1.HideFindPanel()
        End If
    End Sub
    Private Sub MenuGroupPanel_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MenuGroupPanel.CheckedChanged
        GridView1.OptionsView.ShowGroupPanel = MenuGroupPanel.Checked
    End Sub
    Private Sub MenuPic_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MenuPic.CheckedChanged
        GridView1.OptionsView.ShowAutoFilterRow = MenuPic.Checked
    End Sub
    ''' <summary>
    ''' Numbers data rows from 1 in the indicator column; group rows have negative handles and keep
    ''' their default text.
    ''' </summary>
    Private Sub MyCustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles GridView1.CustomDrawRowIndicator
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub
    Private Sub Popupcmb_Click2(sender As Object, e As ItemClickEventArgs) Handles MenuCustomize.ItemClick
        GridHelper.SetCustomizationVisible(GridView1, True)
    End Sub
    Private Sub Popupcmb_Click3(sender As Object, e As ItemClickEventArgs) Handles MenuFilterEditor.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(GridView1)
    End Sub
    Private Sub Bar8_Click(sender As Object, e As ItemClickEventArgs) Handles CancelItem.ItemClick
        GridHelper.SetColumnsVisibility(GridView1, False, False, False)
    End Sub
    Private Sub Bar9_Click(sender As Object, e As ItemClickEventArgs) Handles 期間一覧表ToolStripMenuItem.ItemClick
        GridHelper.SetColumnsVisibility(GridView1, True, False, False)
    End Sub
    ''' <summary>
    ''' The caption shown is the action the next click performs, and the selection mode switches
    ''' between whole rows and single cells.
    ''' </summary>
    Private Sub ItemCheckAll_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles ItemCheckAll.CheckedChanged
        If ItemCheckAll.Checked Then
            ItemCheckAll.Caption = TranslationModule.Translate("選択を解除")
            GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            ItemCheckAll.Caption = TranslationModule.Translate("すべて選択")
            GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub
    Private Sub MenuSubtotal_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MenuSubtotal.CheckedChanged
        GridView1.OptionsSelection.MultiSelect = MenuSubtotal.Checked
    End Sub
    Private Sub refreshDataGridView(sender As Object, e As ItemClickEventArgs) Handles MenuDebug.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DataAccess2.BindGridFromCode(GridControl1, SQL_S)
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub
    Private Sub ColumnAutoWidth_Click(sender As Object, e As ItemClickEventArgs) Handles MenuSet.CheckedChanged
        GridView1.OptionsView.ColumnAutoWidth = MenuSet.Checked
    End Sub
    ''' <summary>
    ''' With a lookup caller, a double-click sends the focused row's ID at once, whether or not it
    ''' is ticked; otherwise it acts like the confirm button.
    ''' </summary>
    Private Sub BndSelection(sender As Object, e As EventArgs) Handles GridView1.DoubleClick

        Try
            If LookUpEdit_S IsNot Nothing Then
                LookUpEdit_S.EditValue = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "ID")
                Me.Close()
            Else
                SELECT_UP(Nothing, Nothing)
            End If
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Returns the ID of the first ticked row in view order, or 0 when none is ticked or a read
    ''' fails. For example, if IDs 9 and 5 are ticked and 9 sorts above 5, it returns 9.
    ''' </summary>
    Private Function Get_Selected_Line() As Integer
        Try
            Dim ActiveDate As DevExpress.XtraGrid.Columns.GridColumn = GridView1.Columns.ColumnByFieldName("Check")
            For i As Integer = 0 To GridView1.DataRowCount - 1
                If GridView1.GetRowCellValue(i, ActiveDate) = True Then
                    Return CInt(GridView1.GetRowCellValue(i, "ID"))
                End If
            Next
            Return 0
        Catch
            Return 0
        End Try
    End Function
    Private Sub SELECT_UP(sender As Object, e As ItemClickEventArgs) Handles CmbMain.ItemClick

        Try
            ' Commits a checkbox edit still open in the editor so the reads below see it.
            GridView1.CloseEditor()
            ' This path sends every visible row's ID, not only the ticked ones.
            If BarCount IsNot Nothing Then BarCount.EditValue = Get_Select_List()
            If LookUpEdit_S IsNot Nothing Then

                ' cmbCount comes from the last MenuRow_Refresh; with nothing ticked the user gets
                ' a warning, and the Finally still closes the form.
                If cmbCount > 0 Then
                    LookUpEdit_S.EditValue = Get_Selected_Line()
                Else
                    XtraMessageBox.Show(TranslationModule.Translate("行選択を行を、チェックボックスによる複数行選択にすると値取得ができます。"), TranslationModule.Translate("確認"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If

            End If

            If SdCombo IsNot Nothing Then
                SdCombo.Tag = Get_Select_List()
                SdCombo.Text = String.Format("{0} {1}", SELECT_ID_S, MenuRow.Caption)
                ' Get_Select_List has just set the caption to DataRowCount, so this text-to-number
                ' comparison holds and TabIndex becomes 0 unless that call failed first.
                If GridView1.DataRowCount = MenuRow.Caption Then
                    SdCombo.TabIndex = 0
                Else
                    SdCombo.TabIndex = 1
                End If

            End If
        Catch
        Finally
            ' The form closes even if writing back to the caller threw, because the Catch is
            ' empty.
            Me.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Joins the ID of each visible data row, ticked or not, with commas and no "UID" prefix, and
    ''' sets MenuRow.Caption to the row count. For example, IDs 4, 8, 15 give "4,8,15" and caption
    ''' "3"; no rows gives "" and "0".
    ''' </summary>
    Private Function Get_Select_List() As String
        Try
            Dim HOGE As String = String.Empty
            For i As Integer = 0 To GridView1.DataRowCount - 1

                HOGE += GridView1.GetRowCellValue(i, "ID") & ","
            Next
            If HOGE.Length > 0 Then HOGE = HOGE.Substring(0, HOGE.Length - 1)
            MenuRow.Caption = GridView1.DataRowCount.ToString
            Return HOGE
        Catch
            Return String.Empty
        End Try
    End Function
    Private Sub exit_click(sender As Object, e As ItemClickEventArgs) Handles CmbDisplay.ItemClick
        Me.Close()
    End Sub
    Private Sub SF_Help_KeyPress(sender As Object, e As KeyPressEventArgs)
        If e.KeyChar = ChrW(Keys.Enter) Then
            SELECT_UP(Nothing, Nothing)
        ElseIf e.KeyChar = ChrW(Keys.Escape) Then
            Me.Close()
        End If
    End Sub
    Private Sub SF_select_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        SELECT_UP(Nothing, Nothing)
    End Sub
    Private Sub SF_cancel_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Counts ticked rows into cmbCount and the caption. n = -1 reads every stored Check value.
    ''' Otherwise row n uses the pending value bb, because during CellValueChanging the cell still
    ''' holds its old value. For example, with rows 0, 2 and 5 ticked, unticking row 2 gives n = 2,
    ''' bb = False and a count of 2.
    ''' </summary>
    Private Sub MenuRow_Refresh(n As Integer, bb As Boolean)
        Try
            If Changed Then Exit Sub
            Try
                Dim i As Integer
                Dim ActiveDate As DevExpress.XtraGrid.Columns.GridColumn = GridView1.Columns.ColumnByFieldName("Check")

                cmbCount = 0
                For i = 0 To GridView1.DataRowCount - 1
                    If (n = -1) Then
                        If (GridView1.GetRowCellValue(i, ActiveDate) = True) Then
                            cmbCount += 1
                        End If
                    Else
                        If i = n Then
                            If bb Then cmbCount += 1
                        Else
                            If (GridView1.GetRowCellValue(i, ActiveDate) = True) Then
                                cmbCount += 1
                            End If
                        End If
                    End If
                Next
            Catch
            Finally
                ' The caption is updated even when a read fails partway, so it shows the count
                ' reached so far.
                MenuRow.Caption = cmbCount.ToString
            End Try
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Fires while the checkbox is still being edited, so the count moves before the value is
    ''' committed.
    ''' </summary>
    Private Sub GridView1_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles GridView1.CellValueChanging
        If e.Column.FieldName = "Check" Then
            MenuRow_Refresh(e.RowHandle, CBool(e.Value))
        End If
    End Sub
    ''' <summary>
    ''' Recounts from the stored values after the commit so the count matches the data.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        If e.Column.FieldName = "Check" Then

            MenuRow_Refresh(-1, False)
        End If
    End Sub
    ''' <summary>
    ''' Sets Check to els on every visible data row; rows hidden by a filter are not in DataRowCount
    ''' and are left unchanged.
    ''' </summary>
    Private Sub ALLSELECT(els As Boolean)
        '全選択
        Try
            Changed = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim ActiveDate As DevExpress.XtraGrid.Columns.GridColumn = GridView1.Columns.ColumnByFieldName("Check")
            GridControl1.BeginUpdate()
            For i As Integer = 0 To GridView1.DataRowCount - 1
                GridView1.SetRowCellValue(i, ActiveDate, els)
            Next
        Catch
        Finally
            GridControl1.EndUpdate()
            Changed = False
            MenuRow_Refresh(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub MenuC_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        ALLSELECT(True)
    End Sub
    Private Sub MenuP_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click
        ALLSELECT(False)
    End Sub
    ''' <summary>
    ''' Sets Check only on the rows the grid reports as selected, so it works on a highlighted block
    ''' rather than the whole list.
    ''' </summary>
    Private Sub SELECT_ROWS(selected As Boolean)
        Try
            Changed = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim ActiveDate As DevExpress.XtraGrid.Columns.GridColumn = GridView1.Columns.ColumnByFieldName("Check")
            GridControl1.BeginUpdate()
            For Each handle As Integer In GridView1.GetSelectedRows
                GridView1.SetRowCellValue(handle, ActiveDate, selected)
            Next
        Catch
        Finally
            GridControl1.EndUpdate()
            Changed = False
            MenuRow_Refresh(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub ToolStripMenuItem8_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem8.Click
        SELECT_ROWS(True)
    End Sub
    Private Sub ToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem7.Click
        SELECT_ROWS(False)
    End Sub
    ''' <summary>
    ''' Comma-joins the IDs of the ticked visible rows only, in view order; for example, ticked IDs
    ''' 3 and 11 give "3,11".
    ''' </summary>
    Private Function Get_Selected_Line1() As String
        Try
            Dim HOGE As String = String.Empty
            Dim ActiveDate As DevExpress.XtraGrid.Columns.GridColumn = GridView1.Columns.ColumnByFieldName("Check")

            For i As Integer = 0 To GridView1.DataRowCount - 1
                If GridView1.GetRowCellValue(i, ActiveDate) = True Then
                    HOGE += GridView1.GetRowCellValue(i, "ID") & ","
                End If
            Next
            If HOGE.Length > 0 Then HOGE = HOGE.Substring(0, HOGE.Length - 1)
            Return HOGE
        Catch
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Same write-back as SELECT_UP, but BarCount and SdCombo get only the ticked IDs. The caption
    ''' here is the ticked count from MenuRow_Refresh, so TabIndex becomes 0 only when every visible
    ''' row is ticked. There is no Try, so the form closes only if the steps above succeed.
    ''' </summary>
    Private Sub SELECT_UP2(sender As Object, e As EventArgs) Handles ToolStripMenuItem9.Click

        GridView1.CloseEditor()
        If BarCount IsNot Nothing Then BarCount.EditValue = Get_Selected_Line1()
        If LookUpEdit_S IsNot Nothing Then

            If cmbCount > 0 Then
                LookUpEdit_S.EditValue = Get_Selected_Line()
            Else
                XtraMessageBox.Show(TranslationModule.Translate("行選択を行を、チェックボックスによる複数行選択にすると値取得ができます。"), TranslationModule.Translate("確認"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        End If
        If SdCombo IsNot Nothing Then
            SdCombo.Tag = Get_Selected_Line1()
            SdCombo.Text = String.Format("{0} {1}", SELECT_ID_S, MenuRow.Caption)
            If GridView1.DataRowCount = MenuRow.Caption Then
                SdCombo.TabIndex = 0
            Else
                SdCombo.TabIndex = 1
            End If

        End If
        Me.Close()
    End Sub
#Region "ctrbtn"
    ''' <summary>
    ''' Bar buttons that call the same routines as the context-menu items above.
    ''' </summary>
    Private Sub FlowDown_Click(sender As Object, e As ItemClickEventArgs) Handles CmbMore.ItemClick
        SELECT_UP2(Nothing, Nothing)
    End Sub
    Private Sub SelectAllButton_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SelectAllButton.ItemClick
        ALLSELECT(True)
    End Sub
    Private Sub SelectReset_Click(sender As Object, e As ItemClickEventArgs) Handles MenuParma.ItemClick
        ALLSELECT(False)
    End Sub
    Private Sub Bar10_Click(sender As Object, e As ItemClickEventArgs) Handles MenuItem2.ItemClick
        SELECT_ROWS(True)
    End Sub
    Private Sub Bar11_Click(sender As Object, e As ItemClickEventArgs) Handles MenuCopy.ItemClick
        SELECT_ROWS(False)
    End Sub
    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        BndSelection(Nothing, Nothing)
    End Sub
#End Region


End Class
