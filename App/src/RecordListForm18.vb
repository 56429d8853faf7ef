''' <summary>
''' A grid editor form that loads every row of one table into RecordGridView, lets the user add,
''' edit and delete rows, and writes changes back through GridHelper.SaveModifiedGridRows. Load
''' checks feature access, reads the table schema into columnLists, builds and runs the load query,
''' then lays out columns and attaches six search look-up editors. columnLists, columnFields,
''' originalValues and deletedKeys are shared state handed to the save helper, so Load must complete
''' before any save. Closing offers to save pending edits, and after a successful save FormClosed
''' refreshes the look-up edit or repository item the caller passed to the constructor.
''' </summary>
Public NotInheritable Class RecordListForm18
    Private targetLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Resolved once when the form is constructed, then reused by the schema read, the select
    ''' query, the save call and the close-time scalar query, so all of them act on the same table.
    ''' </summary>
    Private tableName As String = CallerVerifier.GetString2(-1144341627)

    ''' <summary>
    ''' Filled in Load by GetTableSchema. If its Fields is Nothing, Load shows an error and closes
    ''' the form. Otherwise it collects per-column values through SetColumnLayoutValue and is then
    ''' read by ApplyColumnLayout and the save helper.
    ''' </summary>
    Private columnLists As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Passed to ApplyColumnLayout in Load. Its Count right after that call sizes originalValues
    ''' and currentValues, so the three lists stay the same length.
    ''' </summary>
    Private columnFields As New List(Of String)
    Private spareText1 As String
    Private keyField As String
    Private optionText As String
    Private spareText2 As String
    ''' <summary>
    ''' Defaults to "-1" from the constructor. Load compares it with a resolved string to decide
    ''' whether to focus a row by keyField.
    ''' </summary>
    Private focusValue As String
    ''' <summary>
    ''' Base query, built in Load from a resolved prefix and tableName. It is also handed to the
    ''' save helper.
    ''' </summary>
    Private selectQuery As String
    ''' <summary>
    ''' Built in Load by JoinNonEmpty from selectQuery, queryFilter and querySuffix. Load sets the
    ''' last two to empty, so LoadData runs a query built from selectQuery alone.
    ''' </summary>
    Private loadQuery As String
    Private queryFilter As String
    Private querySuffix As String
    ''' <summary>
    ''' Sized to the column count in Load and passed to SaveModifiedGridRows together with
    ''' columnFields, so its positions line up with the columns.
    ''' </summary>
    Private originalValues As New List(Of String)
    Private currentValues As New List(Of String)
    ''' <summary>
    ''' Keys of rows removed in the grid. They stay pending until the next save, and every successful
    ''' LoadData clears them.
    ''' </summary>
    Private deletedKeys As New List(Of String)
    Private spareList1 As New List(Of String)
    Private spareList2 As New List(Of String)
    Private targetRepositoryItem As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Row count captured right after the first LoadData. FormClosed compares the final
    ''' DataRowCount with it to tell whether rows were added. For example, 10 rows at load and 11 at
    ''' close means at least one new row.
    ''' </summary>
    Private initialRowCount As Integer = 0
    ''' <summary>
    ''' Set only when SaveModifiedGridRows returns True. It gates the refresh of the caller's
    ''' editors in FormClosed.
    ''' </summary>
    Private dataSaved As Boolean = False
    Private spareList3 As New List(Of String)
    ''' <summary>
    ''' Set when the feature check in Load fails, so that FormClosing skips the unsaved-changes
    ''' prompt while the form shuts down.
    ''' </summary>
    Private accessDenied As Boolean = False

    ''' <summary>
    ''' The six popup editors below are configured in InitializeLookUpEditors. Each one's Tag holds
    ''' the query text it is bound from.
    ''' </summary>
    Private lookUpEditor1 As New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Private lookUpEditor2 As New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Private lookUpEditor3 As New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Private lookUpEditor4 As New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Private lookUpEditor5 As New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Private lookUpEditor6 As New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit

    ''' <summary>
    ''' keyFieldName defaults to "Id". An empty caption keeps the designer's title. lookUpEdit and
    ''' repositoryItem are the caller's controls, refreshed in FormClosed after a save.
    ''' </summary>
    Public Sub New(Optional ByVal keyFieldName As String = "Id", Optional ByVal caption As String = "", Optional ByVal optionValue As String = "", Optional ByVal focusRowValue As String = "-1", Optional ByVal showFindPanel As Boolean = True, Optional ByVal showFilterRow As Boolean = True, Optional ByVal reserved As Boolean = True,
                   Optional ByVal lookUpEdit As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional ByVal repositoryItem As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
        keyField = keyFieldName
        If caption.Length > 0 Then Me.Text = caption
        targetLookUpEdit = lookUpEdit
        targetRepositoryItem = repositoryItem
        focusValue = focusRowValue
        optionText = optionValue

        ' These lines only show or hide the bar buttons. Whether the find panel and filter row are
        ' active follows each item's Checked state, which Load applies by calling the two
        ' CheckedChanged handlers.
        If showFindPanel = True Then FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        If showFilterRow = True Then FilterRowItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else FilterRowItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub

    ''' <summary>
    ''' Window bounds are saved on every close. The caller's editors are refreshed only when a save
    ''' succeeded during this session.
    ''' </summary>
    Private Sub RecordListForm18_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If dataSaved = True Then
            If IsNothing(targetLookUpEdit) = False Then
                GridHelper.RefreshLookUpValue(targetLookUpEdit)
                ' If the look-up edit's current value no longer validates and the grid now holds
                ' more rows than at first load, EditValue is set from a scalar query built from
                ' keyField and tableName. That way the caller's editor picks up a value after rows
                ' were added here.
                If GridHelper.ValidateLookUpEdit(targetLookUpEdit, String.Empty, False, False) = False And RecordGridView.DataRowCount > initialRowCount Then targetLookUpEdit.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & keyField & CallerVerifier.GetString2(-1144201438) & tableName)
            End If
            ' Rebuilding the repository item lets grids in the caller that use it see rows saved
            ' here.
            If IsNothing(targetRepositoryItem) = False Then GridHelper.InitLookUpRepository(targetRepositoryItem)
        End If
    End Sub

    Private Sub RecordListForm18_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' When access was denied in Load, there is nothing to save, so no prompt is shown.
            If accessDenied = True Then Exit Sub
            ' A prompt appears when the grid has edited or added rows, or when deletedKeys still
            ' holds keys waiting to be saved.
            If GridHelper.HasPendingChangesOrDeletions(RecordGridView, deletedKeys) = True Then
                Dim result As Integer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If result = DialogResult.Yes Then
                    ' CloseEditor commits the value in the open cell editor. UpdateCurrentRow then
                    ' runs ValidateRow. If validation fails, the close is cancelled so the user
                    ' can correct the row.
                    RecordGridView.CloseEditor()
                    If RecordGridView.UpdateCurrentRow = True Then
                        ' False skips the refresh because the form is about to close. The close
                        ' continues after this call, and dataSaved tells FormClosed whether the
                        ' save went through.
                        SaveChanges(False)
                    Else
                        e.Cancel = True
                    End If
                ElseIf result = DialogResult.Cancel Then
                    ' Cancel keeps the form open with its edits. No falls through and closes
                    ' without saving.
                    e.Cancel = True
                End If
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Each editor gets the same steps: store its query in Tag, bind it through
    ''' BindSearchLookUpFromQuery with one shared value field and a display field, register it with
    ''' RecordGrid, and assign it to a column. Columns are looked up by name, so this must run after
    ''' LoadData has created them. A missing column throws, the catch shows an alert, and the
    ''' editors after it stay unattached.
    ''' </summary>
    Private Sub InitializeLookUpEditors()
        Try
            ' Tag keeps the full query text so it can be read back with CStr when binding.
            lookUpEditor1.Tag = CallerVerifier.GetString2(-1144900627) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144391120), CallerVerifier.GetString2(-1144900812), False) & CallerVerifier.GetString2(-1144902711)
            GridHelper.BindSearchLookUpFromQuery(lookUpEditor1, lookUpEditor1.View, CStr(lookUpEditor1.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246835), CallerVerifier.GetString2(-1144902752), True)
            RecordGrid.RepositoryItems.Add(lookUpEditor1)
            RecordGridView.Columns(CallerVerifier.GetString2(-1144405611)).ColumnEdit = lookUpEditor1
            ' Only the first two editors get an auto filter row and an always-visible find panel
            ' in their popups.
            lookUpEditor1.View.OptionsView.ShowAutoFilterRow = True
            lookUpEditor1.View.OptionsFind.AlwaysVisible = True

            lookUpEditor2.Tag = CallerVerifier.GetString2(-1144900834) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144405635), CallerVerifier.GetString2(-1144900812), False) & CallerVerifier.GetString2(-1144902711)
            GridHelper.BindSearchLookUpFromQuery(lookUpEditor2, lookUpEditor2.View, CStr(lookUpEditor2.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246835), CallerVerifier.GetString2(-1144902752), True)
            RecordGrid.RepositoryItems.Add(lookUpEditor2)
            RecordGridView.Columns(CallerVerifier.GetString2(-1144405709)).ColumnEdit = lookUpEditor2
            lookUpEditor2.View.OptionsView.ShowAutoFilterRow = True
            lookUpEditor2.View.OptionsFind.AlwaysVisible = True

            ' Parts of this query are passed through TranslationModule.Translate, so the popup's
            ' texts follow the current language.
            lookUpEditor3.Tag = CallerVerifier.GetString2(-1144310755) & TranslationModule.Translate(CallerVerifier.GetString2(-1144902446)) & CallerVerifier.GetString2(-1144310283) & TranslationModule.Translate(CallerVerifier.GetString2(-1144902473)) & CallerVerifier.GetString2(-1144310401) & TranslationModule.Translate(CallerVerifier.GetString2(-1144902624)) & CallerVerifier.GetString2(-1144310472) & TranslationModule.Translate(CallerVerifier.GetString2(-1144902197)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindSearchLookUpFromQuery(lookUpEditor3, lookUpEditor3.View, CStr(lookUpEditor3.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, True)
            RecordGrid.RepositoryItems.Add(lookUpEditor3)
            RecordGridView.Columns(CallerVerifier.GetString2(-1144902324)).ColumnEdit = lookUpEditor3

            ' Editors 4 and 5 use a fixed query with no extra text built around it.
            lookUpEditor4.Tag = CallerVerifier.GetString2(-1144900569)
            GridHelper.BindSearchLookUpFromQuery(lookUpEditor4, lookUpEditor4.View, CStr(lookUpEditor4.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144023773), String.Empty, True)
            RecordGrid.RepositoryItems.Add(lookUpEditor4)
            RecordGridView.Columns(CallerVerifier.GetString2(-1144110426)).ColumnEdit = lookUpEditor4

            ' Only part of this query is built through FormatLabelText, which gets an empty second
            ' argument here.
            lookUpEditor6.Tag = CallerVerifier.GetString2(-1144900295) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144421866), String.Empty, False) & CallerVerifier.GetString2(-1144900334)
            GridHelper.BindSearchLookUpFromQuery(lookUpEditor6, lookUpEditor6.View, CStr(lookUpEditor6.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144899845), String.Empty, True)
            RecordGrid.RepositoryItems.Add(lookUpEditor6)
            RecordGridView.Columns(CallerVerifier.GetString2(-1144421414)).ColumnEdit = lookUpEditor6

            lookUpEditor5.Tag = CallerVerifier.GetString2(-1144899850)
            GridHelper.BindSearchLookUpFromQuery(lookUpEditor5, lookUpEditor5.View, CStr(lookUpEditor5.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, True)
            RecordGrid.RepositoryItems.Add(lookUpEditor5)
            RecordGridView.Columns(CallerVerifier.GetString2(-1144110453)).ColumnEdit = lookUpEditor5

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460569) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Runs after LoadData, so every named column already exists. Load sets ColumnAutoWidth to True
    ''' before this call, so these widths work as relative proportions rather than exact sizes.
    ''' </summary>
    Private Sub InitializeGridColumns(ByVal dstv As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            ' This column stays in the data source while hidden. DoubleClick, DetailMenuItem and
            ' the look-up editors still read it as the row identifier.
            RecordGridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            RecordGridView.Columns(CallerVerifier.GetString2(-1144124964)).Width = 70
            RecordGridView.Columns(CallerVerifier.GetString2(-1144246894)).Width = 240
            RecordGridView.Columns(CallerVerifier.GetString2(-1144227334)).Width = 60
            RecordGridView.Columns(CallerVerifier.GetString2(-1144901743)).Width = 50
            RecordGridView.Columns(CallerVerifier.GetString2(-1144405611)).Width = 120
            RecordGridView.Columns(CallerVerifier.GetString2(-1144405709)).Width = 120
            RecordGridView.Columns(CallerVerifier.GetString2(-1144902324)).Width = 140
            RecordGridView.Columns(CallerVerifier.GetString2(-1144900045)).Width = 80
            RecordGridView.Columns(CallerVerifier.GetString2(-1144109250)).Width = 80
            RecordGridView.Columns(CallerVerifier.GetString2(-1144114882)).Width = 80
            RecordGridView.Columns(CallerVerifier.GetString2(-1144114928)).Width = 80
            RecordGridView.Columns(CallerVerifier.GetString2(-1144110426)).Width = 80
            RecordGridView.Columns(CallerVerifier.GetString2(-1144421414)).Width = 90
            RecordGridView.Columns(CallerVerifier.GetString2(-1144110453)).Width = 80
            ' These two columns cannot be edited in the grid, yet ValidateRow requires both of
            ' them to be non-empty.
            RecordGridView.Columns(CallerVerifier.GetString2(-1144124964)).OptionsColumn.AllowEdit = False
            RecordGridView.Columns(CallerVerifier.GetString2(-1144246894)).OptionsColumn.AllowEdit = False
            ' Tooltips are set only on the flag-style and look-up columns listed below.
            RecordGridView.Columns(CallerVerifier.GetString2(-1144900045)).ToolTip = CallerVerifier.GetString2(-1144900096)
            RecordGridView.Columns(CallerVerifier.GetString2(-1144109250)).ToolTip = CallerVerifier.GetString2(-1144899407)
            RecordGridView.Columns(CallerVerifier.GetString2(-1144114882)).ToolTip = CallerVerifier.GetString2(-1144899220)
            RecordGridView.Columns(CallerVerifier.GetString2(-1144114928)).ToolTip = CallerVerifier.GetString2(-1144899323)
            RecordGridView.Columns(CallerVerifier.GetString2(-1144110426)).ToolTip = CallerVerifier.GetString2(-1144898562)
            RecordGridView.Columns(CallerVerifier.GetString2(-1144421414)).ToolTip = CallerVerifier.GetString2(-1144898691)
            RecordGridView.Columns(CallerVerifier.GetString2(-1144110453)).ToolTip = CallerVerifier.GetString2(-1144898790)
            RecordGridView.Columns(CallerVerifier.GetString2(-1144901743)).ToolTip = CallerVerifier.GetString2(-1144898441)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460567) & ex.Message.ToString(), 10000)
        End Try
    End Sub


    ''' <summary>
    ''' The order is fixed: feature check, schema, column layout values, query, data load, layout,
    ''' toggles, look-up editors, widths, then focus. Each step relies on columns or columnLists
    ''' produced by the steps before it. Any exception is shown as a timed alert, and the Finally
    ''' translates the form in every case.
    ''' </summary>
    Private Sub RecordListForm18_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Try
                ' If the feature check fails, the splash form is closed, an error that includes
                ' the feature number and AppInfo is shown, and accessDenied is set before Close is
                ' requested.
                If MainMenuHelper.IsFeatureAllowed(237, CallerVerifier.GetString2(-1144247508)) = False Then
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 237 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    accessDenied = True
                    Me.Close()
                End If

                FormLauncher.RestoreFormBounds(Me, 1100, 850)
                ' A schema with no Fields stops the load here, before any query runs.
                columnLists = DataAccess2.GetTableSchema(tableName)
                If columnLists.Fields Is Nothing Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()
                    Exit Sub
                End If

                ' Each call pairs one grid column name with one value and stores it in
                ' columnLists. ApplyColumnLayout consumes these later.
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144246835), columnLists)
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144246894), CallerVerifier.GetString2(-1144246832), columnLists)
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144901743), CallerVerifier.GetString2(-1144898502), columnLists)
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144405611), CallerVerifier.GetString2(-1144031460), columnLists)
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144405709), CallerVerifier.GetString2(-1144902345), columnLists)
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144902324), CallerVerifier.GetString2(-1144901948), columnLists)
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144900045), CallerVerifier.GetString2(-1144898545), columnLists)
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144227334), CallerVerifier.GetString2(-1144227339), columnLists)
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144109250), CallerVerifier.GetString2(-1144898074), columnLists)
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144114882), CallerVerifier.GetString2(-1144887007), columnLists)
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144114928), CallerVerifier.GetString2(-1144898133), columnLists)
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144110426), CallerVerifier.GetString2(-1144023773), columnLists)
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144421414), CallerVerifier.GetString2(-1144898178), columnLists)
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144110453), CallerVerifier.GetString2(-1144898209), columnLists)

                selectQuery = CallerVerifier.GetString2(-1144898242) & tableName
                queryFilter = String.Empty
                querySuffix = String.Empty
                ' JoinNonEmpty gets the two empty parts, so loadQuery depends only on selectQuery
                ' and tableName.
                loadQuery = DataAccess.JoinNonEmpty(selectQuery, queryFilter, querySuffix)

                Call LoadData()
                ' Captured before the user can change anything. FormClosed compares the final
                ' count with it.
                initialRowCount = RecordGridView.DataRowCount

                GridHelper.ApplyColumnLayout(RecordGridView, columnLists, columnFields)
                ' Both lists start as blank strings, one per entry in columnFields after the
                ' layout call.
                originalValues = DataAccess.CreateBlankStrings(columnFields.Count)
                currentValues = DataAccess.CreateBlankStrings(columnFields.Count)

                RecordGridView.OptionsView.ColumnAutoWidth = True

                ' The handlers are called directly with Nothing arguments, so the grid matches the
                ' bar items' initial Checked state without waiting for a change event.
                Call FindPanelItem_CheckedChanged(Nothing, Nothing)
                Call FilterRowItem_CheckedChanged(Nothing, Nothing)

                Call InitializeLookUpEditors()

                Call InitializeGridColumns(RecordGridView)

                ' ForceInitialize makes the grid finish building its view, so FocusRowByValue can
                ' find rows in the new data source.
                RecordGrid.ForceInitialize()

                ' Focusing happens only when focusValue differs from the resolved default string.
                If focusValue <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(RecordGridView, focusValue, keyField)

            Catch ex As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString(), 10000)
            End Try
        Finally
            ' Translation runs even when the load failed or the form is closing, because it sits
            ' in the outer Finally.
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
        End Try
    End Sub

    Private Sub LoadData()
        Try
            ' A failed load is reported and leaves the previous data source in place. Finally
            ' always closes the wait form.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim table As DataTable = DataAccess2.FillDataTable(loadQuery, CallerVerifier.GetString2(-1144099859))
            ' A Nothing table returns without an alert. The old data source stays in place and
            ' deletedKeys is not cleared.
            If table Is Nothing Then Exit Sub
            RecordGrid.DataSource = table
            ' Pending deletions refer to the data source that was just replaced, so they are
            ' dropped along with it.
            deletedKeys.Clear()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            ' Focus is restored by row handle, not by key. After the reload it lands on the same
            ' position, for example handle 5 becomes the sixth row of the new table, whichever
            ' record now sits there.
            Dim previousRowHandle As Integer = RecordGridView.FocusedRowHandle
            Call LoadData()
            RecordGridView.FocusedRowHandle = previousRowHandle
            RecordGridView.MakeRowVisible(RecordGridView.FocusedRowHandle)

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Print and Print Preview both open the same preview.
    ''' </summary>
    Private Sub PrintItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        RecordGridView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Also called from Load with Nothing arguments. Turning the panel off clears AllowFindPanel as
    ''' well, so it cannot be reopened from the grid itself.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked = True Then
            RecordGridView.OptionsFind.AllowFindPanel = True
            RecordGridView.OptionsFind.AlwaysVisible = True
            RecordGridView.ShowFindPanel()
        Else
            RecordGridView.OptionsFind.AllowFindPanel = False
            RecordGridView.OptionsFind.AlwaysVisible = False
            RecordGridView.HideFindPanel()
        End If
    End Sub

    Private Sub FilterRowItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FilterRowItem.CheckedChanged
        RecordGridView.OptionsView.ShowAutoFilterRow = FilterRowItem.Checked
    End Sub

    ''' <summary>
    ''' The active cell value is committed and the row validated first. When validation fails, no
    ''' save is attempted.
    ''' </summary>
    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        RecordGridView.CloseEditor()
        If RecordGridView.UpdateCurrentRow = True Then
            SaveChanges(True)
        End If
    End Sub

    ''' <summary>
    ''' SaveItem is disabled for the whole call to block a second save from starting. The Finally
    ''' re-enables it, including after a swallowed exception.
    ''' </summary>
    Private Sub SaveChanges(ByVal refreshAfterSave As Boolean)
        Try
            SaveItem.Enabled = False
            ' The helper receives the key field, the schema lists, originalValues and the pending
            ' deletedKeys. Only a True result counts as a save.
            If GridHelper.SaveModifiedGridRows(Me, RecordGridView, tableName, selectQuery, keyField, columnLists, columnFields, originalValues, deletedKeys, Nothing, Nothing, False) = True Then
                dataSaved = True
                ' Refreshing goes through LoadData, which also clears deletedKeys now that those
                ' deletions are written.
                If refreshAfterSave = True Then RefreshItem_ItemClick(Nothing, Nothing)
            End If

        Catch
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    Private Sub RecordGridView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles RecordGridView.CellValueChanged
    End Sub

    Private Sub RecordGridView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles RecordGridView.InvalidRowException
        ' NoAction stops the grid from showing its own error dialog when ValidateRow rejects a
        ' row. The invalid row stays focused for correction.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub RecordGridView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles RecordGridView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = sender
            ' Both columns must hold a value before the row can be left or saved. Exceptions here
            ' are swallowed, so e keeps whatever state the helper set.
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144124964), e, True)

            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144246894), e, True)

        Catch
        End Try
    End Sub

    Private Sub RecordGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RecordGrid.KeyDown
        ' Delete asks for confirmation first. Only Yes passes the selected rows, deletedKeys and
        ' keyField to the helper. No and Cancel leave the grid untouched.
        If e.KeyCode = Keys.Delete Then
            Dim result As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel,
                      MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If result = DialogResult.Yes Then
                ' The removed rows' keys wait in deletedKeys until the next successful save. A
                ' refresh before that clears them.
                GridHelper.CollectAndDeleteSelectedRows(RecordGridView, deletedKeys, keyField)
            Else
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' The context-menu save goes through the same validate-then-save path as the toolbar button.
    ''' </summary>
    Private Sub SaveMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveMenuItem.Click
        Call SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub SelectAllMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SelectAllMenuItem.Click
        RecordGridView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearSelectionMenuItem.Click
        RecordGridView.ClearSelection()
    End Sub

    Private Sub AddRowItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        RecordGridView.AddNewRow()
    End Sub

    ''' <summary>
    ''' F5 adds a new row and F6 saves, both through the same handlers as the toolbar items.
    ''' </summary>
    Private Sub RecordListForm18_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            Call AddRowItem_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            Call SaveItem_ItemClick(Nothing, Nothing)
        End If
    End Sub

    Private Sub RecordGridView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles RecordGridView.DoubleClick
        ' The empty branch covers rows with no identifier yet, such as a new row that has not been
        ' saved. Those rows do not open a detail form.
        If IsNothing(RecordGridView.GetRowCellValue(RecordGridView.FocusedRowHandle, RecordGridView.Columns(CallerVerifier.GetString2(-1144101327)))) OrElse RecordGridView.GetRowCellValue(RecordGridView.FocusedRowHandle, RecordGridView.Columns(CallerVerifier.GetString2(-1144101327))) Is DBNull.Value Then
        Else
            ' The detail form gets the row's identifier as an Integer, along with the grid and its
            ' view.
            Dim dov As New MainForm8(False, 0, CallerVerifier.GetString2(-1144101327), CInt(RecordGridView.GetRowCellValue(RecordGridView.FocusedRowHandle, RecordGridView.Columns(CallerVerifier.GetString2(-1144101327)))), RecordGrid, RecordGridView, String.Empty)
            Me.AddOwnedForm(dov)
            dov.Show()
        End If
    End Sub

    ''' <summary>
    ''' Shared by ReportMenuItem and ShownEditor. Each of them overwrites it, so it holds only the
    ''' most recent query result.
    ''' </summary>
    Private lookupResult As String

    Private Sub ReportMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportMenuItem.Click
        Try
            ' The full lookup table is shown unless the focused row has a value in the first
            ' look-up column.
            Dim dataTable As DataTable = DataImporter.GetLookupTable()
            If AppHelper.IsNullOrEmptyValue(RecordGridView.GetRowCellValue(RecordGridView.FocusedRowHandle, RecordGridView.Columns(CallerVerifier.GetString2(-1144405611)))) = False Then
                lookupResult = CStr(RecordGridView.GetRowCellValue(RecordGridView.FocusedRowHandle, RecordGridView.Columns(CallerVerifier.GetString2(-1144405611))))
                ' The row's value is spliced into a scalar query, and the result replaces
                ' lookupResult.
                lookupResult = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144898006) & lookupResult & CallerVerifier.GetString2(-1144100262))

                Dim dataView As DataView = dataTable.DefaultView
                ' RowFilter keeps only the matching rows. ToTable.Copy then turns that filtered
                ' view into a separate table for the grid form.
                dataView.RowFilter = CallerVerifier.GetString2(-1144898029) & lookupResult & CallerVerifier.GetString2(-1144101318)
                dataTable = dataView.ToTable.Copy
            End If

            ' The report form receives either the filtered table or the full table. It is opened
            ' as an owned form of this window.
            Dim dov As New GridForm6(dataTable, CallerVerifier.GetString2(-1144900934), 1024, 728, String.Empty, 100, 100, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, 0, String.Empty, 0)

            Me.AddOwnedForm(dov)
            dov.Show()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub EditMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EditMenuItem.Click
        ' Edit reuses the double-click logic, so the same check on the identifier applies.
        Call RecordGridView_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub DetailMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DetailMenuItem.Click
        Try
            ' GetDataRow can give Nothing for a handle that is not a data row. The exception that
            ' follows is swallowed by the empty catch.
            Dim dro As DataRow = RecordGridView.GetDataRow(RecordGridView.FocusedRowHandle)

            ' Without an identifier no settings form can be opened, so an error message is shown
            ' instead.
            If AppHelper.IsNullOrEmptyValue(dro(CallerVerifier.GetString2(-1144101327))) = True Then
                DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1144901254), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' A new InvoiceSettingsForm is created only when ActivateOwnedForm returns False for
            ' the resolved form name.
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144901327)) = False Then
                Dim pf As New InvoiceSettingsForm(CInt(dro(CallerVerifier.GetString2(-1144101327))))
                Me.AddOwnedForm(pf)
                pf.Show()
            End If

        Catch

        End Try
    End Sub

    Private Sub RecordGridView_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles RecordGridView.ShownEditor
        Try
            Dim dstv As DevExpress.XtraGrid.Views.Grid.GridView = sender
            ' The popup is prepared for the five look-up columns, and for editor 3's column only
            ' when the active editor really is a SearchLookUpEdit. The cast below depends on that
            ' check.
            If dstv.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144405611) Or dstv.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144405709) Or dstv.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144110426) Or dstv.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144110453) Or dstv.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144421414) Or (dstv.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144902324) AndAlso TypeOf dstv.ActiveEditor Is DevExpress.XtraEditors.SearchLookUpEdit) Then
                Dim slk As DevExpress.XtraEditors.SearchLookUpEdit = dstv.ActiveEditor
                ' Only editor 2's column gets a filter derived from the same row's editor 1 value.
                ' Every other column has its popup filter cleared.
                If dstv.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144405709) Then
                    Dim filterString As String = String.Empty
                    ' The filter is built only when this setting equals 1. Otherwise filterString
                    ' stays empty.
                    If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144897598), False) = 1 Then
                        If AppHelper.IsNullOrEmptyValue(RecordGridView.GetRowCellValue(RecordGridView.FocusedRowHandle, RecordGridView.Columns(CallerVerifier.GetString2(-1144405611)))) = False Then
                            lookupResult = CStr(RecordGridView.GetRowCellValue(RecordGridView.FocusedRowHandle, RecordGridView.Columns(CallerVerifier.GetString2(-1144405611))))
                            lookupResult = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144898006) & lookupResult & CallerVerifier.GetString2(-1144100262))
                        Else
                            ' An empty editor 1 cell leaves no value to filter by.
                            lookupResult = String.Empty
                        End If

                        If lookupResult.Length > 0 Then
                            ' JoinValues combines the query result with two resolved strings. Only
                            ' a non-empty result adds a condition to the filter.
                            Dim suid As String = DataImporter.JoinValues(lookupResult, CallerVerifier.GetString2(-1144897623), CallerVerifier.GetString2(-1144897628))

                            If suid.Length > 0 Then
                                filterString &= CallerVerifier.GetString2(-1144074022) & suid & CallerVerifier.GetString2(-1144100262)
                            End If
                        End If
                    End If
                    ' The same string is applied both as the active filter and as the find filter.
                    ' When it is empty, the popup lists all rows.
                    slk.Properties.View.ActiveFilterString = filterString
                    slk.Properties.View.ActiveFilterEnabled = True
                    slk.Properties.View.ApplyFindFilter(filterString)

                Else
                    slk.Properties.View.ActiveFilterString = String.Empty
                    slk.Properties.View.ActiveFilterEnabled = False
                End If
                ' The popup's columns are rebuilt each time it opens. The first column is hidden,
                ' and the popup is resized to fit its content.
                slk.Properties.PopulateViewColumns()
                slk.Properties.View.Columns.Item(0).Visible = False
                slk.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
                slk.Properties.View.BestFitColumns()
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144884490) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' New rows start with fixed defaults: the first column listed is True and the other four are
    ''' False. FocusedRowHandle points to the new row while this event runs.
    ''' </summary>
    Private Sub RecordGridView_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles RecordGridView.InitNewRow
        Try
            RecordGridView.SetRowCellValue(RecordGridView.FocusedRowHandle, RecordGridView.Columns(CallerVerifier.GetString2(-1144227334)), True)
            RecordGridView.SetRowCellValue(RecordGridView.FocusedRowHandle, RecordGridView.Columns(CallerVerifier.GetString2(-1144901743)), False)
            RecordGridView.SetRowCellValue(RecordGridView.FocusedRowHandle, RecordGridView.Columns(CallerVerifier.GetString2(-1144900045)), False)
            RecordGridView.SetRowCellValue(RecordGridView.FocusedRowHandle, RecordGridView.Columns(CallerVerifier.GetString2(-1144109250)), False)
            RecordGridView.SetRowCellValue(RecordGridView.FocusedRowHandle, RecordGridView.Columns(CallerVerifier.GetString2(-1144114882)), False)
        Catch
        End Try
    End Sub

End Class
