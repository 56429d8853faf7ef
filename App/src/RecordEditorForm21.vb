' Shows the rows of one table in an editable grid, taking the table's schema from the file named
' by File. Load must run first: it reads the schema into User, builds Sorgu if it is empty, fills
' the grid through InVeriAl, and then sets up columns, toolbar states and the category lookup.
' Deleted row keys build up in RemovedRows until the next save or reload. Closing the form offers
' to save pending edits and deletions, and then refreshes the caller's LookUpEdit, if one was
' passed in.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class RecordEditorForm21

    ''' <summary>
    ''' Set from the constructor's FirstColumnEdit parameter and refreshed in FormClosed; stays
    ''' Nothing when the opener passed no editor.
    ''' </summary>
    Private CallerLookUpEdit As LookUpEdit
    Private File As String
    ''' <summary>
    ''' Schema returned by DataAccess2.GetTableSchema in Load and shared with the layout and save
    ''' calls; the form closes at once if its Fields is Nothing.
    ''' </summary>
    Private User As ProcessingState.ColumnLists = Nothing
    Dim columnsFieldNames As New List(Of String)
    Private GridKeyName As String
    Private GridLayoutName As String = "ayarmain"
    Dim sipTakipAdres As String
    ''' <summary>
    ''' Starts empty so that Load builds it from the schema; after that, every reload and save
    ''' reuses the same text.
    ''' </summary>
    Dim Sorgu As String = ""
    ''' <summary>
    ''' Replaced in Load, like columnsCaptions, by a blank list sized to columnsFieldNames, and
    ''' handed to SaveGridChanges.
    ''' </summary>
    Dim columnsTypes As New List(Of String)
    Dim columnsCaptions As New List(Of String)
    ''' <summary>
    ''' Filled by CollectAndDeleteSelectedRows and read by the pending-change check and by the save,
    ''' so deletions reach the database only when saved; InVeriAl empties it.
    ''' </summary>
    Dim RemovedRows As New List(Of String)
    ''' <summary>
    ''' Repository editor built in set_FirstColumnEdit for the categoryId column; it is separate
    ''' from the constructor parameter of the same name, which goes to CallerLookUpEdit.
    ''' </summary>
    Private FirstColumnEdit As New RepositoryItemLookUpEdit

    ''' <summary>
    ''' sipTakip is the key value of the row to focus after loading, and the value "ilkkapat" skips
    ''' focusing. ilkkapat and satırekle only show or hide the find-panel toggle and the auto-filter
    ''' toggle.
    ''' </summary>
    Public Sub New(ByVal File As String, Optional GridKeyName As String = "Id", Optional FormTitle As String = "", Optional sipTakip As String = "-1", Optional ilkkapat As Boolean = True, Optional satırekle As Boolean = True, Optional uzunsürümlerigöster As Boolean = True, Optional FirstColumnEdit As LookUpEdit = Nothing)
        InitializeComponent()
        Me.File = File
        Me.GridKeyName = GridKeyName
        Me.Text = FormTitle
        Me.CallerLookUpEdit = FirstColumnEdit
        Me.sipTakipAdres = sipTakip
        If ilkkapat Then
            Me.BarCheckItem1.Visibility = BarItemVisibility.Always
        Else
            Me.BarCheckItem1.Visibility = BarItemVisibility.Never
        End If
        If satırekle Then
            Me.BarLargeButtonItem1.Visibility = BarItemVisibility.Always
        Else
            Me.BarLargeButtonItem1.Visibility = BarItemVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Bounds are stored for RestoreFormBounds on the next open, and the caller's lookup is
    ''' refreshed so it lists rows added or renamed here.
    ''' </summary>
    Private Sub kmeform2_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

        FormLauncher.SaveFormBounds(Me)

        If Not CallerLookUpEdit Is Nothing Then
            GridHelper.RefreshLookUpValue(CallerLookUpEdit)
        End If

    End Sub


    ''' <summary>
    ''' On Yes, the open cell editor and the current row are committed first. Closing is cancelled
    ''' if the row fails validation or if changes remain after kayıt(False), so unsaved work is
    ''' kept. No closes the form and discards changes, and it is the default button. If an exception
    ''' occurs, the close goes ahead.
    ''' </summary>
    Private Sub kmeform2_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If GridHelper.HasPendingChangesOrDeletions(Me.GridviewMain, RemovedRows) Then
                Select Case XtraMessageBox.Show(TranslationModule.Translate("Data Not Saved...Do you want to save changes?"), TranslationModule.Translate("Uyarı"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    Case DialogResult.Yes
                        Me.GridviewMain.CloseEditor()
                        If Me.GridviewMain.UpdateCurrentRow() Then
                            kayıt(False)
                            If GridHelper.HasPendingChangesOrDeletions(Me.GridviewMain, RemovedRows) Then e.Cancel = True
                        Else
                            e.Cancel = True
                        End If
                    Case DialogResult.Cancel
                        e.Cancel = True
                End Select
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub set_FirstColumnEdit()
        Try

            ' The Tag keeps the lookup query: id is the stored value, name is shown, and rows are
            ' sorted by name.
            FirstColumnEdit.Tag = "SELECT id, name FROM " & DataAccess.FormatLabelText("category", String.Empty, False) & " ORDER BY name"
            GridHelper.BindRepositoryLookUpFromFile(FirstColumnEdit, CStr(FirstColumnEdit.Tag), "id", "name", String.Empty, False, 14)

            GridcontrolMain.RepositoryItems.Add(FirstColumnEdit)
            ' Throws if there is no categoryId column; the exception is swallowed and the column
            ' keeps its default editor.
            Me.GridviewMain.Columns("categoryId").ColumnEdit = FirstColumnEdit


        Catch ex As Exception

        End Try

    End Sub
    Private Sub set_Column_Btn_Clicked(ByVal view As GridView)
        Try
            GridHelper.ApplyColumnWidths(Me.GridcontrolMain, Me.GridviewMain, Me, GridLayoutName, False, False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The order matters. Column layout needs the columns created by binding the data, the toggles
    ''' read the bar items' initial checked state, and ForceInitialize has to run before
    ''' FocusRowByValue so the row can be found. The Finally block translates the form even after an
    ''' error or an early close.
    ''' </summary>
    Private Sub kmeform2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            FormLauncher.RestoreFormBounds(Me, 550, 500)
            User = DataAccess2.GetTableSchema(File)
            If User.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Column definition file is missing. Setting window cannot be found."), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            GridHelper.SetColumnLayoutValue("OptionName", "upw", User)
            GridHelper.SetColumnLayoutValue("categoryId", "name", User)

            If Sorgu.Length = 0 Then Sorgu = SqlClauseBuilder.BuildArrayValueList(File, User.Fields, True)

            InVeriAl()

            GridHelper.ApplyColumnLayout(Me.GridviewMain, User, columnsFieldNames)
            ' The first column is hidden whatever field it holds.
            Me.GridviewMain.Columns(0).Visible = False
            columnsTypes = DataAccess.CreateBlankStrings(columnsFieldNames.Count)
            columnsCaptions = DataAccess.CreateBlankStrings(columnsFieldNames.Count)
            Me.GridviewMain.OptionsView.ColumnAutoWidth = True

            ' Both handlers are called directly with Nothing, because they only read the bar
            ' items' checked state.
            BarCheckItem1_CheckedChanged(Nothing, Nothing)
            BarLargeButtonItem1_CheckedChanged(Nothing, Nothing)

            set_FirstColumnEdit()

            set_Column_Btn_Clicked(Me.GridviewMain)

            GridcontrolMain.ForceInitialize()

            ' Any value other than "ilkkapat", including the default "-1", is searched for in the
            ' GridKeyName column.
            If Not sipTakipAdres = "ilkkapat" Then
                GridHelper.FocusRowByValue(Me.GridviewMain, sipTakipAdres, GridKeyName)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Me.BarManager1, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Replaces the whole data source, so unsaved grid edits are dropped. RemovedRows is emptied
    ''' because its keys belong to the discarded data. If the query fails, the old data stays bound
    ''' and the wait form still closes.
    ''' </summary>
    Private Sub InVeriAl()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            RemovedRows.Clear()
            Me.GridcontrolMain.DataSource = DataAccess2.FillDataTable(Sorgu, "tblayar")
        Catch ex As Exception

        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    Private Sub BarLargeButtonItem5_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarLargeButtonItem5.ItemClick
        InVeriAl()
    End Sub
    Private Sub BarButtonItem4_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            ' Only Yes continues; No and Cancel both leave the rows untouched.
            If Not XtraMessageBox.Show(TranslationModule.Translate("Delete Checked Records?"), TranslationModule.Translate("Record(s) are going to be deleted"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(Me.GridviewMain, RemovedRows, GridKeyName)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Both print buttons open the same preview of the grid.
    ''' </summary>
    Private Sub BarLargeButtonItem3_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarLargeButtonItem3.ItemClick, BarLargeButtonItem4.ItemClick
        Me.GridviewMain.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Also called from Load with Nothing arguments; the find panel is shown and kept visible only
    ''' while the item is checked.
    ''' </summary>
    Private Sub BarCheckItem1_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItem1.CheckedChanged

        If BarCheckItem1.Checked Then
            Me.GridviewMain.OptionsFind.AllowFindPanel = True
            Me.GridviewMain.OptionsFind.AlwaysVisible = True
            Me.GridviewMain.ShowFindPanel()
        Else
            Me.GridviewMain.OptionsFind.AllowFindPanel = False
            Me.GridviewMain.OptionsFind.AlwaysVisible = False
            Me.GridviewMain.HideFindPanel()
        End If

    End Sub

    Private Sub BarLargeButtonItem1_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarLargeButtonItem1.CheckedChanged
        Me.GridviewMain.OptionsView.ShowAutoFilterRow = Me.BarLargeButtonItem1.Checked
    End Sub

    ''' <summary>
    ''' CloseEditor pushes the value being typed into the row, and UpdateCurrentRow runs
    ''' ValidateRow; the save starts only if the row is valid.
    ''' </summary>
    Private Sub BarLargeButtonItem6_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarLargeButtonItem6.ItemClick

        Me.GridviewMain.CloseEditor()

        If Me.GridviewMain.UpdateCurrentRow() Then

            kayıt(True)

        End If

    End Sub

    ''' <summary>
    ''' The grid is reloaded only when asked and when SaveGridChanges reports success. The closing
    ''' path passes False and then checks for pending changes again itself.
    ''' </summary>
    Private Sub kayıt(ByVal updatecurrentrowval As Boolean)
        Try
            If GridHelper.SaveGridChanges(Me, GridviewMain, File, Sorgu, GridKeyName, User, columnsFieldNames, columnsCaptions, columnsTypes, RemovedRows, Nothing, Nothing, False) Then
                If updatecurrentrowval Then
                    InVeriAl()
                End If
            End If
        Catch EX As Exception

        End Try


    End Sub

    Private Sub GridviewMain_InvalidRowException(ByVal sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridviewMain.InvalidRowException

        ' NoAction suppresses the grid's own error prompt, so the row stays in edit mode with the
        ' column errors set by ValidateRow.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
        'Use this approach to catch all exceptions
    End Sub

    ''' <summary>
    ''' Marks the row invalid when OptionName is empty or categoryId is DBNull or 0. For example, an
    ''' empty OptionName with a DBNull category sets both errors. If the OptionName column is
    ''' missing, the method exits before checking categoryId.
    ''' </summary>
    Private Sub GridviewMain_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridviewMain.ValidateRow
        Try
            Dim View As GridView = CType(sender, GridView)

            Dim CheckColumn As DevExpress.XtraGrid.Columns.GridColumn = View.Columns("OptionName")

            If CheckColumn Is Nothing Then Exit Sub

            Dim OptionNameValue As String = Convert.ToString(View.GetRowCellValue(e.RowHandle, CheckColumn))

            If OptionNameValue.Length = 0 Then

                e.Valid = False

                View.SetColumnError(CheckColumn, TranslationModule.Translate("Bu alan boş bırakılamaz."))

            End If

            CheckColumn = View.Columns("categoryId")

            If CheckColumn Is Nothing Then Exit Sub

            ' Stays 0 when the cell is DBNull, so an unselected category fails the same check as
            ' an explicit 0.
            Dim UserIdValue As Integer = 0 'Girilmeden kayıt yapılmasını engellemek için

            If Not View.GetRowCellValue(e.RowHandle, CheckColumn) Is DBNull.Value Then

                UserIdValue = CInt(View.GetRowCellValue(e.RowHandle, CheckColumn))

            End If

            If UserIdValue = 0 Then

                e.Valid = False

                View.SetColumnError(CheckColumn, TranslationModule.Translate("Bu alan boş bırakılamaz."))

            End If

        Catch Ex As Exception
        End Try

    End Sub

    Private Sub GridcontrolMain_KeyDown(sender As Object, e As KeyEventArgs) Handles GridcontrolMain.KeyDown
        ' The Delete key follows the same confirm-then-collect path as the delete button.
        If e.KeyCode = Keys.Delete Then

            If Not XtraMessageBox.Show(TranslationModule.Translate("Delete Checked Records?"), TranslationModule.Translate("Record(s) are going to be deleted"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then Exit Sub
            GridHelper.CollectAndDeleteSelectedRows(Me.GridviewMain, RemovedRows, GridKeyName)

        End If
    End Sub

    Private Sub DuzenleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DuzenleToolStripMenuItem.Click
        ' The menu items reuse the toolbar handlers and pass Nothing, which those handlers never
        ' read.
        BarLargeButtonItem6_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub SilToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SilToolStripMenuItem.Click
        BarButtonItem4_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub YeniToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles YeniToolStripMenuItem.Click
        Me.GridviewMain.AddNewRow()
    End Sub

    Private Sub SeçToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SeçToolStripMenuItem.Click
        Me.GridviewMain.SelectAll()
    End Sub

    Private Sub YazdırToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles YazdırToolStripMenuItem.Click
        Me.GridviewMain.ClearSelection()
    End Sub

    Private Sub BarButtonItem1_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Me.GridviewMain.AddNewRow()
    End Sub
End Class
