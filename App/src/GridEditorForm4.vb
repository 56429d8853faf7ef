' Provides a grid editor form for a single database table, whose name is resolved at startup into
' pksoEntity. Load checks a feature permission, reads the table schema into ControlEntity, builds
' a select query and fills the grid, then arranges columns according to IsDetail. Rows are added,
' edited and deleted in the grid. Deletions are tracked in CustomList and written back through
' GridHelper.SaveModifiedGridRows. A successful save sets FormChange, so that on close an optional
' caller LookUpEdit is refreshed. FormClosing asks about pending changes unless ForceClose was set
' first.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports Microsoft.VisualBasic.CompilerServices

''' <summary>
''' Both the toolbar items and the context-menu items route into the same handlers, so each action
''' behaves the same way from either source.
''' </summary>
Public NotInheritable Class GridEditorForm4
    '
    ' ****************************************************************************************************
    ' GESTIONE PARAMETRI FORM
    ' ****************************************************************************************************
    '
    Private TargetLookUp As LookUpEdit
    ''' <summary>
    ''' Holds the table name resolved at construction. It is used for the schema lookup, the select
    ''' query, the save call and the scalar query run on close.
    ''' </summary>
    Private pksoEntity As String = CallerVerifier.GetString2(-1144726482)
    ''' <summary>
    ''' Holds the schema returned by DataAccess2.GetTableSchema. Load aborts when its Fields is
    ''' Nothing, and the save helper needs it to map grid columns to table fields.
    ''' </summary>
    Private ControlEntity As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Passed to GridHelper.ApplyColumnLayout during Load. Its count afterwards sets the size of
    ''' FieldListName and FielidListView.
    ''' </summary>
    Private FieldListADD As New List(Of String)
    '
    ' ****************************************************************************************************
    '
    Private fieldID As String
    Private key_name As String ' key name
    Private formCaption As String
    Private key_value As String 'key value
    Private key_select As String ' key select
    ''' <summary>
    ''' Built once in Load from key_select, an empty key_where_sql and key_combo. Every reload
    ''' reuses it.
    ''' </summary>
    Private filter_sql_string As String
    Private key_where_sql As String ' key where 
    Private key_combo As String ' key combo
    '
    ' ****************************************************************************************************
    '
    Private FieldListName As List(Of String) = New List(Of String)
    Private FielidListView As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Shared with the delete and save helpers and with the pending-changes check. It is cleared on
    ''' every reload, so any recorded deletions are dropped when the grid is refilled.
    ''' </summary>
    Private CustomList As List(Of String) = New List(Of String)
    Private FielidListEdit As List(Of String) = New List(Of String)
    Private FieldEditCheck As List(Of String) = New List(Of String)
    '
    ' ****************************************************************************************************
    ' Contatore Righe
    Private ChanheSelect As Integer = 0
    '
    ' ****************************************************************************************************
    ' Form Modificato
    Private FormChange As Boolean = False
    '
    Private IsDetail As Boolean
    '
    ' ****************************************************************************************************
    '
    ' Form close forzata
    Private ForceClose As Boolean = False

    '
    Public Sub New(
                  Optional ByVal vkeyname As String = "Id",
                  Optional ByVal vdescr As String = "",
                  Optional ByVal vkevvalue As String = "-1",
                  Optional ByVal vbutadd As Boolean = True,
                  Optional ByVal butid As Boolean = True,
                  Optional ByVal butedit As Boolean = True,
                  Optional ByVal vLookUp As LookUpEdit = Nothing,
                  Optional ByVal visdetail As Boolean = False)

        ' Chiamata richiesta da Progettazione.
        InitializeComponent()

        '
        ' Gestione Parametri
        key_name = vkeyname
        ' An empty description keeps the caption set by the designer. Load may still replace the
        ' caption when IsDetail is True.
        If vdescr.Length > 0 Then
            Me.Text = vdescr
        End If
        ' Can be Nothing. In that case the lookup refresh on close is skipped entirely.
        TargetLookUp = vLookUp
        ' The default "-1" is kept as a string and is compared in Load against a resolved sentinel
        ' before any row is focused.
        key_value = vkevvalue
        IsDetail = visdetail
        '
        If vbutadd Then
            ' The add flag controls the find-panel toggle's visibility, not any add action. Its
            ' checked state later drives ControlDBGrid_ViewHeader.
            FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = BarItemVisibility.Never
        End If
        '
        If butid Then
            ' The butid flag controls the auto-filter toggle, which ControlLookUP_ViewFilterON
            ' reads.
            BBFilter.Visibility = BarItemVisibility.Always
        Else
            BBFilter.Visibility = BarItemVisibility.Never
        End If
        '
    End Sub
    ' ****************************************************************************************************
    Private Sub ControlDetail_FormClosed(
                                          ByVal sender As Object,
                                          ByVal e As FormClosedEventArgs
                                          ) Handles Me.FormClosed
        '
        FormLauncher.SaveFormBounds(Me)
        '
        If FormChange Then

            ' The refresh needs both conditions: a successful save during this session and a
            ' lookup passed in by the caller.
            If TargetLookUp IsNot Nothing Then

                ' The lookup's data is reloaded first, so the validation below checks against
                ' fresh values.
                Call GridHelper.RefreshLookUpValue(TargetLookUp)
                '
                ' Ricarica il lookup e forza sull'ultimo elemento inserito
                If Not GridHelper.ValidateLookUpEdit(TargetLookUp, String.Empty, False, False) And MainGridView.DataRowCount > ChanheSelect Then
                    ' Both operands of And are evaluated. The value is assigned only when
                    ' validation fails and the grid has more rows than after the first load, for
                    ' example 5 loaded and 6 at close. The scalar query is put together from
                    ' resolved text, key_name and the table name.
                    TargetLookUp.EditValue = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & key_name & CallerVerifier.GetString2(-1144201438) & pksoEntity)
                End If
                '
            End If
            '
        End If
        '
    End Sub
    '
    Private Sub ControlDetail_FormClosing(
                                          ByVal sender As Object,
                                          ByVal e As FormClosingEventArgs
                                          ) Handles Me.FormClosing

        Try

            ' Skips the prompt for closes started by code, such as a denied permission in Load.
            If ForceClose Then Exit Sub

            ' Because CustomList is passed, both edited rows and recorded deletions count as
            ' pending.
            If GridHelper.HasPendingChangesOrDeletions(MainGridView, CustomList) Then
                '
                Dim _ep As Integer = XtraMessageBox.Show(
                                                         TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)),
                                                         TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)),
                                                         MessageBoxButtons.YesNoCancel,
                                                         MessageBoxIcon.Question,
                                                         MessageBoxDefaultButton.Button2
                                                         )
                ' Yes commits and saves without reloading. The close is cancelled if the current
                ' row fails validation or if changes are still pending after the save. No lets the
                ' form close and discards the edits. Cancel keeps it open.
                If _ep = DialogResult.Yes Then
                    '
                    ' Chiude Editor
                    MainGridView.CloseEditor()
                    ' Aggiorna Riga Attiva
                    If MainGridView.UpdateCurrentRow() Then
                        ' Aggiorna i Dati nella Tabella
                        ControlDetail_FormChangeSelect(False)
                        If GridHelper.HasPendingChangesOrDeletions(MainGridView, CustomList) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                    '
                ElseIf _ep = DialogResult.Cancel Then
                    '
                    ' Riprende la Gestione
                    e.Cancel = True

                End If
                '
            End If
            '
        Catch
        End Try
        '
    End Sub
    '
    Private Sub ControlDetail_GridView_Fix(ByVal view As GridView)
        '
        Try
            ' Any missing column throws, and the empty Catch swallows it. Adjustments after the
            ' failing line are then skipped silently.
            MainGridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            MainGridView.Columns(CallerVerifier.GetString2(-1144675809)).Width = 130

            ' The two layouts swap which of the two columns is shown. Detail mode hides the first
            ' one and shows the second at 90 pixels, while normal mode widens the first to 300 and
            ' hides the second.
            If IsDetail Then
                MainGridView.Columns(CallerVerifier.GetString2(-1144010703)).Visible = False
                MainGridView.Columns(CallerVerifier.GetString2(-1144104207)).Width = 90
            Else
                MainGridView.Columns(CallerVerifier.GetString2(-1144010703)).Width = 300
                MainGridView.Columns(CallerVerifier.GetString2(-1144104207)).Visible = False
            End If
        Catch
        End Try
        '
    End Sub
    '
    '  ****************************************************************************************************
    ' FORM LOAD
    '  ****************************************************************************************************
    Private Sub ControlDetail_Load(
                                    ByVal sender As Object,
                                    ByVal e As EventArgs
                                    ) Handles Me.Load
        '                                                          
        Try

            ' Feature 72 is checked first. On denial the splash is closed so the message box is
            ' not hidden behind it, and ForceClose is set before Close.
            If Not MainMenuHelper.IsFeatureAllowed(72, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(72) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo,
                                    TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Hand)
                ForceClose = True
                Me.Close()
            End If

            ' The saved bounds are restored, with 600 x 600 passed as the fallback size.
            FormLauncher.RestoreFormBounds(Me, 600, 600)

            ControlEntity = DataAccess2.GetTableSchema(pksoEntity)

            ' A schema with no fields means the grid cannot be mapped. The form is closed and
            ' loading stops here.
            If ControlEntity.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)),
                                    TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Hand)
                Me.Close()
                Exit Sub
            End If
            '
            If IsDetail Then
                ' Detail mode replaces the caption, which overrides any vdescr given to the
                ' constructor. It also hides the file format and open commands on both the toolbar
                ' and the context menu.
                Me.Text = CallerVerifier.GetString2(-1144894877)
                Call GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144675809), CallerVerifier.GetString2(-1144894882), ControlEntity)
                Call GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144104207), CallerVerifier.GetString2(-1144235074), ControlEntity)

                FormatItem.Visibility = BarItemVisibility.Never
                OpenItem.Visibility = BarItemVisibility.Never
                OpenMenuItem.Visible = False
                FormatMenuItem.Visible = False

            Else

                Call GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144675809), CallerVerifier.GetString2(-1144675345), ControlEntity)

            End If

            ' This column layout is applied in both modes, after the mode-specific ones.
            Call GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144010703), CallerVerifier.GetString2(-1144146270), ControlEntity)
            '
            ' ****************************************************************************************************
            '
            key_select = CallerVerifier.GetString2(-1144894967) & pksoEntity
            key_where_sql = String.Empty
            key_combo = CallerVerifier.GetString2(-1144101327)
            ' The WHERE part is empty here, so the query is made of the select and the combo parts
            ' only.
            filter_sql_string = DataAccess.JoinNonEmpty(key_select, key_where_sql, key_combo)
            '
            ControlDetail_LoadData()

            ' The count is captured after the first fill, giving the baseline that FormClosed
            ' compares against.
            ChanheSelect = MainGridView.DataRowCount
            '
            ' ****************************************************************************************************
            '
            ' GRIDVIEW
            '
            GridHelper.ApplyColumnLayout(MainGridView, ControlEntity, FieldListADD)
            FieldListName = DataAccess.CreateBlankStrings(FieldListADD.Count)
            FielidListView = DataAccess.CreateBlankStrings(FieldListADD.Count)
            '
            MainGridView.OptionsView.ColumnAutoWidth = True
            ' Both toggle handlers are called directly with Nothing, so the grid matches the
            ' initial checked state of the bar items.
            ControlDBGrid_ViewHeader(Nothing, Nothing)
            ControlLookUP_ViewFilterON(Nothing, Nothing)
            ControlDetail_GridView_Fix(MainGridView)
            ' The grid is forced to finish initializing before a row is focused by key value.
            DataGrid.ForceInitialize()
            '
            If key_value <> CallerVerifier.GetString2(-1144004860) Then
                ' The row whose key_name column equals key_value receives the focus.
                GridHelper.FocusRowByValue(MainGridView, key_value, key_name)
            End If

        Catch tyj As Exception
            ' Any load failure appears as an alert that closes itself after 10000 ms instead of a
            ' modal error.
            GridHelper.ShowTimedAlert(tyj.Message.ToString, 10000)
        Finally

            ' Runs in Finally, so the form is translated even when loading fails partway.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)

        End Try
        '
    End Sub
    '
    ' ****************************************************************************************************
    ' CARICAMENTO DATI
    '
    Private Sub ControlDetail_LoadData()
        '
        Try
            ' Shows a wait form while the query runs. Finally always closes it, even when the fill
            ' throws.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Clears recorded deletions before the new DataSource replaces all rows, which also
            ' discards unsaved edits without a prompt.
            CustomList.Clear()
            ' On failure the empty Catch leaves the previous DataSource in place.
            DataGrid.DataSource = DataAccess2.FillDataTable(filter_sql_string, CallerVerifier.GetString2(-1144099859))
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
        '
    End Sub
    '
    ' ****************************************************************************************************
    '
    '  BOTTONI 
    '
    ' ****************************************************************************************************
    '
    Private Sub ControlDBGrid_Refresh(
                                    ByVal sender As Object,
                                    ByVal e As ItemClickEventArgs
                                    ) Handles RefreshItem.ItemClick
        ' Reloads immediately without asking about pending changes.
        ControlDetail_LoadData()
    End Sub
    '
    ' ****************************************************************************************************
    ' CANCELLAZIONE RIGHE
    '
    Private Sub ControlDBGrid_DeleteRows(
                                    ByVal sender As Object,
                                    ByVal e As ItemClickEventArgs
                                    ) Handles DeleteItem.ItemClick
        '
        Try
            ' Only an explicit Yes proceeds. No, Cancel and closing the dialog all exit.
            If Not (XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)),
                                        TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)),
                                        MessageBoxButtons.YesNoCancel,
                                        MessageBoxIcon.Question,
                                        MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then Exit Sub

            ' CustomList and key_name are passed so the helper can record the deleted rows for the
            ' later save and for the pending-changes check.
            GridHelper.CollectAndDeleteSelectedRows(MainGridView, CustomList, key_name)
        Catch
        End Try
        '
    End Sub
    '
    ' ****************************************************************************************************
    ' PRINTPREVIEW
    '
    Private Sub ControlLookUp_PrintPreview(
                                        ByVal sender As Object,
                                        ByVal e As ItemClickEventArgs
                                        ) Handles ExportItem.ItemClick, PrintPreviewItem.ItemClick
        '
        MainGridView.ShowPrintPreview()
        '
    End Sub
    '
    ' ****************************************************************************************************
    ' MENU VISTA
    '
    Private Sub ControlDBGrid_ViewHeader(
                                        ByVal sender As Object,
                                        ByVal e As ItemClickEventArgs
                                        ) Handles FindPanelItem.CheckedChanged

        ' AllowFindPanel has to be enabled before ShowFindPanel. Clearing AlwaysVisible as well
        ' lets HideFindPanel actually hide the panel.
        If FindPanelItem.Checked Then

            MainGridView.OptionsFind.AllowFindPanel = True
            MainGridView.OptionsFind.AlwaysVisible = True
            MainGridView.ShowFindPanel()

        Else

            MainGridView.OptionsFind.AllowFindPanel = False
            MainGridView.OptionsFind.AlwaysVisible = False
            MainGridView.HideFindPanel()

        End If
        '
    End Sub
    '
    Private Sub ControlLookUP_ViewFilterON(
                                        ByVal sender As Object,
                                        ByVal e As ItemClickEventArgs
                                        ) Handles BBFilter.CheckedChanged

        ' The auto-filter row simply follows the toggle's checked state.
        MainGridView.OptionsView.ShowAutoFilterRow = BBFilter.Checked
        '
    End Sub
    '
    ' ****************************************************************************************************
    ' SALVATAGGIO RIGA
    Private Sub ControlDBGrid_SaveTable(
                                    ByVal sender As Object,
                                    ByVal e As ItemClickEventArgs
                                    ) Handles SaveItem.ItemClick
        '
        ' Chiude Editor
        MainGridView.CloseEditor()
        ' Aggiorna Riga Attiva
        If MainGridView.UpdateCurrentRow() Then
            ' The save runs with a reload, so the grid is refilled after a successful write and
            ' the recorded deletions are cleared.
            ControlDetail_FormChangeSelect(True)
        End If
        '
    End Sub
    '
    Private Sub ControlDetail_FormChangeSelect(ByVal reload As Boolean)
        '
        Try
            ' The save button is disabled while the save runs, and Finally re-enables it even when
            ' the save throws.
            SaveItem.Enabled = False

            ' FormChange and the optional reload both depend on the helper reporting success. On
            ' failure the grid keeps its unsaved state.
            If GridHelper.SaveModifiedGridRows(Me, MainGridView, pksoEntity, key_select, key_name, ControlEntity, FieldListADD, FieldListName, CustomList, Nothing, Nothing, False) Then
                FormChange = True
                If reload Then ControlDetail_LoadData()
            End If
        Catch
        Finally
            SaveItem.Enabled = True
        End Try
        '
    End Sub
    '
    ' ****************************************************************************************************
    ' GRIGLIA
    '
    Private Sub MainGridView_InvalidRowException(
                                                ByVal sender As Object,
                                                ByVal e As InvalidRowExceptionEventArgs
                                                ) Handles MainGridView.InvalidRowException
        ' Suppresses the grid's own invalid-row message. The row stays in edit mode until it
        ' becomes valid or the edit is cancelled.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub
    '
    Private Sub MainGridView_ValidateRow(
                                        ByVal sender As Object,
                                        ByVal e As ValidateRowEventArgs
                                        ) Handles MainGridView.ValidateRow
        Try
            Dim view As GridView = CType(sender, GridView)
            ' Only one column is required. It is the same column that the form sizes to 130 pixels
            ' and lays out in both modes.
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144675809), e, True)
        Catch
        End Try
    End Sub
    '
    Private Sub DataGrid_KeyDown(
                                ByVal sender As Object,
                                ByVal e As KeyEventArgs
                                ) Handles DataGrid.KeyDown

        ' Repeats the delete-button flow, with the same confirmation, for the Delete key while the
        ' grid has the focus.
        If e.KeyCode = Keys.Delete Then
            If Not (XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)),
                                        TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)),
                                        MessageBoxButtons.YesNoCancel,
                                        MessageBoxIcon.Question,
                                        MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then Exit Sub

            GridHelper.CollectAndDeleteSelectedRows(MainGridView, CustomList, key_name)
        End If

    End Sub
    '
    ' ****************************************************************************************************
    ' MENU CONTESTUALE
    '
    Private Sub SaveMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveMenuItem.Click
        ControlDBGrid_SaveTable(Nothing, Nothing)
    End Sub
    '
    Private Sub DeleteMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DeleteMenuItem.Click
        ControlDBGrid_DeleteRows(Nothing, Nothing)
    End Sub
    '
    Private Sub AddMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddMenuItem.Click
        MainGridView.AddNewRow()
    End Sub
    '
    Private Sub SelectAllMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SelectAllMenuItem.Click
        MainGridView.SelectAll()
    End Sub
    '
    Private Sub ClearSelectionMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearSelectionMenuItem.Click
        MainGridView.ClearSelection()
    End Sub
    '
    Private Sub ControlDBGrid_AddRow(
                                    ByVal sender As Object,
                                    ByVal e As ItemClickEventArgs
                                    ) Handles AddItem.ItemClick
        MainGridView.AddNewRow()
    End Sub
    '
    ' ****************************************************************************************************
    ' TASTI RAPIDI
    '
    Private Sub ControlDetail_KeyDown(
                                     ByVal sender As Object,
                                     ByVal e As KeyEventArgs
                                     ) Handles Me.KeyDown

        ' F5 adds a row, F6 saves and F7 deletes. These shortcuts fire only when the form itself
        ' receives the key events.
        If e.KeyCode = Keys.F5 Then ControlDBGrid_AddRow(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then ControlDBGrid_SaveTable(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then ControlDBGrid_DeleteRows(Nothing, Nothing)

    End Sub
    '
    ' ****************************************************************************************************
    ' SELEZIONE FILE
    '
    Private Sub ControlDBGrid_BrowseFile(
                                        ByVal sender As Object,
                                        ByVal e As ItemClickEventArgs
                                        ) Handles FormatItem.ItemClick
        Try
            Dim currentPath As String = String.Empty

            ' A DBNull cell leaves currentPath empty, so the file browser opens without a starting
            ' path.
            If Not MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144010703))) Is DBNull.Value Then
                currentPath = CStr(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144010703))))
            End If

            ' Whatever the browser returns is written back into the focused row's cell. Errors are
            ' swallowed.
            MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144010703)), AppHelper.BrowseForExistingFile(currentPath, False, String.Empty))
        Catch
        End Try
    End Sub
    '
    Private Sub FormatMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FormatMenuItem.Click
        ControlDBGrid_BrowseFile(Nothing, Nothing)
    End Sub
    '
    Private Sub MainGridView_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles MainGridView.ShownEditor
        Try
            ' The length limit applies only when the column Tag holds an Integer and the active
            ' editor is a TextEdit.
            If TypeOf MainGridView.FocusedColumn.Tag Is Integer AndAlso TypeOf MainGridView.ActiveEditor Is TextEdit Then
                Dim editorProperties As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = CType(MainGridView.ActiveEditor, TextEdit).Properties
                Dim column As GridColumn = MainGridView.FocusedColumn
                Dim args As Object() = New Object() {column.Tag}
                Dim copyBack As Boolean() = New Boolean() {True}
                ' Calls a shared Math method, named by the resolved string, through late binding
                ' with the Tag as its argument. copyBack allows a by-reference argument to be
                ' written back into Tag.
                Dim result As Object = NewLateBinding.LateGet(Nothing, GetType(Math), CallerVerifier.GetString2(-1144208015), args, Nothing, Nothing, copyBack)
                If copyBack(0) Then
                    column.Tag = args(0)
                End If
                ' The method's result is converted to Integer and becomes the editor's maximum
                ' text length.
                editorProperties.MaxLength = CInt(result)
            End If
        Catch ex As Exception
            ' Failures are shown as a 10000 ms alert prefixed with resolved text.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)
        End Try
    End Sub
    '
    ' ****************************************************************************************************
    ' APERTURA FILE
    '
    Private Sub OpenMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenMenuItem.Click
        Try
            ' Does nothing for an empty cell.
            If Not MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144010703))) Is DBNull.Value Then
                ' Passes the cell value to a shared Process method, named by the resolved string,
                ' through late binding. The final True discards the return value.
                NewLateBinding.LateCall(Nothing, GetType(Process), CallerVerifier.GetString2(-1144194790),
                                        New Object() {MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144010703)))},
                                        Nothing, Nothing, Nothing, True)
            End If
        Catch
        End Try
    End Sub
    '
    Private Sub ControlDBGrid_OpenFile(
                                      ByVal sender As Object,
                                      ByVal e As ItemClickEventArgs
                                      ) Handles OpenItem.ItemClick
        ' The toolbar open button reuses the context-menu handler.
        OpenMenuItem_Click(Nothing, Nothing)
    End Sub
    '
End Class
