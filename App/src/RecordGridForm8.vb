' Shows the FixedData table in an editable DevExpress grid and writes edits back through
' GridHelper. Load checks the license feature and reads the schema for the "RecordGridForm8" key
' into _tableInfo. It then builds _readSql, fills the grid through SetupColumns and applies the
' column layout. Edits are tracked in _rowData, which is passed to the save, delete and
' pending-change helpers and is cleared on each reload. Saving always runs CloseEditor and
' UpdateCurrentRow first, so ValidateRow can reject incomplete rows. Closing offers to save
' pending changes, and afterwards any lookup editor given to the constructor is refreshed.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base

''' <summary>
''' Tabulka pevných dat
''' </summary>
Public Class RecordGridForm8

   ''' <summary>
   ''' Optional form-level lookup editor from the constructor. When set, FormClosed refreshes its
   ''' value so the caller's editor reflects what was saved here.
   ''' </summary>
   Dim _lookUpEdit As DevExpress.XtraEditors.LookUpEdit
   ''' <summary>
   ''' Key used both to fetch the table schema in Load and as the table name passed to
   ''' SaveModifiedGridRows.
   ''' </summary>
   Dim _IdTableName As String = "RecordGridForm8"
   ''' <summary>
   ''' Schema read in Load. If its Fields is Nothing, the table counts as not found and the form
   ''' closes.
   ''' </summary>
   Dim _tableInfo As New ProcessingState.ColumnLists
   Dim _ColumnList As New List(Of String)
   Dim _Caption As String
   Dim _FieldName As String
   Dim _IdColumn As String
   ''' <summary>
   ''' Key value of the row to focus after loading. The literal "FormName.NewRecord" means no row is
   ''' focused.
   ''' </summary>
   Dim _ColumnTag As String
   ''' <summary>
   ''' Base query. It is also the query handed to the save helper.
   ''' </summary>
   Dim _writeSql As String
   ''' <summary>
   ''' Query the grid is filled from, combined in Load from the base query, tag and lookup column.
   ''' </summary>
   Dim _readSql As String
   Dim _Tag As String
   Dim _LookupIdColumn As String
   Dim _dataColumnList As New List(Of String)
   Dim _dataTypeList As New List(Of String)
   ''' <summary>
   ''' Shared tracking list for the save, delete and pending-change helpers. It is cleared on every
   ''' reload so entries never outlive the data they belong to.
   ''' </summary>
   Dim _rowData As New List(Of String)
   Dim _auxList1 As New List(Of String)
   Dim _auxList2 As New List(Of String)
   Dim _lookUpEditItem As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ' editor
   ''' <summary>
   ''' When True, FormClosing skips the save prompt. Load sets it on the no-permission path.
   ''' </summary>
   Dim _update As Boolean = False
   ''' <summary>
   ''' konstruktor
   ''' </summary>
   ''' <param name="FieldName">název klíčového sloupce</param>
   ''' <param name="Caption">titulek formuláře</param>
   ''' <param name="Tag">hodnota klíče řádku, na který se nastaví fokus</param>
   ''' <param name="ColumnUp">zobrazit panel hledání</param>
   ''' <param name="ColumnId">zobrazit řádek filtru</param>
   ''' <param name="ColumnFilter">nepoužito</param>
   ''' <param name="LookUpEdit">prostřednictvím objektu na formuláři editor</param>
   ''' <param name="LookUpEditItem">prostřednictvím editoru gridu</param>
   Public Sub New(Optional FieldName As String = "Id",
                  Optional Caption As String = "",
                  Optional Tag As String = "-1",
                  Optional ColumnUp As Boolean = True,
                  Optional ColumnId As Boolean = True,
                  Optional ColumnFilter As Boolean = True,
                  Optional LookUpEdit As DevExpress.XtraEditors.LookUpEdit = Nothing,
                  Optional LookUpEditItem As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = Nothing)
      ' This call is required by the designer.
      InitializeComponent()
      ' Add any initialization after the InitializeComponent() call.
      _FieldName = FieldName
      ' An empty caption keeps the designer's form text.
      If Caption.Length > 0 Then
         Me.Text = Caption
      End If
      _lookUpEdit = LookUpEdit
      _lookUpEditItem = LookUpEditItem
      _ColumnTag = Tag
      ' ColumnUp and ColumnId only set bar item visibility here. Load later applies the items'
      ' Checked state to the grid.
      If ColumnUp Then
         FindPanelItem.Visibility = BarItemVisibility.Always
      Else
         FindPanelItem.Visibility = BarItemVisibility.Never
      End If
      If ColumnId Then
         AutoFilterItem.Visibility = BarItemVisibility.Always
      Else
         AutoFilterItem.Visibility = BarItemVisibility.Never
      End If
   End Sub
   ''' <summary>
   ''' Saves the window bounds, then re-initializes whichever caller editor was supplied, so it
   ''' picks up rows added or changed in this form.
   ''' </summary>
   Private Sub RecordGridForm8_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
      FormLauncher.SaveFormBounds(Me)
      If Not _lookUpEdit Is Nothing Then
         GridHelper.RefreshLookUpValue(_lookUpEdit)
      End If

      If Not _lookUpEditItem Is Nothing Then
         GridHelper.InitLookUpRepository(_lookUpEditItem)
      End If

   End Sub
   ''' <summary>
   ''' Yes commits and saves, but keeps the form open if validation fails or changes remain. Cancel
   ''' keeps the form open. No closes without saving. Exceptions are swallowed, and e.Cancel keeps
   ''' whatever was set before the failure.
   ''' </summary>
   Private Sub RecordGridForm8_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
      Try
         ' Skips the prompt for a form that was closed before its data was usable.
         If _update Then Exit Sub
         If GridHelper.HasPendingChangesOrDeletions(GridView, _rowData) Then
            Dim msg As Integer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Uložit změny?"), TranslationModule.Translate("Uložení"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If msg = Windows.Forms.DialogResult.Yes Then
               ' CloseEditor commits the value still in the cell editor. UpdateCurrentRow then
               ' returns False when ValidateRow rejects the row, and in that case nothing is
               ' saved and the form stays open.
               GridView.CloseEditor()
               If GridView.UpdateCurrentRow Then
                  UpdateRecord(False)
                  ' Saving with False does not reload the grid, so the pending check is repeated.
                  ' If the helper still reports changes, closing is cancelled.
                  If GridHelper.HasPendingChangesOrDeletions(GridView, _rowData) Then e.Cancel = True
               Else
                  e.Cancel = True
               End If
            ElseIf msg = Windows.Forms.DialogResult.Cancel Then
               e.Cancel = True
            End If
         End If
      Catch
      End Try
   End Sub
   ''' <summary>
   ''' void nastaví šířku sloupce
   ''' </summary>
   ''' <param name="GridView">pohled</param>
   Private Sub SetupColumn(ByVal GridView As DevExpress.XtraGrid.Views.Grid.GridView)
      ' Columns are addressed by hard-coded names. If one is missing, the exception is swallowed
      ' and the remaining settings in this block are skipped.
      Try
         GridView.Columns("Id").Visible = False
         GridView.Columns("Typ").Width = 120
         GridView.Columns("Hodnota").Width = 70
         GridView.Columns("Popis").Width = 70
      Catch
      End Try
   End Sub
   ''' <summary>
   ''' načte data a nastaví vlastnosti gridu
   ''' </summary>
   ''' <param name="sender">objekt</param>
   ''' <param name="e">argumenty</param>
   Private Sub RecordGridForm8_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
      Try

         ' When feature 81 is not allowed, the splash is closed first so the error box is not
         ' hidden behind it, and _update is set so closing does not prompt.
         If Not MainMenuHelper.IsFeatureAllowed(81, "FixedData") Then
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nemáte oprávnění k funkci ") & 81 & " v licenci " & AppHelper.AppInfo, TranslationModule.Translate("Chyba"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            _update = True
            Me.Close()
         End If
         FormLauncher.RestoreFormBounds(Me, 520, 600)
         _tableInfo = DataAccess2.GetTableSchema(_IdTableName)
         If _tableInfo.Fields Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Tabulka nebyla nalezena."), TranslationModule.Translate("Chyba"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
         End If
         ' Layout values for the three editable columns are stored in _tableInfo before
         ' ApplyColumnLayout reads it.
         GridHelper.SetColumnLayoutValue("Typ", "Typ", _tableInfo)
         GridHelper.SetColumnLayoutValue("Hodnota", "Hodnota", _tableInfo)
         GridHelper.SetColumnLayoutValue("Popis", "Popis", _tableInfo)

         _writeSql = "SELECT * FROM FixedData"
         _Tag = String.Empty
         _LookupIdColumn = "Id"
         ' The grid is filled from _readSql, while saves receive _writeSql.
         _readSql = DataAccess.JoinNonEmpty(_writeSql, _Tag, _LookupIdColumn)

         ' Data is bound first so the grid's columns exist when ApplyColumnLayout and SetupColumn
         ' address them by name.
         SetupColumns()
         GridHelper.ApplyColumnLayout(GridView, _tableInfo, _ColumnList)
         ' Both lists are sized to the column count; for example, four listed columns give four
         ' blank entries each.
         _dataColumnList = DataAccess.CreateBlankStrings(_ColumnList.Count)
         _dataTypeList = DataAccess.CreateBlankStrings(_ColumnList.Count)


         ' data tables
         GridView.OptionsView.ColumnAutoWidth = True
         ' Passing Nothing applies the bar items' current Checked state to the grid, because the
         ' handlers otherwise run only when the state changes.
         FindPanelItem_CheckedChanged(Nothing, Nothing)
         AutoFilterItem_CheckedChanged(Nothing, Nothing)
         SetupColumn(GridView)
         ' Forces the grid to build its rows now, so FocusRowByValue can find the row whose
         ' _FieldName value equals _ColumnTag.
         DataGrid.ForceInitialize()
         If _ColumnTag <> "FormName.NewRecord" Then
            GridHelper.FocusRowByValue(GridView, _ColumnTag, _FieldName)
         End If
      Catch ex As Exception
         ' Load errors are shown for 10000, the same value used by the other alerts in this form.
         GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
      Finally
         ' Runs even when loading fails, so the form's texts are translated in every case.
         TranslationModule.TranslateForm(Me, BarManager, Nothing)
      End Try
   End Sub
   ''' <summary>
   ''' This reloads the grid data. _rowData is cleared first so that entries tracked for the save
   ''' and delete helpers do not survive a reload. Load errors are shown in an alert, and the splash form is
   ''' always closed in Finally.
   ''' </summary>
   Private Sub SetupColumns()
      Try
         ' The wait form covers the reload, and Finally closes it again even when the fill throws.
         DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

         _rowData.Clear()
         DataGrid.DataSource = DataAccess2.FillDataTable(_readSql, "FixedData")

      Catch ex As Exception
         GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
      Finally
         DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
      End Try
   End Sub

   ''' <summary>
   ''' znovu načte data
   ''' </summary>
   ''' <param name="sender"></param>
   ''' <param name="e"></param>
   Private Sub RefreshItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
      SetupColumns()
   End Sub
   Private Sub DeleteItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
      Try
         ' Only an explicit Yes proceeds. No, Cancel or dismissing the box leaves the rows
         ' untouched.
         If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Smazat položky?"), TranslationModule.Translate("Upozornění"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Exit Sub
         GridHelper.CollectAndDeleteSelectedRows(GridView, _rowData, _FieldName)
      Catch
      End Try
   End Sub
   Private Sub PrintItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
      GridView.ShowPrintPreview()
   End Sub
   ''' <summary>
   ''' The find panel must be both allowed and always visible to stay shown. Unchecking reverses
   ''' both settings before hiding it.
   ''' </summary>
   Private Sub FindPanelItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
      ' zobrazeni a schovani filtru
      If FindPanelItem.Checked Then
         GridView.OptionsFind.AllowFindPanel = True
         GridView.OptionsFind.AlwaysVisible = True
         GridView.ShowFindPanel()
      Else
         GridView.OptionsFind.AllowFindPanel = False
         GridView.OptionsFind.AlwaysVisible = False
         GridView.HideFindPanel()
      End If
   End Sub
   Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
      GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
   End Sub
   ''' <summary>
   ''' Uses the same commit-then-validate order as the closing prompt. Passing True reloads the grid
   ''' after a successful save.
   ''' </summary>
   Private Sub SaveItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
      GridView.CloseEditor()
      If GridView.UpdateCurrentRow Then UpdateRecord(True)
   End Sub
   ''' <summary>
   ''' uloží změny v gridu
   ''' </summary>
   Private Sub UpdateRecord(ByVal AddNewRow As Boolean)
      Try
         ' Disabled while saving and re-enabled in Finally, even when the helper throws.
         SaveItem.Enabled = False
         If GridHelper.SaveModifiedGridRows(Me, GridView, _IdTableName, _writeSql _
                                         , _FieldName, _tableInfo, _ColumnList, _dataColumnList, _rowData, Nothing, Nothing, False) Then
            ' Runs only when the save helper reports success.
            ExportHelper.ShowCapacityWarning()
            ' Only the Save button path reloads. The close path passes False because the form is
            ' about to close.
            If AddNewRow Then SetupColumns()
         End If
      Catch ex As Exception
         GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
      Finally
         SaveItem.Enabled = True
      End Try

   End Sub

   ''' <summary>
   ''' NoAction suppresses the grid's own error dialog for a rejected row. The row is left unsaved,
   ''' and UpdateCurrentRow returns False to its callers.
   ''' </summary>
   Private Sub GridView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
      e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
   End Sub

   Private Sub GridView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GridView.ValidateRow
      Try
         Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
         ' Each of the three data columns is checked in turn with the same arguments, and e
         ' carries the result back to the grid.
         GridHelper.ValidateColumnNotEmpty(view, "Typ", e, True)
         GridHelper.ValidateColumnNotEmpty(view, "Hodnota", e, True)
         GridHelper.ValidateColumnNotEmpty(view, "Popis", e, True)
      Catch
      End Try
   End Sub

   Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
      ' The Delete key gets the same confirmation as the Delete bar item before the selected rows
      ' are handed to the helper.
      If e.KeyCode = Keys.Delete Then
         If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Smazat položky?"), TranslationModule.Translate("Upozornění"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Exit Sub
         GridHelper.CollectAndDeleteSelectedRows(GridView, _rowData, _FieldName)
      End If
   End Sub


   ''' <summary>
   ''' Context menu items reuse the bar item handlers and pass Nothing for the arguments those
   ''' handlers do not read.
   ''' </summary>
   Private Sub SaveMenuItem_Click(sender As Object, e As EventArgs) Handles SaveMenuItem.Click
      SaveItem_ItemClick(Nothing, Nothing)
   End Sub


   Private Sub RefreshMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshMenuItem.Click
      DeleteItem_ItemClick(Nothing, Nothing)
   End Sub

   Private Sub AddMenuItem_Click(sender As Object, e As EventArgs) Handles AddMenuItem.Click
      Me.GridView.AddNewRow()
   End Sub

   Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
      Me.GridView.SelectAll()
   End Sub
   Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
      Me.GridView.ClearSelection()
   End Sub

   Private Sub AddItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddItem.ItemClick
      GridView.AddNewRow()

   End Sub
   ''' <summary>
   ''' Nastaví maximální délku textu v editoru podle sloupce
   ''' </summary>
   Private Sub GridView_ShownEditor(sender As Object, e As EventArgs) Handles GridView.ShownEditor
      Try
         ' A column Tag that holds an Integer is treated as the text length limit. Math.Abs
         ' accepts a negative Tag, so a Tag of -50 limits input to 50 characters. Other columns
         ' and non-text editors keep their default length.
         If TypeOf GridView.FocusedColumn.Tag Is Integer AndAlso TypeOf GridView.ActiveEditor Is TextEdit Then
            Dim ri = CType(CType(GridView.ActiveEditor, TextEdit).Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit)
            ri.MaxLength = Math.Abs(GridView.FocusedColumn.Tag)
         End If
      Catch ex As Exception
         GridHelper.ShowTimedAlert("TextEdit GridView_ShownEditor: " & ex.Message.ToString, 10000)
      End Try
   End Sub
   ''' <summary>
   ''' Vychozi nastaveni
   ''' </summary>
   Private Sub GridView_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView.InitNewRow
      Try
         ' At InitNewRow the focused row handle is the new row, so it starts with Hodnota set to
         ' False.
         GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("Hodnota"), False)
      Catch
      End Try

   End Sub
   ''' <summary>
   ''' F5 adds a row, F6 saves and F7 deletes, each by reusing the matching bar item handler.
   ''' </summary>
   Private Sub RecordGridForm8_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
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
End Class
