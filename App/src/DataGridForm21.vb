' Loads the rows of one configured table into an editable grid, where the user can add, select,
' delete and save rows. Load checks a feature permission and the table schema, builds the select
' query from the schema fields into tamSorgu, and fills the grid through GridControlClear, which
' every reload reuses. Deletions and edits go through GridHelper using the shared list listelimi,
' which GridControlClear empties on each reload. Closing checks the same pending state and offers
' to save first, and after the form has closed the lookup passed in at construction is refreshed.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class DataGridForm21

    Private IrsBak As LookUpEdit
    ''' <summary>
    ''' Schema key passed to GetTableSchema, to the query builder and to SaveModifiedGridRows, so
    ''' all three work on the same table definition.
    ''' </summary>
    Private tabloAdi As String = "ISKOETADKOD"
    ''' <summary>
    ''' Schema returned by GetTableSchema; when its Fields are Nothing, Load closes the form without
    ''' loading data.
    ''' </summary>
    Private ButonKontrol As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Filled by ApplyColumnLayout; its Count sets how many blank entries textgirdi1 and textgirdi2
    ''' get.
    ''' </summary>
    Private sutonAd As List(Of String) = New List(Of String)
    Private onaydurum As String
    Private tablename As String
    ''' <summary>
    ''' Layout key handed to ApplyColumnWidths when stored column widths are applied.
    ''' </summary>
    Private dlfield As String = "GridLayout"
    Private tabletip As String
    Private sorgudil As String
    Private tamSorgu As String
    Private kosul As String
    Private siralama As String
    Private textgirdi1 As List(Of String) = New List(Of String)
    Private textgirdi2 As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Shared by the delete handlers, the pending-change check and the save; GridControlClear
    ''' empties it before each reload.
    ''' </summary>
    Private listelimi As List(Of String) = New List(Of String)
    Private listelimiding As List(Of String) = New List(Of String)
    Private listelimisql As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Lookup editor for the ALAN_ADI column; Ceklist binds it and keeps its query in Tag.
    ''' </summary>
    Private Deg As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit

    ''' <summary>
    ''' tablem becomes tablename, the column used to find the row to focus and passed to the delete
    ''' and save helpers; tabletype is the value to focus unless it is "Hepsi". SilebilirmiYok shows
    ''' or hides the find-panel toggle, and TazeleyebilirmiYok does the same for the auto-filter
    ''' toggle. An empty bashlik keeps the designer title.
    ''' </summary>
    Public Sub New(Optional ByVal tablem As String = "Id", Optional ByVal bashlik As String = "",
                   Optional ByVal tabletype As String = "-1", Optional ByVal SilebilirmiYok As Boolean = True,
                   Optional ByVal TazeleyebilirmiYok As Boolean = True,
                   Optional ByVal YazdirabilirmiYok As Boolean = True, Optional ByVal Status As LookUpEdit = Nothing)

        InitializeComponent()
        tablename = tablem
        If bashlik.Length > 0 Then
            Me.Text = bashlik
        End If

        IrsBak = Status
        tabletip = tabletype
        If SilebilirmiYok = True Then
            barCheckItem2.Visibility = BarItemVisibility.Always
        Else
            barCheckItem2.Visibility = BarItemVisibility.Never
        End If

        If TazeleyebilirmiYok = True Then
            barCheckItem1.Visibility = BarItemVisibility.Always
        Else
            barCheckItem1.Visibility = BarItemVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Saves the bounds that Load restores with RestoreFormBounds, then refreshes the Status lookup
    ''' given to the constructor, if there was one.
    ''' </summary>
    Private Sub Frms_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If IrsBak IsNot Nothing Then
            GridHelper.RefreshLookUpValue(IrsBak)
        End If
    End Sub

    ''' <summary>
    ''' Set when the feature check or the table schema check fails in Load, so closing skips the
    ''' unsaved-changes prompt for a form that never showed its data.
    ''' </summary>
    Private vazgecilsinmi As Boolean = False
    ''' <summary>
    ''' Yes saves and closes, No closes without saving, and Cancel keeps the form open; the default
    ''' button is the second one.
    ''' </summary>
    Private Sub Frms_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If vazgecilsinmi = True Then Return
            If GridHelper.HasPendingChangesOrDeletions(GridView1, listelimi) Then
                Dim result As DialogResult = XtraMessageBox.Show(TranslationModule.Translate("Kaydedilmemiş değişiklikler olabilir. Değişiklikleri kaydetmek istiyormusunuz ?"), TranslationModule.Translate("Veri Kontrol Kontol 79104"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If result = DialogResult.Yes Then
                    GridView1.CloseEditor()
                    ' UpdateCurrentRow returns False when row validation fails, and then nothing
                    ' is saved. The form stays open then, and also when the save fails.
                    If GridView1.UpdateCurrentRow Then
                        ' Saves without reloading because the form is closing; if changes are
                        ' still pending afterwards, the save did not take, so closing is
                        ' cancelled.
                        ilk_degerleri_aktar(False)
                        If GridHelper.HasPendingChangesOrDeletions(GridView1, listelimi) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf result = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds a lookup over the TABLOLAR table with the columns TABLO_ADI and FIELD_CHECK and sets
    ''' it as the ALAN_ADI editor. It needs that column to exist, so Load calls it after the data
    ''' source and column layout are set.
    ''' </summary>
    Private Sub Ceklist()
        Try
            Deg.Tag = "SELECT * FROM " & DataAccess.FormatLabelText("TABLOLAR", String.Empty, False) & " ORDER BY 1"

            GridHelper.BindRepositoryLookUpFromFile(Deg, CStr(Deg.Tag), "TABLO_ADI", "FIELD_CHECK", String.Empty, False, 14)

            ' Registers the item with the grid control before it is used as a column editor.
            GridControl1.RepositoryItems.Add(Deg)
            GridView1.Columns("ALAN_ADI").ColumnEdit = Deg

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Applies the column widths stored under dlfield to GridView1.
    ''' </summary>
    Private Sub FastItemList(ByVal Grup As GridView)
        Try
            GridHelper.ApplyColumnWidths(GridControl1, GridView1, Me, dlfield, False, False)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Order matters: the feature and schema checks run first, then the query is built, the data is
    ''' loaded, the columns are laid out, and only then are the lookup, widths and toggles applied
    ''' to the existing columns.
    ''' </summary>
    Private Sub Frms_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Try
            If MainMenuHelper.IsFeatureAllowed(60, "AySa135") = False Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Bu programın kullanım süresi doldu, lütfen yetkili bir kişi ile irtibata geçiniz. / Geçen Gün No : ") & CStr(60) & " AK652" & AppHelper.AppInfo,
                                            TranslationModule.Translate("Yetkisi Yok / TM892"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Tells FormClosing to skip the unsaved-changes prompt.
                vazgecilsinmi = True
                Me.Close()
            End If

            FormLauncher.RestoreFormBounds(Me, 600, 700)

            ButonKontrol = DataAccess2.GetTableSchema(tabloAdi)
            If ButonKontrol.Fields Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate("Config dosyasinda tanimlama EksikBak 4124"),
                                         TranslationModule.Translate("Yetkisi Yok / TM892"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                vazgecilsinmi = True
                Me.Close()
                Exit Sub
            End If

            GridHelper.SetColumnLayoutValue("ALAN_ADI", "VERI_TIPI", ButonKontrol)
            GridHelper.SetColumnLayoutValue("KURUM", "ONAY_DURUMU", ButonKontrol)

            ' tamSorgu is built from sorgudil plus kosul and siralama, and both of those are left
            ' empty here, so the query comes from the schema fields alone.
            kosul = String.Empty
            siralama = String.Empty
            sorgudil = String.Empty
            If sorgudil.Length = 0 Then
                sorgudil = SqlClauseBuilder.BuildArrayValueList(tabloAdi, ButonKontrol.Fields, True)
            End If

            tamSorgu = DataAccess.JoinNonEmpty(sorgudil, kosul, siralama)

            GridControlClear()

            GridHelper.ApplyColumnLayout(GridView1, ButonKontrol, sutonAd)

            ' TABLO_ADI stays in the data source for saving but is hidden from the user.
            GridView1.Columns("TABLO_ADI").Visible = False

            Ceklist()
            FastItemList(GridView1)

            ' One blank string per laid-out column; for example, 5 columns in sutonAd give 5
            ' blanks, and textgirdi1 is passed to SaveModifiedGridRows.
            textgirdi1 = DataAccess.CreateBlankStrings(sutonAd.Count)
            textgirdi2 = DataAccess.CreateBlankStrings(sutonAd.Count)

            GridView1.OptionsView.ColumnAutoWidth = True
            ' Calling the handlers directly makes the find panel and the auto-filter row match the
            ' toggles' checked state at start-up.
            barCheckItem2_CheckedChanged(Nothing, Nothing)
            barCheckItem1_CheckedChanged(Nothing, Nothing)
            GridControl1.ForceInitialize()

            ' Focuses the row whose tablename column holds tabletip; the default "-1" is looked up
            ' too, and only "Hepsi" skips the lookup.
            If tabletip <> "Hepsi" Then
                GridHelper.FocusRowByValue(GridView1, tabletip, tablename)
            End If
        Catch ex As Exception
            ' Errors appear in an alert shown for 10000 ms, which is 10 seconds.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so the form's captions are translated even when loading
            ' failed.
            TranslationModule.TranslateForm(Me, barManager1, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Reloads the whole table from tamSorgu and replaces the data source, which drops any unsaved
    ''' edits; the wait form is closed in Finally, so it closes even if the query throws.
    ''' </summary>
    Private Sub GridControlClear()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            listelimi.Clear()
            GridControl1.DataSource = DataAccess2.FillDataTable(tamSorgu, "tablemaster")
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Refresh reloads without asking, so edits that have not been saved are lost.
    ''' </summary>
    Private Sub Duzenleme_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barButtonItem1.ItemClick
        GridControlClear()
    End Sub

    ''' <summary>
    ''' Only Yes continues; the selected rows and listelimi go to CollectAndDeleteSelectedRows, and
    ''' the close check later reads the same list.
    ''' </summary>
    Private Sub barButtonItem4_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barButtonItem4.ItemClick
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("Silmek istediğinizden emin misiniz?"),
                                            TranslationModule.Translate("Uyarı 12742"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
                                            MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                GridHelper.CollectAndDeleteSelectedRows(GridView1, listelimi, tablename)

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Handles both print buttons with one preview.
    ''' </summary>
    Private Sub barButtonItem5_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barButtonItem3.ItemClick, barButtonItem8.ItemClick
        GridView1.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Turns the find panel on or off in step with the toggle; AlwaysVisible keeps it open while it
    ''' is on.
    ''' </summary>
    Private Sub barCheckItem2_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles barCheckItem2.CheckedChanged
        If barCheckItem2.Checked = True Then
            GridView1.OptionsFind.AllowFindPanel = True
            GridView1.OptionsFind.AlwaysVisible = True
            GridView1.ShowFindPanel()
        Else
            GridView1.OptionsFind.AllowFindPanel = False
            GridView1.OptionsFind.AlwaysVisible = False
            GridView1.HideFindPanel()
        End If
    End Sub

    Private Sub barCheckItem1_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barCheckItem1.CheckedChanged
        GridView1.OptionsView.ShowAutoFilterRow = barCheckItem1.Checked
    End Sub

    ''' <summary>
    ''' CloseEditor commits the value in the open cell, and UpdateCurrentRow runs ValidateRow; the
    ''' save and reload happen only if the row is valid.
    ''' </summary>
    Private Sub barButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barButtonItem2.ItemClick
        GridView1.CloseEditor()
        If GridView1.UpdateCurrentRow() Then
            ilk_degerleri_aktar(True)
        End If
    End Sub

    ''' <summary>
    ''' With tazele set, a successful save is followed by a reload. When SaveModifiedGridRows
    ''' returns False the method stops, the grid is left as it is, and no reload happens.
    ''' </summary>
    Private Sub ilk_degerleri_aktar(ByVal tazele As Boolean)
        Try
            If GridHelper.SaveModifiedGridRows(Me, GridView1, tabloAdi, sorgudil, tablename, ButonKontrol, sutonAd, textgirdi1, listelimi, listelimiding, listelimisql, False) = False Then
                Exit Sub
            End If
            If tazele = True Then
                GridControlClear()
            End If
        Catch ex2 As Exception

        End Try

    End Sub

    ''' <summary>
    ''' NoAction stops the grid's own error dialog when ValidateRow rejects a row, and the row stays
    ''' open for correction.
    ''' </summary>
    Private Sub GridView1_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles GridView1.InvalidRowException
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' ALAN_ADI and KURUM must both be filled in, otherwise the row is rejected and cannot be
    ''' committed.
    ''' </summary>
    Private Sub GridView1_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GridView1.ValidateRow
        Try
            Dim grv As GridView = DirectCast(sender, GridView)
            GridHelper.ValidateColumnNotEmpty(grv, "ALAN_ADI", e, True)
            GridHelper.ValidateNonEmptyString(grv, "KURUM", e)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Pressing Delete on the grid asks for the same confirmation as the delete button and then
    ''' deletes the selected rows in the same way.
    ''' </summary>
    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate("Silmek istediğinizden emin misiniz?"),
                                            TranslationModule.Translate("Uyarı 12742"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
                                            MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(GridView1, listelimi, tablename)

            End If

        End If
    End Sub

    ''' <summary>
    ''' The context-menu items reuse the toolbar handlers, so they save and delete in the same way.
    ''' </summary>
    Private Sub MusteriEkle_Click(sender As Object, e As EventArgs) Handles MusteriEkle.Click
        barButtonItem2_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AyrintiEkle_Click(sender As Object, e As EventArgs) Handles AyrintiEkle.Click
        barButtonItem4_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub SatirEkle_Click(sender As Object, e As EventArgs) Handles SatirEkle.Click
        GridView1.AddNewRow()
    End Sub

    Private Sub SilSatir_Click(sender As Object, e As EventArgs) Handles SilSatir.Click
        GridView1.SelectAll()
    End Sub

    Private Sub TemizleSatir_Click(sender As Object, e As EventArgs) Handles TemizleSatir.Click
        GridView1.ClearSelection()
    End Sub

    Private Sub GridView1_ShownEditor(sender As Object, e As EventArgs) Handles GridView1.ShownEditor
        Try
            ' A column whose Tag is an Integer sets the text editor's MaxLength to its absolute
            ' value; for example, a Tag of -30 gives 30, and other editors are left as they are.
            If TypeOf GridView1.FocusedColumn.Tag Is Integer AndAlso TypeOf GridView1.ActiveEditor Is TextEdit Then
                Dim ro As RepositoryItemTextEdit = DirectCast(GridView1.ActiveEditor, TextEdit).Properties
                ro.MaxLength = Math.Abs(GridView1.FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Hata 152:" & ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub YeniSatirEkle_Click(sender As Object, e As ItemClickEventArgs) Handles YeniEkleClone.ItemClick
        GridView1.AddNewRow()
    End Sub

    ''' <summary>
    ''' F5 adds a row, F6 saves and reloads, and F7 deletes after confirmation.
    ''' </summary>
    Private Sub Iskoeatik_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then YeniSatirEkle_Click(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then barButtonItem2_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then barButtonItem4_ItemClick(Nothing, Nothing)
    End Sub
End Class
