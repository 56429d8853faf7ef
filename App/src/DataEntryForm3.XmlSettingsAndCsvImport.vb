' Provides a data-entry form's settings loading, delimited-text import and XML round-tripping for
' its items grid. Settings come from an XML file whose child elements are copied one by one into
' the editor fields. Two of those fields then drive the import: TransparentColor holds the path of
' the delimited file and TextEdit3 holds the delimiter. ImportCsvFile builds an all-string
' DataTable sized from one line of that file and binds it to ItemsGrid, and ReadXmlFileClick and
' WriteXmlFileClick load and save whatever DataTable the grid is bound to. The remaining handlers
' select or delete grid rows, or forward to helpers for HistoryView.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class DataEntryForm3
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Member Variables "
    ''' <summary>
    ''' Holds the fields of whichever line was split most recently; ImportCsvFile first fills it
    ''' from the line that fixes the column count, then refills it for every data line, so after an
    ''' import it holds the last non-empty line's fields.
    ''' </summary>
    Private _splitParts() As String
#End Region

#Region " Controls "
    ''' <summary>
    ''' Holds the path of the delimited file that ImportCsvFile reads, and is the initial path
    ''' offered by the settings open dialog.
    ''' </summary>
    Friend WithEvents TransparentColor As TextEdit
    ''' <summary>
    ''' Only the first character of this text is used as the field delimiter when lines are split.
    ''' </summary>
    Friend WithEvents TextEdit3 As TextEdit
    Friend WithEvents xte_KeyColumn As ComboBoxEdit
    Friend WithEvents TextEdit37 As TextEdit
    ''' <summary>
    ''' Its value, converted with CInt, becomes the progress bar maximum during import, so it should
    ''' be at least the file's line count for the bar to track the whole read.
    ''' </summary>
    Friend WithEvents NumericUpDown31 As TextEdit
    Friend WithEvents CheckEdit1 As CheckEdit
    Friend WithEvents TextEdit5 As TextEdit
    Friend WithEvents CheckBox21 As CheckEdit
    Friend WithEvents TextEdit28 As TextEdit
    Friend WithEvents NumericUpDown29 As TextEdit
    Friend WithEvents TextEdit8 As TextEdit
    Friend WithEvents TextEdit9 As TextEdit
    Friend WithEvents TextEdit7_3 As TextEdit
    Friend WithEvents DateTimePicker5_3 As TextEdit
    Friend WithEvents TextEdit7 As TextEdit
    Friend WithEvents DateTimePicker1_3 As TextEdit
    Friend WithEvents TextEdit10 As TextEdit
    Friend WithEvents TextEdit11 As TextEdit
    Friend WithEvents TextEdit12 As TextEdit
    Friend WithEvents NumericUpDown20 As TextEdit
    Friend WithEvents TextEdit2_4 As TextEdit
    Friend WithEvents TextEdit13 As TextEdit
    Friend WithEvents TextEdit14 As TextEdit
    Friend WithEvents TextEdit15 As TextEdit
    Friend WithEvents TextEdit16 As TextEdit
    Friend WithEvents TextEdit17 As TextEdit
    Friend WithEvents TextEdit18 As TextEdit
    Friend WithEvents Panel1_7 As TextEdit
    Friend WithEvents Panel10 As TextEdit
    Friend WithEvents Panel9 As TextEdit
    Friend WithEvents NumericUpDown23_3 As TextEdit
    Friend WithEvents TextEdit1_9 As CheckEdit
    Friend WithEvents TextEdit19 As TextEdit
    Friend WithEvents TextEdit20 As TextEdit
    Friend WithEvents ComboBox5_35 As TextEdit
    Friend WithEvents NumericUpDown1 As TextEdit
    Friend WithEvents TextEdit1_7 As TextEdit
    Friend WithEvents TextEdit6 As TextEdit
    Friend WithEvents TextEdit1 As TextEdit
    Friend WithEvents CurrencyKES As TextEdit
    Friend WithEvents xte_WebTitleColumnName As TextEdit
    Friend WithEvents xte_Notes3ColumnName As TextEdit
    ''' <summary>
    ''' Shared by the import loop and ExportGridToFileClick as their progress display.
    ''' </summary>
    Friend WithEvents ProgressBar1 As ProgressBarControl
    Friend WithEvents Label110 As LabelControl
    Friend WithEvents Label108 As LabelControl
#End Region

#Region " Methods "

#Region " Private Methods "
    ''' <summary>
    ''' The quiet argument is not read. A path of length zero from the dialog ends the method with
    ''' no changes. Each element is read in its own Try block, so a missing element (Element returns
    ''' Nothing and .Value throws) or a value Boolean.Parse rejects leaves only that control
    ''' unchanged while the rest still load. For example, a file with no element for CheckEdit1
    ''' still fills every other field. Only a failure to open or parse the file reaches the outer
    ''' handler and its message box.
    ''' </summary>
    Private Sub LoadSettingsFromXml(quiet As Boolean)
        Try
            ' The chosen path is kept in _configPath, and the current CSV path is passed as the
            ' dialog's starting value.
            _configPath = AppHelper.ShowOpenFileDialog(CallerVerifier.GetString2(-1144010948), TransparentColor.Text)
            If _configPath.Length = 0 Then Exit Sub
            Dim xe As XElement = XDocument.Load(_configPath).Root
            Try
                TransparentColor.EditValue = xe.Element(CallerVerifier.GetString2(-1144163779)).Value
            Catch
            End Try
            Try
                TextEdit3.EditValue = xe.Element(CallerVerifier.GetString2(-1143323445)).Value
            Catch
            End Try
            Try
                xte_KeyColumn.EditValue = xe.Element(CallerVerifier.GetString2(-1144232891)).Value
            Catch
            End Try
            Try
                TextEdit37.EditValue = AppHelper.ParseIntOrNull(xe.Element(CallerVerifier.GetString2(-1144293758)).Value)
            Catch
            End Try
            Try
                ' Boolean.Parse accepts only "True" or "False" in any letter case; any other text,
                ' such as "1", throws and leaves the check box as it was.
                CheckEdit1.Checked = Boolean.Parse(xe.Element(CallerVerifier.GetString2(-1143563161)).Value)
            Catch
            End Try
            Try
                TextEdit5.EditValue = xe.Element(CallerVerifier.GetString2(-1143563298)).Value
            Catch
            End Try
            Try
                CheckBox21.Checked = Boolean.Parse(xe.Element(CallerVerifier.GetString2(-1143171483)).Value)
            Catch
            End Try
            Try
                TextEdit28.EditValue = xe.Element(CallerVerifier.GetString2(-1143171479)).Value
            Catch
            End Try
            Try
                NumericUpDown29.EditValue = xe.Element(CallerVerifier.GetString2(-1143563275)).Value
            Catch
            End Try
            Try
                TextEdit8.EditValue = xe.Element(CallerVerifier.GetString2(-1143563928)).Value
            Catch
            End Try
            Try
                TextEdit9.EditValue = xe.Element(CallerVerifier.GetString2(-1143563296)).Value
            Catch
            End Try
            Try
                TextEdit7_3.EditValue = xe.Element(CallerVerifier.GetString2(-1143563877)).Value
            Catch
            End Try
            Try
                DateTimePicker5_3.EditValue = xe.Element(CallerVerifier.GetString2(-1143563755)).Value
            Catch
            End Try
            Try
                TextEdit7.EditValue = xe.Element(CallerVerifier.GetString2(-1143563896)).Value
            Catch
            End Try
            Try
                DateTimePicker1_3.EditValue = xe.Element(CallerVerifier.GetString2(-1143563736)).Value
            Catch
            End Try
            Try
                TextEdit10.EditValue = AppHelper.ParseIntOrNull(xe.Element(CallerVerifier.GetString2(-1144339634)).Value)
            Catch
            End Try
            Try
                TextEdit11.EditValue = xe.Element(CallerVerifier.GetString2(-1143563717)).Value
            Catch
            End Try
            Try
                TextEdit12.EditValue = AppHelper.ParseIntOrNull(xe.Element(CallerVerifier.GetString2(-1144339952)).Value)
            Catch
            End Try
            Try
                NumericUpDown20.EditValue = xe.Element(CallerVerifier.GetString2(-1143563767)).Value
            Catch
            End Try
            Try
                EmailBox.EditValue = xe.Element(CallerVerifier.GetString2(-1143563843)).Value
            Catch
            End Try
            Try
                TextEdit2_4.EditValue = xe.Element(CallerVerifier.GetString2(-1143563704)).Value
            Catch
            End Try
            Try
                PhoneBox.EditValue = xe.Element(CallerVerifier.GetString2(-1143563864)).Value
            Catch
            End Try
            Try
                TextEdit13.EditValue = xe.Element(CallerVerifier.GetString2(-1143563654)).Value
            Catch
            End Try
            Try
                AddressBox.EditValue = xe.Element(CallerVerifier.GetString2(-1143563814)).Value
            Catch
            End Try
            Try
                TextEdit14.EditValue = xe.Element(CallerVerifier.GetString2(-1143563625)).Value
            Catch
            End Try
            Try
                NameBox.EditValue = xe.Element(CallerVerifier.GetString2(-1143563785)).Value
            Catch
            End Try
            Try
                TextEdit15.EditValue = xe.Element(CallerVerifier.GetString2(-1143563919)).Value
            Catch
            End Try
            Try
                TextEdit16.EditValue = xe.Element(CallerVerifier.GetString2(-1143563808)).Value
            Catch
            End Try
            Try
                TextEdit17.EditValue = xe.Element(CallerVerifier.GetString2(-1143563772)).Value
            Catch
            End Try
            Try
                TextEdit18.EditValue = xe.Element(CallerVerifier.GetString2(-1143564265)).Value
            Catch
            End Try
            Try
                Panel1_7.EditValue = xe.Element(CallerVerifier.GetString2(-1143563683)).Value
            Catch
            End Try
            Try
                Panel10.EditValue = xe.Element(CallerVerifier.GetString2(-1143564284)).Value
            Catch
            End Try
            Try
                Panel9.EditValue = xe.Element(CallerVerifier.GetString2(-1143563968)).Value
            Catch
            End Try
            Try
                NumericUpDown23_3.EditValue = xe.Element(CallerVerifier.GetString2(-1143564236)).Value
            Catch
            End Try
            Try
                TextEdit1_9.Checked = Boolean.Parse(xe.Element(CallerVerifier.GetString2(-1143563052)).Value)
            Catch
            End Try
            Try
                TextEdit19.EditValue = xe.Element(CallerVerifier.GetString2(-1144123753)).Value
            Catch
            End Try
            Try
                TextEdit20.EditValue = xe.Element(CallerVerifier.GetString2(-1143563067)).Value
            Catch
            End Try
            Try
                ComboBox5_35.EditValue = xe.Element(CallerVerifier.GetString2(-1143563486)).Value
            Catch
            End Try
            Try
                NumericUpDown1.EditValue = xe.Element(CallerVerifier.GetString2(-1143563471)).Value
            Catch
            End Try
            Try
                TextEdit1_7.EditValue = xe.Element(CallerVerifier.GetString2(-1143563437)).Value
            Catch
            End Try
            Try
                TextEdit6.EditValue = xe.Element(CallerVerifier.GetString2(-1143563520)).Value
            Catch
            End Try
            Try
                TextEdit1.EditValue = xe.Element(CallerVerifier.GetString2(-1143563455)).Value
            Catch
            End Try
            Try
                CurrencyKES.EditValue = xe.Element(CallerVerifier.GetString2(-1143563018)).Value
            Catch
            End Try
            Try
                CommentBox.EditValue = xe.Element(CallerVerifier.GetString2(-1143563406)).Value
            Catch
            End Try
            Try
                xte_WebTitleColumnName.EditValue = xe.Element(CallerVerifier.GetString2(-1143563502)).Value
            Catch
            End Try
            Try
                TitleBox.EditValue = xe.Element(CallerVerifier.GetString2(-1143563422)).Value
            Catch
            End Try
            Try
                xte_Notes3ColumnName.EditValue = xe.Element(CallerVerifier.GetString2(-1143563038)).Value
            Catch
            End Try
            Try
                NotesBox.EditValue = xe.Element(CallerVerifier.GetString2(-1143563362)).Value
            Catch
            End Try
            Try
                SearchBox.EditValue = xe.Element(CallerVerifier.GetString2(-1143564250)).Value
            Catch
            End Try
        Catch ex As Exception
            ' Reached only for failures outside the per-field blocks, such as an unreadable or
            ' malformed XML file.
            DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143509450) & ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the path, builds the columns from a single line, then streams every line of the file
    ''' into rows and rebinds the grid to the new table. Fields past the column count are dropped,
    ''' and short lines leave their remaining columns unset. A row that DataTable rejects is
    ''' reported and skipped, and reading continues with the next line.
    ''' </summary>
    Private Sub ImportCsvFile()
        Try
            ' An empty path stops the import with a message before any file access.
            If TransparentColor.Text.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144788323)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Exit Sub
            End If
            If Not IO.File.Exists(TransparentColor.Text) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144788412)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            Dim tmpDt As New DataTable

            tmpDt.TableName() = CallerVerifier.GetString2(-1143322379)

            Dim tmpRow As DataRow
            Dim i As Integer
            Dim line As String
            Dim j As Integer
            ' The number of fields in this line fixes the table's width for the whole import. For
            ' example, "a;b;c" with ";" gives three columns whose names end in 1, 2 and 3.
            Dim firstLine As String = AppHelper.ReadLineAtIndex(TransparentColor.Text, 1, True)
            _splitParts = firstLine.Split(CChar(TextEdit3.Text))
            Dim columnCount As Integer = _splitParts.Length
            For i = 0 To _splitParts.Length - 1
                ' Each column name is a translated prefix, a separator string and a one-based
                ' index, so the names stay distinct however many fields there are.
                DataAccess.AddStringColumn(tmpDt, TranslationModule.Translate(CallerVerifier.GetString2(-1143322432)) & CallerVerifier.GetString2(-1144118488) & (i + 1).ToString(), True, 0, String.Empty, String.Empty, -1)
            Next
            ' If this check fails, no rows are read and the grid keeps its old data source, but
            ' the alert after this block is still shown.
            If AppHelper.IsFileAccessible(TransparentColor.Text) Then
                ' Lines are decoded with code page 1253, whatever encoding the file itself uses.
                Dim sr As New IO.StreamReader(TransparentColor.Text, System.Text.Encoding.GetEncoding(1253))
                ProgressBar1.Properties.Step = 1
                ProgressBar1.Properties.PercentView = False
                ProgressBar1.Properties.Maximum = CInt(NumericUpDown31.EditValue)
                ProgressBar1.Properties.Minimum = 0
                ProgressBar1.EditValue = 0
                ' The loop reads from the start of the file, so the line used to size the columns
                ' passes through this same path as data.
                Do Until sr.EndOfStream
                    line = sr.ReadLine
                    ' The bar advances once for every line read, including empty lines that add no
                    ' row.
                    ProgressBar1.PerformStep()
                    ProgressBar1.Refresh()
                    ' Empty lines are skipped without a row.
                    If line.Length > 0 Then
                        _splitParts = line.Split(CChar(TextEdit3.Text))
                        ' A row is built only when TextUtil.IsEmpty returns false for the split
                        ' fields.
                        If Not TextUtil.IsEmpty(_splitParts) Then
                            tmpRow = tmpDt.NewRow
                            For j = 0 To _splitParts.Length - 1
                                ' Guards the column index. For example, with three columns the
                                ' line "a;b;c;d;e" stores only "a", "b" and "c", while "a;b" fills
                                ' two columns and leaves the third unset.
                                If j <= columnCount - 1 Then
                                    tmpRow(j) = _splitParts(j)
                                End If
                            Next
                            ' Adding is wrapped on its own so that one rejected row shows a
                            ' message and the loop goes on, instead of abandoning the whole
                            ' import.
                            Try
                                tmpDt.Rows.Add(tmpRow)
                            Catch ex As Exception
                                DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143509502) & ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                            End Try
                        End If
                    End If
                Loop
                sr.Close()
                ' BeginUpdate with EndUpdate in the Finally pauses grid redraws during rebinding
                ' and makes sure they resume even if binding throws.
                ItemsGrid.BeginUpdate()
                Try
                    ' Clearing the view's columns before binding lets the view build columns for
                    ' the new table rather than keep those of the previous data source.
                    ItemsView.Columns.Clear()
                    ItemsGrid.DataSource = Nothing
                    ItemsGrid.DataSource = tmpDt
                Finally
                    ItemsGrid.EndUpdate()
                End Try
            End If
            GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143322409)), 5000)

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1144209104) & ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub
#End Region

#Region " Action TextBox "
    Private Sub ImportCsvClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ImportCsvFile()
    End Sub

#End Region

#Region " Other Action "
    ''' <summary>
    ''' Reads the file with XmlReadMode.ReadSchema, so an inline schema, such as the one
    ''' WriteXmlFileClick writes, restores the table's columns before its rows. Only the first table
    ''' of the resulting DataSet is bound; a file that yields no tables throws on Tables(0), and the
    ''' error goes to the message box.
    ''' </summary>
    Private Sub ReadXmlFileClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim xc_Path As String = AppHelper.ShowOpenFileDialog(CallerVerifier.GetString2(-1144010948), String.Empty)
            If xc_Path.Length = 0 Then Exit Sub
            Dim xc_Ds As DataSet = New DataSet
            xc_Ds.ReadXml(xc_Path, XmlReadMode.ReadSchema)
            ItemsGrid.BeginUpdate()
            Try
                ItemsView.Columns.Clear()
                ItemsGrid.DataSource = Nothing
                ItemsGrid.DataSource = xc_Ds.Tables(0)
            Finally
                ItemsGrid.EndUpdate()
            End Try

            GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143322409)), 5000)

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143509474) & ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub

    ''' <summary>
    ''' The grid's data source must be a DataTable: any other source makes CType throw, and the
    ''' error is reported by the handler below. Writing with XmlWriteMode.WriteSchema includes the
    ''' schema, so ReadXmlFileClick can read the file back with its column definitions.
    ''' </summary>
    Private Sub WriteXmlFileClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim xc_Path As String = AppHelper.ShowSaveFileDialog(CallerVerifier.GetString2(-1144010948), String.Empty)

            If xc_Path.Length = 0 Then Exit Sub
            Dim xc_Dt As DataTable = CType(ItemsGrid.DataSource, DataTable)
            xc_Dt.WriteXml(xc_Path, XmlWriteMode.WriteSchema)

            GridHelper.ShowWarningNotice(TranslationModule.Translate(CallerVerifier.GetString2(-1144788953)))

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143509014) & ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the selected rows through GridHelper.DeleteSelectedRows, the same call the Delete
    ''' key makes.
    ''' </summary>
    Private Sub CopyGridClick(ByVal sender As Object, ByVal e As System.EventArgs)
        GridHelper.DeleteSelectedRows(ItemsView)
    End Sub

    Private Sub SelectAllClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ItemsView.SelectAll()
    End Sub

    Private Sub ClearSelectionClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ItemsView.ClearSelection()
    End Sub

    ''' <summary>
    ''' Only the Delete key acts; every other key passes through to the view unchanged.
    ''' </summary>
    Private Sub DeleteRowsOnKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ItemsView.KeyDown
        If e.KeyCode = Keys.Delete Then
            GridHelper.DeleteSelectedRows(ItemsView)
        End If
    End Sub

    ''' <summary>
    ''' Passes Nothing for both arguments because the target handler does not read them.
    ''' </summary>
    Private Sub SaveXmlMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        WriteXmlFileClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Passes Nothing for both arguments because the target handler does not read them.
    ''' </summary>
    Private Sub LoadXmlMenuClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ReadXmlFileClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Works on HistoryGrid and HistoryView, not on the items grid, and then resets the label text.
    ''' </summary>
    Private Sub ResetViewClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GridHelper.BindNoteColumn(HistoryGrid, HistoryView, False)
        Label108.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144504622))
    End Sub

    ''' <summary>
    ''' Gives the export the same progress bar the CSV import uses, along with Label110, so both
    ''' operations report their progress in the same place.
    ''' </summary>
    Private Sub ExportGridToFileClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GridHelper.ExportGridToFile(HistoryView, ProgressBar1, Label110, False, String.Empty, False)
    End Sub
#End Region

#End Region

End Class
