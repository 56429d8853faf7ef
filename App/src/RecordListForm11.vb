' Shows the rows of the Kayitlar table in an editable grid where the user can add, edit, remove
' and save rows, and afterwards refreshes lookup controls the caller passed in. Load checks the
' feature permission, reads the table schema, builds the query and fills the grid through
' getirOtoGrid. Edits stay in the grid and removed keys gather in deleteSourceRows until
' saveUpdata hands both to GridHelper.SaveModifiedGridRows. Each save path first closes the editor
' and calls UpdateCurrentRow, so ValidateRow can stop the save. Closing asks about unsaved work,
' and FormClosed refreshes the caller's lookup controls only after a save has succeeded.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Public NotInheritable Class RecordListForm11

    Private _lookUpEdit As DevExpress.XtraEditors.LookUpEdit

    ''' <summary>
    ''' Used in the grid query, the save call and the lookup query run on close.
    ''' </summary>
    Private TableName As String = "Kayitlar"

    ''' <summary>
    ''' Filled from DataAccess2.GetTableSchema in Load; if its Fields is Nothing the form closes
    ''' before the grid is filled.
    ''' </summary>
    Private myoculustable As ProcessingState.ColumnLists = New ProcessingState.ColumnLists

    Private myoculuskolonlar As List(Of String) = New List(Of String)

    Private myFormName As String

    Private getirEnDisSelect As String

    Private mySearchColumn As String

    Private MyUserGrid As String

    Private myAramaMetni As String

    Private selectSorgusu As String

    Private getirmeSorgusu As String

    Private kosulMetni As String

    Private siralamaKolonu As String

    ''' <summary>
    ''' Resized in Load to one blank entry per name in myoculuskolonlar and later passed to
    ''' SaveModifiedGridRows.
    ''' </summary>
    Private oldList As List(Of String) = New List(Of String)

    Private newList As List(Of String) = New List(Of String)

    ''' <summary>
    ''' Keys of removed rows wait here until a save; the list is cleared whenever getirOtoGrid loads
    ''' a new table, because those keys belonged to the rows it replaces.
    ''' </summary>
    Private deleteSourceRows As List(Of String) = New List(Of String)

    Private myStaticColumns As List(Of String) = New List(Of String)

    Private SelectedIDList As List(Of String) = New List(Of String)

    Private _repositoryItemLookUpEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

    ''' <summary>
    ''' Row count right after the first load; FormClosed compares against it to tell whether rows
    ''' were added.
    ''' </summary>
    Private myFirstRecordCount As Integer = 0

    ''' <summary>
    ''' Set only when SaveModifiedGridRows reports success, and never reset, so FormClosed refreshes
    ''' the lookups if any save in this session succeeded.
    ''' </summary>
    Private updateTableComplete As Boolean = False

    ''' <summary>
    ''' Set when the permission check in Load fails, so the Close it triggers skips the
    ''' unsaved-changes prompt.
    ''' </summary>
    Private HatalandimYinede_KapatamadimAma_Calistirdim As Boolean = False

    ''' <summary>
    ''' AliasFieldName names the key column used to focus a row, collect removed rows and read a
    ''' value for the lookup on close. The two Boolean flags control whether the find-panel and
    ''' auto-filter bar items are visible, not whether they are checked.
    ''' </summary>
    Public Sub New(Optional AliasFieldName As String = "Id", Optional FormText As String = "", Optional SearchColumn As String = "", Optional _aramaMetni As String = "-1", Optional Select_New_Columns As Boolean = True, Optional Checked_BarCheckItem_AutoFilter As Boolean = True, Optional OpenGrid As Boolean = True, Optional lookUpEdit As DevExpress.XtraEditors.LookUpEdit = Nothing, Optional repositoryItemLookUpEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)

        InitializeComponent()

        getirEnDisSelect = AliasFieldName

        If FormText.Length > 0 Then Me.Text = FormText

        _lookUpEdit = lookUpEdit

        _repositoryItemLookUpEdit = repositoryItemLookUpEdit

        myAramaMetni = _aramaMetni

        mySearchColumn = SearchColumn

        If Select_New_Columns = True Then
            FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = BarItemVisibility.Never
        End If

        If Checked_BarCheckItem_AutoFilter = True Then
            AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = BarItemVisibility.Never
        End If

    End Sub

    Private Sub RecordListForm11_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

        FormLauncher.SaveFormBounds(Me)

        ' Runs only after at least one successful save.
        If Not updateTableComplete = False Then

            If Not _lookUpEdit Is Nothing Then

                GridHelper.RefreshLookUpValue(_lookUpEdit)

                ' The first value is filled in only when the lookup fails validation and the grid
                ' holds more rows than at first load, for example 12 rows now against 10 loaded.
                If Not GridHelper.ValidateLookUpEdit(_lookUpEdit, String.Empty, False, False) And GridView.DataRowCount > myFirstRecordCount Then

                    _lookUpEdit.EditValue = DataAccess2.ExecuteScalarInt("SELECT Top(1) Convert(VARCHAR(4000)," & getirEnDisSelect & ") AS ilkdeger FROM " & TableName)

                End If

            End If

            If Not _repositoryItemLookUpEdit Is Nothing Then GridHelper.InitLookUpRepository(_repositoryItemLookUpEdit)

        End If

    End Sub

    Private Sub RecordListForm11_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        Try

            If HatalandimYinede_KapatamadimAma_Calistirdim = True Then

                Exit Sub

            End If

            ' Both edited grid rows and the keys in deleteSourceRows count as pending work.
            If GridHelper.HasPendingChangesOrDeletions(GridView, deleteSourceRows) = True Then

                ' No is the default button. No closes without saving, Cancel keeps the form open,
                ' and Yes tries to save.
                Dim Response As Integer = XtraMessageBox.Show(TranslationModule.Translate("Kayıt değişimi tespit edildi. Kaydetmek ister misiniz ?"), TranslationModule.Translate("Bilgi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                If Response = System.Windows.Forms.DialogResult.Yes Then

                    ' CloseEditor commits the open cell and UpdateCurrentRow runs ValidateRow. If
                    ' validation fails, nothing is saved and the form stays open.
                    GridView.CloseEditor()

                    If GridView.UpdateCurrentRow() Then

                        ' False skips reloading the grid because the form is about to close.
                        saveUpdata(False)

                        ' If the save left anything pending, the close is cancelled so the work is
                        ' not lost.
                        If GridHelper.HasPendingChangesOrDeletions(GridView, deleteSourceRows) Then e.Cancel = True

                    Else

                        e.Cancel = True

                    End If

                ElseIf Response = System.Windows.Forms.DialogResult.Cancel Then

                    e.Cancel = True

                End If

            End If

        Catch

        End Try

    End Sub

    Private Sub setSumColumn()

        Try

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Hides Id and sets the widths of F2 and F4. Because all three lines share one Try, a missing
    ''' Id column also skips both width settings.
    ''' </summary>
    Private Sub setSumColumn(ByVal currentView As DevExpress.XtraGrid.Views.Grid.GridView)

        Try

            GridView.Columns.Item("Id").Visible = False
            GridView.Columns.Item("F2").Width = 240
            GridView.Columns.Item("F4").Width = 90

        Catch

        End Try

    End Sub

    Private Sub RecordListForm11_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            ' If the feature is not allowed, the splash form is closed, a message is shown, and
            ' the flag is set before Close, so FormClosing does not prompt.
            If Not MainMenuHelper.IsFeatureAllowed(237, "RecordListForm11") Then

                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

                XtraMessageBox.Show(TranslationModule.Translate("Form: ") & 237 & " kullanımı için lisansınız bulunmamaktadır." & AppHelper.AppInfo, TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Error)

                HatalandimYinede_KapatamadimAma_Calistirdim = True

                MyBase.Close()

            End If

            ' Pairs with SaveFormBounds in FormClosed, so the form reopens at the bounds it was
            ' closed with.
            FormLauncher.RestoreFormBounds(Me, 660, 820)

            myoculustable = DataAccess2.GetTableSchema(TableName)

            If myoculustable.Fields Is Nothing Then

                XtraMessageBox.Show(TranslationModule.Translate("Tablo yapısı okunamadı."), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Error)

                MyBase.Close()

                Exit Sub

            End If

            GridHelper.SetColumnLayoutValue("F2", "Ad", myoculustable)

            GridHelper.SetColumnLayoutValue("F4", "Kod", myoculustable)

            selectSorgusu = "SELECT * FROM " & TableName

            kosulMetni = String.Empty

            siralamaKolonu = "Id"

            ' kosulMetni is empty here, so only the select text and the ordering column Id are
            ' non-empty parts.
            getirmeSorgusu = DataAccess.JoinNonEmpty(selectSorgusu, kosulMetni, siralamaKolonu)

            getirOtoGrid()

            ' Taken after the first fill and before any user edits.
            myFirstRecordCount = GridView.DataRowCount

            GridHelper.ApplyColumnLayout(GridView, myoculustable, myoculuskolonlar)

            ' Sized from myoculuskolonlar as it stands after ApplyColumnLayout has received it.
            oldList = DataAccess.CreateBlankStrings(myoculuskolonlar.Count)

            newList = DataAccess.CreateBlankStrings(myoculuskolonlar.Count)

            GridView.OptionsView.ColumnAutoWidth = True

            ' Calling the two handlers directly applies the bar items' current checked states to
            ' the grid before the user clicks anything.
            BarCheckItemFind_CheckedChanged(Nothing, Nothing)

            BarCheckItemAutoFilter_CheckedChanged(Nothing, Nothing)

            setSumColumn()

            setSumColumn(GridView)

            GridControl.ForceInitialize()

            ' The default "-1" means the caller asked for no row; any other text focuses the row
            ' whose getirEnDisSelect value matches it.
            If myAramaMetni <> "-1" Then GridHelper.FocusRowByValue(GridView, myAramaMetni, getirEnDisSelect)

        Catch ex As Exception

            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally

            ' Runs even after an error, so the form's captions are translated in every case.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)

        End Try

    End Sub

    Private Sub getirOtoGrid()

        Try

            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' A failed fill shows its alert and gives Nothing; the grid then keeps its rows and
            ' their pending deletions.
            Dim table As DataTable = DataAccess2.FillDataTable(getirmeSorgusu, "Liste")
            ' Exit Sub still runs the Finally block, so the splash form is closed on this path
            ' too.
            If table Is Nothing Then Exit Sub
            GridControl.DataSource = table

            deleteSourceRows.Clear()

        Catch

        Finally

            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

        End Try

    End Sub

    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick

        getirOtoGrid()

    End Sub

    Private Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick

        Try

            ' Only an explicit Yes continues; No is the default button.
            If XtraMessageBox.Show(TranslationModule.Translate("Bu işlemi yapmak üzeresiniz. Emin misiniz?"), TranslationModule.Translate("Önemli Bilgi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub

            ' deleteSourceRows is passed along and later read by HasPendingChangesOrDeletions and
            ' SaveModifiedGridRows, so the removal reaches the table only on save.
            GridHelper.CollectAndDeleteSelectedRows(GridView, deleteSourceRows, getirEnDisSelect)

        Catch

        End Try

    End Sub

    Private Sub BarButtonItemPrint_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick

        GridView.ShowPrintPreview()

    End Sub

    Private Sub BarCheckItemFind_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged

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

    Private Sub BarCheckItemAutoFilter_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged

        GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked

    End Sub

    Private Sub SaveItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SaveItem.ItemClick

        GridView.CloseEditor()

        ' A row that fails ValidateRow makes UpdateCurrentRow return False, so nothing is saved.
        If GridView.UpdateCurrentRow() Then saveUpdata(True)

    End Sub

    Private Sub saveUpdata(ByVal showGrid As Boolean)

        Try

            ' Disabling Save blocks a second save while this one runs; Finally enables it again
            ' even on an exception.
            Me.SaveItem.Enabled = False

            ' oldList, deleteSourceRows and the schema in myoculustable all go to the helper,
            ' which does the actual writes.
            If GridHelper.SaveModifiedGridRows(Me, GridView, TableName, selectSorgusu, getirEnDisSelect, myoculustable, myoculuskolonlar, oldList, deleteSourceRows, Nothing, Nothing, False) Then

                updateTableComplete = True

                ' The Save button reloads the grid after success; the closing path passes False
                ' and skips the reload.
                If showGrid = True Then getirOtoGrid()

            End If

        Catch ex As Exception

            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally

            Me.SaveItem.Enabled = True

        End Try

    End Sub

    Private Sub GridView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridView.CellValueChanged

    End Sub

    Private Sub GridView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException

        ' Stops the grid from showing its own error dialog when ValidateRow rejects a row; the row
        ' stays focused and unsaved.
        e.ExceptionMode = ExceptionMode.NoAction

    End Sub

    Private Sub GridView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GridView.ValidateRow

        Try

            Dim currentView As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

            ' Both checks receive e, so either one can mark the row invalid; UpdateCurrentRow then
            ' returns False and every save path stops.
            GridHelper.ValidateColumnNotEmpty(currentView, "F2", e, True)

            GridHelper.ValidateColumnNotEmpty(currentView, "F4", e, True)

        Catch

        End Try

    End Sub

    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown

        If e.KeyCode = Keys.Delete Then

            ' Same confirmation and collection as the Delete bar button, triggered by the Delete
            ' key inside the grid.
            If XtraMessageBox.Show(TranslationModule.Translate("Bu işlemi yapmak üzeresiniz. Emin misiniz?"), TranslationModule.Translate("Önemli Bilgi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub

            GridHelper.CollectAndDeleteSelectedRows(GridView, deleteSourceRows, getirEnDisSelect)

        End If

    End Sub

    Private Sub ToolStripMenuItemSave_Click(sender As Object, e As EventArgs) Handles ContextSaveItem.Click

        SaveItem_ItemClick(Nothing, Nothing)

    End Sub

    Private Sub ToolStripMenuItemDelete_Click(sender As Object, e As EventArgs) Handles ContextSaveAltItem.Click

        DeleteItem_ItemClick(Nothing, Nothing)

    End Sub

    Private Sub ToolStripMenuItemNew_Row_Click(sender As Object, e As EventArgs) Handles ContextAddRowItem.Click

        GridView.AddNewRow()

    End Sub

    Private Sub ToolStripMenuItemSelect_All_Click(sender As Object, e As EventArgs) Handles ContextSelectAllItem.Click

        GridView.SelectAll()

    End Sub

    Private Sub ToolStripMenuItemDeSelect_All_Click(sender As Object, e As EventArgs) Handles ContextClearSelectionItem.Click

        GridView.ClearSelection()

    End Sub

    Private Sub BarActionAdd_ItemClick(sender As Object, e As ItemClickEventArgs) Handles AddRowItem.ItemClick

        GridView.AddNewRow()

    End Sub

    Private Sub GridView_ShownEditor(sender As Object, e As EventArgs) Handles GridView.ShownEditor

        Try

            ' Applies only when the column's Tag holds an Integer and the active editor is a text
            ' editor. For example, Tag -50 gives MaxLength 50 because the absolute value is used.
            If TypeOf GridView.FocusedColumn.Tag Is Integer AndAlso TypeOf GridView.ActiveEditor Is TextEdit Then

                CType(GridView.ActiveEditor, TextEdit).Properties.MaxLength = Math.Abs(GridView.FocusedColumn.Tag)

            End If

        Catch ex As Exception

            GridHelper.ShowTimedAlert("Hata: " & ex.Message.ToString, 10000)

        End Try

    End Sub

    Private Sub GridView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles GridView.InitNewRow

    End Sub

    ''' <summary>
    ''' The three keys are checked separately: F5 adds a row, F6 saves and F7 removes rows.
    ''' </summary>
    Private Sub RecordListForm11_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F5 Then

            BarActionAdd_ItemClick(Nothing, Nothing)

        End If

        If e.KeyCode = Keys.F6 Then

            SaveItem_ItemClick(Nothing, Nothing)

        End If

        If e.KeyCode = Keys.F7 Then

            DeleteItem_ItemClick(Nothing, Nothing)

        End If

    End Sub

End Class
