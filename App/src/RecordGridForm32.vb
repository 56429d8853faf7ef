' Edits the discount rows of one product in a grid and keeps their totals computed. Load reads a
' schema from DataAccess2, maps column captions, and calls RefreshFormTitle, which takes the
' product from the row focused in the records form in ServiceRegistry, builds the filtered query
' and fills the grid through loadGrid. Changing price, ina, quantity or percent recomputes
' hargaQty and hargaQtyDiskon for that row. Deleted keys collect in deletedRows until SaveChanges
' passes them, with the field lists, to GridHelper.SaveModifiedGridRows, and closing with unsaved
' edits asks first. The form registers itself in ServiceRegistry on load and clears that entry on
' close.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public Class RecordGridForm32
    ''' <summary>
    ''' Stores the arguments in fields that Load and RefreshFormTitle read later, so construction
    ''' alone queries nothing. The two Boolean flags only set toolbar item visibility; the find
    ''' panel and auto-filter row themselves follow the items' Checked state, applied once in Load.
    ''' </summary>
    Public Sub New(ByVal tipe As String, Optional ByVal field As String = "Id", Optional ByVal myTitle As String = "", Optional ByVal tableMaka As String = "", Optional ByVal tampilkanFind As Boolean = True, Optional ByVal tampilkanFilterEditor As Boolean = True, Optional ByVal tampilkanParent As Boolean = True, Optional ByVal lookup As DevExpress.XtraEditors.LookUpEdit = Nothing)
        MyBase.New()
        InitializeComponent()
        tipeParam = tipe
        fieldKey = field
        ' An empty myTitle keeps the designer caption. RefreshFormTitle overwrites Me.Text
        ' whenever a records form is registered, so the title given here lasts only when none is.
        If myTitle.Length > 0 Then Me.Text = myTitle
        ' This lookup editor is refreshed through GridHelper when the form closes.
        formInduk = lookup
        namaTable = tableMaka
        If tampilkanFind Then
            Me.FindItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            Me.FindItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        If tampilkanFilterEditor Then
            Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            Me.AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If


    End Sub
    ''' <summary>
    ''' Parent lookup editor given to the constructor, or Nothing.
    ''' </summary>
    Private formInduk As DevExpress.XtraEditors.LookUpEdit
    Private tipeParam As String = "1144208950"
    ''' <summary>
    ''' Schema from DataAccess2.GetTableSchema; if its Fields is Nothing, Load closes the form.
    ''' </summary>
    Private rowRtp As ProcessingState.ColumnLists = New ProcessingState.ColumnLists
    Private listCaption As New List(Of String)
    Private fieldKey As String
    Private namaTable As String
    Dim ddlValue As String
    Private sumberDataGrid As String
    Private queryTable As String
    Private qFilter As String
    Private pktable As String
    ''' <summary>
    ''' readFields and insertFields are replaced in Load by blank string lists, one entry per
    ''' caption.
    ''' </summary>
    Private readFields As List(Of String) = New List(Of String)
    Private insertFields As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Key values of rows deleted in the grid, held until SaveChanges hands them to
    ''' SaveModifiedGridRows or a successful loadGrid clears them.
    ''' </summary>
    Private deletedRows As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Holds only "flag", reset in Load and passed to the save helper.
    ''' </summary>
    Private uniqueFields As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Receives namaTable in Load and is passed to the save helper.
    ''' </summary>
    Dim KriteriaField As List(Of String) = New List(Of String)
    Private lastFindFilterText As String
    Private repoLUTable As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private repoTextNumber As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' Id of the product row focused in the records form, or 0 when that cell is DBNull; it filters
    ''' the query built in RefreshFormTitle.
    ''' </summary>
    Private ProdpkId As Integer
    ''' <summary>
    ''' flag values of Modified rows, captured by SaveChanges before it saves.
    ''' </summary>
    Private listDataIna As List(Of Integer) = New List(Of Integer)
    ''' <summary>
    ''' Keeps the find text of the search lookup's popup view as it closes.
    ''' </summary>
    Private Sub SearchLookUpEdit_CloseUp(sender As Object, e As DevExpress.XtraEditors.Controls.CloseUpEventArgs)
        lastFindFilterText = CType(sender, DevExpress.XtraEditors.SearchLookUpEdit).Properties.View.FindFilterText
    End Sub
    ''' <summary>
    ''' Bounds are saved and the parent lookup refreshed inside Try; the empty Catch hides any
    ''' failure there, and Finally still clears this form's ServiceRegistry entry.
    ''' </summary>
    Private Sub RecordGridForm32_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            If formInduk IsNot Nothing Then GridHelper.RefreshLookUpValue(formInduk)
        Catch
        Finally
            ServiceRegistry.SetRecordGridForm32(CType(Nothing, RecordGridForm32))
        End Try
    End Sub
    ''' <summary>
    ''' Asks only when the grid has pending edits or deletedRows is not empty. Cancel is the default
    ''' button, so pressing Enter keeps the window open; No closes without saving.
    ''' </summary>
    Private Sub RecordGridForm32_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If GridHelper.HasPendingChangesOrDeletions(GridView, deletedRows) Then
                Dim result = XtraMessageBox.Show(TranslationModule.Translate("Data is changed, save changes ?" & ControlChars.NewLine & "Click:" & ControlChars.NewLine & " - Yes to save changes and close" & ControlChars.NewLine & " - No to exit without saving changes" & ControlChars.NewLine & " - Cancel to return to window"), TranslationModule.Translate("confirmation"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3)
                If result = Windows.Forms.DialogResult.Yes Then
                    GridView.CloseEditor()
                    ' refresh is False because the window is closing. UpdateCurrentRow runs
                    ' ValidateRow, so an invalid current row is not saved and the close is
                    ' cancelled. A failed save leaves the changes pending and the window open.
                    If GridView.UpdateCurrentRow() Then SaveChanges(False, True) Else e.Cancel = True
                    If GridHelper.HasPendingChangesOrDeletions(GridView, deletedRows) Then e.Cancel = True

                ElseIf result = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Builds the lookup editor for Kelas. The query text goes in Tag so the same string reaches
    ''' the binder, which uses Id as the stored value and nama_alias as the displayed text. The
    ''' editor is added to RepositoryItems before the column uses it. Any error is swallowed, and
    ''' Kelas keeps its default editor.
    ''' </summary>
    Private Sub setupGrid()
        Try

            repoLUTable.Tag = "select Id,Nama,nama_alias from " & DataAccess.FormatLabelText("Guna_lorbevik", String.Empty, False) & ""
            GridHelper.BindRepositoryLookUpFromFile(repoLUTable, CStr(repoLUTable.Tag), "Id", "nama_alias", String.Empty, False, 14)
            GridControl.RepositoryItems.Add(repoLUTable)
            GridView.Columns("Kelas").ColumnEdit = repoLUTable
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Hides Id and flag, fixes column widths, and gives the six money and quantity columns
    ''' two-decimal display and one shared numeric editor. Columns are found by field name, so a
    ''' missing column throws and the rest of the setup after it is skipped behind the alert.
    ''' </summary>
    Private Sub setupDisplay(ByVal gv As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            GridView.Columns("Id").Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
            GridView.Columns("Id").Visible = False
            GridView.Columns("flag").Visible = False
            GridView.Columns("Kelas").Width = 110
            GridView.Columns("hargaPerPcs").Width = 70
            GridView.Columns("ina").Width = 70
            GridView.Columns("jumlah").Width = 80
            GridView.Columns("nominalDiskon_percent").Width = 70
            GridView.Columns("hargaQty").Width = 80
            GridView.Columns("hargaQtyDiskon").Width = 80
            GridView.Columns("keterangan").Width = 110



            GridHelper.FormatNumericColumnDecimals(GridView, "hargaPerPcs", 2)
            GridHelper.FormatNumericColumnDecimals(GridView, "ina", 2)
            GridHelper.FormatNumericColumnDecimals(GridView, "jumlah", 2)
            GridHelper.FormatNumericColumnDecimals(GridView, "nominalDiskon_percent", 2)
            GridHelper.FormatNumericColumnDecimals(GridView, "hargaQty", 2)
            GridHelper.FormatNumericColumnDecimals(GridView, "hargaQtyDiskon", 2)

            ' One editor instance serves all six columns, so changing its properties changes every
            ' one of them.
            repoTextNumber = GridHelper.CreatePrecisionTextEdit(2, 2)
            GridView.Columns("hargaPerPcs").ColumnEdit = repoTextNumber
            GridView.Columns("ina").ColumnEdit = repoTextNumber
            GridView.Columns("jumlah").ColumnEdit = repoTextNumber
            GridView.Columns("nominalDiskon_percent").ColumnEdit = repoTextNumber
            GridView.Columns("hargaQty").ColumnEdit = repoTextNumber
            GridView.Columns("hargaQtyDiskon").ColumnEdit = repoTextNumber

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Failed to set up grid display. " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The order matters: schema first, then captions, data (via RefreshFormTitle), layout, field
    ''' lists sized from captions, toolbar states, editors and display. Finally translates the form
    ''' even after an early Exit Sub.
    ''' </summary>
    Private Sub RecordGridForm32_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try

            ServiceRegistry.SetRecordGridForm32(Me)
            FormLauncher.RestoreFormBounds(Me, 850, 340)
            ' Docks this window to the right edge of the records form: a records form at X 100 and
            ' 800 wide puts Left at 900, with the same Top.
            If ServiceRegistry.GetRecordsForm2() IsNot Nothing Then
                Me.Top = ServiceRegistry.GetRecordsForm2().Location.Y
                Me.Left = ServiceRegistry.GetRecordsForm2().Location.X + ServiceRegistry.GetRecordsForm2().Size.Width
            End If


            rowRtp = DataAccess2.GetTableSchema(tipeParam)
            If rowRtp.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("No fields specified, Program will be closed now."), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Close()
                Exit Sub
            End If

            ' Registers a field name and its caption in rowRtp before ApplyColumnLayout reads
            ' rowRtp.
            GridHelper.SetColumnLayoutValue("flag", "Flag", rowRtp)
            GridHelper.SetColumnLayoutValue("Kelas", "nama_alias", rowRtp)
            GridHelper.SetColumnLayoutValue("hargaPerPcs", "Harga Per Pcs", rowRtp)
            GridHelper.SetColumnLayoutValue("ina", "Ina", rowRtp)
            GridHelper.SetColumnLayoutValue("jumlah", "Jumlah", rowRtp)
            GridHelper.SetColumnLayoutValue("nominalDiskon_percent", "Diskon (%)", rowRtp)
            GridHelper.SetColumnLayoutValue("hargaQty", "Harga Qty", rowRtp)
            GridHelper.SetColumnLayoutValue("hargaQtyDiskon", "Harga Qty Diskon", rowRtp)
            GridHelper.SetColumnLayoutValue("keterangan", "Keterangan", rowRtp)
            uniqueFields.Clear()
            uniqueFields.Add("flag")
            ' KriteriaField is never cleared, so each run of Load appends namaTable again.
            KriteriaField.Add(namaTable)
            GridView.OptionsView.ColumnAutoWidth = True
            ' Data is loaded here, before the layout and editors below, which look up grid columns
            ' by field name.
            RefreshFormTitle()
            GridHelper.ApplyColumnLayout(GridView, rowRtp, listCaption)
            ' Runs after ApplyColumnLayout has used listCaption, so the list size matches whatever
            ' captions that call left in it.
            readFields = DataAccess.CreateBlankStrings(listCaption.Count)
            insertFields = DataAccess.CreateBlankStrings(listCaption.Count)
            GridView.OptionsView.ColumnAutoWidth = True
            ' Called with Nothing to apply the items' current Checked state once, since
            ' CheckedChanged does not fire at load.
            FindItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            setupGrid()
            setupDisplay(GridView)
            GridControl.ForceInitialize()
            If ddlValue <> "" Then GridHelper.FocusRowByValue(GridView, ddlValue, fieldKey)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try

    End Sub


    ''' <summary>
    ''' Public so the grid can be pointed again at the product now focused in the records form. If
    ''' no records form is registered, ProdpkId keeps its last value and the title is left as it
    ''' was. Errors are swallowed, so the grid then keeps its old rows.
    ''' </summary>
    Public Sub RefreshFormTitle()
        Try
            If ServiceRegistry.GetRecordsForm2() IsNot Nothing Then
                ' A DBNull Id, as on a new unsaved row, gives ProdpkId 0 and a blank title instead
                ' of a failed CInt.
                If ServiceRegistry.GetRecordsForm2().MainView.GetRowCellValue(ServiceRegistry.GetRecordsForm2().MainView.FocusedRowHandle, ServiceRegistry.GetRecordsForm2().MainView.Columns.ColumnByFieldName("Id")) IsNot System.DBNull.Value Then
                    ProdpkId = CInt(ServiceRegistry.GetRecordsForm2().MainView.GetRowCellValue(ServiceRegistry.GetRecordsForm2().MainView.FocusedRowHandle, ServiceRegistry.GetRecordsForm2().MainView.Columns.ColumnByFieldName("Id")))
                    Me.Text = TranslationModule.Translate("Diskon Untuk ") & ServiceRegistry.GetRecordsForm2().MainView.GetRowCellValue(ServiceRegistry.GetRecordsForm2().MainView.FocusedRowHandle, ServiceRegistry.GetRecordsForm2().MainView.Columns("ProductCode"))
                Else
                    ProdpkId = 0
                    Me.Text = String.Empty
                End If
            End If
            sumberDataGrid = "tbl_" & tipeParam
            ' With ProdpkId 42 the filter reads produkDtlId ='42'; with 0 it matches rows stored
            ' with produkDtlId 0.
            qFilter = "produkDtlId ='" & ProdpkId.ToString & "'"
            pktable = "Id"
            queryTable = DataAccess.JoinNonEmpty(sumberDataGrid, qFilter, pktable)
            loadGrid()


        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The wait form opens before the query and closes in Finally, which also runs on the early
    ''' Exit Sub for a failed fill.
    ''' </summary>
    Private Sub loadGrid()
        Try

            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Pending deletions refer to the replaced data, so they are dropped on every successful
            ' reload. A failed fill gives Nothing, and the grid keeps its rows and their deletions.
            Dim table As DataTable = DataAccess2.FillDataTable(queryTable, "Table")
            If table Is Nothing Then Exit Sub
            GridControl.DataSource = table
            deletedRows.Clear()


        Catch ex As Exception
            GridHelper.ShowTimedAlert("Failed to load data. " & ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Restores focus by row handle, a position rather than a key, so if rows were added or removed
    ''' the same position may now show a different record.
    ''' </summary>
    Private Sub ReloadItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadItem.ItemClick
        Try
            Dim cr = GridView.FocusedRowHandle
            loadGrid()
            GridView.FocusedRowHandle = cr
            GridView.MakeRowVisible(GridView.FocusedRowHandle)

        Catch
        End Try


    End Sub
    ''' <summary>
    ''' Only Yes continues; No, Cancel and closing the box all leave the rows as they are. Selected
    ''' rows go through CollectAndDeleteSelectedRows, which receives deletedRows and fieldKey.
    ''' </summary>
    Private Sub DeleteItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("Pilihan yang dihapus hanya bisa Add/Save Row saja." & ControlChars.NewLine & "Tidak bisa Edit data yang disimpan dalam Database." & ControlChars.NewLine & "Lanjutkan?"), TranslationModule.Translate("Konfirmasi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
            GridHelper.CollectAndDeleteSelectedRows(GridView, deletedRows, fieldKey)
        Catch
        End Try
    End Sub
    Private Sub PrintPreviewItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintPreviewButtonItem.ItemClick
        GridView.ShowPrintPreview()
    End Sub
    ''' <summary>
    ''' AlwaysVisible keeps the find panel open even when its text is cleared; turning it off also
    ''' blocks opening it with the keyboard.
    ''' </summary>
    Sub FindItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindItem.CheckedChanged
        If FindItem.Checked Then
            GridView.OptionsFind.AllowFindPanel = True
            GridView.OptionsFind.AlwaysVisible = True
            GridView.ShowFindPanel()
        Else
            GridView.OptionsFind.AllowFindPanel = False
            GridView.OptionsFind.AlwaysVisible = False
            GridView.HideFindPanel()
        End If
    End Sub
    Sub AutoFilterItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' Walks every data row and collects flag only from Modified rows, so Added, Deleted and
    ''' Unchanged rows are left out. With rows Unchanged, Modified (flag 7) and Added, the result is
    ''' [7]. Any exception returns Nothing instead of a partial list.
    ''' </summary>
    Private Function getListPrimaryKey() As List(Of Integer)
        Try
            Dim listPrimaryKey = New List(Of Integer)
            Dim jumlahBaris = GridView.DataRowCount - 1
            For x = 0 To jumlahBaris

                Dim row = GridView.GetDataRow(x)

                If row.RowState = DataRowState.Unchanged Then
                ElseIf row.RowState = DataRowState.Modified Then
                    listPrimaryKey.Add(AppHelper.ToInt32Safe(GridView.GetRowCellValue(x, GridView.Columns("flag"))))
                End If
            Next
            Return listPrimaryKey
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' CloseEditor commits the value still being typed, and UpdateCurrentRow runs ValidateRow; only
    ''' a valid current row reaches SaveChanges, which then reloads.
    ''' </summary>
    Private Sub SaveItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        GridView.CloseEditor()
        If GridView.UpdateCurrentRow() Then SaveChanges(True, True)
    End Sub
    ''' <summary>
    ''' The Save item is disabled while this runs and re-enabled in Finally, even on failure, to
    ''' block a second save starting from within this one. The post-save steps run only when the
    ''' save helper returns True, HighlightCheckItem is checked and tanya is True.
    ''' </summary>
    Public Sub SaveChanges(ByVal refresh As Boolean, ByVal tanya As Boolean)
        Try
            SaveItem.Enabled = False
            listDataIna.Clear()
            ' Captured before saving, because the reload below replaces the table and with it the
            ' Modified row states.
            listDataIna = getListPrimaryKey()
            If GridHelper.SaveModifiedGridRows(Me, GridView, tipeParam, sumberDataGrid, fieldKey, rowRtp, listCaption, readFields, deletedRows, uniqueFields, KriteriaField, False) Then
                If refresh Then loadGrid()
                If HighlightCheckItem.Checked Then
                    If tanya Then
                        ' Or does not short-circuit, so RunIdReportWithProgress runs even when
                        ' ProcessIdListWithOptions has already failed; either failure brings the
                        ' message.
                        If Not ExportHelper.ProcessIdListWithOptions(listDataIna, True, Nothing, False) Or Not ExportHelper.RunIdReportWithProgress(listDataIna, True, Nothing) Then


                            ' The form held by AppHost.AppHost.aturDplPencarian is shown, owned by
                            ' this window, before the message appears.
                            CType(AppHost.AppHost.aturDplPencarian, Form).Show(Me)

                            XtraMessageBox.Show(TranslationModule.Translate("Belum semua data dari temporary dihapus." & ControlChars.NewLine & "Hapus secara manual"), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Information)

                        End If
                        ' Reloads the records form while keeping its focused row, so it shows what
                        ' was just saved.
                        If ServiceRegistry.GetRecordsForm2() IsNot Nothing Then
                            ServiceRegistry.GetRecordsForm2().ReloadKeepFocus(Nothing, Nothing)

                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Failed to save changes. " & ex.Message.ToString, 10000)
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Only the four input columns trigger a recalculation. The two totals written back raise this
    ''' event again, but their field names are not in the list, so there is no loop.
    ''' </summary>
    Private Sub GridView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView.CellValueChanged
        Try
            If e.Column.FieldName = "ina" Or e.Column.FieldName = "jumlah" Or e.Column.FieldName = "hargaPerPcs" Or e.Column.FieldName = "nominalDiskon_percent" Then
                calculateDiskonNew(e.RowHandle)
            End If


        Catch ex As Exception
            GridHelper.ShowTimedAlert("Failed when updating row." & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the four inputs of row rk and writes both totals back to that row. A DBNull cell makes
    ''' CDec throw, so the alert appears instead of a recalculation until every input has a value.
    ''' </summary>
    Private Sub calculateDiskonNew(rk As Integer)
        Try

            Dim amount As Decimal = CDec(GridView.GetRowCellValue(rk, GridView.Columns.ColumnByFieldName("hargaPerPcs")))
            Dim disAmount As Decimal = CDec(GridView.GetRowCellValue(rk, GridView.Columns.ColumnByFieldName("ina")))
            ' Per-piece net price; nothing limits it, so an ina larger than the price gives
            ' negative totals.
            Dim amountVat As Decimal = amount - disAmount
            Dim pcs As Decimal = CDec(GridView.GetRowCellValue(rk, GridView.Columns.ColumnByFieldName("jumlah")))
            Dim Diskon As Decimal = CDec(GridView.GetRowCellValue(rk, GridView.Columns.ColumnByFieldName("nominalDiskon_percent")))

            ' Worked example: hargaPerPcs 10000, ina 1000, jumlah 3, percent 10 gives hargaQty 3 ×
            ' 9000 = 27000 and hargaQtyDiskon 27000 - 2700 = 24300. The percentage is subtracted from
            ' hargaQty, and each result is rounded to 2 decimals.
            Dim TotalJualTanpaDisc As Decimal = Math.Round((pcs * (amountVat)), 2)
            Dim FGhjPjlTanpaDiskon As Decimal = Math.Round(TotalJualTanpaDisc - (TotalJualTanpaDisc * Diskon / 100), 2)
            GridView.SetRowCellValue(rk, GridView.Columns("hargaQty"), TotalJualTanpaDisc)
            GridView.SetRowCellValue(rk, GridView.Columns("hargaQtyDiskon"), FGhjPjlTanpaDiskon)

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Failed when calculating row." & ex.Message.ToString, 10000)

        End Try


    End Sub

    ''' <summary>
    ''' NoAction suppresses the grid's own error box for a row that fails ValidateRow; the row keeps
    ''' focus so it can be corrected.
    ''' </summary>
    Private Sub GridView_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' All eight editable or computed columns must be filled before the row is accepted. An
    ''' exception here is swallowed, leaving e.Valid as the checks that ran before it left it.
    ''' </summary>
    Private Sub GridView_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim viewKudus As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            GridHelper.ValidateColumnNotEmpty(viewKudus, "flag", e, True)
            GridHelper.ValidateColumnNotEmpty(viewKudus, "Kelas", e, True)
            GridHelper.ValidateColumnNotEmpty(viewKudus, "hargaPerPcs", e, True)
            GridHelper.ValidateColumnNotEmpty(viewKudus, "ina", e, True)
            GridHelper.ValidateColumnNotEmpty(viewKudus, "jumlah", e, True)
            GridHelper.ValidateColumnNotEmpty(viewKudus, "nominalDiskon_percent", e, True)
            GridHelper.ValidateColumnNotEmpty(viewKudus, "hargaQty", e, True)
            GridHelper.ValidateColumnNotEmpty(viewKudus, "hargaQtyDiskon", e, True)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The Delete key runs the same confirmation and deletion as the toolbar Delete item.
    ''' </summary>
    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate("Pilihan yang dihapus hanya bisa Add/Save Row saja." & ControlChars.NewLine & "Tidak bisa Edit data yang disimpan dalam Database." & ControlChars.NewLine & "Lanjutkan?"), TranslationModule.Translate("Konfirmasi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then
                Exit Sub

            End If
            GridHelper.CollectAndDeleteSelectedRows(GridView, deletedRows, fieldKey)

        End If
    End Sub

    ''' <summary>
    ''' Context menu items reuse the toolbar handlers, passing Nothing since those handlers do not
    ''' read their arguments.
    ''' </summary>
    Private Sub SaveMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub NewRowMenuItem_Click(sender As Object, e As EventArgs) Handles NewRowMenuItem.Click
        GridView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllMenuItem.Click
        GridView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(sender As Object, e As EventArgs) Handles ClearSelectionMenuItem.Click
        GridView.ClearSelection()
    End Sub

    Private Sub AddItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddItem.ItemClick
        GridView.AddNewRow()

    End Sub
    ''' <summary>
    ''' F5 adds, F6 saves and F7 deletes. While a child control has focus, a form's KeyDown only
    ''' sees these keys when KeyPreview is on.
    ''' </summary>
    Private Sub RecordGridForm32_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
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
    ''' Opens the lookup grid for the focused row, like a double click, rather than adding a new
    ''' row.
    ''' </summary>
    Private Sub AddMenuItem_Click(sender As Object, e As EventArgs) Handles AddMenuItem.Click
        GridView_DoubleClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Nothing opens while the focused row's flag is DBNull; otherwise its flag, converted to
    ''' Integer, is passed to FormLauncher with this grid and view.
    ''' </summary>
    Private Sub GridView_DoubleClick(sender As Object, e As EventArgs) Handles GridView.DoubleClick
        Try
            If GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("flag")) Is System.DBNull.Value Then Exit Sub
            FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(GridView.GetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("flag"))), GridControl, String.Empty, Nothing, False, Nothing, GridView, Nothing, Nothing)
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Only swaps the icon; the Checked state is what SaveChanges reads to decide whether to run
    ''' its post-save steps.
    ''' </summary>
    Private Sub HighlightCheckItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles HighlightCheckItem.CheckedChanged

        If HighlightCheckItem.Checked Then
            HighlightCheckItem.Glyph = ImageResources.GetBitmap1123()
        Else
            HighlightCheckItem.Glyph = ImageResources.GetBitmap203()
        End If
    End Sub

End Class
