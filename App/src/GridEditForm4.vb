' Provides an editable DevExpress grid over one database table: on load it checks a feature
' permission, reads the table schema, stores per-column layout values, fills the grid from a
' query, then attaches five lookup editors and sets column widths and tooltips. The user edits
' rows in place, and Save (bar item, context menu or F6) commits the focused row, validates it and
' passes all changes to GridHelper.SaveModifiedGridRows. Deleted keys build up in strlistupdate,
' which is shared by the delete, pending-change, save and reload paths. Closing the form prompts
' when changes are pending, and after closing the caller's lookup editor is refreshed.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class GridEditForm4

    ''' <summary>
    ''' Lookup editor supplied by the caller. It stays Nothing unless one is passed, and it is
    ''' refreshed only when the form closes.
    ''' </summary>
    Private tableLookup As LookUpEdit
    ''' <summary>
    ''' Table or form name used to read the schema on load and passed to the save helper.
    ''' </summary>
    Private m_namaform As String
    'menyimpan data sementara sebelum di save
    Dim gcdatatemp As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by ApplyColumnLayout during load. Its count sizes the two lookup-value lists, and the
    ''' list itself goes to the save helper.
    ''' </summary>
    Private strlistprimary As New List(Of String)
    ''' <summary>
    ''' m_field is the key column used by delete, save and initial row focusing. m_tabel and m_query
    ''' are built on load, and wherefield is always empty here.
    ''' </summary>
    Private m_field, m_filter, m_tabel, m_query, wherefield, m_urut As String
    ''' <summary>
    ''' Holds one blank string per entry of strlistprimary, created after the layout is applied. It
    ''' is passed to the save helper.
    ''' </summary>
    Private strisilookupid As New List(Of String)
    Private strisilookupval As New List(Of String)
    ''' <summary>
    ''' Keys gathered by the delete helper. The close check and the save helper read them, and every
    ''' reload clears them.
    ''' </summary>
    Private strlistupdate As New List(Of String)
    ''' <summary>
    ''' Each of these five lookup items gets its data in LookupData. Its Tag holds the source text
    ''' passed to the binding helper, and it is then assigned to one grid column as its editor.
    ''' </summary>
    Private RiBukuUpdate As New RepositoryItemLookUpEdit
    Private RiModel As New RepositoryItemLookUpEdit
    Private RiTable As New RepositoryItemLookUpEdit
    Private RiSatuan As New RepositoryItemLookUpEdit
    Private RiTahun As New RepositoryItemLookUpEdit
    ''' <summary>
    ''' When False, DefaultLayoutGrid hides one extra column.
    ''' </summary>
    Private isFullUpdate As Boolean

    ''' <summary>
    ''' The key field defaults to "Id". The two Boolean flags set only the visibility of the
    ''' find-panel and auto-filter bar items, not their checked state. A filter value that differs
    ''' from the fixed comparison string in Load causes the matching row to be focused after the
    ''' data loads.
    ''' </summary>
    Public Sub New(ByVal formname As String, Optional ByVal strfield As String = "Id", Optional ByVal mCaption As String = "",
                 Optional ByVal filter As String = "-1", Optional ByVal BBIID_ As Boolean = True, Optional ByVal BbiBARU_ As Boolean = True,
                 Optional ByVal BbiSAVe_ As Boolean = True, Optional ByVal lookupEdit As LookUpEdit = Nothing, Optional ByVal full As Boolean = False)
        InitializeComponent()
        m_namaform = formname
        m_field = strfield
        isFullUpdate = full
        ' An empty caption keeps the designer's title.
        If mCaption.Length > 0 Then Me.Text = mCaption
        tableLookup = lookupEdit
        m_filter = filter
        If BBIID_ Then FindPanelItem.Visibility = BarItemVisibility.Always Else FindPanelItem.Visibility = BarItemVisibility.Never
        If BbiBARU_ Then AutoFilterItem.Visibility = BarItemVisibility.Always Else AutoFilterItem.Visibility = BarItemVisibility.Never
    End Sub
    ''' <summary>
    ''' Runs after closing is no longer cancellable. It saves the window bounds and, if a lookup
    ''' editor was supplied, refreshes it so it shows the edited rows.
    ''' </summary>
    Private Sub form_buku_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If tableLookup IsNot Nothing Then GridHelper.RefreshLookUpValue(tableLookup)
    End Sub
    ''' <summary>
    ''' Set only when the feature check in Load fails, so that FormClosing returns at once and skips
    ''' the unsaved-changes prompt.
    ''' </summary>
    Dim KeluarKemanaSaya As Boolean = False
    ''' <summary>
    ''' Yes commits the active row and saves. If the row fails validation or the save fails, the
    ''' form stays open. Cancel keeps the form open. No (the default button) closes without
    ''' saving. Exceptions are swallowed so closing is never blocked by an error.
    ''' </summary>
    Private Sub formbuku_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If KeluarKemanaSaya Then Exit Sub
            ' Only the pending-change check decides whether to prompt. When nothing is pending,
            ' closing goes ahead silently.
            If GridHelper.HasPendingChangesOrDeletions(GridView, strlistupdate) Then
                Dim hasil As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If hasil = Windows.Forms.DialogResult.Yes Then 'Simpan data
                    GridView.CloseEditor()
                    ' UpdateCurrentRow returns False when GridView_ValidateRow marks the row
                    ' invalid. The form then stays open and the column errors remain visible.
                    If GridView.UpdateCurrentRow = True Then
                        ' False skips the reload because the form is about to close. Success is
                        ' judged by the pending-change check that follows, not by a return value.
                        Simpandata(False)
                        If GridHelper.HasPendingChangesOrDeletions(GridView, strlistupdate) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf hasil = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Must run after the data source and column layout exist, because each step looks up a grid
    ''' column by name. If any column is missing, the assignment throws, the remaining lookups are
    ''' skipped, and a 10-second alert shows the prefixed message.
    ''' </summary>
    Private Sub LookupData()
        Try
            ' The first two lookups build their source text by joining fixed pieces with
            ' translated pieces. The last three use DataAccess.FormatLabelText instead.
            RiModel.Tag = CallerVerifier.GetString2(-1144288351) + TranslationModule.Translate(CallerVerifier.GetString2(-1144859258)) + CallerVerifier.GetString2(-1144859291) + TranslationModule.Translate(CallerVerifier.GetString2(-1144859388)) + CallerVerifier.GetString2(-1144858885) + TranslationModule.Translate(CallerVerifier.GetString2(-1144858927)) + CallerVerifier.GetString2(-1144185672)
            ' Every lookup binds with the same first string. That string is also the column hidden
            ' in DefaultLayoutGrid and the sort order used in Load.
            GridHelper.BindRepositoryLookUpFromFile(RiModel, CStr(RiModel.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 14)
            Grid.RepositoryItems.Add(RiModel)
            GridView.Columns(CallerVerifier.GetString2(-1144859006)).ColumnEdit = RiModel

            RiBukuUpdate.Tag = CallerVerifier.GetString2(-1144288351) + TranslationModule.Translate(CallerVerifier.GetString2(-1144869172)) + CallerVerifier.GetString2(-1144859291) + TranslationModule.Translate(CallerVerifier.GetString2(-1144869247)) + CallerVerifier.GetString2(-1144858885) + TranslationModule.Translate(CallerVerifier.GetString2(-1144869288)) + CallerVerifier.GetString2(-1144185672)
            GridHelper.BindRepositoryLookUpFromFile(RiBukuUpdate, CStr(RiBukuUpdate.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 14)
            Grid.RepositoryItems.Add(RiBukuUpdate)
            GridView.Columns(CallerVerifier.GetString2(-1144869373)).ColumnEdit = RiBukuUpdate

            RiTable.Tag = CallerVerifier.GetString2(-1144858668) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144858434), CallerVerifier.GetString2(-1144244396), False) & CallerVerifier.GetString2(-1144858487)
            GridHelper.BindRepositoryLookUpFromFile(RiTable, CStr(RiTable.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144858620), CallerVerifier.GetString2(-1144858115), False, 14)
            Grid.RepositoryItems.Add(RiTable)
            GridView.Columns(CallerVerifier.GetString2(-1144858188)).ColumnEdit = RiTable

            RiSatuan.Tag = CallerVerifier.GetString2(-1144219329) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144221636), String.Empty, False) & CallerVerifier.GetString2(-1144254220)
            GridHelper.BindRepositoryLookUpFromFile(RiSatuan, CStr(RiSatuan.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), String.Empty, False, 14)
            Grid.RepositoryItems.Add(RiSatuan)
            GridView.Columns(CallerVerifier.GetString2(-1144218976)).ColumnEdit = RiSatuan

            RiTahun.Tag = CallerVerifier.GetString2(-1144858356) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144400359), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144254474)
            GridHelper.BindRepositoryLookUpFromFile(RiTahun, CStr(RiTahun.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144228702), CallerVerifier.GetString2(-1144246835), False, 14)
            Grid.RepositoryItems.Add(RiTahun)
            GridView.Columns(CallerVerifier.GetString2(-1144399960)).ColumnEdit = RiTahun

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144273031) + ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Works on the form's GridView field directly. ColumnAutoWidth is switched on before this
    ''' runs, so these widths act as relative sizes scaled to the grid's width rather than exact
    ''' pixels.
    ''' </summary>
    Private Sub DefaultLayoutGrid(pv As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            GridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            GridView.Columns(CallerVerifier.GetString2(-1144869347)).Width = 200
            GridView.Columns(CallerVerifier.GetString2(-1144869373)).Width = 300
            GridView.Columns(CallerVerifier.GetString2(-1144869373)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1144868881))
            GridView.Columns(CallerVerifier.GetString2(-1144859006)).Width = 150
            ' This tooltip joins two separately translated pieces.
            GridView.Columns(CallerVerifier.GetString2(-1144859006)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1144869020)) + TranslationModule.Translate(CallerVerifier.GetString2(-1144868727))
            GridView.Columns(CallerVerifier.GetString2(-1144858188)).Width = 200
            GridView.Columns(CallerVerifier.GetString2(-1144858188)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1144868464))
            GridView.Columns(CallerVerifier.GetString2(-1144856720)).Width = 60
            GridView.Columns(CallerVerifier.GetString2(-1144856720)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1144868189))
            GridView.Columns(CallerVerifier.GetString2(-1144904570)).Width = 120
            GridView.Columns(CallerVerifier.GetString2(-1144904570)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1144872948))
            GridView.Columns(CallerVerifier.GetString2(-1144872533)).Width = 120
            GridView.Columns(CallerVerifier.GetString2(-1144872533)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1144872513))
            GridView.Columns(CallerVerifier.GetString2(-1144218976)).Width = 90
            GridView.Columns(CallerVerifier.GetString2(-1144218976)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1144872218))
            GridView.Columns(CallerVerifier.GetString2(-1144872347)).Width = 70
            GridView.Columns(CallerVerifier.GetString2(-1144872347)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1144867862))
            ' The column width is still set above, but the column is shown only in full-update
            ' mode.
            If Not isFullUpdate Then
                GridView.Columns(CallerVerifier.GetString2(-1144904570)).Visible = False
            End If
            GridView.Columns(CallerVerifier.GetString2(-1144399960)).Width = 90
        Catch ex As Exception
            ' A missing column throws here. The alert then shows, and every later width, tooltip
            ' or visibility setting is skipped.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub formbuku_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            ' Permission check for feature 76. On failure the splash is closed first so the error
            ' box is not hidden behind it, and the exit flag is set before Close.
            If Not MainMenuHelper.IsFeatureAllowed(76, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) + CStr(76) + CallerVerifier.GetString2(-1144108132) + AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                KeluarKemanaSaya = True
                Close()
            End If
            ' Restores the saved window bounds, using 890 x 600 as the fallback size.
            FormLauncher.RestoreFormBounds(Me, 890, 600)
            ' The schema drives the column layout, validation and save. Without fields there is
            ' nothing to edit, so the form closes.
            gcdatatemp = DataAccess2.GetTableSchema(m_namaform)
            If gcdatatemp.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            ' Stores a layout value for each of the ten named columns in the schema object before
            ' ApplyColumnLayout reads it.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144869347), CallerVerifier.GetString2(-1144868083), gcdatatemp)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144859006), CallerVerifier.GetString2(-1144871562), gcdatatemp)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144858188), CallerVerifier.GetString2(-1144871635), gcdatatemp)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144869373), CallerVerifier.GetString2(-1144867596), gcdatatemp)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144856720), CallerVerifier.GetString2(-1144871217), gcdatatemp)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144904570), CallerVerifier.GetString2(-1144909672), gcdatatemp)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144872533), CallerVerifier.GetString2(-1144871299), gcdatatemp)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144218976), CallerVerifier.GetString2(-1144218997), gcdatatemp)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144872347), CallerVerifier.GetString2(-1144867737), gcdatatemp)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144399960), CallerVerifier.GetString2(-1144870945), gcdatatemp)
            m_tabel = CallerVerifier.GetString2(-1144867808)
            wherefield = String.Empty
            m_urut = CallerVerifier.GetString2(-1144101327)
            ' Joins the table, the empty filter and the sort field into the query that every
            ' reload reuses.
            m_query = DataAccess.JoinNonEmpty(m_tabel, wherefield, m_urut)
            ' The order matters from here on. Data is loaded, then the layout is applied, which
            ' fills strlistprimary, and only then can the lookup-value lists be sized from its
            ' count.
            LoadDataByIdtahun()
            GridHelper.ApplyColumnLayout(GridView, gcdatatemp, strlistprimary)
            strisilookupid = DataAccess.CreateBlankStrings(strlistprimary.Count)
            strisilookupval = DataAccess.CreateBlankStrings(strlistprimary.Count)
            GridView.OptionsView.ColumnAutoWidth = True
            ' Calls the toggle handlers directly so the grid matches the bar items' initial
            ' checked state. Neither handler reads its arguments.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            LookupData()
            DefaultLayoutGrid(GridView)
            ' Forces the grid to create its rows before the focus helper searches them for the
            ' filter value.
            Grid.ForceInitialize()
            If m_filter <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(GridView, m_filter, m_field)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even when loading fails, so the form's captions are always translated.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the grid's data source with a fresh table and clears the deletion list, so any
    ''' edits not yet saved are dropped. Errors are swallowed, and the wait form is closed in
    ''' Finally either way.
    ''' </summary>
    Private Sub LoadDataByIdtahun()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            strlistupdate.Clear()
            Grid.DataSource = DataAccess2.FillDataTable(m_query, CallerVerifier.GetString2(-1144099859))

        Catch
        Finally
            SplashScreenManager.CloseForm(False)

        End Try

    End Sub
#Region "Bar manager"
    ''' <summary>
    ''' Reloads straight away without the unsaved-changes prompt used on close.
    ''' </summary>
    Private Sub bbiFIltering(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles ReloadItem.ItemClick
        LoadDataByIdtahun()
    End Sub
    ''' <summary>
    ''' Only Yes goes on to delete. No, which is the default button, and Cancel both return.
    ''' </summary>
    Private Sub BbiDeleteCurrentRowITEMCLICK(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Else
                Exit Sub
            End If
            ' The helper removes the selected rows and records their keys in strlistupdate.
            ' Nothing reaches the database until the next save.
            GridHelper.CollectAndDeleteSelectedRows(GridView, strlistupdate, m_field)
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Both bar items open the grid's print preview.
    ''' </summary>
    Private Sub BbiPrintPreviewITEMCLICK(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles RefreshItem.ItemClick, LoadItem.ItemClick
        GridView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Sets both find options together. Allowing the panel while leaving it hidden, or the reverse,
    ''' would make the shown state disagree with the bar item.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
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
    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' CloseEditor pushes the open editor's value into the cell first. Without it, the last typed
    ''' value would be missing from validation and save.
    ''' </summary>
    Private Sub BbiSaveChangedClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles SaveItem.ItemClick
        GridView.CloseEditor()
        ' Saving happens only when the focused row passes GridView_ValidateRow.
        If GridView.UpdateCurrentRow = True Then
            Simpandata(True)
        End If
    End Sub
    ''' <summary>
    ''' Disables the Save item while the helper runs so it cannot be started again. Finally
    ''' re-enables it even after an error, and exceptions are swallowed. The data reloads only when
    ''' the helper returns True and LoadData was requested.
    ''' </summary>
    Private Sub Simpandata(ByVal LoadData As Boolean)
        Try
            SaveItem.Enabled = False

            If GridHelper.SaveModifiedGridRows(Me, GridView, m_namaform, m_tabel, m_field, gcdatatemp, strlistprimary, strisilookupid, strlistupdate, Nothing, Nothing, False) Then
                If LoadData Then LoadDataByIdtahun()
            End If
        Catch

        Finally
            SaveItem.Enabled = True
        End Try

    End Sub
#End Region

#Region "dev express grid"
    ''' <summary>
    ''' Keeps two pairs of columns from conflicting as the user edits. When a change would break a
    ''' pair's rule, the other cell is reset and a 5-second error shows. GridView_ValidateRow checks
    ''' the same pairs again when the row is committed.
    ''' </summary>
    Private Sub GridView_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles GridView.CellValueChanged
        Try
            ' Compares against the column's Name property, not the field name used in the cell
            ' reads.
            If e.Column.Name = CallerVerifier.GetString2(-1144870877) Then
                ' If the flag is set, the other column is reset to 0.
                If GridView.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144872347)) = True Then
                    GridView.SetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144869373), 0)
                    GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144867429)), 5000)
                End If
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144870446) Then
                ' If the other column holds a value, the flag is cleared back to False.
                If Not AppHelper.IsNullOrEmptyValue(GridView.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144218976))) Then
                    GridView.SetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144856720), False)
                    GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144870470)), 5000)
                End If
            End If
        Catch

        End Try
    End Sub

    Private Sub GridView_InvalidRowException(ByVal sender As Object, ByVal e As InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        ' Stops the grid's own error dialog after a failed validation. The row keeps focus, and
        ' the errors set in ValidateRow are shown on the columns instead.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub


    ''' <summary>
    ''' Three columns are required. After that, only one of the two cross-column rules is reported
    ''' per pass, because of the ElseIf. An empty flag cell counts as not set.
    ''' </summary>
    Private Sub GridView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144869347), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144869373), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144859006), e, True)

            ' The DBNull checks run first, and AndAlso skips the later tests, so an empty cell
            ' never reaches the = True comparison.
            If Not (view.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144218976)) Is DBNull.Value) AndAlso Not (view.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144856720)) Is DBNull.Value) AndAlso (view.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144856720)) = True) Then
                e.Valid = False
                view.SetColumnError(view.Columns(CallerVerifier.GetString2(-1144856720)), TranslationModule.Translate(CallerVerifier.GetString2(-1144867528)))
            ElseIf (view.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144872347)) = True) And (view.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144858664)) <> 0) Then
                e.Valid = False
                view.SetColumnError(view.Columns(CallerVerifier.GetString2(-1144869373)), TranslationModule.Translate(CallerVerifier.GetString2(-1144866833)))
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Gives the Delete key the same confirmation and delete helper as the Delete bar item.
    ''' </summary>
    Private Sub Grid_KeyDown(sender As Object, e As KeyEventArgs) Handles Grid.KeyDown
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Else
                Exit Sub
            End If
            GridHelper.CollectAndDeleteSelectedRows(GridView, strlistupdate, m_field)
        End If


    End Sub

    ''' <summary>
    ''' Context-menu entries route to the bar-item handlers with Nothing arguments, which those
    ''' handlers do not read.
    ''' </summary>
    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        BbiSaveChangedClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteToolStripMenuItem1Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click

        BbiDeleteCurrentRowITEMCLICK(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' AddNewRow raises InitNewRow, which sets the new row's flag column.
    ''' </summary>
    Private Sub InsertToolStripMenuItem1Click(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        GridView.AddNewRow()

    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        GridView.SelectAll()
    End Sub

    Private Sub ClearSelectToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        GridView.ClearSelection()
    End Sub
    Private Sub InsertToolStripMenuItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        GridView.AddNewRow()
    End Sub
    ''' <summary>
    ''' Starting the flag at False means the = True comparisons in CellValueChanged and ValidateRow
    ''' read a Boolean rather than an empty cell on new rows.
    ''' </summary>
    Private Sub GridView_InitNewRow(ByVal sender As Object, ByVal e As InitNewRowEventArgs) Handles GridView.InitNewRow
        Try
            GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144872347)), False)
        Catch

        End Try
    End Sub
    Private Sub GridView_ShownEditor(sender As Object, e As EventArgs) Handles GridView.ShownEditor
        Try
            ' Applies only to columns whose Tag is an Integer and whose editor is a text box. The
            ' limit is set on the active editor each time it opens.
            If TypeOf GridView.FocusedColumn.Tag Is Integer AndAlso TypeOf GridView.ActiveEditor Is TextEdit Then
                Dim rp As RepositoryItemTextEdit = CType(GridView.ActiveEditor, TextEdit).Properties
                ' The absolute value is used, so a Tag of -30 gives a maximum length of 30, the
                ' same as a Tag of 30.
                rp.MaxLength = Math.Abs(GridView.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) + ex.Message.ToString, 10000)
        End Try
    End Sub

#End Region
#Region "==> validasi reward "
    Private Sub formbuku_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' The shortcut keys are checked independently: F5 adds a row, F6 saves and F7 deletes.
        If e.KeyCode = Keys.F5 Then InsertToolStripMenuItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then BbiSaveChangedClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then BbiDeleteCurrentRowITEMCLICK(Nothing, Nothing)
    End Sub

    Private Sub BukuToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowChildMenuItem.Click
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' If this form already owns a form with that name, that form is activated. Otherwise a
            ' new RecordGridForm8 is created.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144221636)) Then
                Dim frm As New RecordGridForm8(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                ' Registering it as an owned form lets the check above find it next time. It also
                ' ties the child's minimizing and closing to this form, and the splash is closed
                ' in Finally whichever branch runs.
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
#End Region

End Class
