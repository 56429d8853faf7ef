' Loads one database table into a DevExpress grid, lets the user add, edit and delete rows, and
' writes the changes back through GridHelper.SaveModifiedGridRows. Load checks a feature
' permission, reads the table schema into cs, sets up the column layout, and then calls SQLA to
' fill the grid from the query in adqr. Deleted row keys wait in delrows until ADVS saves them. A
' successful save sets dtskul, which FormClosed reads to refresh an optional lookup editor and
' repository item passed in by the caller. Toolbar items, context-menu items and the F5, F6 and F7
' keys all lead to the same add, save and delete handlers.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository

Public NotInheritable Class GridEditorForm17
    Dim LookUp As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Table name fixed at construction. The schema read, the select query, the save and the scalar
    ''' query on close all use it.
    ''' </summary>
    Dim adtable As String = CallerVerifier.GetString2(-1144390221)
    Dim cs As ProcessingState.ColumnLists
    Dim scs As New List(Of String)
    Dim adincdel As String
    Dim adkodfld As String
    Dim adini As String
    Dim adfld As String
    Dim adkodval As String
    Dim adsql As String
    Dim adqr As String
    Dim adval As String
    Dim adsqllid As String
    ''' <summary>
    ''' Filled with blank strings sized to scs.Count once the layout exists, then passed to every
    ''' save. Onceldeg is built the same way.
    ''' </summary>
    Dim Oncekile As New List(Of String)
    Dim Onceldeg As New List(Of String)
    ''' <summary>
    ''' Keys of rows removed in the grid, gathered with adkodfld. They are written only by ADVS, the
    ''' closing prompt counts them as pending changes, and SQLA clears them on each reload.
    ''' </summary>
    Dim delrows As New List(Of String)
    Dim updrows As New List(Of String)
    Dim newrows As New List(Of String)
    Dim RILookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Row count right after the first load. FormClosed reassigns the lookup only when the count
    ''' has grown past it, for example 5 rows loaded and 6 at close.
    ''' </summary>
    Dim EdtRow As Integer = 0
    ''' <summary>
    ''' Becomes True only after SaveModifiedGridRows succeeds, so closing without a save leaves the
    ''' caller's editors alone.
    ''' </summary>
    Dim dtskul As Boolean = False
    ''' <summary>
    ''' Set when the feature check fails, so the closing handler skips its unsaved-changes prompt.
    ''' </summary>
    Dim cancelform As Boolean = False

    ''' <summary>
    ''' adkod names the key column used for deletes, saves and focusing. adbas replaces the caption
    ''' only when it is non-empty. blev is the key value to focus after load. b1 and b4 show or hide
    ''' the find-panel and auto-filter toolbar items.
    ''' </summary>
    Sub New(Optional adkod As String = "Id", Optional adbas As String = "",
            Optional ad As String = "", Optional blev As String = "-1", Optional b1 As Boolean = True,
            Optional b4 As Boolean = True, Optional b5 As Boolean = True,
            Optional llkp As DevExpress.XtraEditors.LookUpEdit = Nothing,
            Optional repora As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()
        adkodfld = adkod
        If adbas.Length > 0 Then
            Me.Text = adbas
        End If
        LookUp = llkp
        RILookUp = repora
        adkodval = blev
        adini = ad
        If b1 Then
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        If b4 Then
            AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Window bounds are always saved. The lookup work runs only after a save in this session. If
    ''' the lookup no longer validates its value and rows were added, it gets the integer result of
    ''' a query built from the key field and table name.
    ''' </summary>
    Private Sub GridEditorForm17_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If dtskul = True Then
            If LookUp IsNot Nothing Then
                GridHelper.RefreshLookUpValue(LookUp)
                If Not GridHelper.ValidateLookUpEdit(LookUp, "", False, False) And Me.DataView.DataRowCount > EdtRow Then
                    LookUp.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & adkodfld & CallerVerifier.GetString2(-1144201438) & adtable)
                End If
            End If
            ' Re-initialises the caller's repository lookup so grids using it can see the saved
            ' rows.
            If RILookUp IsNot Nothing Then GridHelper.InitLookUpRepository(RILookUp)
        End If
    End Sub

    ''' <summary>
    ''' cancelform skips the prompt when loading closed the form. The default button is No. On Yes,
    ''' the open cell is committed and validated first; if validation fails, nothing is saved and
    ''' the form stays open, as it does when the save fails and leaves the changes pending.
    ''' </summary>
    Private Sub ivnt_closing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If cancelform Then Return
            If GridHelper.HasPendingChangesOrDeletions(Me.DataView, delrows) Then
                Select Case XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    Case DialogResult.Yes
                        Me.DataView.CloseEditor()
                        ' ADVS(False) saves without reloading, because the form is about to close.
                        If Me.DataView.UpdateCurrentRow() Then ADVS(False) Else e.Cancel = True
                        If GridHelper.HasPendingChangesOrDeletions(Me.DataView, delrows) Then e.Cancel = True
                    Case DialogResult.Cancel
                        e.Cancel = True
                End Select
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ivnt_setup()
        Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Hides the column that also forms adsqllid in the query, and sets widths for the two columns
    ''' that ValidateRow requires. If a column name is missing, the exception skips the settings
    ''' after it.
    ''' </summary>
    Private Sub ivnt_columns(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            Me.DataView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            Me.DataView.Columns(CallerVerifier.GetString2(-1144030224)).Width = 240
            Me.DataView.Columns(CallerVerifier.GetString2(-1144115265)).Width = 90
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ivnt_load(sender As Object, e As System.EventArgs) Handles Me.Load
        Try
            ' On a failed permission check, closes any wait form, shows the feature number and
            ' application info, and closes without the save prompt.
            If MainMenuHelper.IsFeatureAllowed(237, CallerVerifier.GetString2(-1144247508)) = False Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 237 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, _
                                       TranslationModule.Translate("UYARI"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                cancelform = True
                Me.Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 660, 820)
            cs = DataAccess2.GetTableSchema(adtable)
            ' A schema with no fields closes the form before any query runs.
            If cs.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Form nesneleri oluşturulurken bir sorun oluştu."), TranslationModule.Translate("UYARI"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Return
            End If

            ' The layout values go into cs before ApplyColumnLayout reads it. Reversing the order
            ' would leave these two columns unconfigured.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144030224), CallerVerifier.GetString2(-1144880873), cs)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144115265), CallerVerifier.GetString2(-1144246835), cs)

            ' adsql is kept on its own because ADVS hands it to the save helper. adqr is the full
            ' load query combined from the three parts.
            adsql = CallerVerifier.GetString2(-1144880778) & adtable
            adval = ""
            adsqllid = CallerVerifier.GetString2(-1144101327)
            adqr = DataAccess.JoinNonEmpty(adsql, adval, adsqllid)

            SQLA()

            EdtRow = Me.DataView.DataRowCount

            ' Fills scs with the grid's column list. Oncekile and Onceldeg are sized from it, so
            ' this call must come first.
            GridHelper.ApplyColumnLayout(Me.DataView, cs, scs)

            Oncekile = DataAccess.CreateBlankStrings(scs.Count)
            Onceldeg = DataAccess.CreateBlankStrings(scs.Count)

            Me.DataView.OptionsView.ColumnAutoWidth = True

            ' Calls both handlers directly to apply the toolbar items' initial checked state,
            ' since CheckedChanged does not fire for the starting value.
            barfilt_echkd(Nothing, Nothing)
            barafara_echkd(Nothing, Nothing)
            ivnt_setup()

            ivnt_columns(Me.DataView)
            ' Forces the grid to create its rows so FocusRowByValue can find the row for adkodval.
            Me.DataGrid.ForceInitialize()

            If adkodval <> CallerVerifier.GetString2(-1144004860) Then
                GridHelper.FocusRowByValue(Me.DataView, adkodval, adkodfld)
            End If
        Catch ex As Exception
            ' Any load error shows as a 10000 ms alert. Finally still translates the form, even
            ' after an early Return.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Me.BarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Shows a wait form, clears pending deletions, and replaces the DataSource, which discards
    ''' unsaved edits. If the fill throws, the previous data source stays. Finally closes the wait
    ''' form in every case.
    ''' </summary>
    Private Sub SQLA()
        Try
            Try
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                delrows.Clear()
                Me.DataGrid.DataSource = DataAccess2.FillDataTable(adqr, CallerVerifier.GetString2(-1144099859))
            Catch ex As Exception
            End Try
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub BarYenile_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick
        SQLA()
    End Sub

    ''' <summary>
    ''' Only Yes continues; No and Cancel both abort. Selected rows leave the grid and their keys
    ''' join delrows. Nothing reaches the database until a save.
    ''' </summary>
    Private Sub BarSilme_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("Seçili kayıt silinecek.Emin misiniz?"), TranslationModule.Translate("UYARI"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return
            GridHelper.CollectAndDeleteSelectedRows(Me.DataView, delrows, adkodfld)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ivnt_printpriew(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        Me.DataView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' The find panel needs both flags, allowed and always visible, to stay shown; unchecking
    ''' clears both and hides it.
    ''' </summary>
    Private Sub barfilt_echkd(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If Me.FindPanelItem.Checked = True Then
            Me.DataView.OptionsFind.AllowFindPanel = True
            Me.DataView.OptionsFind.AlwaysVisible = True
            Me.DataView.ShowFindPanel()
        Else
            Me.DataView.OptionsFind.AllowFindPanel = False
            Me.DataView.OptionsFind.AlwaysVisible = False
            Me.DataView.HideFindPanel()
        End If
    End Sub
    Private Sub barafara_echkd(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        Me.DataView.OptionsView.ShowAutoFilterRow = Me.AutoFilterItem.Checked
    End Sub
    ''' <summary>
    ''' CloseEditor commits the open cell. UpdateCurrentRow runs ValidateRow, and only a valid row
    ''' leads to a save followed by a reload.
    ''' </summary>
    Private Sub SaveItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        Me.DataView.CloseEditor()
        If Me.DataView.UpdateCurrentRow() = True Then ADVS(True)
    End Sub
    ''' <summary>
    ''' adss is True from the Save button, which reloads after a successful save, and False from the
    ''' closing prompt. SaveItem is disabled during the save so a second click cannot start another.
    ''' Finally re-enables it even when the save throws.
    ''' </summary>
    Private Sub ADVS(ByVal adss As Boolean)
        Try
            Me.SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, Me.DataView, adtable, adsql, adkodfld, cs, scs, Oncekile, delrows, Nothing, Nothing, False) = True Then
                dtskul = True
                If adss Then SQLA()
            End If
        Catch ex As Exception
        Finally
            Me.SaveItem.Enabled = True
        End Try
    End Sub
    Private Sub DataView_CellValueChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles DataView.CellValueChanged
    End Sub
    ''' <summary>
    ''' Turns off the grid's built-in error dialog when ValidateRow rejects a row.
    ''' </summary>
    Private Sub ivnt_rowexc(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub
    ''' <summary>
    ''' Rejects a row when either of the two required columns is empty. The same column names get
    ''' widths in ivnt_columns.
    ''' </summary>
    Private Sub DataView_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144030224), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144115265), e, True)

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The Delete key follows the same confirm-then-collect path as the toolbar delete.
    ''' </summary>
    Private Sub DataGrid_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate("Seçili kayıt silinecek.Emin misiniz?"), TranslationModule.Translate("UYARI"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return
            GridHelper.CollectAndDeleteSelectedRows(Me.DataView, delrows, adkodfld)
        End If
    End Sub

    Private Sub SaveMenuItem_Click(sender As Object, e As System.EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub DeleteMenuItem_Click(sender As Object, e As System.EventArgs) Handles DeleteMenuItem.Click
        BarSilme_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub ivnt_add(sender As Object, e As System.EventArgs) Handles AddRowMenuItem.Click
        Me.DataView.AddNewRow()
    End Sub
    Private Sub ivnt_slct(sender As Object, e As System.EventArgs) Handles SelectAllMenuItem.Click
        Me.DataView.SelectAll()
    End Sub
    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        Me.DataView.ClearSelection()
    End Sub
    Private Sub BarEkleButton_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddItem.ItemClick
        Me.DataView.AddNewRow()
    End Sub
    ''' <summary>
    ''' When the focused column's Tag holds an Integer, the text editor's MaxLength is set from a
    ''' Math method called late-bound by name with that tag as its argument. A failure appears as a
    ''' 10000 ms alert.
    ''' </summary>
    Private Sub ivnt_shwedtr(sender As System.Object, e As System.EventArgs) Handles DataView.ShownEditor
        Try
            If TypeOf Me.DataView.FocusedColumn.Tag Is Integer AndAlso TypeOf Me.DataView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                Dim txte As RepositoryItemTextEdit = CType(Me.DataView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties
                txte.MaxLength = CInt(Microsoft.VisualBasic.CompilerServices.NewLateBinding.LateGet(Nothing, GetType(Math), CallerVerifier.GetString2(-1144208015), New Object() {Me.DataView.FocusedColumn.Tag}, Nothing, Nothing, Nothing))
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Sütun oluşturma hatası " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub ivnt_newrow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles DataView.InitNewRow
    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes, using the same handlers as the toolbar buttons.
    ''' </summary>
    Private Sub GridEditorForm17_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            BarEkleButton_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            BarSilme_ItemClick(Nothing, Nothing)
        End If
    End Sub

End Class
