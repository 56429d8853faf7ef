' Loads a query result into an editable DevExpress grid, adds a Boolean "Select" column and lets
' the user tick rows, then passes the RecID values of the ticked rows to ImportRowIds on the
' record edit form from ServiceRegistry. The query is either passed in or built from
' FormLauncher.ItemCodes. Load sets up the grid and then calls the toolbar check-item handlers
' directly, so the grid options match the item check states. Bulk check and uncheck actions set
' useredit so per-cell counting is skipped, then recount once. Window bounds are restored in the
' constructor and saved when the form closes.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class SelectionForm5
    ''' <summary>
    ''' Elapsed load time, set at the end of Load and shown in the status bar and by the Alt+Shift+X
    ''' alert.
    ''' </summary>
    Private tsr As TimeSpan
    ''' <summary>
    ''' The last RecID string handed to ImportRowIds.
    ''' </summary>
    Private box As String
    ''' <summary>
    ''' Query text used by _about on load and run again by the export button.
    ''' </summary>
    Private XNpu As String
    Private XformTitleEdit As String
    Private id_gridview As String
    ''' <summary>
    ''' Number of ticked rows among the rows that pass the current filter, shown in CountStaticItem.
    ''' </summary>
    Private ccount As Integer
    ''' <summary>
    ''' True while Dgrid or Dgrid2 writes many cells, so wupdatefocus returns at once instead of
    ''' recounting every row after each write.
    ''' </summary>
    Private useredit As Boolean = False
    ''' <summary>
    ''' selguid collects one filter fragment per non-empty item code and is inserted into the built
    ''' query; selbrg gets one fragment per code and ends the title built in Load.
    ''' </summary>
    Private selguid As String = String.Empty
    Private selbrg As String = String.Empty

    ''' <summary>
    ''' An empty sqr makes the form build its own query. sb1 to sb7 show or hide toolbar items, grs
    ''' turns multi-select on and gn picks row rather than cell selection. w and h go through
    ''' CShort, which throws for values above 32767.
    ''' </summary>
    Public Sub New(ByVal sqr As String, Optional ByVal w As Int32 = 1024, Optional ByVal h As Int32 = 728, Optional xf As String = "", Optional id As String = "", Optional sb1 As Boolean = True, Optional sb2 As Boolean = True, Optional sb3 As Boolean = True, Optional sb4 As Boolean = True, Optional sb5 As Boolean = True, Optional sb6 As Boolean = True, Optional sb7 As Boolean = True, Optional grs As Boolean = True, Optional gn As Boolean = True)
        InitializeComponent()

        If sqr = String.Empty Then
            If (FormLauncher.ItemCodes(0)).Length > 0 Then
                ' Doubling single quotes keeps an apostrophe inside a code literal, so O'Neil
                ' becomes O''Neil inside the quoted value.
                selguid = CallerVerifier.GetString2(-1144323365) & FormLauncher.ItemCodes(0).Replace("'", "''") & CallerVerifier.GetString2(-1144186110)
                selbrg = CallerVerifier.GetString2(-1144323419)
            End If
            ' i is the 1-based position put into the fragment, so i = 3 reads ItemCodes(2); the
            ' loop covers indices 1 to 19, and index 0 is handled above.
            For i = 2 To 20
                If (FormLauncher.ItemCodes(i - 1)).Length > 0 Then
                    selguid &= CallerVerifier.GetString2(-1144323405) & i.ToString() & CallerVerifier.GetString2(-1144323429) & FormLauncher.ItemCodes(i - 1).Replace("'", "''") & CallerVerifier.GetString2(-1144186110)
                    selbrg &= CallerVerifier.GetString2(-1144323419)
                End If
            Next
            ' "distinct " is added only when CodeChars(2) matches the compared value; selguid sits
            ' between the fixed parts of the query.
            XNpu = "Select " & IIf(FormLauncher.CodeChars(2) = CallerVerifier.GetString2(-1144101506), "distinct ", String.Empty) & CallerVerifier.GetString2(-1143286092) & CallerVerifier.GetString2(-1144323300) & CallerVerifier.GetString2(-1142410266) & CallerVerifier.GetString2(-1144322357) & CallerVerifier.GetString2(-1144322538) & CallerVerifier.GetString2(-1144322254) & CallerVerifier.GetString2(-1142410465) & CallerVerifier.GetString2(-1142410164) & selguid & CallerVerifier.GetString2(-1144118488) & CallerVerifier.GetString2(-1142409089) & CallerVerifier.GetString2(-1144320537)
        Else
            XNpu = sqr
        End If
        XformTitleEdit = xf
        id_gridview = id

        ' BoolToIndex turns each flag into a BarItemVisibility value, so a False argument changes
        ' the item's visibility.
        ViewSubMenu.Visibility = CType(GridHelper.BoolToIndex(sb1), BarItemVisibility)
        FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(sb2), BarItemVisibility)
        GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(sb3), BarItemVisibility)
        AutoFilterRowItem.Visibility = CType(GridHelper.BoolToIndex(sb4), BarItemVisibility)
        FilterEditorButton.Visibility = CType(GridHelper.BoolToIndex(sb5), BarItemVisibility)
        MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(sb6), BarItemVisibility)
        MultiSelectModeItem.Visibility = CType(GridHelper.BoolToIndex(sb7), BarItemVisibility)
        ' Load later reapplies MultiSelect from MultiSelectItem and MultiSelectMode from
        ' MultiSelectModeItem, so the two items are set from grs and gn first.
        MultiSelectItem.Checked = grs
        MultiSelectModeItem.Checked = gn
        MainGridView.OptionsSelection.MultiSelect = grs
        If gn Then
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
        ' Bounds are restored last, after every control option has been set.
        FormLauncher.RestoreFormBounds(Me, CShort(w), CShort(h))
    End Sub

    Private Sub Form_Closed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Saves the bounds that the constructor restores next time.
        FormLauncher.SaveFormBounds(Me)
    End Sub

    ''' <summary>
    ''' Fills the table from XNpu and adds a non-null Select column with a default of False, so
    ''' every loaded row starts unticked and the "= True" tests never meet DBNull. SetOrdinal(1)
    ''' makes Select the second column, which _filterEditor relies on.
    ''' </summary>
    Private Sub _about()
        Dim x As DataTable = DataAccess2.FillDataTable(XNpu, "Woocommerce Integration")
        Dim rowx5 As New DataColumn("Select", Type.GetType("System.Boolean"))
        rowx5.AllowDBNull = False
        rowx5.DefaultValue = False
        x.Columns.Add(rowx5)
        x.Columns("Select").SetOrdinal(1)
        DataGrid.DataSource = x.DefaultView
    End Sub

    ''' <summary>
    ''' Makes every bound column read-only; Load then makes only Select editable again.
    ''' </summary>
    Private Sub ofclear()
        For n As Int32 = 0 To MainGridView.Columns.Count - 1
            MainGridView.Columns.Item(n).OptionsColumn.AllowEdit = False
        Next
    End Sub

    ''' <summary>
    ''' Binding must happen first, because the later steps look up grid columns by name.
    ''' </summary>
    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim st As Date
        st = Now
        ' Each path out of the Try closes the wait form in Finally.
        SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
        Try
            _about()
            MainGridView.OptionsBehavior.Editable = True
            MainGridView.OptionsFind.HighlightFindResults = True
            FindPanelItem.Checked = True

            ' The handlers are called with Nothing because they read only the check state of their
            ' bar items.
            _searchpanel(Nothing, Nothing)
            _groupIndicator(Nothing, Nothing)

            ' The auto filter row and the find panel are switched on here whatever sb2 and sb4
            ' were.
            AutoFilterRowItem.Checked = True
            _autofilter(Nothing, Nothing)
            weditArmed(Nothing, Nothing)
            multiedit(Nothing, Nothing)

            ' Runs after binding so the columns exist, and before Select is re-enabled so that
            ' column stays editable.
            ofclear()

            MainGridView.Columns("Select").OptionsColumn.AllowEdit = True
            MainGridView.Columns("Select").Fixed = FixedStyle.Left
            MainGridView.Columns("Select").AppearanceCell.BackColor = Color.LightPink

            ' RecID is hidden but still read by GetSelectedIds, the double-click handler and
            ' gridfiklns. A result without RecID leaves the lookup returning Nothing, which raises
            ' an error that lands in the Catch.
            MainGridView.Columns("RecID").Visible = False
            ' The title built here replaces the xf value stored by the constructor, so
            ' ApplyColumnWidths never receives xf.
            XformTitleEdit = CallerVerifier.GetString2(-1142408662) & IIf(FormLauncher.CodeChars(2) = CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1144320469), String.Empty) & CallerVerifier.GetString2(-1142408645) & selbrg
            ' The placeholder in the title is replaced by the current ColorSchemeIndex.
            XformTitleEdit = XformTitleEdit.Replace(CallerVerifier.GetString2(-1144074046), FormLauncher.ColorSchemeIndex.ToString)
            GridHelper.ApplyColumnWidths(DataGrid, MainGridView, Me, XformTitleEdit, False, False)
            ' This overwrites the id passed to the constructor before FixColumns uses it.
            id_gridview = CallerVerifier.GetString2(-1144265681)
            GridHelper.FixColumns(DataGrid, MainGridView, id_gridview)
        Catch ex As Exception
            ' The wait form is closed before the error box so the box is not covered; Finally
            ' calls CloseForm again.
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            TranslationModule.TranslateForm(Me, ToolbarManager, Nothing)
            SplashScreenManager.CloseForm(False)
            ' The measured time includes translating the form, because that step runs before this
            ' line.
            tsr = Now.Subtract(st)
            ' Shown in seconds with three decimals, for example 1.2345 seconds becomes 1.235.
            AppHost.BarStaticItem1.Caption = Math.Round(tsr.TotalSeconds, 3).ToString
        End Try
    End Sub

    ''' <summary>
    ''' Both AllowFindPanel and AlwaysVisible are switched together so the panel cannot be left
    ''' allowed but hidden.
    ''' </summary>
    Private Sub _searchpanel(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked = True Then
            MainGridView.OptionsFind.AllowFindPanel = True
            MainGridView.OptionsFind.AlwaysVisible = True

            MainGridView.ShowFindPanel()
        Else
            MainGridView.OptionsFind.AllowFindPanel = False
            MainGridView.OptionsFind.AlwaysVisible = False

            MainGridView.HideFindPanel()
        End If
    End Sub

    Private Sub _groupIndicator(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        MainGridView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub

    Private Sub _autofilter(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
        MainGridView.OptionsView.ShowAutoFilterRow = AutoFilterRowItem.Checked
    End Sub

    Private Sub ShowCustomization(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles EnableAppearanceButton.ItemClick
        GridHelper.SetCustomizationVisible(MainGridView, True)
    End Sub

    Private Sub _filterEditor(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FilterEditorButton.ItemClick
        Dim view As ColumnView = MainGridView
        ' Columns(1) is the "Select" column after _about. With fewer than two grid columns the
        ' editor opens on none.
        GridHelper.ShowFilterEditorOnSecondColumn(view)
    End Sub

    Private Sub selpanin(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ShowGroupPanelButton.ItemClick
        GridHelper.SetColumnsVisibility(MainGridView, True, False, False)
    End Sub

    Private Sub selpanout(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles HideGroupPanelButton.ItemClick
        GridHelper.SetColumnsVisibility(MainGridView, False, False, False)
    End Sub

    ''' <summary>
    ''' Changes the caption to the translated text for the current mode and switches between row and
    ''' cell selection.
    ''' </summary>
    Private Sub weditArmed(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged

        If MultiSelectModeItem.Checked = True Then
            MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144292194))
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144307604))
            MainGridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    ''' <summary>
    ''' Also fired by Load and by any change to MultiSelectItem, so it overrides the grs value set
    ''' in the constructor whenever the two differ.
    ''' </summary>
    Private Sub multiedit(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        CType(MainGridView.OptionsSelection, DevExpress.XtraGrid.Views.Base.ColumnViewOptionsSelection).MultiSelect = MultiSelectItem.Checked

    End Sub

    Private Sub gridvisible(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ColumnAutoWidthItem.CheckedChanged
        MainGridView.OptionsView.ColumnAutoWidth = ColumnAutoWidthItem.Checked
    End Sub

    ''' <summary>
    ''' Rebinds DataGrid by running XNpu again through BindGridFromCode; errors are dropped and only
    ''' the wait form is closed.
    ''' </summary>
    Private Sub ExportButton_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExportButton.ItemClick
        Try

            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DataAccess2.BindGridFromCode(DataGrid, XNpu)

        Catch ex As Exception

        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' GetDataRow returns Nothing for handles without a data row, such as a group row, so nothing
    ''' opens. A DBNull RecID makes CInt throw.
    ''' </summary>
    Private Sub GridView_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainGridView.DoubleClick

        Dim rw As DataRow = MainGridView.GetDataRow(MainGridView.FocusedRowHandle)
        If rw Is Nothing Then Exit Sub
        FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(rw("RecID")), DataGrid, String.Empty, Nothing, False, Nothing, MainGridView, Nothing, Nothing)
    End Sub

    Private Sub CloseButton_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CloseButton.ItemClick
        Close()
    End Sub

    Private Sub CloseMenuItem_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles CloseMenuItem.Click
        Close()
    End Sub

    ''' <summary>
    ''' With RowHandle = -1 every row is counted from its stored value. Otherwise the row being
    ''' edited is counted from b, because during CellValueChanging the cell still holds its old
    ''' value. Example: rows 0 and 2 ticked, the user ticks row 1, so b counts row 1 and the total
    ''' is 3. DataRowCount covers only rows that pass the filter.
    ''' </summary>
    Private Sub wupdatefocus(ByVal RowHandle As Integer, ByVal b As Boolean)
        Try
            If useredit = True Then Exit Sub
            Try
                Dim col As GridColumn = MainGridView.Columns.ColumnByFieldName("Select")
                ccount = 0

                For r1 As Integer = 0 To MainGridView.DataRowCount - 1
                    If (RowHandle = -1) Then
                        If MainGridView.GetRowCellValue(r1, col) = True Then
                            ccount += 1
                        End If
                    Else
                        If r1 = RowHandle Then
                            If b = True Then
                                ccount += 1
                            End If
                        ElseIf MainGridView.GetRowCellValue(r1, col) = True Then
                            ccount += 1
                        End If
                    End If
                Next
            Catch ex As Exception

            Finally
                ' The caption is updated even when counting fails part way, so it can show a
                ' partial count.
                CountStaticItem.Caption = ccount.ToString
            End Try
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Fires before the new value is stored, so the count shows the change at once.
    ''' </summary>
    Private Sub wupdate(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles MainGridView.CellValueChanging
        If e.Column.FieldName = "Select" Then
            wupdatefocus(e.RowHandle, e.Value)
        End If
    End Sub

    ''' <summary>
    ''' Fires after the value is stored, so a full recount replaces the earlier estimate.
    ''' </summary>
    Private Sub wblur(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles MainGridView.CellValueChanged
        If e.Column.FieldName = "Select" Then
            wupdatefocus(-1, False)
        End If
    End Sub

    ''' <summary>
    ''' Sets Select to b on every row that passes the filter. The Finally clears useredit before the
    ''' single recount; if useredit were left set, all later counting would stop.
    ''' </summary>
    Private Sub Dgrid(ByVal b As Boolean)
        Try
            useredit = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim colwbx As GridColumn = MainGridView.Columns.ColumnByFieldName("Select")
            DataGrid.BeginUpdate()

            For r1 As Integer = 0 To MainGridView.DataRowCount - 1
                MainGridView.SetRowCellValue(r1, colwbx, b)
            Next
        Catch ex As Exception

        Finally
            DataGrid.EndUpdate()
            useredit = False
            wupdatefocus(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub selallg(ByVal sender As Object, ByVal e As EventArgs) Handles CheckAllMenuItem.Click
        Dgrid(True)
    End Sub

    Private Sub selallgx(ByVal sender As Object, ByVal e As EventArgs) Handles UncheckAllMenuItem.Click
        Dgrid(False)
    End Sub

    ''' <summary>
    ''' Same as Dgrid but only for the handles from GetSelectedRows, which in cell mode means rows
    ''' that have a selected cell.
    ''' </summary>
    Private Sub Dgrid2(ByVal b As Boolean)
        Try
            useredit = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim colwbx As GridColumn = MainGridView.Columns.ColumnByFieldName("Select")
            DataGrid.BeginUpdate()

            Dim ia() As Integer = MainGridView.GetSelectedRows()
            For Each va As Integer In ia
                MainGridView.SetRowCellValue(va, colwbx, b)
            Next
        Catch ex As Exception

        Finally
            DataGrid.EndUpdate()
            useredit = False
            wupdatefocus(-1, False)

            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub selall2(ByVal sender As Object, ByVal e As EventArgs) Handles CheckSelectedMenuItem.Click
        Dgrid2(True)
    End Sub

    Private Sub selallx2(ByVal sender As Object, ByVal e As EventArgs) Handles UncheckSelectedMenuItem.Click
        Dgrid2(False)
    End Sub

    ''' <summary>
    ''' Joins the RecID of each ticked, filtered-in row with a separator, then drops the last
    ''' character, which assumes a one-character separator. RecIDs 5 and 9 give "5", separator, "9".
    ''' It returns an empty string when nothing is ticked or when any error occurs.
    ''' </summary>
    Private Function GetSelectedIds() As String
        Try
            Dim cn As String = String.Empty
            Dim col As GridColumn = MainGridView.Columns.ColumnByFieldName("Select")
            For r1 As Integer = 0 To MainGridView.DataRowCount - 1
                If (MainGridView.GetRowCellValue(r1, col) = True) Then

                    cn += MainGridView.GetRowCellValue(r1, "RecID") & CallerVerifier.GetString2(-1144066343)
                End If
            Next
            If (cn.Length > 0) Then
                cn = cn.Substring(0, cn.Length - 1)
            End If
            Return cn
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' CloseEditor commits a tick still being edited, so the last click is included in the IDs.
    ''' </summary>
    Private Sub brgnonpu1(ByVal sender As Object, ByVal e As EventArgs) Handles ConfirmMenuItem.Click
        Try
            MainGridView.CloseEditor()
            box = GetSelectedIds()
            If (box.Length = 0) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144310963)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' The form closes only after ImportRowIds returns. Errors are swallowed and leave the
            ' form open.
            ServiceRegistry.GetRecordEditForm5().ImportRowIds(box)
            Me.Close()
        Catch
        End Try
    End Sub

    Private Sub ConfirmButton_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ConfirmButton.ItemClick
        brgnonpu1(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The toolbar buttons repeat the context menu actions through the same Dgrid and Dgrid2 calls.
    ''' </summary>
    Private Sub CheckAllButton_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CheckAllButton.ItemClick
        Dgrid(True)
    End Sub

    Private Sub UncheckAllButton_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles UncheckAllButton.ItemClick
        Dgrid(False)
    End Sub

    Private Sub CheckSelectedButton_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CheckSelectedButton.ItemClick
        Dgrid2(True)
    End Sub

    Private Sub UncheckSelectedButton_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles UncheckSelectedButton.ItemClick
        Dgrid2(False)
    End Sub

    ''' <summary>
    ''' Reuses the double-click handler, which reads only the focused row and ignores its arguments.
    ''' </summary>
    Private Sub OpenRecordMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenRecordMenuItem.Click
        GridView_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub SelectionForm5_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Alt+Shift+X shows the load time rounded to two decimals in an alert shown for 3000
        ' milliseconds.
        If e.KeyCode = Keys.X And e.Alt And e.Shift Then
            GridHelper.ShowAlert(AppHost, 3000, 0, "BrgName/ColName/SizeName", "End Loading Time = " & Math.Round(tsr.TotalSeconds, 2).ToString & " sec", ImageResources.BitmapResource001())
        End If
    End Sub

    ''' <summary>
    ''' Passes only the focused row's RecID to ImportRowIds and leaves the form open. A missing row
    ''' or an error is ignored.
    ''' </summary>
    Private Sub gridfiklns(ByVal sender As Object, ByVal e As EventArgs) Handles CopyValueMenuItem.Click
        Try
            MainGridView.CloseEditor()
            Dim dr As DataRow = MainGridView.GetDataRow(MainGridView.FocusedRowHandle)
            box = dr("RecID")
            ServiceRegistry.GetRecordEditForm5().ImportRowIds(box)
        Catch
        End Try
    End Sub
End Class
