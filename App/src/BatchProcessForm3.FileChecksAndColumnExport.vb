' Runs bulk maintenance over mDtbarang rows and the stock tables from a set of button handlers.
' Each handler asks for confirmation, loads rows or walks SelectedItems, and steps ProgressBar
' while it builds a list of SQL statements. It hands that list to
' DataAccess2.RunScriptsWithProgressAndSql and then refreshes the main form by setting isModified
' True, calling ReloadData and CheckRowsByList, and setting isModified back to False. Per-row
' findings go to ReportGridView after BindNoteColumn has prepared it. SqlText and
' AppendQuotedClause build the quoted literals that every statement uses, and each handler catches
' its own errors and shows them in a timed alert.
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports System.Data.SqlClient
Imports System.IO

Partial Public NotInheritable Class BatchProcessForm3
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Checks the gambar_key1 path of every row, current store first and then all other stores, and
    ''' counts each path that names no existing file. When ActiveCheck is unchecked, it also queues
    ''' an update that clears the path on that row.
    ''' </summary>
    Private Sub RunMissingFileCheck(sender As Object, e As System.EventArgs)
        Try

            ' Only Yes goes on; No and Cancel both skip all work. Button2 is the default, so
            ' pressing Enter answers No.
            If XtraMessageBox.Show(TranslationModule.Translate("Yakin ingin autoisi mencari berdasarkan kode Barang ?"), TranslationModule.Translate("Konfirmasi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then

                Dim isi = New List(Of String)

                ' isnull turns NULL paths into an empty string, so the Length test below skips
                ' them instead of failing on DBNull.
                Dim tb As DataTable = DataAccess2.FillDataTable("Select isnull(gambar_key1,'') as gambar_key1,kode_Barang from " & DataAccess.BuildQualifiedPath("mDtbarang", "") & " where toko_kode='" & SqlText(ContextName) & "'", "")
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ' Maximum equals the row count, so each PerformStep of 1 stands for one row. A
                ' table with zero rows leaves the loop unrun and the bar empty.
                ProgressBar.Properties.Maximum = tb.Rows.Count
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                Dim xjml As Integer = 0
                ' Prepared before the loop so the log rows added below land in the report grid.
                GridHelper.BindNoteColumn(ReportGrid, ReportGridView, False)
                For Each row As DataRow In tb.Rows
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    ' DoEvents lets the bar repaint and the form handle input during a long scan;
                    ' queued clicks can run other handlers mid-loop.
                    Application.DoEvents()
                    If row("gambar_key1").ToString.Length > 0 Then
                        ' File.Exists returns False both for missing files and for paths it cannot
                        ' check, such as malformed or inaccessible ones; either way the row counts
                        ' as missing.
                        If Not File.Exists(row("gambar_key1")) Then
                            xjml += 1
                            GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("Tidak bisa menemukan file untuk hapus : {0}"), row("gambar_key1")), ReportGridView, Nothing, String.Empty, False)
                            If Not ActiveCheck.Checked Then
                                ' The update matches only kode_Barang, so it clears gambar_key1 on
                                ' every row that shares that code, whatever its toko_kode.
                                isi.Add("Update mDtbarang Set gambar_key1='' where kode_Barang='" & SqlText(row("kode_Barang")) & "'")
                            End If
                        End If
                    End If
                Next

                ' The second pass stores its query in DataAccess.ControlTypeName before filling.
                ' The != filter excludes ContextName, and rows with a NULL toko_kode fall out of
                ' both passes.
                DataAccess.ControlTypeName = "Select isnull(gambar_key1,'') as gambar_key1,kode_Barang from " & DataAccess.BuildQualifiedPath("mDtbarang", "") & " where toko_kode!='" & SqlText(ContextName) & "'"

                tb = DataAccess2.FillDataTable(DataAccess.ControlTypeName, "")
                ' The bar is reset for the second table, but xjml keeps counting, so the final
                ' total covers both passes.
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ProgressBar.Properties.Maximum = tb.Rows.Count
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                For Each row As DataRow In tb.Rows
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    Application.DoEvents()
                    If row("gambar_key1").ToString.Length > 0 Then
                        If Not File.Exists(row("gambar_key1")) Then
                            xjml += 1
                            GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("Tidak bisa menemukan file untuk hapus : {0}"), row("gambar_key1")), ReportGridView, Nothing, String.Empty, False)
                            If Not ActiveCheck.Checked Then
                                isi.Add("Update mDtbarang Set gambar_key1='' where kode_Barang='" & SqlText(row("kode_Barang")) & "'")
                            End If
                        End If
                    End If
                Next

                ' Scripts run only when at least one clear was queued; with ActiveCheck checked,
                ' the list stays empty and only the count is reported.
                If isi.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, isi, 30, ProgressBar, 1, True, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ' isModified is set True before ReloadData and CheckRowsByList and back to False
                ' after them, so both calls run with the flag raised.
                ServiceRegistry.GetMainForm4().isModified = True
                ServiceRegistry.GetMainForm4().ReloadData(Nothing, Nothing)
                ServiceRegistry.GetMainForm4().CheckRowsByList(ContextName)
                ServiceRegistry.GetMainForm4().isModified = False
                ' The count covers both passes: 3 missing paths in this store plus 2 elsewhere
                ' reports 5.
                GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate("Done Terchek {0} referensi tidak valid"), xjml), 5000)
            End If
        Catch ex As Exception
            ' Any exception, from the fill, the loop or the script run, ends the handler and shows
            ' its message for 10000 ms.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps ActiveCheck's caption in step with its checked state. Any exception is swallowed,
    ''' leaving the previous caption in place.
    ''' </summary>
    Private Sub UpdateCheckCaption(sender As Object, e As System.EventArgs)
        Try
            If ActiveCheck.Checked Then
                ActiveCheck.Text = TranslationModule.Translate("Auto Hapus Nama Barang Tidak Found")
            Else
                ActiveCheck.Text = TranslationModule.Translate("Skip Hapus Nama Barang Tidak Found")
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' For each entry in SelectedItems, queues a delete from stock when DeletedCheck is checked and
    ''' a delete from stockGlobal when ArchivedCheck is checked, both matched on cabang_kode. With
    ''' both checked, 3 items give 6 statements.
    ''' </summary>
    Private Sub AddCheckedEntries(sender As Object, e As System.EventArgs)
        Try
            ' At least one of the two boxes must be checked, or nothing would be queued. And
            ' evaluates both sides, which is harmless here because both are plain property reads.
            If Not DeletedCheck.Checked And Not ArchivedCheck.Checked Then
                XtraMessageBox.Show(TranslationModule.Translate("Silahkan pilih minimal 1 kategori SQL Delete yang akan dihapus"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Return
            End If

            If XtraMessageBox.Show(TranslationModule.Translate("Yakin ingin menghapus stock Barang yang masih ada di Stok Toko ?"), TranslationModule.Translate("Konfirmasi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                Dim isi = New List(Of String)

                Dim p As Integer = 0
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ' The bar advances once per selected item, not per statement. If SelectedItems is
                ' Nothing, reading Length throws, and the catch below reports it.
                ProgressBar.Properties.Maximum = SelectedItems.Length
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                For p = 0 To SelectedItems.Length - 1
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    Application.DoEvents()
                    If DeletedCheck.Checked Then
                        isi.Add("Delete from stock where cabang_kode='" & SqlText(SelectedItems(p)) & "'")
                    End If
                    If ArchivedCheck.Checked Then
                        isi.Add("Delete from stockGlobal where cabang_kode='" & SqlText(SelectedItems(p)) & "'")
                    End If
                Next

                ' The list is non-empty whenever SelectedItems has entries, because the guard
                ' above ensures at least one box is checked.
                If isi.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, isi, 30, ProgressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ServiceRegistry.GetMainForm4().isModified = True
                ServiceRegistry.GetMainForm4().ReloadData(Nothing, Nothing)
                ServiceRegistry.GetMainForm4().CheckRowsByList(ContextName)
                ServiceRegistry.GetMainForm4().isModified = False
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub


    ''' <summary>
    ''' Recomputes each kode_Barang of the current store by applying, in this order,
    ''' ReplaceDoubleSpaces when CheckG is checked, an appended kode_Barang_alternatif when CheckF
    ''' is checked, and upper-casing when CheckH is checked. It queues a rename only when the result
    ''' differs from the old code.
    ''' </summary>
    Private Sub ReportNameMismatches(sender As Object, e As System.EventArgs)
        Try

            If XtraMessageBox.Show(TranslationModule.Translate("Yakin ingin mengubah kode Barang ?"), TranslationModule.Translate("Konfirmasi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then

                Dim isi = New List(Of String)

                Dim tb As DataTable = DataAccess2.FillDataTable("Select kode_Barang,kode_Barang_alternatif from " & DataAccess.BuildQualifiedPath("mDtbarang", "") & " where toko_kode='" & SqlText(ContextName) & "'", "mdtbarang2")
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ProgressBar.Properties.Maximum = tb.Rows.Count
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                Dim xjml As Integer = 0
                GridHelper.BindNoteColumn(ReportGrid, ReportGridView, False)
                For Each row As DataRow In tb.Rows
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    Application.DoEvents()
                    ' Assigning a DBNull code to a String throws InvalidCastException. That ends
                    ' the whole handler in the catch before any queued statement runs.
                    Dim temp As String = row("kode_Barang")
                    Dim temp_hasil As String = temp
                    If CheckG.Checked Then
                        temp_hasil = AppHelper.ReplaceDoubleSpaces(temp)
                    End If
                    If CheckF.Checked Then
                        ' Example: code "ab1" with alternate "x" becomes "ab1x", and with CheckH
                        ' also checked it becomes "AB1X". With no box checked, temp_hasil stays
                        ' equal to temp and nothing is queued.
                        temp_hasil = temp_hasil & "" & row("kode_Barang_alternatif")
                    End If
                    If CheckH.Checked Then
                        temp_hasil = temp_hasil.ToUpper
                    End If

                    ' Rows whose code is already in its final form are neither counted nor logged.
                    If temp <> temp_hasil Then
                        xjml += 1
                        ' The new value is escaped with EscapeQuotes and the old one with SqlText.
                        ' The where clause matches only the old code, so same-code rows in other
                        ' stores are renamed too.
                        isi.Add("Update mDtbarang Set kode_Barang='" & AppHelper.EscapeQuotes(temp_hasil) & "' where kode_Barang='" & SqlText(row("kode_Barang")) & "'")
                        GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("Konversi {0} Fix "), temp_hasil), ReportGridView, Nothing, String.Empty, False)
                    End If
                Next

                If isi.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, isi, 30, ProgressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ServiceRegistry.GetMainForm4().isModified = True
                ServiceRegistry.GetMainForm4().ReloadData(Nothing, Nothing)
                ServiceRegistry.GetMainForm4().CheckRowsByList(ContextName)
                ServiceRegistry.GetMainForm4().isModified = False
                ' xjml equals the number of rename statements queued.
                GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate("Done {0} referensi berubah"), xjml), 5000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub


    ''' <summary>
    ''' Reuses DeletedCheck and ArchivedCheck for a different pair of actions. For each selected
    ''' item, DeletedCheck queues appending the item to kode_Barang and ArchivedCheck queues setting
    ''' kode_Barang to the item.
    ''' </summary>
    Private Sub AddCheckedEntriesAlternate(sender As Object, e As System.EventArgs)
        Try
            If Not DeletedCheck.Checked And Not ArchivedCheck.Checked Then
                XtraMessageBox.Show(TranslationModule.Translate("Silahkan pilih minimal 1 kategori SQL Alternatif yang akan ditambahkan"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Return
            End If

            If XtraMessageBox.Show(TranslationModule.Translate("Yakin ingin menghapus stock Barang yang masih ada di Stok Toko ?"), TranslationModule.Translate("Konfirmasi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                Dim isi = New List(Of String)

                Dim p As Integer = 0
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ProgressBar.Properties.Maximum = SelectedItems.Length
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                For p = 0 To SelectedItems.Length - 1
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    Application.DoEvents()
                    If DeletedCheck.Checked Then
                        ' The statement has no where clause, so it applies to every mDtbarang row.
                        ' With items A then B, both suffixes are appended to each code in list
                        ' order.
                        isi.Add("Update mDtbarang Set kode_Barang=kode_Barang + '" & SqlText(SelectedItems(p)) & "'")
                    End If
                    If ArchivedCheck.Checked Then
                        ' This statement also has no where clause, so every row's code is
                        ' overwritten by each item in turn.
                        isi.Add("Update mDtbarang Set kode_Barang='" & SqlText(SelectedItems(p)) & "'")
                    End If
                Next

                If isi.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, isi, 30, ProgressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ServiceRegistry.GetMainForm4().isModified = True
                ServiceRegistry.GetMainForm4().ReloadData(Nothing, Nothing)
                ServiceRegistry.GetMainForm4().CheckRowsByList(ContextName)
                ServiceRegistry.GetMainForm4().isModified = False
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the current text to BrowseForFolderUntilValid and stores whatever folder it returns.
    ''' With no Try block, any exception goes straight back to the event's caller.
    ''' </summary>
    Private Sub FormatEditorText(sender As Object, e As System.EventArgs)
        TitleText.Text = AppHelper.BrowseForFolderUntilValid(TitleText.Text)
    End Sub

    ''' <summary>
    ''' Finds every .jpg file under the folder in TitleText and matches each file name, without its
    ''' extension, to a kode_Barang in the current store. For each match it queues setting
    ''' gambar_key1 to the file's full path.
    ''' </summary>
    Private Sub MatchFilesToRecords(sender As Object, e As System.EventArgs)
        Try
            ' The search includes all subfolders. A three-letter extension pattern also matches
            ' longer extensions that start with it, so .jpeg files are picked up. A missing or
            ' empty folder path throws, and the catch below reports it.
            Dim dirFiles As String() = Directory.GetFiles(TitleText.Text,
                 "*.jpg", SearchOption.AllDirectories)
            If dirFiles.Length = 0 Then
                XtraMessageBox.Show(String.Format(TranslationModule.Translate("Tidak ada data gambar *.jpg pada path berikut : {0}"), TitleText.Text), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Return
            End If
            If XtraMessageBox.Show(TranslationModule.Translate("Yakin ingin autoisi url gambar ?"), TranslationModule.Translate("Konfirmasi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then

                Dim isi = New List(Of String)

                Dim tb_mstock As DataTable = DataAccess2.FillDataTable("Select * from mDtbarang where toko_kode='" & SqlText(ContextName) & "'", "swer")
                ' The key enables Rows.Find below. If the store holds duplicate codes, setting the
                ' key fails and the handler ends in the catch.
                tb_mstock.PrimaryKey = {tb_mstock.Columns("kode_Barang")}

                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ' The maximum is the row count, but the loop steps once per file, so the bar shows
                ' file progress against the number of rows.
                ProgressBar.Properties.Maximum = tb_mstock.Rows.Count
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                Dim xjml As Integer = 0
                GridHelper.BindNoteColumn(ReportGrid, ReportGridView, False)
                For Each imageFile As String In dirFiles
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    Application.DoEvents()

                    ' Example: a path ending in sub\B001.jpg gives the key B001. Find follows the
                    ' table's CaseSensitive setting, which defaults to False, so b001.jpg also
                    ' matches B001.
                    Dim xkode_Barang As String = Path.GetFileNameWithoutExtension(imageFile)
                    Dim rowXX As DataRow = tb_mstock.Rows.Find(xkode_Barang)
                    ' Files with no matching code are only logged and do not add to xjml.
                    If rowXX Is Nothing Then
                        GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("Tidak bisa menemukan kode Barang : {0}"), imageFile), ReportGridView, Nothing, String.Empty, False)
                    ElseIf File.Exists(imageFile) Then
                        xjml += 1
                        ' Two files with the same name in different subfolders both queue an
                        ' update for the same code.
                        isi.Add("Update mDtbarang Set gambar_key1='" & AppHelper.EscapeQuotes(imageFile) & "' where kode_Barang='" & SqlText(rowXX("kode_Barang")) & "'")
                        GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("Toko gambar : {0}"), imageFile), ReportGridView, Nothing, String.Empty, False)
                    End If
                Next


                If isi.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, isi, 30, ProgressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ServiceRegistry.GetMainForm4().isModified = True
                ServiceRegistry.GetMainForm4().ReloadData(Nothing, Nothing)
                ServiceRegistry.GetMainForm4().CheckRowsByList(ContextName)
                ServiceRegistry.GetMainForm4().isModified = False
                GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate("Done {0} referensi berubah"), xjml), 5000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' For each row of the chosen category (LookUpA) in the current store, builds one UPDATE that
    ''' copies a single source value, row(xkey), into every checked target column.
    ''' </summary>
    Private Sub ExportSelectedColumns(sender As Object, e As System.EventArgs)
        Try
            If Not CheckA.Checked And Not CheckB.Checked And Not CheckD.Checked And Not CheckC.Checked And Not CheckE.Checked Then
                XtraMessageBox.Show(TranslationModule.Translate("Silahkan pilih minimal 1 kategori SQL Delete yang akan dihapus"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Return
            End If
            If XtraMessageBox.Show(TranslationModule.Translate("Yakin ingin autoisi informasi pricetag ?"), TranslationModule.Translate("Konfirmasi"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then

                Dim xkey As String = String.Empty
                ' An EditValue of 0 selects nama_Barang1 as the source; any other value selects
                ' nama_Barang2.
                If LookUpB.EditValue = 0 Then
                    xkey = "nama_Barang1"
                Else
                    xkey = "nama_Barang2"
                End If

                Dim isi = New List(Of String)

                ' The inner joins leave out, and so never update, any row that lacks a match in
                ' mToko, mKategori, mDtbarang_lokasi1 or mDtbarang_lokasi2. The text of
                ' DataAccess.ConfigFileName is inserted into the select list.
                DataAccess.ControlTypeName = "Select a.toko_nama," & DataAccess.ConfigFileName &
                        ",c.merek,d.lokasi_fix1,e.lokasi_fix2,a.* from mDtbarang a inner join mToko b on a.toko_kode=b.toko_kode inner join mKategori c on a.kategori_kode=c.kategori_kode inner join mDtbarang_lokasi1 d on d.kode_Barang=a.kode_Barang inner join mDtbarang_lokasi2 e on e.kode_Barang=a.kode_Barang where a.kategori_kode='" &
                        SqlText(LookUpA.EditValue) & "' and a.toko_kode='" & SqlText(ContextName) & "'"
                Dim tb As DataTable = DataAccess2.FillDataTable(DataAccess.ControlTypeName, "mdtbarang2")
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = True
                ProgressBar.Properties.Maximum = tb.Rows.Count
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                Dim xjml As Integer = 0
                GridHelper.BindNoteColumn(ReportGrid, ReportGridView, False)
                For Each row As DataRow In tb.Rows
                    ' xjml counts every joined row, but this handler never reports it.
                    xjml += 1
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    Application.DoEvents()

                    ' The first checked column opens the clause with " Set col='v'" and each later
                    ' one appends " , col='v'". For example, CheckB and CheckD give " Set
                    ' nama_Barang2='X' , harga='X'".
                    Dim xtemp As String = String.Empty
                    If CheckB.Checked Then
                        ' row(xkey) becomes the String argument at the call. A DBNull source value
                        ' throws here, outside AppendQuotedClause's own Try, and so ends the whole
                        ' handler.
                        xtemp = AppendQuotedClause(xtemp, "nama_Barang2", row(xkey))
                    End If
                    If CheckA.Checked Then
                        xtemp = AppendQuotedClause(xtemp, "nama_Barang", row(xkey))
                    End If
                    If CheckD.Checked Then
                        xtemp = AppendQuotedClause(xtemp, "harga", row(xkey))
                    End If
                    If CheckC.Checked Then
                        xtemp = AppendQuotedClause(xtemp, "lokasi1", row(xkey))
                    End If
                    If CheckE.Checked Then
                        xtemp = AppendQuotedClause(xtemp, "lokasi2", row(xkey))
                    End If
                    ' Both the category and the store row must match for a row to be updated. The
                    ' guard above makes xtemp non-empty unless AppendQuotedClause fell back to an
                    ' empty string.
                    isi.Add("Update mDtbarang" & xtemp & " where kode_Barang='" & SqlText(row("kode_Barang")) & "' and kategori_kode='" & SqlText(LookUpA.EditValue) & "'")
                Next

                If isi.Count > 0 Then
                    DataAccess2.RunScriptsWithProgressAndSql(Me, isi, 30, ProgressBar, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
                ServiceRegistry.GetMainForm4().isModified = True
                ServiceRegistry.GetMainForm4().ReloadData(Nothing, Nothing)
                ServiceRegistry.GetMainForm4().CheckRowsByList(ContextName)
                ServiceRegistry.GetMainForm4().isModified = False
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one column assignment, escaping the value with EscapeQuotes. A Nothing clause makes
    ''' Length throw, so the function returns an empty string and drops any earlier assignments.
    ''' </summary>
    Private Function AppendQuotedClause(clause As String, columnName As String, value As String) As String
        Try
            If clause.Length > 0 Then
                Return clause & " , " & columnName & "='" & AppHelper.EscapeQuotes(value) & "'"
            Else
                Return " Set " & columnName & "='" & AppHelper.EscapeQuotes(value) & "'"
            End If
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' A LookUpB value of 1 clears and disables CheckB. Any other value checks and enables it, so
    ''' switching back always turns CheckB on again. Errors are swallowed.
    ''' </summary>
    Private Sub ToggleOptionEnabled(sender As Object, e As System.EventArgs)
        Try
            If LookUpB.EditValue = 1 Then
                CheckB.Checked = False
                CheckB.Enabled = False
            Else
                CheckB.Checked = True
                CheckB.Enabled = True
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Nothing and DBNull become an empty string. Any other value goes through ToString with each
    ''' single quote doubled, so a'b becomes a''b, ready to sit inside a quoted SQL literal.
    ''' </summary>
    Private Shared Function SqlText(value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return String.Empty
        Return value.ToString().Replace("'", "''")
    End Function

End Class
