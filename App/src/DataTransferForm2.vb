' Moves product data between a DevExpress grid, text files, XML files and the database, and turns
' grid rows into INSERT scripts. On load, four lookups are bound and given defaults. Refresh fills
' the grid from a prod query filtered by ModeLookUp and SourceLookUp. Import loads a
' separator-delimited text file into generic string columns and stores the column count in
' LastIndexEdit and ColumnCountEdit. Apply reads those two edits to pick which grid columns feed
' its INSERT statements. Export, Save XML and Load XML write the grid out or replace its source.
Imports System.IO
Imports System.Text
Imports System.Xml
Imports DevExpress.XtraEditors

Public NotInheritable Class DataTransferForm2

    Sub New()

        ' Cette méthode est requise par le concepteur Windows Forms.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().

    End Sub

    ''' <summary>
    ''' Each lookup's Tag is set first and then passed as the second argument to BindLookUpFromFile.
    ''' KeyColumnLookUp and ModeLookUp are bound identically to anag_shop, and ValueColumnLookUp and
    ''' SourceLookUp to liv, each with its own default.
    ''' </summary>
    Private Sub DataTransferForm2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            KeyColumnLookUp.Tag = "shop_id|" & TranslationModule.Translate("database") & "|" & TranslationModule.Translate("host") & "|"
            GridHelper.BindLookUpFromFile(KeyColumnLookUp, KeyColumnLookUp.Tag, "anag_shop", "{shop_id}|#|||unique", String.Empty, False, 12)
            ' The value 0 is what the rest of the form tests: ModeLookUp 0 adds the shop_id=-1
            ' filter in LoadGridData, and KeyColumnLookUp 0 makes Apply target the anag_cli
            ' tables.
            KeyColumnLookUp.EditValue = 0

            ModeLookUp.Tag = "shop_id|" & TranslationModule.Translate("database") & "|" & TranslationModule.Translate("host") & "|"
            GridHelper.BindLookUpFromFile(ModeLookUp, ModeLookUp.Tag, "anag_shop", "{shop_id}|#|||unique", String.Empty, False, 12)
            ModeLookUp.EditValue = 0

            ValueColumnLookUp.Tag = "liv_id"
            GridHelper.BindLookUpFromFile(ValueColumnLookUp, ValueColumnLookUp.Tag, "liv", String.Empty, String.Empty, False, 12)
            ValueColumnLookUp.EditValue = 1

            SourceLookUp.Tag = "liv_id"
            GridHelper.BindLookUpFromFile(SourceLookUp, SourceLookUp.Tag, "liv", String.Empty, String.Empty, False, 12)
            SourceLookUp.EditValue = 1
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Running in Finally means the form is translated even when a binding throws and only
            ' the timed alert was shown.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Both queries drop rows with stato_express_id 2 or a non-null fat_shop and keep only stato_id
    ''' equal to SourceLookUp's value. ModeLookUp 0 further restricts them to shop_id -1. In des,
    ''' '°' is replaced by the text &amp;deg;.
    ''' </summary>
    Private Sub LoadGridData()
        Try
            Dim pfl As String = String.Empty
            If ModeLookUp.EditValue = 0 Then
                pfl = "SELECT prod.prod_id,prod.cod_art,REPLACE(prod.des,'°','&deg;') AS des FROM prod WHERE stato_express_id<>2 AND fat_shop IS NULL AND shop_id=-1 AND (stato_id=" & SourceLookUp.EditValue & ")"
            Else
                pfl = "SELECT prod.prod_id,prod.cod_art,REPLACE(prod.des,'°','&deg;') AS des FROM prod WHERE stato_express_id<>2 AND fat_shop IS NULL AND (stato_id=" & SourceLookUp.EditValue & ")"
            End If
            ' BeginUpdate/EndUpdate sit in Try/Finally so the grid is unlocked even if the query
            ' throws. Columns are cleared and the source reset so the view takes its columns from
            ' the new table rather than the previous source.
            DataGrid.BeginUpdate()
            Try
                DataGridView.Columns.Clear()
                DataGrid.DataSource = Nothing
                DataGrid.DataSource = DataAccess2.FillDataTable(pfl, "prod").DefaultView()
            Finally
                DataGrid.EndUpdate()
            End Try
            SetColumnWidths()
            ' Any exception in this method is caught and ignored, so a failed query shows no
            ' message.
            GridHelper.ShowErrorAlert(TranslationModule.Translate("Carica tabella espressa completata"), 5000)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Widths assume the three-column layout of LoadGridData's SELECT. With fewer columns the first
    ''' missing index throws into the empty Catch: a two-column table gets 65 and 300, and then
    ''' Columns(2) stops the method.
    ''' </summary>
    Private Sub SetColumnWidths()
        Try
            DataGridView.Columns(0).Width = 65
            DataGridView.Columns(1).Width = 300
            DataGridView.Columns(2).Width = 300
        Catch ex As Exception
        End Try
    End Sub

    Private Sub RefreshButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshButton.Click
        LoadGridData()
    End Sub

    Private Sub ExportButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportButton.Click
        Try
            Dim END1 As Encoding = Encoding.GetEncoding("Windows-1252")
            ' FileMode.Create overwrites an existing file. If the returned path is empty, the
            ' FileStream constructor throws and the outer Catch shows the message.
            Dim src_file = New FileStream(AppHelper.BrowseForSaveFile("TEXTFILES (*.txt)|*.txt|All Files (*.*)|*.*", String.Empty), FileMode.Create)

            Dim W1 As New StreamWriter(src_file, END1)

            Try
                ' Each line is cod_art, separator, des, separator, prod_id. The separator text is
                ' removed from des and prod_id only. For example, with separator ";" and des
                ' "A;B", the line holds "AB".
                For x As Integer = 0 To DataGridView.DataRowCount() - 1
                    W1.WriteLine(DataGridView.GetRowCellValue(x, "cod_art") & SeparatorEdit.Text & DataGridView.GetRowCellValue(x, "des").ToString.Replace(SeparatorEdit.Text, String.Empty) & SeparatorEdit.Text & DataGridView.GetRowCellValue(x, "prod_id").ToString.Replace(SeparatorEdit.Text, String.Empty))
                Next
                W1.Flush()
            Finally
                W1.Close()
            End Try

            ' Button2 (No) is the default, and only an explicit Yes opens the file.
            If XtraMessageBox.Show(String.Format(TranslationModule.Translate("Il file [{0}] è stato creato con successo, vuoi aprilo in questo momento?"), src_file.Name), TranslationModule.Translate("Domanda"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                AppHelper.OpenFileIfNotEmpty(src_file.Name)
            End If
            GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate("Creazione file [{0}] completata con successo"), src_file.Name), 5000)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub ImportButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImportButton.Click
        Try
            Dim src_file As String = AppHelper.BrowseForFilteredFile("TEXTFILES (*.txt)|*.txt|All Files (*.*)|*.*", String.Empty, False, TranslationModule.Translate("Selezionare il file da importare"), String.Empty)
            If src_file.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Non è stato selezionato alcun file da importare"), TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            ElseIf Not File.Exists(src_file) Then
                XtraMessageBox.Show(TranslationModule.Translate("Il file selezionato non esiste"), TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            Dim t As New DataTable()
            t.TableName = "LISTINO"
            ' The non-empty line count becomes the progress bar maximum below.
            Dim conta As Integer = AppHelper.CountNonEmptyLines(src_file)
            Dim primariga As String = AppHelper.ReadLineAtIndex(src_file, 1, True)

            ' Only the first character of SeparatorEdit is used as the split character. The number
            ' of fields in this one line fixes the table's column count nc for the whole import.
            Dim righe() As String = primariga.Split(CChar(SeparatorEdit.Text))
            Dim nc As Integer = righe.Length
            ' Apply subtracts 1 from each of these values, so it reads the last two grid columns.
            ' With nc = 4, LastIndexEdit is 3 and ColumnCountEdit is 4, and Apply uses zero-based
            ' columns 2 and 3.
            LastIndexEdit.EditValue = nc - 1
            ColumnCountEdit.EditValue = nc

            Dim x As Integer
            For x = 0 To righe.Length - 1
                ' Captions are numbered from 1, so field 0 becomes "COLONNA N.°1" after
                ' translation.
                DataAccess.AddStringColumn(t, TranslationModule.Translate("COLONNA") & " N.°" & (x + 1).ToString, True, 0, String.Empty, String.Empty, -1)
            Next

            ' When IsFileAccessible is not True, no rows are read and the grid keeps its old
            ' source, yet the completion alert below still appears.
            If AppHelper.IsFileAccessible(src_file) = True Then
                ' The file is decoded with code page 1253, while Export writes Windows-1252.
                Dim sr As New StreamReader(src_file, Encoding.GetEncoding(1253))
                Dim st As String
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = False
                ProgressBar.Properties.Maximum = conta
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                While sr.EndOfStream() = False
                    st = sr.ReadLine()
                    'aggiorna progress bar
                    ProgressBar.PerformStep()
                    ProgressBar.Refresh()
                    If st.Length > 0 Then
                        righe = st.Split(CChar(SeparatorEdit.Text))
                        ' Lines whose fields are all empty according to TextUtil.AreAllEmpty add
                        ' no row.
                        If TextUtil.AreAllEmpty(righe) = True Then
                        Else
                            Dim datarow As DataRow = t.NewRow()
                            For x = 0 To righe.Length - 1
                                ' Extra fields beyond nc are dropped, and missing ones leave their
                                ' column unset. With nc = 3, "a;b;c;d" loses d, and "a;b" leaves
                                ' the third column empty.
                                If x <= nc - 1 Then
                                    datarow.Item(x) = righe(x)
                                End If
                            Next
                            Try
                                ' A row that fails to add shows its error, and reading continues
                                ' with the next line.
                                t.Rows.Add(datarow)
                            Catch ex As Exception
                                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End Try
                        End If
                    End If
                End While
                sr.Close()

                DataGrid.BeginUpdate()
                Try
                    DataGridView.Columns.Clear()
                    DataGrid.DataSource = Nothing
                    DataGrid.DataSource = t.DefaultView()
                Finally
                    DataGrid.EndUpdate()
                End Try

                ' Column 0 is labelled cod_art and made read-only. Apply takes its quoted value
                ' from this column. The width loop is wrapped in Try so a table with fewer columns
                ' than nc stops quietly.
                DataGridView.Columns(0).Width = 80
                DataGridView.Columns(0).Caption = TranslationModule.Translate("cod_art")
                DataGridView.Columns(0).OptionsColumn.AllowEdit = False
                Try
                    For x = 1 To nc - 1
                        DataGridView.Columns(x).Width = 200
                    Next
                Catch ex As Exception
                End Try
            End If
            GridHelper.ShowErrorAlert(TranslationModule.Translate("Caricamento file di testo completato"), 5000)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Apply is refused when CodeChars(2) is "root" or RemoteSync.IsDisabled is True. Otherwise,
    ''' after confirmation, every grid row is turned into zero, one or two INSERT statements. All
    ''' statements are collected first and then run in a single call.
    ''' </summary>
    Private Sub ApplyButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ApplyButton.Click
        If CStr(FormLauncher.CodeChars(2)) = "root" Then
            XtraMessageBox.Show(TranslationModule.Translate("Non è possibile effettuare la sincronizzazione in quanto è stato effettuato l'accesso come Amministratore"), TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If RemoteSync.IsDisabled = True Then
            XtraMessageBox.Show(TranslationModule.Translate("Prego attendere il termine di pubblicazione di tutti gli oggetti in magazzino centrale"), TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Try
            If XtraMessageBox.Show(String.Format(TranslationModule.Translate("Stai sincronizzando le tabelle tra [{0}] e [{1}], sei pronto?"), KeyColumnLookUp.Text, ValueColumnLookUp.Text), TranslationModule.Translate("Domanda"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim ss As New List(Of String)
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = False
                ProgressBar.Properties.Maximum = DataGridView.DataRowCount
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                For i As Integer = 0 To (DataGridView.DataRowCount - 1)
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    ' DoEvents lets the progress bar repaint while the loop runs on the UI thread.
                    Application.DoEvents()

                    ' The cell at column LastIndexEdit-1 decides whether a row gets a statement
                    ' for anag_cli or anag_forn. KeyColumnLookUp 0 chooses anag_cli; any other
                    ' value chooses anag_forn.
                    If AppHelper.IsNullOrEmptyValue(DataGridView.GetRowCellValue(i, DataGridView.Columns(LastIndexEdit.EditValue - 1))) = False Then
                        If KeyColumnLookUp.EditValue = 0 Then
                            ' The VALUES list holds the key cell passed through EscapeQuotes,
                            ' column 0 in single quotes with embedded quotes doubled, and the
                            ' ValueColumnLookUp value. pfu_id joins the column list only when
                            ' DataAccess.IsDirty is True.
                            ss.Add("INSERT INTO anag_cli (codice" & IIf(DataAccess.IsDirty = True, ",pfu_id", String.Empty) & ") VALUES (" & AppHelper.EscapeQuotes(DataGridView.GetRowCellValue(i, DataGridView.Columns(LastIndexEdit.EditValue - 1))) & ",'" & Convert.ToString(DataGridView.GetRowCellValue(i, DataGridView.Columns(0))).Replace("'", "''") & "'," & ValueColumnLookUp.EditValue & ")")
                        Else
                            ss.Add("INSERT INTO anag_forn (codice" & IIf(DataAccess.IsDirty = True, ",pfu_id", String.Empty) & ") VALUES (" & AppHelper.EscapeQuotes(DataGridView.GetRowCellValue(i, DataGridView.Columns(LastIndexEdit.EditValue - 1))) & ",'" & Convert.ToString(DataGridView.GetRowCellValue(i, DataGridView.Columns(0))).Replace("'", "''") & "'," & ValueColumnLookUp.EditValue & ")")
                        End If
                    End If

                    ' The same pattern applies to the cell at column ColumnCountEdit-1, which
                    ' feeds the _age tables.
                    If AppHelper.IsNullOrEmptyValue(DataGridView.GetRowCellValue(i, DataGridView.Columns(ColumnCountEdit.EditValue - 1))) = False Then
                        If KeyColumnLookUp.EditValue = 0 Then
                            ss.Add("INSERT INTO anag_cli_age (cod_cli" & IIf(DataAccess.IsDirty = True, ",pfu_id", String.Empty) & ") VALUES (" & AppHelper.EscapeQuotes(DataGridView.GetRowCellValue(i, DataGridView.Columns(ColumnCountEdit.EditValue - 1))) & ",'" & Convert.ToString(DataGridView.GetRowCellValue(i, DataGridView.Columns(0))).Replace("'", "''") & "'," & ValueColumnLookUp.EditValue & ")")
                        Else
                            ss.Add("INSERT INTO anag_forn_age (cod_forn" & IIf(DataAccess.IsDirty = True, ",pfu_id", String.Empty) & ") VALUES (" & AppHelper.EscapeQuotes(DataGridView.GetRowCellValue(i, DataGridView.Columns(ColumnCountEdit.EditValue - 1))) & ",'" & Convert.ToString(DataGridView.GetRowCellValue(i, DataGridView.Columns(0))).Replace("'", "''") & "'," & ValueColumnLookUp.EditValue & ")")
                        End If
                    End If
                Next

                ' Scripts run only when at least one statement was built, and the same progress
                ' bar is passed on.
                If ss.Count > 0 Then DataAccess2.RunScriptsWithProgressAndSql(Me, ss, 30, ProgressBar, 1, True, Nothing, String.Empty, Nothing, True, String.Empty)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub SaveXmlButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveXmlButton.Click
        Try
            Dim scp_FN As String = AppHelper.ShowSaveFileDialog("XML files (*.xml)|*.xml|All Files (*.*)|*.*", String.Empty)
            If scp_FN.Length = 0 Then
                Exit Sub
            End If
            Dim scp_dv As DataView
            Dim scp_DAT As DataTable
            ' After LoadXml the source is a DataTable; after Refresh or Import it is a DataView,
            ' which ToTable copies. With no source at all, ToTable is called on Nothing and the
            ' Catch reports the error.
            If TypeOf DataGrid.DataSource Is DataTable Then
                scp_DAT = DirectCast(DataGrid.DataSource, DataTable)
            Else
                scp_dv = DirectCast(DataGrid.DataSource, DataView)
                scp_DAT = scp_dv.ToTable
            End If
            ' WriteSchema stores column types with the data so that ReadSchema in LoadXml can
            ' rebuild the table.
            scp_DAT.WriteXml(scp_FN, XmlWriteMode.WriteSchema)
            SetColumnWidths()
            GridHelper.ShowWarningNotice(TranslationModule.Translate("Esportazione completata"))
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub LoadXmlButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadXmlButton.Click
        Try
            Dim scp_FN As String = AppHelper.ShowOpenFileDialog("XML files (*.xml)|*.xml|All Files (*.*)|*.*", String.Empty)
            If scp_FN.Length = 0 Then
                Exit Sub
            End If
            Dim ds As New DataSet()
            Dim settings As New XmlReaderSettings()
            ' Prohibiting DTDs and setting no resolver means the reader processes no DTD and
            ' fetches nothing outside the chosen file.
            settings.DtdProcessing = DtdProcessing.Prohibit
            settings.XmlResolver = Nothing
            Using reader As XmlReader = XmlReader.Create(scp_FN, settings)
                ds.ReadXml(reader, XmlReadMode.ReadSchema)
            End Using

            DataGrid.BeginUpdate()
            Try
                DataGridView.Columns.Clear()
                DataGrid.DataSource = Nothing
                ' Only the first table is shown. A file with no table makes Tables(0) throw into
                ' the Catch.
                DataGrid.DataSource = ds.Tables(0)
            Finally
                DataGrid.EndUpdate()
            End Try
            GridHelper.ShowErrorAlert(TranslationModule.Translate("Caricamento file di testo completato"), 5000)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
