' Edits, in a DevExpress grid, the rows of one fixed table that belong to the parent record whose
' ID the constructor receives. Load checks the permission, loads the column schema into kyt, fills
' the grid through Refresher and applies the column layout. Edits stay in the grid until
' CommitItem, or the Yes answer when closing, calls esitle, which passes the grid, the schema and
' the shared ounsetted_NULL_LTE list to GridHelper.SaveModifiedGridRows. After a successful save,
' closing refreshes any lookup editor or repository item the caller supplied.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns

Public Class RecordEditorForm23

    ''' <summary>
    ''' The caller's lookup editor, which may be Nothing. FormClosed refreshes it only when
    ''' degisikler_kaydedildi is True.
    ''' </summary>
    Dim lookupedit1 As LookUpEdit
    Dim table As String
    ''' <summary>
    ''' Load replaces this with the schema from LoadFormDefinition or GetTableSchema, and the layout
    ''' and save helpers then read it.
    ''' </summary>
    Dim kyt As New ProcessingState.ColumnLists
    ' Genel amaçlı liste
    Dim liste As New List(Of String)
    Dim lksorgu As String
    ''' <summary>
    ''' Key column name that the focus, delete and save helpers take, also used to build the scalar
    ''' query in FormClosed. Load hides the grid column with the same name.
    ''' </summary>
    Dim ssorgu As String
    ' İşlem anındaki kayıtın ID'si
    Dim kid As Integer
    ''' <summary>
    ''' When not empty, Load writes it over kyt.Alignments(2).
    ''' </summary>
    Dim bilgi As String
    ''' <summary>
    ''' Filled from the haklar argument. Unless it equals a fixed string, Load focuses the row whose
    ''' key column holds this value.
    ''' </summary>
    Dim evbilgi As String
    ''' <summary>
    ''' Holds the query source passed to FillDataTable. The constructor parameter with the same name
    ''' is a LookUpEdit that goes to lookupedit1, not here.
    ''' </summary>
    Dim lvtable As String
    Dim butunkayitlar As String
    Dim sonsorgu As String
    Dim sil As String
    ''' <summary>
    ''' Load sizes both blank lists to liste.Count. Only bos_buyuk_NULL_LTE is passed to the save
    ''' helper.
    ''' </summary>
    Dim bos_buyuk_NULL_LTE As New List(Of String)
    Dim bos_kucuk_NULL_LTE As New List(Of String)
    ''' <summary>
    ''' Shared with GridHelper: the delete helper receives it, the pending-change check and the save
    ''' read it, and Refresher clears it on every reload.
    ''' </summary>
    Dim ounsetted_NULL_LTE As New List(Of String)
    Dim repo1 As RepositoryItemLookUpEdit
    ''' <summary>
    ''' Data row count right after the first fill. FormClosed compares the final count with it.
    ''' </summary>
    Dim eskisatirsayisi As Integer = 0
    ''' <summary>
    ''' Set only after SaveModifiedGridRows returns True, and it never goes back to False.
    ''' </summary>
    Dim degisikler_kaydedildi As Boolean = False
    ''' <summary>
    ''' Permission key for IsFeatureAllowed. The constructor always overwrites it with idesleme,
    ''' which defaults to 0.
    ''' </summary>
    Dim dicesleme As Integer = 11
    ''' <summary>
    ''' Set when Load refuses access, so that FormClosing skips the unsaved-changes prompt.
    ''' </summary>
    Dim cikmayaZorla As Boolean = False

    Public Sub New(aid As Integer, baslik As String, Optional en As Integer = 450, Optional boy As Integer = 500, Optional haklar As String = "-1", Optional araclubu As Boolean = True, Optional durum As Boolean = True, Optional bilgilendirme As Boolean = True, Optional lvtable As LookUpEdit = Nothing, Optional lvbilgi As String = "", Optional repost As RepositoryItemLookUpEdit = Nothing, Optional idesleme As Integer = 0)
        InitializeComponent()
        ' The table name and key column are fixed whatever the caller passes.
        Me.table = CallerVerifier.GetString2(-1142631851)
        Me.kid = aid
        Me.ssorgu = CallerVerifier.GetString2(-1144101327)
        Me.dicesleme = idesleme
        Me.Text = baslik
        Me.Size = New Size(en, boy)
        Me.lookupedit1 = lvtable
        Me.repo1 = repost
        Me.evbilgi = haklar
        Me.bilgi = lvbilgi
        ' araclubu and durum only show or hide the toggle items. The find panel and filter row
        ' follow the items' Checked state, which Load applies.
        If araclubu Then
            Me.FindPanelItem.Visibility = BarItemVisibility.Always
        Else
            Me.FindPanelItem.Visibility = BarItemVisibility.Never
        End If

        If durum Then
            Me.AutoFilterItem.Visibility = BarItemVisibility.Always
        Else
            Me.AutoFilterItem.Visibility = BarItemVisibility.Never
        End If
    End Sub

    Private Sub RecordEditorForm23_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Bounds are saved on every close, whether or not anything was saved.
        FormLauncher.SaveFormBounds(Me)
        If degisikler_kaydedildi Then
            If lookupedit1 IsNot Nothing Then
                GridHelper.RefreshLookUpValue(lookupedit1)
                ' Runs when the lookup's value fails validation and the grid now holds more data
                ' rows than at first load. The lookup then gets the scalar result of a query built
                ' from ssorgu and table. Because And does not short-circuit, both sides are always
                ' evaluated.
                If Not GridHelper.ValidateLookUpEdit(lookupedit1, String.Empty, False, False) And Me.GridView.DataRowCount > eskisatirsayisi Then lookupedit1.EditValue = DataAccess.ExecuteScalarInt(CallerVerifier.GetString2(-1144201380) & ssorgu & CallerVerifier.GetString2(-1144201438) & table, 30)
            End If
            If repo1 IsNot Nothing Then GridHelper.InitLookUpRepository(repo1)
        End If
    End Sub

    Private Sub RecordEditorForm23_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If cikmayaZorla Then Exit Sub
            ' The prompt appears only when the grid has unsaved edits or collected deletions. No
            ' closes without saving, Cancel keeps the form open, and the default button is No.
            If GridHelper.HasPendingChangesOrDeletions(Me.GridView, ounsetted_NULL_LTE) Then
                Dim sonuc As DialogResult = XtraMessageBox.Show(CallerVerifier.GetString2(-1144247326), CallerVerifier.GetString2(-1144247433), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If sonuc = Windows.Forms.DialogResult.Yes Then
                    Me.GridView.CloseEditor()
                    ' The save is done without a reload, since the window is closing. If the
                    ' current row fails validation, nothing is saved and the window stays open.
                    If Me.GridView.UpdateCurrentRow() Then
                        esitle(False)
                        ' Still pending after esitle means the save failed, so the form stays
                        ' open. If an exception occurs before e.Cancel is set, the empty Catch
                        ' lets the close go ahead.
                        If GridHelper.HasPendingChangesOrDeletions(Me.GridView, ounsetted_NULL_LTE) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf sonuc = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub

    ' Arayüz yüklendiğinde yapılacaklar
    Private Sub RecordEditorForm23_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If Not MainMenuHelper.IsFeatureAllowed(dicesleme, CallerVerifier.GetString2(-1144247508)) Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(AppHelper.AppInfo, CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                cikmayaZorla = True
                Me.Close()
            End If

            FormLauncher.RestoreFormBounds(Me, 550, 550)
            ' IsDirty picks the data layer. Only the DataAccess2 path checks for a missing schema
            ' and stops.
            If DataAccess.IsDirty Then
                kyt = FormLauncher.LoadFormDefinition(Me.table, DataAccess.Connection, DataAccess.ConnectionString)
            Else
                kyt = DataAccess2.GetTableSchema(Me.table)
                If kyt.Fields Is Nothing Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()
                    Exit Sub
                End If
            End If

            If bilgi.Length > 0 Then kyt.Alignments(2) = bilgi

            GridHelper.SetColumnLayoutValue(CStr(kyt.Fields(2)), CStr(kyt.Alignments(2)), kyt)

            lvtable = CallerVerifier.GetString2(-1142631933)
            ' kid is an Integer, so only digits are concatenated into the query text.
            sonsorgu = CallerVerifier.GetString2(-1142631434) & Me.kid.ToString & CallerVerifier.GetString2(-1144100262)
            sil = CallerVerifier.GetString2(-1144101327)
            butunkayitlar = DataAccess.JoinNonEmpty(Me.lvtable, sonsorgu, sil)
            ' The row count is read right after this first fill, which makes it the baseline
            ' FormClosed compares against.
            Refresher()
            eskisatirsayisi = Me.GridView.DataRowCount

            GridHelper.ApplyColumnLayout(Me.GridView, kyt, liste)
            Me.GridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            ' This is the column that InitNewRow fills with kid and ValidateRow requires to be
            ' non-empty.
            Me.GridView.Columns(CallerVerifier.GetString2(-1144893012)).Visible = False

            ' Sized from liste after ApplyColumnLayout has received it. For example, if liste
            ' holds 4 entries, each list is created with a count of 4.
            Me.bos_buyuk_NULL_LTE = DataAccess.CreateBlankStrings(Me.liste.Count)
            Me.bos_kucuk_NULL_LTE = DataAccess.CreateBlankStrings(Me.liste.Count)

            Me.GridView.OptionsView.ColumnAutoWidth = True
            ' Calling the handlers directly applies the items' initial Checked state, since no
            ' CheckedChanged event has fired yet.
            Me.FindPanelItem_CheckedChanged(Nothing, Nothing)
            Me.AutoFilterItem_CheckedChanged(Nothing, Nothing)

            ' Forces the grid to build its rows before FocusRowByValue searches them.
            Me.GridControl.ForceInitialize()

            If Me.evbilgi <> CallerVerifier.GetString2(-1144004860) Then
                ' belli bir kayıta gidilir
                GridHelper.FocusRowByValue(Me.GridView, Me.evbilgi, ssorgu)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub Refresher()
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' A reload drops the grid's unsaved state, so the collected deletions are cleared with
            ' it.
            ounsetted_NULL_LTE.Clear()
            ' If the fill fails, the empty Catch keeps the previous DataSource. The wait form is
            ' closed in every case.
            If DataAccess.IsDirty Then Me.GridControl.DataSource = DataAccess.FillDataTable(lvtable, CallerVerifier.GetString2(-1144099859), DataAccess.Connection) Else Me.GridControl.DataSource = DataAccess2.FillDataTable(lvtable, CallerVerifier.GetString2(-1144031639))
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Refresher()
    End Sub

    Private Sub DeleteRowsItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteRowsItem.ItemClick
        Try
            If Not MainMenuHelper.IsFeatureAllowed(dicesleme, CallerVerifier.GetString2(-1144254003)) Then
                XtraMessageBox.Show(AppHelper.AppInfo, CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Only Yes continues. The default button is No.
            Dim ggroup As DialogResult = XtraMessageBox.Show(CallerVerifier.GetString2(-1142631483), CallerVerifier.GetString2(-1144075163), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If Not ggroup = Windows.Forms.DialogResult.Yes Then Exit Sub
            ' The selected rows are removed from the grid and recorded in ounsetted_NULL_LTE.
            ' Nothing reaches the database until esitle runs.
            GridHelper.CollectAndDeleteSelectedRows(Me.GridView, ounsetted_NULL_LTE, ssorgu)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Both the export and the print item open the same print preview, then write a log entry with
    ''' code 16.
    ''' </summary>
    Private Sub PrintItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ExportItem.ItemClick, PrintItem.ItemClick
        Me.GridView.ShowPrintPreview()
        MainMenuHelper.WriteLog(16, CallerVerifier.GetString2(-1143594297) & Me.GridControl.Parent.Text)
    End Sub

    Private Sub FindPanelItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            Me.GridView.OptionsFind.AllowFindPanel = True
            Me.GridView.OptionsFind.AlwaysVisible = True
            Me.GridView.ShowFindPanel()
        Else
            Me.GridView.OptionsFind.AllowFindPanel = False
            Me.GridView.OptionsFind.AlwaysVisible = False
            Me.GridView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        ' GridView'un üstüne bir filtre satırı eklenmesini sağlar
        Me.GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub CommitItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CommitItem.ItemClick
        ' CloseEditor pushes the open editor's value into the row, and UpdateCurrentRow runs
        ' ValidateRow. When validation fails, nothing is saved.
        Me.GridView.CloseEditor()
        If Me.GridView.UpdateCurrentRow Then
            esitle(True)
        End If
    End Sub

    Private Sub esitle(yenile As Boolean)
        Try
            ' Disabling the item blocks a second commit while the save runs. Finally re-enables it
            ' even after an error.
            Me.CommitItem.Enabled = False
            If GridHelper.SaveModifiedGridRows(Me, Me.GridView, table, lvtable, ssorgu, kyt, liste, bos_buyuk_NULL_LTE, ounsetted_NULL_LTE, Nothing, Nothing, False) Then
                degisikler_kaydedildi = True
                ' RefreshItem_ItemClick runs Refresher, so a successful save always reloads once,
                ' and twice when yenile is True.
                Me.RefreshItem_ItemClick(Nothing, Nothing)
                If yenile Then Me.Refresher()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460569) & ex.Message.ToString, 10000)
        Finally
            Me.CommitItem.Enabled = True
        End Try
    End Sub

    Private Sub GridView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        ' Suppresses the grid's own error message, leaving the column errors set in ValidateRow as
        ' the only feedback.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub GridView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' The parent ID column must have a value.
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144893012), e, True)

            Dim enlevel As GridColumn = view.Columns(1)
            If enlevel Is Nothing Then Exit Sub

            ' Convert.ToString turns a DBNull cell into an empty string. A null name in the second
            ' column therefore fails the check just like "".
            Dim ad As String = Convert.ToString(view.GetRowCellValue(e.RowHandle, enlevel))

            If ad.Length = 0 Then
                e.Valid = False
                view.SetColumnError(enlevel, CallerVerifier.GetString2(-1142631586))
            End If
        Catch
        End Try
    End Sub

    ' Del için kayıt silme seçeneği
    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        ' The Delete key takes the same permission check and confirmation as the toolbar item.
        If e.KeyCode = Keys.Delete Then
            DeleteRowsItem_ItemClick(Nothing, Nothing)
        End If
    End Sub

    Private Sub Kayit_Ekle(sender As Object, e As ItemClickEventArgs) Handles AddRowItem.ItemClick
        Me.GridView.AddNewRow()
    End Sub

    Private Sub Toolstrip_KayitEkle(sender As Object, e As EventArgs) Handles AddRowMenuItem.Click
        Me.GridView.AddNewRow()
    End Sub

    ''' <summary>
    ''' Despite the handler's name, it is wired to PrintMenuItem, so that menu item deletes rows.
    ''' </summary>
    Private Sub Toolstrip_KayitSil(sender As Object, e As EventArgs) Handles PrintMenuItem.Click
        DeleteRowsItem_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' FindMenuItem is wired here, so that menu item commits the edits.
    ''' </summary>
    Private Sub Toolstrip_Esitle(sender As Object, e As EventArgs) Handles FindMenuItem.Click
        Me.CommitItem_ItemClick(Nothing, Nothing)
    End Sub

    ' Gridview icin tum kayitlari sec
    Private Sub selectAll(sender As Object, e As EventArgs) Handles AutoFilterMenuItem.Click
        Me.GridView.SelectAll()
    End Sub

    ' Gridview icin tum kayitlarin secimini kaldir
    Private Sub DeselectAll(sender As Object, e As EventArgs) Handles CommitMenuItem.Click
        Me.GridView.ClearSelection()
    End Sub

    ' Metin düzenleyicisinin azami uzunluğunu sütunun Tag değerine göre ayarlar
    Private Sub GridView_ShownEditor(sender As Object, e As EventArgs) Handles GridView.ShownEditor
        Try
            Dim xview As DevExpress.XtraGrid.Views.Grid.GridView = Me.GridView
            If TypeOf xview.FocusedColumn.Tag Is Integer AndAlso TypeOf xview.ActiveEditor Is TextEdit Then
                Dim editoraktif As TextEdit = CType(xview.ActiveEditor, TextEdit)
                ' Tag is an Object, converted implicitly. Math.Abs turns a Tag of -50 into a limit
                ' of 50 characters.
                editoraktif.Properties.MaxLength = Math.Abs(xview.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub GridView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles GridView.InitNewRow
        Try
            ' Ties each new row to the current parent. Any error, such as a missing column, is
            ' ignored and leaves the cell empty, and ValidateRow then rejects the row.
            Me.GridView.SetRowCellValue(e.RowHandle, Me.GridView.Columns(CallerVerifier.GetString2(-1144893012)), Me.kid)
        Catch
        End Try
    End Sub
End Class
