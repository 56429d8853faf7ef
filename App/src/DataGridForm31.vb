' A DevExpress grid form that loads the rows of one table into MainView, lets the user add, edit,
' delete and save them, and can refresh a caller's lookup editor when it closes. Load fetches the
' column schema for definitionKey, builds selectQuery, fills the grid through
' navigationBarItem3_ItemClick, then applies the column layout and the search lookup for column
' "DE". Deleted rows leave their keys in deletedKeys, and these go with edited rows and
' originalValues to GridHelper.SaveModifiedGridRows in SaveChanges. Toolbar items, context-menu
' items and the F5/F6/F7 keys lead to the same add, save and delete methods, and closing asks
' whether to save pending work first.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class DataGridForm31
    ' -------------------------------------------------------------------------------------------------
    ' Variablen_Deklaration 
    ' -------------------------------------------------------------------------------------------------
    Dim linkedLookUpEdit As LookUpEdit
    ''' <summary>
    ''' Identifizierungsnummer, der aufgerufenen alleinstehenden Form !
    ''' </summary>
    Dim definitionKey As String
    ''' <summary>
    ''' Parameter-Feld für die Datenbank-Werte
    ''' </summary>
    Dim columnLists As New ProcessingState.ColumnLists
    ''' <summary>
    ''' Breite der Spalten merken 
    ''' </summary>
    Dim columnNames As New List(Of String)
    ''' <summary>
    ''' Column whose value identifies a row. It is used to focus the start row, to collect the keys
    ''' of deleted rows and to save; the constructor defaults it to "Id".
    ''' </summary>
    Dim keyFieldName As String
    ''' <summary>
    ''' Key of the row to focus after loading. The constructor default "-1" is not empty, so Load
    ''' calls FocusRowByValue unless the caller passes an empty string.
    ''' </summary>
    Dim focusValue As String
    Dim tableName As String
    ''' <summary>
    ''' Built once in Load from tableName, whereClause and orderField, and reused by every reload.
    ''' </summary>
    Dim selectQuery As String
    Dim whereClause As String
    Dim orderField As String
    Dim originalValues As New List(Of String)
    Dim secondaryValues As New List(Of String)
    ''' <summary>
    ''' Keys of rows removed by the delete actions. Every reload clears it, saving receives it, and
    ''' FormClosing checks it with the grid to decide whether work is pending.
    ''' </summary>
    Dim deletedKeys As New List(Of String)
    Private textLookUpEdit As New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    ''' <summary>
    ''' When not empty, it adds a PtID condition to the query, hides an extra column and is written
    ''' into each new row.
    ''' </summary>
    Dim parentId As String
    ' Ende Variablen-Deklaration
    ' ----------------------------------------------------------------------------------------

    Public Sub New(ByVal formKey As String,
           Optional ByVal keyField As String = "Id",
           Optional ByVal title As String = "",
           Optional ByVal focusKey As String = "-1",
           Optional ByVal showFindPanel As Boolean = True,
           Optional ByVal showAutoFilter As Boolean = True,
           Optional ByVal extraOption As Boolean = True,
           Optional ByVal sourceLookUp As DevExpress.XtraEditors.LookUpEdit = Nothing,
           Optional ByVal parentKey As String = "")

        ' Dieser Aufruf ist für Windows Form-Designer erforderlich.
        InitializeComponent()


        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        definitionKey = formKey

        keyFieldName = keyField
        ' Only a non-empty title replaces the designer's caption.
        If title.Length > 0 Then
            Text = title
        End If

        linkedLookUpEdit = sourceLookUp
        focusValue = focusKey
        parentId = parentKey


        ' These flags only show or hide the toolbar toggles. Whether the find panel and
        ' auto-filter row are active depends on each item's Checked state, which Load applies by
        ' calling their CheckedChanged handlers.
        Select Case showFindPanel
            Case True
                FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            Case False
                FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End Select



        Select Case showAutoFilter
            Case True
                AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            Case False
                AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End Select


    End Sub


    ''' <summary>
    ''' Stores the window bounds, then refreshes the caller's lookup editor if one was given; any
    ''' exception is swallowed, so closing goes ahead regardless.
    ''' </summary>
    Private Sub jtermine_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) _
            Handles MyBase.FormClosed

        Try
            FormLauncher.SaveFormBounds(Me)

            If linkedLookUpEdit IsNot Nothing Then
                GridHelper.RefreshLookUpValue(linkedLookUpEdit)
            End If

        Catch

        End Try

    End Sub

    Private Sub jtermine_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) _
        Handles MyBase.FormClosing

        Try


            ' The prompt appears only when GridHelper reports edited rows or queued deletions.
            ' Choosing No falls through the Select and closes without saving.
            If GridHelper.HasPendingChangesOrDeletions(MainView, deletedKeys) Then

                Select Case XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                    Case Windows.Forms.DialogResult.Yes
                        ' Commits the value of an open cell editor to the row, so UpdateCurrentRow
                        ' and the save see it.
                        Me.MainView.CloseEditor()


                        ' UpdateCurrentRow returns False when ValidateRow rejects the focused row,
                        ' and SaveChanges does not run in that case. If the row is rejected or the
                        ' save fails, the form stays open.
                        If MainView.UpdateCurrentRow() Then
                            SaveChanges(False)
                            If GridHelper.HasPendingChangesOrDeletions(MainView, deletedKeys) Then e.Cancel = True
                        Else
                            e.Cancel = True
                            Exit Sub
                        End If

                    Case Windows.Forms.DialogResult.Cancel
                        e.Cancel = True
                        Exit Sub

                End Select


            End If
        Catch

        End Try

    End Sub ' Private Sub jtermine_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)


#Region "Textspalte "


    ''' <summary>
    ''' Binds the search lookup for column "DE" to the query text kept in its Tag and makes it that
    ''' column's editor. Load calls this after the data and column layout are in place; if "DE" does
    ''' not exist, the assignment fails inside the Try and the column keeps its default editor.
    ''' </summary>
    Private Sub InitTextLookUp()

        Try


            ' Tag stores the query text; the next call reads it back with CStr as the query to
            ' bind.
            textLookUpEdit.Tag = "" & DataAccess.DefaultBackgroundPath _
                & "" & DataAccess.DefaultBackgroundPath _
                & "" & DataAccess.DefaultBackgroundPath _
                & "" & DataAccess.DefaultBackgroundPath _
                & "" & DataAccess.DefaultBackgroundPath _
                & "" & DataAccess.DefaultBackgroundPath _
                & "" _
            & DataAccess.FormatLabelText("", "", False) & ""

            GridHelper.BindSearchLookUpFromQuery(textLookUpEdit, textLookUpEdit.View, CStr(Me.textLookUpEdit.Tag), "", "", String.Empty, True)


            ' Registering the item with the grid's repository lets ColumnEdit use it for every
            ' cell of "DE".
            Me.DataGrid.RepositoryItems.Add(textLookUpEdit)
            Me.MainView.Columns("DE").ColumnEdit = textLookUpEdit


        Catch

        End Try


    End Sub


    ''' <summary>
    ''' Hides one column and sets "DE" to width 150. When a parent id is set, another column is
    ''' hidden and also removed from the customization form, so the user cannot show it again.
    ''' </summary>
    Private Sub SetColumnVisibility(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)

        Try
            Me.MainView.Columns("").Visible = False
            Me.MainView.Columns("DE").Width = 150

            If parentId.Length > 0 Then

                Me.MainView.Columns("").Visible = False
                Me.MainView.Columns("").OptionsColumn.ShowInCustomizationForm = False

            End If


        Catch

        End Try

    End Sub
#End Region


#Region "Events und Methoden der FORMULAR-Form"

    Private Sub jtermine_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Try


            ' Restores the saved bounds, using 650 by 600 as the size when none is stored.
            FormLauncher.RestoreFormBounds(Me, 650, 600)


            columnLists = DataAccess2.GetTableSchema(definitionKey)
            ' A schema without Fields shows an error and requests Close.
            If columnLists.Fields Is Nothing Then

                XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            GridHelper.SetColumnLayoutValue("DE", "", columnLists)


            Me.tableName = ""

            Me.whereClause = String.Empty
            Me.orderField = ""

            ' Example: parentId "12" sets whereClause to " and PtID = 12".
            If parentId.Length > 0 Then
                whereClause = " and PtID = " & parentId & ""
            End If

            selectQuery = DataAccess.JoinNonEmpty(tableName, whereClause, orderField)

            navigationBarItem3_ItemClick()

            ' ApplyColumnLayout fills columnNames, so the two CreateBlankStrings calls must come
            ' after it. With 5 columns, each list gets 5 blank strings.
            GridHelper.ApplyColumnLayout(MainView, columnLists, columnNames)
            originalValues = DataAccess.CreateBlankStrings(columnNames.Count)

            secondaryValues = DataAccess.CreateBlankStrings(columnNames.Count)
            Me.MainView.OptionsView.ColumnAutoWidth = True

            ' Passing Nothing works because both handlers ignore sender and e and read only the
            ' items' Checked state.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            InitTextLookUp()


            SetColumnVisibility(Me.MainView)

            ' Forces the grid to finish initializing and create its rows before FocusRowByValue
            ' searches them.
            Me.DataGrid.ForceInitialize()

            If (Me.focusValue <> "") Then
                GridHelper.FocusRowByValue(Me.MainView, Me.focusValue, Me.keyFieldName)
            End If


        Catch ex As Exception
            ' Any exception skips the remaining steps, and its message is shown through
            ' ShowTimedAlert.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally
            ' Runs in Finally, so the form's texts are translated even when loading fails.
            TranslationModule.TranslateForm(Me, ToolbarManager, Nothing)

        End Try

    End Sub


    ''' <summary>
    ''' Reloads the grid from selectQuery while a wait form is shown. Clearing deletedKeys matches
    ''' the fresh table, where unsaved deletions appear again and unsaved edits are gone. Closing
    ''' the wait form in Finally makes it close even after an error.
    ''' </summary>
    Private Sub navigationBarItem3_ItemClick()


        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            deletedKeys.Clear()

            Me.DataGrid.DataSource = DataAccess2.FillDataTable(selectQuery, "")


        Catch

        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    Private Sub RefreshItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        navigationBarItem3_ItemClick()
    End Sub

    ''' <summary>
    ''' Deletes the selected rows after confirmation; any answer except Yes leaves the grid
    ''' untouched. The removed rows' keys are queued in deletedKeys until the next save.
    ''' DeleteMenuItem and F7 also lead here.
    ''' </summary>
    Private Sub navigationBarItem3_ItemClick1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles LoadItem.ItemClick

        Try


            If Not XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) _
                    = Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If

            GridHelper.CollectAndDeleteSelectedRows(Me.MainView, Me.deletedKeys, Me.keyFieldName)


        Catch

        End Try

    End Sub

    Private Sub Print_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        Me.MainView.ShowPrintPreview()
    End Sub



    ''' <summary>
    ''' Such-Zeile ein bzw. ausblenden
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged

        ' On means the find panel is allowed, kept visible and shown. Off clears both options and
        ' hides the panel.
        If FindPanelItem.Checked Then
            Me.MainView.OptionsFind.AllowFindPanel = True
            Me.MainView.OptionsFind.AlwaysVisible = True

            Me.MainView.ShowFindPanel()
        Else
            Me.MainView.OptionsFind.AllowFindPanel = False
            Me.MainView.OptionsFind.AlwaysVisible = False
            Me.MainView.HideFindPanel()
        End If


    End Sub

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged

        Me.MainView.OptionsView.ShowAutoFilterRow = Me.AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' CloseEditor commits the open cell, and UpdateCurrentRow runs ValidateRow. A rejected row
    ''' stops the save, and the row stays focused for correction.
    ''' </summary>
    Private Sub Save_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick

        Me.MainView.CloseEditor()


        If MainView.UpdateCurrentRow() Then
            SaveChanges(True)
        Else
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Passes the form's state to SaveModifiedGridRows. Only a True result triggers the reload (if
    ''' reload is set) and marks the refresh as pending on RecordEditForm5. Exceptions are
    ''' swallowed, so callers check the pending state again instead of relying on a result;
    ''' FormClosing passes False because the form is about to close.
    ''' </summary>
    Private Sub SaveChanges(ByVal reload As Boolean)

        Try

            If GridHelper.SaveModifiedGridRows(Me, Me.MainView, Me.definitionKey, Me.tableName, Me.keyFieldName,
               columnLists, columnNames, originalValues, deletedKeys, Nothing, Nothing, False) = True Then
                If reload Then
                    navigationBarItem3_ItemClick()
                End If

                ServiceRegistry.GetRecordEditForm5().MarkRefreshPending()

            End If

        Catch

        End Try
    End Sub

#End Region

#Region "Events und Methoden der GRID-View "
    Private Sub GridView1_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) _
Handles MainView.InvalidRowException
        ' NoAction suppresses the grid's own error dialog for a row that ValidateRow rejects.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Vor dem Speichern nach inhaltliche Fehler prüfen.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub view_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles MainView.ValidateRow
        Try

            Dim view As DevExpress.XtraGrid.Views.Grid.GridView
            view = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

            ' Rejects the row when "DE" is empty. This rejection makes UpdateCurrentRow return
            ' False in both the save and the closing path.
            GridHelper.ValidateColumnNotEmpty(view, "DE", e, True)

        Catch

        End Try

    End Sub


    Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DataGrid.KeyDown


        Select Case e.KeyCode

            ' Uses the same confirmation and deletion steps as the delete toolbar item.
            Case Keys.Delete

                If Not XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) _
                           = Windows.Forms.DialogResult.Yes Then
                    Exit Sub
                End If

                GridHelper.CollectAndDeleteSelectedRows(Me.MainView, Me.deletedKeys, Me.keyFieldName)

            Case Else

        End Select
    End Sub

    Private Sub SpeichernToolStrip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        Save_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub LoeschenToolStrip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteMenuItem.Click
        navigationBarItem3_ItemClick1(Nothing, Nothing)
    End Sub


    Private Sub NeueZeileDazu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddMenuItem.Click
        Me.MainView.AddNewRow()
    End Sub

    Private Sub MarkierungAllZeilen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllMenuItem.Click
        Me.MainView.SelectAll()

    End Sub

    Private Sub AlleMarkierungenLöschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        Me.MainView.ClearSelection()
    End Sub

    Private Sub barButtonItem8_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddItem.ItemClick
        Me.MainView.AddNewRow()
    End Sub


    Private Sub GridView1_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles MainView.InitNewRow
        Try
            ' On a form opened for a parent, each new row gets parentId in a column as soon as it
            ' is created.
            If parentId.Length > 0 Then
                Me.MainView.SetRowCellValue(e.RowHandle, Me.MainView.Columns(""), parentId)
            End If
        Catch

        End Try

    End Sub


    Private Sub MainView_ShownEditor(ByVal sender As Object, e As EventArgs) Handles MainView.ShownEditor
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView
        view = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        ' Each time the "DE" lookup opens, its popup columns are created, the first one is hidden,
        ' and the rest are best-fitted, with the popup resized to match.
        If view.FocusedColumn.FieldName = "DE" Then
            If TypeOf view.ActiveEditor Is DevExpress.XtraEditors.SearchLookUpEdit Then
                Dim n As DevExpress.XtraEditors.SearchLookUpEdit = CType(view.ActiveEditor, DevExpress.XtraEditors.SearchLookUpEdit)

                n.Properties.PopulateViewColumns()
                n.Properties.View.Columns(0).Visible = False
                n.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
                n.Properties.View.BestFitColumns()

            End If
        End If

    End Sub


    Private Sub Edit2_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookupMenuItem.Click
        Try
            ' Opens another grid window for the focused row's "DE" value, converted with CInt. An
            ' empty or non-numeric value makes CInt throw; the exception is swallowed and nothing
            ' opens.
            FormLauncher.OpenGridWindow(Me, CInt(Me.MainView.GetRowCellValue(Me.MainView.FocusedRowHandle, Me.MainView.Columns("DE"))), Nothing, String.Empty, Nothing, False, Nothing)

        Catch

        End Try

    End Sub

#End Region


    Private Sub DataGridView1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown


        ' F5 adds a row, F6 saves and F7 starts the delete confirmation, the same as the toolbar
        ' items.
        If e.KeyCode = Keys.F5 Then

            barButtonItem8_ItemClick(Nothing, Nothing)

        End If
        If e.KeyCode = Keys.F6 Then

            Save_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F7 Then

            navigationBarItem3_ItemClick1(Nothing, Nothing)
        End If


    End Sub


End Class
