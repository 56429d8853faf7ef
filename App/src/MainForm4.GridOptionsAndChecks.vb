' Prepares the form's main grid and keeps a count of its ticked rows. On load, the form restores
' its bounds and loads data. It then turns on grid options through the toolbar check items and
' sets column widths, with some column visibility read from stored settings. One boolean check
' column is the only editable column. Its ticked-row count is shown in a status item and is
' rebuilt after single edits and after bulk tick or untick operations, which set isModified so
' that per-cell events skip the count until a single recount at the end. Ticked ids are passed to
' a batch-processing form, and showFormData can pre-tick rows once loading finishes.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class MainForm4
    Inherits XtraForm

    ''' <summary>
    ''' While True, UpdateCheckedCount returns at once, so a bulk write does not recount on every
    ''' cell; the bulk methods reset it in Finally and then recount once.
    ''' </summary>
    Public isModified As Boolean
    ''' <summary>
    ''' A comma-separated list of key values that OnFormLoad passes to CheckRowsByList after
    ''' loading, so those rows start ticked.
    ''' </summary>
    Private showFormData As String

    Private Sub OnFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The wait form stays up while bounds, data and columns are set. It is closed in the
            ' Catch before the error box and again in Finally.
            Call SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' 980 and 750 are passed with the form; they presumably serve as the size used when no
            ' saved bounds exist.
            Call FormLauncher.RestoreFormBounds(Me, 980, 750)
            Call ServiceRegistry.SetMainForm4(Me)
            ' Data must be loaded before the column lines below, because they look columns up by
            ' field name and need the view's columns to exist.
            Call LoadData()

            MainGridView.OptionsBehavior.Editable = True
            MainGridView.OptionsFind.HighlightFindResults = True

            ' The handlers are called directly after each Checked assignment because
            ' CheckedChanged only fires on a real change. If the item was already checked, no
            ' event would run and the find panel would stay off.
            FirstCheckItem.Checked = True

            ToggleFindPanel(Nothing, Nothing)
            ' FourthCheckItem is not set here, so the group panel follows whatever state that item
            ' already has.
            ToggleGroupPanel(Nothing, Nothing)

            SecondCheckItem.Checked = True
            ToggleAutoFilterRow(Nothing, Nothing)

            ' Both selection handlers apply the current state of their items. FifthCheckItem picks
            ' row or cell selection, and SixthCheckItem turns multi-select on or off.
            ToggleMultiSelect(Nothing, Nothing)
            SyncMultiSelect(Nothing, Nothing)

            ' All columns are locked first, and then only the check column is unlocked. The view
            ' stays Editable, so that column can still take ticks.
            Call DisableColumnEditing()
            ' The check column is pinned to the left and shaded so it stays in sight while
            ' scrolling sideways.
            MainGridView.Columns(CallerVerifier.GetString2(-1144258481)).OptionsColumn.AllowEdit = True
            MainGridView.Columns(CallerVerifier.GetString2(-1144258481)).Fixed = FixedStyle.Left
            MainGridView.Columns(CallerVerifier.GetString2(-1144258481)).AppearanceCell.BackColor = Color.LightPink
            ' This hidden column holds the key values that CheckRowsByList matches against. Hiding
            ' it keeps its cell values readable through GetRowCellValue.
            MainGridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            MainGridView.Columns(CallerVerifier.GetString2(-1144258481)).Width = 60
            MainGridView.Columns(CallerVerifier.GetString2(-1143139428)).Visible = True
            MainGridView.Columns(CallerVerifier.GetString2(-1143139428)).Width = 60
            MainGridView.Columns(CallerVerifier.GetString2(-1144099950)).Width = 50

            MainGridView.Columns(CallerVerifier.GetString2(-1144246835)).Width = 90
            MainGridView.Columns(CallerVerifier.GetString2(-1144246832)).Width = 190
            MainGridView.Columns(CallerVerifier.GetString2(-1143128138)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1144234286)).Width = 80
            MainGridView.Columns(CallerVerifier.GetString2(-1144235074)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1144234618)).Width = 80
            MainGridView.Columns(CallerVerifier.GetString2(-1144235007)).Width = 80
            MainGridView.Columns(CallerVerifier.GetString2(-1144256874)).Width = 90
            MainGridView.Columns(CallerVerifier.GetString2(-1143204013)).Width = 120
            MainGridView.Columns(CallerVerifier.GetString2(-1144234784)).Width = 90
            MainGridView.Columns(CallerVerifier.GetString2(-1144234449)).Width = 110
            MainGridView.Columns(CallerVerifier.GetString2(-1144250215)).Width = 90
            MainGridView.Columns(CallerVerifier.GetString2(-1144234034)).Width = 90
            MainGridView.Columns(CallerVerifier.GetString2(-1144231721)).Width = 80
            MainGridView.Columns(CallerVerifier.GetString2(-1144234129)).Width = 90
            MainGridView.Columns(CallerVerifier.GetString2(-1144235974)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1144235299)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1144234632)).Width = 80
            MainGridView.Columns(CallerVerifier.GetString2(-1144250315)).Width = 110
            MainGridView.Columns(CallerVerifier.GetString2(-1144234822)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1144234902)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1144234915)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1144235225)).Width = 80
            MainGridView.Columns(CallerVerifier.GetString2(-1144235517)).Width = 80
            MainGridView.Columns(CallerVerifier.GetString2(-1144235449)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1144235339)).Width = 80
            MainGridView.Columns(CallerVerifier.GetString2(-1144235910)).Width = 80
            MainGridView.Columns(CallerVerifier.GetString2(-1144246849)).Width = 90
            MainGridView.Columns(CallerVerifier.GetString2(-1144231946)).Width = 110
            MainGridView.Columns(CallerVerifier.GetString2(-1144232054)).Width = 110
            MainGridView.Columns(CallerVerifier.GetString2(-1144232116)).Width = 110
            MainGridView.Columns(CallerVerifier.GetString2(-1144233559)).Width = 110
            MainGridView.Columns(CallerVerifier.GetString2(-1144236259)).Width = 50
            MainGridView.Columns(CallerVerifier.GetString2(-1144235857)).Width = 70
            MainGridView.Columns(CallerVerifier.GetString2(-1143139493)).Width = 70

            ' Each optional column is shown only if its stored setting is True. A missing setting
            ' falls back to False, which leaves the column hidden.
            MainGridView.Columns(CallerVerifier.GetString2(-1144235007)).Visible = CBool(DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143127665), False))
            MainGridView.Columns(CallerVerifier.GetString2(-1144235974)).Visible = CBool(DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143127602), False))
            MainGridView.Columns(CallerVerifier.GetString2(-1144234632)).Visible = CBool(DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143127560), False))
            MainGridView.Columns(CallerVerifier.GetString2(-1144250315)).Visible = CBool(DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143128042), False))
            MainGridView.Columns(CallerVerifier.GetString2(-1144234784)).Visible = CBool(DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143128064), False))
            MainGridView.Columns(CallerVerifier.GetString2(-1144234449)).Visible = CBool(DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143127979), False))
            MainGridView.Columns(CallerVerifier.GetString2(-1144234129)).Visible = CBool(DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143112180), False))
            MainGridView.Columns(CallerVerifier.GetString2(-1144234915)).Visible = CBool(DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143127995), False))
            MainGridView.Columns(CallerVerifier.GetString2(-1144234902)).Visible = CBool(DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143127948), False))
            MainGridView.Columns(CallerVerifier.GetString2(-1144234822)).Visible = CBool(DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143127964), False))
            MainGridView.Columns(CallerVerifier.GetString2(-1144235449)).Visible = CBool(DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143127838), False))
            MainGridView.Columns(CallerVerifier.GetString2(-1144235339)).Visible = CBool(DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143111887), False))
            MainGridView.Columns(CallerVerifier.GetString2(-1144235225)).Visible = CBool(DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143111897), False))
            MainGridView.Columns(CallerVerifier.GetString2(-1144235517)).Visible = CBool(DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143111791), False))
            MainGridView.Columns(CallerVerifier.GetString2(-1144235299)).Visible = CBool(DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143111807), False))
            MainGridView.Columns(CallerVerifier.GetString2(-1144256874)).Visible = CBool(DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143112108), False))
            MainGridView.Columns(CallerVerifier.GetString2(-1144235910)).Visible = CBool(DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143111694), False))
            MainGridView.Columns(CallerVerifier.GetString2(-1144234034)).Visible = CBool(DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143111701), False))
            MainGridView.Columns(CallerVerifier.GetString2(-1144250215)).Visible = CBool(DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143112155), False))

            Call GridHelper.FixColumns(MainGrid, MainGridView, String.Empty)
        Catch ex As Exception
            Call SplashScreenManager.CloseForm(False)
            ' The wait form is closed just before this line so it does not stay open over the
            ' modal error box.
            Call XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Finally runs even if column setup failed partway. Translation, centring and
            ' pre-ticking still happen on whatever the grid holds.
            Call TranslationModule.TranslateForm(Me, MainBarManager, Nothing)

            Call CenterToScreen()

            ' Pre-ticking runs last, after every column change, so the check column already exists
            ' and is editable when the rows are written.
            If showFormData.Length > 0 Then Call CheckRowsByList(showFormData)

            Call SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ToggleFindPanel(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FirstCheckItem.CheckedChanged
        If FirstCheckItem.Checked Then
            MainGridView.OptionsFind.AllowFindPanel = True
            ' AlwaysVisible is set with AllowFindPanel, and the panel is then shown or hidden
            ' explicitly, so the options and the panel's actual state agree.
            MainGridView.OptionsFind.AlwaysVisible = True

            MainGridView.ShowFindPanel()
        Else
            MainGridView.OptionsFind.AllowFindPanel = False
            MainGridView.OptionsFind.AlwaysVisible = False

            MainGridView.HideFindPanel()
        End If
    End Sub

    Private Sub ToggleGroupPanel(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FourthCheckItem.CheckedChanged
        MainGridView.OptionsView.ShowGroupPanel = FourthCheckItem.Checked
    End Sub

    Private Sub ToggleAutoFilterRow(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SecondCheckItem.CheckedChanged
        MainGridView.OptionsView.ShowAutoFilterRow = SecondCheckItem.Checked
    End Sub

    Private Sub ToggleColumnIndicator(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Passes this item's checked state to GridHelper.SetCustomizationVisible, so the
        ' customization display follows the box.
        GridHelper.SetCustomizationVisible(MainGridView, FifthCheckItem.Checked)
    End Sub

    Private Sub ShowFilterEditor9(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Item(1) is the second column in collection order; with fewer than two the editor opens on none.
        Call GridHelper.ShowFilterEditorOnSecondColumn(MainGridView)
    End Sub

    Private Sub TurnOffGridOptions(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' The three flags go straight to GridHelper.SetColumnsVisibility; the only difference from
        ' TurnOnGridOptions is the first argument.
        Call GridHelper.SetColumnsVisibility(MainGridView, False, False, False)
    End Sub

    Private Sub TurnOnGridOptions(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Call GridHelper.SetColumnsVisibility(MainGridView, True, False, False)
    End Sub

    Private Sub ToggleMultiSelect(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FifthCheckItem.CheckedChanged

        ' The caption is translated again on each toggle so it always names the current mode: row
        ' select when checked, cell select when not.
        If FifthCheckItem.Checked Then
            FifthCheckItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144292194))
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            FifthCheckItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144307604))
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If

    End Sub

    Private Sub SyncMultiSelect(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SixthCheckItem.CheckedChanged
        MainGridView.OptionsSelection.MultiSelect = SixthCheckItem.Checked
    End Sub

    Public Sub ReloadData(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try

            ' The wait form is closed in Finally, so it goes away even if LoadData throws.
            Call SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Call LoadData()
        Catch
            '
        Finally
            Call SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ToggleColumnAutoWidth(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SeventhCheckItem.CheckedChanged
        MainGridView.OptionsView.ColumnAutoWidth = SeventhCheckItem.Checked
    End Sub

    Private Sub CloseForm(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Counts ticked rows over the view's data rows, from 0 to DataRowCount - 1. A rowhandle of -1
    ''' means every row is read from the grid. Any other handle means that one row counts by isCheck
    ''' instead of its stored cell, because during CellValueChanging the new value has not been
    ''' stored yet. For example, with rows 0 and 3 ticked and the user ticking row 2, the count is
    ''' 3: rows 0 and 3 come from the grid and row 2 comes from isCheck = True.
    ''' </summary>
    Public Sub UpdateCheckedCount(ByVal rowhandle As Integer, ByVal isCheck As Boolean)
        Try
            If isModified Then Exit Sub

            Try
                Dim i As Integer
                Dim Col As GridColumn = MainGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))
                ' CheckedRowCount is reset before the loop, so each call counts from scratch
                ' instead of adding to the last total.
                CheckedRowCount = 0

                For i = 0 To MainGridView.DataRowCount - 1
                    If rowhandle = (-1) Then
                        If MainGridView.GetRowCellValue(i, Col) = True Then
                            CheckedRowCount += 1
                        End If
                    ElseIf rowhandle = i Then
                        If isCheck Then
                            CheckedRowCount += 1
                        End If
                    Else
                        If MainGridView.GetRowCellValue(i, Col) = True Then
                            CheckedRowCount += 1
                        End If
                    End If
                Next
            Catch
                '
            Finally
                ' The caption is set in Finally, so it shows whatever count was reached even if
                ' reading a cell throws.
                SecondStaticItem.Caption = CheckedRowCount.ToString
            End Try
        Catch
            '
        End Try
    End Sub

    ''' <summary>
    ''' This handler is wired to CellValueChanging, so e.Value is the pending value. It is passed as
    ''' isCheck because the grid cell still holds the old value.
    ''' </summary>
    Private Sub OnCellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles MainGridView.CellValueChanging
        If e.Column.FieldName = CallerVerifier.GetString2(-1144258481) Then
            Call UpdateCheckedCount(e.RowHandle, CBool(e.Value))
        End If
    End Sub

    ''' <summary>
    ''' Once the value is committed, the grid holds it, so the count is rebuilt from all stored
    ''' cells using -1.
    ''' </summary>
    Private Sub OnCheckColumnChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles MainGridView.CellValueChanged
        If e.Column.FieldName = CallerVerifier.GetString2(-1144258481) Then
            Call UpdateCheckedCount(-1, False)
        End If
    End Sub

    ' Select all
    Private Sub SetAllChecked(ByVal isCheck As Boolean)
        Try
            ' Setting the flag first stops the CellValueChanged handler from recounting after each
            ' SetRowCellValue in the loop.
            isModified = True

            Call SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim Col As GridColumn = MainGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))

            ' BeginUpdate holds back repainting until EndUpdate in Finally, so the whole column
            ' refreshes once rather than once per row.
            MainGrid.BeginUpdate()

            For i As Integer = 0 To MainGridView.DataRowCount - 1
                MainGridView.SetRowCellValue(i, Col, isCheck)
            Next
        Catch
            '
        Finally
            MainGrid.EndUpdate()

            ' The flag must be cleared before the recount; otherwise UpdateCheckedCount would
            ' return without updating the status caption.
            isModified = False
            Call UpdateCheckedCount(-1, False)

            Call SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Each row is ticked only if its hidden key column's text exactly equals one entry of
    ''' valNumber; every other row is unticked. The split does not trim, so "12, 15" yields "12" and
    ''' " 15", and a row whose key is "15" stays unticked.
    ''' </summary>
    Public Sub CheckRowsByList(ByVal valNumber As String)
        Try
            Dim i As Integer
            Dim contains As List(Of String) = New List(Of String)
            Dim col As GridColumn

            Dim strs As String() = valNumber.Split(","c)
            contains.AddRange(strs)

            ' col is the check column being written, and col2 is the hidden key column being read.
            col = MainGridView.Columns.Item(CallerVerifier.GetString2(-1144258481))
            Dim col2 As GridColumn = MainGridView.Columns.Item(CallerVerifier.GetString2(-1144101327))

            Try
                MainGrid.BeginUpdate()

                For i = 0 To MainGridView.DataRowCount - 1
                    If contains.Contains(CStr(MainGridView.GetRowCellValue(i, col2))) Then
                        MainGridView.SetRowCellValue(i, col, True)
                    Else
                        MainGridView.SetRowCellValue(i, col, False)
                    End If
                Next
            Catch ex As Exception
                ' Errors inside the loop show a timed alert, and Finally still ends the update and
                ' refreshes the count.
                Call GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Finally
                MainGrid.EndUpdate()
                ' A single full recount after the loop brings the status caption in line with the
                ' new ticks.
                Call UpdateCheckedCount(-1, False)
            End Try
        Catch ex As Exception
            ' This outer handler catches errors before the loop starts, such as from Split or a
            ' column lookup.
            Call GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub CheckAll(ByVal sender As Object, ByVal e As EventArgs)
        Call SetAllChecked(True)
    End Sub

    Private Sub UncheckAll(ByVal sender As Object, ByVal e As EventArgs)
        Call SetAllChecked(False)
    End Sub

    ' Select selectedRows
    Private Sub SetSelectedRowsChecked(ByVal isCheck As Boolean)
        Try
            ' Same guard as in SetAllChecked: per-cell recounts are held back until the single
            ' recount in Finally.
            isModified = True

            Call SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim Col As GridColumn = MainGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))

            MainGrid.BeginUpdate()

            ' Only the handles returned by GetSelectedRows are written, so ticks on unselected
            ' rows are left as they are.
            For Each RowHandle As Integer In MainGridView.GetSelectedRows
                MainGridView.SetRowCellValue(RowHandle, Col, isCheck)
            Next
        Catch
            '   
        Finally
            MainGrid.EndUpdate()

            isModified = False
            Call UpdateCheckedCount(-1, False)

            Call SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub CheckSelectedRows(ByVal sender As Object, ByVal e As EventArgs)
        Call SetSelectedRowsChecked(True)
    End Sub

    Private Sub UncheckSelectedRows(ByVal sender As Object, ByVal e As EventArgs)
        Call SetSelectedRowsChecked(False)
    End Sub

    Private Sub CheckAllFromMenu(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' The menu handlers only change the event signature and share the same bulk routines as
        ' the handlers above.
        Call SetAllChecked(True)
    End Sub

    Private Sub UncheckAllFromMenu(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Call SetAllChecked(False)
    End Sub

    Private Sub CheckSelectedFromMenu(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Call SetSelectedRowsChecked(True)
    End Sub

    Private Sub UncheckSelectedFromMenu(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Call SetSelectedRowsChecked(False)
    End Sub

    Private Sub OpenSelectedItem(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' The ticked ids come from GetCheckedIds; an empty result means nothing is ticked and
            ' leads to the warning below.
            Dim ids As String = GetCheckedIds()

            If ids.Length > 0 Then
                ' If an owned form matching this name is already open, it is brought forward
                ' instead. A new batch form is only built when none is found.
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143201090)) Then
                    Dim frm As BatchProcessForm3 = New BatchProcessForm3(ids)
                    ' Making the batch form owned ties it to this form, which lets
                    ' ActivateOwnedForm find it on the next call.
                    Me.AddOwnedForm(frm)
                    frm.Show()
                End If
            Else
                ' This warns that nothing is ticked, using the same translated caption as the load
                ' error box.
                Call XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143128163)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch
            '
        End Try
    End Sub
End Class
