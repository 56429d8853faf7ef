' A grid editor for one table. On load it checks a feature permission, reads the table schema,
' builds a select query from fixed pieces, fills the grid, and sets up five fixed columns: their
' layout, widths, a shared numeric editor, read-only flags and non-empty validation. Edits stay in
' the grid until Save, F6, the context menu or a Yes at closing hands the modified rows to
' GridHelper.SaveModifiedGridRows. The Cnt_Searched_AutoSave_Row list is shared by that save, the
' delete helper and the pending-change check, and it is cleared on every data load. A successful
' save sets is_Form_Changed. On close, that flag makes the form refresh the caller's LookUpEdit or
' repository lookup passed to the constructor.
Imports DevExpress.XtraEditors

Public NotInheritable Class DataGridForm9

    Dim MyLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Fixed when the form is built. It names the table for the schema read, the select query, the
    ''' save and the scalar query run at close.
    ''' </summary>
    Dim TableReferencingID As String = CallerVerifier.GetString2(-1144025244)
    ''' <summary>
    ''' Replaced in Load by the schema read. If its Fields come back as Nothing, the load stops
    ''' there.
    ''' </summary>
    Dim TabelInformation As ProcessingState.ColumnLists = New ProcessingState.ColumnLists()
    ''' <summary>
    ''' Filled by ApplyColumnLayout in Load. Its count sets the size of CreateView and updateView.
    ''' </summary>
    Dim Required_Fields As New List(Of String)
    Dim CurrentFilterKey As String
    Dim TableCurrentFilterStringwithApart As String
    Dim TableCurrentFilterStringwithApartNone As String
    Dim TableCurrentFilterString As String
    Dim Filetermode As String
    Dim TableMainObectCard As String
    Dim TableSelectQuery As String
    Dim TableMainObectCardFieldValue As String
    Dim TableMainObectCardFieldKey As String
    Dim CreateView As New List(Of String)
    Dim updateView As New List(Of String)
    ''' <summary>
    ''' Shared row-tracking list. The pending-change check, the delete helper and the save helper
    ''' all receive this same instance, and gridView_setting_faild_load empties it before each fill.
    ''' </summary>
    Dim Cnt_Searched_AutoSave_Row As New List(Of String)
    Dim Required_Fields_NonDoubly_Column_names As New List(Of String)
    Dim Required_Fields_NonDoubly_Column_lables As New List(Of String)
    Dim arsPartRepostoryItem As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Row count taken right after the first fill. At close, a larger DataRowCount than this is one
    ''' of the conditions for pushing a new value into the caller's lookup.
    ''' </summary>
    Dim myLastRowCnt As Integer = 0
    ''' <summary>
    ''' Set only after SaveModifiedGridRows reports success. It gates all lookup refreshing in
    ''' FormClosed.
    ''' </summary>
    Dim is_Form_Changed As Boolean = False
    Dim ListLookUpEdit_Editors As New List(Of String)
    ''' <summary>
    ''' Set when the feature check fails, so that FormClosing returns at once instead of asking
    ''' about unsaved changes.
    ''' </summary>
    Dim Permission_Denied As Boolean = False
    Dim TextEditForEditable As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

    ''' <summary>
    ''' BandingBy is the key column name, used to focus a row and to build the close-time query.
    ''' WhereString is kept in Filetermode as the value of the row to focus after load. The two
    ''' lookup arguments are refreshed at close only if a save succeeded.
    ''' </summary>
    Public Sub New(Optional BandingBy As String = "Id",
            Optional FormCaption As String = "",
            Optional BandingVlue As String = "",
            Optional WhereString As String = "-1",
            Optional GridFindPanelBtn As Boolean = True,
            Optional GridAutoFilterBtn As Boolean = True,
            Optional GridColumnStateBtn As Boolean = True,
            Optional MyLookUpEdit As DevExpress.XtraEditors.LookUpEdit = Nothing,
            Optional MyDevexpersssLookUpEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)

        InitializeComponent()
        TableCurrentFilterStringwithApart = BandingBy
        ' An empty caption keeps the designer's title.
        If FormCaption.Length > 0 Then
            Me.Text = FormCaption
        End If
        Me.MyLookUpEdit = MyLookUpEdit
        Me.arsPartRepostoryItem = MyDevexpersssLookUpEdit
        Filetermode = WhereString
        TableCurrentFilterStringwithApartNone = BandingVlue

        ' Only visibility is set here. Load calls the toggle handlers so that each item's checked
        ' state is applied to the grid.
        If GridFindPanelBtn = True Then
            Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            Me.FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        If GridAutoFilterBtn = True Then
            Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub

    Private Sub LoadView_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        FormLauncher.SaveFormBounds(Me)
        ' Bounds are saved on every close, but lookups are touched only after at least one
        ' successful save.
        If is_Form_Changed Then
            If (MyLookUpEdit IsNot Nothing) Then
                GridHelper.RefreshLookUpValue(MyLookUpEdit)
                ' And, not AndAlso, so both sides are evaluated. EditValue is replaced only when
                ' the refreshed lookup fails validation and rows were added. For example, 10 rows
                ' at load and 12 at close give 12 > 10.
                If Not GridHelper.ValidateLookUpEdit(MyLookUpEdit, String.Empty, False, False) And
                    GridView.DataRowCount > myLastRowCnt Then
                    ' The query text is built from the key column name and the table id, and its
                    ' integer result becomes the lookup's new value.
                    MyLookUpEdit.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & TableCurrentFilterStringwithApart & CallerVerifier.GetString2(-1144201438) & TableReferencingID)
                End If
            End If
            If arsPartRepostoryItem IsNot Nothing Then
                GridHelper.InitLookUpRepository(arsPartRepostoryItem)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Closing is cancelled only by Cancel. Yes saves without reloading, since
    ''' the form is going away. No lets the close go on and drops the pending edits. Any exception
    ''' is swallowed, so a failed save never blocks closing.
    ''' </summary>
    Private Sub LoadView_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Load closes the form itself when the permission check fails, so no prompt is shown
            ' in that case.
            If Permission_Denied Then
                Exit Sub
            End If

            If GridHelper.HasPendingChangesOrDeletions(GridView, Cnt_Searched_AutoSave_Row) Then
                Select Case XtraMessageBox.Show(TranslationModule.Translate("تم تعديل بيانات الجدول ؟ "), TranslationModule.Translate("حفظ تعديل وخروج"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    Case Windows.Forms.DialogResult.Yes
                        ' CloseEditor commits the value being typed, and UpdateCurrentRow runs
                        ' ValidateRow on the current row.
                        GridView.CloseEditor()
                        If GridView.UpdateCurrentRow Then
                            BarCheckItem_default_proxy(False)
                        Else
                            ' A current row that fails validation also keeps the form open, so the
                            ' user can fix it.
                            e.Cancel = True
                        End If
                    Case Windows.Forms.DialogResult.Cancel
                        e.Cancel = True
                End Select
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Hides the key column, sets widths, gives three columns one shared numeric editor and makes
    ''' two columns read-only. Load calls it after ApplyColumnLayout, so these settings apply on top
    ''' of that layout. If any column name is missing, the exception is swallowed and the remaining
    ''' settings are skipped.
    ''' </summary>
    Private Sub LoadView_FormClosing_selet_editable_Fields_with_collapsed_Values(gridView_Extends As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            GridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            GridView.Columns(CallerVerifier.GetString2(-1144124964)).Width = 50
            GridView.Columns(CallerVerifier.GetString2(-1144123753)).Width = 200
            GridView.Columns(CallerVerifier.GetString2(-1144238201)).Width = 100
            GridView.Columns(CallerVerifier.GetString2(-1144238272)).Width = 100
            GridView.Columns(CallerVerifier.GetString2(-1144238148)).Width = 100
            TextEditForEditable = GridHelper.CreatePrecisionTextEdit(2, 2)
            ' The editor is registered in the grid's RepositoryItems before it is assigned as
            ' ColumnEdit to the three columns.
            GridControl.RepositoryItems.Add(TextEditForEditable)

            GridView.Columns(CallerVerifier.GetString2(-1144238201)).ColumnEdit = TextEditForEditable

            GridView.Columns(CallerVerifier.GetString2(-1144238272)).ColumnEdit = TextEditForEditable

            GridView.Columns(CallerVerifier.GetString2(-1144238148)).ColumnEdit = TextEditForEditable
            GridView.Columns(CallerVerifier.GetString2(-1144124964)).OptionsColumn.AllowEdit = False

            GridView.Columns(CallerVerifier.GetString2(-1144123753)).OptionsColumn.AllowEdit = False
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LoadView_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' Feature 155 must be allowed. The error text joins that id and AppHelper.AppInfo.
            If Not MainMenuHelper.IsFeatureAllowed(155, "حقول غير متاحه") Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("ليس لديك الصلاحيات , برجاء الاتصال بالضمان / السوبر اد") & 155 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo,
                                    TranslationModule.Translate("خطأ في الصلاحيات"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Permission_Denied = True
                Me.Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 860, 700)

            TabelInformation = DataAccess2.GetTableSchema(TableReferencingID)

            If TabelInformation.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("حدث خطأ في قراءة بارامترات الجدول "),
                                    TranslationModule.Translate("خطأ في الصلاحيات"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            ' Five SetColumnLayoutValue calls write into TabelInformation, which ApplyColumnLayout
            ' reads a few lines later. These calls must therefore come first.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144246835), TabelInformation)

            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144246832), TabelInformation)

            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144238201), CallerVerifier.GetString2(-1144681266), TabelInformation)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144238272), CallerVerifier.GetString2(-1144681291), TabelInformation)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144238148), CallerVerifier.GetString2(-1144681368), TabelInformation)

            TableMainObectCard = CallerVerifier.GetString2(-1144681435) & TableReferencingID
            TableMainObectCardFieldValue = CallerVerifier.GetString2(-1144672165)
            TableMainObectCardFieldKey = CallerVerifier.GetString2(-1144101327)
            ' The three pieces are joined by DataAccess.JoinNonEmpty. The table piece carries
            ' TableReferencingID as a suffix.
            TableSelectQuery = DataAccess.JoinNonEmpty(TableMainObectCard, TableMainObectCardFieldValue, TableMainObectCardFieldKey)

            gridView_setting_faild_load()
            ' Taken after the fill and before any user edit, to serve as the baseline for
            ' FormClosed.
            myLastRowCnt = GridView.DataRowCount
            GridHelper.ApplyColumnLayout(GridView, TabelInformation, Required_Fields)
            ' One blank string per required field. CreateView is passed to the save helper.
            CreateView = DataAccess.CreateBlankStrings(Required_Fields.Count)
            updateView = DataAccess.CreateBlankStrings(Required_Fields.Count)
            GridView.OptionsView.ColumnAutoWidth = True

            ' The handlers are called directly because CheckedChanged does not fire for the
            ' initial state, so the designer's checked values would otherwise not reach the grid.
            BarCheckItemSearch_CheckedChanged(Nothing, Nothing)
            ShowAutoFilterRowChangedX(Nothing, Nothing)
            LoadView_FormClosing_selet_editable_Fields_with_collapsed_Values(GridView)

            ' The grid is forced to finish building its rows and columns so FocusRowByValue can
            ' find the target row.
            GridControl.ForceInitialize()

            ' When Filetermode equals a fixed sentinel string, no row is focused.
            If Filetermode <> CallerVerifier.GetString2(-1144004860) Then
                GridHelper.FocusRowByValue(GridView, Filetermode, TableCurrentFilterStringwithApart)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so the form is translated even when loading fails.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by Load and Reload. The wait form is closed in Finally, so a failed fill cannot leave
    ''' it open. A fill exception is swallowed and the grid keeps its previous data source.
    ''' </summary>
    Private Sub gridView_setting_faild_load()
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' Reloading discards unsaved grid rows, so the tracked rows from the previous data are
            ' cleared first.
            Cnt_Searched_AutoSave_Row.Clear()
            Me.GridControl.DataSource = DataAccess2.FillDataTable(TableSelectQuery, CallerVerifier.GetString2(-1144099859))

        Catch ex As Exception
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub BarButtonItem2_Rtefresh_Click(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick
        Try
            ' Only the row handle is restored, that is the position and not the record. If rows
            ' shift after a reload, another record gets the focus.
            Dim CurrentRowCnt As Integer = GridView.FocusedRowHandle
            gridView_setting_faild_load()
            GridView.FocusedRowHandle = CurrentRowCnt
            GridView.MakeRowVisible(GridView.FocusedRowHandle)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btn_Delete_Click(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            Select Case XtraMessageBox.Show(TranslationModule.Translate("هل تريد حذف اعمدة محدده ؟ "), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                Case Windows.Forms.DialogResult.Yes
                    ' Runs only on Yes. The selected rows are passed with the shared tracking list
                    ' and the key column name.
                    GridHelper.CollectAndDeleteSelectedRows(GridView, Cnt_Searched_AutoSave_Row, TableCurrentFilterStringwithApart)
            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btn_Print_Click(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        GridView.ShowPrintPreview()
    End Sub

    Private Sub BarCheckItemSearch_CheckedChanged(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            ' AllowFindPanel and AlwaysVisible are switched together with the panel, so the panel
            ' stays shown or hidden as the item's checked state says.
            GridView.OptionsFind.AllowFindPanel = True

            GridView.OptionsFind.AlwaysVisible = True
            GridView.ShowFindPanel()

        Else
            GridView.OptionsFind.AllowFindPanel = False

            GridView.OptionsFind.AlwaysVisible = False
            GridView.HideFindPanel()

        End If

    End Sub

    Private Sub ShowAutoFilterRowChangedX(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked

    End Sub

    Private Sub btn_Save_Click(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        ' The open editor must be committed and the row validated before saving. A row that fails
        ' validation stops the save.
        GridView.CloseEditor()
        If GridView.UpdateCurrentRow Then
            BarCheckItem_default_proxy()
        End If

    End Sub

    ''' <summary>
    ''' Saves tracked changes, sets is_Form_Changed on success and, unless told not to, reloads
    ''' through the Refresh handler, which keeps the focused position.
    ''' </summary>
    Private Sub BarCheckItem_default_proxy(Optional Reload_Grid As Boolean = True)
        Try
            ' Disabled for the duration of the save and re-enabled in Finally, even when the save
            ' throws.
            SaveItem.Enabled = False

            If GridHelper.SaveModifiedGridRows(Me, GridView, TableReferencingID, TableMainObectCard,
                                                            TableCurrentFilterStringwithApart, TabelInformation,
                                                            Required_Fields, CreateView, Cnt_Searched_AutoSave_Row, Nothing, Nothing, False) Then
                is_Form_Changed = True

                If Reload_Grid Then
                    BarButtonItem2_Rtefresh_Click(Nothing, Nothing)
                End If
            End If
        Catch ex As Exception

        Finally
            SaveItem.Enabled = True

        End Try
    End Sub

    Private Sub myGridView_CellValueChanged(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView.CellValueChanged
    End Sub

    Private Sub myGridView1_InvalidRowException(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        ' NoAction stops the grid's own error dialog after a failed ValidateRow. The row is left
        ' invalid and focused.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub myGridView1_ValidateRow(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView.ValidateRow

        Try
            Dim View = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Each of the five columns must be non-empty. Every call receives e, so each check can
            ' affect the row's validity.
            GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144124964), e, True)
            GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144123753), e, True)
            GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144238201), e, True)
            GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144238272), e, True)
            GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144238148), e, True)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub myGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        ' Delete on the grid asks the same confirmation as the delete button before removing the
        ' selected rows.
        If e.KeyCode = Keys.Delete Then

            Select Case XtraMessageBox.Show(TranslationModule.Translate("هل تريد حذف اعمدة محدده ؟ "), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                Case Windows.Forms.DialogResult.Yes
                    GridHelper.CollectAndDeleteSelectedRows(GridView, Cnt_Searched_AutoSave_Row, TableCurrentFilterStringwithApart)
            End Select

        End If
    End Sub

    Private Sub ContextSaveMenu_Click(sender As Object, e As EventArgs) Handles ContextSaveMenu.Click
        btn_Save_Click(Nothing, Nothing)
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ContextReloadMenu.Click
        btn_Delete_Click(Nothing, Nothing)
    End Sub

    Private Sub NewRowBtnClicked(sender As Object, e As EventArgs) Handles ContextAddMenu.Click
        GridView.AddNewRow()
    End Sub

    Private Sub SelectAllToolStripMenuItem_select_editable_fields(sender As Object, e As EventArgs) Handles ContextSelectAllMenu.Click
        GridView.SelectAll()
    End Sub

    Private Sub UnSelectAllToolStripMenuItem_no_select_editable_fields(sender As Object, e As EventArgs) Handles ContextClearSelectionMenu.Click
        GridView.ClearSelection()
    End Sub

    Private Sub NewRoToolStripMenuItem_Click(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        GridView.AddNewRow()
    End Sub

    Private Sub DataGridForm9_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Form shortcuts: F5 adds a row, F6 saves, F7 deletes after confirmation.
        If e.KeyCode = Keys.F5 Then
            NewRoToolStripMenuItem_Click(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            btn_Save_Click(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            btn_Delete_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub GridView_DoubleClick(sender As Object, e As EventArgs) Handles GridView.DoubleClick
        ' A DBNull key, as on a row not yet saved, skips the call, so CInt never sees DBNull. The
        ' method ignores its arguments, so the context menu can call it with Nothing.
        If GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144101327))) IsNot DBNull.Value Then
            FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144101327)))), Me.GridControl, String.Empty, Nothing, False, Nothing, GridView, Nothing, Nothing)
        End If
    End Sub

    Private Sub DetailsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ContextDetailsMenu.Click
        GridView_DoubleClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Two separate Try blocks, so a failure while setting up the key column's search popup does
    ''' not prevent the length limit below.
    ''' </summary>
    Private Sub GridView1_ShownEditor(sender As Object, e As EventArgs) Handles GridView.ShownEditor
        Try
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = sender

            ' For the key column's SearchLookUpEdit, the popup columns are built, the first is
            ' hidden and the popup is sized to fit them.
            If View.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144101327) Then

                If TypeOf View.ActiveEditor Is SearchLookUpEdit Then
                    Dim editor As SearchLookUpEdit = View.ActiveEditor
                    editor.Properties.PopulateViewColumns()

                    editor.Properties.View.Columns(0).Visible = False
                    editor.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup

                    editor.Properties.View.BestFitColumns()

                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
        Try
            ' An integer Tag on the column sets the editor's MaxLength. Math.Abs makes a negative
            ' tag work too: a tag of -30 gives MaxLength 30.
            If TypeOf GridView.FocusedColumn.Tag Is Integer Then
                If TypeOf GridView.ActiveEditor Is TextEdit Then
                    Dim has_max_char As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
                    has_max_char = CType(GridView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties
                    has_max_char.MaxLength = Math.Abs(GridView.FocusedColumn.Tag)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) + ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
