' Shows a DataTable in a read-only DevExpress grid window whose toolbar items, selection mode,
' footer, size and position come from constructor arguments. The constructor only stores settings
' and presets bar items. Load binds the table, relabels or removes columns, then pushes each check
' item's state into the view by calling that item's CheckedChanged handler directly, so the same
' handlers serve both startup and later user toggles. An integer preset picks one fixed set of
' column editors, number formats, footer sums and colours in ApplyColumnColoring, and the RowStyle
' handler colours whole rows for presets 1, 9 and 10. Window bounds are restored on load and saved
' on close through FormLauncher.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class GridForm6
    ''' <summary>
    ''' One text editor, built in ApplyColumnColoring and shared as the ColumnEdit of every column a
    ''' preset formats with it; it is Nothing until Load reaches that method.
    ''' </summary>
    Dim RepoItemsGrd As Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' _records receives the Fields argument and _fields receives FieldsAs, and both go to
    ''' SetGridColumnCaptions in that order; _fieldsDenied lists columns removed after binding. A
    ''' Nothing list skips its step in Load.
    ''' </summary>
    Private _records As New List(Of String), _fields As New List(Of String), _fieldsDenied As New List(Of String), _Caption As String, _FrmName As String
    Private _UserFilter As String
    Private dft As DataTable
    Dim FLeft, FTop As Integer
    ''' <summary>
    ''' UpdateProc selects the preset used by both ApplyColumnColoring and GrdMasterView_RowStyle;
    ''' RowNo only matters for preset 3, where it completes a column name, e.g. RowNumber 4 gives
    ''' "UsdD4".
    ''' </summary>
    Dim UpdateProc As Integer = 0, RowNo As Integer = 0
    ''' <summary>
    ''' Only stores arguments and sets bar items; the grid is not bound until Load, so nothing here
    ''' touches columns.
    ''' </summary>
    Public Sub New(ByVal dt As DataTable, ByVal Caption As String,
                   Optional ByVal Wide As Integer = 1024,
                   Optional ByVal Heigh As Integer = 728,
                   Optional ByVal FormName As String = "",
                   Optional ByVal FormLeft As Integer = 100,
                   Optional ByVal FormTop As Integer = 100,
                   Optional ByVal UserFilters As String = "",
                   Optional ByVal EnableMenu As Boolean = True,
                   Optional ByVal EnableFind As Boolean = True,
                   Optional ByVal EnableGroup As Boolean = True,
                   Optional ByVal EnableFilter As Boolean = True,
                   Optional ByVal EnableFilterEditor As Boolean = True,
                   Optional ByVal EnableMultiSelect As Boolean = True,
                   Optional ByVal EnableSelectMode As Boolean = True,
                   Optional ByVal MultiSelect As Boolean = True,
                   Optional ByVal MultiSelectMode As Boolean = True,
                   Optional ByVal ShowFooter As Boolean = True,
                   Optional ByVal Fields As List(Of String) = Nothing,
                   Optional ByVal FieldsAs As List(Of String) = Nothing,
                   Optional ByVal FieldsDenied As List(Of String) = Nothing,
                   Optional ByVal UpdateProcedure As Integer = 0,
                   Optional ByVal StatusCaption As String = "",
                   Optional ByVal RowNumber As Integer = 0)
        InitializeComponent()
        Me.Text = Caption
        _FrmName = FormName
        dft = dt
        _UserFilter = UserFilters
        UpdateProc = UpdateProcedure
        RowNo = RowNumber
        StatusCaptionItem.Caption = StatusCaption
        _records = Fields
        _fields = FieldsAs
        _fieldsDenied = FieldsDenied
        ' Hiding an item here does not stop Load from applying that item's Checked state to the
        ' view, because Load calls every handler regardless of visibility.
        MainMenuSubItem.Visibility = CType(GridHelper.BoolToIndex(EnableMenu), BarItemVisibility)
        FindPanelCheckItem.Visibility = CType(GridHelper.BoolToIndex(EnableFind), BarItemVisibility)
        GroupPanelCheckItem.Visibility = CType(GridHelper.BoolToIndex(EnableGroup), BarItemVisibility)
        AutoFilterRowCheckItem.Visibility = CType(GridHelper.BoolToIndex(EnableFilter), BarItemVisibility)
        FilterEditorBarItem.Visibility = CType(GridHelper.BoolToIndex(EnableFilterEditor), BarItemVisibility)
        MultiSelectCheckItem.Visibility = CType(GridHelper.BoolToIndex(EnableMultiSelect), BarItemVisibility)
        MultiSelectModeCheckItem.Visibility = CType(GridHelper.BoolToIndex(EnableSelectMode), BarItemVisibility)
        ' Load calls MultiSelectCheckItem_CheckedChanged, which copies that item's Checked state
        ' over this value, so the item is set from this value too.
        Me.GrdMasterView.OptionsSelection.MultiSelect = MultiSelect
        MultiSelectCheckItem.Checked = MultiSelect
        ' Load also calls MultiSelectModeCheckItem_CheckedChanged, so the item's Checked state,
        ' set here from this argument, decides the mode once the form is shown.
        MultiSelectModeCheckItem.Checked = MultiSelectMode
        If MultiSelectMode = True Then
            Me.GrdMasterView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            Me.GrdMasterView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
        ' Reaches the view only when Load calls ShowFooterCheckItem_CheckedChanged.
        ShowFooterCheckItem.Checked = ShowFooter
        ' Kept for Load, which sets Location after RestoreFormBounds, so these coordinates replace
        ' any position that call applies.
        FLeft = FormLeft
        FTop = FormTop
        ' A Point converts explicitly to a Size with the same two numbers, so the defaults give a
        ' 1024 by 728 window; Load passes the resulting Width and Height to RestoreFormBounds.
        Me.Size = CType(New System.Drawing.Point(Wide, Heigh), System.Drawing.Size)
    End Sub
    ''' <summary>
    ''' The table must be bound before captions, removals, widths and presets, since each of those
    ''' looks up columns that exist only after binding. Any exception ends the remaining steps and
    ''' shows a timed alert, and the form is still translated in Finally.
    ''' </summary>
    Private Sub GridForm6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' CShort accepts at most 32767, so a larger width or height throws here and lands in
            ' the Catch below.
            FormLauncher.RestoreFormBounds(Me, CShort(Me.Width), CShort(Me.Height))
            ' The search combo gets its default entries and a translated prompt; that text is what
            ' ExportBarItem later passes to ExportGridView unless the user changes it.
            GridHelper.AddDefaultComboItems(CType(RepoTextSearch.Edit, Repository.RepositoryItemComboBox))
            RepoTextSearch.EditValue = TranslationModule.Translate("Input Here")
            GrdMaster.DataSource = dft
            Me.Location = New System.Drawing.Point(FLeft, FTop)
            If _records IsNot Nothing Then GridHelper.SetGridColumnCaptions(GrdMasterView, _records, _fields)
            If _fieldsDenied IsNot Nothing Then GridHelper.RemoveGridColumns(GrdMasterView, _fieldsDenied)
            ' The grid is view-only; no handler in this class writes values back to the table.
            GrdMasterView.OptionsBehavior.Editable = False
            GrdMasterView.OptionsFind.HighlightFindResults = True
            ' The handlers are called with Nothing arguments, and none of them reads sender or e,
            ' so each call replays its item's current Checked state into the view.
            ' AutoWidthCheckItem is not replayed, so column auto width keeps the view's own
            ' setting until the user toggles it.
            FindPanelCheckItem_CheckedChanged(Nothing, Nothing)
            GroupPanelCheckItem_CheckedChanged(Nothing, Nothing)
            AutoFilterRowCheckItem_CheckedChanged(Nothing, Nothing)
            ' Each of these two handlers reads only its own item, so calling the mode handler
            ' first gives the same result as the reverse order.
            MultiSelectModeCheckItem_CheckedChanged(Nothing, Nothing)
            MultiSelectCheckItem_CheckedChanged(Nothing, Nothing)
            ShowFooterCheckItem_CheckedChanged(Nothing, Nothing)

            ' With no form name the columns are sized to their content; with one,
            ' ApplyColumnWidths uses the same name that was passed as FormName.
            If _FrmName.Length = 0 Then
                GrdMasterView.BestFitColumns()
            Else
                GridHelper.ApplyColumnWidths(GrdMaster, GrdMasterView, Me, _FrmName, False, False)
            End If
            ' FixColumns gets the user filter string after widths are set, and ApplyColumnColoring
            ' runs last, so preset editors and colours go onto the columns as they stand after all
            ' the steps above.
            GridHelper.FixColumns(GrdMaster, GrdMasterView, _UserFilter)
            ApplyColumnColoring()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even when a step above failed, so captions and bar items are translated in
            ' every case.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try

    End Sub

#Region "Code"
    ''' <summary>
    ''' Branches on UpdateProc: 0 turns alternating row appearance on; 1 turns it off and fixes and
    ''' colours columns so RowStyle colours show; 2 and 3 use ApplyDefaultColumnStyles, with 3
    ''' adding more; 4 to 10 set editors, decimal formats, footer sums and colours on named columns.
    ''' Any value outside 0 to 10 only creates and registers the editor.
    ''' </summary>
    Private Sub ApplyColumnColoring()
        Try
            ' The editor is added to the grid's repository before any column is given it, so every
            ' branch below can share this one instance.
            RepoItemsGrd = GridHelper.CreatePrecisionTextEdit(2, 2)
            Me.GrdMaster.RepositoryItems.Add(RepoItemsGrd)
            ' Preset 1 switches even and odd appearances off so the colours from
            ' GrdMasterView_RowStyle are not mixed with alternating row shading.
            If UpdateProc = 0 Then
                GrdMasterView.OptionsView.EnableAppearanceEvenRow = True
                GrdMasterView.OptionsView.EnableAppearanceOddRow = True
            ElseIf UpdateProc = 1 Then
                GrdMasterView.OptionsView.EnableAppearanceEvenRow = False
                GrdMasterView.OptionsView.EnableAppearanceOddRow = False
                ' Fixed to the left edge so this column stays in view during horizontal scrolling.
                GrdMasterView.Columns(CallerVerifier.GetString2(-1144884032)).Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
                GrdMasterView.Columns(CallerVerifier.GetString2(-1144884032)).AppearanceCell.BackColor = Color.LightPink
                GrdMasterView.Columns(CallerVerifier.GetString2(-1143002104)).AppearanceCell.BackColor = Color.LightSkyBlue
                GrdMasterView.Columns(CallerVerifier.GetString2(-1144924264)).AppearanceCell.BackColor = Color.LightSkyBlue
                GridHelper.FormatColumnAsNumber(GrdMasterView, CallerVerifier.GetString2(-1143002075), 2)
                GrdMasterView.Columns(CallerVerifier.GetString2(-1143002075)).ToolTip = "Coloring GrdMasterView"
            ElseIf UpdateProc = 2 Then
                ' ApplyDefaultColumnStyles catches its own exceptions, so a failure there shows
                ' its own alert and, in preset 3, the loop below still runs.
                ApplyDefaultColumnStyles()
            ElseIf UpdateProc = 3 Then
                ApplyDefaultColumnStyles()
                ' Each column whose Name begins "UsdX" gets the shared editor and colour, while
                ' the format and footer helpers receive the name minus its first three characters:
                ' a column named "UsdX5" (length 5) passes Substring(3, 2), which is "X5".
                For i As Integer = 0 To GrdMasterView.Columns.Count - 1
                    If GrdMasterView.Columns(i).Name.StartsWith("UsdX") Then
                        GrdMasterView.Columns(i).ColumnEdit = RepoItemsGrd
                        GridHelper.FormatNumericColumnDecimals(GrdMasterView, GrdMasterView.Columns(i).Name.Substring(3, GrdMasterView.Columns(i).Name.Length - 3), 2)
                        GrdMasterView.Columns(i).AppearanceCell.BackColor = Color.LightSteelBlue
                        GridHelper.AddFooterSummary(GrdMasterView, GrdMasterView.Columns(i).Name.Substring(3, GrdMasterView.Columns(i).Name.Length - 3), String.Empty, 2)
                    End If
                Next
                GrdMasterView.Columns(CallerVerifier.GetString2(-1144357670)).Caption = "+/- Dlv Qty"
                GrdMasterView.Columns(CallerVerifier.GetString2(-1143008424)).AppearanceCell.BackColor = Color.LightSalmon
                GrdMasterView.Columns(CallerVerifier.GetString2(-1143008424)).ToolTip = "Coloring Forecast Task"
                ' RowNo picks which "UsdD" column is highlighted, e.g. RowNumber 7 gives "UsdD7";
                ' if the table has no such column, the exception ends this branch and the Catch
                ' below reports it.
                GrdMasterView.Columns("UsdD" & CStr(RowNo)).AppearanceCell.BackColor = Color.LightSalmon
                GrdMasterView.Columns("UsdD" & CStr(RowNo)).ToolTip = CallerVerifier.GetString2(-1142661013)
            ElseIf UpdateProc = 4 Then
                ' Preset 4 gives four columns the shared editor with 2 decimals, colours three,
                ' relabels "Concepts" as a total, and adds five footer sums.
                GrdMasterView.Columns("DeliveryOrder").ColumnEdit = RepoItemsGrd
                GridHelper.FormatNumericColumnDecimals(GrdMasterView, "DeliveryOrder", 2)
                GrdMasterView.Columns("UnitCost").ColumnEdit = RepoItemsGrd
                GridHelper.FormatNumericColumnDecimals(GrdMasterView, "UnitCost", 2)
                GrdMasterView.Columns("Unit").ColumnEdit = RepoItemsGrd
                GridHelper.FormatNumericColumnDecimals(GrdMasterView, "Unit", 2)
                GrdMasterView.Columns(CallerVerifier.GetString2(-1142955227)).ColumnEdit = RepoItemsGrd
                GridHelper.FormatNumericColumnDecimals(GrdMasterView, CallerVerifier.GetString2(-1142955227), 2)
                GrdMasterView.Columns("DeliveryOrder").AppearanceCell.BackColor = Color.LightSkyBlue
                GrdMasterView.Columns("UnitCost").AppearanceCell.BackColor = Color.LightSkyBlue
                GrdMasterView.Columns("Unit").AppearanceCell.BackColor = Color.LightPink
                GrdMasterView.Columns(CallerVerifier.GetString2(-1142955227)).ToolTip = CallerVerifier.GetString2(-1142660620)
                GrdMasterView.Columns("Unit").ToolTip = "Coloring =  Pink"
                GrdMasterView.Columns("Concepts").Caption = "Total Amount"
                GrdMasterView.Columns("Concepts").AppearanceCell.BackColor = Color.LightSteelBlue
                GridHelper.FormatColumnAsNumber(GrdMasterView, "Concepts", 2)
                GrdMasterView.Columns("Concepts").ToolTip = "Coloring =  Blue"
                ' This assignment replaces the tooltip set on the same column a few lines above,
                ' so only this text is shown.
                GrdMasterView.Columns(CallerVerifier.GetString2(-1142955227)).ToolTip = CallerVerifier.GetString2(-1142660544)
                GridHelper.AddFooterSummary(GrdMasterView, "DeliveryOrder", String.Empty, 2)
                GridHelper.AddFooterSummary(GrdMasterView, "UnitCost", String.Empty, 2)
                GridHelper.AddFooterSummary(GrdMasterView, CallerVerifier.GetString2(-1142955227), String.Empty, 2)
                GridHelper.AddFooterSummary(GrdMasterView, "Unit", String.Empty, 2)
                GridHelper.AddFooterSummary(GrdMasterView, "Concepts", String.Empty, 2)

            ElseIf UpdateProc = 5 Then
                ' Preset 5 only formats and totals two columns.
                GrdMasterView.Columns("N11").ColumnEdit = RepoItemsGrd
                GridHelper.FormatNumericColumnDecimals(GrdMasterView, "N11", 2)
                GrdMasterView.Columns("SumLine").ColumnEdit = RepoItemsGrd
                GridHelper.FormatNumericColumnDecimals(GrdMasterView, "SumLine", 2)
                GridHelper.AddFooterSummary(GrdMasterView, "N11", String.Empty, 2)
                GridHelper.AddFooterSummary(GrdMasterView, "SumLine", String.Empty, 2)

            ElseIf UpdateProc = 6 Then
                ' Presets 6, 9 and 10 share this block: one named column is formatted, totalled
                ' and coloured pink, then every column whose Name contains "B1" anywhere is
                ' formatted and totalled under its name minus the first three characters, e.g.
                ' "ColB1" gives "B1".
                GrdMasterView.Columns(CallerVerifier.GetString2(-1144376342)).ColumnEdit = RepoItemsGrd
                GridHelper.FormatNumericColumnDecimals(GrdMasterView, CallerVerifier.GetString2(-1144376342), 2)
                GridHelper.AddFooterSummary(GrdMasterView, CallerVerifier.GetString2(-1144376342), String.Empty, 2)

                GrdMasterView.Columns(CallerVerifier.GetString2(-1144376342)).AppearanceCell.BackColor = Color.LightPink
                For i As Integer = 0 To GrdMasterView.Columns.Count - 1
                    If GrdMasterView.Columns(i).Name.Contains("B1") Then
                        GrdMasterView.Columns(i).ColumnEdit = RepoItemsGrd
                        GridHelper.FormatNumericColumnDecimals(GrdMasterView, GrdMasterView.Columns(i).Name.Substring(3,
                                                                                         GrdMasterView.Columns(i).Name.
                                                                                         Length - 3), 2)
                        GrdMasterView.Columns(i).AppearanceCell.BackColor = Color.LightSteelBlue
                        GridHelper.AddFooterSummary(GrdMasterView, GrdMasterView.Columns(i).Name.Substring(3,
                                                                                         GrdMasterView.Columns(i).Name.
                                                                                         Length - 3), String.Empty, 2)
                    End If
                Next

            ElseIf UpdateProc = 7 Then
                ' Preset 7 shows these two columns with no decimals while their footer summaries
                ' use 2.
                GridHelper.FormatNumericColumnDecimals(GrdMasterView, CallerVerifier.GetString2(-1144887242), 0)
                GridHelper.AddFooterSummary(GrdMasterView, CallerVerifier.GetString2(-1144887242), String.Empty, 2)

                GridHelper.FormatNumericColumnDecimals(GrdMasterView, CallerVerifier.GetString2(-1144887269), 0)
                GridHelper.AddFooterSummary(GrdMasterView, CallerVerifier.GetString2(-1144887269), String.Empty, 2)

            ElseIf UpdateProc = 8 Then
                ' Preset 8 hides one column, repeats the "UsdX" loop of preset 3, and styles three
                ' more columns through DynamicGridStyling.
                GrdMasterView.Columns(CallerVerifier.GetString2(-1144031158)).Visible = False
                For i As Integer = 0 To GrdMasterView.Columns.Count - 1
                    If GrdMasterView.Columns(i).Name.StartsWith("UsdX") Then
                        GrdMasterView.Columns(i).ColumnEdit = RepoItemsGrd
                        GridHelper.FormatNumericColumnDecimals(GrdMasterView, GrdMasterView.Columns(i).Name.Substring(3, GrdMasterView.Columns(i).Name.Length - 3), 2)
                        GrdMasterView.Columns(i).AppearanceCell.BackColor = Color.LightSteelBlue
                        GridHelper.AddFooterSummary(GrdMasterView, GrdMasterView.Columns(i).Name.Substring(3, GrdMasterView.Columns(i).Name.Length - 3), String.Empty, 2)
                    End If
                Next
                ' DynamicGridStyling catches its own errors, so a failure in one of these calls
                ' does not stop the next two.
                DynamicGridStyling("UsdPerform", 2, Color.LightCyan)
                DynamicGridStyling(CallerVerifier.GetString2(-1144845480), 2, Color.LightSeaGreen)
                DynamicGridStyling(CallerVerifier.GetString2(-1143008424), 2, Color.LightGray)

            ElseIf UpdateProc = 9 Then
                ' Same block as preset 6; GrdMasterView_RowStyle also colours rows for this
                ' preset.
                GrdMasterView.Columns(CallerVerifier.GetString2(-1144376342)).ColumnEdit = RepoItemsGrd
                GridHelper.FormatNumericColumnDecimals(GrdMasterView, CallerVerifier.GetString2(-1144376342), 2)
                GridHelper.AddFooterSummary(GrdMasterView, CallerVerifier.GetString2(-1144376342), String.Empty, 2)
                GrdMasterView.Columns(CallerVerifier.GetString2(-1144376342)).AppearanceCell.BackColor = Color.LightPink

                For i As Integer = 0 To GrdMasterView.Columns.Count - 1
                    If GrdMasterView.Columns(i).Name.Contains("B1") Then
                        GrdMasterView.Columns(i).ColumnEdit = RepoItemsGrd
                        GridHelper.FormatNumericColumnDecimals(GrdMasterView, GrdMasterView.Columns(i).Name.Substring(3, GrdMasterView.Columns(i).Name.Length - 3), 2)
                        GrdMasterView.Columns(i).AppearanceCell.BackColor = Color.LightSteelBlue
                        GridHelper.AddFooterSummary(GrdMasterView, GrdMasterView.Columns(i).Name.Substring(3, GrdMasterView.Columns(i).Name.Length - 3), String.Empty, 2)
                    End If
                Next

            ElseIf UpdateProc = 10 Then
                ' Preset 10 hides two columns and widens one to 200 pixels before the shared
                ' block; RowStyle colours its rows as well.
                GrdMasterView.Columns("Orditemid").Visible = False
                GrdMasterView.Columns("NoPurchase").Visible = False
                GrdMasterView.Columns(CallerVerifier.GetString2(-1142958883)).Width = 200
                GrdMasterView.Columns(CallerVerifier.GetString2(-1144376342)).ColumnEdit = RepoItemsGrd
                GridHelper.FormatNumericColumnDecimals(GrdMasterView, CallerVerifier.GetString2(-1144376342), 2)
                GridHelper.AddFooterSummary(GrdMasterView, CallerVerifier.GetString2(-1144376342), String.Empty, 2)
                GrdMasterView.Columns(CallerVerifier.GetString2(-1144376342)).AppearanceCell.BackColor = Color.LightPink

                For i As Integer = 0 To GrdMasterView.Columns.Count - 1
                    If GrdMasterView.Columns(i).Name.Contains("B1") Then
                        GrdMasterView.Columns(i).ColumnEdit = RepoItemsGrd
                        GridHelper.FormatNumericColumnDecimals(GrdMasterView, GrdMasterView.Columns(i).Name.Substring(3, GrdMasterView.Columns(i).Name.Length - 3), 2)
                        GrdMasterView.Columns(i).AppearanceCell.BackColor = Color.LightSteelBlue
                        GridHelper.AddFooterSummary(GrdMasterView, GrdMasterView.Columns(i).Name.Substring(3, GrdMasterView.Columns(i).Name.Length - 3), String.Empty, 2)
                    End If
                Next

            End If

        Catch ex As Exception
            ' One Catch covers all presets: the first failing step ends the whole preset, and the
            ' prefix tells this alert apart from the one raised in Load.
            GridHelper.ShowTimedAlert("Coloring Error : " & ex.Message.ToString, 10000)

        End Try
    End Sub

    ''' <summary>
    ''' Gives one column the shared editor, a decimal format, a 2-decimal footer sum and a cell
    ''' colour. withEdit is the decimal count narrowed with CByte, so a value outside 0 to 255
    ''' throws and lands in the Catch. RepoItemsGrd must already exist, so this runs only after
    ''' ApplyColumnColoring has built it.
    ''' </summary>
    Private Sub DynamicGridStyling(ByVal columnName As String, ByVal withEdit As Integer, ByVal cellColor As Color)
        Try
            GrdMasterView.Columns(columnName).ColumnEdit = RepoItemsGrd
            GridHelper.FormatNumericColumnDecimals(GrdMasterView, columnName, CByte(withEdit))
            GridHelper.AddFooterSummary(GrdMasterView, columnName, String.Empty, 2)
            If Not IsDBNull(cellColor) Then
                GrdMasterView.Columns(columnName).AppearanceCell.BackColor = cellColor
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142660166) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Common styling for presets 2 and 3: shares the editor with three columns, formats and
    ''' relabels one as "Default", colours two, and adds footer sums to five columns, one of which
    ''' gets no other styling here. It relies on RepoItemsGrd having been created first.
    ''' </summary>
    Private Sub ApplyDefaultColumnStyles()
        Try
            GrdMasterView.Columns(CallerVerifier.GetString2(-1144031158)).ColumnEdit = RepoItemsGrd
            GrdMasterView.Columns(CallerVerifier.GetString2(-1144845480)).ColumnEdit = RepoItemsGrd
            GrdMasterView.Columns(CallerVerifier.GetString2(-1144357670)).ColumnEdit = RepoItemsGrd
            GridHelper.FormatColumnAsNumber(GrdMasterView, CallerVerifier.GetString2(-1144880197), 2)
            GrdMasterView.Columns(CallerVerifier.GetString2(-1144880197)).Caption = "Default"
            GrdMasterView.Columns(CallerVerifier.GetString2(-1144880197)).AppearanceCell.BackColor = Color.LightPink
            GrdMasterView.Columns(CallerVerifier.GetString2(-1144031158)).AppearanceCell.BackColor = Color.LightSkyBlue
            GridHelper.AddFooterSummary(GrdMasterView, CallerVerifier.GetString2(-1144146115), String.Empty, 2)
            GridHelper.AddFooterSummary(GrdMasterView, CallerVerifier.GetString2(-1144031158), String.Empty, 2)
            GridHelper.AddFooterSummary(GrdMasterView, CallerVerifier.GetString2(-1144880197), String.Empty, 2)
            GridHelper.AddFooterSummary(GrdMasterView, CallerVerifier.GetString2(-1144845480), String.Empty, 2)
            GridHelper.AddFooterSummary(GrdMasterView, CallerVerifier.GetString2(-1144357670), String.Empty, 2)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Selected Coloring Grid : " & ex.Message.ToString, 10000)

        End Try

    End Sub
    ''' <summary>
    ''' Counterpart of RestoreFormBounds in Load: the window bounds are handed to FormLauncher when
    ''' the form closes.
    ''' </summary>
    Private Sub GridForm6_Closed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub

    Private Sub FindPanelCheckItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FindPanelCheckItem.CheckedChanged
        ' AlwaysVisible keeps the panel shown while checked; when unchecked, AllowFindPanel is
        ' cleared as well, so the panel stays hidden.
        If FindPanelCheckItem.Checked Then
            GrdMasterView.OptionsFind.AllowFindPanel = True
            GrdMasterView.OptionsFind.AlwaysVisible = True
            GrdMasterView.ShowFindPanel()
        Else
            GrdMasterView.OptionsFind.AllowFindPanel = False
            GrdMasterView.OptionsFind.AlwaysVisible = False
            GrdMasterView.HideFindPanel()
        End If
    End Sub

    Private Sub GroupPanelCheckItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles GroupPanelCheckItem.CheckedChanged
        GrdMasterView.OptionsView.ShowGroupPanel = GroupPanelCheckItem.Checked
    End Sub

    Private Sub AutoFilterRowCheckItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoFilterRowCheckItem.CheckedChanged
        GrdMasterView.OptionsView.ShowAutoFilterRow = AutoFilterRowCheckItem.Checked
    End Sub

    Private Sub PrintPreviewToolStripMenuItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles PrintPreviewToolStripMenuItem.ItemClick
        ' Besides opening the preview, a log entry with code 10 records a fixed prefix and the
        ' text of the grid's parent control.
        GrdMasterView.ShowPrintPreview()
        MainMenuHelper.WriteLog(10, CallerVerifier.GetString2(-1143594297) & GrdMaster.Parent.Text)
    End Sub

    Private Sub ExportBarItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ExportBarItem.ItemClick
        Try
            ' Returns quietly if the main view is not a GridView; other failures also end the
            ' export without a message because the Catch is empty.
            Dim view As GridView = TryCast(GrdMaster.MainView, GridView)
            If view Is Nothing Then Return
            GridHelper.ExportGridView(GrdMaster, view, CStr(RepoTextSearch.EditValue), False, True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Row handles start at 0, so handle 0 shows "1"; negative handles, used for group rows and
    ''' other non-data rows, keep their default text.
    ''' </summary>
    Private Sub GrdMasterView_CustomDrawRowIndicator(ByVal sender As Object, ByVal e As RowIndicatorCustomDrawEventArgs) Handles GrdMasterView.CustomDrawRowIndicator
        Dim view As GridView = CType(sender, GridView)
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then e.Info.DisplayText = (e.RowHandle + 1).ToString()
    End Sub

    Private Sub CustomizeColumnsBarItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles CustomizeColumnsBarItem.ItemClick
        GridHelper.SetCustomizationVisible(GrdMasterView, True)
    End Sub

    Private Sub FilterEditorBarItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FilterEditorBarItem.ItemClick
        ' Index 1 is the second column in the collection, not the second visible one. With fewer
        ' than two columns the editor opens on none.
        GridHelper.ShowFilterEditorOnSecondColumn(GrdMasterView)
    End Sub

    Private Sub HideColumnsBarItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles HideColumnsBarItem.ItemClick
        ' Hide and Show differ only in the first argument passed to SetColumnsVisibility; the
        ' other two stay False in both.
        GridHelper.SetColumnsVisibility(GrdMasterView, False, False, False)
    End Sub

    Private Sub ShowColumnsBarItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ShowColumnsBarItem.ItemClick
        GridHelper.SetColumnsVisibility(GrdMasterView, True, False, False)
    End Sub

    Private Sub MultiSelectModeCheckItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles MultiSelectModeCheckItem.CheckedChanged
        ' Besides switching between row and cell selection, the caption is swapped to one of two
        ' translated texts so the label follows the state; Load calls this so the label is correct
        ' from the start.
        If MultiSelectModeCheckItem.Checked Then
            MultiSelectModeCheckItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144292194))
            GrdMasterView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectModeCheckItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144307604))
            GrdMasterView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub MultiSelectCheckItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles MultiSelectCheckItem.CheckedChanged
        ' Only turns multi-selection on or off; the row or cell mode stays as the mode item last
        ' set it.
        GrdMasterView.OptionsSelection.MultiSelect = MultiSelectCheckItem.Checked
    End Sub

    Private Sub RefreshBarItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles RefreshBarItem.ItemClick
        Try
            ' The wait form is shown over this form and closed in Finally even if rebinding
            ' throws; only the table kept since construction is rebound, and no new data is
            ' fetched here.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            GrdMaster.DataSource = dft
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub AutoWidthCheckItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoWidthCheckItem.CheckedChanged
        GrdMasterView.OptionsView.ColumnAutoWidth = AutoWidthCheckItem.Checked
    End Sub

    Private Sub ShowFooterCheckItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ShowFooterCheckItem.CheckedChanged
        ' The footer sums added by the presets are visible only while this item is checked.
        GrdMasterView.OptionsView.ShowFooter = ShowFooterCheckItem.Checked
    End Sub

    ''' <summary>
    ''' Colours whole rows for presets 1, 9 and 10 by reading one cell per row; HighPriority lets
    ''' the row colour take precedence over the column cell colours set in ApplyColumnColoring.
    ''' Negative handles are non-data rows and are skipped.
    ''' </summary>
    Private Sub GrdMasterView_RowStyle(ByVal sender As Object, ByVal e As RowStyleEventArgs) Handles GrdMasterView.RowStyle
        Try
            If e.RowHandle < 0 Then Return
            If UpdateProc = 1 Then
                ' A DBNull or non-numeric value gives rowType 0, so the row gets no colour.
                Dim typeValue As Object = GrdMasterView.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144059688))
                ' Maps the cell to a colour, e.g. 2 gives pink and 5 gives no colour.
                Dim rowType As Integer = If(IsNumeric(typeValue), CInt(typeValue), 0)
                If rowType = 1 Then
                    e.Appearance.BackColor = Color.LightBlue
                ElseIf rowType = 2 Then
                    e.Appearance.BackColor = Color.LightPink
                ElseIf rowType = 3 Then
                    e.Appearance.BackColor = Color.LightGray
                ElseIf rowType = 4 Then
                    e.Appearance.BackColor = Color.LightYellow
                End If
                ' Set for every data row in preset 1, even when no colour was assigned.
                e.HighPriority = True
            ElseIf UpdateProc = 9 Then
                Dim view As GridView = CType(sender, GridView)
                ' The cell value is compared as an Object with =, and the first matching text
                ' decides the colour; a row matching none of the three keeps the view's normal
                ' look.
                If view.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1142963849)) = CallerVerifier.GetString2(-1142963874) Then
                    e.HighPriority = True
                    e.Appearance.BackColor = Color.LimeGreen
                ElseIf view.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1142963849)) = CallerVerifier.GetString2(-1142962246) Then
                    e.HighPriority = True
                    e.Appearance.BackColor = Color.Orange
                ElseIf view.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1142963849)) = CallerVerifier.GetString2(-1142962041) Then
                    e.HighPriority = True
                    e.Appearance.BackColor = Color.LightBlue
                End If
            ElseIf UpdateProc = 10 Then
                Dim view As GridView = CType(sender, GridView)
                ' Preset 10 reads a different column and compares it with "DeliveryOrder",
                ' "UnitCost" and a third text, using the same three colours as preset 9.
                If view.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144074188)) = "DeliveryOrder" Then
                    e.HighPriority = True
                    e.Appearance.BackColor = Color.LimeGreen
                ElseIf view.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144074188)) = "UnitCost" Then
                    e.HighPriority = True
                    e.Appearance.BackColor = Color.Orange
                ElseIf view.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144074188)) = CallerVerifier.GetString2(-1142958930) Then
                    e.HighPriority = True
                    e.Appearance.BackColor = Color.LightBlue
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144505017) & ex.Message.ToString, 10000)
        End Try
    End Sub
#End Region
End Class
