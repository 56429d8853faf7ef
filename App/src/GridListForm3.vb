' Shows one database table as an editable DevExpress grid in which rows can be added, edited,
' deleted and saved, with a lookup editor on one column. Load checks that the feature is allowed,
' reads the table schema into columnLists and builds queryText. It then loads rows through
' ReloadData, lays out the columns, attaches the lookup and focuses the requested row. Deletions
' only remove grid rows and record their keys in cancelledIds, which ReloadData clears and
' SaveChanges and the closing check read. Saving hands the grid, schema and value lists to
' GridHelper.SaveModifiedGridRows, and closing asks first when edits or deletions are pending.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Public NotInheritable Class GridListForm3

#Region "Declarations"
    ' The table, column and message texts these lines name are not in the source, so each holds
    ' its own name.
    Const SolbetorDb As String = "SolbetorDb"
    Const SolbetorDbEnq As String = "SolbetorDbEnq"
    Const SolbetorDbDeq As String = "SolbetorDbDeq"
    Const fAdress As String = "fAdress"
    Const fAdresn As String = "fAdresn"
    Const fName As String = "fName"
    Const fMaloc As String = "fMaloc"
    Const WindowsFormComports As String = "WindowsFormComports"
    Const poponrti As String = "poponrti"
    Const posaptpo As String = "posaptpo"
    Const delrowsyorsct As String = "delrowsyorsct"
    Const tyharcat As String = "tyharcat"
    Const sfTprt As String = "sfTprt"
    Const quitappBox As String = "quitappBox"
    Dim lookUpSource As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' The table whose schema is read in Load and whose rows SaveChanges writes; queryText is built
    ''' from it once.
    ''' </summary>
    Dim tableName As String = SolbetorDb
    ''' <summary>
    ''' Replaced in Load by the schema read for tableName; Fields being Nothing there means the
    ''' schema could not be read.
    ''' </summary>
    Dim columnLists As ProcessingState.ColumnLists = New ProcessingState.ColumnLists
    Dim columnNames As List(Of String) = New List(Of String)
    Dim layoutKey As String
    ''' <summary>
    ''' Taken from the constructor's otableName, default "Id"; it names the column used to focus a
    ''' row, to collect deleted keys and to save.
    ''' </summary>
    Dim keyColumn As String
    Dim fixedColumn As String = "CtCod"
    ''' <summary>
    ''' From the constructor's sfocus, default "-1"; Load skips focusing only when it equals
    ''' "PosKMECRPPL".
    ''' </summary>
    Dim focusValue As String
    Dim selectClause As String
    ''' <summary>
    ''' Built once in Load; ReloadData re-runs this same text, so Refresh never rebuilds the
    ''' statement.
    ''' </summary>
    Dim queryText As String
    Dim whereClause As String
    Dim orderClause As String

    Dim originalValues As List(Of String) = New List(Of String) 'valorile originale
    Dim previousValues As List(Of String) = New List(Of String) 'valorile originale
    ''' <summary>
    ''' Filled by CollectAndDeleteSelectedRows, emptied by ReloadData, and read by the save and by
    ''' the pending-changes check on close.
    ''' </summary>
    Dim cancelledIds As List(Of String) = New List(Of String) 'lista de id-uri anulate

    ''' <summary>
    ''' Both lists go empty into SaveModifiedGridRows, since nothing in this class adds to them.
    ''' </summary>
    Dim mandatoryColumns As List(Of String) = New List(Of String) 'lista valorilor mandatory
    Dim uniqueColumns As List(Of String) = New List(Of String) 'lista valorilor unice
    '------ colecti
    Dim addressLookUp As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit()
    ' '' export
    Dim skipConfirmation As Boolean = False
#End Region

#Region " Constructors "
    ''' <summary>
    ''' abfind and abfilter only decide whether the bar items are shown; Load then applies their
    ''' checked state. otemplate is the lookup refreshed when the form closes.
    ''' </summary>
    Public Sub New(Optional otableName As String = "Id", Optional stext As String = "", Optional sfocus As String = "-1", Optional abfind As Boolean = True, Optional abexcel As Boolean = True, Optional abfilter As Boolean = True, Optional otemplate As DevExpress.XtraEditors.LookUpEdit = Nothing)
        InitializeComponent()

        keyColumn = otableName
        ' An empty stext keeps the caption set by InitializeComponent.
        If stext.Length > 0 Then Text = stext
        lookUpSource = otemplate
        focusValue = sfocus
        If abfind Then
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        If abfilter Then
            AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub
#End Region

#Region "FORMS STANDARD"
    Private Sub GridListForm3_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        FormLauncher.SaveFormBounds(Me)
        ' Refreshes the lookup that opened this form, so it can pick up rows edited here.
        If lookUpSource IsNot Nothing Then
            GridHelper.RefreshLookUpValue(lookUpSource)
        End If
    End Sub
    Private Sub GridListForm3_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If skipConfirmation Then Return ' daca este export nu inchid confirmarea
            Dim answer As DialogResult
            ' Yes saves without reloading and keeps the form open if anything is still pending
            ' afterwards. No closes the form and drops the edits, and Cancel keeps it open.
            If GridHelper.HasPendingChangesOrDeletions(MainGridView, cancelledIds) Then 'Daca sunt anulate semne inchiderea
                answer = XtraMessageBox.Show(TranslationModule.Translate(poponrti), TranslationModule.Translate(posaptpo), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = DialogResult.Yes Then
                    MainGridView.CloseEditor()
                    ' UpdateCurrentRow returns False when the focused row cannot be posted, for
                    ' example when ValidateRow rejects it, so the close is cancelled.
                    If MainGridView.UpdateCurrentRow() Then
                        ' False skips the reload, which would be wasted on a closing form.
                        SaveChanges(False)
                        If GridHelper.HasPendingChangesOrDeletions(MainGridView, cancelledIds) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If

                ElseIf answer = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try


    End Sub
#End Region

#Region "    Repository Items"
    Private Sub SetupRepositoryItems()
        Try
            ' The tag, built from the constants around the formatted label, is the source name the
            ' next call binds the lookup with.
            addressLookUp.Tag = SolbetorDbEnq & DataAccess.FormatLabelText(fAdress, String.Empty, False) & SolbetorDbDeq
            GridHelper.BindRepositoryLookUpFromFile(addressLookUp, CStr(addressLookUp.Tag), "pos", fName, String.Empty, False, 14)
            DataGrid.RepositoryItems.Add(addressLookUp)
            ' Needs the fMaloc column to exist, so Load calls this only after the data and column
            ' layout are in place; any failure is swallowed and the column keeps its default
            ' editor.
            MainGridView.Columns(fMaloc).ColumnEdit = addressLookUp
        Catch
        End Try
    End Sub
#End Region

#Region "Funtions"
    Private Sub ApplyGridLayout(ByVal agen As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            GridHelper.ApplyColumnWidths(DataGrid, MainGridView, Me, fixedColumn, False, False)

        Catch
        End Try
    End Sub
#End Region

#Region " FORMS EVENTS "
    Private Sub GridListForm3_Load(ByVal p_Sender As Object, ByVal p_e As EventArgs) Handles MyBase.Load
        Try
            ' When the feature is not allowed, the splash is closed, the error is shown and
            ' skipConfirmation is set so the close raises no prompt.
            Dim checkFunctionality As Boolean = MainMenuHelper.IsFeatureAllowed(47, "897e5740-8fd4-43ec-bc26-d83377006887")
            If Not (checkFunctionality) Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(tyharcat) & 47 & sfTprt & AppHelper.AppInfo, TranslationModule.Translate(quitappBox), MessageBoxButtons.OK, MessageBoxIcon.Error)
                skipConfirmation = True ' sa inchid fara confirmari
                Me.Close()
            End If
            ' Restores the bounds that FormClosed stores through SaveFormBounds.
            FormLauncher.RestoreFormBounds(Me, 600, 700)

            ' creare obiect query
            columnLists = DataAccess2.GetTableSchema(tableName)
            If columnLists.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(0126820555588892084), TranslationModule.Translate(quitappBox), MessageBoxButtons.OK, MessageBoxIcon.Error) : Me.Close() : Exit Sub
            End If

            ' Layout values go into columnLists before ApplyColumnLayout reads it.
            GridHelper.SetColumnLayoutValue(fMaloc, fAdresn, columnLists)
            GridHelper.SetColumnLayoutValue("pos", "PosBarcode", columnLists)

            whereClause = String.Empty
            orderClause = String.Empty
            ' A select list built from the schema fields is used only when this clause is empty.
            selectClause = WindowsFormComports
            If selectClause.Length = 0 Then
                selectClause = SqlClauseBuilder.BuildArrayValueList(tableName, columnLists.Fields, True)
            End If
            ' With where and order blank, queryText carries only what selectClause supplies.
            queryText = DataAccess.JoinNonEmpty(selectClause, whereClause, orderClause)

            ' Rows load before the layout steps because these steps and the hidden "pos" column
            ' need the grid columns that the data source creates.
            ReloadData() ' Reload

            GridHelper.ApplyColumnLayout(MainGridView, columnLists, columnNames)
            MainGridView.Columns("pos").Visible = False
            SetupRepositoryItems()
            ApplyGridLayout(MainGridView) ' controlul pe date

            ' Sized after ApplyColumnLayout, which receives columnNames, so there is one blank
            ' entry per column name.
            originalValues = DataAccess.CreateBlankStrings(columnNames.Count)
            previousValues = DataAccess.CreateBlankStrings(columnNames.Count)

            MainGridView.OptionsView.ColumnAutoWidth = True
            ' Both handlers are called directly to apply the initial checked state, since no
            ' CheckedChanged event fires at load.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            DataGrid.ForceInitialize()

            If focusValue <> "PosKMECRPPL" Then
                GridHelper.FocusRowByValue(MainGridView, focusValue, keyColumn)
            End If
        Catch ex As Exception
            ' Any load failure shows a timed alert, and Finally still translates the form.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try
    End Sub

    Private Sub ReloadData()
        Try
            ' The wait form covers the query and is closed in Finally even if the fill throws, in
            ' which case DataSource keeps its previous table.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' A reload replaces the grid's table, so recorded deletions and unsaved edits are
            ' discarded with it.
            cancelledIds.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(queryText, "")
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub RefreshItem_ItemClick(ByVal p_Sender As Object, ByVal p_e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        ReloadData()
    End Sub
    Private Sub DeleteItem_ItemClick(ByVal p_Sender As Object, ByVal p_e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        ' anulare
        Try
            ' Button2 (No) is the default, so Enter alone deletes nothing. Rows leave the grid
            ' only, and the database changes on the next save.
            Dim answer As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(delrowsyorsct), TranslationModule.Translate(posaptpo), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If answer <> DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(MainGridView, cancelledIds, keyColumn)
        Catch
        End Try
    End Sub
    Private Sub PrintPreview_ItemClick(ByVal p_Sender As Object, ByVal p_e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintPreviewButton.ItemClick
        MainGridView.ShowPrintPreview()
    End Sub
    ''' <summary>
    ''' AllowFindPanel and AlwaysVisible are set together so the panel stays open while the item is
    ''' checked and cannot be reopened once unchecked.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(ByVal p_Sender As Object, ByVal p_e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            MainGridView.OptionsFind.AllowFindPanel = True
            MainGridView.OptionsFind.AlwaysVisible = True
            MainGridView.ShowFindPanel()
        Else
            MainGridView.OptionsFind.AllowFindPanel = False
            MainGridView.OptionsFind.AlwaysVisible = False
            MainGridView.HideFindPanel()
        End If
    End Sub
    Private Sub AutoFilterItem_CheckedChanged(ByVal p_Sender As Object, ByVal p_e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        MainGridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub
    Private Sub CommitRowItem_ItemClick(ByVal p_Sender As Object, ByVal p_e As DevExpress.XtraBars.ItemClickEventArgs) Handles CommitRowItem.ItemClick
        ' CloseEditor pushes the open editor's value into the cell before UpdateCurrentRow posts
        ' the row; a row that fails validation is not saved.
        MainGridView.CloseEditor()
        If MainGridView.UpdateCurrentRow Then
            SaveChanges(True)
        End If

    End Sub
    ''' <summary>
    ''' Afdr True reloads after a successful save; a failed save leaves the grid's edits in place
    ''' for correction.
    ''' </summary>
    Private Sub SaveChanges(Afdr As Boolean)
        Try
            If GridHelper.SaveModifiedGridRows(Me, MainGridView, tableName, selectClause, keyColumn, columnLists, columnNames, originalValues, cancelledIds, mandatoryColumns, uniqueColumns, False) Then
                If Afdr Then
                    ReloadData()
                End If
            End If
        Catch
        End Try
    End Sub
#End Region

#Region "grid events"
    Private Sub MainGridView_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles MainGridView.InvalidRowException
        ' NoAction suppresses the grid's own error dialog; the row stays invalid, so
        ' UpdateCurrentRow returns False to the callers.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub MainGridView_ValidateRow(ByVal sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles MainGridView.ValidateRow
        Try
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Only the fMaloc and "pos" cells are checked; the helpers decide whether e marks the
            ' row invalid.
            GridHelper.ValidateColumnNotEmpty(View, fMaloc, e, True)
            GridHelper.ValidateNonEmptyString(View, "pos", e)
        Catch
        End Try

    End Sub
    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        ' Mirrors DeleteItem, but without a Try, so a helper error here is not caught.
        If e.KeyCode = Keys.Delete Then ' anulare
            Dim answer As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(delrowsyorsct), TranslationModule.Translate(posaptpo), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If answer <> DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(MainGridView, cancelledIds, keyColumn)
        End If
    End Sub
#End Region

#Region "pop up events"

    Private Sub CommitMenuItem_Click(sender As Object, e As EventArgs) Handles CommitMenuItem.Click
        ' The context menu reuses the bar handlers, passing Nothing because they ignore their
        ' arguments.
        CommitRowItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub
    Private Sub AddRowMenuItem_Click(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        MainGridView.AddNewRow()
    End Sub
    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        MainGridView.SelectAll()
    End Sub
    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        MainGridView.ClearSelection()
    End Sub

    Private Sub MainGridView_ShownEditor(ByVal sender As Object, e As EventArgs) Handles MainGridView.ShownEditor
        Try
            ' An Int32 column tag caps the text editor's length, and its absolute value is used,
            ' so a tag of -20 and a tag of 20 both allow 20 characters; other editor types are
            ' left alone.
            If TypeOf MainGridView.FocusedColumn.Tag Is Int32 Then
                If TypeOf MainGridView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                    Dim act As RepositoryItemTextEdit = CType(MainGridView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties
                    act.MaxLength = Math.Abs(MainGridView.FocusedColumn.Tag)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("OnShiftTabPressed: " & ex.Message.ToString, 10000)
        End Try
    End Sub
#End Region

    Private Sub AddRowItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        MainGridView.AddNewRow()
    End Sub
    Private Sub GridListForm3_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        ' F5 adds, F6 commits and F7 deletes; the checks are separate Ifs, and only one key code
        ' can match.
        If e.KeyCode = Keys.F5 Then AddRowItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then CommitRowItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing)
    End Sub
End Class
