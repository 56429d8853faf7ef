' Shows the attribute_group table in an editable DevExpress grid and writes changes back through
' GridHelper. On Load the form registers itself with ServiceRegistry, reads the table schema into
' Model1, builds the select text into ViewName and binds the grid through RefreshData. Save passes
' the grid, the column lists and Izmainitas_Tabulas_Rindas to GridHelper.SaveModifiedGridRows.
' Izmainitas_Tabulas_Rindas is shared by the delete, save and close paths, and RefreshData empties
' it before each reload. A RecordGridForm28 opened through the session toggle is re-queried
' whenever the focused row changes, and the paste command adds rows to its grid that are built
' from the focused group.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class AttributeGroupForm
    ' RecordGridForm28, the child window, reads this form's grid view as GridView.
    Friend ReadOnly Property GridView As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return MainGridView
        End Get
    End Property

    ''' <summary>
    ''' Table name used in three places: the schema read on Load, the SELECT text, and the save
    ''' call.
    ''' </summary>
    Private strConnect As String = "attribute_group"
    ''' <summary>
    ''' Column metadata from DataAccess2.GetTableSchema. When its Fields list is Nothing, Load stops
    ''' and closes the form.
    ''' </summary>
    Private Model1 As ProcessingState.ColumnLists = Nothing

    Private ViewName As String
    Private SQL_CommandText As String
    Private TableOrViewName As String

    ''' <summary>
    ''' These three parts are joined into ViewName on Load. Aprises_Bilances_Konti is also passed to
    ''' the save routine on its own.
    ''' </summary>
    Private Aprises_Bilances_Konti As String
    Private bnk_konti As String
    Private artiklu_klasifikators As String

    ''' <summary>
    ''' Filled by GridHelper.ApplyColumnLayout. The next two lists are created from its Count, so
    ''' they must be rebuilt whenever it changes length.
    ''' </summary>
    Private Pievienotas_Kolonnas As List(Of String) = New List(Of String)
    Private Datu_Tips_Pievienotas_Kolonnas As List(Of String) = New List(Of String)
    Private ReadOnly_Kolonnas As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Holds rows that CollectAndDeleteSelectedRows queued. It is checked on close, passed to save,
    ''' and cleared by RefreshData.
    ''' </summary>
    Private Izmainitas_Tabulas_Rindas As List(Of String) = New List(Of String)

    ''' <summary>
    ''' Optional lookup editors that the opener hands in through New. FormClosed passes each one
    ''' that is not Nothing to a GridHelper routine.
    ''' </summary>
    Private bnk_kontu_rediģēšana As DevExpress.XtraEditors.LookUpEdit
    Private Bnk_Konti_RepositoryItemLookUpEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

    Private Sub AttributeGroupForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Removes this form from the registry so later GetAttributeGroupForm lookups do not return
        ' a closed form.
        ServiceRegistry.SetAttributeGroupForm(Nothing)
        FormLauncher.SaveFormBounds(Me)
        If bnk_kontu_rediģēšana IsNot Nothing Then
            GridHelper.RefreshLookUpValue(bnk_kontu_rediģēšana)
        End If

        If Bnk_Konti_RepositoryItemLookUpEdit IsNot Nothing Then
            GridHelper.InitLookUpRepository(Bnk_Konti_RepositoryItemLookUpEdit)
        End If
    End Sub

    Private Sub AttributeGroupForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Asks only when GridHelper reports edited rows or queued deletions. No lets the form
            ' close without saving, and Cancel keeps it open. Save(False) skips the reload because
            ' the form is closing.
            If GridHelper.HasPendingChangesOrDeletions(MainGridView, Izmainitas_Tabulas_Rindas) Then
                Dim answer As Integer = XtraMessageBox.Show(TranslationModule.Translate("Vai saglabāt veiktās izmaiņas?"),
                                                            TranslationModule.Translate("Nesaglabātas izmaiņas"),
                                                            MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                ' CloseEditor pushes the open cell value into the row. If UpdateCurrentRow fails
                ' validation it returns False, nothing is saved, and the form stays open.
                If answer = System.Windows.Forms.DialogResult.Yes Then
                    MainGridView.CloseEditor()
                    If MainGridView.UpdateCurrentRow() Then
                        Save(False)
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

    ''' <summary>
    ''' Defaults: "attribute_group_id" is the key column, an empty inText keeps the designer
    ''' caption, and "-1" means no row is focused on Load. The three Booleans control whether the
    ''' find, auto-filter and add bar items are shown. These settings come after InitializeComponent
    ''' because the bar items are created there.
    ''' </summary>
    Public Sub New(Optional ByVal inSQL_CommandText As String = "attribute_group_id",
                   Optional ByVal inText As String = "",
                   Optional ByVal in_TableOrViewName As String = "-1",
                   Optional ByVal show_bciViewFind As Boolean = True,
                   Optional ByVal show_Emulation As Boolean = True,
                   Optional ByVal show_AddNew As Boolean = True,
                   Optional ByVal dabūtKomponenteEspečusDienas_LookUpEdit As DevExpress.XtraEditors.LookUpEdit = Nothing,
                   Optional ByVal RepositoryItemLookUpEditEspeču_Dienas As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()
        SQL_CommandText = inSQL_CommandText
        If inText.Length > 0 Then
            Me.Text = inText
        End If
        bnk_kontu_rediģēšana = dabūtKomponenteEspečusDienas_LookUpEdit
        Bnk_Konti_RepositoryItemLookUpEdit = RepositoryItemLookUpEditEspeču_Dienas
        TableOrViewName = in_TableOrViewName
        If show_bciViewFind Then
            FindPanelItem.Visibility = Global.DevExpress.XtraBars.BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = Global.DevExpress.XtraBars.BarItemVisibility.Never
        End If
        If show_Emulation Then
            AutoFilterItem.Visibility = Global.DevExpress.XtraBars.BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = Global.DevExpress.XtraBars.BarItemVisibility.Never
        End If
        If show_AddNew Then
            AddItem.Visibility = Global.DevExpress.XtraBars.BarItemVisibility.Always
        Else
            AddItem.Visibility = Global.DevExpress.XtraBars.BarItemVisibility.Never
        End If

    End Sub

    Private Sub SetPopUpControlSearchMode()
        Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Hides the key column and sets fixed widths. A missing column throws, and the catch then
    ''' skips the remaining settings.
    ''' </summary>
    Private Sub Set_MainView_GridView_ColumnCaptions(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            MainGridView.Columns("attribute_group_id").Visible = False
            MainGridView.Columns("attribute_name").Width = 200
            MainGridView.Columns("visibility").Width = 80
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The order matters here. The schema is read before captions are set on Model1. The grid is
    ''' bound by RefreshData before ApplyColumnLayout runs. The blank lists are sized only after
    ''' Pievienotas_Kolonnas has been filled. The Finally block translates the form even when
    ''' loading fails or exits early.
    ''' </summary>
    Private Sub AttributeGroupForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ServiceRegistry.SetAttributeGroupForm(Me)
            FormLauncher.RestoreFormBounds(Me, 525, 530)

            Model1 = DataAccess2.GetTableSchema(strConnect)

            ' Without a schema nothing can be laid out, so the form shows an error and closes. The
            ' Finally block still runs after Exit Sub.
            If Model1.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Skatīt un labot pielietotājus"), TranslationModule.Translate("Nav ielasīti dati"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            GridHelper.SetColumnLayoutValue("attribute_group_id", "ID", Model1)
            GridHelper.SetColumnLayoutValue("attribute_name", "Nosaukums", Model1)
            GridHelper.SetColumnLayoutValue("visibility", "Redzamība", Model1)

            Aprises_Bilances_Konti = "SELECT * FROM " & strConnect
            bnk_konti = String.Empty
            artiklu_klasifikators = "attribute_group_id"

            ' bnk_konti is empty here, so only the SELECT text and the key column name give
            ' JoinNonEmpty any content.
            ViewName = DataAccess.JoinNonEmpty(Aprises_Bilances_Konti, bnk_konti, artiklu_klasifikators)
            RefreshData()

            GridHelper.ApplyColumnLayout(MainGridView, Model1, Pievienotas_Kolonnas)
            Datu_Tips_Pievienotas_Kolonnas = DataAccess.CreateBlankStrings(Pievienotas_Kolonnas.Count)
            ReadOnly_Kolonnas = DataAccess.CreateBlankStrings(Pievienotas_Kolonnas.Count)

            MainGridView.OptionsView.ColumnAutoWidth = True
            ' Calls the two CheckedChanged handlers directly so the view matches the items'
            ' current checked state at startup. The handlers read only the bar items, never sender
            ' or e.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            SetPopUpControlSearchMode()
            Set_MainView_GridView_ColumnCaptions(MainGridView)
            MainGrid.ForceInitialize()

            ' Any value other than "-1" is treated as a key to find in the SQL_CommandText column.
            ' For example, in_TableOrViewName "7" asks GridHelper to focus the row whose
            ' attribute_group_id matches 7.
            If TableOrViewName <> "-1" Then
                GridHelper.FocusRowByValue(MainGridView, TableOrViewName, SQL_CommandText)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the whole table. Clearing Izmainitas_Tabulas_Rindas first drops any deletions queued
    ''' against the old rows. The wait form is closed in Finally, so it also disappears when the
    ''' fill throws.
    ''' </summary>
    Private Sub RefreshData()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Izmainitas_Tabulas_Rindas.Clear()

            MainGrid.DataSource = DataAccess2.FillDataTable(ViewName, "Data")
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        RefreshData()
    End Sub

    Private Sub DeleteItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            Dim Dialog_Result As DialogResult = XtraMessageBox.Show(TranslationModule.Translate("Vai tiešām vēlaties izdzēst rindu(as) no datubāzes?"),
                                                TranslationModule.Translate("Vai tiešām vēlaties notīrīt datubāzes rindu(as)?"),
                                                MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If Dialog_Result <> System.Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
            ' Reached only on Yes; No and Cancel both leave the grid unchanged. GridHelper gets
            ' the pending list and the key column name to record what it removes.
            GridHelper.CollectAndDeleteSelectedRows(MainGridView, Izmainitas_Tabulas_Rindas, SQL_CommandText)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PrintItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintItem.ItemClick, PrintPreviewItem.ItemClick
        MainGridView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Serves both the toggle and the startup call from Load. AlwaysVisible keeps the panel open
    ''' after a search is cleared.
    ''' </summary>
    Private Sub FindPanelItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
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

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        MainGridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' CloseEditor commits the open cell first. If UpdateCurrentRow fails ValidateRow, it returns
    ''' False and nothing is saved.
    ''' </summary>
    Private Sub SaveItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        MainGridView.CloseEditor()
        If MainGridView.UpdateCurrentRow() Then
            Save(True)
        End If
    End Sub

    ''' <summary>
    ''' SaveItem is disabled for the duration of the save, and Finally re-enables it even after an
    ''' error. The reload and the child's repository reconfiguration happen only when refresh is
    ''' True and SaveModifiedGridRows returns True.
    ''' </summary>
    Private Sub Save(ByVal refresh As Boolean)
        Try
            SaveItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, MainGridView, strConnect, Aprises_Bilances_Konti, SQL_CommandText, Model1, Pievienotas_Kolonnas, Datu_Tips_Pievienotas_Kolonnas, Izmainitas_Tabulas_Rindas, Nothing, Nothing, False) Then
                If refresh Then
                    RefreshData()
                    ServiceRegistry.GetRecordGridForm28().ConfigureQuantityRepository()
                End If
            End If
        Catch ex As Exception
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Suppresses the grid's default error dialog. The row still counts as invalid, so
    ''' UpdateCurrentRow returns False and the save and close paths stop.
    ''' </summary>
    Private Sub MainGridView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles MainGridView.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Both columns are required. The event args are passed along so GridHelper can mark the row as
    ''' invalid.
    ''' </summary>
    Private Sub MainGridView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles MainGridView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            GridHelper.ValidateColumnNotEmpty(view, "attribute_name", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "visibility", e, True)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The Delete key goes through the same confirmation and GridHelper call as the toolbar delete.
    ''' </summary>
    Private Sub MainGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MainGrid.KeyDown
        If (e.KeyCode = Keys.Delete) Then
            Dim Dialog_Result As DialogResult = XtraMessageBox.Show(TranslationModule.Translate("Vai tiešām vēlaties izdzēst rindu(as) no datubāzes?"),
                                               TranslationModule.Translate("Vai tiešām vēlaties notīrīt datubāzes rindu(as)?"),
                                               MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If Dialog_Result <> System.Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
            GridHelper.CollectAndDeleteSelectedRows(MainGridView, Izmainitas_Tabulas_Rindas, SQL_CommandText)
        End If
    End Sub

    Private Sub SaveMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddRowMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddRowMenuItem.Click
        MainGridView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllMenuItem.Click
        MainGridView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        MainGridView.ClearSelection()
    End Sub

    Private Sub AddItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddItem.ItemClick
        MainGridView.AddNewRow()
    End Sub

    ''' <summary>
    ''' New rows start with visibility 0, so the required-field check on that column passes without
    ''' the user entering a value.
    ''' </summary>
    Private Sub MainGridView_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles MainGridView.InitNewRow
        Try
            MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns("visibility"), 0)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Requires the focused group to have an ID. The child grid's open edit is committed, a list of
    ''' strings is read from "attribute_group_list", and one child row is added per string. Each row
    ''' gets the focused group's ID, that string in debit_GUID, and the group's visibility. For
    ''' example, three strings give three new child rows that all share one attribute_group_id.
    ''' BeginUpdate and EndUpdate hold repainting until the loop ends.
    ''' </summary>
    Private Sub makeCopyToNewCredit_GUID()
        Try
            If MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns("attribute_group_id")) Is DBNull.Value Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate("Aizpildiet banku kontu!"), 10000)
                Exit Sub
            End If
            ' The child form is reached through ServiceRegistry rather than through a field on
            ' this form.
            Dim tmp_MainView_GridView As DevExpress.XtraGrid.Views.Grid.GridView = ServiceRegistry.GetRecordGridForm28().RecordGridView
            tmp_MainView_GridView.CloseEditor()
            tmp_MainView_GridView.UpdateCurrentRow()

            Dim ind As Int32
            Dim guidList As New List(Of String)
            guidList = DataAccess.ReadStringList("attribute_group_list")

            tmp_MainView_GridView.BeginUpdate()
            For ind = 0 To guidList.Count - 1
                tmp_MainView_GridView.AddNewRow()
                tmp_MainView_GridView.SetRowCellValue(tmp_MainView_GridView.FocusedRowHandle, tmp_MainView_GridView.Columns("attribute_group_id"), MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns("attribute_group_id")))
                tmp_MainView_GridView.SetRowCellValue(tmp_MainView_GridView.FocusedRowHandle, tmp_MainView_GridView.Columns("debit_GUID"), guidList(ind))
                tmp_MainView_GridView.SetRowCellValue(tmp_MainView_GridView.FocusedRowHandle, tmp_MainView_GridView.Columns("visibility"), MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns("visibility")))
                tmp_MainView_GridView.UpdateCurrentRow()
            Next ind
            tmp_MainView_GridView.EndUpdate()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts: F5 adds a row, F6 saves and F7 deletes, each through the toolbar
    ''' handler.
    ''' </summary>
    Private Sub AttributeGroupForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            AddItem_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F6 Then
            SaveItem_ItemClick(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F7 Then
            DeleteItem_ItemClick(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Each focus change re-queries the child form so its records follow the focused group.
    ''' </summary>
    Private Sub MainGridView_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles MainGridView.FocusedRowChanged
        Try
            ServiceRegistry.GetRecordGridForm28().RefreshRecordQuery()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' When a column's Tag holds an Int32, it caps the editor's text length. Math.Abs makes a
    ''' negative Tag give the same limit, so -40 and 40 both allow 40 characters.
    ''' </summary>
    Private Sub MainGridView_ShownEditor(sender As Object, e As EventArgs) Handles MainGridView.ShownEditor
        Try
            If TypeOf MainGridView.FocusedColumn.Tag Is Int32 Then
                If TypeOf MainGridView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                    Dim edit As DevExpress.XtraEditors.TextEdit
                    edit = CType(MainGridView.ActiveEditor, DevExpress.XtraEditors.TextEdit)
                    edit.Properties.MaxLength = Math.Abs(MainGridView.FocusedColumn.Tag)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Kļūda kolonnas garumā shown editor " + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' When checked, an already owned RecordGridForm28 is activated; otherwise a new one is created
    ''' and added as an owned form. Owned forms close together with their owner. When unchecked, the
    ''' child is closed through the registry.
    ''' </summary>
    Public Sub ToggleSession(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SessionItem.CheckedChanged
        Try
            If SessionItem.Checked Then
                If Not FormLauncher.ActivateOwnedForm(Me, "RecordGridForm28") Then
                    Dim form As New RecordGridForm28("Bērni", String.Empty, "-1", True, True, True, Nothing)
                    Me.AddOwnedForm(form)
                    form.Show()
                End If
            Else
                ServiceRegistry.GetRecordGridForm28().Close()
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The paste menu item does not read the clipboard; it runs the copy into the child grid.
    ''' </summary>
    Private Sub PasteMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteMenuItem.Click
        makeCopyToNewCredit_GUID()
    End Sub
End Class
