' Lists the image files belonging to each non-deleted RESIMLER record in a grid, then copies them
' into a chosen target folder. On load the form checks the connection and a flag, fills the source
' and target boxes, and calls ListFiles. ListFiles reads the BarkodNO and KaynakResmi pairs,
' expands each one into the paths that UpdateManager.ListVersionFiles returns under the source
' folder, and binds one DataTable row per path. ConfirmCopy runs when the form is shown and from
' StartButton, and on Yes calls CopyFiles. CopyFiles recreates the target folder and calls
' ProcesRecord for each grid row, which writes a status text into that row's AcklmaSebebi cell.
' After the loop, the target path and a rewritten path taken from the first row are saved to the
' registry store, and the application ends.
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class FileCopyForm2
    ''' <summary>
    ''' Set to True only by the Load handler, when the connection test passes and ExecuteScalarFlag
    ''' returns nonzero; while it is False the form closes instead of listing files.
    ''' </summary>
    Dim ayarlarYukle As Boolean = False
    ''' <summary>
    ''' Kept in step with barkods: entry i of dtlist is a found path and entry i of barkods is the
    ''' BarkodNO of the record it came from. ListFiles clears and refills both only when the query
    ''' returns rows.
    ''' </summary>
    Dim dtlist As New List(Of String)
    Dim barkods As New List(Of String)
    ''' <summary>
    ''' Reassigned for every record to the paths returned by ListVersionFiles; when the result is
    ''' Nothing, that record adds no rows.
    ''' </summary>
    Dim SourceFolders As New List(Of String)
    ''' <summary>
    ''' ListFiles sets this from SourceTextBox, and it is the root under which each record's
    ''' KaynakResmi folder is searched.
    ''' </summary>
    Dim DistinationFolder As String
    Dim consoleEnabled As Boolean = False

    Public Sub New(enableConsole As Boolean)
        InitializeComponent()
        consoleEnabled = enableConsole
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the database with one row per found file path, numbered from 1 by J
    ''' across all records. For example, two records yielding 3 and 2 paths give IDs 1 to 5, and
    ''' barkods and dtlist each hold 5 entries. If the query has no rows, a warning is shown and the
    ''' method returns before binding, so the grid keeps its previous data.
    ''' </summary>
    Private Sub ListFiles()
        ' Declared outside the Try so the Finally block can close the reader even when the query
        ' or a read throws.
        Dim DRR As OleDb.OleDbDataReader = Nothing
        Try

            DistinationFolder = SourceTextBox.Text


            Dim dt As New DataTable
            dt.TableName = "Rsmler"
            Dim DtRow As DataRow

            Dim J As Integer = 0

            ' Creating DataTable.
            DataAccess.AddIntColumn(dt, "ID", -1, False, 0, False)
            DataAccess.AddStringColumn(dt, "BarkodNO", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, "KaynakResmi", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, "HedefResmi", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, "HmlBoyutu", False, 0, String.Empty, String.Empty, -1)
            ' AcklmaSebebi starts empty for every row; ProcesRecord later writes each copy result
            ' into this column.
            DataAccess.AddStringColumn(dt, "AcklmaSebebi", True, 0, String.Empty, String.Empty, -1)

            DRR = DataAccess2.ExecuteReaderOnDatabase("Select  BarkodNO, KaynakResmi from RESIMLER Where ISDELETED=0", MainMenuHelper.DatabaseName, DataAccess2.DefaultSetting)


            If DRR.HasRows Then
                barkods.Clear()
                dtlist.Clear()
                Do While (DRR.Read())
                    ' The search root is the source folder combined with the record's KaynakResmi
                    ' value.
                    SourceFolders = UpdateManager.ListVersionFiles(AppHelper.CombinePathSegments(DistinationFolder, DRR.Item("KaynakResmi")), True, False)
                    If SourceFolders IsNot Nothing Then
                        For counter As Integer = 0 To SourceFolders.Count - 1

                            J = J + 1
                            barkods.Add(DRR.Item("BarkodNO"))
                            dtlist.Add(SourceFolders(counter))

                            'Creating DataRow.
                            DtRow = dt.NewRow()
                            DtRow.Item("ID") = J
                            DtRow.Item("BarkodNO") = DRR.Item("BarkodNO")
                            DtRow.Item("HedefResmi") = SourceFolders(counter)
                            DtRow.Item("KaynakResmi") = DRR.Item("KaynakResmi")
                            DtRow.Item("HmlBoyutu") = DataAccess2.ExecuteStringQuery("", SourceFolders(counter), String.Empty, True)
                            DtRow.Item("AcklmaSebebi") = String.Empty
                            dt.Rows.Add(DtRow)
                        Next
                    End If
                Loop
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Listelenecek row bulunamadı"), TranslationModule.Translate("QUAVABEX-UYARI"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Exit Sub
            End If

            ' The column lookups below depend on the names given to the dt columns above; renaming
            ' one means changing both places.
            FileGrid.DataSource = dt
            FileGridView.Columns("KaynakResmi").Caption = "İsmi"
            FileGridView.Columns("ID").Visible = False
            FileGridView.Columns("BarkodNO").Width = 130
            FileGridView.Columns("HedefResmi").Width = 370
            FileGridView.Columns("KaynakResmi").Width = 70
            FileGridView.Columns("HmlBoyutu").Width = 70
            FileGridView.Columns("AcklmaSebebi").Width = 400

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("QUAVABEX-UYARI"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If DRR IsNot Nothing Then DRR.Close()
        End Try
    End Sub

    ''' <summary>
    ''' If the connection test fails, or the flag query returns 0 (after any splash form is closed),
    ''' the form is closed. In the failed-connection branch ayarlarYukle stays False, so the close
    ''' below also runs after the warning. Translation is applied in Finally on every path.
    ''' </summary>
    Private Sub FrmTableImporter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            If DataAccess.TestActiveConnection(False) = True Then
                If DataAccess.ExecuteScalarFlag("") = 0 Then

                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate("Tablo aktarmak için aktarılacak firmayı seçmeniz gerekmektedir!"), TranslationModule.Translate("QUAVABEX-UYARI"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()
                Else
                    ayarlarYukle = True
                End If

            Else
                StartButton.Enabled = False
                XtraMessageBox.Show(TranslationModule.Translate("Tablo aktarmak için firma parametreleri girilmemiş." & vbCrLf & "Lütfen Seçenekler ekranından firma bilgilerini giriniz."), TranslationModule.Translate("QUAVABEX-UYARI"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

            If ayarlarYukle = False Then
                StartButton.Enabled = False
                Me.Close()
            Else
                SourceTextBox.Text = MainMenuHelper.ServerAddress
                ' Restores the target path that CopyFiles saved under SolbetorLibHedefYolu; it is
                ' empty until the first completed copy.
                TargetTextBox.Text = DataAccess.RegistryStore.GetValue("SolbetorLibHedefYolu", "")
                ListFiles()
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("QUAVABEX-UYARI"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' An existing target folder is deleted with all its contents and then recreated, but only when
    ''' the user answers Yes; No or Cancel returns before anything is copied.
    ''' </summary>
    Private Sub CopyFiles()
        Try
            If Directory.Exists(TargetTextBox.Text) Then
                If XtraMessageBox.Show(String.Format(TranslationModule.Translate("{0} klasörü zaten mevcut! Kopyalamaya devam etmek için silip yeniden oluşturulacaktır." & vbCrLf &
                                                                  "Devam etmek istiyor musunuz?"), TargetTextBox.Text), TranslationModule.Translate("QUAVABEX-Uyarı"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    Directory.Delete(TargetTextBox.Text, True)
                    Directory.CreateDirectory(TargetTextBox.Text)
                Else
                    Exit Sub
                End If
            Else
                Directory.CreateDirectory(TargetTextBox.Text)
            End If

            ProgressBar.Properties.Step = 1
            ProgressBar.Properties.PercentView = True
            ' The maximum equals the row count, so setting EditValue to counter + 1 reaches the
            ' top after the last row; with 4 rows the values go 1, 2, 3, 4.
            ProgressBar.Properties.Maximum = FileGridView.DataRowCount
            ProgressBar.Properties.Minimum = 0
            ProgressBar.EditValue = 0
            For counter As Integer = 0 To FileGridView.DataRowCount - 1
                Call ProcesRecord(counter)
                ' The loop runs on the UI thread, so DoEvents lets the grid cells and the progress
                ' bar repaint between records.
                Application.DoEvents()
                ProgressBar.EditValue = counter + 1
                ProgressBar.Update()
            Next

            DataAccess.RegistryStore.SetValue("SolbetorLibHedefYolu", TargetTextBox.Text, Microsoft.Win32.RegistryValueKind.String)

            ' Takes row 0's HedefResmi and swaps every occurrence of the source text for the
            ' target text, then stores the result under SolbetorLibReplace.
            Dim sourceFileName As String = FileGridView.GetRowCellValue(0, "HedefResmi")
            sourceFileName = sourceFileName.Replace(SourceTextBox.Text, TargetTextBox.Text)

            DataAccess.RegistryStore.SetValue("SolbetorLibReplace", sourceFileName, Microsoft.Win32.RegistryValueKind.String)
            ' DataAccess.BaseUrl serves here as the buffer in which the summary message shown
            ' below is assembled.
            DataAccess.BaseUrl = TranslationModule.Translate("Çok dilli Resim dosyalar kopyalandı." & vbCrLf &
                                         "Seçilen hedef klasör : ") & TargetTextBox.Text & vbCrLf
            DataAccess.BaseUrl = DataAccess.BaseUrl & TranslationModule.Translate("Çevirilecek resim dosya : " & vbCrLf) & sourceFileName & vbCrLf
            DataAccess.BaseUrl = DataAccess.BaseUrl & TranslationModule.Translate("Bu dosyadaki içeriği seçilen hedef klasöre kopyalayana kadar Kilitlerinizi kaldırmayınız!") & vbCrLf
            DataAccess.BaseUrl &= TranslationModule.Translate("Çok dilli tasarımı SOLBETOR Settings kısmından açınız...")
            ' After this message, End terminates the whole application, so the Catch below only
            ' handles failures that happen before this point.
            XtraMessageBox.Show(DataAccess.BaseUrl, TranslationModule.Translate("QUAVABEX-UYARI"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("QUAVABEX-UYARI"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Copies one grid row's file to CombinePathSegments(CombinePathSegments(target, KaynakResmi),
    ''' file name of HedefResmi) and records the outcome in that row's AcklmaSebebi cell. Exceptions
    ''' are shown here, so CopyFiles' loop moves on to the next row.
    ''' </summary>
    Private Sub ProcesRecord(RowNumber As Integer)
        Try
            ' message starts empty on each call, so the += below holds only this row's text.
            Dim message As String = String.Empty
            Dim sourceFileName As String = FileGridView.GetRowCellValue(RowNumber, "KaynakResmi")
            Dim sourceFilePath As String = FileGridView.GetRowCellValue(RowNumber, "HedefResmi")

            Dim currentName As String = System.IO.Path.GetFileName(sourceFilePath)
            Dim SourceTasarimFolderPath As String = AppHelper.CombinePathSegments(TargetTextBox.Text, sourceFileName)
            Dim destFileName As String = AppHelper.CombinePathSegments(SourceTasarimFolderPath, currentName)

            If Directory.Exists(SourceTasarimFolderPath) = False Then Directory.CreateDirectory(SourceTasarimFolderPath)
            ' An existing destination file is removed first, so the copy never meets a file
            ' already in place.
            If File.Exists(destFileName) Then File.Delete(destFileName)

            ' When TryCreateFolder fails, the cell gets only the source file name, without a
            ' copied or not-copied verdict.
            If DatabaseScripts.TryCreateFolder(destFileName) Then
                If DatabaseScripts.CopyEntries(destFileName, sourceFilePath, False) Then
                    message += String.Format(TranslationModule.Translate("Hedef Dosya: {0} ----Kaynak Dosya :{1} kopyalandı." & vbCrLf), destFileName, sourceFilePath)
                    FileGridView.SetRowCellValue(RowNumber, "AcklmaSebebi", message)
                Else
                    message += String.Format(TranslationModule.Translate("Hedef Dosya: {0} ----Kaynak Dosya :{1} kopyalanmadı." & vbCrLf), destFileName, sourceFilePath)
                    FileGridView.SetRowCellValue(RowNumber, "AcklmaSebebi", message)
                End If
            Else
                message = message & TranslationModule.Translate("Kaynak Dosya : " & vbCrLf) & currentName
                FileGridView.SetRowCellValue(RowNumber, "AcklmaSebebi", message)
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("QUAVABEX-UYARI"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub StartButton_Click(sender As Object, e As EventArgs) Handles StartButton.Click
        Call ConfirmCopy()
    End Sub

    Private Sub CopyButton_Click(sender As Object, e As EventArgs) Handles CopyButton.Click
        ' Browsing replaces the source path, and the grid is rebuilt from it straight away.
        SourceTextBox.Text = AppHelper.BrowseForFolderUntilValid(SourceTextBox.Text)
        Call ListFiles()
    End Sub

    ''' <summary>
    ''' Validated fires when focus leaves the edited box, so a typed source path also relists the
    ''' files.
    ''' </summary>
    Private Sub SourceTextBox_Validated(sender As Object, e As EventArgs) Handles SourceTextBox.Validated
        Call ListFiles()
    End Sub

    Private Sub FrmTableImporter_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        ' Offers the copy prompt as soon as the form appears, in addition to StartButton.
        Call ConfirmCopy()
    End Sub

    ''' <summary>
    ''' Refuses when the target equals a nonempty source, because CopyFiles deletes and recreates
    ''' the target folder. Otherwise it builds a prompt and runs CopyFiles only on Yes; any
    ''' exception raised here outside CopyFiles' own handler is swallowed by the empty Catch.
    ''' </summary>
    Private Sub ConfirmCopy()
        If TargetTextBox.Text = SourceTextBox.Text And SourceTextBox.Text.Length > 0 Then
            XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate("QUAVABEX-UYARI"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            Try
                Dim message As String = ""
                message += String.Format(TranslationModule.Translate(""), TargetTextBox.Text, vbCrLf)
                message += String.Format(TranslationModule.Translate(""), SourceTextBox.Text, vbCrLf)
                message = message & TranslationModule.Translate("") & vbCrLf
                message += TranslationModule.Translate("")
                If XtraMessageBox.Show(message, TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then CopyFiles()
            Catch
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Only updates the box; nothing is relisted or copied until ConfirmCopy runs.
    ''' </summary>
    Private Sub TargetBrowseButton_Click(sender As Object, e As EventArgs) Handles TargetBrowseButton.Click
        TargetTextBox.Text = AppHelper.BrowseForFolderUntilValid(TargetTextBox.Text)
    End Sub
End Class
