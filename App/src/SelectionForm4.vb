' Shows records from a fixed query in a main grid with two flag columns, a linked grid of rows for
' the focused record, and a summary grid for the focused linked row. Load_Form_UL binds the main
' grid through Grid_Kayitlar. Sub_Ogeleri_Cagir then presets each row's flags from a stored code
' list. A change of focus runs Grid_Kayitlar_Detay, which always finishes by calling
' Grid_Kayitlar_Mali. IsLoaded is shared by the bulk-check routines and UpdateCheckedCount, so the
' checked-row counter is computed once after a batch instead of once per cell. The codes of
' checked rows are joined by Selected_Codes_Onlygrid_UL and passed to BatchProcessForm.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

''' <summary>
''' The column whose name is read into colKMESEC is the user's check column, and every check,
''' uncheck and count routine here works on that one column.
''' </summary>
Public Class SelectionForm4

    ''' <summary>
    ''' True only while a bulk update of the check column is running. UpdateCheckedCount returns at
    ''' once while it is set, and each bulk routine clears it in Finally before one final recount.
    ''' </summary>
    Public IsLoaded As Boolean = False
    ''' <summary>
    ''' Only the visibility and selection arguments are applied here. initialKeys is kept in
    ''' teFiltre2 and applied after the grid is loaded, because the rows do not exist yet during
    ''' construction.
    ''' </summary>
    Sub New(Optional ByVal intWidth As Integer = 1024, Optional ByVal intHeight As Integer = 728, Optional ByVal teClientID As String = "", Optional ByVal teFiltre As String = "", Optional ByVal showViewMenu As Boolean = True, Optional ByVal showFindPanel As Boolean = True, Optional ByVal showGroupPanel As Boolean = True, Optional ByVal showAutoFilter As Boolean = True, Optional ByVal showFilterEditor As Boolean = True, Optional ByVal showMultiSelect As Boolean = True, Optional ByVal showMultiSelectMode As Boolean = True, Optional ByVal multiSelect As Boolean = True, Optional ByVal rowSelect As Boolean = True, Optional ByVal initialKeys As String = "")
        InitializeComponent()
        ' Nothing is turned into an empty string so the Length test at the end of Load_Form_UL
        ' cannot throw.
        teFiltre2 = initialKeys
        If teFiltre2 Is Nothing Then teFiltre2 = String.Empty

        ' Master query run by Grid_Kayitlar and Grid_Kayitlar_Load. The parts are joined with
        ' DatabaseHelper.LineSeparator so each part starts on its own line of the SQL text.
        sSQL1 =
CallerVerifier.GetString2(-1144140264) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176990) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143177016) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143177045) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143177040) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143177058) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143177113) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143177149) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143177181) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143177216) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176721) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176718) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176750) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176784) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176801) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176834) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176955)

        ' Initial value of sSQL2. Grid_Kayitlar_Load uses it only for the schema of the detail
        ' table. Grid_Kayitlar_Detay and Grid_Kayitlar_Mali overwrite the field with their own
        ' queries, so after any focus change it no longer holds this text.
        sSQL2 =
CallerVerifier.GetString2(-1144140264) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176990) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143177016) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143177045) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143177040) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176480) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143177113) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143177149) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176504) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176534) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176567) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176556) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176589) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176610) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176642) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176700) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176224) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176244) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176287) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176310) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176297) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176384) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176411) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176422) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143175943) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143175970) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176013) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176035) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176077) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176110) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176138) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176176) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143175689) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143175762) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143175801) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143175814) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143175842) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143175876) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143175920) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143175477) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143175468) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143175543) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143175569) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143175614) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143175645) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143175679) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143175169) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143175209) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143175242) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143175273) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143175312) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143175332) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143175363) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143175397) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143174938) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143174975) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143175006) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143175039) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143175019) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143175049) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143175086) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143175116) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176721) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176718) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176750) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176784) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143176801) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143175144) & DatabaseHelper.LineSeparator &
CallerVerifier.GetString2(-1143174710)

        ' Stored for the form's lifetime. Nothing else in this class reads it.
        Me.teClientID = teClientID
        ' GridHelper.BoolToIndex maps each flag to an index that is cast to BarItemVisibility, so
        ' a False argument hides the matching bar item.
        ViewMenu.Visibility = CType(GridHelper.BoolToIndex(showViewMenu), BarItemVisibility)
        FindPanelItem.Visibility = CType(GridHelper.BoolToIndex(showFindPanel), BarItemVisibility)
        GroupPanelItem.Visibility = CType(GridHelper.BoolToIndex(showGroupPanel), BarItemVisibility)
        AutoFilterItem.Visibility = CType(GridHelper.BoolToIndex(showAutoFilter), BarItemVisibility)
        FilterItem.Visibility = CType(GridHelper.BoolToIndex(showFilterEditor), BarItemVisibility)
        MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(showMultiSelect), BarItemVisibility)
        MultiSelectModeItem.Visibility = CType(GridHelper.BoolToIndex(showMultiSelectMode), BarItemVisibility)
        ' The bar items' Checked states are set to match these two settings, so the MultiSelect
        ' handlers that copy them into the view at Load time keep the caller's choices.
        MultiSelectItem.Checked = multiSelect
        ' The view options are also set directly here, so the grid honours the choices before Load
        ' re-runs the handlers.
        MultiSelectModeItem.Checked = rowSelect
        MainView.OptionsSelection.MultiSelect = multiSelect
        If rowSelect Then
            MainView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MainView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    ''' <summary>
    ''' teFiltre2 holds the comma-separated keys that ApplyCheckedKeys checks once Load_Form_UL has
    ''' filled the grid.
    ''' </summary>
    Private teClientID, teFiltre2 As String
    ''' <summary>
    ''' Last count of rows whose check cell is True. UpdateCheckedCount recomputes it from zero each
    ''' time and shows it in CountLabel.
    ''' </summary>
    Private intBarSelectCount As Integer
    ''' <summary>
    ''' Used only by Grid_Kayitlar_Load to hold the master and detail tables and the relation
    ''' between them.
    ''' </summary>
    Private dsRelation As New DataSet
    ''' <summary>
    ''' Extra SQL fetched in Load_Form_UL. While it is empty, Grid_Kayitlar_Detay builds its shorter
    ''' query without it.
    ''' </summary>
    Private relationSql As String = String.Empty
    Private sSQL1, sSQL2 As String

    ''' <summary>
    ''' Saves the window bounds and clears this form's registration in ServiceRegistry. Any
    ''' exception is swallowed so closing is never blocked.
    ''' </summary>
    Private Sub Frm_Clients_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            Call FormLauncher.SaveFormBounds(Me)
            Call ServiceRegistry.SetSelectionForm4(Nothing)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds the main grid to a fresh result of sSQL1 plus two added flag columns. Finally always
    ''' runs Sub_Ogeleri_Cagir, so the flags are set again even after a failed load.
    ''' </summary>
    Private Sub Grid_Kayitlar()
        Try
            Dim dt As DataTable = DatabaseHelper.FillTable(sSQL1, CallerVerifier.GetString2(-1143174159), DatabaseHelper.BuildRecordText(0, String.Empty))
            ' The check column has its data type resolved by name. AllowDBNull is False with a
            ' default of False, so new rows never hold DBNull in it.
            Dim dc As New DataColumn(CallerVerifier.GetString2(-1144258481), Type.GetType(CallerVerifier.GetString2(-1144185892)))
            dc.AllowDBNull = False
            dc.DefaultValue = False
            dt.Columns.Add(dc)
            ' Both added columns are moved to ordinal 1, so the later one ends up first. Example:
            ' [A,B,C] becomes [A,check,B,C] here, then [A,second,check,B,C] after the next
            ' SetOrdinal.
            dt.Columns(CallerVerifier.GetString2(-1144258481)).SetOrdinal(1)
            ' The second flag column allows DBNull but still defaults to False.
            Dim dc2 As New DataColumn(CallerVerifier.GetString2(-1143174196), Type.GetType(CallerVerifier.GetString2(-1144185892)))
            dc2.AllowDBNull = True
            dc2.DefaultValue = False
            dt.Columns.Add(dc2)
            dt.Columns(CallerVerifier.GetString2(-1143174196)).SetOrdinal(1)
            MainGrid.DataSource = dt
        Catch ex As Exception
            ' The error is shown for 10000 ms and the grid keeps its previous DataSource.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Sub_Ogeleri_Cagir()
        End Try
    End Sub

    ''' <summary>
    ''' Each change of the focused main row reloads the linked grid and, through it, the summary
    ''' grid.
    ''' </summary>
    Private Sub MainView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles MainView.FocusedRowChanged
        Call Grid_Kayitlar_Detay()
    End Sub

    ''' <summary>
    ''' Reads the focused row's code, queries the rows linked to it and binds them to LinkedGrid
    ''' with fixed captions, widths, decimals and footer sums. SummaryGrid is cleared first, then
    ''' refilled by Grid_Kayitlar_Mali in Finally.
    ''' </summary>
    Private Sub Grid_Kayitlar_Detay()
        Dim dataRow As DataRow
        Try
            ' The cell is converted to Integer implicitly. A null or non-numeric code throws,
            ' which goes to the Catch and leaves LinkedGrid empty.
            Dim groupCode As Integer = MainView.GetRowCellValue(MainView.FocusedRowHandle, CallerVerifier.GetString2(-1143174185))
            ' When relationSql is present, the code is embedded twice and relationSql is appended.
            ' Otherwise only the first condition with the code is used.
            If relationSql.Length > 0 Then
                sSQL2 = CallerVerifier.GetString2(-1143174240) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143173937) & groupCode & CallerVerifier.GetString2(-1143173983) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143174076) & groupCode & CallerVerifier.GetString2(-1143174088) & relationSql & CallerVerifier.GetString2(-1144100262)
            Else
                sSQL2 = CallerVerifier.GetString2(-1143174240) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143173937) & groupCode
            End If
            ' The result is named by the second argument, as the other FillTable calls are.
            Dim dt1 As DataTable = DatabaseHelper.FillTable(sSQL2, CallerVerifier.GetString2(-1144032503), DatabaseHelper.BuildRecordText(0, String.Empty))
            Dim satirSec As DataRow
            ' Lookup table used below to overwrite one column of each linked row.
            Dim dtTutulacakKodlar As DataTable = DataAccess2.FillDataTable(CallerVerifier.GetString2(-1143174139), CallerVerifier.GetString2(-1143173734))
            ' Exit Sub still runs the Finally block, so Grid_Kayitlar_Mali is called even when the
            ' query returned Nothing.
            If dt1 Is Nothing Then
                Exit Sub
            End If
            For Each dataRow In dt1.Rows
                ' Only rows with a non-empty value in this column take part in the lookup.
                If (Not (dataRow(CallerVerifier.GetString2(-1143173739)).ToString.Length = 0)) Then
                    For Each satirSec In dtTutulacakKodlar.Rows
                        ' The first lookup row with an equal key wins. Exit For stops the scan, so
                        ' later duplicates in dtTutulacakKodlar are ignored.
                        If (dataRow(CallerVerifier.GetString2(-1144249874)) = satirSec(CallerVerifier.GetString2(-1143153839))) Then
                            ' BeginEdit and EndEdit wrap the single assignment so the row commits
                            ' the change as one edit.
                            dataRow.BeginEdit()
                            dataRow(CallerVerifier.GetString2(-1144117929)) = satirSec(CallerVerifier.GetString2(-1144123753))
                            dataRow.EndEdit()

                            Exit For
                        End If
                    Next
                End If
            Next
            LinkedGrid.DataSource = dt1
            ' Clearing the summary here means it stays empty unless Grid_Kayitlar_Mali binds new
            ' data.
            SummaryGrid.DataSource = Nothing
            ' Each column named in these lines must exist in the result. A missing name throws,
            ' and the Catch then unbinds LinkedGrid.
            LinkedView.Columns(CallerVerifier.GetString2(-1143173762)).Visible = False
            LinkedView.Columns(CallerVerifier.GetString2(-1143174185)).Visible = False
            LinkedView.Columns(CallerVerifier.GetString2(-1144622751)).Visible = False
            LinkedView.Columns(CallerVerifier.GetString2(-1143173817)).Visible = False
            ' Three numeric columns are shown with 2 decimals, and two of them also get a footer
            ' summary below.
            Call GridHelper.FormatNumericColumnDecimals(LinkedView, CallerVerifier.GetString2(-1144234504), 2)
            Call GridHelper.FormatNumericColumnDecimals(LinkedView, CallerVerifier.GetString2(-1143173806), 2)
            Call GridHelper.FormatNumericColumnDecimals(LinkedView, CallerVerifier.GetString2(-1143173842), 2)
            LinkedView.Columns(CallerVerifier.GetString2(-1144117929)).Caption = CallerVerifier.GetString2(-1144250686)
            LinkedView.Columns(CallerVerifier.GetString2(-1144249874)).Caption = CallerVerifier.GetString2(-1144212439)
            LinkedView.Columns(CallerVerifier.GetString2(-1144123356)).Caption = CallerVerifier.GetString2(-1144234618)
            LinkedView.Columns(CallerVerifier.GetString2(-1144234504)).Caption = CallerVerifier.GetString2(-1144783095)
            LinkedView.Columns(CallerVerifier.GetString2(-1143173806)).Caption = CallerVerifier.GetString2(-1144099913)
            LinkedView.Columns(CallerVerifier.GetString2(-1143173842)).Caption = CallerVerifier.GetString2(-1143173852)
            LinkedView.Columns(CallerVerifier.GetString2(-1144117929)).Width = 230
            LinkedView.Columns(CallerVerifier.GetString2(-1144249874)).Width = 90
            LinkedView.Columns(CallerVerifier.GetString2(-1144123356)).Width = 70
            LinkedView.Columns(CallerVerifier.GetString2(-1144234504)).Width = 70
            LinkedView.Columns(CallerVerifier.GetString2(-1143173806)).Width = 80
            LinkedView.Columns(CallerVerifier.GetString2(-1143173842)).Width = 80
            LinkedView.Columns(CallerVerifier.GetString2(-1143173739)).Width = 150
            ' An empty string is passed as the third argument to GridHelper.AddFooterSummary, with
            ' 2 decimals.
            Call GridHelper.AddFooterSummary(LinkedView, CallerVerifier.GetString2(-1143173806), String.Empty, 2)
            Call GridHelper.AddFooterSummary(LinkedView, CallerVerifier.GetString2(-1143173842), String.Empty, 2)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            ' Leaves LinkedGrid unbound so it shows no rows from a failed load.
            LinkedGrid.DataSource = Nothing
        Finally
            ' Runs after success or failure. With LinkedGrid unbound, the cell read inside it
            ' fails and that failure is swallowed.
            Grid_Kayitlar_Mali()

        End Try

    End Sub

    ''' <summary>
    ''' Focus moves inside the linked grid refresh only the summary grid.
    ''' </summary>
    Private Sub LinkedView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles LinkedView.FocusedRowChanged
        Call Grid_Kayitlar_Mali()
    End Sub
    ''' <summary>
    ''' Fills SummaryGrid from the focused linked row, but only when the first entry of
    ''' FormLauncher.CodeChars matches the string tested. In every other case it does nothing, and
    ''' the grid stays as Grid_Kayitlar_Detay left it. All errors are swallowed silently.
    ''' </summary>
    Private Sub Grid_Kayitlar_Mali()
        Try
            ' Reads the same column that Grid_Kayitlar_Detay hides in LinkedView, so the hidden
            ' value still drives this query.
            Dim groupCode As Integer = LinkedView.GetRowCellValue(LinkedView.FocusedRowHandle, CallerVerifier.GetString2(-1143173762))
            If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144101506) Then

                ' Reuses the sSQL2 field, replacing the detail query that was stored there.
                sSQL2 = CallerVerifier.GetString2(-1143173877) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143173482) & groupCode & CallerVerifier.GetString2(-1143173567)
                Dim dtcost As DataTable = DatabaseHelper.FillTable(sSQL2, CallerVerifier.GetString2(-1143173586), DatabaseHelper.BuildRecordText(0, String.Empty))
                SummaryGrid.DataSource = dtcost
                SummaryView.Columns(CallerVerifier.GetString2(-1143173762)).Visible = False
                SummaryView.Columns(CallerVerifier.GetString2(-1144254436)).Width = 110
                SummaryView.Columns(CallerVerifier.GetString2(-1144258481)).Width = 120
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Builds a master-detail binding through dsRelation instead of a flat table. DataTable.Clone
    ''' copies only the schema, so both tables added to dsRelation start without rows.
    ''' </summary>
    Private Sub Grid_Kayitlar_Load()
        Try
            Dim dt As DataTable = DatabaseHelper.FillTable(sSQL1, CallerVerifier.GetString2(-1143174159), DatabaseHelper.BuildRecordText(0, String.Empty))
            Dim gridView2 As GridView
            Dim dc As New DataColumn(CallerVerifier.GetString2(-1144258481), Type.GetType(CallerVerifier.GetString2(-1144185892)))
            dc.AllowDBNull = False
            dc.DefaultValue = False
            dt.Columns.Add(dc)
            dt.Columns(CallerVerifier.GetString2(-1144258481)).SetOrdinal(1)
            Dim dc2 As New DataColumn(CallerVerifier.GetString2(-1143174196), Type.GetType(CallerVerifier.GetString2(-1144185892)))
            dc2.AllowDBNull = True
            dc2.DefaultValue = False
            dt.Columns.Add(dc2)
            dt.Columns(CallerVerifier.GetString2(-1143174196)).SetOrdinal(1)
            ' Adding a table whose name already exists in dsRelation throws, so this routine can
            ' succeed only once per form instance.
            dsRelation.Tables.Add(dt.Clone)
            ' sSQL2 is executed here only for its result's schema. If a detail method has already
            ' run, the field holds that method's query instead of the constructor's.
            dsRelation.Tables.Add(DatabaseHelper.FillTable(sSQL2, CallerVerifier.GetString2(-1144032503), DatabaseHelper.BuildRecordText(0, String.Empty)).Clone)
            Dim dr As DataRelation
            ' Both tables are found by the names given to FillTable, and both must contain the
            ' code column for the relation.
            Dim dc1 As DataColumn = dsRelation.Tables(CallerVerifier.GetString2(-1143174159)).Columns(CallerVerifier.GetString2(-1143174185))
            Dim dc3 As DataColumn = dsRelation.Tables(CallerVerifier.GetString2(-1144032503)).Columns(CallerVerifier.GetString2(-1143174185))
            ' The relation links the code column of the master table to the code column of the
            ' detail table, and its name is also the key of the level node below.
            dr = New DataRelation(CallerVerifier.GetString2(-1144054754), dc1, dc3)
            dsRelation.Relations.Add(dr)
            MainGrid.DataSource = dsRelation.Tables(CallerVerifier.GetString2(-1143174159))
            gridView2 = New GridView(MainGrid)
            ' The level node name must equal the relation name for MainGrid to use gridView2 for
            ' the related rows.
            MainGrid.LevelTree.Nodes.Add(CallerVerifier.GetString2(-1144054754), gridView2)
            gridView2.ViewCaption = TranslationModule.Translate(CallerVerifier.GetString2(-1143173576))
            ' VisibleIndex -1 hides the code column in both levels while keeping it in the data.
            MainView.Columns(CallerVerifier.GetString2(-1143174185)).VisibleIndex = -1
            gridView2.PopulateColumns(dsRelation.Tables(CallerVerifier.GetString2(-1144032503)))
            gridView2.Columns(CallerVerifier.GetString2(-1143174185)).VisibleIndex = -1
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' As in Grid_Kayitlar, the flags are reset whether or not binding succeeded.
            Sub_Ogeleri_Cagir()
        End Try

    End Sub

    ''' <summary>
    ''' Presets the two flag columns for every data row with a non-empty code from a stored list of
    ''' codes. Codes in the list get check False and second flag True. All others, or every row if
    ''' the list is Nothing, get check True and second flag False. Example: list {A,B} and codes A,
    ''' C, empty gives A false/true, C true/false, and the empty row left at its defaults.
    ''' </summary>
    Private Sub Sub_Ogeleri_Cagir()
        Try
            Dim GroupList As New List(Of String)
            GroupList = DataAccess2.ReadStringList(CallerVerifier.GetString2(-1143173615))
            ' Set before the loop so that any cell-change handler raised by SetRowCellValue skips
            ' counting.
            IsLoaded = True
            ' The last False argument lets this run while another wait form is already open, such
            ' as the one shown by Load_Form_UL.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim colKMESEC, colEvetHayir, colCODE As GridColumn
            colKMESEC = MainView.Columns(CallerVerifier.GetString2(-1144258481))
            colEvetHayir = MainView.Columns(CallerVerifier.GetString2(-1143174196))
            colCODE = MainView.Columns(CallerVerifier.GetString2(-1143174185))
            ' BeginUpdate and EndUpdate keep the grid from repainting for every cell set in the
            ' loop.
            MainGrid.BeginUpdate()
            For i = 0 To MainView.DataRowCount - 1
                ' A DBNull code gives an empty string and the row is skipped. A Nothing value
                ' throws and ends the loop through the Catch.
                If MainView.GetRowCellValue(i, colCODE).ToString.Length > 0 Then
                    If Not GroupList Is Nothing Then
                        If Not GroupList.Contains(CStr(MainView.GetRowCellValue(i, colCODE))) Then
                            MainView.SetRowCellValue(i, colKMESEC, True)
                            MainView.SetRowCellValue(i, colEvetHayir, False)
                        Else
                            MainView.SetRowCellValue(i, colKMESEC, False)
                            MainView.SetRowCellValue(i, colEvetHayir, True)
                        End If
                    Else
                        MainView.SetRowCellValue(i, colKMESEC, True)
                        MainView.SetRowCellValue(i, colEvetHayir, False)
                    End If
                End If
            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Always restores drawing, clears the busy flag and recounts from the cells, so
            ' CountLabel matches the final state even after an error.
            MainGrid.EndUpdate()
            IsLoaded = False
            UpdateCheckedCount(-1, False)
            ' CloseForm(False) does not throw when no wait form is open.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Makes every main-grid column read-only. Load_Form_UL calls it after binding and then
    ''' re-enables only the check column, so it must run after the columns exist.
    ''' </summary>
    Private Sub Col_Lock()
        For c As Integer = 0 To MainView.Columns.Count - 1
            MainView.Columns(c).OptionsColumn.AllowEdit = False
        Next
    End Sub

    ''' <summary>
    ''' Startup order matters: bounds and registration come first, then the grid is bound, then
    ''' relationSql is loaded, then view options and column layout are applied to the bound columns.
    ''' Finally translates the form and applies the initial keys.
    ''' </summary>
    Private Sub Load_Form_UL(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' 900 and 650 are passed as the fallback size when no saved bounds are restored.
            Call FormLauncher.RestoreFormBounds(Me, 900, 650)
            Call ServiceRegistry.SetSelectionForm4(Me)
            ' For this value of the first FormLauncher.CodeChars entry the summary grid is hidden
            ' and the linked grid takes its space.
            If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144099316) Then
                SummaryGrid.Visible = False
                LinkedGrid.Dock = DockStyle.Fill
            End If
            ' This runs before relationSql is loaded, so any detail load triggered while binding
            ' uses the shorter query.
            Call Grid_Kayitlar()
            relationSql = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144044582) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143173208), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1143173198))
            ' With no relation SQL, the user is warned and the activation form is shown unless an
            ' owned form with that name can be activated. Loading then continues.
            If relationSql.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143173269)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143172880)) Then
                    Me.AddOwnedForm(AppHost.AppHost.ActivationForm)
                    AppHost.AppHost.ActivationForm.Show()
                End If
            End If

            ' The view is made editable so the check column can be edited. Col_Lock below
            ' restricts editing to that one column.
            MainView.OptionsBehavior.Editable = True
            MainView.OptionsFind.HighlightFindResults = True
            FindPanelItem.Checked = True
            ' The handlers are called directly so their settings are applied even when setting
            ' Checked raised no CheckedChanged event. The group panel uses the item's current
            ' state.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            GroupPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem.Checked = True
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            ' Applies the row and multi-select states that the constructor put into the bar items.
            MultiSelectModeItem_CheckedChanged(Nothing, Nothing)
            MultiSelectItem_CheckedChanged(Nothing, Nothing)
            Col_Lock()
            ' Only the check column is editable. It is pinned to the left and shaded so it stays
            ' in view while scrolling.
            MainView.Columns(CallerVerifier.GetString2(-1144258481)).OptionsColumn.AllowEdit = True
            MainView.Columns(CallerVerifier.GetString2(-1144258481)).Fixed = FixedStyle.Left
            MainView.Columns(CallerVerifier.GetString2(-1144258481)).AppearanceCell.BackColor = Color.LightPink
            ' Each column named here must exist in sSQL1's result. A missing one throws, and the
            ' remaining layout is skipped.
            MainView.Columns(CallerVerifier.GetString2(-1143172903)).Caption = CallerVerifier.GetString2(-1144368536)
            MainView.Columns(CallerVerifier.GetString2(-1143174185)).Caption = CallerVerifier.GetString2(-1143172945)
            MainView.Columns(CallerVerifier.GetString2(-1143173806)).Caption = CallerVerifier.GetString2(-1143172966)
            MainView.Columns(CallerVerifier.GetString2(-1144236765)).Caption = CallerVerifier.GetString2(-1143173005)
            MainView.Columns(CallerVerifier.GetString2(-1143173080)).Caption = CallerVerifier.GetString2(-1144835434)
            MainView.Columns(CallerVerifier.GetString2(-1143173069)).Caption = CallerVerifier.GetString2(-1143173120)
            MainView.Columns(CallerVerifier.GetString2(-1143172615)).Caption = CallerVerifier.GetString2(-1143172662)
            MainView.Columns(CallerVerifier.GetString2(-1143172689)).Caption = CallerVerifier.GetString2(-1143172673)
            GridHelper.FormatNumericColumnDecimals(MainView, CallerVerifier.GetString2(-1143173806), 2)
            MainView.Columns(CallerVerifier.GetString2(-1143174196)).Width = 60
            MainView.Columns(CallerVerifier.GetString2(-1143172903)).Width = 65
            MainView.Columns(CallerVerifier.GetString2(-1144258481)).Width = 55
            MainView.Columns(CallerVerifier.GetString2(-1143174185)).Width = 90
            MainView.Columns(CallerVerifier.GetString2(-1143173806)).Width = 90
            MainView.Columns(CallerVerifier.GetString2(-1143172689)).Width = 120
            MainView.Columns(CallerVerifier.GetString2(-1143172615)).Width = 190
            MainView.Columns(CallerVerifier.GetString2(-1143173080)).Width = 120
            MainView.Columns(CallerVerifier.GetString2(-1143173069)).Width = 120
            ' Footer summary on the one numeric column of the main grid, with 2 decimals.
            GridHelper.AddFooterSummary(MainView, CallerVerifier.GetString2(-1143173806), String.Empty, 2)

        Catch ex As Exception
            ' The wait form is closed before the message box so it does not sit over the error.
            SplashScreenManager.CloseForm(False)
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
            Call Me.CenterToScreen()

            ' Initial keys are applied last, after Sub_Ogeleri_Cagir, so they override its preset
            ' check values.
            If teFiltre2.Length > 0 Then
                Call ApplyCheckedKeys(teFiltre2)
            End If
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Shows or hides the find panel, and sets AlwaysVisible so it stays open while checked.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            MainView.OptionsFind.AllowFindPanel = True
            MainView.OptionsFind.AlwaysVisible = True
            MainView.ShowFindPanel()
        Else
            MainView.OptionsFind.AllowFindPanel = False
            MainView.OptionsFind.AlwaysVisible = False
            MainView.HideFindPanel()
        End If
    End Sub

    Private Sub GroupPanelItem_CheckedChanged(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles GroupPanelItem.CheckedChanged
        MainView.OptionsView.ShowGroupPanel = GroupPanelItem.Checked
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        MainView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' Shows the view's column customization window through GridHelper.
    ''' </summary>
    Private Sub CollapseItem_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles CollapseItem.ItemClick
        GridHelper.SetCustomizationVisible(MainView, True)
    End Sub

    ''' <summary>
    ''' Opens the filter editor through GridHelper.ShowFilterEditorOnSecondColumn.
    ''' </summary>
    Private Sub FiltreIslemi(sender As Object, e As ItemClickEventArgs) Handles FilterItem.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(MainView)
    End Sub

    ''' <summary>
    ''' Passes False as the first flag to GridHelper.SetColumnsVisibility, while SelectAllItem
    ''' passes True. Both pass False for the other two.
    ''' </summary>
    Private Sub SelectNoneItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SelectNoneItem.ItemClick
        GridHelper.SetColumnsVisibility(MainView, False, False, False)
    End Sub

    Private Sub SelectAllItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SelectAllItem.ItemClick
        GridHelper.SetColumnsVisibility(MainView, True, False, False)
    End Sub

    ''' <summary>
    ''' Switches between row and cell selection and swaps the caption to the matching translated
    ''' text.
    ''' </summary>
    Private Sub MultiSelectModeItem_CheckedChanged(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles MultiSelectModeItem.CheckedChanged
        If MultiSelectModeItem.Checked Then
            MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144292194))
            MainView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144307604))
            MainView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub MultiSelectItem_CheckedChanged(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        MainView.OptionsSelection.MultiSelect = MultiSelectItem.Checked
    End Sub

    ''' <summary>
    ''' Public so other code can reload the grid. It re-runs the full bind and flag preset, which
    ''' discards any check marks the user set. Errors are swallowed, and the wait form is always
    ''' closed.
    ''' </summary>
    Public Sub ReloadMain(sender As Object, e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Grid_Kayitlar()
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub AutoWidthItem_CheckedChanged(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles AutoWidthItem.CheckedChanged
        MainView.OptionsView.ColumnAutoWidth = AutoWidthItem.Checked
    End Sub

    Private Sub CloseMenuItem_Click(sender As Object, e As EventArgs) Handles CloseMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Recounts checked rows into CountLabel. With rowi = -1, every row's check cell is read.
    ''' Otherwise row rowi counts as bol and all other rows are read from their cells, because
    ''' during CellValueChanging the cell still holds its old value. Example: rows 0 and 3 checked
    ''' and row 1 being ticked gives 3 before the value is committed.
    ''' </summary>
    Public Sub UpdateCheckedCount(ByVal rowi As Integer, ByVal bol As Boolean)
        Try
            ' Bulk routines set IsLoaded so this returns without touching intBarSelectCount or
            ' CountLabel.
            If IsLoaded Then Exit Sub
            Try
                Dim columnKMESEC As GridColumn = MainView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))
                intBarSelectCount = 0
                For i = 0 To MainView.DataRowCount - 1
                    If rowi = -1 Then
                        If MainView.GetRowCellValue(i, columnKMESEC) = True Then
                            intBarSelectCount += 1
                        End If
                    ElseIf i = rowi Then
                        If bol Then
                            intBarSelectCount += 1
                        End If
                    Else
                        If MainView.GetRowCellValue(i, columnKMESEC) = True Then
                            intBarSelectCount += 1
                        End If
                    End If
                Next
            Catch
            Finally
                CountLabel.Caption = intBarSelectCount.ToString
            End Try
        Catch
        End Try

    End Sub

    Private Sub MainView_CellValueChanging(ByVal sender As System.Object, ByVal e As CellValueChangedEventArgs) Handles MainView.CellValueChanging
        Try
            ' CBool(e.Value) is the value being entered, counted for this row before it is stored.
            If e.Column.FieldName = CallerVerifier.GetString2(-1144258481) Then UpdateCheckedCount(e.RowHandle, CBool(e.Value))
        Catch
        End Try
    End Sub

    Private Sub MainView_CellValueChanged(ByVal sender As System.Object, ByVal e As CellValueChangedEventArgs) Handles MainView.CellValueChanged
        Try
            ' After commit, the count is recomputed from the cells so it matches the stored
            ' values.
            If e.Column.FieldName = CallerVerifier.GetString2(-1144258481) Then UpdateCheckedCount(-1, False)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Sets the check cell of every data row to blm. IsLoaded suppresses per-cell counting, and one
    ''' recount follows in Finally.
    ''' </summary>
    Private Sub MainView_SelectAllRows(ByVal blm As Boolean)
        Try
            IsLoaded = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim solbetorSecim As GridColumn = MainView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))
            MainGrid.BeginUpdate()
            For i = 0 To MainView.DataRowCount - 1
                MainView.SetRowCellValue(i, solbetorSecim, blm)
            Next
        Catch
        Finally
            MainGrid.EndUpdate()
            IsLoaded = False
            UpdateCheckedCount(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Checks rows whose key column value appears in a comma-separated list and unchecks all other
    ''' rows. Values are matched exactly with no trimming, so in "10, 12" the second key is " 12"
    ''' and does not match 12. IsLoaded is not set here, so cell-change handlers may count during
    ''' the loop as well as in the final recount.
    ''' </summary>
    Public Sub ApplyCheckedKeys(ByVal keys As String)
        Try
            Dim keyList As New List(Of String)
            Dim colKMESEC As GridColumn
            ' An empty string splits into one empty key, which would check rows with an empty key.
            ' Load_Form_UL only calls this when the text is non-empty.
            Dim parts As String() = keys.Split(New Char() {","c})
            keyList.AddRange(parts)
            colKMESEC = MainView.Columns(CallerVerifier.GetString2(-1144258481))
            ' The keys are matched against a different column than the code column used by
            ' Sub_Ogeleri_Cagir and Selected_Codes_Onlygrid_UL.
            Dim colKey As GridColumn = MainView.Columns(CallerVerifier.GetString2(-1144101327))
            Try
                MainGrid.BeginUpdate()
                For i = 0 To MainView.DataRowCount - 1
                    If keyList.Contains(CStr(MainView.GetRowCellValue(i, colKey))) Then
                        MainView.SetRowCellValue(i, colKMESEC, True)
                    Else
                        MainView.SetRowCellValue(i, colKMESEC, False)
                    End If
                Next
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Finally
                MainGrid.EndUpdate()
                UpdateCheckedCount(-1, False)
            End Try
        Catch ex2 As Exception
            ' A Nothing argument fails at Split and is reported here.
            GridHelper.ShowTimedAlert(ex2.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub CheckAllMenuItem_Click(sender As Object, e As EventArgs) Handles CheckAllMenuItem.Click
        MainView_SelectAllRows(True)
    End Sub

    Private Sub UncheckAllMenuItem_Click(sender As Object, e As EventArgs) Handles UncheckAllMenuItem.Click
        MainView_SelectAllRows(False)
    End Sub

    ''' <summary>
    ''' Like MainView_SelectAllRows, but only for the row handles returned by GetSelectedRows, so it
    ''' depends on the current multi-select mode.
    ''' </summary>
    Private Sub MainView_SelectSelectedRows(ByVal blm As Boolean)
        Try
            IsLoaded = True
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim solbetorSecim As GridColumn = MainView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))
            MainGrid.BeginUpdate()
            Dim selectedRows As Integer() = MainView.GetSelectedRows()
            For Each rowHandle As Integer In selectedRows
                MainView.SetRowCellValue(rowHandle, solbetorSecim, blm)
            Next
        Catch
        Finally
            MainGrid.EndUpdate()
            IsLoaded = False
            UpdateCheckedCount(-1, False)
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub CheckSelectedMenuItem_Click(sender As Object, e As EventArgs) Handles CheckSelectedMenuItem.Click
        MainView_SelectSelectedRows(True)
    End Sub

    Private Sub UncheckSelectedMenuItem_Click(sender As Object, e As EventArgs) Handles UncheckSelectedMenuItem.Click
        MainView_SelectSelectedRows(False)
    End Sub

    Private Sub CheckAllItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CheckAllItem.ItemClick
        MainView_SelectAllRows(True)
    End Sub

    Private Sub UncheckAllItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles UncheckAllItem.ItemClick
        MainView_SelectAllRows(False)
    End Sub

    Private Sub CheckSelectedItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CheckSelectedItem.ItemClick
        MainView_SelectSelectedRows(True)
    End Sub

    Private Sub UncheckSelectedItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles UncheckSelectedItem.ItemClick
        MainView_SelectSelectedRows(False)
    End Sub

    ''' <summary>
    ''' Opens BatchProcessForm with the joined codes of checked rows, or activates an existing owned
    ''' form with that name. When no row is checked, a warning is shown instead. Errors are
    ''' swallowed.
    ''' </summary>
    Private Sub DetailMenuItem_Click(sender As Object, e As EventArgs) Handles DetailMenuItem.Click
        Try
            Dim uk As String = Selected_Codes_Onlygrid_UL()
            If uk.Length > 0 Then
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143172712)) Then
                    Dim frm As New BatchProcessForm(uk)
                    Me.AddOwnedForm(frm)
                    frm.Show()
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143172750)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Joins the code of every checked row, each followed by a separator, then drops the last
    ''' character of the text. Returns an empty string when nothing is checked or on any error,
    ''' which the caller treats as no selection.
    ''' </summary>
    Private Function Selected_Codes_Onlygrid_UL() As String
        Try
            ' Commits an open editor and the current row first, so a checkbox just clicked is
            ' counted.
            MainView.PostEditor()
            MainView.UpdateCurrentRow()
            Dim kvals As String = String.Empty
            Dim colKMESEC As GridColumn = MainView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144258481))
            Dim colCODE As GridColumn = MainView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1143174185))
            For i = 0 To MainView.DataRowCount - 1
                If CBool(MainView.GetRowCellValue(i, colKMESEC)) Then
                    kvals += MainView.GetRowCellValue(i, colCODE).ToString & CallerVerifier.GetString2(-1144066343)
                End If
            Next
            If kvals.Length > 0 Then kvals = kvals.Substring(0, kvals.Length - 1)
            Return kvals
        Catch
            Return String.Empty
        End Try

    End Function

    Private Sub MainView_DoubleClick(sender As Object, e As EventArgs) Handles MainView.DoubleClick
        Try

            ' GetDataRow returns Nothing for a group row, and the next line then throws. The Catch
            ' reports this as a timed alert.
            Dim row As DataRow = MainView.GetDataRow(MainView.FocusedRowHandle)
            ' Embeds the focused row's code into a scalar query. The integer result is passed to
            ' FormLauncher.OpenGridDetail.
            Dim enja As Integer = DataAccess2.ExecuteScalarInt(CStr(CallerVerifier.GetString2(-1143172833) & row(CallerVerifier.GetString2(-1143174185)) & CallerVerifier.GetString2(-1144101318)))
            FormLauncher.OpenGridDetail(Me, enja, MainGrid, String.Empty, Nothing, False, MainView, False, False, True)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        End Try
    End Sub

    ''' <summary>
    ''' Reuses the double-click path, which ignores its arguments.
    ''' </summary>
    Private Sub RowDetailMenuItem_Click(sender As Object, e As EventArgs) Handles RowDetailMenuItem.Click
        MainView_DoubleClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Reuses the context-menu path, so bar and menu open the same batch form.
    ''' </summary>
    Private Sub DetailItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DetailItem.ItemClick
        DetailMenuItem_Click(Nothing, Nothing)
    End Sub

End Class
