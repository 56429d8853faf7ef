''' <summary>
''' Loads the rows of one table (vbKodeTable), filtered by the criteria value passed to the
''' constructor, into an editable DevExpress grid where the user can add, edit, delete and save
''' them. Load reads the table schema, registers the form in ServiceRegistry, sets each column's
''' layout, and builds the filter text. It then calls ClAmbil to fill the grid and attaches the
''' column editors. bl_IS_Tabfile chooses which column receives the criteria value on new rows,
''' which column is validated, and which other registered form is told to reload after a save.
''' vbIdsClearSeparate is shared by the delete helper, the pending-change check and the save helper,
''' and ClAmbil empties it on each reload. Closing offers to save pending work, stores the window
''' bounds, refreshes the parent lookup and clears the registry slot.
''' </summary>
Public Class RecordGridForm29
    Private vbParentStatus As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Table code used to read the schema in Load, appended to vbCaptionForm, and passed to the
    ''' save helper.
    ''' </summary>
    Dim vbKodeTable As String = CallerVerifier.GetString2(-1144618619)
    ''' <summary>
    ''' Replaced in Load by the schema read for vbKodeTable; a schema whose Fields is Nothing makes
    ''' Load close the form.
    ''' </summary>
    Dim TABLE_MASTER As ProcessingState.ColumnLists = New ProcessingState.ColumnLists
    ''' <summary>
    ''' Passed to ApplyColumnLayout in Load; its count afterwards sizes vbFieldDBs and vbFieldTypes.
    ''' </summary>
    Dim ZwxVersiField As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Key column name, "Id" unless the caller gives another; used to delete rows, focus a row and
    ''' save.
    ''' </summary>
    Dim vbIdsParent As String
    ''' <summary>
    ''' Criteria value: it goes into the filter text, into vbFieldTotals, and into the criteria
    ''' column of every new row.
    ''' </summary>
    Dim vbCriteria As String
    Dim vbReqStatus As String
    Dim vbCaptionForm As String
    Dim vbFilterCriteria As String
    Dim vbSignalStatus As String
    Dim vbSuportChange As String
    Dim vbFieldDBs As List(Of String) = New List(Of String)
    Dim vbFieldTypes As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Handed to the delete helper, the pending-change check and the save helper; ClAmbil clears it
    ''' before each reload.
    ''' </summary>
    Dim vbIdsClearSeparate As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Holds exactly one column name after Load, the criteria column for the current mode, matching
    ''' ValidateRow and InitNewRow.
    ''' </summary>
    Dim vbFieldBandings As List(Of String) = New List(Of String)
    Dim vbFieldTotals As List(Of String) = New List(Of String)
    Dim vbFindFilterText As String
    Dim RepositoryItemLookUpEdit1 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Dim RepositoryItemRichTextEdit1 As New DevExpress.XtraEditors.Repository.RepositoryItemRichTextEdit
    ''' <summary>
    ''' AcceptsReturn lets Enter add a line break in the cell instead of ending the edit.
    ''' </summary>
    Dim RepositoryItemMemoEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit With
            {.ScrollBars = System.Windows.Forms.ScrollBars.Vertical, .AcceptsReturn = True}
    ''' <summary>
    ''' True writes and validates the criteria value in one column and refreshes the ItemEditForm
    ''' slot; False uses another column and the PageEditorForm slot.
    ''' </summary>
    Private bl_IS_Tabfile As Boolean
    Dim RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit With
            {.EditMask = CallerVerifier.GetString2(-1144116727), .VistaEditTime = DevExpress.Utils.DefaultBoolean.[True], .VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]}
    ''' <summary>
    ''' When non-empty, InitNewRow writes this value and vbDateBuat into each new row.
    ''' </summary>
    Private vb_BANK_ID As String = String.Empty
    Private vbDateBuat As Date = Date.MinValue

    ''' <summary>
    ''' Only stores options and sets toolbar visibility; no data is read until Load, so the schema
    ''' check and grid setup happen there.
    ''' </summary>
    Public Sub New(Optional ByVal INI_ID_TBL_BARU As String = "Id",
                        Optional ByVal INI_CAPTION_BARU As String = "",
                        Optional ByVal INI_CRITERIA As String = "",
                        Optional ByVal INI_ALL_STATUS As Boolean = True,
                        Optional ByVal INI_ADD_STATUS As Boolean = True,
                        Optional ByVal INI_SIGNAL_STATUS As Boolean = True,
                        Optional ByVal INI_PARENT_CONTROL As DevExpress.XtraEditors.LookUpEdit = Nothing,
                        Optional ByVal bl_IS_Tabfile_bool As Boolean = True,
                        Optional ByVal vb_BANK_ID_str As String = "",
                        Optional ByVal vbDateExpire As Date = Nothing)
        InitializeComponent()
        vbIdsParent = INI_ID_TBL_BARU
        bl_IS_Tabfile = bl_IS_Tabfile_bool
        vb_BANK_ID = vb_BANK_ID_str
        ' An omitted Date argument arrives as Date.MinValue, which InitNewRow would write only
        ' when a bank id is given.
        vbDateBuat = vbDateExpire
        ' An empty caption keeps the caption set by the designer.
        If INI_CAPTION_BARU.Length > 0 Then
            Me.Text = INI_CAPTION_BARU
        End If
        vbParentStatus = INI_PARENT_CONTROL
        vbCriteria = INI_CRITERIA
        ' INI_ALL_STATUS and INI_ADD_STATUS only show or hide the find-panel and auto-filter
        ' toggles; their checked state is applied later by StatusFind and StatusAktif.
        If INI_ALL_STATUS = True Then
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        If INI_ADD_STATUS = True Then
            AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Keeps the find text of a SearchLookUpEdit when its popup closes; the cast throws if the
    ''' sender is any other control type.
    ''' </summary>
    Private Sub sdTime_Closing(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.CloseUpEventArgs)
        vbFindFilterText = CType(sender, DevExpress.XtraEditors.SearchLookUpEdit).Properties.View.FindFilterText
    End Sub

    Private Sub sdTime_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stores the bounds that RestoreFormBounds reads back in Load.
        FormLauncher.SaveFormBounds(Me)
        If Not IsNothing(vbParentStatus) Then
            ' Refreshes the lookup that opened this form so it shows rows saved here.
            GridHelper.RefreshLookUpValue(vbParentStatus)
        End If
        ' Clears the registry slot so other code no longer reaches this closed form.
        ServiceRegistry.SetRecordGridForm29(Nothing)
    End Sub

    Private Sub sdTime_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim vabla As Integer

        Try
            ' The prompt appears only when rows are edited or the pending list is non-empty;
            ' otherwise the form closes without asking.
            If GridHelper.HasPendingChangesOrDeletions(DataView, vbIdsClearSeparate) Then
                ' The default button is No, so pressing Enter closes the form and discards pending
                ' changes.
                vabla = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)),
                                        TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If vabla = DialogResult.Yes Then
                    ' CloseEditor commits the open cell, and UpdateCurrentRow commits the row. If
                    ' row validation fails, nothing is saved and the form stays open. False
                    ' skips the reload because the form is going away.
                    DataView.CloseEditor()
                    If DataView.UpdateCurrentRow Then
                        ZwxSaveData(False)
                        ' If pending work remains after the save, the save did not go through, so
                        ' closing is cancelled.
                        If GridHelper.HasPendingChangesOrDeletions(DataView, vbIdsClearSeparate) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf vabla = DialogResult.Cancel Then
                    ' No falls through and closes; only Cancel keeps the form open.
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Binds a lookup editor to one grid column. The data source text is built from three pieces,
    ''' stored in Tag, and handed to BindRepositoryLookUpFromFile together with the key column name
    ''' and the same second name that Load pairs with this column. On failure the error is swallowed
    ''' and the column keeps its default editor.
    ''' </summary>
    Private Sub ClSetupLookupEdit()
        Try
            RepositoryItemLookUpEdit1.Tag =
                CallerVerifier.GetString2(-1144912475) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144912598), String.Empty, False) & CallerVerifier.GetString2(-1144912629)
            GridHelper.BindRepositoryLookUpFromFile(RepositoryItemLookUpEdit1, CStr(RepositoryItemLookUpEdit1.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(RepositoryItemLookUpEdit1)
            DataView.Columns.Item(CallerVerifier.GetString2(-1144059688)).ColumnEdit = RepositoryItemLookUpEdit1
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Must run after ClAmbil, because Columns.Item throws when a column name is absent from the
    ''' bound data; any failure shows a 10-second alert and skips the remaining steps.
    ''' </summary>
    Private Sub ClSetupWidth(ByVal ViewMentah As DevExpress.XtraGrid.Views.Grid.GridView)

        Try
            ' The key column is pinned to the left and then hidden, so the user never edits the
            ' key directly.
            DataView.Columns.Item(CallerVerifier.GetString2(-1144101327)).Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
            DataView.Columns.Item(CallerVerifier.GetString2(-1144101327)).Visible = False

            ' Widths are in pixels; ColumnAutoWidth, set in Load, can stretch them to fill the
            ' grid.
            DataView.Columns.Item(CallerVerifier.GetString2(-1144059688)).Width = 160
            DataView.Columns.Item(CallerVerifier.GetString2(-1144104745)).Width = 90
            DataView.Columns.Item(CallerVerifier.GetString2(-1144912146)).Width = 160
            DataView.Columns.Item(CallerVerifier.GetString2(-1144237197)).Width = 300
            DataView.Columns.Item(CallerVerifier.GetString2(-1144207338)).Width = 400
            DataView.Columns.Item(CallerVerifier.GetString2(-1144912135)).Width = 55
            DataView.Columns.Item(CallerVerifier.GetString2(-1144504636)).Width = 50
            DataView.Columns.Item(CallerVerifier.GetString2(-1144676110)).Width = 270
            DataView.Columns.Item(CallerVerifier.GetString2(-1144912138)).Width = 90

            DataView.Columns.Item(CallerVerifier.GetString2(-1144194790)).Width = 140
            DataView.Columns.Item(CallerVerifier.GetString2(-1144329514)).Width = 140
            ' The memo editor goes on the text column that the Edit menu also opens in
            ' TextEntryForm.
            DataGrid.RepositoryItems.Add(RepositoryItemMemoEdit1)
            Me.DataView.Columns.Item(CallerVerifier.GetString2(-1144237197)).ColumnEdit = RepositoryItemMemoEdit1
            ' The rich text editor is configured as HTML in UTF-8 but only attached to a column
            ' when RichEditItem is checked.
            RepositoryItemRichTextEdit1.DocumentFormat = DevExpress.XtraRichEdit.DocumentFormat.Html
            RepositoryItemRichTextEdit1.Encoding = System.Text.Encoding.UTF8
            DataGrid.RepositoryItems.Add(RepositoryItemRichTextEdit1)
            RepositoryItemDateEdit1.Mask.UseMaskAsDisplayFormat = True
            DataGrid.RepositoryItems.Add(RepositoryItemDateEdit1)
            ' Both date columns share one date editor whose mask also serves as the display
            ' format.
            Me.DataView.Columns.Item(CallerVerifier.GetString2(-1144194790)).ColumnEdit = RepositoryItemDateEdit1
            Me.DataView.Columns.Item(CallerVerifier.GetString2(-1144329514)).ColumnEdit = RepositoryItemDateEdit1
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub sdTime_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' Restores the bounds saved at close, using 990 by 800 when none are stored.
            FormLauncher.RestoreFormBounds(Me, 990, 800)
            TABLE_MASTER = DataAccess2.GetTableSchema(vbKodeTable)
            ' A missing schema closes the form before it registers itself in the RecordGridForm29 slot.
            If TABLE_MASTER.Fields Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                                                           MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Return
            End If
            ' Registration happens only once the schema is known to exist.
            ServiceRegistry.SetRecordGridForm29(Me)

            ' Each call records a layout value for one column in TABLE_MASTER; ApplyColumnLayout
            ' reads these later, so they must come first.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144104745), CallerVerifier.GetString2(-1144099425), TABLE_MASTER)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144059688), CallerVerifier.GetString2(-1144074188), TABLE_MASTER)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144237197), CallerVerifier.GetString2(-1144170989), TABLE_MASTER)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144912146), CallerVerifier.GetString2(-1144210068), TABLE_MASTER)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144912138), CallerVerifier.GetString2(-1144912186), TABLE_MASTER)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144207338), CallerVerifier.GetString2(-1144912217), TABLE_MASTER)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144194790), CallerVerifier.GetString2(-1144912228), TABLE_MASTER)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144329514), CallerVerifier.GetString2(-1144912287), TABLE_MASTER)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144676110), CallerVerifier.GetString2(-1144146270), TABLE_MASTER)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144912135), CallerVerifier.GetString2(-1144912270), TABLE_MASTER)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144504636), CallerVerifier.GetString2(-1144912319), TABLE_MASTER)

            vbFieldBandings.Clear()
            If bl_IS_Tabfile = True Then
                vbFieldBandings.Add(CallerVerifier.GetString2(-1144216835))
            Else
                vbFieldBandings.Add(CallerVerifier.GetString2(-1144339737))
            End If
            ' Added without clearing, which stays correct only because Load runs once per form.
            vbFieldTotals.Add(vbCriteria)

            Me.DataView.OptionsView.ColumnAutoWidth = True

            ' The caption text, built from a fixed prefix and the table code, is also passed to
            ' the save helper.
            vbCaptionForm = CallerVerifier.GetString2(-1144912292) & vbKodeTable
            ' The mode picks the prefix placed before the criteria value. DetailItem is hidden
            ' outside Tabfile mode because its handler acts only in that mode.
            If bl_IS_Tabfile = True Then
                vbSignalStatus = CallerVerifier.GetString2(-1144911928) & vbCriteria.ToString & CallerVerifier.GetString2(-1144100262)
            Else
                DetailItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                vbSignalStatus = CallerVerifier.GetString2(-1144911906) & vbCriteria.ToString & CallerVerifier.GetString2(-1144100262)
            End If
            vbSuportChange = CallerVerifier.GetString2(-1144101327)
            ' JoinNonEmpty skips blank parts, so the filter text comes from whichever of the three
            ' pieces are present.
            vbFilterCriteria = DataAccess.JoinNonEmpty(vbCaptionForm, vbSignalStatus, vbSuportChange)
            ' Data is bound before ApplyColumnLayout and ClSetupWidth so the columns they look up
            ' exist.
            ClAmbil()
            GridHelper.ApplyColumnLayout(Me.DataView, TABLE_MASTER, ZwxVersiField)
            vbFieldDBs = DataAccess.CreateBlankStrings(ZwxVersiField.Count)
            vbFieldTypes = DataAccess.CreateBlankStrings(ZwxVersiField.Count)
            Me.DataView.OptionsView.ColumnAutoWidth = True

            ' Calling the toggle handlers with Nothing applies the initial checked state of the
            ' find panel and auto-filter row.
            StatusFind(Nothing, Nothing)
            StatusAktif(Nothing, Nothing)
            ClSetupLookupEdit()
            ClSetupWidth(Me.DataView)

            ' Forces the grid to build its rows so that FocusRowByValue can find one.
            DataGrid.ForceInitialize()
            If vbReqStatus <> CallerVerifier.GetString2(-1144004860) Then
                GridHelper.FocusRowByValue(Me.DataView, vbReqStatus, vbIdsParent)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even after the early Return on a missing schema, since Return inside Try still
            ' runs Finally.
            TranslationModule.TranslateForm(Me, MenuBarManager, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the grid from the filter text under a wait form. If FillDataTable throws, the error
    ''' is swallowed and the previous data source stays bound; the wait form is closed in Finally
    ''' either way.
    ''' </summary>
    Private Sub ClAmbil()
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Cleared before rebinding, because rows loaded fresh have no pending deletions.
            vbIdsClearSeparate.Clear()
            Me.DataGrid.DataSource = DataAccess2.FillDataTable(vbFilterCriteria, CallerVerifier.GetString2(-1144099859))
        Catch ex As Exception
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Public Sub OnRefreshClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        ClAmbil()
    End Sub
    Private Sub ZwxDeleteRecord(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            ' Only Yes goes on; No and Cancel both return without deleting.
            If Not (DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then
                Return
            End If
            ' Selected rows go to the helper along with the pending list and the key column name.
            GridHelper.CollectAndDeleteSelectedRows(Me.DataView, Me.vbIdsClearSeparate, vbIdsParent)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ZwxPrintPreview(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, PreviewItem.ItemClick
        DataView.ShowPrintPreview()
    End Sub
    Private Sub StatusFind(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        ' AlwaysVisible keeps the find panel open instead of letting the user close it while the
        ' toggle is still checked.
        If FindPanelItem.Checked = True Then
            DataView.OptionsFind.AllowFindPanel = True
            DataView.OptionsFind.AlwaysVisible = True
            DataView.ShowFindPanel()
        Else
            DataView.OptionsFind.AllowFindPanel = False
            DataView.OptionsFind.AlwaysVisible = False
            DataView.HideFindPanel()
        End If
    End Sub
    Private Sub StatusAktif(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        DataView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub
    ''' <summary>
    ''' The editor and current row must be committed first, or the last typed value is not saved.
    ''' </summary>
    Private Sub SaveItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        Me.DataView.CloseEditor()
        If Me.DataView.UpdateCurrentRow Then
            ZwxSaveData(True)
        End If
    End Sub
    ''' <summary>
    ''' Saves edited rows and pending deletions through SaveModifiedGridRows. The grid is reloaded
    ''' only when the helper returns True and vbStatusLoad is True; the closing path passes False.
    ''' </summary>
    Private Sub ZwxSaveData(vbStatusLoad As Boolean)
        Try

            ' Disabled during the save so a second click cannot start another save; Finally
            ' enables it again.
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, DataView, vbKodeTable, vbCaptionForm, vbIdsParent, TABLE_MASTER, ZwxVersiField, vbFieldDBs, vbIdsClearSeparate, vbFieldBandings, vbFieldTotals, False) = True Then
                If vbStatusLoad = True Then
                    ClAmbil()
                End If
            End If
        Catch ex As Exception
        Finally
            SaveItem.Enabled = True
            ' Notifies the ItemEditForm slot in Tabfile mode and the PageEditorForm slot otherwise. Because this runs in
            ' Finally, it happens even after a failed or aborted save.
            If bl_IS_Tabfile = True Then
                If Not ServiceRegistry.GetItemEditForm() Is Nothing Then
                    ServiceRegistry.GetItemEditForm().LoadGrid()
                End If
            Else
                If Not ServiceRegistry.GetPageEditorForm() Is Nothing Then
                    ServiceRegistry.GetPageEditorForm().LoadGrid()
                End If
            End If
        End Try
    End Sub
    Private Sub GridView_InvalidRowException(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles DataView.InvalidRowException
        ' NoAction suppresses the grid's own error dialog when ValidateRow marks a row invalid.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub
    ''' <summary>
    ''' A row is valid only if the mode's criteria column and the date column filled by InitNewRow
    ''' are non-empty. If a third column is DBNull, it is stamped with the current date and time.
    ''' Errors are swallowed, leaving e.Valid as the helper calls set it.
    ''' </summary>
    Private Sub GridView_ValidateRow(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles DataView.ValidateRow
        Try
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            If bl_IS_Tabfile Then
                GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144216835), e, True)
            Else
                GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144339737), e, True)
            End If

            GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144104745), e, True)
            ' The empty Then branch means only a DBNull cell is overwritten; an existing value is
            ' kept.
            If Not (View.GetRowCellValue(View.FocusedRowHandle, View.Columns(CallerVerifier.GetString2(-1144329514))) Is DBNull.Value) Then
            Else
                View.SetRowCellValue(View.FocusedRowHandle, View.Columns(CallerVerifier.GetString2(-1144329514)), Now)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The Delete key in the grid asks the same question as the Delete button and deletes only on
    ''' Yes.
    ''' </summary>
    Private Sub FKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim vabla As Integer
            vabla = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If vabla = DialogResult.Yes Then
                Call GridHelper.CollectAndDeleteSelectedRows(Me.DataView, Me.vbIdsClearSeparate, vbIdsParent)
            Else
                Return
            End If
        End If
    End Sub
    ''' <summary>
    ''' The context-menu Save goes through SaveItem_ItemClick so the open cell is committed first.
    ''' </summary>
    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteMenuItem.Click
        ZwxDeleteRecord(Nothing, Nothing)
    End Sub
    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddMenuItem.Click
        DataView.AddNewRow()
    End Sub
    Private Sub MenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllMenuItem.Click
        DataView.SelectAll()
    End Sub
    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        DataView.ClearSelection()

    End Sub
    Private Sub BarButtonItem3_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddItem.ItemClick
        DataView.AddNewRow()
    End Sub
    ''' <summary>
    ''' A column whose Tag holds an Integer limits the text editor's length to that number's
    ''' absolute value; for example, Tag -50 gives MaxLength 50.
    ''' </summary>
    Private Sub DataView_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles DataView.ShownEditor
        Try
            If TypeOf DataView.FocusedColumn.Tag Is Integer AndAlso TypeOf DataView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                CType(DataView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties.MaxLength = Math.Abs(DataView.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            Call GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Opens a file browser for the path column of the focused row. It starts from the row's
    ''' current path and the folder remembered under the form name plus a fixed suffix in
    ''' SettingsKey. The chosen value is written into the cell, and its directory becomes the new
    ''' remembered folder.
    ''' </summary>
    Private Sub RememberFolderMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RememberFolderMenuItem.Click
        Try
            Dim vbCaptionFormDirectory As String
            Dim vbDirectoryPath As String = String.Empty
            If Not (DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144676110))) Is DBNull.Value) Then
                vbDirectoryPath = CStr(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144676110))))
            End If

            vbCaptionFormDirectory = CStr(DataAccess.SettingsKey.GetValue(Me.Name & CallerVerifier.GetString2(-1144669787), String.Empty))
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144676110)), AppHelper.BrowseForExistingFile(vbDirectoryPath, False, vbCaptionFormDirectory))

            vbCaptionFormDirectory = CStr(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144676110))))
            ' An empty result leaves the remembered folder unchanged.
            If vbCaptionFormDirectory.Length > 0 Then
                vbCaptionFormDirectory = System.IO.Path.GetDirectoryName(vbCaptionFormDirectory)
                DataAccess.SettingsKey.SetValue(Me.Name & CallerVerifier.GetString2(-1144669787), vbCaptionFormDirectory, Microsoft.Win32.RegistryValueKind.String)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub OpenFileMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenFileMenuItem.Click
        Try
            ' Starts the stored path with its associated program; a DBNull cell is skipped and any
            ' failure is swallowed.
            If Not (DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144676110))) Is DBNull.Value) Then
                System.Diagnostics.Process.Start(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144676110))))
            End If
        Catch
        End Try
    End Sub
    Private Sub DetailItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DetailItem.ItemClick
        If bl_IS_Tabfile Then
            ' vbCriteria must be integer text here, for example "12" becomes 12; other text makes
            ' CInt throw, and nothing in this handler catches it.
            Dim entry_popup As New RecordEntryForm(CInt(vbCriteria))
            Me.AddOwnedForm(entry_popup)
            entry_popup.Show()
        End If
    End Sub
    Private Sub BarButtonItem7_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditMenuItem.Click
        Try
            ' Opens TextEntryForm on the memo column of the focused row, passing its current text
            ' and the column so the editor can write back to it.
            Dim DirectoryPath As String = AppHelper.ToStringOrEmpty(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144237197))))
            Dim Seveadrr As New TextEntryForm(CallerVerifier.GetString2(-1144293231), Nothing, 1, DirectoryPath, Me.DataView, DataView.Columns(CallerVerifier.GetString2(-1144237197)))
            Me.AddOwnedForm(Seveadrr)
            Seveadrr.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144911956) & ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub BarButtonItem5_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HistoryMenuItem.Click
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Reuses an already open owned form if ActivateOwnedForm finds it; otherwise opens
            ' DocumentEditorForm on the wide text column of the focused row.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207347)) Then
                Dim editor_popup As New DocumentEditorForm(DataView, CallerVerifier.GetString2(-1144207338), DataView.FocusedRowHandle, False, Nothing, String.Empty, String.Empty, CallerVerifier.GetString2(-1144101327), 0, String.Empty)
                Me.AddOwnedForm(editor_popup)
                editor_popup.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' The wait form shown above is closed even if opening the editor fails.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub RichEditItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RichEditItem.CheckedChanged
        Try
            If RichEditItem.Checked Then
                DataView.Columns(CallerVerifier.GetString2(-1144237197)).ColumnEdit = RepositoryItemMemoEdit1
                DataView.Columns(CallerVerifier.GetString2(-1144207338)).ColumnEdit = RepositoryItemRichTextEdit1
            Else
                ' Unchecking removes both editors, including the memo editor that ClSetupWidth
                ' attached, so both columns fall back to the grid's default editor.
                DataView.Columns(CallerVerifier.GetString2(-1144237197)).ColumnEdit = Nothing
                DataView.Columns(CallerVerifier.GetString2(-1144207338)).ColumnEdit = Nothing
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Fills a new row so that it passes ValidateRow: the mode's criteria column gets vbCriteria
    ''' and the date column gets today. Two flag columns start at False. The bank id and date are
    ''' written only when vb_BANK_ID is non-empty, so with "" those two cells stay empty.
    ''' </summary>
    Private Sub GridView_InitNewRow(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles DataView.InitNewRow
        Try
            If bl_IS_Tabfile Then
                DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144216835)), vbCriteria)
            Else
                DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144339737)), vbCriteria)
            End If

            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144104745)), Today.Date)
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144912135)), False)
            DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144504636)), False)
            If vb_BANK_ID.Length > 0 Then
                DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144912138)), vb_BANK_ID)
                DataView.SetRowCellValue(DataView.FocusedRowHandle, DataView.Columns(CallerVerifier.GetString2(-1144194790)), vbDateBuat)
            End If

        Catch
        End Try
    End Sub


    ''' <summary>
    ''' F5 adds a row, F6 saves through the commit-first path, and F7 deletes after confirmation,
    ''' reusing the toolbar handlers.
    ''' </summary>
    Private Sub sdTime_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            BarButtonItem3_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            ZwxDeleteRecord(Nothing, Nothing)
        End If
    End Sub
End Class
