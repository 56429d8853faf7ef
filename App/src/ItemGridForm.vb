' Shows one database table in an editable grid, loads its rows, and writes user edits back through
' GridHelper. Load checks feature access, reads the table schema, sets column captions, loads the
' data, applies the column layout, and fits a search lookup and numeric editors onto the columns.
' Choosing a value in Id_Brg fills Satuan and Jml_Ori through scalar queries, with skipCVC
' guarding against re-entry. Every save goes through adjust, which sets migratable on success.
' When the form closes after a save, migratable makes it refresh the lookup editor or repository
' item given to the constructor. delRow is shared by the delete handlers, reloadData, saving and
' the close prompt.
Imports System.Math
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public Class ItemGridForm
#Region "Deklarasi"

    ''' <summary>
    ''' Lookup editor passed in by the caller. When a save has happened, it is refreshed on close
    ''' and may be set to the highest key.
    ''' </summary>
    Private linkLU As LookUpEdit
    ''' <summary>
    ''' Used for the schema read, the select query, the save call and the MAX query on close.
    ''' </summary>
    Private tableName As String = "dtb_v_AkuSisasal"
    ''' <summary>
    ''' Schema read on load; if its Fields is Nothing, the form closes at once.
    ''' </summary>
    Private datas As ProcessingState.ColumnLists = Nothing
    Private cols As List(Of String) = New List(Of String)
    Private dtsrc As String
    ''' <summary>
    ''' Key column name used for row focusing, deleting, saving and the MAX query on close.
    ''' </summary>
    Private rsv As String
    Private cri As String
    Private crv As String
    ''' <summary>
    ''' Key value to focus after load; "-1" means no row is focused.
    ''' </summary>
    Private crs As String
    Private iSrc As String
    ''' <summary>
    ''' Load query: iSrc, crg and crr passed through DataAccess.JoinNonEmpty.
    ''' </summary>
    Private srs As String
    Private crg As String
    Private crr As String

    ''' <summary>
    ''' addRow and chgRow are filled with blank strings sized to cols.Count on load. addRow is
    ''' passed to the save.
    ''' </summary>
    Private addRow As List(Of String) = New List(Of String)
    Private chgRow As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Fills through CollectAndDeleteSelectedRows and is read by the save and by the pending-change
    ''' check; reloadData clears it, so a reload drops pending deletions.
    ''' </summary>
    Private delRow As List(Of String) = New List(Of String)
    Private addCol As List(Of String) = New List(Of String)
    Private chgCol As List(Of String) = New List(Of String)

    ''' <summary>
    ''' Repository lookup passed in by the caller; it is re-initialized on close when a save has
    ''' happened.
    ''' </summary>
    Private linkRepo As RepositoryItemLookUpEdit

    ''' <summary>
    ''' Row count right after the first load. On close, a larger DataRowCount means rows were added.
    ''' </summary>
    Private rIdx As Integer = 0

    ''' <summary>
    ''' Set only after a successful save in adjust; it decides whether the linked editors are
    ''' refreshed on close.
    ''' </summary>
    Private migratable As Boolean = False

    ''' <summary>
    ''' Search lookup for the Id_Brg column. Its Tag holds the query text, and it is also handed to
    ''' the lookup launchers on double-click.
    ''' </summary>
    Private rfUnt As RepositoryItemSearchLookUpEdit = New RepositoryItemSearchLookUpEdit

    Private dsData As List(Of String) = New List(Of String)

    ''' <summary>
    ''' Set before each programmatic SetRowCellValue so that the CellValueChanged call it raises
    ''' returns early and clears the flag.
    ''' </summary>
    Private skipCVC As Boolean = False

    Private numEdit As RepositoryItemTextEdit

    ''' <summary>
    ''' Set when the access check fails, so FormClosing skips the save prompt while Load closes the
    ''' form.
    ''' </summary>
    Private noAccess As Boolean = False
#End Region

#Region "Constructors"

    ''' <summary>
    ''' rsv names the key column, Text replaces the caption only when not empty, and crs is the key
    ''' value to focus. cro and cth set whether the find-panel and auto-filter bar items are
    ''' visible.
    ''' </summary>
    Public Sub New(
                  Optional ByVal rsv As String = "Id",
                  Optional ByVal Text As String = "",
                  Optional ByVal cri As String = "",
                  Optional ByVal crs As String = "-1",
                  Optional ByVal cro As Boolean = True,
                  Optional ByVal cth As Boolean = True,
                  Optional ByVal cst As Boolean = True,
                  Optional ByVal link_LU As LookUpEdit = Nothing,
                  Optional ByVal RIm_LU As RepositoryItemLookUpEdit = Nothing)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.rsv = rsv
        If Text.Length > 0 Then Me.Text = Text

        Me.linkLU = link_LU
        Me.linkRepo = RIm_LU

        Me.crs = crs
        Me.cri = cri

        ' Only visibility is set here; Load applies the actual find-panel and filter state by
        ' calling the CheckedChanged handlers.
        If cro Then
            FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = BarItemVisibility.Never
        End If
        If cth Then
            AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = BarItemVisibility.Never
        End If

    End Sub

#End Region

#Region "Events"

    ''' <summary>
    ''' Bounds are always saved. The linked editors are touched only if some save succeeded.
    ''' </summary>
    Private Sub ItemGridForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        FormLauncher.SaveFormBounds(Me)

        If migratable Then

            If linkLU IsNot Nothing Then
                GridHelper.RefreshLookUpValue(linkLU)
                ' Example: loaded with 5 rows (rIdx 5) and closed with 6. If the linked value
                ' fails validation, it becomes MAX(rsv) of the table. Because of And, both
                ' conditions are evaluated.
                If Not GridHelper.ValidateLookUpEdit(linkLU, String.Empty, False, False) And Me.MainView.DataRowCount > rIdx Then
                    linkLU.EditValue = DataAccess2.ExecuteScalarInt("SELECT MAX(" & rsv & ") FROM " & tableName)
                End If
            End If

            If linkRepo IsNot Nothing Then
                GridHelper.InitLookUpRepository(linkRepo)
            End If

        End If

    End Sub

    ''' <summary>
    ''' A pending edit or a queued deletion triggers the prompt. Yes commits the editor and saves
    ''' without reloading, then cancels the close if the row won't commit or changes remain. Cancel
    ''' keeps the form open, and No closes without saving.
    ''' </summary>
    Private Sub ItemGridForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) _
        Handles Me.FormClosing

        Try

            ' Load closes the form itself on denied access, and no data was loaded then.
            If noAccess Then Exit Sub

            If GridHelper.HasPendingChangesOrDeletions(Me.MainView, delRow) Then

                Dim asw As DialogResult = XtraMessageBox.Show(TranslationModule.Translate("Are you wanted save the changes ?"),
                                                    TranslationModule.Translate("Warning"),
                                                    MessageBoxButtons.YesNoCancel,
                                                    MessageBoxIcon.Question,
                                                    MessageBoxDefaultButton.Button2)

                If asw = DialogResult.Yes Then
                    MainView.CloseEditor()
                    If MainView.UpdateCurrentRow Then
                        adjust(False)
                        If GridHelper.HasPendingChangesOrDeletions(Me.MainView, delRow) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf asw = DialogResult.Cancel Then
                    e.Cancel = True
                End If

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The Tag query lists items filtered by a fixed set of Id_Rk2B values with their summed
    ''' Nominal. It binds Id as the value and "Nama Satuan" as the display text. Any exception
    ''' leaves Id_Brg with its default editor.
    ''' </summary>
    Private Sub SetupItemLookup()
        Try

            rfUnt.Tag = "EXEC(|SELECT *,[Nama Satuan],[Jml_Ori] FROM sys_v_SatuanSisasal" &
                DataAccess.FormatLabelText("Nama Satuan",
                    "SELECT t.*, '(' + CAST(CAST(SUM(t.Jml_Ori)as decimal(18,0)) AS VARCHAR) + ')' as Jml_Ori FROM (SELECT SC.Id,SB.Nama_Cb + ' ' + SC.Nama_SubCb AS [Nama Satuan],SUM(AK.Nominal) as 'Jml_Ori' FROM sys_v_Barang AS SC (nolock) INNER JOIN dbo.sys_v_Barang AS SB (nolock) ON SC.Id_SbMjr = SB.Id AND SC.Id_Rk2B IN ( 9, 10, 16, 17) LEFT JOIN dtb_v_AkuSisasal AS AK (nolock) ON AK.Id_Brg=SC.Id GROUP BY SC.Id,SB.Nama_Cb,SC.Nama_SubCb) AS t GROUP BY t.ID,t.[Nama Satuan],t.Jml_Ori",
                    False) &
                "|)"

            GridHelper.BindSearchLookUpFromQuery(rfUnt, rfUnt.View, CStr(rfUnt.Tag), "Id", "Nama Satuan", String.Empty, True)
            ' The repository item is registered with the grid before the column uses it.
            Me.DataGrid.RepositoryItems.Add(rfUnt)
            Me.MainView.Columns("Id_Brg").ColumnEdit = rfUnt
            rfUnt.View.OptionsView.ShowAutoFilterRow = True
            rfUnt.View.OptionsFind.AlwaysVisible = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets widths, shows two decimals, and gives one shared two-decimal editor to Debet, Jml_Ori
    ''' and Nominal. A missing column throws, shows an alert and skips the rest.
    ''' </summary>
    Private Sub FormatColumns(ByVal view As GridView)
        Try
            MainView.Columns("Id").Visible = False
            MainView.Columns("Id_Brg").Width = 100
            MainView.Columns("Satuan").Width = 240
            MainView.Columns("Kredit").Width = 100
            MainView.Columns("Debet").Width = 70
            MainView.Columns("Jml_Ori").Width = 80
            MainView.Columns("Nominal").Width = 80
            MainView.Columns("Keterangan").Width = 160

            GridHelper.FormatNumericColumnDecimals(MainView, "Debet", 2)
            GridHelper.FormatNumericColumnDecimals(MainView, "Jml_Ori", 2)
            GridHelper.FormatNumericColumnDecimals(MainView, "Nominal", 2)

            numEdit = GridHelper.CreatePrecisionTextEdit(2, 2)
            DataGrid.RepositoryItems.Add(numEdit)
            MainView.Columns("Debet").ColumnEdit = numEdit
            MainView.Columns("Jml_Ori").ColumnEdit = numEdit
            MainView.Columns("Nominal").ColumnEdit = numEdit
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Order matters. Captions go into datas before ApplyColumnLayout reads it, and cols is filled
    ''' by the layout before addRow and chgRow are sized from it. The lookup and formatting need the
    ''' columns created by binding, and ForceInitialize runs before the focus search.
    ''' </summary>
    Private Sub ItemGridForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Try

            ' On denial the wait form is closed first so the message box is not hidden behind it.
            If Not MainMenuHelper.IsFeatureAllowed(65, "Form Activation") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Your User ID Does Not Have Access To Activate") & CStr(65) &
                               " [" & AppHelper.AppInfo,
                               TranslationModule.Translate("Warning"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                noAccess = True
                Me.Close()
                Exit Sub
            End If

            ' 860 by 700 is the size used when no saved bounds exist.
            FormLauncher.RestoreFormBounds(Me, 860, 700)

            datas = DataAccess2.GetTableSchema(tableName)

            If datas.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("No Dataset found in Database"),
                               TranslationModule.Translate("Warning"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            GridHelper.SetColumnLayoutValue("Id_Brg", "Satuan", datas)
            GridHelper.SetColumnLayoutValue("Satuan", "Nama Satuan", datas)
            GridHelper.SetColumnLayoutValue("Kredit", "Kredit", datas)
            GridHelper.SetColumnLayoutValue("Debet", "Debet", datas)
            GridHelper.SetColumnLayoutValue("Jml_Ori", "Jumlah", datas)
            GridHelper.SetColumnLayoutValue("Nominal", "Saldo", datas)
            GridHelper.SetColumnLayoutValue("Keterangan", "Keterangan", datas)

            iSrc = "SELECT * FROM " & tableName
            crg = String.Empty
            crr = "Id"
            srs = DataAccess.JoinNonEmpty(iSrc, crg, crr)

            reloadData()

            ' Taken after the first load, as the baseline for the close-time row comparison.
            rIdx = MainView.DataRowCount

            GridHelper.ApplyColumnLayout(MainView, datas, cols)

            addRow = DataAccess.CreateBlankStrings(cols.Count)
            chgRow = DataAccess.CreateBlankStrings(cols.Count)

            MainView.OptionsView.ColumnAutoWidth = True

            ' The handlers are called directly so the grid matches the checked state of the bar
            ' items.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)

            SetupItemLookup()
            FormatColumns(MainView)

            DataGrid.ForceInitialize()
            If crs <> "-1" Then GridHelper.FocusRowByValue(MainView, crs, rsv)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even after an error, so the form is always translated.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Shows a wait form, clears queued deletions and replaces the DataSource with a fresh table,
    ''' discarding unsaved grid edits. Errors are swallowed, and the wait form is closed in Finally.
    ''' </summary>
    Private Sub reloadData()

        Try

            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            delRow.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(srs, "TABLE1")

        Catch ex As Exception

        Finally

            SplashScreenManager.CloseForm(False)

        End Try

    End Sub

    Private Sub RefreshItem_ItemClick(ByVal sender As System.Object,
                                      ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick

        Try

            ' The row handle, not the record, is restored. After a reload the same position may
            ' hold another row.
            Dim i = MainView.FocusedRowHandle
            reloadData()
            MainView.FocusedRowHandle = i
            MainView.MakeRowVisible(MainView.FocusedRowHandle)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DeleteItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick

        Try
            ' Only Yes deletes; No and Cancel both leave the grid unchanged.
            If XtraMessageBox.Show(
                TranslationModule.Translate("Do you really want to delete the item(s)?"),
                TranslationModule.Translate("Warning"),
                MessageBoxButtons.YesNoCancel,
                MessageBoxIcon.Question,
                MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(MainView, delRow, rsv)
            Else
                Exit Sub

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Print and print preview both open the preview.
    ''' </summary>
    Private Sub PrintItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        MainView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' AlwaysVisible and ShowFindPanel/HideFindPanel are set together, so the panel stays as the
    ''' check box says.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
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

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        Me.MainView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub SaveItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        ' Saving is refused when SentinelValue equals this number and the first code character is
        ' "0".
        If MainMenuHelper.SentinelValue = 784512 And
        CStr(FormLauncher.CodeChars(0)) = "0" Then

            XtraMessageBox.Show(TranslationModule.Translate("You have no right to delete the item"), TranslationModule.Translate("Warning"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' CloseEditor and UpdateCurrentRow commit and validate the edited row first; an invalid
        ' row stops the save.
        MainView.CloseEditor()
        If MainView.UpdateCurrentRow Then adjust(True)
    End Sub

    ''' <summary>
    ''' Save is disabled during the call so it can't run twice, and Finally enables it again. cANi
    ''' chooses whether to reload after a successful save; the close path passes False.
    ''' </summary>
    Private Sub adjust(ByVal cANi As Boolean)

        Try

            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, MainView, tableName, iSrc, rsv, datas, cols, addRow, delRow, Nothing, Nothing, False) Then
                migratable = True
                If cANi Then RefreshItem_ItemClick(Nothing, Nothing)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SaveItem.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Each SetRowCellValue raises this event again, so skipCVC is set before every call. The
    ''' nested event only clears it.
    ''' </summary>
    Private Sub MainView_CellValueChanged(ByVal sender As System.Object, ByVal e As CellValueChangedEventArgs) Handles MainView.CellValueChanged
        Try
            If skipCVC Then skipCVC = False : Exit Sub
            ' Example: picking Id_Brg 12 runs "... WHERE Id=12*1" for Satuan and the Nominal sum
            ' for Jml_Ori. An empty or non-positive value clears Satuan and sets Jml_Ori to 0.0.
            If e.Column.FieldName = "Id_Brg" Then
                Dim mxL As Integer = 0
                If MainView.GetRowCellValue(e.RowHandle, MainView.Columns("Id_Brg")) IsNot DBNull.Value Then
                    mxL = CInt(MainView.GetRowCellValue(e.RowHandle, MainView.Columns("Id_Brg")))
                End If
                If mxL > 0 Then
                    skipCVC = True
                    MainView.SetRowCellValue(e.RowHandle, MainView.Columns("Satuan"),
                        DataAccess2.ExecuteScalarString("SELECT N_Satuan FROM sys_v_Barang WHERE Id=" & mxL.ToString() & "*1"))
                    skipCVC = True
                    MainView.SetRowCellValue(e.RowHandle, MainView.Columns("Jml_Ori"),
                        DataAccess2.ExecuteScalarFloat("SELECT SUM(Nominal) FROM dtb_v_AkuSisasal WHERE Id_Brg=" & mxL.ToString() & "*1"))
                Else
                    skipCVC = True
                    MainView.SetRowCellValue(e.RowHandle, MainView.Columns("Satuan"), DBNull.Value)
                    skipCVC = True
                    MainView.SetRowCellValue(e.RowHandle, MainView.Columns("Jml_Ori"), 0.0)

                End If
                ' The focus moves to Debet for the next entry, and the row is committed, which
                ' runs ValidateRow.
                MainView.FocusedColumn = MainView.Columns("Debet")
                MainView.UpdateCurrentRow()
            End If
        Catch
        End Try

    End Sub

    Private Sub MainView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles MainView.InvalidRowException
        ' Stops the grid's default error dialog for a failed row validation.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Rejects the row when any of the five required columns is empty. Errors here are ignored, so
    ''' the row is accepted.
    ''' </summary>
    Private Sub MainView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles MainView.ValidateRow

        Try

            Dim view As GridView = CType(sender, GridView)
            GridHelper.ValidateColumnNotEmpty(view, "Id_Brg", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Satuan", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Debet", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Jml_Ori", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "Nominal", e, True)
        Catch
        End Try
    End Sub

    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown
        ' The Delete key uses the same confirmation and deletion as the toolbar Delete.
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(
            TranslationModule.Translate("Do you really want to delete the item(s)?"),
            TranslationModule.Translate("Warning"),
            MessageBoxButtons.YesNoCancel,
            MessageBoxIcon.Question,
            MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(MainView, delRow, rsv)
            Else
                Exit Sub
            End If
        End If

    End Sub

    ''' <summary>
    ''' The context menu items below reuse the toolbar handlers and grid commands.
    ''' </summary>
    Private Sub ContextSaveItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextSaveItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ContextDeleteItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextDeleteItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub ContextAddItem_Click(sender As Object, e As EventArgs) Handles ContextAddItem.Click
        MainView.AddNewRow()
    End Sub

    Private Sub ContextSelectAllItem_Click(sender As Object, e As EventArgs) Handles ContextSelectAllItem.Click
        MainView.SelectAll()
    End Sub

    Private Sub ContextClearItem_Click(sender As Object, e As EventArgs) Handles ContextClearItem.Click
        MainView.ClearSelection()
    End Sub

    Private Sub AddItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddItem.ItemClick
        MainView.AddNewRow()
    End Sub

    ''' <summary>
    ''' New rows start with Nominal 0 and Debet 1.
    ''' </summary>
    Private Sub MainView_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles MainView.InitNewRow
        Try
            MainView.SetRowCellValue(MainView.FocusedRowHandle, MainView.Columns("Nominal"), 0.0)
            MainView.SetRowCellValue(MainView.FocusedRowHandle, MainView.Columns("Debet"), 1.0)
        Catch
        End Try
    End Sub

    Private Sub ItemGridForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F5 adds a row, F6 saves and F7 deletes, the same as the toolbar.
        Select Case e.KeyCode
            Case Keys.F5
                AddItem_ItemClick(Nothing, Nothing)
            Case Keys.F6
                SaveItem_ItemClick(Nothing, Nothing)
            Case Keys.F7
                DeleteItem_ItemClick(Nothing, Nothing)

        End Select
    End Sub

    ''' <summary>
    ''' An empty Id_Brg opens the lookup for choosing an item. Otherwise the lookup grid opens for
    ''' the current Id_Brg.
    ''' </summary>
    Private Sub MainView_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles MainView.DoubleClick
        If MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns("Id_Brg")) Is DBNull.Value Then
            FormLauncher.OpenRepositoryLookUp(Me, rfUnt, Nothing)
        Else
            FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(MainView.GetRowCellValue(MainView.FocusedRowHandle, MainView.Columns("Id_Brg"))), DataGrid, String.Empty, Nothing, False, Nothing, MainView, rfUnt, Nothing)
        End If
    End Sub

    Private Sub ContextRefreshItem_Click(sender As Object, e As EventArgs) Handles ContextRefreshItem.Click
        ' This context item runs the double-click behaviour, not a reload.
        MainView_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub MainView_ShownEditor(sender As Object, e As EventArgs) Handles MainView.ShownEditor
        Try
            Dim grid1 As GridView = CType(sender, GridView)
            ' For the Id_Brg search lookup, the popup columns are built, the first column is
            ' hidden and the popup is fitted to its contents.
            If grid1.FocusedColumn.FieldName = "Id_Brg" AndAlso TypeOf grid1.ActiveEditor Is SearchLookUpEdit Then
                Dim edt As SearchLookUpEdit = CType(grid1.ActiveEditor, SearchLookUpEdit)
                edt.Properties.PopulateViewColumns()
                edt.Properties.View.Columns(0).Visible = False
                edt.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
                edt.Properties.View.BestFitColumns()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
        ' A separate Try means a failure above still lets the length limit apply.
        Try

            ' An integer column Tag sets the editor's MaxLength to its absolute value. Example: a
            ' Tag of -50 allows 50 characters.
            If TypeOf MainView.FocusedColumn.Tag Is Integer AndAlso TypeOf MainView.ActiveEditor Is TextEdit Then
                Dim edt As RepositoryItemTextEdit = CType(MainView.ActiveEditor, TextEdit).Properties
                edt.MaxLength = Abs(MainView.FocusedColumn.Tag)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error : " & ex.Message.ToString, 10000)
        End Try
    End Sub

#End Region

End Class
