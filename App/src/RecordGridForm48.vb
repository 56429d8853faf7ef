' Shows the rows of one database table in a DevExpress grid, lets the user add, edit, delete and
' save them, and after a save can refresh a caller's lookup editor or repository item. Load checks
' feature access, reads the table schema into ts, builds the select query and fills the grid; the
' column layout then fills PNname, which sizes Preq and MRep. Deletions go into Plock through
' GridHelper and are written with the edits by SaveChanges, which sets SavdRes so FormClosed
' refreshes the caller's controls. FormClosing offers to save while edits or Plock entries are
' pending, unless hide was set by a failed access check.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Public NotInheritable Class RecordGridForm48

#Region "Declares"

  ''' <summary>
  ''' Lookup editor of the caller; after a successful save it is refreshed on close and may be given
  ''' the highest key value.
  ''' </summary>
  Dim PTitle As LookUpEdit

  ''' <summary>
  '''   شناسه تعریف شده در دیتابیس جدول مورد نظر هست و برای دریافت لیست از روی آن استفاده میشود و شناسه رکورد های اضافه شده در پانل است
  ''' </summary>
  Dim Pname As String = CallerVerifier.GetString2(-1144254376)

  ''' <summary>
  '''   نگهداری ساختار جدول پیش فرض نمایش داده شده در داخل کنترل پانل
  ''' </summary>
  Dim ts As New ProcessingState.ColumnLists

  ''' <summary>
  '''   مسئول ذخیره ساختار جدول است برای ذخیره در جداول داخل پنل و بروزرسانی
  ''' </summary>
  Dim PNname As New List(Of String)

  ''' <summary>
  '''   مسئول نگهداری کلید اصلی جدول در پانل کلاینت یا همان ستون Id
  ''' </summary>
  Dim PRK As String

  ''' <summary>
  ''' Key value passed as tos; Load focuses the row whose PRK column holds it, unless it equals the
  ''' marker string compared there.
  ''' </summary>
  Dim Pval As String

  ''' <summary>
  ''' Pname with "BMSD" in front; it is the source of the select query and goes to the save helper
  ''' together with Pname.
  ''' </summary>
  Dim Ptable As String

  ''' <summary>
  '''   مسئول نگهداری کوئری اصلی جدول
  ''' </summary>
  Dim Pselq As String

  ''' <summary>
  ''' Empty filter and "Id" ordering, joined with Ptable by JoinNonEmpty into Pselq.
  ''' </summary>
  Dim Pwher As String

  Dim Porde As String

  ''' <summary>
  ''' One blank string per column in PNname, built after the layout is applied and passed to the
  ''' save helper.
  ''' </summary>
  Dim Preq As New List(Of String)

  Dim MRep As New List(Of String)

  ''' <summary>
  '''   ار این لیست برای ذخیره سازی در جدول موقت و کنترل برای لغو یا ذخیره سازی در جدول اصلی گزارش استفاده میشود
  ''' </summary>
  Dim Plock As New List(Of String)

  ''' <summary>
  ''' Repository item of the caller, initialised again on close after a successful save.
  ''' </summary>
  Dim Prepos As RepositoryItemLookUpEdit

  ''' <summary>
  ''' Row count right after the first fill. On close a new key goes to PTitle only if the grid has
  ''' grown past it, e.g. 5 rows loaded, one added and saved gives 6 &gt; 5.
  ''' </summary>
  Dim Lock As Integer = 0
  ''' <summary>
  ''' Set only when a save succeeds and never reset, so one good save is enough for FormClosed to
  ''' refresh the caller.
  ''' </summary>
  Dim SavdRes As Boolean = False

  ''' <summary>
  ''' Set when access is denied, so FormClosing closes without asking to save.
  ''' </summary>
  Dim hide As Boolean = False

#End Region

  ''' <summary>
  ''' pri names the key column, Txt replaces the caption only when it is not empty, and tos is the
  ''' row to focus on load.
  ''' </summary>
  Public Sub New(Optional ByVal pri As String = "Id", Optional ByVal Txt As String = "",
                  Optional ByVal tos As String = "-1", Optional ByVal arr As Boolean = True,
                 Optional ByVal nfi As Boolean = True, Optional ByVal atm As Boolean = True,
                 Optional ByVal TxtEdit As LookUpEdit = Nothing, Optional ByVal RepItem As RepositoryItemLookUpEdit = Nothing)

    ' This call is required by the designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.
    PRK = pri
    If Txt.Length > 0 Then Me.Text = Txt
    PTitle = TxtEdit
    Prepos = RepItem
    Pval = tos

    ' Only the visibility of the bar items is set here; their checked state drives the find panel
    ' and filter row through the CheckedChanged handlers that Load calls.
    If arr = True Then FindPanelItem.Visibility = BarItemVisibility.Always Else FindPanelItem.Visibility = BarItemVisibility.Never
    If nfi = True Then AutoFilterItem.Visibility = BarItemVisibility.Always Else AutoFilterItem.Visibility = BarItemVisibility.Never
  End Sub

#Region "Events"

  ''' <summary>
  ''' Form bounds are stored on every close; the caller's controls are touched only after a
  ''' successful save.
  ''' </summary>
  Private Sub RecordGridForm48_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed

    FormLauncher.SaveFormBounds(Me)

    If SavdRes = True Then

      If PTitle IsNot Nothing Then
        GridHelper.RefreshLookUpValue(PTitle)
        ' When the lookup's current value no longer validates and rows were added, it takes the
        ' largest PRK value read from Pname.
        If Not GridHelper.ValidateLookUpEdit(PTitle, String.Empty, False, False) And GridView.DataRowCount > Lock Then
          PTitle.EditValue = DataAccess2.ExecuteScalarInt("Select Max(" & PRK & ") From " & Pname)
        End If
      End If

      If Prepos IsNot Nothing Then
        GridHelper.InitLookUpRepository(Prepos)
      End If

    End If
  End Sub

  ''' <summary>
  ''' Yes saves first and closes only if nothing is left pending, Cancel keeps the form open, No
  ''' closes and drops the changes; any exception is swallowed and the form closes.
  ''' </summary>
  Private Sub RecordGridForm48_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
    Try
      If hide Then Exit Sub
      If GridHelper.HasPendingChangesOrDeletions(GridView, Plock) Then
        Dim dgr As DialogResult = XtraMessageBox.Show(TranslationModule.Translate("آیا از ذخیره تغییرات اطمینان دارید ؟"), TranslationModule.Translate("تائید لغو"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If dgr = DialogResult.Yes Then
          ' CloseEditor commits the cell being edited first. Without it, UpdateCurrentRow would
          ' miss the last typed value. If row validation fails, nothing is saved and the form
          ' stays open.
          GridView.CloseEditor()
          If GridView.UpdateCurrentRow() Then
            SaveChanges(False)
            ' The save helper leaves pending changes in place when it fails, so the form stays
            ' open instead of losing them.
            If GridHelper.HasPendingChangesOrDeletions(GridView, Plock) Then e.Cancel = True
          Else
            e.Cancel = True
          End If
        ElseIf dgr = DialogResult.Cancel Then
          e.Cancel = True
        End If
      End If
    Catch
    End Try
  End Sub

  ''' <summary>
  ''' A missing column throws, and the catch skips the remaining steps.
  ''' </summary>
  Private Sub ConfigureColumns(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
    Try
      GridView.Columns("Id").Visible = False
      GridView.Columns(CallerVerifier.GetString2(-1144314427)).Width = 130
      GridView.Columns(CallerVerifier.GetString2(-1144010703)).Width = 300
    Catch
    End Try
  End Sub

#Region "Load form"

  Private Sub RecordGridForm48_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
    Try

      ' Feature 62 must be allowed for this form.
      If Not MainMenuHelper.IsFeatureAllowed(62, CallerVerifier.GetString2(-1144247508)) Then
        DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        XtraMessageBox.Show(TranslationModule.Translate("متاسفانه شما به این فرم دسترسی ندارید") & CStr(62) & ")" & vbCrLf & AppHelper.AppInfo, TranslationModule.Translate("خطای دسترسی"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        hide = True
        Me.Close()
      End If

      ' Restores saved bounds, with 690 by 600 as the default size.
      FormLauncher.RestoreFormBounds(Me, 690, 600)

      ' A schema without fields means the table could not be described, so the form closes before
      ' any query runs.
      ts = DataAccess2.GetTableSchema(Pname)
      If ts.Fields Is Nothing Then
        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate("خطای دسترسی"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Me.Close()
        Exit Sub
      End If

      ' These layout values are written into ts before ApplyColumnLayout reads it below, so this
      ' order matters.
      GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144314427), CallerVerifier.GetString2(-1144674275), ts)
      GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144010703), CallerVerifier.GetString2(-1144288675), ts)

      Ptable = "BMSD" & Pname
      Pwher = String.Empty
      Porde = "Id"
      Pselq = DataAccess.JoinNonEmpty(Ptable, Pwher, Porde)

      FillDataGrid()

      ' Taken after the first fill, so it counts only the rows that already existed.
      Lock = GridView.DataRowCount

      ' گرفتن ساختار لیست قسمت های خاص جدول از روی جدول بالا ts
      GridHelper.ApplyColumnLayout(GridView, ts, PNname)

      ' PNname is filled by ApplyColumnLayout just above; sized any earlier, both lists would be
      ' empty.
      Preq = DataAccess.CreateBlankStrings(PNname.Count)

      MRep = DataAccess.CreateBlankStrings(PNname.Count)

      GridView.OptionsView.ColumnAutoWidth = True

      ' Calling the handlers directly applies the initial checked states of the bar items.
      FindPanelItem_CheckedChanged(Nothing, Nothing)

      AutoFilterItem_CheckedChanged(Nothing, Nothing)

      ConfigureColumns(GridView)
      ' Creates the grid's views and binds the data now, before the row focus below.
      DataGrid.ForceInitialize()
      If Pval <> CallerVerifier.GetString2(-1144004860) Then
        GridHelper.FocusRowByValue(GridView, Pval, PRK)
      End If
    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
    Finally
      ' Translates the form even when loading failed.
      TranslationModule.TranslateForm(Me, BarManager, Nothing)
    End Try
  End Sub

  Private Sub FillDataGrid()
    Try
      ' The splash form is closed in Finally, so an early Exit Sub also closes it.
      DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

      ' Plock is emptied before rebinding, so pending entries from the old data never apply to the
      ' new rows. A failed fill gives Nothing; the grid then keeps its rows and Plock.
      Dim dt As DataTable = DataAccess2.FillDataTable(Pselq, CallerVerifier.GetString2(-1144099859))
      If dt Is Nothing Then Exit Sub
      Plock.Clear()
      DataGrid.DataSource = dt
    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
    Finally
      DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
    End Try


  End Sub

#End Region

#Region "Haddle New Row process"

  Private Sub RefreshItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles RefreshItem.ItemClick
    FillDataGrid()
  End Sub

  ''' <summary>
  ''' Only Yes goes on; No, Cancel and closing the prompt leave the rows alone.
  ''' </summary>
  Private Sub DeleteItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles DeleteItem.ItemClick
    Try
      Dim dig As DialogResult = XtraMessageBox.Show(TranslationModule.Translate("از حذف اطمینان دارید ؟"), TranslationModule.Translate("تائید حذف"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
      If dig <> DialogResult.Yes Then Exit Sub

      ' Rows chosen for deletion are recorded in Plock and take effect on the next save.
      GridHelper.CollectAndDeleteSelectedRows(GridView, Plock, PRK)

    Catch
    End Try
  End Sub

  Private Sub PrintItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
    GridView.ShowPrintPreview()
  End Sub

  Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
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

  Private Sub AutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
    GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
  End Sub

  ''' <summary>
  ''' CloseEditor commits the open cell; if row validation fails, UpdateCurrentRow returns False and
  ''' nothing is saved.
  ''' </summary>
  Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles SaveItem.ItemClick
    GridView.CloseEditor()
    If GridView.UpdateCurrentRow Then
      SaveChanges(True)
    End If
  End Sub

  ''' <summary>
  ''' Save is disabled during the call so a second click cannot start another save, and Finally
  ''' enables it again. With refresh True the grid reloads, which also clears Plock; FormClosing
  ''' passes False because the form is closing.
  ''' </summary>
  Private Sub SaveChanges(ByVal refresh As Boolean)

    Try
      SaveItem.Enabled = False

      If GridHelper.SaveModifiedGridRows(Me, GridView, Pname, Ptable, PRK, ts, PNname, Preq, Plock, Nothing, Nothing, False) Then
        SavdRes = True
        If refresh = True Then
          FillDataGrid()
        End If
      End If
    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
    Finally
      SaveItem.Enabled = True
    End Try
  End Sub

#End Region

#Region "Validation Rows"

  Private Sub GridView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
    ' NoAction suppresses the grid's own error dialog, so an invalid row gives no message and
    ' stays focused.
    e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
  End Sub

  Private Sub GridView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView.ValidateRow
    Try
      Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
      ' The row fails validation while this column is empty.
      GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144314427), e, True)
    Catch

    End Try
  End Sub

#End Region

#Region "KeyPress"

  ''' <summary>
  ''' Same prompt and deletion as the Delete bar item.
  ''' </summary>
  Private Sub DataGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DataGrid.KeyDown
    If e.KeyCode = Keys.Delete Then
      Dim dg As DialogResult = XtraMessageBox.Show(TranslationModule.Translate("از حذف اطمینان دارید ؟"), TranslationModule.Translate("تائید حذف"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
      If dg <> DialogResult.Yes Then Exit Sub
      GridHelper.CollectAndDeleteSelectedRows(GridView, Plock, PRK)
    End If

  End Sub

  Private Sub SaveMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveMenuItem.Click
    SaveItem_ItemClick(Nothing, Nothing)
  End Sub

  Private Sub DeleteMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DeleteMenuItem.Click
    DeleteItem_ItemClick(Nothing, Nothing)
  End Sub

  Private Sub AddRowMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddRowMenuItem.Click
    GridView.AddNewRow()
  End Sub

  Private Sub SelectAllMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SelectAllMenuItem.Click
    GridView.SelectAll()
  End Sub

  Private Sub ClearSelectionMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearSelectionMenuItem.Click
    GridView.ClearSelection()
  End Sub

  Private Sub NewRowItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles NewRowItem.ItemClick
    GridView.AddNewRow()
  End Sub

  ''' <summary>
  ''' F5 adds a row, F6 saves and F7 deletes, each through the matching bar item handler.
  ''' </summary>
  Private Sub RecordGridForm48_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
    If e.KeyCode = Keys.F5 Then
      NewRowItem_ItemClick(Nothing, Nothing)
    End If

    If e.KeyCode = Keys.F6 Then
      SaveItem_ItemClick(Nothing, Nothing)
    End If

    If e.KeyCode = Keys.F7 Then
      DeleteItem_ItemClick(Nothing, Nothing)
    End If

  End Sub

  ''' <summary>
  ''' The focused row's path column gives the starting file for the picker, or an empty start when
  ''' it is DBNull; the picked path is written back into that cell.
  ''' </summary>
  Private Sub FormatValueItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FormatValueItem.ItemClick
    Try
      Dim cl As String = String.Empty
      If GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144010703))) IsNot DBNull.Value Then
        cl = CStr(GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144010703))))
      End If
      GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144010703)), AppHelper.BrowseForExistingFile(cl, False, String.Empty))
    Catch
    End Try
  End Sub

  Private Sub FormatValueMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FormatValueMenuItem.Click
    FormatValueItem_ItemClick(Nothing, Nothing)
  End Sub

  Private Sub GridView_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles GridView.ShownEditor
    Try

      ' An Integer column Tag is used as the editor's maximum length, taken as an absolute value,
      ' so a Tag of -50 gives MaxLength 50.
      If TypeOf GridView.FocusedColumn.Tag Is Integer AndAlso TypeOf GridView.ActiveEditor Is TextEdit Then
        Dim edit As RepositoryItemTextEdit = CType(GridView.ActiveEditor, TextEdit).Properties
        edit.MaxLength = Math.Abs(GridView.FocusedColumn.Tag)
      End If

    Catch ex As Exception
      GridHelper.ShowTimedAlert("Error on tsc_Add_ItemClick2" & ex.Message.ToString, 10000)
    End Try
  End Sub

  ''' <summary>
  ''' The focused cell's path is opened through Process.Start; DBNull cells are skipped and any
  ''' failure is swallowed.
  ''' </summary>
  Private Sub OpenMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenMenuItem.Click
    Try
      If GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144010703))) IsNot DBNull.Value Then
        Process.Start(GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns(CallerVerifier.GetString2(-1144010703))))
      End If
    Catch
    End Try
  End Sub

  Private Sub OpenItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles OpenItem.ItemClick
    OpenMenuItem_Click(Nothing, Nothing)
  End Sub

#End Region

#End Region

End Class
