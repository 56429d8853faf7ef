' Shows the result of a query, or a supplied DataSet, in a read-only DevExpress grid on a form
' whose bar items toggle grid features. The constructor only stores its arguments, sets bar item
' visibility and the starting selection options, and restores the window bounds. Load then binds
' the data, applies captions, removes columns, runs the toggle handlers, and sizes and fixes the
' columns. Closing the form saves its bounds. Double-click and the context menu open further forms
' for the focused row, keyed by a column value.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors

Public NotInheritable Class DataGridForm
    ''' <summary>
    ''' The three lists are replaced in the constructor by columnFields, columnCaptions and
    ''' removedColumns, which default to Nothing. MezokSablonKiirassal and MezokSablonSzelesseg feed
    ''' caption setting in Load, and MezokSablonFixedValue feeds column removal.
    ''' </summary>
    Dim MezokSablonKiirassal As List(Of String) = New List(Of String)
    Dim MezokSablonSzelesseg As List(Of String) = New List(Of String)
    Dim MezokSablonFixedValue As List(Of String) = New List(Of String)
    ''' <summary>
    ''' query is used for the first load when no DataSet is given, and for every refresh from the
    ''' bar.
    ''' </summary>
    Dim query As String
    ''' <summary>
    ''' An empty gridid makes Load best-fit the columns instead of applying stored widths.
    ''' </summary>
    Dim gridid As String
    ''' <summary>
    ''' Holds the fixedColumns argument, which Load hands to GridHelper.FixColumns.
    ''' </summary>
    Dim kovquery As String
    ''' <summary>
    ''' When set, this DataSet is bound directly in Load, and query is not run at that point.
    ''' </summary>
    Dim ds As DataSet
    ' The caption texts and key column names the form reads; they are not in the source, so each holds
    ' its own name, as the project's other missing text does.
    Private Const MindKijelol As String = NameOf(MindKijelol)
    Private Const Aramgrid As String = NameOf(Aramgrid)
    Private Const Siralista As String = NameOf(Siralista)
    Private Const LatszamiSorszam As String = NameOf(LatszamiSorszam)

    Public Sub New(ByVal sourceQuery As String, ByVal title As String, Optional ByVal formWidth As Integer = 1024, Optional ByVal formHeight As Integer = 728,
                   Optional ByVal layoutId As String = "", Optional ByVal fixedColumns As String = "", Optional ByVal showViewMenu As Boolean = True, Optional ByVal showFindPanel As Boolean = True,
                   Optional ByVal showGroupPanel As Boolean = True, Optional ByVal showAutoFilterRow As Boolean = True, Optional ByVal showFilterEditor As Boolean = True, Optional ByVal showMultiSelectOption As Boolean = True,
                   Optional ByVal showSelectModeOption As Boolean = True, Optional ByVal multiSelect As Boolean = True, Optional ByVal rowSelect As Boolean = True, Optional ByVal showFooter As Boolean = True,
                   Optional ByVal columnFields As List(Of String) = Nothing, Optional ByVal columnCaptions As List(Of String) = Nothing, Optional ByVal removedColumns As List(Of String) = Nothing, Optional ByVal dataSource As DataSet = Nothing)


        ' Ez a hívás szükséges a Windows Forms űrlap tervezőjéhez.
        InitializeComponent()

        query = sourceQuery
        Me.Text = title
        gridid = layoutId
        ds = dataSource
        kovquery = fixedColumns
        MezokSablonKiirassal = columnFields
        MezokSablonSzelesseg = columnCaptions
        MezokSablonFixedValue = removedColumns


        ' Each show flag is turned into a BarItemVisibility value through GridHelper.BoolToIndex,
        ' so the matching bar item is shown or hidden at creation.
        BarSubItem1.Visibility = CType(GridHelper.BoolToIndex(showViewMenu), BarItemVisibility)
        BarCheckItem1.Visibility = CType(GridHelper.BoolToIndex(showFindPanel), BarItemVisibility)
        BarCheckItem8.Visibility = CType(GridHelper.BoolToIndex(showGroupPanel), BarItemVisibility)
        BarCheckItem4.Visibility = CType(GridHelper.BoolToIndex(showAutoFilterRow), BarItemVisibility)
        BarButtonItem9.Visibility = CType(GridHelper.BoolToIndex(showFilterEditor), BarItemVisibility)
        BarCheckItem9.Visibility = CType(GridHelper.BoolToIndex(showMultiSelectOption), BarItemVisibility)
        BarCheckItem5.Visibility = CType(GridHelper.BoolToIndex(showSelectModeOption), BarItemVisibility)
        ' These settings hold only until Load calls the BarCheckItem9 and BarCheckItem5 handlers,
        ' which reset MultiSelect and MultiSelectMode from those items' checked state.
        GridView1.OptionsSelection.MultiSelect = multiSelect
        If rowSelect = True Then
            GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If

        ' The footer flag goes to the check item rather than to the view; Load's call to its
        ' handler copies it into GridView1.
        BarCheckItem10.Checked = showFooter
        ' CShort narrows the size, so a width or height above 32767 raises an OverflowException
        ' here. SaveFormBounds on close is the counterpart.
        Call FormLauncher.RestoreFormBounds(Me, CShort(formWidth), CShort(formHeight))
    End Sub


    Private Sub DataGridForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Pairs with RestoreFormBounds in the constructor.
        Call FormLauncher.SaveFormBounds(Me)
    End Sub

    Private Sub DataGridForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            GridHelper.AddDefaultComboItems(RepositoryItemComboBox1)

            PriceBar.EditValue = TranslationModule.Translate(Aramgrid)

            ' A supplied DataSet takes precedence over the query. Either way, the columns must
            ' exist before the caption, removal, fitting and fixing steps below.
            If ds Is Nothing Then Call DataAccess2.BindGridFromCode(GridControl1, query) Else GridControl1.DataSource = ds
            ' Captions are set only when the field list exists; the caption list is passed as is,
            ' even when Nothing.
            If MezokSablonKiirassal IsNot Nothing Then Call GridHelper.SetGridColumnCaptions(GridView1, MezokSablonKiirassal, MezokSablonSzelesseg)
            If MezokSablonFixedValue IsNot Nothing Then Call GridHelper.RemoveGridColumns(GridView1, MezokSablonFixedValue)

            GridView1.OptionsBehavior.Editable = False
            GridView1.OptionsFind.HighlightFindResults = True
            ' The handlers are called directly with Nothing arguments, which they never read, to
            ' push each check item's state into GridView1. BarCheckItem2 is not synced here, so
            ' ColumnAutoWidth keeps its designer value until toggled.
            BarCheckItem1_CheckedChanged(Nothing, Nothing)
            BarCheckItem8_CheckedChanged(Nothing, Nothing)
            BarCheckItem4_CheckedChanged(Nothing, Nothing)
            BarCheckItem5_CheckedChanged(Nothing, Nothing)
            BarCheckItem9_CheckedChanged(Nothing, Nothing)
            BarCheckItem10_CheckedChanged(Nothing, Nothing)
            ' With no layout id, columns are sized to their content; otherwise GridHelper applies
            ' the widths stored for that id. A Nothing layoutId makes Length throw, which lands in
            ' the Catch below.
            If gridid.Length = 0 Then GridView1.BestFitColumns() Else Call GridHelper.ApplyColumnWidths(GridControl1, GridView1, Me, gridid, False, False)
            Call GridHelper.FixColumns(GridControl1, GridView1, kovquery)

        Catch ex As Exception
            ' Any failure above skips the remaining steps and is reported through a timed alert,
            ' while the form stays open.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally
            ' Translation runs in Finally, so captions are translated even when loading failed.
            Call TranslationModule.TranslateForm(Me, BarManager1, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' AllowFindPanel and AlwaysVisible are switched together, and the panel is shown or hidden
    ''' explicitly, so the view follows the check item at once.
    ''' </summary>
    Private Sub BarCheckItem1_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItem1.CheckedChanged
        If BarCheckItem1.Checked = True Then
            With Me.GridView1.OptionsFind
                .AllowFindPanel = True
                .AlwaysVisible = True
            End With
            Me.GridView1.ShowFindPanel()
        Else
            With Me.GridView1.OptionsFind
                .AllowFindPanel = False
                .AlwaysVisible = False
            End With
            Me.GridView1.HideFindPanel()
        End If
    End Sub

    Private Sub BarCheckItem8_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItem8.CheckedChanged
        GridView1.OptionsView.ShowGroupPanel = BarCheckItem8.Checked
    End Sub

    Private Sub BarCheckItem4_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItem4.CheckedChanged
        GridView1.OptionsView.ShowAutoFilterRow = BarCheckItem4.Checked
    End Sub

    Private Sub BarButtonItem10_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem10.ItemClick
        GridView1.ShowPrintPreview()
    End Sub

    Private Sub BarButtonItem7_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        Try
            ' MainView may be another view type, in which case export does nothing.
            Dim view As GridView = TryCast(Me.GridControl1.MainView, GridView)
            If view Is Nothing Then Return
            ' PriceBar's current value is passed as a string to the export; any export error is
            ' swallowed.
            Call GridHelper.ExportGridView(GridControl1, view, CStr(PriceBar.EditValue), False, True)
        Catch
        End Try
    End Sub

    Private Sub GridView1_RowIndicatorCustomDrawEvent(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView1.CustomDrawRowIndicator
        Dim view As GridView = CType(sender, GridView)
        ' Data rows have handles starting at 0 and group rows have negative handles, so only data
        ' rows are numbered, with handle 0 shown as 1.
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString
        End If
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Call GridHelper.SetCustomizationVisible(GridView1, True)
    End Sub

    Private Sub BarButtonItem9_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem9.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(Me.GridView1)
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Call GridHelper.SetColumnsVisibility(GridView1, False, False, False)
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Call GridHelper.SetColumnsVisibility(GridView1, True, False, False)
    End Sub

    Private Sub BarCheckItem5_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItem5.CheckedChanged
        ' Checked means whole-row selection and unchecked means cell selection; the caption is
        ' swapped to a translated text for each state.
        If BarCheckItem5.Checked Then
            Me.BarCheckItem5.Caption = TranslationModule.Translate("Sor magasság optimalizálása")
            GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            Me.BarCheckItem5.Caption = TranslationModule.Translate(MindKijelol)
            GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub BarCheckItem9_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItem9.CheckedChanged
        Me.GridView1.OptionsSelection.MultiSelect = Me.BarCheckItem9.Checked
    End Sub

    Private Sub BarButtonItem3_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            ' The wait form is shown before query is rerun, and Finally closes it even when
            ' binding fails; that error is ignored. The query is rerun even if the form was opened
            ' with a DataSet.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Call DataAccess2.BindGridFromCode(Me.GridControl1, query)
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub BarCheckItem2_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItem2.CheckedChanged
        GridView1.OptionsView.ColumnAutoWidth = BarCheckItem2.Checked
    End Sub

    Private Sub BarCheckItem10_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItem10.CheckedChanged
        GridView1.OptionsView.ShowFooter = BarCheckItem10.Checked
    End Sub

    Private Sub GridView1_DoubleClick(sender As Object, e As EventArgs) Handles GridView1.DoubleClick
        ' GetDataRow gives Nothing when no data row is focused, for example on a group row, and
        ' the next line stops there.
        Dim currentRow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If currentRow Is Nothing Then Return
        ' The Siralista column value is cast to Integer; a missing column or a DBNull value throws
        ' here and is not caught.
        FormLauncher.OpenGridDetail(Me, CType(currentRow(Siralista), Integer), GridControl1, String.Empty, Nothing, False, GridView1, False, False, True)
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        ' The context menu reuses the double-click path, whose arguments are never read.
        GridView1_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        Dim currentRow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If currentRow Is Nothing Then Return
        ' Uses the same focused-row guard as the double-click, but is keyed by the LatszamiSorszam
        ' column and also passes the Siralista column name.
        FormLauncher.OpenLookUpSearchGrid(Me, CType(currentRow(LatszamiSorszam), Integer), GridControl1, String.Empty, Nothing, False, Nothing, GridView1, Nothing, Siralista, Nothing)
    End Sub
End Class
