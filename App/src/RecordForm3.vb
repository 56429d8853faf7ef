' Edits one record of a single table in a DevExpress form: it creates a new row or loads, changes,
' deletes and browses existing rows, and shows a detail grid for the current record. The
' constructor only stores the launch context. Load checks feature permissions, reads the table
' schema, collects the data controls, binds the lookups and then prepares either a blank new
' record or calls LoadRecord. Every editor's EditValueChanged handler sets isModified, which the
' close prompt, the New button and the navigation buttons read to decide whether to offer a save.
' SaveRecord builds insert or update SQL through DataAccess2 and refreshes the DataGridForm24
' registered in ServiceRegistry. The isLoading and isSyncing flags stop the group and item lookups
' from cascading into each other while values are written by code.
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class RecordForm3
    ''' <summary>
    ''' True while the form is on the insert path; LoadRecord and a successful insert set it to
    ''' False, and NewButton_ItemClick and SaveAsNewButton_ItemClick set it back to True.
    ''' </summary>
    Private isNewRecord As Boolean
    ''' <summary>
    ''' Resolved once when the form is created; the schema, the select list, the insert, the update
    ''' and the delete all use this same table name.
    ''' </summary>
    Private tableName As String = CallerVerifier.GetString2(-1144223881)
    ''' <summary>
    ''' Replaced in Load by the table schema. A Nothing Fields list means the schema could not be
    ''' read, and Load then closes the form.
    ''' </summary>
    Private columnLists As New ProcessingState.ColumnLists
    ''' <summary>
    ''' The form controls matched to the schema columns. Its count sets the size of the three value
    ''' lists, so each control has one slot at the same index in each list.
    ''' </summary>
    Private dataControls As New List(Of Control)
    Private saveSql As String
    Private keyField As String
    Private selectColumns As String
    Private recordId As Integer
    ''' <summary>
    ''' Sized in Load to one blank string per data control, like editedValues and originalValues.
    ''' </summary>
    Private newValues As New List(Of String)
    ''' <summary>
    ''' Passed with originalValues to BuildUpdateSql when an existing record is saved.
    ''' </summary>
    Private editedValues As New List(Of String)
    ''' <summary>
    ''' Filled by LoadRecord from the database row and then copied into the controls, so it holds
    ''' the values as loaded.
    ''' </summary>
    Private originalValues As New List(Of String)
    ''' <summary>
    ''' Key value returned by the navigation helpers; only a value above -1 is loaded.
    ''' </summary>
    Private navigatedId As Integer
    Private isOwned As Boolean
    Private ownerForm As Form
    ''' <summary>
    ''' Set when the form closes itself after a delete or a failed schema read, so FormClosing does
    ''' not ask about saving.
    ''' </summary>
    Private skipClosePrompt As Boolean = False
    Private sourceGrid As DevExpress.XtraGrid.GridControl
    Private sourceKey As String
    Private countLabel As ToolStripLabel
    ''' <summary>
    ''' Set by every editor's EditValueChanged handler. Loading, clearing and a successful save
    ''' reset it, so it is True only after user edits that have not been saved yet.
    ''' </summary>
    Private isModified As Boolean
    Private sourceView As GridView
    Private sourceRepositoryLookUp As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Private sourceLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    ''' <summary>
    ''' True only while FillControlValues writes a loaded record into the controls, so the group and
    ''' item handlers do not rebind or overwrite each other's values.
    ''' </summary>
    Private isLoading As Boolean
    ''' <summary>
    ''' True while the group or item handler writes into the other lookup, so the second handler
    ''' does not write back into the first one.
    ''' </summary>
    Private isSyncing As Boolean = False
    ''' <summary>
    ''' Set when Load closes the form for lack of permission, so FormClosing returns without a save
    ''' prompt.
    ''' </summary>
    Private accessDenied As Boolean = False

    ''' <summary>
    ''' Only isNew is required. The other arguments describe where the form was opened from: the
    ''' record id, an owner form to position against, the grid and view to browse, and the lookups
    ''' to refresh on close. Nothing is loaded here; Load does that.
    ''' </summary>
    Public Sub New(ByVal isNew As Boolean, _
                   Optional ByVal id As Integer = 0, _
                   Optional ByVal owned As Boolean = False, _
                   Optional ByVal owner As Form = Nothing, _
                   Optional ByVal grid As DevExpress.XtraGrid.GridControl = Nothing, _
                   Optional ByVal key As String = "", _
                   Optional ByVal label As ToolStripLabel = Nothing, _
                   Optional ByVal view As GridView = Nothing, _
                   Optional ByVal repositoryLookUp As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit = Nothing, _
                   Optional ByVal lookUp As DevExpress.XtraEditors.SearchLookUpEdit = Nothing)

        InitializeComponent()
        ' InitializeComponent runs first so the designer controls exist; the field assignments
        ' that follow only store the arguments.
        Me.isNewRecord = isNew
        Me.recordId = id
        Me.sourceLookUp = lookUp
        Me.sourceRepositoryLookUp = repositoryLookUp
        Me.isOwned = owned
        Me.ownerForm = owner
        Me.sourceGrid = grid
        Me.sourceKey = key
        Me.countLabel = label
        Me.sourceView = view
    End Sub

    ''' <summary>
    ''' Saves the window bounds, reloads the caller's search lookup and repository item so they pick
    ''' up saved changes, and clears the registry slot. Any exception is swallowed so the close
    ''' always completes.
    ''' </summary>
    Private Sub RecordForm3_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            If (Not Me.sourceLookUp Is Nothing) Then
                GridHelper.RefreshSearchLookUpValue(Me.sourceLookUp)
            End If
            If (Not Me.sourceRepositoryLookUp Is Nothing) Then
                GridHelper.InitSearchLookUpRepository(Me.sourceRepositoryLookUp)
            End If
            ' Pairs with SetRecordForm3(Me) in Load.
            ServiceRegistry.SetRecordForm3(Nothing)
        Catch
        End Try
    End Sub

    Private Sub RecordForm3_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' The checks run in this order: a form closed for lack of permission, a form closed by
            ' code after a delete or schema failure, and a form with no unsaved edits all close
            ' without a prompt.
            If Me.accessDenied Then
                Exit Sub
            End If
            If Me.skipClosePrompt Then Exit Sub
            If Not Me.isModified Then
                Exit Sub
            End If

            ' The default button is the second one (No), so pressing Enter discards the changes
            ' and closes.
            Dim result As Integer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Do you want to save changes ?"), TranslationModule.Translate("&Confirmation"), Windows.Forms.MessageBoxButtons.YesNoCancel, Windows.Forms.MessageBoxIcon.Question, Windows.Forms.MessageBoxDefaultButton.Button2)
            If result = Windows.Forms.DialogResult.Yes Then
                ' Invalid input cancels the close so the user can correct the fields instead of
                ' losing them.
                If Not Me.ValidateInput() Then
                    e.Cancel = True
                    Exit Sub
                End If
                Me.SaveButton_ItemClick(Nothing, Nothing)
                ' SaveButton_ItemClick clears isModified only when SaveRecord succeeds, so a flag
                ' that is still True means the save failed, and the form stays open.
                If Me.isModified Then e.Cancel = True

            ElseIf result = Windows.Forms.DialogResult.Cancel Then
                ' No falls through and the form closes without saving; Cancel keeps it open.
                e.Cancel = True
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Also called directly by NewButton_ItemClick to reset the form to a blank new record, so each
    ''' step here must be safe to repeat on an open form.
    ''' </summary>
    Private Sub RecordForm3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Feature 8 with this key controls opening the form at all. On denial the splash
            ' screen is closed first so the message box is visible, and accessDenied stops
            ' FormClosing from prompting.
            If Not MainMenuHelper.IsFeatureAllowed(8, CallerVerifier.GetString2(-1144247508)) Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 8 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Hand)
                Me.accessDenied = True

                Me.Close()
            End If

            ' A second feature check hides the New button. It only closes the form when the form
            ' was opened to create a record.
            If Not MainMenuHelper.IsFeatureAllowed(8, CallerVerifier.GetString2(-1144247524)) Then
                Me.newButton.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                If Me.isNewRecord Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 8 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Hand)
                    Me.accessDenied = True

                    Me.Close()
                End If
            End If
            Me.Cursor = Cursors.WaitCursor

            ' The schema drives everything below; without Fields the form cannot map controls to
            ' columns.
            Me.columnLists = DataAccess2.GetTableSchema(Me.tableName)
            If Me.columnLists.Fields Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Hand)
                ' Setting skipClosePrompt before Close keeps FormClosing from asking to save an
                ' empty form.
                Me.skipClosePrompt = True
                Me.Close()
                Exit Sub
            End If

            ' Every query in this form uses PRId as the key column: load, update, insert, the
            ' detail grid, the lookups and the navigation.
            Me.keyField = "PRId"
            ' Must run after the schema is read, because the controls are matched against
            ' columnLists.
            Me.dataControls = GridHelper.CollectFormControls(Me, Me.columnLists)
            ' Registers this instance so other forms can reach it; FormClosed clears the slot
            ' again.
            ServiceRegistry.SetRecordForm3(Me)
            FormLauncher.RestoreFormBounds(Me, 850, 610)
            ' An owned form opens 30 pixels down and right of its owner; an owner at Left 100, Top
            ' 200 puts this form at 130, 230.
            If Me.isOwned Then
                Me.Left = Me.ownerForm.Left + 30
                Me.Top = Me.ownerForm.Top + 30
            End If
            ' The lookups are bound before the fields are cleared and a record is loaded, so the
            ' loaded key values can match rows in the lookup lists.
            Me.BindLookUps()
            Me.ClearFields()
            Me.ApplyEditMode()
            ' For a new record this sets the date. DateEdit_EditValueChanged marks the form
            ' modified then, so the flag is cleared after it.
            Me.SetDefaults()
            Me.isModified = False

            ' The three lists are recreated with one blank entry per data control, so a second
            ' Load from the New button starts with fresh values.
            Me.editedValues = DataAccess.CreateBlankStrings(Me.dataControls.Count)
            Me.newValues = DataAccess.CreateBlankStrings(Me.dataControls.Count)
            Me.originalValues = DataAccess.CreateBlankStrings(Me.dataControls.Count)
            ' The column list used by LoadRecord to read a row, built once from the table and
            ' schema fields.
            Me.selectColumns = SqlClauseBuilder.BuildArrayValueList(Me.tableName, Me.columnLists.Fields, True)

            ' A new record only gets its title and button caption; an existing record is read by
            ' LoadRecord, which also resets isModified.
            If Me.isNewRecord Then
                Me.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144223403))
                Me.saveButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))

            Else
                Me.saveButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
                Me.LoadRecord(Me.recordId)

            End If

            Me.RefreshButtons()

        Catch ex As Exception
            ' Any failure during load is shown as an alert that closes itself after 10000 ms (10
            ' seconds); the form stays open.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation and the cursor reset run even when load failed part way.
            TranslationModule.TranslateForm(Me, Me.barManager, Nothing)

            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Shows the row whose key is id. Used by Load and by the four navigation buttons after they
    ''' move the focus in the source view.
    ''' </summary>
    Private Sub LoadRecord(ByVal id As Integer)
        Try
            ' Clears the editors before reading so that no value from the previous record stays in
            ' a control.
            Me.ClearFields()
            Me.recordId = id
            Me.isNewRecord = False
            ' This title uses the date, which ClearFields has just emptied; RefreshDetail below
            ' replaces it with a title built from the number field.
            Me.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144223480)) + Me.dateEdit.Text

            ' Reads the row where keyField equals recordId into originalValues, which then holds
            ' the values as they are stored in the database.
            DataAccess2.FillControlsFromReader(Me.originalValues, Me.selectColumns, Me.keyField, Me.recordId.ToString, String.Empty, 10, Nothing)

            ' isLoading is set around the fill so the group and item handlers do not rebind the
            ' item list or overwrite the group while a stored pair is written.
            Me.isLoading = True
            GridHelper.FillControlValues(0, Me, Me.dataControls, Me.originalValues)
            Me.isLoading = False

            ' Reloads the detail grid for the new recordId and updates the title.
            Me.RefreshDetail()
            ' Row position and count are shown only when the form was opened from a grid view.
            If Not Me.sourceView Is Nothing Then
                Me.UpdateNavigationInfo()
            End If
        Catch
        Finally
            ' Filling the controls fires their EditValueChanged handlers, which set isModified;
            ' clearing it in Finally makes a freshly loaded record count as unchanged, even after
            ' an error.
            Me.isModified = False
        End Try
    End Sub

    ''' <summary>
    ''' Fills the detail grid for the current record. A recordId of 0, as for a new unsaved record,
    ''' empties the grid instead.
    ''' </summary>
    Private Sub LoadDetailGrid()
        Try
            If Me.recordId > 0 Then
                ' The query embeds recordId twice as text; for recordId 25 both places receive
                ' "25".
                Dim sql As String = CallerVerifier.GetString2(-1144223467) + Me.recordId.ToString + CallerVerifier.GetString2(-1144222655) + Me.recordId.ToString + CallerVerifier.GetString2(-1144221969)
                Me.detailGrid.DataSource = DataAccess2.FillDataTable(sql, CallerVerifier.GetString2(-1144099859))

                ' Hides the key column and one other column, then sets fixed widths and two
                ' captions by column name. A missing column throws and ends up in the alert below.
                Me.detailView.Columns("PRId").Visible = False
                Me.detailView.Columns(CallerVerifier.GetString2(-1144059688)).Visible = False

                Me.detailView.Columns(CallerVerifier.GetString2(-1144221994)).Width = 130
                Me.detailView.Columns(CallerVerifier.GetString2(-1144046671)).Width = 160

                Me.detailView.Columns(CallerVerifier.GetString2(-1144099425)).Width = 65
                Me.detailView.Columns(CallerVerifier.GetString2(-1144222077)).Width = 50
                Me.detailView.Columns(CallerVerifier.GetString2(-1144102885)).Width = 50
                Me.detailView.Columns(CallerVerifier.GetString2(-1144222050)).Width = 110
                Me.detailView.Columns(CallerVerifier.GetString2(-1144211503)).Width = 130

                Me.detailView.Columns(CallerVerifier.GetString2(-1144222050)).Caption = CallerVerifier.GetString2(-1144222089)
                Me.detailView.Columns(CallerVerifier.GetString2(-1144046671)).Caption = CallerVerifier.GetString2(-1144222146)

            Else
                Me.detailGrid.DataSource = Nothing

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' With a source view, the count item shows the view's RowCount and the row item shows the
    ''' focused handle plus one; handle 4 is shown as row 5. Without a view, both get fixed text.
    ''' </summary>
    Private Sub UpdateNavigationInfo()
        Try
            If Me.sourceView Is Nothing Then
                Me.countStaticItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144058935)) + CallerVerifier.GetString2(-1144246595)
                Me.rowStaticItem.Caption = CallerVerifier.GetString2(-1144099316)
            Else
                Me.countStaticItem.Caption = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144058935)) + CallerVerifier.GetString2(-1144246646), Me.sourceView.RowCount)
                Me.rowStaticItem.Caption = (Me.sourceView.FocusedRowHandle + 1).ToString
            End If

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Sets the title from the number field and reloads the detail grid for recordId. Errors are
    ''' swallowed without a message.
    ''' </summary>
    Private Sub RefreshDetail()
        Try
            Me.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144223480)) + Me.numberTextEdit.Text

            Me.RefreshInfo()
            Me.LoadDetailGrid()

        Catch ex As Exception

        End Try
    End Sub

    Public Sub RefreshInfo()
        Try

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Delete and the status bar are hidden for a record not yet saved. SaveRecord calls this again
    ''' after an insert, so they appear once the row exists.
    ''' </summary>
    Private Sub ApplyEditMode()
        Try
            Me.deleteButton.Visibility = If(Me.isNewRecord, DevExpress.XtraBars.BarItemVisibility.Never, DevExpress.XtraBars.BarItemVisibility.Always)

            Me.statusBar.Visible = Not Me.isNewRecord
            ' Navigation buttons are shown when either a source grid or a source view was passed;
            ' they are hidden only when both are Nothing.
            If Me.sourceGrid Is Nothing And Me.sourceView Is Nothing Then
                Me.SetNavigationVisible(False)
            Else
                Me.SetNavigationVisible(True)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Switches the four navigation buttons and the two position labels together, so they are
    ''' always all shown or all hidden.
    ''' </summary>
    Private Sub SetNavigationVisible(ByVal visible As Boolean)
        Dim visibility As DevExpress.XtraBars.BarItemVisibility = If(visible, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
        Me.firstButton.Visibility = visibility
        Me.previousButton.Visibility = visibility
        Me.nextButton.Visibility = visibility
        Me.lastButton.Visibility = visibility
        Me.rowStaticItem.Visibility = visibility
        Me.countStaticItem.Visibility = visibility
    End Sub
    ''' <summary>
    ''' Resets every editor to empty; quantity goes to 0.0, which ValidateInput rejects until the
    ''' user enters another amount.
    ''' </summary>
    Private Sub ClearFields()
        Try

            Me.idTextEdit.Text = String.Empty
            Me.dateEdit.EditValue = DBNull.Value
            Me.quantityTextEdit.EditValue = 0.0
            Me.notesMemoEdit.Text = String.Empty
            Me.numberTextEdit.Text = String.Empty
            Me.referenceTextEdit.Text = String.Empty
            Me.categoryLookUpEdit.EditValue = DBNull.Value
            Me.workOrderLookUpEdit.EditValue = DBNull.Value
            Me.relatedLookUpEdit.EditValue = DBNull.Value
            Me.groupLookUpEdit.EditValue = DBNull.Value
            Me.itemLookUpEdit.EditValue = DBNull.Value
            Me.productSearchLookUpEdit.EditValue = DBNull.Value
            Me.serviceSearchLookUpEdit.EditValue = DBNull.Value
            ' Each assignment above fires an EditValueChanged handler that sets isModified, so the
            ' flag is cleared only after all editors are reset.
            Me.isModified = False

            ' Refreshes the title and the detail grid for whatever recordId holds at this point;
            ' LoadRecord sets the new id afterwards and refreshes again.
            Me.RefreshDetail()

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Only a new record gets today's date. Load clears isModified right after this, because
    ''' setting the date marks the form as changed.
    ''' </summary>
    Private Sub SetDefaults()
        Try
            If Me.isNewRecord Then
                Me.dateEdit.EditValue = AppHelper.GetTodayShortDate()
                Me.RefreshInfo()

            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Each lookup's Tag stores the query text used to bind it: a prefix, a formatted label and a
    ''' suffix. GroupLookUpEdit_EditValueChanged later rebuilds the item lookup's Tag in the same
    ''' way, with a group filter added.
    ''' </summary>
    Private Sub BindLookUps()
        Try

            Me.categoryLookUpEdit.Tag = CallerVerifier.GetString2(-1144221719) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144221822), String.Empty, False) & CallerVerifier.GetString2(-1144221805)

            GridHelper.BindLookUpFromFile(Me.categoryLookUpEdit, Me.categoryLookUpEdit.Tag, "PRId", CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)

            Me.workOrderLookUpEdit.Tag = CallerVerifier.GetString2(-1144221878) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144221453), String.Empty, False) & CallerVerifier.GetString2(-1144221504)

            GridHelper.BindLookUpFromFile(Me.workOrderLookUpEdit, Me.workOrderLookUpEdit.Tag, "PRId", CallerVerifier.GetString2(-1144223320), String.Empty, False, 12)


            Me.relatedLookUpEdit.Tag = CallerVerifier.GetString2(-1144221513) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144221636), String.Empty, False) & CallerVerifier.GetString2(-1144221689)

            GridHelper.BindLookUpFromFile(Me.relatedLookUpEdit, Me.relatedLookUpEdit.Tag, "PRId", CallerVerifier.GetString2(-1144058722), String.Empty, False, 12)


            Me.groupLookUpEdit.Tag = CallerVerifier.GetString2(-1144221194) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144221333), String.Empty, False) & CallerVerifier.GetString2(-1144221340)

            GridHelper.BindLookUpFromFile(Me.groupLookUpEdit, Me.groupLookUpEdit.Tag, "PRId", CallerVerifier.GetString2(-1144223720), String.Empty, False, 12)

            ' The item lookup is built with an extra label argument and bound with a second
            ' display column, unlike the first four lookups.
            Me.itemLookUpEdit.Tag = CallerVerifier.GetString2(-1144221353) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144221120), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144221104)

            GridHelper.BindLookUpFromFile(Me.itemLookUpEdit, Me.itemLookUpEdit.Tag, "PRId", CallerVerifier.GetString2(-1144031413), CallerVerifier.GetString2(-1144223720), False, 12)


            Me.productSearchLookUpEdit.Tag = CallerVerifier.GetString2(-1144214797) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144243326), False) & CallerVerifier.GetString2(-1144215006)

            ' The two search lookups are bound straight from the database with PRId as key, and
            ' they get an auto-filter row for typing search text.
            GridHelper.BindSearchLookUpFromDatabase(Me.productSearchLookUpEdit, Me.productSearchLookUpEdit.Properties.View, Me.productSearchLookUpEdit.Tag, "PRId", CallerVerifier.GetString2(-1144046671), CallerVerifier.GetString2(-1144215015), True, True)
            Me.productSearchLookUpEdit.Properties.View.OptionsView.ShowAutoFilterRow = True


            Me.serviceSearchLookUpEdit.Tag = CallerVerifier.GetString2(-1144213367) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144242247), CallerVerifier.GetString2(-1144243326), False) & CallerVerifier.GetString2(-1144242279)

            GridHelper.BindSearchLookUpFromDatabase(Me.serviceSearchLookUpEdit, Me.serviceSearchLookUpEdit.Properties.View, Me.serviceSearchLookUpEdit.Tag, "PRId", CallerVerifier.GetString2(-1144102471), CallerVerifier.GetString2(-1144215015), True, True)
            Me.serviceSearchLookUpEdit.Properties.View.OptionsView.ShowAutoFilterRow = True

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Needs its own feature permission. After a Yes answer to a confirmation whose default is No,
    ''' one delete statement for the current recordId is run through the script runner; No or Cancel
    ''' does nothing.
    ''' </summary>
    Private Sub DeleteButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles deleteButton.ItemClick
        Try
            If Not MainMenuHelper.IsFeatureAllowed(8, CallerVerifier.GetString2(-1144254003)) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 8 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Hand)

                Exit Sub
            End If

            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144253709)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), Windows.Forms.MessageBoxButtons.YesNoCancel, Windows.Forms.MessageBoxIcon.Question, Windows.Forms.MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim scripts As New List(Of String)
                scripts.Add(CallerVerifier.GetString2(-1144253916) + Me.tableName + CallerVerifier.GetString2(-1144253943) + Me.recordId.ToString + CallerVerifier.GetString2(-1144253922))
                If DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                    ' On success the registered grid form, if any, reloads so the deleted row
                    ' disappears. skipClosePrompt and a cleared isModified then let the form close
                    ' without a save prompt. A failed delete leaves the form open.
                    If Not ServiceRegistry.GetDataGridForm24() Is Nothing Then

                        ServiceRegistry.GetDataGridForm24().RefreshFilter(Nothing, Nothing)
                    End If

                    Me.skipClosePrompt = True
                    Me.isModified = False
                    Me.Close()
                End If
            End If
        Catch
        End Try
    End Sub
    Private Sub CloseButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles closeButton.ItemClick
        ' Closing here still goes through FormClosing, so unsaved edits are offered for saving.
        Me.Close()
    End Sub

    Private Sub RefreshButtons()
        Try

        Catch ex As Exception
        End Try
    End Sub
    Private Sub AfterUpdate()

    End Sub
    ''' <summary>
    ''' isModified is cleared only when SaveRecord returns True. FormClosing, NewButton_ItemClick
    ''' and ConfirmSaveChanges read the flag afterwards to learn whether the save worked, because
    ''' this handler returns nothing.
    ''' </summary>
    Private Sub SaveButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles saveButton.ItemClick
        Try
            If Me.SaveRecord() Then
                Me.isModified = False
                ' The saved record's date is passed to LicenseManager after every successful save,
                ' insert or update.
                LicenseManager.UpdateUsageDate(Me.dateEdit.DateTime)

                ' The registered grid form reloads so it shows the inserted or updated row.
                If Not ServiceRegistry.GetDataGridForm24() Is Nothing Then
                    ServiceRegistry.GetDataGridForm24().RefreshFilter(Nothing, Nothing)

                    ' The row count is refreshed only when the DataGridForm24 slot exists and a source view was
                    ' passed.
                    If Not Me.sourceView Is Nothing Then
                        Me.UpdateNavigationInfo()
                    End If

                End If
            End If
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Runs a count query and reports whether the count has reached 10: a count of 9 returns False
    ''' and 10 returns True. The query text is also stored in the shared DataAccess.ControlTypeName.
    ''' Any error returns True, which blocks the insert.
    ''' </summary>
    Private Function IsDetailLimitReached() As Boolean
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144221179)
            Dim count As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            If count >= 10 Then
                Return True
            Else
                Return False
            End If

        Catch
            Return True
        End Try
    End Function
    ''' <summary>
    ''' Returns True only when an insert produced a new id or an update changed at least one row.
    ''' The Save button is disabled meanwhile, and Finally enables it again on every return,
    ''' including the early False returns and exceptions.
    ''' </summary>
    Private Function SaveRecord() As Boolean
        Try
            Me.saveButton.Enabled = False
            ' Validation comes first, so neither permissions nor limits are checked for input that
            ' cannot be saved.
            If Not Me.ValidateInput() Then Return False

            If Me.isNewRecord Then
                ' The limit of 10 is checked only when MainMenuHelper.SentinelValue equals 657893;
                ' for any other value, inserts are not counted.
                If MainMenuHelper.SentinelValue = 657893 Then
                    If Me.IsDetailLimitReached Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144220680)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Hand)
                        Return False

                    End If
                End If

                ' Inserting needs the same feature key that Load checks before it lets a new
                ' record be opened.
                If Not MainMenuHelper.IsFeatureAllowed(8, CallerVerifier.GetString2(-1144247524)) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 8 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Hand)
                    Return False

                End If

                ' An empty result means no insert statement could be built, and the save stops
                ' with a warning.
                Me.saveSql = DataAccess2.BuildSaveSql(Me, Me.tableName, Me.keyField, Me.columnLists, Me.dataControls, Nothing, Nothing, String.Empty, String.Empty)

                If Me.saveSql = String.Empty Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251665)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                    Return False
                End If

                ' The insert runs in a transaction and returns the new key; a value of 0 or less
                ' is treated as failure.
                Dim newId As Integer = DataAccess2.ExecuteScalarInTransaction(Me.saveSql, True)

                If newId > 0 Then
                    ' After an insert the form switches to editing the new row: recordId and the
                    ' flag change, the title and the detail grid refresh, and ApplyEditMode shows
                    ' Delete and the status bar.
                    Me.recordId = newId
                    Me.isNewRecord = False

                    Me.saveButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))

                    Me.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144220499)) + Me.dateEdit.Text
                    Me.RefreshDetail()

                    Me.ApplyEditMode()


                    Return True
                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251438)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Hand)
                    Return False

                End If

            Else

                ' Updating needs a separate feature key from inserting.
                If Not MainMenuHelper.IsFeatureAllowed(8, CallerVerifier.GetString2(-1144251491)) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 8 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Hand)
                    Return False
                End If

                ' An unchanged record is reported and returns False. SaveButton_ItemClick then
                ' leaves isModified as it is, which is already False.
                If Not Me.isModified Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251541)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Asterisk)
                    Return False
                End If

                ' The update is built from the current controls together with editedValues and
                ' originalValues, keyed on recordId.
                Me.saveSql = DataAccess2.BuildUpdateSql(Me, Me.tableName, Me.keyField, Me.columnLists, Me.dataControls, Me.recordId, Me.editedValues, Me.originalValues, String.Empty, False, String.Empty)

                ' The number of affected rows decides success; 0 rows shows a message and returns
                ' False.
                If DataAccess2.ExecuteNonQueryTransacted(Me.saveSql) > 0 Then
                    Me.AfterUpdate()
                    Me.RefreshDetail()

                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251170)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Asterisk)
                    Return False
                End If


                Return True
            End If

        Catch

            ' Any exception counts as a failed save, so isModified stays True and a pending close
            ' is cancelled.
            Return False
        Finally
            Me.saveButton.Enabled = True
        End Try
    End Function

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, each with its own message: a
    ''' date, a non-empty number, the category, work order and related lookups, then a non-zero
    ''' quantity. The group, item, product and service lookups are not checked here. A quantity that
    ''' CDec cannot convert throws and returns False without a message.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Try
            If Not IsDate(Me.dateEdit.EditValue) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144220534)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                Return False
            End If
            If Me.numberTextEdit.Text.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144220585)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Asterisk)
                Return False
            End If


            If Not GridHelper.ValidateLookUpEdit(Me.categoryLookUpEdit, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144220176)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                Return False
            End If

            If Not GridHelper.ValidateLookUpEdit(Me.workOrderLookUpEdit, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144220277)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                Return False
            End If

            If Not GridHelper.ValidateLookUpEdit(Me.relatedLookUpEdit, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144220346)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                Return False
            End If

            If CDec(Me.quantityTextEdit.EditValue) = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144220399)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Asterisk)
                Return False
            End If

            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' With unsaved edits the user is only asked to save: Yes saves and No or Cancel leave the form
    ''' as it is, and none of them resets the form. Only when nothing is modified does it switch to
    ''' a blank new record.
    ''' </summary>
    Private Sub NewButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles newButton.ItemClick
        Try
            If Me.isModified Then
                Dim result As Integer
                result = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Do you want to save changes ?"), TranslationModule.Translate("&Confirmation"), Windows.Forms.MessageBoxButtons.YesNoCancel, Windows.Forms.MessageBoxIcon.Question, Windows.Forms.MessageBoxDefaultButton.Button2)
                If result = Windows.Forms.DialogResult.Yes Then
                    Me.SaveButton_ItemClick(Nothing, Nothing)
                ElseIf result = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If
            Else
                ' Clears the key and reruns Load, which checks permissions, rebinds the lookups,
                ' clears the fields and sets the default date.
                Me.isNewRecord = True
                Me.recordId = 0

                Me.RecordForm3_Load(Nothing, Nothing)
            End If

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the caller may go on: nothing changed, No, or Yes with a successful save.
    ''' Cancel, invalid input and a failed save return False. Any other result or an exception
    ''' falls through and returns the Boolean default, False.
    ''' </summary>
    Private Function ConfirmSaveChanges() As Boolean
        Try
            If Not Me.isModified Then Return True

            Dim result As Integer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Do you want to save changes ?"), TranslationModule.Translate("&Confirmation"), Windows.Forms.MessageBoxButtons.YesNoCancel, Windows.Forms.MessageBoxIcon.Question, Windows.Forms.MessageBoxDefaultButton.Button2)

            If result = Windows.Forms.DialogResult.Yes Then
                ' Invalid input returns False without saving, so the caller stays on the current
                ' record.
                If Me.ValidateInput Then
                    Me.SaveButton_ItemClick(Nothing, Nothing)
                    ' Success is read from isModified, because SaveButton_ItemClick clears it only
                    ' after SaveRecord returns True.
                    Return Not Me.isModified

                End If
                Return False

            ElseIf result = Windows.Forms.DialogResult.No Then
                Return True

            ElseIf result = Windows.Forms.DialogResult.Cancel Then
                Return False

            End If

        Catch

        End Try
    End Function

    ''' <summary>
    ''' Each navigation button first offers to save unsaved edits. A Cancel answer or a failed save
    ''' keeps the current record. The helper then moves the focus in sourceView and returns that
    ''' row's PRId. A value above -1 is loaded; anything else leaves the current record on screen.
    ''' </summary>
    Private Sub FirstButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles firstButton.ItemClick
        If Me.ConfirmSaveChanges = False Then Exit Sub

        Me.navigatedId = GridHelper.FocusFirstRowAndGetInt(Me.sourceView, "PRId")
        If Me.navigatedId > -1 Then
            Me.LoadRecord(Me.navigatedId)
        End If
    End Sub

    ''' <summary>
    ''' Same flow as FirstButton_ItemClick, moving the focus one row back.
    ''' </summary>
    Private Sub PreviousButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles previousButton.ItemClick
        If Me.ConfirmSaveChanges = False Then Exit Sub

        Me.navigatedId = GridHelper.MoveToPreviousRowValue(Me.sourceView, "PRId")
        If Me.navigatedId > -1 Then
            Me.LoadRecord(Me.navigatedId)
        End If
    End Sub
    ''' <summary>
    ''' Same flow as FirstButton_ItemClick, moving the focus one row forward.
    ''' </summary>
    Private Sub NextButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles nextButton.ItemClick
        If Me.ConfirmSaveChanges = False Then Exit Sub

        Me.navigatedId = GridHelper.MoveToNextRowValue(Me.sourceView, "PRId")
        If Me.navigatedId > -1 Then
            Me.LoadRecord(Me.navigatedId)
        End If
    End Sub
    ''' <summary>
    ''' Same flow as FirstButton_ItemClick, focusing the last row of the view.
    ''' </summary>
    Private Sub LastButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles lastButton.ItemClick
        If Me.ConfirmSaveChanges = False Then Exit Sub

        Me.navigatedId = GridHelper.FocusLastRowAndGetInt(Me.sourceView, "PRId")
        If Me.navigatedId > -1 Then
            Me.LoadRecord(Me.navigatedId)
        End If
    End Sub
    Private Sub PrintButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles printButton.ItemClick
        ' Opens a print preview under this form with a fixed report key and no filter.
        FormLauncher.OpenStatementPreview(Me, String.Empty, CallerVerifier.GetString2(-1144219946), String.Empty)
    End Sub

    ''' <summary>
    ''' Function-key shortcuts: F5 runs New, F6 Save and F7 Delete through the same handlers as the
    ''' buttons, so they go through the same prompts and permission checks. F9 only shows a message.
    ''' </summary>
    Private Sub RecordForm3_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F5 Then
            Me.NewButton_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F6 Then
            Me.SaveButton_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F7 Then
            Me.DeleteButton_ItemClick(Nothing, Nothing)
        End If
        If e.KeyCode = Keys.F9 Then

            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 8, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Asterisk)

        End If
    End Sub
    ''' <summary>
    ''' Like the other EditValueChanged handlers, this one marks the form as changed; code that
    ''' writes values must clear isModified afterwards if the record should stay unchanged.
    ''' </summary>
    Private Sub NotesMemoEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles notesMemoEdit.EditValueChanged
        Me.isModified = True
    End Sub

    ''' <summary>
    ''' Forces the insert path, so the current field values are saved as a new row. On success the
    ''' form then points at the new id instead of the original record.
    ''' </summary>
    Private Sub SaveAsNewButton_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.isNewRecord = True
        Me.SaveButton_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub DateEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dateEdit.EditValueChanged
        Me.isModified = True
    End Sub

    Private Sub CategoryButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles categoryButton.Click
        ' Opens a child editor for the category list. The current value is passed as the selected
        ' id, or 0 when the lookup is empty.
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1144220007)), CallerVerifier.GetString2(-1144221822), "PRId", TranslationModule.Translate(CallerVerifier.GetString2(-1144223305)), Me.categoryLookUpEdit, 350, 600, IIf(IsDBNull(Me.categoryLookUpEdit.EditValue), 0, Me.categoryLookUpEdit.EditValue), Nothing, 0)
    End Sub

    Private Sub WorkOrderButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles workOrderButton.Click
        Try
            ' If an owned form with this name is already open, it is brought forward instead of
            ' opening a second one. Otherwise a list form opens with the current id, or -1 when
            ' the lookup has no valid integer, and it receives the lookup so it can write its
            ' selection back.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144221453)) Then
                Dim id As Integer = DataAccess2.ToIntOrDefault(Me.workOrderLookUpEdit.EditValue, -1)
                Dim listForm As New RecordListForm13("PRId", String.Empty, CStr(id), True, True, True, Me.workOrderLookUpEdit)
                Me.AddOwnedForm(listForm)
                listForm.Show()
            End If
        Catch
        Finally
        End Try
    End Sub

    Private Sub RelatedButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles relatedButton.Click
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1144220086)), CallerVerifier.GetString2(-1144221636), "PRId", TranslationModule.Translate(CallerVerifier.GetString2(-1144220105)), Me.relatedLookUpEdit, 350, 600, IIf(IsDBNull(Me.relatedLookUpEdit.EditValue), 0, Me.relatedLookUpEdit.EditValue), Nothing, 0)
    End Sub

    Private Sub GroupButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles groupButton.Click
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1144220142)), CallerVerifier.GetString2(-1144221333), "PRId", TranslationModule.Translate(CallerVerifier.GetString2(-1144223720)), Me.groupLookUpEdit, 350, 600, IIf(IsDBNull(Me.groupLookUpEdit.EditValue), 0, Me.groupLookUpEdit.EditValue), Nothing, 0)
    End Sub

    Private Sub ItemButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles itemButton.Click
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144221120)) Then
                Dim id As Integer = DataAccess2.ToIntOrDefault(Me.itemLookUpEdit.EditValue, -1)
                Dim recordsForm As New RecordsForm4("PRId", String.Empty, CStr(id), True, True, True, Me.itemLookUpEdit)
                Me.AddOwnedForm(recordsForm)
                recordsForm.Show()
            End If
        Catch
        Finally
        End Try
    End Sub

    Private Sub CategoryLookUpEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles categoryLookUpEdit.EditValueChanged
        Me.isModified = True
    End Sub

    ''' <summary>
    ''' Only a new record fills the related lookup from the chosen work order. On an existing
    ''' record, changing the work order leaves the related value unchanged.
    ''' </summary>
    Private Sub WorkOrderLookUpEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles workOrderLookUpEdit.EditValueChanged
        Me.isModified = True
        If Not Me.isNewRecord Then Exit Sub
        Try
            If GridHelper.ValidateLookUpEdit(Me.workOrderLookUpEdit, String.Empty, False, False) Then
                ' A scalar query keyed on the work order value gives the related id. This
                ' assignment fires RelatedLookUpEdit_EditValueChanged, which only marks the form
                ' as changed.
                Me.relatedLookUpEdit.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144219707) & Me.workOrderLookUpEdit.EditValue & CallerVerifier.GetString2(-1144100262))
            End If
        Catch
        End Try
    End Sub

    Private Sub RelatedLookUpEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles relatedLookUpEdit.EditValueChanged
        Me.isModified = True
    End Sub

    ''' <summary>
    ''' A valid group rebinds the item list filtered to that group and empties the item. No valid
    ''' group rebinds the full item list. The item handler fires when the item is emptied, but
    ''' isSyncing makes it return at once.
    ''' </summary>
    Private Sub GroupLookUpEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles groupLookUpEdit.EditValueChanged
        Me.isModified = True
        ' Skipping during a load keeps the stored item value; rebinding would otherwise clear it.
        If Me.isLoading Or Me.isSyncing Then Exit Sub
        Try
            Me.isSyncing = True
            If GridHelper.ValidateLookUpEdit(Me.groupLookUpEdit, String.Empty, False, False) Then
                Me.itemLookUpEdit.Tag = CallerVerifier.GetString2(-1144219770) & Me.groupLookUpEdit.EditValue & CallerVerifier.GetString2(-1144219520) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144221120), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144221104)
                GridHelper.BindLookUpFromFile(Me.itemLookUpEdit, Me.itemLookUpEdit.Tag, "PRId", CallerVerifier.GetString2(-1144031413), CallerVerifier.GetString2(-1144223720), False, 12)
                Me.itemLookUpEdit.EditValue = DBNull.Value
            Else
                Me.itemLookUpEdit.Tag = CallerVerifier.GetString2(-1144221353) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144221120), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144221104)
                GridHelper.BindLookUpFromFile(Me.itemLookUpEdit, Me.itemLookUpEdit.Tag, "PRId", CallerVerifier.GetString2(-1144031413), CallerVerifier.GetString2(-1144223720), False, 12)
                Me.itemLookUpEdit.EditValue = DBNull.Value
            End If
            ' The flag is cleared here and again in Finally, so an exception during rebinding
            ' cannot leave the cascade switched off.
            Me.isSyncing = False


        Catch
        Finally
            Me.isSyncing = False
        End Try
    End Sub

    ''' <summary>
    ''' Picking an item sets the group to that item's group through a scalar query. isSyncing stops
    ''' the group handler from then rebinding the item list and clearing the item just chosen.
    ''' </summary>
    Private Sub ItemLookUpEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles itemLookUpEdit.EditValueChanged
        Me.isModified = True
        If Me.isLoading Or Me.isSyncing Then Exit Sub

        Try
            If GridHelper.ValidateLookUpEdit(Me.itemLookUpEdit, String.Empty, False, False) Then
                Me.isSyncing = True

                Me.groupLookUpEdit.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144219489) & Me.itemLookUpEdit.EditValue & CallerVerifier.GetString2(-1144100262))

                Me.isSyncing = False
            End If

        Catch
        Finally
            Me.isSyncing = False
        End Try
    End Sub

    Private Sub NumberTextEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numberTextEdit.EditValueChanged
        Me.isModified = True
    End Sub

    Private Sub ReferenceTextEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles referenceTextEdit.EditValueChanged
        Me.isModified = True
    End Sub

    Private Sub QuantityTextEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles quantityTextEdit.EditValueChanged
        Me.isModified = True
    End Sub
    Private Sub DetailMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles detailMenuItem.Click
        ' The context-menu entry does the same as a double-click on the focused detail row.
        Me.DetailView_DoubleClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Rows without a key are ignored. When the second hidden column holds 1, the export dialog
    ''' opens for that row's PRId; any other value opens the report view.
    ''' </summary>
    Private Sub DetailView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles detailView.DoubleClick
        Try
            If Not Me.detailView.GetRowCellValue(Me.detailView.FocusedRowHandle, Me.detailView.Columns("PRId")) Is DBNull.Value Then
                If Me.detailView.GetRowCellValue(Me.detailView.FocusedRowHandle, CallerVerifier.GetString2(-1144059688)) = 1 Then
                    FormLauncher.ShowGridExportDialog(Me, CInt(Me.detailView.GetRowCellValue(Me.detailView.FocusedRowHandle, "PRId")), Nothing, String.Empty, Nothing, False, Nothing, Nothing)
                Else
                    FormLauncher.ShowGridReport(Me, CInt(Me.detailView.GetRowCellValue(Me.detailView.FocusedRowHandle, "PRId")), Nothing, String.Empty, Nothing, False, Nothing, Nothing)
                End If
            End If

        Catch

        End Try
    End Sub

    Private Sub ProductSelectButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles productSelectButton.Click
        Try
            ' A modal selector, 1024 by 728, that receives the product search lookup so its choice
            ' can be written back.
            Dim selector As New SelectionForm3(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, Me.productSearchLookUpEdit)
            Me.AddOwnedForm(selector)
            selector.ShowDialog()

        Catch
        End Try
    End Sub

    Private Sub ServiceSelectButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles serviceSelectButton.Click
        Try
            ' The service picker works the same way, writing its choice into the service search
            ' lookup.
            Dim picker As New RowPickerForm2(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, Me.serviceSearchLookUpEdit)
            Me.AddOwnedForm(picker)
            picker.ShowDialog()

        Catch
        End Try
    End Sub
    ''' <summary>
    ''' With a valid product selected, the grid opens on that product's id. Otherwise a search form
    ''' opens for the lookup.
    ''' </summary>
    Private Sub ProductDetailButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles productDetailButton.Click
        Try

            If GridHelper.ValidateSearchLookUpEdit(Me.productSearchLookUpEdit, String.Empty, False, False) Then
                FormLauncher.OpenLookUpSearchGrid(Me, CInt(Me.productSearchLookUpEdit.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Me.productSearchLookUpEdit, "PRId", Nothing)
            Else
                FormLauncher.OpenLookUpSearch(Me, Me.productSearchLookUpEdit, True, Nothing, 3)

            End If


        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The service counterpart: with a valid selection it opens the edit grid on that id, otherwise
    ''' the edit form for the lookup.
    ''' </summary>
    Private Sub ServiceDetailButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles serviceDetailButton.Click
        Try

            If GridHelper.ValidateSearchLookUpEdit(Me.serviceSearchLookUpEdit, String.Empty, False, False) Then
                FormLauncher.OpenLookUpEditGrid(Me, CInt(Me.serviceSearchLookUpEdit.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Me.serviceSearchLookUpEdit, "PRId")
            Else
                FormLauncher.OpenLookUpEdit(Me, Me.serviceSearchLookUpEdit)

            End If



        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The key column is hidden and the columns are best-fitted each time the popup opens, so the
    ''' settings also apply to data bound after the first popup.
    ''' </summary>
    Private Sub ProductSearchLookUpEdit_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles productSearchLookUpEdit.Popup
        Try
            Me.productSearchLookUpEdit.Properties.View.Columns("PRId").Visible = False
            Me.productSearchLookUpEdit.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            Me.productSearchLookUpEdit.Properties.View.BestFitColumns()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Same popup handling as the product lookup, for the service list.
    ''' </summary>
    Private Sub ServiceSearchLookUpEdit_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles serviceSearchLookUpEdit.Popup
        Try
            Me.serviceSearchLookUpEdit.Properties.View.Columns("PRId").Visible = False
            Me.serviceSearchLookUpEdit.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            Me.serviceSearchLookUpEdit.Properties.View.BestFitColumns()
        Catch

        End Try
    End Sub

End Class
