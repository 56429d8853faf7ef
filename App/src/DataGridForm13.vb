' Edits the rows of one table that belong to a single parent record, each pairing a currency with
' a rate, in a DevExpress grid, and writes changes back in batches. Loading reads the table
' schema, builds a query filtered on Parent, fills the grid, then attaches a currency lookup
' editor and a two-decimal rate editor. Edits stay in the grid and deletions queue in
' DeleteRowList until Save, F6 or a confirmed close passes everything to
' GridHelper.SaveModifiedGridRows. A reload clears that queue. Before a row is accepted it needs a
' currency and a non-zero rate.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class DataGridForm13
    ''' <summary>
    ''' vn names the table, gk names the key column (default "Id") and pa is the parent id that
    ''' filters the rows. inDgv and is set whether the find-panel and auto-filter toggles appear.
    ''' slp is an optional lookup that is refreshed when this form closes.
    ''' </summary>
    Sub New(ByVal vn As String, Optional ByVal gk As String = "Id", Optional ByVal fn As String = "", Optional ByVal pa As String = "", Optional ByVal inDgv As Boolean = True, Optional ByVal [is] As Boolean = True, Optional ByVal np As Boolean = True, Optional ByVal slp As LookUpEdit = Nothing)
        InitializeComponent()
        NameForm = vn
        giv = gk
        If fn.Length > 0 Then Text = fn
        SearchLookUpEditParent = slp
        ParentID = pa
        If inDgv = True Then
            FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = BarItemVisibility.Never
        End If
        If [is] = True Then
            AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = BarItemVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Объявление переменных
    ''' </summary>
    Private SearchLookUpEditParent As LookUpEdit
    ''' <summary>
    ''' NameForm is the table used both in the select query and in the save call, and giv is the key
    ''' column name passed to row deletion, saving and row focusing.
    ''' </summary>
    Private NameForm As String, giv As String
    Dim DT As New ProcessingState.ColumnLists
    Private ЗапросПоляТаблицы As New List(Of String)
    ''' <summary>
    ''' p1, p2 and p3 are the select, the Parent filter and the ordering column. filterGridControl
    ''' is their joined query and is reused by every reload.
    ''' </summary>
    Dim p1, p2 As String, p3 As String, filterGridControl As String, ParentID As String
    Private TextDateMesyac As String
    Private ZapolnitUstanovit As New List(Of String)
    Private ZapolnitSozdat As New List(Of String)
    ''' <summary>
    ''' Keys of rows marked for deletion wait here until the next save. ReloadGrid empties the list,
    ''' so a refresh before saving drops them.
    ''' </summary>
    Private DeleteRowList As New List(Of String)
    Dim DtStrok As New List(Of String)
    Private ЗапросДобавитьЗапись As New List(Of String)
    Private SearchLookUpEdit1View As New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    ''' <summary>
    ''' Переменная фильтра справочника
    ''' </summary>
    Private FilterString As String
    Private RepositoryItemLookUpEdit As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private RepositoryItemTextEdit As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

    ''' <summary>
    ''' Обработка закрытия UpEditors лукапов
    ''' </summary>
    Private Sub SearchLookUpEdit1View_CloseUp(sender As Object, e As CloseUpEventArgs)
        ' Keeps the search text typed in the lookup popup's find panel, read from the popup's
        ' ColumnView.
        FilterString = DirectCast(DirectCast(DirectCast(sender, SearchLookUpEdit).Properties, RepositoryItemGridLookUpEditBase).View, ColumnView).FindFilterText
    End Sub

#Region "Окно"
    ''' <summary>
    ''' Сохранение положения окна при закрытии
    ''' </summary>
    Private Sub DataGridForm13_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Bounds are saved after closing is settled. FormClosing can still cancel the close, and
        ' nothing would need saving then.
        Call FormLauncher.SaveFormBounds(Me)
        If SearchLookUpEditParent IsNot Nothing Then
            ' Refreshes the caller's lookup so it shows currencies or rates edited here.
            Call GridHelper.RefreshLookUpValue(SearchLookUpEditParent)
        End If
    End Sub
    ''' <summary>
    ''' Событие нажатия на клавишу закрытия формы
    ''' </summary>
    Private Sub DataGridForm13_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The prompt appears only when edited or deleted rows are pending. On No the form
            ' closes and the edits are lost, and Cancel keeps it open. No is the default button,
            ' so pressing Enter discards nothing silently.
            If GridHelper.HasPendingChangesOrDeletions(GridView, DeleteRowList) = True Then
                Dim otvet As Integer = XtraMessageBox.Show(TranslationModule.Translate("Подтвердить внесение ВСЕХ активных изменений на сервере?"), TranslationModule.Translate("Внимание"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If otvet = Windows.Forms.DialogResult.Yes Then
                    ' CloseEditor pushes a half-typed cell value into the row. UpdateCurrentRow
                    ' then runs ValidateRow, and it returns True when the row is accepted despite
                    ' the variable's name.
                    Me.GridView.CloseEditor()
                    Dim hasrowerror As Boolean = Me.GridView.UpdateCurrentRow()
                    ' Saves only when the current row was accepted. It passes False because the
                    ' form is closing and a reload would be wasted. If the row is rejected or the
                    ' save fails, the form stays open.
                    If hasrowerror = True Then Call BUpdate_Click(False)
                    ' The check for pending changes is repeated after the save. Anything still
                    ' unsaved then keeps the form open, so the user doesn't lose it.
                    If hasrowerror = False OrElse GridHelper.HasPendingChangesOrDeletions(GridView, DeleteRowList) Then e.Cancel = True
                ElseIf otvet = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub
#End Region
#Region "Grid"
    ''' <summary>
    ''' Привязка справочника к колонке Валюта
    ''' </summary>
    Private Sub RepositoryItemSearchLookUpEdit1View()
        Try
            ' The query is kept in Tag and starts with a row whose Id is Null and whose Name is
            ' empty, which lets the user clear the currency. The rest of the SQL comes from
            ' FormatLabelText.
            RepositoryItemLookUpEdit.Tag = "Select Null as Id, '' as Name UNION ALL " & DataAccess.FormatLabelText("ВалютаНаименование", "", False)
            Call GridHelper.BindRepositoryLookUpFromFile(RepositoryItemLookUpEdit, CStr(RepositoryItemLookUpEdit.Tag), "СервисныйКодСтроки", "Name", "", False, 14)
            ' The editor has to be registered in the grid's repository before it is assigned to
            ' the Валюта column. Any failure is ignored and leaves the column as plain text.
            Grid.RepositoryItems.Add(RepositoryItemLookUpEdit)
            GridView.Columns("Валюта").ColumnEdit = RepositoryItemLookUpEdit
        Catch : End Try

    End Sub

    ''' <summary>
    ''' Настройка колонок таблицы
    ''' </summary>
    Private Sub GridControl1ContextMenu(ByVal t As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            ' The service key column is pinned left and hidden. It stays in the data because
            ' DtStrok names it for the save.
            GridView.Columns("СервисныйКодСтроки").Fixed = FixedStyle.Left : GridView.Columns("СервисныйКодСтроки").Visible = False
            GridView.Columns("Валюта").Width = 160
            GridView.Columns("Курс").Width = 80
            GridHelper.FormatNumericColumnDecimals(GridView, "Курс", 2)
            ' Values display with two decimals, so 1.5 shows as 1.50. The editor from
            ' CreatePrecisionTextEdit(2, 2) then governs input in that column.
            RepositoryItemTextEdit = GridHelper.CreatePrecisionTextEdit(2, 2)
            GridView.Columns("Курс").ColumnEdit = RepositoryItemTextEdit
        Catch : End Try
    End Sub
#End Region

    ''' <summary>
    ''' Загрузка формы на экран
    ''' </summary>
    Private Sub LoadDocuments(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            ' 610 and 600 are the size used when no saved bounds are restored.
            Call FormLauncher.RestoreFormBounds(Me, 610, 600)
            AddHandler SearchLookUpEdit1View.CloseUp, New DevExpress.XtraEditors.Controls.CloseUpEventHandler(AddressOf SearchLookUpEdit1View_CloseUp)
            DT = DataAccess2.GetTableSchema(NameForm)
            ' When the schema has no fields the user sees an error and the form is closed.
            If DT.Fields Is Nothing Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Не заполенен запрос на выборку."), TranslationModule.Translate("Ошибка"), MessageBoxButtons.OK, MessageBoxIcon.Error) : Close()

            ' Both visible columns get their layout value "Name" in DT before ApplyColumnLayout
            ' reads DT.
            GridHelper.SetColumnLayoutValue("Валюта", "Name", DT)
            GridHelper.SetColumnLayoutValue("Курс", "Name", DT)
            DtStrok.Clear()
            DtStrok.Add("СервисныйКодСтроки")
            ЗапросДобавитьЗапись.Add(ParentID)
            GridView.OptionsView.ColumnAutoWidth = True
            p1 = "Select * from " & NameForm
            ' Single quotes in the parent id are doubled, so a value such as a'b becomes 'a''b'
            ' inside the literal.
            p2 = " Where Parent = '" & ParentID.ToString.Replace("'", "''") & "'"
            p3 = "СервисныйКодСтроки"
            ' JoinNonEmpty joins the three parts into the query that every reload uses.
            filterGridControl = DataAccess.JoinNonEmpty(p1, p2, p3)
            Call ReloadGrid()
            ' ЗапросПоляТаблицы goes to ApplyColumnLayout. Its count at that point sets the length
            ' of the blank lists on the next two lines.
            GridHelper.ApplyColumnLayout(GridView, DT, ЗапросПоляТаблицы)
            ZapolnitUstanovit = DataAccess.CreateBlankStrings(ЗапросПоляТаблицы.Count)
            ZapolnitSozdat = DataAccess.CreateBlankStrings(ЗапросПоляТаблицы.Count)
            GridView.OptionsView.ColumnAutoWidth = True

            ' The toggle handlers run with their current checked state, so the grid matches the
            ' initial toolbar visibility.
            Call bFind_CheckChangedExt(Nothing, Nothing)
            Call bsiVertical_CheckChanged(Nothing, Nothing)
            Call RepositoryItemSearchLookUpEdit1View()
            Call GridControl1ContextMenu(GridView)
            ' ForceInitialize builds the view before a row is focused by value.
            Grid.ForceInitialize()
            If TextDateMesyac <> "" Then Call GridHelper.FocusRowByValue(GridView, TextDateMesyac, giv)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so the form is translated even when loading fails.
            Call TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Обновить значения в таблице
    ''' </summary>
    Private Sub ReloadGrid()
        Try
            ' The wait form is closed in Finally, so a failed query doesn't leave it on screen.
            ' Load errors are swallowed and the previous data source remains.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DeleteRowList.Clear()
            Grid.DataSource = DataAccess2.FillDataTable(filterGridControl, "")
        Catch
        Finally : SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub RefreshItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        Call ReloadGrid()
    End Sub

    ''' <summary>
    ''' Событие нажатия кнопки удалить строку с таблицы
    ''' </summary>
    Private Sub BRemove_Click(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("Подтвердите удаление всех выделенных строк."), TranslationModule.Translate("Внимание"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Exit Sub
            ' Confirmed selected rows are handed to the helper along with DeleteRowList and the
            ' key column. They are written out only by the next save.
            Call GridHelper.CollectAndDeleteSelectedRows(GridView, DeleteRowList, giv)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Печать
    ''' </summary>
    Private Sub bPrintPreview_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        ' One handler serves both the print button and the preview button, and each opens the
        ' preview.
        GridView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Скрыть/показать отбор по колонкам используя панель поиска FindPanel
    ''' </summary>
    Private Sub bFind_CheckChangedExt(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' AlwaysVisible is set along with AllowFindPanel so the panel can't be closed separately
        ' from this toggle.
        If FindPanelItem.Checked Then
            GridView.OptionsFind.AllowFindPanel = True
            GridView.OptionsFind.AlwaysVisible = True
            GridView.ShowFindPanel()
        Else
            GridView.OptionsFind.AllowFindPanel = False
            GridView.OptionsFind.AlwaysVisible = False
            GridView.HideFindPanel()
        End If
    End Sub

    ''' <summary>
    ''' Скрыть/показать строчку автофильтра
    ''' </summary>
    Private Sub bsiVertical_CheckChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub
    ''' <summary>
    ''' Close the editor, then validate through UpdateCurrentRow. A save with reload runs only if
    ''' the current row is accepted.
    ''' </summary>
    Private Sub BSnap_Click(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        Me.GridView.CloseEditor()
        Dim hasrowerror As Boolean = Me.GridView.UpdateCurrentRow()
        If hasrowerror = True Then Call BUpdate_Click(True)
    End Sub
#Region "UPDATE"
    ''' <summary>
    ''' Сохранение изменений таблицы
    ''' </summary>
    Private Sub BUpdate_Click(ByVal ReInsertTable As Boolean)
        Try
            ' The save button is disabled while saving so it can't start a second save. Finally
            ' enables it again whatever the outcome.
            SaveItem.Enabled = False
            ' SaveModifiedGridRows returns True on success. The grid reloads only then, and only
            ' if the caller asked, so a failed save keeps the user's edits on screen.
            If GridHelper.SaveModifiedGridRows(Me, GridView, NameForm, p1, giv, DT, ЗапросПоляТаблицы, ZapolnitUstanovit, DeleteRowList, DtStrok, ЗапросДобавитьЗапись, False) = True Then
                If ReInsertTable = True Then Call ReloadGrid()
            End If
        Catch
        Finally
            SaveItem.Enabled = True
        End Try

    End Sub
    Private Sub GridView1_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        ' NoAction suppresses the grid's default dialog for a rejected row, which leaves the
        ' column error set in ValidateRow as the only message.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub
    Private Sub GridView1_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView
            view = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Валюта must not be empty. The helper marks the row invalid through e.
            Call GridHelper.ValidateColumnNotEmpty(view, "Валюта", e, True)
            Dim summa As GridColumn = view.Columns("Курс")
            ' Without a Курс column the rate check is skipped.
            If summa Is Nothing Then Exit Sub
            ' An empty Курс is treated as zero.
            Dim summaObj As Object = view.GetRowCellValue(e.RowHandle, summa)
            ' An empty or blank value becomes 0D here, and any other value goes through CDec.
            Dim summaVal As Decimal = If(String.IsNullOrWhiteSpace(Convert.ToString(summaObj)), 0D, CDec(summaObj))
            ' A zero or empty rate is rejected.
            If summaVal = CDec(0) Then e.Valid = False : view.SetColumnError(summa, TranslationModule.Translate("Укажите Сумму"))
        Catch
        End Try
    End Sub
#End Region
#Region "DELETE"

    ''' <summary>
    ''' Удаляем строку нажав Del
    ''' </summary>
    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles Grid.KeyDown
        ' Delete is handled on the grid control itself and asks for the same confirmation as the
        ' toolbar button.
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate("Подтвердите удаление всех выделенных строк."), TranslationModule.Translate("Внимание"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Call GridHelper.CollectAndDeleteSelectedRows(GridView, DeleteRowList, giv)
            End If
        End If
    End Sub
    Private Sub SaveMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        ' Each context menu item reuses the matching toolbar handler.
        Call BSnap_Click(Nothing, Nothing)
    End Sub
    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        Call BRemove_Click(Nothing, Nothing)
    End Sub
    Private Sub AddMenuItem_Click(sender As Object, e As EventArgs) Handles AddMenuItem.Click
        GridView.AddNewRow()
    End Sub
    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        GridView.SelectAll()
    End Sub
    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        GridView.ClearSelection()
    End Sub
    Private Sub bNewElement_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddItem.ItemClick
        GridView.AddNewRow()
    End Sub
#End Region
#Region "KeyDown"
    Private Sub DataGridForm13_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F5 adds a row, F6 saves and F7 deletes the selected rows after confirmation.
        If e.KeyCode = Keys.F5 Then Call bNewElement_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then Call BSnap_Click(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then Call BRemove_Click(Nothing, Nothing)
    End Sub
#End Region


End Class
