' Edits the rows of the TransactionLogDetails table in a DevExpress grid, loading them from a
' query built on load and writing changes back through GridHelper. Load runs in a fixed order:
' feature check, table schema, query and data fill, column layout, panel toggles, then the "Thu
' chi" lookup editor. Rows removed by the user are collected in vColumnDeleted and sent, together
' with modified rows, to SaveModifiedGridRows on save. Closing asks whether to save pending
' changes unless vImportChanged is set, and then refreshes the caller's lookup editor.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class DataGridForm14
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Lookup editor of the calling form, if any; it is refreshed on close so it picks up rows
    ''' edited here.
    ''' </summary>
    Private vParentWhere As LookUpEdit

    '- Var
    Private vTableName As String = "TransactionLogDetails"

    '!--FormLayout-------
    Private vFormLayout As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by ApplyColumnLayout; its count sizes the caption and width lists.
    ''' </summary>
    Private vColumnsRead As New List(Of String)
    Private vLayoutName As String

    '-- Field
    Private vFmID As String
    Private vFindPanelName As String
    ''' <summary>
    ''' Key value of the row to focus after loading; the string "null" turns focusing off.
    ''' </summary>
    Private vFmParentID As String

    Private vSourceTable As String
    ''' <summary>
    ''' Query text from JoinNonEmpty over table, filter and ordering; it is reused by every reload.
    ''' </summary>
    Private vSqlSelect As String
    Private vSqlWhere As String
    Private vSqlOrderBy As String

    Private vColumnsCaption As New List(Of String)
    Private vColumnWidth As New List(Of String)
    ''' <summary>
    ''' Rows deleted in the grid but not yet saved; it is cleared on every reload, so refreshing
    ''' before saving drops pending deletions.
    ''' </summary>
    Private vColumnDeleted As New List(Of String)
    Private vColumnsPanel As New List(Of String)
    Private vColumnsExtra As New List(Of String)

    Private RepositoryItemCbokhoList As New RepositoryItemLookUpEdit
    Private RepositoryItemcbotkhacList As New RepositoryItemLookUpEdit
    Private RepositoryItemCbokhdList As New RepositoryItemLookUpEdit

    ''' <summary>
    ''' When True, the closing handler skips the save prompt; Load sets it when the feature check
    ''' fails.
    ''' </summary>
    Private vImportChanged As Boolean = False

    ''' <summary>
    ''' Lookup editor placed on the "Thu chi" column by GridView_Import.
    ''' </summary>
    Private _ThuChiPanel As New RepositoryItemLookUpEdit


#Region "FormDetails Events"

    ''' <summary>
    ''' pColumnName names the key column used to focus, delete and save rows; an empty pFormName
    ''' keeps the designer title.
    ''' </summary>
    Public Sub New(Optional pColumnName As String = "Id",
                   Optional pFormName As String = "",
                   Optional pRowID As String = "-1",
                   Optional pShowAutoFilterRow As Boolean = True,
                   Optional pShowFindPanel As Boolean = True,
                   Optional pShowDetailsPanel As Boolean = True,
                   Optional pvParentWhere As LookUpEdit = Nothing)

        ' This call is required by the designer.
        InitializeComponent()


        ' Add any initialization after the InitializeComponent() call.
        vFmID = pColumnName
        If pFormName.Length > 0 Then
            Me.Text = pFormName
        End If

        vParentWhere = pvParentWhere
        vFmParentID = pRowID

        '-- Các chức năng Hiển thị cho các column--
        If pShowAutoFilterRow = True Then AutoFilterCheckItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else AutoFilterCheckItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        If pShowFindPanel = True Then FindPanelCheckItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else FindPanelCheckItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '--End

    End Sub
    ''' <summary>
    ''' Refreshing the parent lookup after closing lets the calling form see added or renamed
    ''' entries.
    ''' </summary>
    Private Sub FormDetails_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If vParentWhere IsNot Nothing Then GridHelper.RefreshLookUpValue(vParentWhere)
    End Sub

    Private Sub FormDetail_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Set when Load aborts, so the form closes without touching an unloaded grid.
            If vImportChanged Then
                Exit Sub
            End If
            '--Post Data for detail--
            If GridHelper.HasPendingChangesOrDeletions(MainView, vColumnDeleted) Then
                ' Yes saves without reloading and closes only if nothing is left pending, No
                ' closes and discards, Cancel keeps the form open.
                Dim result As Integer = XtraMessageBox.Show(TranslationModule.Translate("Bạn có muốn cập nhật dữ liệu hiện hành không? Chọn 'Yes' để lưu dữ liệu, chọn 'No' nếu không giữ dữ liệu. Chọn 'Cancel' để thoát khỏi chức năng Lưu này và xem lại dữ liệu trước khi Lưu."), TranslationModule.Translate("Post Data"), Windows.Forms.MessageBoxButtons.YesNoCancel, Windows.Forms.MessageBoxIcon.Question, Windows.Forms.MessageBoxDefaultButton.Button2)
                If result = Windows.Forms.DialogResult.Yes Then
                    MainView.CloseEditor()
                    ' UpdateCurrentRow is False when row validation rejects the focused row; the
                    ' close is cancelled so the user can correct it.
                    If MainView.UpdateCurrentRow Then
                        PostData(False)
                        If GridHelper.HasPendingChangesOrDeletions(MainView, vColumnDeleted) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf result = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
            '--End-----------------------

        Catch
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Runs after the layout has been applied, because it indexes columns by caption; a missing
    ''' column throws and is only reported in a timed alert. The sender argument is not used.
    ''' </summary>
    Private Sub GridView_Import(ByVal sender As GridView)
        Try
            '-------Columns---
            MainView.Columns("Id").Visible = False ' Column ID thì false
            MainView.Columns("STT").Width = 50
            MainView.Columns("Ngày chứng từ").Width = 200
            MainView.Columns("Thu chi").Width = 140
            ' The Tag string is the source key handed to BindRepositoryLookUpFromFile.
            _ThuChiPanel.Tag = "Combo and Columns = " + TranslationModule.Translate("Thu chi") + ""
            GridHelper.BindRepositoryLookUpFromFile(_ThuChiPanel, CStr(_ThuChiPanel.Tag), "Id", "Thu chi", String.Empty, False, 14)
            ' The editor is registered with the grid before it is assigned to the column.
            DataGrid.RepositoryItems.Add(_ThuChiPanel)
            MainView.Columns("Thu chi").ColumnEdit = _ThuChiPanel
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Exit Sub
        End Try
    End Sub
#End Region

#Region "FormDetails EventForm"
    ''' <summary>
    ''' Order matters: data must be loaded before the layout is applied, and the layout before
    ''' GridView_Import touches named columns.
    ''' </summary>
    Private Sub FormDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            '-1. Set licene--------------------
            If Not MainMenuHelper.IsFeatureAllowed(71, "Trial") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Chức năng ") + CStr(71) + " chưa đăng ký, xin vui lòng liên hệ hỗ trợ nhà phát hành. " + AppHelper.AppInfo, TranslationModule.Translate("Thông Báo"), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                vImportChanged = True ' Giong y sua tren Cancel
                Me.Close()
            End If
            '--End---------------------------
            '.Set SIZE
            FormLauncher.RestoreFormBounds(Me, 450, 600)
            '1. Build FormLayout
            vFormLayout = DataAccess2.GetTableSchema(vTableName)
            ' A schema without fields means the table is unavailable, so the form closes before
            ' any query runs.
            If vFormLayout.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Đơn vị - chưa đăng ký sử dụng phần mềm, xin vui lòng liên hệ hỗ trợ nhà phát hành."), TranslationModule.Translate("Thông Báo"), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            GridHelper.SetColumnLayoutValue("STT", "", vFormLayout)
            GridHelper.SetColumnLayoutValue("Ngày chứng từ", "", vFormLayout)
            GridHelper.SetColumnLayoutValue("Thu chi", "", vFormLayout)

            vSourceTable = "TransactionLogDetails"
            vSqlWhere = String.Empty
            vSqlOrderBy = "Id"
            ' vSqlWhere is empty, so only the table name and the ordering by Id go into the query.
            vSqlSelect = DataAccess.JoinNonEmpty(vSourceTable, vSqlWhere, vSqlOrderBy)

            RefreshGridControl()

            GridHelper.ApplyColumnLayout(MainView, vFormLayout, vColumnsRead)
            ' One blank entry per read column, for example three read columns give three empty
            ' captions and three empty widths.
            vColumnsCaption = DataAccess.CreateBlankStrings(vColumnsRead.Count)
            vColumnWidth = DataAccess.CreateBlankStrings(vColumnsRead.Count)

            MainView.OptionsView.ColumnAutoWidth = True
            ' Calling the handlers directly applies the current checked state; both ignore sender
            ' and e.
            FindPanelCheckItem_CheckedChanged(Nothing, Nothing)
            AutoFilterCheckItem_CheckedChanged(Nothing, Nothing)

            GridView_Import(MainView)
            DataGrid.ForceInitialize()

            ' The default pRowID of "-1" is not "null", so a focus attempt is still made with it.
            If vFmParentID <> "null" Then
                GridHelper.FocusRowByValue(MainView, vFmParentID, vFmID)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Exit Sub
        Finally
            ' Translation runs even when loading failed or the form is closing.
            TranslationModule.TranslateForm(Me, Manager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the wait form, drops pending deletions and replaces the data source; on error the grid
    ''' keeps its previous source and the wait form is still closed.
    ''' </summary>
    Private Sub RefreshGridControl()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            vColumnDeleted.Clear()
            DataGrid.DataSource = DataAccess2.FillDataTable(vSqlSelect, "")
        Catch
            Exit Sub
        Finally
            SplashScreenManager.CloseForm(False)

        End Try

    End Sub

    Private Sub RefreshButton_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshButton.ItemClick
        RefreshGridControl()
    End Sub
#End Region

#Region "Barmanager below"

    ''' <summary>
    ''' Answering No or Cancel aborts; Yes removes the selected rows from the view, and they reach
    ''' the database only on the next save.
    ''' </summary>
    Private Sub DeleteButton_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteButton.ItemClick
        ' Delete selected rows
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("Bạn có chắc chắn muốn xóa toàn bộ dữ liệu ?"), TranslationModule.Translate("Clear Data"), Windows.Forms.MessageBoxButtons.YesNoCancel, Windows.Forms.MessageBoxIcon.Question, Windows.Forms.MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then
                Exit Sub

            Else
                GridHelper.CollectAndDeleteSelectedRows(MainView, vColumnDeleted, vFmID)
            End If
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Print and print preview both open the preview, from which printing is done.
    ''' </summary>
    Private Sub PrintPreviewButton_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewButton.ItemClick, PrintButton.ItemClick
        MainView.ShowPrintPreview()
    End Sub
    ''' <summary>
    ''' When unchecked the find panel is also disallowed, so the user cannot reopen it with its
    ''' shortcut.
    ''' </summary>
    Private Sub FindPanelCheckItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelCheckItem.CheckedChanged
        If FindPanelCheckItem.Checked Then
            MainView.OptionsFind.AllowFindPanel = True
            MainView.OptionsFind.AlwaysVisible = True
            MainView.ShowFindPanel()
        Else
            MainView.OptionsFind.AllowFindPanel = False
            MainView.OptionsFind.AlwaysVisible = False
            MainView.HideFindPanel()
        End If
    End Sub
    Private Sub AutoFilterCheckItem_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterCheckItem.CheckedChanged
        MainView.OptionsView.ShowAutoFilterRow = AutoFilterCheckItem.Checked
    End Sub
#End Region

#Region "Other Events"
    ''' <summary>
    ''' CloseEditor commits the open cell; UpdateCurrentRow then validates the row, and a rejected
    ''' row stops the save.
    ''' </summary>
    Private Sub SaveButton_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveButton.ItemClick
        ' Close Focused Editor
        MainView.CloseEditor()
        ' Update CurrentRow Data
        If MainView.UpdateCurrentRow Then
            PostData(True)
        End If
    End Sub
    ''' <summary>
    ''' vRefresh is True for explicit saves and False when saving on close, where reloading would be
    ''' wasted.
    ''' </summary>
    Private Sub PostData(ByVal vRefresh As Boolean)
        Try
            ' Disabling the button blocks a second save while this one runs; Finally re-enables it
            ' even when the save throws.
            SaveButton.Enabled = False

            If GridHelper.SaveModifiedGridRows(Me, MainView, vTableName, vSourceTable, vFmID, vFormLayout, vColumnsRead, vColumnsCaption, vColumnDeleted, Nothing, Nothing, False) Then
                ' Only Refresh ALL Rows  on Fresh Posted
                If vRefresh Then
                    RefreshGridControl()
                End If
            End If
        Catch

        Finally
            SaveButton.Enabled = True
        End Try
    End Sub

    Private Sub MainView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles MainView.InvalidRowException
        ' Suppresses the grid's default message for a rejected row, leaving the reporting to the
        ' validation helper.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub
    ''' <summary>
    ''' "STT", "Ngày chứng từ" and "Thu chi" must all be filled; each check works on the same event
    ''' arguments, so any one can reject the row.
    ''' </summary>
    Private Sub MainView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles MainView.ValidateRow
        '- Validate Data in Detail
        Try
            Dim View As GridView = CType(sender, GridView)

            ' Kiem tra tung Column
            GridHelper.ValidateColumnNotEmpty(View, "STT", e, True)

            GridHelper.ValidateColumnNotEmpty(View, "Ngày chứng từ", e, True)

            GridHelper.ValidateColumnNotEmpty(View, "Thu chi", e, True)
        Catch
            Exit Sub
        End Try
    End Sub
    Private Sub DataGrid_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid.KeyDown
        ' The Delete key runs the same confirmation and removal as the toolbar button.
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate("Bạn có chắc chắn muốn xóa toàn bộ dữ liệu ?"), TranslationModule.Translate("Clear Data"), Windows.Forms.MessageBoxButtons.YesNoCancel, Windows.Forms.MessageBoxIcon.Question, Windows.Forms.MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            Else
                GridHelper.CollectAndDeleteSelectedRows(MainView, vColumnDeleted, vFmID)
            End If
        End If
    End Sub
    Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
        SaveButton_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        DeleteButton_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddRowMenuItem_Click(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        MainView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        MainView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        MainView.ClearSelection()
    End Sub

    Private Sub AddRowButton_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowButton.ItemClick
        MainView.AddNewRow()
    End Sub

    Private Sub MainView_ShownEditor(sender As Object, e As EventArgs) Handles MainView.ShownEditor
        Try
            ' An integer column Tag is taken as the maximum text length; Math.Max keeps it at
            ' least 1, so a Tag of 0 gives 1 and a Tag of 50 gives 50.
            If TypeOf MainView.FocusedColumn.Tag Is Integer AndAlso TypeOf MainView.ActiveEditor Is TextEdit Then
                CType(MainView.ActiveEditor, TextEdit).Properties.MaxLength = Math.Max(MainView.FocusedColumn.Tag, 1)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Lỗi từ nguồn dữ liệu AutoChange." + ex.Message.ToString, 10000)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and F7 deletes, reusing the toolbar handlers with empty arguments.
    ''' </summary>
    Private Sub FormDetail_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then AddRowButton_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveButton_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteButton_ItemClick(Nothing, Nothing)
    End Sub

#End Region

End Class
