''' <summary>
''' A DevExpress grid form that loads one database table, lets the user add, edit and delete rows,
''' and writes the changes back through GridHelper. Load checks feature access and reads the table
''' schema. It then fills the grid via setupTable and records the baseline state: the starting row
''' count and blank value lists. The toolbar, F6, the menu and the closing prompt all save the same
''' way: they post the open editor, validate the current row, then call UlozZmeny, which sets
''' dataSaved on success. On close, a successful save refreshes the parent lookup or repository item
''' passed to the constructor.
''' </summary>
Public NotInheritable Class RecordGridForm20

    Private parentLookUp As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Table this form edits. It feeds the schema read, the select query, the save call and the
    ''' scalar query run after close.
    ''' </summary>
    Private tableName As String = CallerVerifier.GetString2(-1144490384)
    ''' <summary>
    ''' Schema read in Load. If its Fields is Nothing, loading stops before any query is built.
    ''' </summary>
    Private columnLists As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Passed to ApplyColumnLayout in Load. Its Count afterwards sets the size of originalValues
    ''' and changedValues.
    ''' </summary>
    Private fieldNames As New List(Of String)
    Private spareText1 As String
    Private keyField As String
    Private condition As String
    Private spareText2 As String
    Private focusValue As String
    Private baseQuery As String
    Private query As String
    Private whereClause As String
    Private orderClause As String
    Private originalValues As New List(Of String)
    Private changedValues As New List(Of String)
    ''' <summary>
    ''' Keys of rows removed with the Delete key. setupTable clears them on every reload, the
    ''' closing check reads them, and SaveModifiedGridRows receives them.
    ''' </summary>
    Private deletedKeys As New List(Of String)
    Private spareList1 As New List(Of String)
    Private spareList2 As New List(Of String)
    Private repositoryLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Grid row count after the first fill. On close, a larger count after a save is one of the two
    ''' conditions for pushing a new id into the parent lookup.
    ''' </summary>
    Dim initialRowCount As Integer = 0 'of rows on start
    ''' <summary>
    ''' Set only when SaveModifiedGridRows returns True and never reset. One successful save at any
    ''' time therefore triggers the lookup refresh on close.
    ''' </summary>
    Private dataSaved As Boolean = False
    Private spareList3 As New List(Of String)
    ''' <summary>
    ''' Set when the feature check fails, so FormClosing skips the unsaved-changes prompt.
    ''' </summary>
    Private accessDenied As Boolean = False
    Private textEditRepository As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit


    ''' <summary>
    ''' Stores the settings used later by Load and FormClosed. An empty caption keeps the designer
    ''' text. findPanelVisible and autoFilterVisible only show or hide the bar items; the grid
    ''' options follow the items' Checked state when Load runs.
    ''' </summary>
    Public Sub New(Optional keyColumn As String = "Id", Optional caption As String = "", Optional filterText As String = "", Optional focusedValue As String = "-1", Optional findPanelVisible As Boolean = True,
                       Optional autoFilterVisible As Boolean = True, Optional extraOption As Boolean = True, Optional lookUp As DevExpress.XtraEditors.LookUpEdit = Nothing,
                       Optional repositoryItem As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()

        keyField = keyColumn

        If caption.Length > 0 Then Text = caption

        parentLookUp = lookUp
        repositoryLookUp = repositoryItem
        focusValue = focusedValue
        condition = filterText

        If findPanelVisible = True Then FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        If autoFilterVisible = True Then AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

    End Sub

    ''' <summary>
    ''' Window bounds are saved on every close. The lookup work runs only after at least one
    ''' successful save.
    ''' </summary>
    Private Sub Form_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If dataSaved Then

            If parentLookUp IsNot Nothing Then
                GridHelper.RefreshLookUpValue(parentLookUp)
                ' The EditValue is replaced only when both hold: validation of the lookup returns
                ' False and rows were added since load. The new value is a scalar integer read by
                ' a query built from keyField and tableName.
                If GridHelper.ValidateLookUpEdit(parentLookUp, String.Empty, False, False) = False And GridView.DataRowCount > initialRowCount Then parentLookUp.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & keyField & CallerVerifier.GetString2(-1144201438) & tableName)
            End If
            If repositoryLookUp IsNot Nothing Then
                GridHelper.InitLookUpRepository(repositoryLookUp)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Offers Yes/No/Cancel, with No as the default button. No lets the form close and discards the
    ''' edits; Cancel keeps it open. Any exception is swallowed and the close goes ahead.
    ''' </summary>
    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If accessDenied Then
            Else

                If GridHelper.HasPendingChangesOrDeletions(GridView, deletedKeys) Then
                    Dim ast = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Uložiť dáta?"), TranslationModule.Translate("Pred uzatvorením, sú neuložené zmeny."), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    If ast = DialogResult.Yes Then
                        ' Posts the open cell editor first, so UpdateCurrentRow validates the
                        ' edited value. If validation fails, nothing is saved and the form
                        ' stays open.
                        GridView.CloseEditor()
                        If GridView.UpdateCurrentRow Then
                            UlozZmeny(False)
                            ' Saves without reloading. If changes or deletions are still pending
                            ' afterwards, the close is cancelled so they stay on screen.
                            If GridHelper.HasPendingChangesOrDeletions(GridView, deletedKeys) Then e.Cancel = True
                        Else
                            e.Cancel = True
                        End If
                    ElseIf ast = DialogResult.Cancel Then
                        e.Cancel = True
                    End If
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Hides one column, sets widths, makes two columns read-only and adds tooltips. If a lookup by
    ''' name fails, the exception skips every remaining step.
    ''' </summary>
    Private Sub PrepareColumns(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try

            GridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            GridView.Columns(CallerVerifier.GetString2(-1144124964)).Width = 80
            GridView.Columns(CallerVerifier.GetString2(-1144123753)).Width = 280
            GridView.Columns(CallerVerifier.GetString2(-1144904570)).Width = 100
            GridView.Columns(CallerVerifier.GetString2(-1144904597)).Width = 90
            GridView.Columns(CallerVerifier.GetString2(-1144124964)).OptionsColumn.AllowEdit = False
            GridView.Columns(CallerVerifier.GetString2(-1144123753)).OptionsColumn.AllowEdit = False
            GridView.Columns(CallerVerifier.GetString2(-1144904570)).ToolTip = TranslationModule.Translate("Hodnôta výrazu je v Credu prepísaná každým prepočtom, preto by sa nemali nastavovať tu")
            GridView.Columns(CallerVerifier.GetString2(-1144904597)).ToolTip = TranslationModule.Translate("Text pre export do formátu Excel.")

        Catch
        End Try
    End Sub
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' Feature 155 is checked before any data is read.
            If Not MainMenuHelper.IsFeatureAllowed(155, CallerVerifier.GetString2(-1144247508)) Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Do not have access right on table: ") & 155 & " for current user: " & AppHelper.AppInfo, TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                accessDenied = True
                Me.Close()
            End If
            ' Close does not leave this handler, so the steps below also run after a denied access.
            FormLauncher.RestoreFormBounds(Me, 760, 700)
            columnLists = DataAccess2.GetTableSchema(tableName)
            ' Without schema fields the form closes and exits here, so no query or grid fill
            ' happens.
            If columnLists.Fields Is Nothing Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Není načítané formulár, z ktorého je strom generovaný. Formulár, z ktorého pochádza strom, musí obsahovať Formroot, aby fungovaly niektoré funkcie (napr. Vykonať prepočet všetkých). Detaily v checkOpenedForms."), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error) : Me.Close() : Exit Sub

            ' These layout values are recorded in columnLists before ApplyColumnLayout applies
            ' them further down.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144246835), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144246832), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144904570), CallerVerifier.GetString2(-1144903706), columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144904597), CallerVerifier.GetString2(-1144903725), columnLists)
            baseQuery = CallerVerifier.GetString2(-1144903501) & tableName
            whereClause = String.Empty
            orderClause = String.Empty
            query = DataAccess.JoinNonEmpty(baseQuery, whereClause, orderClause)
            setupTable()

            ' Captured right after the first fill, before the user can add rows.
            initialRowCount = GridView.DataRowCount

            GridHelper.ApplyColumnLayout(GridView, columnLists, fieldNames)
            ' Both lists get one blank entry per field name collected by ApplyColumnLayout.
            originalValues = DataAccess.CreateBlankStrings(fieldNames.Count)
            changedValues = DataAccess.CreateBlankStrings(fieldNames.Count)
            GridView.OptionsView.ColumnAutoWidth = True

            ' Calling the handlers directly makes the grid's find panel and auto filter row match
            ' the bar items' checked state.
            BarCheckItem1_CheckedChanged(Nothing, Nothing)
            BarCheckItem2_CheckedChanged(Nothing, Nothing)
            PrepareColumns(GridView)
            ' Forces the grid to build its rows, so FocusRowByValue can find the row that matches.
            DataGrid.ForceInitialize()
            ' Focuses the row whose keyField equals focusValue, unless focusValue matches the
            ' string compared here.
            If focusValue <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(GridView, focusValue, keyField)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so it happens even after an error or an early exit.
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Shows a wait form while the query fills the grid. Pending deletions are dropped on every
    ''' reload. If the fill throws, the previous data source stays bound, but deletedKeys has
    ''' already been cleared.
    ''' </summary>
    Private Sub setupTable()
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            deletedKeys.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(query, CallerVerifier.GetString2(-1144099859))
        Catch

        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Restores the focused row handle after the reload. A handle is a position rather than a key,
    ''' so if rows changed the focus can land on a different record.
    ''' </summary>
    Private Sub BarButtonItemnaplnitknihu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick
        Try
            Dim rowHandle = GridView.FocusedRowHandle
            setupTable()
            GridView.FocusedRowHandle = rowHandle
            GridView.MakeRowVisible(GridView.FocusedRowHandle)
        Catch
        End Try
    End Sub
    Private Sub PrintPreview_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        GridView.ShowPrintPreview()
    End Sub


    ''' <summary>
    ''' Keeps AllowFindPanel, AlwaysVisible and panel display in step, so unchecking removes the
    ''' panel completely.
    ''' </summary>
    Private Sub BarCheckItem1_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked = True Then
            GridView.OptionsFind.AllowFindPanel = True
            GridView.OptionsFind.AlwaysVisible = True
            GridView.ShowFindPanel()
        Else
            GridView.OptionsFind.AllowFindPanel = False
            GridView.OptionsFind.AlwaysVisible = False
            GridView.HideFindPanel()
        End If
    End Sub

    Private Sub BarCheckItem2_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' CloseEditor posts the open cell, and UpdateCurrentRow runs ValidateRow. The save only
    ''' happens when validation passes, and it reloads the grid afterwards.
    ''' </summary>
    Private Sub SaveItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick

        GridView.CloseEditor()
        If GridView.UpdateCurrentRow Then
            UlozZmeny(True)
        End If
    End Sub

    ''' <summary>
    ''' Disables SaveItem while saving so it cannot be clicked again mid-save; Finally turns it back
    ''' on. Reloading after a save also clears deletedKeys.
    ''' </summary>
    Private Sub UlozZmeny(reload As Boolean)
        Try
            SaveItem.Enabled = False

            If GridHelper.SaveModifiedGridRows(Me, GridView, tableName, baseQuery, keyField, columnLists, fieldNames, originalValues, deletedKeys, Nothing, Nothing, False) Then
                dataSaved = True
                If reload Then BarButtonItemnaplnitknihu_ItemClick(Nothing, Nothing)
            End If
        Catch
        Finally
            SaveItem.Enabled = True
        End Try

    End Sub


    Sub GridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView.CellValueChanged

    End Sub

    ''' <summary>
    ''' NoAction hides the grid's own error dialog. The row stays invalid, so UpdateCurrentRow
    ''' returns False and the save paths stop.
    ''' </summary>
    Private Sub GridView1_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Both named columns must be non-empty for a row to be accepted. These are the same two
    ''' columns PrepareColumns makes read-only.
    ''' </summary>
    Private Sub GridView1_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = sender
            GridHelper.ValidateColumnNotEmpty(gv, CallerVerifier.GetString2(-1144124964), e, True)
            GridHelper.ValidateColumnNotEmpty(gv, CallerVerifier.GetString2(-1144123753), e, True)

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' After a Yes, with No as the default button, the selected rows' keys go into deletedKeys. The
    ''' database changes when the next save passes them to SaveModifiedGridRows; a reload before
    ''' that discards them.
    ''' </summary>
    Private Sub SMAZAT(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim ast = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Zmazať označené riadky z databázy?"), TranslationModule.Translate("Upozornenie"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If ast = DialogResult.Yes Then
            Else
                Exit Sub
            End If
            GridHelper.CollectAndDeleteSelectedRows(GridView, deletedKeys, keyField)
        End If
    End Sub


    Private Sub SaveMenuClick(sender As Object, e As EventArgs) Handles EditRowMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub


    Private Sub BarButtonItem2_ItemClick(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        GridView.SelectAll()
    End Sub

    Private Sub BarButtonItem2_ItemClick_1(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        GridView.ClearSelection()
    End Sub

    ''' <summary>
    ''' Adds a new grid row. ValidateRow checks it before any save.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        GridView.AddNewRow()
    End Sub


    ''' <summary>
    ''' F5 adds a row and F6 saves, using the same paths as the toolbar buttons.
    ''' </summary>
    Private Sub Form435_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then BarButtonItem3_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Opens a non-modal RecordEditForm owned by this form, for the focused row's value in the
    ''' compared column. Rows where that value is Nothing or DBNull are ignored. CInt throws if the
    ''' value is not numeric.
    ''' </summary>
    Private Sub GridView_DoubleClick(sender As Object, e As EventArgs) Handles GridView.DoubleClick
        If GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144101327))) Is DBNull.Value OrElse GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144101327))) Is Nothing Then
        Else

            Dim en As New RecordEditForm(False, 0, CallerVerifier.GetString2(-1144101327), CInt(GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144101327)))), DataGrid, GridView, String.Empty)

            Me.AddOwnedForm(en)
            en.Show()

        End If
    End Sub

    ''' <summary>
    ''' Sends this menu item down the same path as a double-click, so it opens the edit form for the
    ''' focused row.
    ''' </summary>
    Private Sub BarButtonItem4_ItemClick(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        GridView_DoubleClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' For the column compared here, a SearchLookUpEdit editor gets its popup columns built, the
    ''' first one hidden and a best fit applied.
    ''' </summary>
    Private Sub GridView1_ShownEditor(sender As Object, e As EventArgs) Handles GridView.ShownEditor
        Try
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = sender
            If View.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144101327) Then
                If TypeOf View.ActiveEditor Is DevExpress.XtraEditors.SearchLookUpEdit Then
                    Dim SearchLook As DevExpress.XtraEditors.SearchLookUpEdit = View.ActiveEditor
                    SearchLook.Properties.PopulateViewColumns()
                    DirectCast(SearchLook.Properties.View, DevExpress.XtraGrid.Views.Grid.GridView).Columns(0).Visible = False
                    SearchLook.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
                    SearchLook.Properties.View.BestFitColumns()
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

        Try
            ' An Integer in a column's Tag becomes the text editor's MaxLength, using its absolute
            ' value. For example, a Tag of -50 gives a MaxLength of 50.
            If TypeOf GridView.FocusedColumn.Tag Is Integer Then
                If TypeOf GridView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                    Dim props = DirectCast(GridView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties
                    props.MaxLength = Math.Abs(GridView.FocusedColumn.Tag)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Prvok, ktorý môže obsahovať text, treba šírku sprístupniť, cez parameter 4 stĺpcu Tag." & ex.Message.ToString, 10000)
        End Try
    End Sub
End Class
