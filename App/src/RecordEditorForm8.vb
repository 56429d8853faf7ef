' Provides a grid editor for the rows of one table: it loads the rows, lets the user edit, search,
' filter, print and bulk-set one date-style column, then saves the changes. Load reads the table
' schema, sets up the column layout and fills the grid through VerileriYenile. Saving goes
' SaveItem_ItemClick, then GuncelleGen, which collects the Modified rows and builds a list of
' script strings in three passes (AlmayaYonelik, Numerikkontrol, AlmacakYonelik). It then hands
' the list to DataAccess2.RunScriptsWithProgressAndSql in a single call. FormClosing reuses
' GuncelleGen when the user agrees to save pending edits, and ZorKapat lets Load close the form
' without that prompt.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit

Public Class RecordEditorForm8

#Region "Degiskenler"
    Dim Tablo As String
    Dim Anahtar As String
    ''' <summary>
    ''' Table schema from DataAccess2.GetTableSchema; Load stops and closes the form if its Fields
    ''' are Nothing.
    ''' </summary>
    Dim tb As ProcessingState.ColumnLists = Nothing
    Dim Tabloid As String
    ''' <summary>
    ''' Filled by GridHelper.ApplyColumnLayout; its Count sizes the two blank string lists created
    ''' in Load.
    ''' </summary>
    Dim Mustahsil As List(Of String) = New List(Of String)
    Dim Tarih As String
    Dim KondOnay As String
    Dim FiltreSql As String
    Dim SonucTabloId As String
    Dim BuyukLookup As LookUpEdit
    Dim CikisSutunu As String
    Dim VarsayilanFiltre As String
    ''' <summary>
    ''' Accumulates the script strings for one save; GuncelleGen clears it first, so each save sends
    ''' only that save's entries.
    ''' </summary>
    Dim SqlAyristirildi As List(Of String) = New List(Of String)
    Dim SqlAyristirma As List(Of String) = New List(Of String)
    Dim SqlAyristirilanDegerler As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Passed to GridHelper.HasPendingChangesOrDeletions when closing, and cleared on every reload
    ''' so a fresh data source starts with no recorded entries.
    ''' </summary>
    Dim Ayristirildi As List(Of String) = New List(Of String)
    Dim Ayristirma As List(Of String) = New List(Of String)
    Dim AyristirilanDegerler As List(Of String) = New List(Of String)
    Dim UrunAdLookupEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Dim AlmayaYonelikLookupEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Dim MemoEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Dim TekFiyat As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' Ids of the Modified rows for the current save; each of the two Yonelik passes adds one entry
    ''' per id.
    ''' </summary>
    Dim SatirIds As List(Of Integer) = New List(Of Integer)
    ''' <summary>
    ''' Set by Load before it closes the form on a failed permission check, so FormClosing skips the
    ''' unsaved-changes prompt.
    ''' </summary>
    Dim ZorKapat As Boolean = False
#End Region


    ''' <summary>
    ''' Ekle controls the find-panel bar item and Menu controls the auto-filter-row bar item. When
    ''' FiltreOnay differs from a fixed sentinel string, Load focuses the row whose Anahtar column
    ''' holds it. A non-null UyarlamaLookupEdit is refreshed when the form closes.
    ''' </summary>
    Public Sub New(ByVal TabloOnay As String, Optional ByVal AnahtarOnay As String = "Id", Optional ByVal Baslik As String = "", Optional ByVal FiltreOnay As String = "-1", Optional ByVal Ekle As Boolean = True, Optional ByVal Menu As Boolean = True, Optional ByVal Toplam As Boolean = True, Optional ByVal UyarlamaLookupEdit As LookUpEdit = Nothing)
        InitializeComponent()
        Tablo = TabloOnay
        Anahtar = AnahtarOnay
        If Baslik.Length > 0 Then Me.Text = Baslik
        BuyukLookup = UyarlamaLookupEdit
        VarsayilanFiltre = FiltreOnay
        If Ekle = True Then FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        If Menu = True Then AutoFilterRowItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Else AutoFilterRowItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub


#Region "Form Acilip Kapaniyor"

    Private Sub RecordEditorForm8_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
        ' Refreshes the calling lookup after this editor closes, so its list picks up any rows
        ' changed here.
        If BuyukLookup IsNot Nothing Then GridHelper.RefreshLookUpValue(BuyukLookup)
    End Sub

    Private Sub RecordEditorForm8_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If ZorKapat Then Exit Sub
            ' Yes commits the open editor and saves without reloading; the close is cancelled if
            ' the row fails validation or the save fails. Cancel keeps the form open. No closes it
            ' and discards the edits.
            If GridHelper.HasPendingChangesOrDeletions(DataGridView, Ayristirildi) Then
                Dim Soru As Integer = CInt(DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2))
                If Soru = Windows.Forms.DialogResult.Yes Then
                    DataGridView.CloseEditor()
                    If Not (DataGridView.UpdateCurrentRow() AndAlso GuncelleGen(False)) Then e.Cancel = True
                ElseIf Soru = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs after ApplyColumnLayout so these captions, widths and read-only flags override the
    ''' stored layout. An exception on a missing column silently skips the remaining steps.
    ''' </summary>
    Private Sub KolonlariDuzenle(ByVal View As GridView)
        Try
            DataGridView.Columns(CallerVerifier.GetString2(-1144124964)).Caption = CallerVerifier.GetString2(-1144246835)
            DataGridView.Columns(CallerVerifier.GetString2(-1144102463)).Caption = CallerVerifier.GetString2(-1144148153)
            ' This hidden column holds the row id that is read by DegisenSatirIdleri,
            ' Numerikkontrol and the double-click lookup.
            DataGridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            DataGridView.Columns(CallerVerifier.GetString2(-1144124964)).Width = 80
            DataGridView.Columns(CallerVerifier.GetString2(-1144124964)).OptionsColumn.AllowEdit = False
            DataGridView.Columns(CallerVerifier.GetString2(-1144102463)).Width = 200
            DataGridView.Columns(CallerVerifier.GetString2(-1144102463)).OptionsColumn.AllowEdit = False
            DataGridView.Columns(CallerVerifier.GetString2(-1144148117)).Width = 80
            DataGridView.Columns(CallerVerifier.GetString2(-1144148102)).Width = 80
            DataGridView.Columns(CallerVerifier.GetString2(-1144148107)).Width = 80

            ' One two-decimal editor is shared by both amount columns. Adding it to
            ' RepositoryItems makes the grid own it.
            TekFiyat = GridHelper.CreatePrecisionTextEdit(FormLauncher.ColorSchemeIndex, 2)
            DataGrid.RepositoryItems.Add(TekFiyat)
            DataGridView.Columns(CallerVerifier.GetString2(-1144148102)).ColumnEdit = TekFiyat
            DataGridView.Columns(CallerVerifier.GetString2(-1144148107)).ColumnEdit = TekFiyat
        Catch ex As Exception
        End Try
    End Sub

    Private Sub YetkiUygula(ByVal Yetki As Boolean)
        Try
            ' Does nothing until the main menu is configured. Otherwise it only toggles whether
            ' the one column can be edited, using the field-edit restriction.
            If Not MainMenuHelper.IsConfigured Then Exit Sub
            AppHelper.ToggleColumnEditable(DataGridView, CallerVerifier.GetString2(-1144102463), Yetki, MainMenuHelper.IsFieldEditRestricted)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub RecordEditorForm8_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            ' Feature 178 must be allowed; otherwise the splash form is closed, the error shows
            ' the feature number and app info, and the form closes with ZorKapat set.
            If MainMenuHelper.IsFeatureAllowed(178, CallerVerifier.GetString2(-1144247508)) = True Then : Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 178 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ZorKapat = True : Me.Close()
            End If

            FormLauncher.RestoreFormBounds(Me, 500, 600)

            tb = DataAccess2.GetTableSchema(Tablo)
            If tb.Fields IsNot Nothing Then : Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ' Seeds the bulk-update editor with today's short date; TopluGuncelle writes this
            ' value into every row.
            BtnTopluGuncelle.EditValue = AppHelper.GetTodayShortDate()

            ' Layout values must be set and two entries removed before ApplyColumnLayout below
            ' reads tb.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144124964), CallerVerifier.GetString2(-1144246835), tb)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144102463), CallerVerifier.GetString2(-1144148153), tb)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144148117), CallerVerifier.GetString2(-1144148038), tb)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144148102), CallerVerifier.GetString2(-1144149300), tb)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144148107), CallerVerifier.GetString2(-1144149295), tb)

            GridHelper.RemoveColumnLayoutEntry(CallerVerifier.GetString2(-1144124964), tb)
            GridHelper.RemoveColumnLayoutEntry(CallerVerifier.GetString2(-1144102463), tb)

            Tabloid = CallerVerifier.GetString2(-1144913573)
            KondOnay = String.Empty
            CikisSutunu = CallerVerifier.GetString2(-1144102463)
            ' Builds the source name passed to FillDataTable from the three parts; KondOnay is
            ' empty here.
            SonucTabloId = DataAccess.JoinNonEmpty(Tabloid, KondOnay, CikisSutunu)

            ' Data is loaded before ApplyColumnLayout so the grid already has its columns when the
            ' layout is applied.
            VerileriYenile()

            GridHelper.ApplyColumnLayout(DataGridView, tb, Mustahsil)
            SqlAyristirma = DataAccess.CreateBlankStrings(Mustahsil.Count)
            SqlAyristirilanDegerler = DataAccess.CreateBlankStrings(Mustahsil.Count)

            DataGridView.OptionsView.ColumnAutoWidth = True

            GridHelper.FormatNumericColumnDecimals(DataGridView, CallerVerifier.GetString2(-1144148102), 2)
            GridHelper.FormatNumericColumnDecimals(DataGridView, CallerVerifier.GetString2(-1144148107), 2)
            GridHelper.AddFooterSummary(DataGridView, CallerVerifier.GetString2(-1144148102), String.Empty, 2)
            GridHelper.AddFooterSummary(DataGridView, CallerVerifier.GetString2(-1144148107), String.Empty, 2)

            ' Calling both handlers with Nothing brings the view in line with the bar items'
            ' current checked state.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterRowItem_CheckedChanged(Nothing, Nothing)

            KolonlariDuzenle(DataGridView)

            ' Forces the grid to finish creating its view before FocusRowByValue looks up a row.
            DataGrid.ForceInitialize()

            If VarsayilanFiltre <> CallerVerifier.GetString2(-1144004860) Then GridHelper.FocusRowByValue(DataGridView, VarsayilanFiltre, Anahtar)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
            YetkiUygula(MainMenuHelper.IsConfigured)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the wait form while the data source is replaced and closes it in Finally, so the form
    ''' is closed even when the fill throws. Reloading discards any unsaved grid edits.
    ''' </summary>
    Private Sub VerileriYenile()

        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Ayristirildi.Clear()

            DataGrid.DataSource = DataAccess2.FillDataTable(SonucTabloId, CallerVerifier.GetString2(-1144099859))

        Catch ex As Exception
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub

#End Region

#Region "Araclar"

    Private Sub BtnYenile_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnYenile.ItemClick
        VerileriYenile()
    End Sub
    Private Sub BtnYazdir_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        DataGridView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked = True Then
            DataGridView.OptionsFind.AllowFindPanel = True
            DataGridView.OptionsFind.AlwaysVisible = True
            DataGridView.ShowFindPanel()
        Else
            DataGridView.OptionsFind.AllowFindPanel = False
            DataGridView.OptionsFind.AlwaysVisible = False
            DataGridView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterRowItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
        DataGridView.OptionsView.ShowAutoFilterRow = AutoFilterRowItem.Checked
    End Sub

#End Region

#Region "Hucre Dogrulamalari"

    ''' <summary>
    ''' Returns ids only for rows in the Modified state; rows in other states are skipped. For
    ''' example, with three rows where only the second is Modified with id 7, the result is {7}.
    ''' Returns Nothing if reading any row throws.
    ''' </summary>
    Private Function DegisenSatirIdleri() As List(Of Integer)
        Try
            Dim Liste As New List(Of Integer)
            For i = 0 To DataGridView.DataRowCount - 1
                Dim Row As DataRow = DataGridView.GetDataRow(i)
                If Row.RowState = DataRowState.Unchanged Then : ElseIf Row.RowState = DataRowState.Modified Then
                    Liste.Add(AppHelper.ToInt32Safe(DataGridView.GetRowCellValue(i, DataGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144101327)))))
                End If
            Next
            Return Liste
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Adds one string per id in SatirIds, made from fixed fragments, the table name and the id. It
    ''' runs before Numerikkontrol, so these entries come first in the list.
    ''' </summary>
    Private Sub AlmayaYonelik()
        Try
            For i = 0 To SatirIds.Count - 1
                SqlAyristirildi.Add(CallerVerifier.GetString2(-1144251236) & Tablo & CallerVerifier.GetString2(-1144913173) & SatirIds(i) & CallerVerifier.GetString2(-1144100262))
            Next
        Catch ex As Exception : End Try
    End Sub

    ''' <summary>
    ''' Same shape as AlmayaYonelik but with a different middle fragment. It runs after
    ''' Numerikkontrol, so its entries come last.
    ''' </summary>
    Private Sub AlmacakYonelik()
        Try
            For i = 0 To SatirIds.Count - 1
                SqlAyristirildi.Add(CallerVerifier.GetString2(-1144251236) & Tablo & CallerVerifier.GetString2(-1144913236) & SatirIds(i) & CallerVerifier.GetString2(-1144100262))
            Next
        Catch ex As Exception : End Try
    End Sub


    ''' <summary>
    ''' For each Modified row, reads the id, the two amounts and the date-style text and adds one
    ''' string. CInt or CDec throwing on an empty or non-numeric cell makes it return False, and
    ''' GuncelleGen then aborts before anything runs.
    ''' </summary>
    Private Function Numerikkontrol() As Boolean
        Try

            For i = 0 To DataGridView.DataRowCount - 1
                Dim Row As DataRow = DataGridView.GetDataRow(i)
                If Row.RowState = DataRowState.Unchanged Then : ElseIf Row.RowState = DataRowState.Modified Then
                    Dim Id As Integer = CInt(DataGridView.GetRowCellValue(i, DataGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144101327))))
                    Dim Gelir As Decimal = CDec(DataGridView.GetRowCellValue(i, DataGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144148102))))
                    Dim Gider As Decimal = CDec(DataGridView.GetRowCellValue(i, DataGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144148107))))
                    Dim Adi As String = CStr(DataGridView.GetRowCellValue(i, DataGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144148117))))
                    ' The text value has its day and month swapped, then its delimiter escaped,
                    ' and is wrapped in DataAccess.LogFolderName. The amounts are passed through
                    ' NormalizeDecimalPoint so the decimal separator does not depend on the
                    ' culture.
                    SqlAyristirildi.Add(CallerVerifier.GetString2(-1144251236) & Tablo & CallerVerifier.GetString2(-1144682168) & DataAccess.LogFolderName & SqlMetinDegeri(AppHelper.SwapDayMonthFormat(Adi)) & DataAccess.LogFolderName & CallerVerifier.GetString2(-1144154955) & AppHelper.NormalizeDecimalPoint(CStr(Gelir)) & CallerVerifier.GetString2(-1144682153) & AppHelper.NormalizeDecimalPoint(CStr(Gider)) & CallerVerifier.GetString2(-1144132016) & Id & CallerVerifier.GetString2(-1144100262))
                End If
            Next

            Return True

        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Doubles every occurrence of the delimiter inside the value so it cannot end the wrapped text
    ''' early. For example, with a one-character delimiter Q, "aQb" becomes "aQQb". Null or empty
    ''' input, or an empty delimiter, returns the value unchanged.
    ''' </summary>
    Private Function SqlMetinDegeri(ByVal Deger As String) As String
        Dim Sinir As String = CStr(DataAccess.LogFolderName)
        If String.IsNullOrEmpty(Deger) OrElse String.IsNullOrEmpty(Sinir) Then Return Deger
        Return Deger.Replace(Sinir, Sinir & Sinir)
    End Function

#End Region

#Region "Egzoz"

    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        DataGridView.CloseEditor()

        ' UpdateCurrentRow runs ValidateRow, so a row with an empty required cell stops the save.
        If DataGridView.UpdateCurrentRow() Then : GuncelleGen(True) : End If
    End Sub

    ''' <summary>
    ''' Onay chooses whether to reload the grid after a successful run; closing passes False because
    ''' the form is going away. Returns True only when the script runner reports success. SaveItem
    ''' is disabled during the run and re-enabled in Finally so it cannot be triggered twice.
    ''' </summary>
    Private Function GuncelleGen(ByVal Onay As Boolean) As Boolean
        Dim KayitBasarili As Boolean = False
        Try
            SaveItem.Enabled = False

            SqlAyristirildi.Clear()
            SatirIds.Clear()

            SatirIds = DegisenSatirIdleri()

            AlmayaYonelik()

            ' A failed read throws here, so the partly built list is never run and the error is
            ' shown as a timed alert.
            If Not Numerikkontrol() Then Throw New InvalidCastException()

            AlmacakYonelik()

            If DataAccess2.RunScriptsWithProgressAndSql(Me, SqlAyristirildi, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                KayitBasarili = True
                If Onay Then VerileriYenile()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SaveItem.Enabled = True
        End Try
        Return KayitBasarili
    End Function

    Private Sub DataGridView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles DataGridView.InvalidRowException
        ' Suppresses the grid's own error dialog for rows that fail validation; the row stays in
        ' edit mode until it is corrected.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' The date-style column and both amount columns must be non-empty before a row can be
    ''' committed.
    ''' </summary>
    Private Sub DataGridView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles DataGridView.ValidateRow
        Try
            Dim View As GridView = sender

            GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144148117), e, True)
            GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144148102), e, True)
            GridHelper.ValidateColumnNotEmpty(View, CallerVerifier.GetString2(-1144148107), e, True)
        Catch
        End Try
    End Sub

    Private Sub SaveMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub SelectAllMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllMenuItem.Click
        DataGridView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        DataGridView.ClearSelection()
    End Sub


    Private Sub YeniKayitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        DataGridView.AddNewRow()
    End Sub

    Private Sub DataGridView_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles DataGridView.InitNewRow

    End Sub

    Private Sub RecordEditorForm8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F6 runs the same path as the Save button.
        If e.KeyCode = Keys.F6 Then : SaveItem_ItemClick(Nothing, Nothing) : End If
    End Sub


#End Region

#Region "Grup Hesap Islemleri"

    Private Sub TopluGuncelle_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ApplyToAllItem.ItemClick
        Try
            Dim Soru As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144913307)), TranslationModule.Translate(CallerVerifier.GetString2(-1144681898)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            ' Only a Yes answer applies the value; No and Cancel do nothing.
            If Soru = Windows.Forms.DialogResult.Yes Then : TopluGuncelle() : End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Writes the bar editor's value into the date-style column of every data row.
    ''' BeginUpdate/EndUpdate repaint the grid only once. Nothing is saved here; the rows become
    ''' Modified and are saved on the next save.
    ''' </summary>
    Private Sub TopluGuncelle()
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim Kolon As DevExpress.XtraGrid.Columns.GridColumn = DataGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144148117))
            DataGrid.BeginUpdate()

            For i = 0 To DataGridView.DataRowCount - 1
                DataGridView.SetRowCellValue(i, Kolon, BtnTopluGuncelle.EditValue)
            Next i

        Catch
        Finally
            DataGrid.EndUpdate()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

#End Region

#Region "RightClick"

    Private Sub DataGridView_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView.DoubleClick
        ' Opens the lookup search for the focused row's id. Any exception, such as no focused row
        ' or a non-numeric id, is ignored.
        Try : FormLauncher.OpenLookUpSearchGrid(Me, CInt(DataGridView.GetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns(CallerVerifier.GetString2(-1144101327)))), DataGrid, String.Empty, Nothing, False, Nothing, DataGridView, Nothing, CallerVerifier.GetString2(-1144101327), Nothing) : Catch : End Try
    End Sub

    Private Sub RowDetailsMenuItem_Click(sender As Object, e As EventArgs) Handles RowDetailsMenuItem.Click
        DataGridView_DoubleClick(Nothing, Nothing)
    End Sub

#End Region

End Class
