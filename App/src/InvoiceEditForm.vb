' Runs an editable DevExpress grid over one table. On load it checks access, reads a column schema
' for the company database and registers per-column layout values. It then fills the grid from a
' built select text and attaches lookup editors, widths and tooltips. Edits stay in the grid until
' a save path runs: the toolbar item or F6 commits the editor and the current row, saves through
' GridHelper.SaveModifiedGridRows and reloads, while closing with pending changes asks first and
' saves without reloading. Validation and cell-change handlers keep two pairs of columns from
' holding conflicting values. A recalculation pass rewrites each row's AdditionalFields JSON from
' its Codice_Causale lookup and then saves.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports Newtonsoft.Json

Partial Public NotInheritable Class InvoiceEditForm
    ''' <summary>
    ''' Lookup editor owned by the opener; it is refreshed in FormClosed so the caller sees rows
    ''' added or changed here.
    ''' </summary>
    Private _Tab As LookUpEdit
    ''' <summary>
    ''' Company database passed to the schema read and to every save.
    ''' </summary>
    Private _DB As String
    ''' <summary>
    ''' Schema read on load; a Nothing Fields list there aborts the form, and it is passed to the
    ''' layout, column and save helpers.
    ''' </summary>
    Private _columnLists As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Column list passed to ApplyColumnLayout; its count sizes _ValueMembers and _DisplayMembers.
    ''' </summary>
    Private _ColumnList As List(Of String) = New List(Of String)
    Private _gridView1Columns As String
    ''' <summary>
    ''' Name of the key column, taken from the constructor's table argument and used to focus,
    ''' delete and save rows.
    ''' </summary>
    Private _Id As String
    Private _gridView1Filter As String
    ''' <summary>
    ''' Key value of the row to focus once loading ends.
    ''' </summary>
    Private _defaultValue As String
    Private _Table As String
    ''' <summary>
    ''' Select text built on load from _Table, _Filter and _OrderBy; every reload runs it again.
    ''' </summary>
    Private _SelectQuery As String
    Private _Filter As String
    Private _OrderBy As String

    Private _ValueMembers As List(Of String) = New List(Of String)
    Private _DisplayMembers As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Emptied on every reload and passed to the pending-change check, the delete helper and the
    ''' save helper.
    ''' </summary>
    Dim _listColumns As New List(Of String)

    Private _RealValueMembers As List(Of String) = New List(Of String)
    Private _RealDisplayMembers As List(Of String) = New List(Of String)

    ''' <summary>
    ''' Lookup editors created with the form and bound once in LoadLookUpEditors. ri5 is also read
    ''' in RecalcItem_ItemClick, so it must keep its TP column.
    ''' </summary>
    Dim ri As New RepositoryItemLookUpEdit()
    Dim ri1 As New RepositoryItemLookUpEdit()
    Dim ri3 As New RepositoryItemLookUpEdit()
    Dim ri4 As New RepositoryItemLookUpEdit()
    Dim ri5 As New RepositoryItemLookUpEdit()
    Dim ri6 As New RepositoryItemLookUpEdit()
    Dim ri8 As New RepositoryItemLookUpEdit()

    ''' <summary>
    ''' Decides in ConfigureColumns whether four report columns stay visible.
    ''' </summary>
    Private _FlagReportOggettoEndis As Boolean
    ''' <summary>
    ''' Set when the access check closes the form, so FormClosing skips the unsaved-changes prompt.
    ''' </summary>
    Private _canceledNoSave As Boolean = False

    Public Sub New(aziendaDB As String, Optional table As String = "Id", Optional name As String = "", Optional defaultValue As String = "-1",
                   Optional FlagAbilitaId As Boolean = True, Optional FlagAbilitaNote As Boolean = True,
                   Optional FlagAbilitaDescr1 As Boolean = True, Optional tab As LookUpEdit = Nothing, Optional FlagReportOggettoEndis As Boolean = False)

        ' Chiamata richiesta dalla Progettazione Windows Form.
        InitializeComponent()
        ' Only stores settings here; the schema and data are read later in the Load handler, once
        ' the designer controls exist.
        _DB = aziendaDB
        _Id = table
        _FlagReportOggettoEndis = FlagReportOggettoEndis
        ' An empty name keeps the designer caption.
        If name.Length > 0 Then
            Me.Text = name
        End If

        _Tab = tab

        _defaultValue = defaultValue

        ' FlagAbilitaId controls only whether the find-panel toggle is shown, and FlagAbilitaNote
        ' controls only the auto-filter toggle. FlagAbilitaDescr1 is not read here.
        If FlagAbilitaId Then
            ShowFindPanelItem.Visibility = BarItemVisibility.Always
        Else
            ShowFindPanelItem.Visibility = BarItemVisibility.Never
        End If

        If FlagAbilitaNote Then
            ShowAutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            ShowAutoFilterItem.Visibility = BarItemVisibility.Never
        End If

    End Sub
    Private Sub InvoiceEditForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Saves the form bounds that RestoreFormBounds reads on the next load.
        FormLauncher.SaveFormBounds(Me)
        If Not _Tab Is Nothing Then
            GridHelper.RefreshLookUpValue(_Tab)
        End If
    End Sub
    Private Sub InvoiceEditForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The form was closed by the access check before any data loaded, so there is nothing
            ' to ask about.
            If _canceledNoSave Then
                Return
            End If
            ' Yes saves without a reload because the form is going away. No closes and drops the
            ' edits. Cancel, the default button being No, keeps the form open.
            If GridHelper.HasPendingChangesOrDeletions(GridView, _listColumns) Then
                Dim answer As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)),
                                                            TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel,
                                                            MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = System.Windows.Forms.DialogResult.Yes Then
                    Me.GridView.CloseEditor()
                    ' UpdateCurrentRow returns False when the row fails validation. Nothing is
                    ' saved then, and the form stays open.
                    If Me.GridView.UpdateCurrentRow() Then
                        SaveChanges(False)
                    Else
                        e.Cancel = True
                    End If
                ElseIf answer = System.Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub InvoiceEditForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F5 adds a row. F6 commits, saves and reloads. F7 asks before deleting the selected rows.
        If e.KeyCode = Keys.F5 Then AggiungiRigaToolStripMenuItem_Click(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then PopupPrintPreview_Click(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then EliminaTUSelezionati(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Each block builds a source text into the editor's Tag, binds the editor from it with "Id" as
    ''' the key, registers it with the grid and sets it as one column's editor. Column lookups by
    ''' name throw for an absent column, and the Catch then skips every later block, so later
    ''' columns keep their default editors.
    ''' </summary>
    Private Sub LoadLookUpEditors()
        Try
            ri3.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1144859258)) & CallerVerifier.GetString2(-1144859291) & TranslationModule.Translate(CallerVerifier.GetString2(-1144859388)) & CallerVerifier.GetString2(-1144858885) & TranslationModule.Translate(CallerVerifier.GetString2(-1144858927)) & CallerVerifier.GetString2(-1144185672)

            GridHelper.BindRepositoryLookUpFromFile(ri3, CStr(ri3.Tag), "Id", CallerVerifier.GetString2(-1144074188), String.Empty, False, 14)

            Grid.RepositoryItems.Add(ri3)
            GridView.Columns(CallerVerifier.GetString2(-1144859006)).ColumnEdit = ri3

            '--------------------------------------------------------------------------------------------------------------------

            ri.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1144858979)) & CallerVerifier.GetString2(-1144859291) & TranslationModule.Translate(CallerVerifier.GetString2(-1144859056)) & CallerVerifier.GetString2(-1144858885) & TranslationModule.Translate(CallerVerifier.GetString2(-1144858643)) & CallerVerifier.GetString2(-1144185672)

            GridHelper.BindRepositoryLookUpFromFile(ri, CStr(ri.Tag), "Id", CallerVerifier.GetString2(-1144074188), String.Empty, False, 14)

            Grid.RepositoryItems.Add(ri)
            GridView.Columns(CallerVerifier.GetString2(-1144858664)).ColumnEdit = ri

            '--------------------------------------------------------------------------------------------------------------------

            ri1.Tag = CallerVerifier.GetString2(-1144858668) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144858434), CallerVerifier.GetString2(-1144244396), False) & CallerVerifier.GetString2(-1144858487)

            GridHelper.BindRepositoryLookUpFromFile(ri1, CStr(ri1.Tag), "Id", CallerVerifier.GetString2(-1144858620), CallerVerifier.GetString2(-1144858115), False, 14)

            Grid.RepositoryItems.Add(ri1)
            GridView.Columns(CallerVerifier.GetString2(-1144858188)).ColumnEdit = ri1

            '--------------------------------------------------------------------------------------------------------------------

            ri4.Tag = CallerVerifier.GetString2(-1144858233) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144221636), String.Empty, False) & CallerVerifier.GetString2(-1144254220)

            GridHelper.BindRepositoryLookUpFromFile(ri4, CStr(ri4.Tag), "Id", CallerVerifier.GetString2(-1144246832), String.Empty, False, 14)

            Grid.RepositoryItems.Add(ri4)
            GridView.Columns(CallerVerifier.GetString2(-1144218976)).ColumnEdit = ri4

            '--------------------------------------------------------------------------------------------------------------------

            ri5.Tag = CallerVerifier.GetString2(-1144858356) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144400359), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144254474)

            ' Unlike the other bindings, this one passes "TP", which RecalcItem_ItemClick reads
            ' from the matched source row.
            GridHelper.BindRepositoryLookUpFromFile(ri5, CStr(ri5.Tag), "Id", CallerVerifier.GetString2(-1144228702), "TP", False, 14)

            Grid.RepositoryItems.Add(ri5)
            ' Codice_Causale shows values through ri5, and the recalculation resolves the same key
            ' through ri5's data source.
            GridView.Columns("Codice_Causale").ColumnEdit = ri5

            '--------------------------------------------------------------------------------------------------------------------

            ri6.Tag = CallerVerifier.GetString2(-1144858003)

            GridHelper.BindRepositoryLookUpFromFile(ri6, CStr(ri6.Tag), "Id", CallerVerifier.GetString2(-1144074188), String.Empty, False, 14)

            Grid.RepositoryItems.Add(ri6)
            GridView.Columns(CallerVerifier.GetString2(-1144027907)).ColumnEdit = ri6

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144273031) + ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Works on the form's GridView field rather than the view argument. A missing column ends the
    ''' method at the first failing line, and the alert shows the message.
    ''' </summary>
    Private Sub ConfigureColumns(view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            GridView.Columns("Id").Visible = False
            GridView.Columns("AdditionalFields").Visible = False
            GridView.Columns(CallerVerifier.GetString2(-1144019105)).Width = 200
            GridView.Columns(CallerVerifier.GetString2(-1144858664)).Width = 250
            GridView.Columns(CallerVerifier.GetString2(-1144858664)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1144857386))
            GridView.Columns(CallerVerifier.GetString2(-1144859006)).Width = 150
            GridView.Columns(CallerVerifier.GetString2(-1144859006)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1144857543)) + CallerVerifier.GetString2(-1144108132) + TranslationModule.Translate(CallerVerifier.GetString2(-1144857278))
            GridView.Columns(CallerVerifier.GetString2(-1144858188)).Width = 200
            GridView.Columns(CallerVerifier.GetString2(-1144858188)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1144857043))
            GridView.Columns(CallerVerifier.GetString2(-1144856720)).Width = 70
            GridView.Columns(CallerVerifier.GetString2(-1144856720)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1144856762))
            GridView.Columns(CallerVerifier.GetString2(-1144016271)).Width = 100
            GridView.Columns(CallerVerifier.GetString2(-1144016271)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1144872831))
            GridView.Columns(CallerVerifier.GetString2(-1144904570)).Width = 120
            GridView.Columns(CallerVerifier.GetString2(-1144904570)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1144872948))
            GridView.Columns(CallerVerifier.GetString2(-1144872533)).Width = 120
            GridView.Columns(CallerVerifier.GetString2(-1144872533)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1144872513))
            GridView.Columns(CallerVerifier.GetString2(-1144218976)).Width = 90
            GridView.Columns(CallerVerifier.GetString2(-1144218976)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1144872218))
            GridView.Columns(CallerVerifier.GetString2(-1144872347)).Width = 70
            GridView.Columns(CallerVerifier.GetString2(-1144872347)).ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1144872374))
            ' Without the report flag these four columns are only hidden. Their values still count
            ' in GridView_ValidateRow and GridView_CellValueChanged.
            If Not _FlagReportOggettoEndis Then
                GridView.Columns(CallerVerifier.GetString2(-1144904570)).Visible = False
                GridView.Columns(CallerVerifier.GetString2(-1144872533)).Visible = False
                GridView.Columns(CallerVerifier.GetString2(-1144218976)).Visible = False
                GridView.Columns(CallerVerifier.GetString2(-1144872347)).Visible = False
            End If
            GridView.Columns("Codice_Causale").Width = 170
            GridView.Columns(CallerVerifier.GetString2(-1144872089)).Width = 80
            GridView.Columns(CallerVerifier.GetString2(-1144872089)).ToolTip = CallerVerifier.GetString2(-1144872076)
            GridView.Columns(CallerVerifier.GetString2(-1144871761)).Width = 80
            GridView.Columns(CallerVerifier.GetString2(-1144871761)).ToolTip = CallerVerifier.GetString2(-1144871753)
            GridView.Columns(CallerVerifier.GetString2(-1144027907)).Width = 160
            GridView.Columns(CallerVerifier.GetString2(-1144027907)).ToolTip = CallerVerifier.GetString2(-1144871850)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144886098) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Steps must stay in this order: schema, layout values, data load, column layout, toggle sync,
    ''' lookups, column tweaks, focus. Each step reads what the one before it set up. The Finally
    ''' block translates the form even on the early Return paths.
    ''' </summary>
    Private Sub StrutturaOggetti_Show(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' On refusal the splash is closed first so the message box is not hidden behind it.
            If Not MainMenuHelper.IsFeatureAllowed(69, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(69) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo,
                                    TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Marks the close so FormClosing does not prompt. A close from inside Load still
                ' runs the Finally translation.
                _canceledNoSave = True
                Me.Close()
                Return
            End If

            ' Passes 1024 and 650 along with the form to RestoreFormBounds.
            FormLauncher.RestoreFormBounds(Me, 1024, 650)

            _columnLists = DataAccess2.GetTableSchema(_DB)
            ' A schema without fields leaves nothing to lay out, so the form closes before any
            ' grid call.
            If _columnLists.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)),
                                    TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Return
            End If

            ' Fourteen calls each register a value for one column in _columnLists.
            ' ApplyColumnLayout then applies that list after the data is bound.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144019105), CallerVerifier.GetString2(-1144871543), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144859006), CallerVerifier.GetString2(-1144871562), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144858188), CallerVerifier.GetString2(-1144871635), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144858664), CallerVerifier.GetString2(-1144871658), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144856720), CallerVerifier.GetString2(-1144871217), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144016271), CallerVerifier.GetString2(-1144871248), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144904570), CallerVerifier.GetString2(-1144909672), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144872533), CallerVerifier.GetString2(-1144871299), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144218976), CallerVerifier.GetString2(-1144218997), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144872347), CallerVerifier.GetString2(-1144871400), _columnLists)
            GridHelper.SetColumnLayoutValue("Codice_Causale", CallerVerifier.GetString2(-1144870945), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144872089), CallerVerifier.GetString2(-1144871032), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144871761), CallerVerifier.GetString2(-1144871045), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144027907), CallerVerifier.GetString2(-1144871086), _columnLists)

            _Table = CallerVerifier.GetString2(-1144871115)
            _Filter = String.Empty
            _OrderBy = "Id"
            ' With _Filter empty, only the table and the "Id" ordering reach JoinNonEmpty.
            _SelectQuery = DataAccess.JoinNonEmpty(_Table, _Filter, _OrderBy)

            AggiornaGridView1()

            ' Runs after AggiornaGridView1 because the grid columns exist only once the data
            ' source is set.
            GridHelper.ApplyColumnLayout(GridView, _columnLists, _ColumnList)

            ' Sized after ApplyColumnLayout has been given _ColumnList, with one blank string per
            ' entry. _ValueMembers is later handed to the save helper.
            _ValueMembers = DataAccess.CreateBlankStrings(_ColumnList.Count)
            _DisplayMembers = DataAccess.CreateBlankStrings(_ColumnList.Count)

            GridView.OptionsView.ColumnAutoWidth = True

            ' The constructor set only the Visibility of the toggle items. These calls make the
            ' find panel and auto-filter row match the items' current Checked state.
            chkBarraTrova_CheckedChanged(Nothing, Nothing)
            chkFiltersNumero_Tabella_CheckedChanged(Nothing, Nothing)

            LoadLookUpEditors()
            ConfigureColumns(GridView)

            ' Forces the grid to build its rows now so FocusRowByValue can find the default row.
            Grid.ForceInitialize()

            ' Focusing is skipped when _defaultValue equals the string from
            ' GetString2(-1144004860). Otherwise the row whose _Id column matches is focused.
            If _defaultValue <> CallerVerifier.GetString2(-1144004860) Then
                GridHelper.FocusRowByValue(GridView, _defaultValue, _Id)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) + ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try
    End Sub
    '-----UPDATE -------------------------------------------------------------------------------------------------------

    Private Sub AggiornaGridView1()
        Try
            ' A wait form covers the load. The Finally block closes it even when the query throws,
            ' and that error is swallowed, leaving the previous data source in place.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            _listColumns.Clear()
            ' Replacing the data source throws away every unsaved edit in the grid. Save paths
            ' call this only after SaveModifiedGridRows returns True.
            Grid.DataSource = DataAccess2.FillDataTable(_SelectQuery, CallerVerifier.GetString2(-1144099859))

        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub AggiornaToolStripMenuItem_Click(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        AggiornaGridView1()
    End Sub

    ''' <summary>
    ''' Asks first, with No as the default button, so Enter alone never deletes. Yes hands the
    ''' selection, _listColumns and the key name to the delete helper, and any error is swallowed.
    ''' </summary>
    Private Sub EliminaTUSelezionati(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            Dim answer As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)),
                                          TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel,
                                             MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If answer = System.Windows.Forms.DialogResult.Yes Then

                GridHelper.CollectAndDeleteSelectedRows(GridView, _listColumns, _Id)
            Else
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The Save and Export items both open only a print preview of the grid and write nothing.
    ''' </summary>
    Private Sub ShowGridPrintPreview(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick, ExportItem.ItemClick
        GridView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Also called from Load with Nothing arguments to apply the starting state. AlwaysVisible
    ''' keeps the panel open until the toggle is cleared.
    ''' </summary>
    Private Sub chkBarraTrova_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles ShowFindPanelItem.CheckedChanged
        If ShowFindPanelItem.Checked Then
            GridView.OptionsFind.AllowFindPanel = True
            GridView.OptionsFind.AlwaysVisible = True
            GridView.ShowFindPanel()
        Else
            GridView.OptionsFind.AllowFindPanel = False
            GridView.OptionsFind.AlwaysVisible = False
            GridView.HideFindPanel()
        End If
    End Sub

    Private Sub chkFiltersNumero_Tabella_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles ShowAutoFilterItem.CheckedChanged
        Me.GridView.OptionsView.ShowAutoFilterRow = ShowAutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' Commits the editor and then the current row. When UpdateCurrentRow returns False because
    ''' validation failed, nothing is saved and the invalid row stays focused. F6, RefreshMenuItem
    ''' and the recalculation all use this path.
    ''' </summary>
    Private Sub PopupPrintPreview_Click(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        Me.GridView.CloseEditor()
        If Me.GridView.UpdateCurrentRow() Then
            SaveChanges(True)
        End If
    End Sub

    ''' <summary>
    ''' Reloads only when asked and only when the save helper reports success. A failed save keeps
    ''' the grid's edits so they can be corrected, and exceptions are swallowed.
    ''' </summary>
    Private Sub SaveChanges(AggiornaList As Boolean)

        Try

            If GridHelper.SaveModifiedGridRows(Me, GridView, _DB, _Table, _Id, _columnLists, _ColumnList, _ValueMembers, _listColumns,
                       Nothing, Nothing, False) Then
                If AggiornaList Then
                    AggiornaGridView1()
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Compares the column's control Name, not its FieldName. Both branches undo the conflicting
    ''' value at once, so the row already satisfies the matching check in GridView_ValidateRow.
    ''' </summary>
    Private Sub GridView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridView.CellValueChanged

        Try

            If e.Column.Name = CallerVerifier.GetString2(-1144870877) Then

                ' When the GetString2(-1144872347) flag is True, the GetString2(-1144858664)
                ' column is reset to 0, the pair that ValidateRow rejects.
                If GridView.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144872347)) = True Then
                    GridView.SetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144858664), 0)
                    GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144870859)), 5000)
                End If

            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144870446) Then
                ' A filled GetString2(-1144218976) column forces the GetString2(-1144856720) flag
                ' back to False.
                If Not AppHelper.IsNullOrEmptyValue(GridView.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144218976))) Then
                    GridView.SetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144856720), False)
                    GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144870470)), 5000)
                End If

            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        ' NoAction suppresses the grid's own error dialog. The row stays invalid, keeps its column
        ' error and keeps focus, and UpdateCurrentRow returns False to the save paths.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Three columns must be non-empty. Two exclusions are then checked in order, and only the
    ''' first that fails sets its column error. For example, a row with a GetString2(-1144218976)
    ''' value and the GetString2(-1144856720) flag True is rejected even if the second pair also
    ''' conflicts.
    ''' </summary>
    Private Sub GridView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144019105), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144859006), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144858664), e, True)
            ' Only DBNull counts as empty here, while GridView_CellValueChanged uses
            ' AppHelper.IsNullOrEmptyValue for the same column.
            If view.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144218976)) IsNot DBNull.Value And view.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144856720)) = True Then
                e.Valid = False
                view.SetColumnError(view.Columns(CallerVerifier.GetString2(-1144856720)), TranslationModule.Translate(CallerVerifier.GetString2(-1144870585)))
            ElseIf view.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144872347)) = True And view.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144858664)) <> 0 Then
                e.Valid = False
                view.SetColumnError(view.Columns(CallerVerifier.GetString2(-1144858664)), TranslationModule.Translate(CallerVerifier.GetString2(-1144870348)))
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Same confirmation and delete call as EliminaTUSelezionati, but reached by the Delete key on
    ''' the grid control.
    ''' </summary>
    Private Sub Grid_KeyDown(sender As Object, e As KeyEventArgs) Handles Grid.KeyDown
        If e.KeyCode = Keys.Delete Then

            Dim answer As Integer = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)),
                                          TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel,
                                             MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If answer = System.Windows.Forms.DialogResult.Yes Then

                GridHelper.CollectAndDeleteSelectedRows(GridView, _listColumns, _Id)
            Else
                Exit Sub
            End If
        End If

    End Sub

    Private Sub RefreshMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshMenuItem.Click
        PopupPrintPreview_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' This menu item runs the delete confirmation, whatever its name.
    ''' </summary>
    Private Sub ShowFindMenuItem_Click(sender As Object, e As EventArgs) Handles ShowFindMenuItem.Click
        EliminaTUSelezionati(Nothing, Nothing)
    End Sub

    Private Sub AddMenuItem_Click(sender As Object, e As EventArgs) Handles AddMenuItem.Click
        GridView.AddNewRow()
    End Sub

    Private Sub SelezionatiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ValidateMenuItem.Click
        GridView.SelectAll()
    End Sub

    Private Sub DeselezionaTUDaFiltratiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        GridView.ClearSelection()
    End Sub

    Private Sub AggiungiRigaToolStripMenuItem_Click(sender As Object, e As ItemClickEventArgs) Handles CopyItem.ItemClick
        GridView.AddNewRow()
    End Sub

    ''' <summary>
    ''' During InitNewRow the focused handle is the new row. Both flags start False and the
    ''' GetString2(-1144016271) column starts at 0, so a fresh row passes both exclusion checks in
    ''' GridView_ValidateRow.
    ''' </summary>
    Private Sub GridView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles GridView.InitNewRow
        Try

            GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144856720)), False)
            GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144016271)), 0)
            GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144872347)), False)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView_ShownEditor(sender As Object, e As EventArgs) Handles GridView.ShownEditor
        Try
            ' Applies only when the column Tag holds an Integer. Its absolute value becomes the
            ' editor's length limit, so a Tag of -30 or 30 both allow 30 characters. Columns
            ' without an Integer Tag keep their limit.
            If TypeOf (GridView.FocusedColumn.Tag) Is Integer AndAlso TypeOf (GridView.ActiveEditor) Is DevExpress.XtraEditors.TextEdit Then
                Dim MyTexEdit As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = DirectCast(DirectCast(GridView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit)
                MyTexEdit.MaxLength = Math.Abs(GridView.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) + ex.Message.ToString, 10000)
        End Try
    End Sub

#Region "Reporting"
    Private Sub OpenDetailMenuItem_Click(sender As Object, e As EventArgs) Handles OpenDetailMenuItem.Click
        Try

            ' GetDataRow gives Nothing when no data row is focused. The indexing then throws, and
            ' the empty Catch shows nothing.
            Dim rowData = GridView.GetDataRow(GridView.FocusedRowHandle)

            ' A row without an Id, such as a new unsaved row, cannot open a detail form.
            If AppHelper.IsNullOrEmptyValue(rowData("Id")) Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144901254), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            ' An owned form found under this name is activated instead of opening a second one.
            ' The new form is owned so it closes with this one.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144870071)) Then

                Dim f As New SettingsForm12(CInt(rowData("Id")))
                Me.AddOwnedForm(f)
                f.Show()

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub OpenDetailItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OpenDetailItem.ItemClick
        OpenDetailMenuItem_Click(Nothing, Nothing)
    End Sub
#End Region
    ''' <summary>
    ''' Rewrites every row's AdditionalFields JSON, keeping its other properties, and then saves and
    ''' reloads through PopupPrintPreview_Click. With three rows, DataRowCount is 3, so handles 0, 1
    ''' and 2 are visited. An empty grid skips the loop but still saves.
    ''' </summary>
    Private Sub RecalcItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RecalcItem.ItemClick

        Try
            Dim ObjectsJson As String
            Dim rowsCount As Integer = GridView.DataRowCount - 1
            For i = 0 To rowsCount

                ObjectsJson = AppHelper.ToStringOrEmpty(GridView.GetRowCellValue(i, "AdditionalFields"))

                ' Json.NET yields Nothing for empty text, so a row without JSON starts from a new
                ' PosSettings2.
                Dim row As PaymentGateway2.PosSettings2 = JsonConvert.DeserializeObject(Of PaymentGateway2.PosSettings2)(ObjectsJson)

                If row Is Nothing Then
                    row = New PaymentGateway2.PosSettings2()
                End If

                ' Looks up the row's Codice_Causale key in ri5's bound source and reads that
                ' source row's TP value. If no source row matches, dataRow is Nothing, the
                ' indexing throws and the loop stops with an alert. Rows already rewritten keep
                ' their new JSON in the grid, unsaved.
                Dim dataRow As DataRowView = DirectCast(ri5.GetDataSourceRowByKeyValue(GridView.GetRowCellValue(i, "Codice_Causale")), DataRowView)

                Dim code As Object = dataRow("TP")

                row.paymentMeansTypeCode = BuildTypeCode(code)

                ' Serialized with PaymentGateway2.JsonSettings, so the stored text follows those
                ' settings rather than Json.NET defaults.
                ObjectsJson = JsonConvert.SerializeObject(row, PaymentGateway2.JsonSettings)

                GridView.SetRowCellValue(i, "AdditionalFields", ObjectsJson)

            Next
            PopupPrintPreview_Click(Nothing, Nothing)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460569) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Maps a TP value to the code stored as paymentMeansTypeCode. Codes 1, 6 and 8 return the same
    ''' string. Any value outside 1 to 8, or a failure inside the function, gives String.Empty. For
    ''' example, 7 returns GetString2(-1144033580), and 9 returns String.Empty.
    ''' </summary>
    Private Function BuildTypeCode(code As Integer) As String
        Try
            Select Case code
                Case 1
                    Return CallerVerifier.GetString2(-1144033566)
                Case 2
                    Return CallerVerifier.GetString2(-1144870085)
                Case 3
                    Return CallerVerifier.GetString2(-1144033944)
                Case 4
                    Return CallerVerifier.GetString2(-1144033945)
                Case 5
                    Return CallerVerifier.GetString2(-1144870094)
                Case 6
                    Return CallerVerifier.GetString2(-1144033566)
                Case 7
                    Return CallerVerifier.GetString2(-1144033580)
                Case 8
                    Return CallerVerifier.GetString2(-1144033566)
                Case Else
                    'Default Value
                    Return String.Empty
            End Select
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    Private Sub RecalcMenuItem_Click(sender As Object, e As EventArgs) Handles RecalcMenuItem.Click
        RecalcItem_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Builds command text from a format string, a prefix chosen by DataAccess.IsDirty and the
    ''' focused row's Id. It stores the text in the shared DataAccess.ControlTypeName, runs it
    ''' without results through the executor matching IsDirty, then reloads the grid. Any failure
    ''' shows the exception message.
    ''' </summary>
    Private Sub CloseMenuItem_Click(sender As Object, e As EventArgs) Handles CloseMenuItem.Click
        Try
            Dim prefix As String
            If DataAccess.IsDirty Then
                prefix = CallerVerifier.GetString2(-1144870135)
            Else
                prefix = CallerVerifier.GetString2(-1144869641)
            End If
            DataAccess.ControlTypeName = String.Format(CallerVerifier.GetString2(-1144869675), prefix, GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("Id")))
            If DataAccess.IsDirty Then
                DataAccess.ExecuteNonQueryTransactionAt(DataAccess.ControlTypeName, DataAccess.ConnectionString, 0, 30)
            Else
                DataAccess2.ExecuteNonQueryWithProgress(DataAccess.ControlTypeName, String.Empty, 0, 30)
            End If
            AggiornaToolStripMenuItem_Click(Nothing, Nothing)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The wait form covers the open and is closed in the Finally block. An owned form found under
    ''' the GetString2(-1144221636) name is activated instead of creating another RecordGridForm8.
    ''' </summary>
    Private Sub HelpMenuItem_Click(sender As Object, e As EventArgs) Handles HelpMenuItem.Click
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144221636)) Then
                Dim f As New RecordGridForm8("Id", String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(f)
                f.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
End Class
