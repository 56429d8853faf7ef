' Lets the user restore the form's import settings from an XML file, read a delimited text file
' into a DataTable shown in ItemsGrid, and round-trip that grid table through XML with its schema.
' MainTextBox holds the path of the delimited file and SecondTextBox its separator; the settings
' loader restores both, and ImportCsv reads both. ImportCsv and LoadXmlFile each replace
' ItemsGrid's data source, and SaveXmlFile writes whichever table is bound at that moment. The
' remaining handlers forward grid commands (delete, select, clear selection, export) to GridHelper
' or to the grid views.
Imports DevExpress.XtraEditors
Imports System.IO
Imports System.Xml
Imports System.Xml.Linq

Partial Public NotInheritable Class BatchImportForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Opens a file dialog that starts from the path in MainTextBox and keeps the chosen path in
    ''' _filePath. It then copies the text of known child elements of the XML root into the matching
    ''' editors. Each element has its own Try, so a missing element (Element returns Nothing and
    ''' .Value throws) or an unparsable value leaves only that editor unchanged, and the rest still
    ''' load. A failure to open or parse the document itself reaches the outer Catch, which reports
    ''' it in a message box.
    ''' </summary>
    Private Sub LoadSettingsFromXml(ByVal flag As Boolean)

        Try
            _filePath = AppHelper.ShowOpenFileDialog(CallerVerifier.GetString2(-1144010948), Me.MainTextBox().Text)
            ' An empty path means the dialog was cancelled, so nothing is loaded and the editors
            ' keep their current values.
            If _filePath.Length = 0 Then Exit Sub

            Dim doc As System.Xml.Linq.XDocument = System.Xml.Linq.XDocument.Load(_filePath)
            Dim root As XElement = doc.Root

            Try
                Me.MainTextBox().EditValue = root.Element(CallerVerifier.GetString2(-1144163779)).Value
            Catch
            End Try

            Try
                Me.SecondTextBox.EditValue = root.Element(CallerVerifier.GetString2(-1143323445)).Value
            Catch
            End Try

            Try
                Me.StartDate.EditValue = root.Element(CallerVerifier.GetString2(-1144232891)).Value
            Catch
            End Try

            Try
                Me.MainLookUp.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1144293758)).Value)
            Catch
            End Try

            Try
                ' Boolean.Parse accepts only "True" or "False", ignoring case and surrounding
                ' whitespace. Any other text, such as "1" or "yes", throws, so the check box keeps
                ' its previous state.
                Me.ThirdCheckBox.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143563161)).Value)
            Catch
            End Try

            Try
                Me.FifthTextBox.EditValue = root.Element(CallerVerifier.GetString2(-1143563298)).Value
            Catch
            End Try

            Try
                Me.SecondCheckBox.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143171483)).Value)
            Catch
            End Try

            Try
                Me.TwentySeventhTextBox.EditValue = root.Element(CallerVerifier.GetString2(-1143171479)).Value
            Catch
            End Try

            Try
                Me.FourthTextBox.EditValue = root.Element(CallerVerifier.GetString2(-1143563275)).Value
            Catch
            End Try

            Try
                Me.TwentyFifthTextBox.EditValue = root.Element(CallerVerifier.GetString2(-1143563928)).Value
            Catch
            End Try

            Try
                Me.ThirdTextBox.EditValue = root.Element(CallerVerifier.GetString2(-1143563296)).Value
            Catch
            End Try

            Try
                Me.ThirtyFirstTextBox.EditValue = root.Element(CallerVerifier.GetString2(-1143563877)).Value
            Catch
            End Try

            Try
                Me.SixthTextBox.EditValue = root.Element(CallerVerifier.GetString2(-1143563755)).Value
            Catch
            End Try

            Try
                Me.ThirtiethTextBox.EditValue = root.Element(CallerVerifier.GetString2(-1143563896)).Value
            Catch
            End Try

            Try
                Me.TenthTextBox.EditValue = root.Element(CallerVerifier.GetString2(-1143563736)).Value
            Catch
            End Try

            Try
                Me.SecondLookUp.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1144339634)).Value)
            Catch
            End Try

            Try
                Me.EleventhTextBox.EditValue = root.Element(CallerVerifier.GetString2(-1143563717)).Value
            Catch
            End Try

            Try
                Me.ThirdLookUp.EditValue = AppHelper.ParseIntOrNull(root.Element(CallerVerifier.GetString2(-1144339952)).Value)
            Catch
            End Try

            Try
                Me.EighthTextBox.EditValue = root.Element(CallerVerifier.GetString2(-1143563767)).Value
            Catch
            End Try

            Try
                Me.EmailEdit.EditValue = root.Element(CallerVerifier.GetString2(-1143563843)).Value
            Catch
            End Try

            Try
                Me.NineteenthTextBox.EditValue = root.Element(CallerVerifier.GetString2(-1143563704)).Value
            Catch
            End Try

            Try
                Me.PhoneEdit.EditValue = root.Element(CallerVerifier.GetString2(-1143563864)).Value

            Catch
            End Try
            Try
                Me.SeventhTextBox.EditValue = root.Element(CallerVerifier.GetString2(-1143563654)).Value
            Catch
            End Try

            Try
                Me.FifteenthTextBox.EditValue = root.Element(CallerVerifier.GetString2(-1143563814)).Value
            Catch
            End Try

            Try
                Me.SeventeenthTextBox.EditValue = root.Element(CallerVerifier.GetString2(-1143563625)).Value
            Catch
            End Try

            Try
                Me.NameEdit.EditValue = root.Element(CallerVerifier.GetString2(-1143563785)).Value
            Catch
            End Try

            Try
                Me.TwentyFourthTextBox.EditValue = root.Element(CallerVerifier.GetString2(-1143563919)).Value
            Catch
            End Try

            Try
                Me.ThirtyFifthTextBox.EditValue = root.Element(CallerVerifier.GetString2(-1143563808)).Value
            Catch
            End Try

            Try
                Me.EighteenthTextBox.EditValue = root.Element(CallerVerifier.GetString2(-1143563772)).Value
            Catch
            End Try

            Try
                Me.ThirtyFourthTextBox.EditValue = root.Element(CallerVerifier.GetString2(-1143564265)).Value
            Catch
            End Try

            Try
                Me.TwentiethTextBox.EditValue = root.Element(CallerVerifier.GetString2(-1143563683)).Value
            Catch
            End Try

            Try
                Me.RemarksEdit.EditValue = root.Element(CallerVerifier.GetString2(-1143512358)).Value
            Catch
            End Try

            Try
                Me.ThirtyThirdTextBox.EditValue = root.Element(CallerVerifier.GetString2(-1143564284)).Value
            Catch
            End Try

            Try
                Me.TwentyThirdTextBox.EditValue = root.Element(CallerVerifier.GetString2(-1143563968)).Value
            Catch
            End Try

            Try
                Me.ThirtySecondTextBox.EditValue = root.Element(CallerVerifier.GetString2(-1143564236)).Value
            Catch
            End Try

            Try
                Me.MainCheckBox.Checked = Boolean.Parse(root.Element(CallerVerifier.GetString2(-1143563052)).Value)
            Catch

            End Try

            Try
                Me.TwelfthTextBox.EditValue = root.Element(CallerVerifier.GetString2(-1144123753)).Value
            Catch

            End Try
            Try
                Me.SixteenthTextBox.EditValue = root.Element(CallerVerifier.GetString2(-1143563067)).Value

            Catch
            End Try
            Try
                Me.TwentySixthTextBox.EditValue = root.Element(CallerVerifier.GetString2(-1143563486)).Value
            Catch
            End Try
            Try
                Me.TwentyFirstTextBox.EditValue = root.Element(CallerVerifier.GetString2(-1143563471)).Value
            Catch
            End Try

            Try
                Me.TwentyNinthTextBox.EditValue = root.Element(CallerVerifier.GetString2(-1143563437)).Value
            Catch

            End Try
            Try
                Me.TwentySecondTextBox.EditValue = root.Element(CallerVerifier.GetString2(-1143563520)).Value
            Catch

            End Try
            Try
                Me.TwentyEighthTextBox.EditValue = root.Element(CallerVerifier.GetString2(-1143563455)).Value

            Catch

            End Try
            Try
                Me.TwentySixthTextBox.EditValue = root.Element(CallerVerifier.GetString2(-1143563018)).Value
            Catch

            End Try
            Try
                Me.ReferenceEdit.EditValue = root.Element(CallerVerifier.GetString2(-1143563406)).Value
            Catch
            End Try
            Try
                Me.ThirteenthTextBox.EditValue = root.Element(CallerVerifier.GetString2(-1143563502)).Value
            Catch
            End Try

            Try
                Me.ExtraEdit.EditValue = root.Element(CallerVerifier.GetString2(-1143563422)).Value
            Catch
            End Try

            Try
                Me.FourteenthTextBox.EditValue = root.Element(CallerVerifier.GetString2(-1143563038)).Value
            Catch
            End Try

            Try
                Me.NoteEdit.EditValue = root.Element(CallerVerifier.GetString2(-1143563362)).Value
            Catch
            End Try
            Try
                Me.FilterEdit.EditValue = root.Element(CallerVerifier.GetString2(-1143564250)).Value
            Catch
            End Try

        Catch ex As Exception
            ' Only exceptions from the dialog or from XDocument.Load can reach this handler,
            ' because every per-field error is swallowed above.
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143510359) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ImportCsvClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.ImportCsv()
    End Sub

    ''' <summary>
    ''' Reads the file named in MainTextBox. It splits each line on the first character of
    ''' SecondTextBox and fills a new string-column DataTable that is then bound to ItemsGrid. The
    ''' number of columns is fixed once, from the line that ReadLineAtIndex returns, before any rows
    ''' are read.
    ''' </summary>
    Private Sub ImportCsv()

        Try

            If Me.MainTextBox().Text.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144788323)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' The path is checked before any table or reader is created, so a missing file costs
            ' only this warning.
            If File.Exists(Me.MainTextBox().Text) = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144788412)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub

            End If

            Dim dt As System.Data.DataTable = New System.Data.DataTable
            dt.TableName = CallerVerifier.GetString2(-1143322379)
            Dim str As String = AppHelper.ReadLineAtIndex(Me.MainTextBox().Text, 1, True)
            ' _currentFields is shared with the loop below. Here it only sizes the table, and each
            ' data line overwrites it later.
            _currentFields = str.Split(CChar(Me.SecondTextBox.Text))

            Dim fieldCount As Integer = _currentFields.Length
            Dim i As Integer
            Dim ii As Integer

            ' Builds one column per field, named from a translated prefix, a separator and a
            ' 1-based index. For example, three fields give names ending in 1, 2 and 3.
            For i = 0 To _currentFields.Length - 1
                DataAccess.AddStringColumn(dt, TranslationModule.Translate(CallerVerifier.GetString2(-1143322432)) + CallerVerifier.GetString2(-1144118488) + (i + 1).ToString, True, 0, String.Empty, String.Empty, -1)
            Next

            If AppHelper.IsFileAccessible(Me.MainTextBox().Text) Then
                ' The file is decoded with the fixed code page 1253, whatever encoding the file
                ' actually uses.
                Dim obj As New StreamReader(Me.MainTextBox().Text, System.Text.Encoding.GetEncoding(1253))

                Me.MainProgressBar.Properties.Step = 1
                Me.MainProgressBar.Properties.PercentView = False
                ' The maximum comes from NinthTextBox, not from the file. CInt throws on a
                ' non-numeric value, which aborts the import through the outer Catch. PerformStep
                ' stops at the maximum, so a file with more lines than this value simply leaves
                ' the bar full.
                Me.MainProgressBar.Properties.Maximum = CInt(Me.NinthTextBox().EditValue)
                Me.MainProgressBar.Properties.Minimum = 0
                Me.MainProgressBar.EditValue = 0

                ' Reading starts at the top of the file. The line used to size the columns is
                ' therefore also added as a row, provided it is non-empty and not all blank.
                While Not obj.EndOfStream
                    Dim str1 As String
                    str1 = obj.ReadLine()
                    ' The bar advances for every line, including empty ones that add no row. It
                    ' stays in step with lines read rather than rows added.
                    Me.MainProgressBar.PerformStep()
                    Me.MainProgressBar.Refresh()
                    If str1.Length > 0 Then
                        _currentFields = str1.Split(CChar(Me.SecondTextBox.Text))
                        ' Lines that TextUtil.AreAllBlank reports on are skipped, for example a
                        ' line made only of separators.
                        If Not TextUtil.AreAllBlank(_currentFields) Then
                            Dim dr As System.Data.DataRow = dt.NewRow()
                            For ii = 0 To _currentFields.Length - 1
                                ' Fields beyond the column count are dropped, and short lines
                                ' leave their trailing columns unset. With 3 columns, "a;b;c;d"
                                ' stores a, b and c, while "a;b" leaves the third column
                                ' untouched.
                                If ii <= fieldCount - 1 Then dr.Item(ii) = _currentFields(ii)
                            Next
                            ' A row that the table rejects is reported on its own, and the loop
                            ' goes on with the next line. One bad line therefore shows a message
                            ' box without ending the import.
                            Try
                                dt.Rows.Add(dr)
                            Catch e As Exception
                                XtraMessageBox.Show(CallerVerifier.GetString2(-1143393330) + e.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End Try

                        End If

                    End If
                End While

                obj.Close()

                ' Columns are cleared before rebinding, so the grid rebuilds its columns from the
                ' new table instead of keeping those of a previous source. EndUpdate sits in
                ' Finally so the grid always leaves update mode, even if binding throws.
                Me.ItemsGrid.BeginUpdate()
                Try
                    Me.ItemsGridView.Columns.Clear()
                    Me.ItemsGrid.DataSource = Nothing
                    Me.ItemsGrid.DataSource = dt
                Finally
                    Me.ItemsGrid.EndUpdate()
                End Try
            End If


            ' This alert runs whether or not IsFileAccessible let the file be read. When that
            ' check fails, the grid keeps its previous data.
            GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143322409)), 5000)

        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143510363) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Loads a DataSet from XML with its embedded schema and binds its first table to ItemsGrid.
    ''' This reads back what SaveXmlFile writes. A file with no tables makes Tables(0) throw, which
    ''' is reported through the Catch.
    ''' </summary>
    Private Sub LoadXmlFile(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            Dim str As String = AppHelper.ShowOpenFileDialog(CallerVerifier.GetString2(-1144010948), String.Empty)

            If str.Length = 0 Then Exit Sub

            Dim dts As New System.Data.DataSet

            ' ReadSchema applies the inline schema, so column types written by WriteSchema are
            ' restored and not all read as strings.
            dts.ReadXml(str, XmlReadMode.ReadSchema)

            ' Same rebind sequence as ImportCsv: clear columns, detach, attach, and end the update
            ' in Finally.
            Me.ItemsGrid.BeginUpdate()
            Try
                Me.ItemsGridView.Columns.Clear()
                Me.ItemsGrid.DataSource = Nothing
                Me.ItemsGrid.DataSource = dts.Tables(0)
            Finally
                Me.ItemsGrid.EndUpdate()
            End Try


            GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1143322409), 5000)
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143510351) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the table bound to ItemsGrid, with its schema, to a file chosen in a save dialog, so
    ''' LoadXmlFile can later rebuild the same columns and types.
    ''' </summary>
    Private Sub SaveXmlFile(ByVal sender As Object, ByVal e As System.EventArgs)

        Try

            Dim str As String = AppHelper.ShowSaveFileDialog(CallerVerifier.GetString2(-1144010948), String.Empty)

            If str.Length = 0 Then Exit Sub

            ' The cast assumes the grid is bound directly to a DataTable, as ImportCsv and
            ' LoadXmlFile leave it. Any other source throws InvalidCastException, and a Nothing
            ' source makes WriteXml throw. Both cases end in the error message box.
            Dim dt As System.Data.DataTable = CType(Me.ItemsGrid.DataSource, System.Data.DataTable)
            dt.WriteXml(str, XmlWriteMode.WriteSchema)

            GridHelper.ShowWarningNotice(TranslationModule.Translate(CallerVerifier.GetString2(-1144788953)))

        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143510387) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub DeleteSelectedRows(ByVal sender As Object, ByVal e As System.EventArgs)

        GridHelper.DeleteSelectedRows(Me.ItemsGridView)

    End Sub

    ''' <summary>
    ''' Handles the Delete key on the grid with the same GridHelper call as the DeleteSelectedRows
    ''' handler, so the key and the command behave alike.
    ''' </summary>
    Private Sub OnItemsGridKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ItemsGrid.KeyDown
        If e.KeyCode = Keys.Delete Then GridHelper.DeleteSelectedRows(Me.ItemsGridView)
    End Sub

    Private Sub ClearGridSelection(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.ItemsGridView.ClearSelection()
    End Sub

    Private Sub SelectAllRows(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.ItemsGridView.SelectAll()
    End Sub

    ''' <summary>
    ''' Rebinds ListGrid through GridHelper.BindNoteColumn with False and restores the list tab's
    ''' translated caption. ItemsGrid is not touched.
    ''' </summary>
    Private Sub ResetForm(ByVal sender As Object, ByVal e As System.EventArgs)

        GridHelper.BindNoteColumn(Me.ListGrid, Me.ListGridView, False)
        Me.ListTab.Text = (TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)))
    End Sub

    Private Sub ExportData(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Exports ListGridView, not ItemsGridView. The progress bar and label are passed in for
        ' GridHelper to use while exporting.
        GridHelper.ExportGridToFile(Me.ListGridView, Me.MainProgressBar, Me.TwentySeventhLabel, False, String.Empty, False)
    End Sub

    Private Sub SaveXmlClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' SaveXmlFile and LoadXmlFile ignore their sender and e arguments, so the click handlers
        ' pass Nothing.
        Me.SaveXmlFile(Nothing, Nothing)
    End Sub

    Private Sub LoadXmlClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.LoadXmlFile(Nothing, Nothing)
    End Sub
End Class
