' Loads tabular data into gridView1 from XML or from a delimited text file, saves the bound table
' back to XML, and handles the grid and panel buttons around it. UpdateControlStates is the entry
' point: it reloads settings, then picks the XML or delimited loader from the ending of the path
' in textEdit1. Both loaders clear the grid's columns and rebind gridControl1 inside
' BeginUpdate/EndUpdate, so columns are regenerated from the new source. ExportXmlGridData only
' works on a DataTable source, which ImportXmlGridData and LoadDelimitedFile set but
' ImportXmlWithSplash does not.
Imports System.IO
Imports System.Text
Imports System.Xml
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class DataEntryForm6
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Reloads settings first so that textEdit1 and the other inputs hold the stored values before
    ''' they are read. The two suffix tests are separate Ifs, not an ElseIf chain. The first suffix
    ''' is the same value passed to the XML file dialogs below. Panel visibility is then synced to
    ''' FirstCheckBox, and any exception is silently dropped.
    ''' </summary>
    Private Sub UpdateControlStates(ByVal sender As Object, ByVal e As EventArgs)
        Try
            LoadSettingsFromXml(False)
            If textEdit1.Text.EndsWith(CallerVerifier.GetString2(-1144010948)) Then
                ImportXmlWithSplash(Nothing, Nothing)
            End If
            If textEdit1.Text.EndsWith(CallerVerifier.GetString2(-1144130682)) Then
                LoadDelimitedFileClick(Nothing, Nothing)
            End If
            ToggleAdvancedPanels(Nothing, Nothing)
        Catch
        End Try
    End Sub
    Private Sub ToggleEnabledFromCheck(ByVal sender As Object, ByVal e As EventArgs) Handles checkEdit3.CheckedChanged
        groupControl3.Enabled = checkEdit3.Checked
    End Sub
    Private Sub LoadDelimitedFileClick(ByVal sender As Object, ByVal e As EventArgs)
        LoadDelimitedFile()
    End Sub
    ''' <summary>
    ''' Shows one-based row numbers in the indicator column, so row handle 0 is drawn as "1".
    ''' Negative handles, which DevExpress uses for group and new-item rows, keep their default
    ''' text.
    ''' </summary>
    Private Sub DrawRowNumber(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs)
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = sender
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then e.Info.DisplayText = (e.RowHandle + 1).ToString
    End Sub
    ''' <summary>
    ''' The dialog returns an empty string on cancel, which ends the method early. ReadSchema uses
    ''' the schema saved by ExportXmlGridData, so column types round-trip. A file with no tables
    ''' fails at Tables(0) and is reported by the catch.
    ''' </summary>
    Private Sub ImportXmlGridData(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim fileName As String = AppHelper.ShowOpenFileDialog(CallerVerifier.GetString2(-1144010948), String.Empty)
            If fileName.Length = 0 Then Return
            Dim data As DataSet = New DataSet
            data.ReadXml(fileName, XmlReadMode.ReadSchema)
            gridControl1.BeginUpdate()
            Try
                ' Clearing columns and nulling DataSource before rebinding makes the grid build
                ' fresh columns for the new table instead of keeping the old layout. EndUpdate
                ' sits in Finally so the grid is never left frozen.
                gridView1.Columns.Clear()
                gridControl1.DataSource = Nothing
                gridControl1.DataSource = data.Tables(0)
            Finally
                gridControl1.EndUpdate()
                gridControl1.ForceInitialize()
            End Try

            GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143322409)), 5000)
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143528434) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub
    ''' <summary>
    ''' Requires gridControl1.DataSource to be a DataTable. A DataView, as bound by
    ''' ImportXmlWithSplash, fails the conversion, and the catch shows the error box. WriteSchema
    ''' stores the column types so ImportXmlGridData can restore them.
    ''' </summary>
    Private Sub ExportXmlGridData(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim fileName As String = AppHelper.ShowSaveFileDialog(CallerVerifier.GetString2(-1144010948), String.Empty)
            If fileName.Length = 0 Then Return
            Dim table As DataTable = gridControl1.DataSource
            table.WriteXml(fileName, XmlWriteMode.WriteSchema)
            GridHelper.ShowWarningNotice(TranslationModule.Translate(CallerVerifier.GetString2(-1144788953)))
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143528422) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub
    Private Sub DeleteSelectedRowsClick(ByVal sender As Object, ByVal e As EventArgs)
        GridHelper.DeleteSelectedRows(gridView1)
    End Sub
    Private Sub ClearGridSelection(ByVal sender As Object, ByVal e As EventArgs)
        gridView1.ClearSelection()
    End Sub
    Private Sub SelectAllRows(ByVal sender As Object, ByVal e As EventArgs)
        gridView1.SelectAll()
    End Sub
    ''' <summary>
    ''' Delete removes the selected rows through the same helper as DeleteSelectedRowsClick.
    ''' </summary>
    Private Sub HandleGridKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles gridView1.KeyDown
        If e.KeyCode = Keys.Delete Then GridHelper.DeleteSelectedRows(gridView1)
    End Sub
    Private Sub ExportXmlClick(ByVal sender As Object, ByVal e As EventArgs)
        ExportXmlGridData(Nothing, Nothing)
    End Sub
    Private Sub ImportXmlClick(ByVal sender As Object, ByVal e As EventArgs)
        ImportXmlGridData(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Rebinds gridView2 through GridHelper.BindNoteColumn with False, then resets the tab caption
    ''' to its translated default.
    ''' </summary>
    Private Sub ResetDataClick(ByVal sender As Object, ByVal e As EventArgs)
        GridHelper.BindNoteColumn(gridControl2, gridView2, False)
        tabPage2.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144504622))
    End Sub
    ''' <summary>
    ''' Passes gridView2 together with progressBar1 and labelControl12 for progress display, an
    ''' empty path and both flags False.
    ''' </summary>
    Private Sub DeleteSelectedRecords(ByVal sender As Object, ByVal e As EventArgs)
        GridHelper.ExportGridToFile(gridView2, progressBar1, labelControl12, False, String.Empty, False)
    End Sub
    ''' <summary>
    ''' When ActivateOwnedForm reports an existing window, no second one is opened. Otherwise a new
    ''' ColumnBulkEditForm gets both grid views. Adding it as an owned form makes it minimize and
    ''' close together with this form.
    ''' </summary>
    Private Sub ShowDetailForm(ByVal sender As Object, ByVal e As EventArgs)
        If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143569532)) Then Exit Sub
        Dim detailForm As ColumnBulkEditForm = New ColumnBulkEditForm(gridView1, gridView2)
        AddOwnedForm(detailForm)
        detailForm.Show()
    End Sub
    Private Sub ShowLookupPopup(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Columns must exist before the first one can be hidden. If there are none, Columns(0)
            ' throws and the popup is skipped silently.
            SearchLookUp.Properties.PopulateViewColumns()
            SearchLookUp.Properties.View.Columns(0).Visible = False
            SearchLookUp.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            SearchLookUp.Properties.View.BestFitColumns()
            SearchLookUp.ShowPopup()
        Catch
        End Try
    End Sub
    Private Sub ToggleAdvancedPanels(ByVal sender As Object, ByVal e As EventArgs) Handles FirstCheckBox.CheckedChanged
        SetPagesVisible(FirstCheckBox.Checked)
    End Sub
    ''' <summary>
    ''' Each listed page and control follows the single flag, so FirstCheckBox shows or hides them
    ''' as a group.
    ''' </summary>
    Private Sub SetPagesVisible(ByVal visible As Boolean)
        Try
            SecondTabPage.PageVisible = visible
            ThirdTabPage.PageVisible = visible
            FourthTabPage.PageVisible = visible
            FifthTabPage.PageVisible = visible
            simpleButton12.Visible = visible
            SixthTextBox.Visible = visible
            SeventhLabel.Visible = visible
        Catch
        End Try
    End Sub
    Private Sub SetLinkText(ByVal sender As Object, ByVal e As EventArgs)
        FolderPathEdit.Text = AppHelper.BrowseForFolderUntilValid(CallerVerifier.GetString2(-1144055172))
    End Sub
    ''' <summary>
    ''' The folder chosen through SetLinkText is formatted into the argument string, and a failed
    ''' launch is ignored.
    ''' </summary>
    Private Sub OpenLink(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Process.Start(CallerVerifier.GetString2(-1144131564), String.Format(CallerVerifier.GetString2(-1144131079), FolderPathEdit.Text))
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Reads up to five bytes and matches byte-order marks in order: UTF-8 EF BB BF, UTF-16 BE FE
    ''' FF, UTF-16 LE FF FE, UTF-32 BE 00 00 FE FF, then UTF-7 2B 2F 76. Bytes not filled by a short
    ''' file stay zero, and with no match the result is Encoding.Default.
    ''' </summary>
    Public Shared Function DetectFileEncoding(ByVal fileName As String) As Encoding
        Dim detected As Encoding = Encoding.Default
        Dim header As Byte() = New Byte(4) {}
        Dim stream As New IO.FileStream(fileName, IO.FileMode.Open, IO.FileAccess.Read)
        stream.Read(header, 0, 5)
        stream.Close()

        If header(0) = &HEF AndAlso header(1) = &HBB AndAlso header(2) = &HBF Then
            detected = Encoding.UTF8
        ElseIf header(0) = &HFE AndAlso header(1) = &HFF Then
            detected = Encoding.BigEndianUnicode
        ElseIf header(0) = &HFF AndAlso header(1) = &HFE Then
            detected = Encoding.Unicode
        ElseIf header(0) = 0 AndAlso header(1) = 0 AndAlso header(2) = &HFE AndAlso header(3) = &HFF Then
            detected = New UTF32Encoding(True, True)
        ElseIf header(0) = &H2B AndAlso header(1) = &H2F AndAlso header(2) = &H76 Then
            detected = Encoding.UTF7
        End If

        Return detected
    End Function
    ''' <summary>
    ''' Builds a string-only DataTable whose column count is fixed by the first line. Every later
    ''' line fills that many columns at most, and the table replaces gridView1's source.
    ''' </summary>
    Private Sub LoadDelimitedFile()
        Try
            If textEdit1.Text.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144788323)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return
            End If
            If Not File.Exists(textEdit1.Text) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144788412)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            Dim resultTable As New DataTable
            resultTable.TableName = CallerVerifier.GetString2(-1143322379)
            ' Example: with textEdit2 ";" and a first line "a;b;c", three columns are created,
            ' named with the prefix plus 1, 2 and 3.
            Dim firstLine As String = AppHelper.ReadLineAtIndex(textEdit1.Text, 1, True)

            If firstLine = String.Empty Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143528426)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return
            End If
            Dim fields() As String
            ' CChar keeps only the first character of textEdit2, so a multi-character delimiter
            ' splits on its first character.
            fields = firstLine.Split(CChar(textEdit2.Text))
            Dim columnCount As Integer = fields.Count
            For i As Integer = 0 To fields.Count - 1
                DataAccess.AddStringColumn(resultTable, CallerVerifier.GetString2(-1143528037) + (i + 1).ToString(), True, 0, String.Empty, String.Empty, -1)
            Next
            ' If the file is not accessible, no rows are loaded, yet the notice at the end is
            ' still shown.
            If AppHelper.IsFileAccessible(textEdit1.Text) Then
                ' The encoding comes from the code page typed in CodePageEdit. A non-numeric value
                ' throws in Convert.ToInt32 and lands in the outer catch.
                Dim reader As New IO.StreamReader(textEdit1.Text, System.Text.Encoding.GetEncoding(System.Convert.ToInt32(CodePageEdit.Text)))
                progressBar1.Properties.Step = 1
                progressBar1.Properties.PercentView = False
                ' The maximum comes from textEdit7, so the bar advances one step per line read,
                ' empty lines included.
                progressBar1.Properties.Maximum = CInt(textEdit7.EditValue)
                progressBar1.Properties.Minimum = 0
                progressBar1.EditValue = 0
                Do While Not reader.EndOfStream
                    Dim line As String = reader.ReadLine
                    progressBar1.PerformStep()
                    ' Refresh repaints the bar because the loop runs on the UI thread without
                    ' pumping messages.
                    progressBar1.Refresh()

                    ' Empty lines, and lines whose fields TextUtil.AreAllBlank reports as blank,
                    ' add no row. The reader starts at the file's beginning, so the line that set
                    ' the column count is also read as data.
                    If line.Length > 0 Then
                        fields = line.Split(CChar(textEdit2.Text))
                        If Not TextUtil.AreAllBlank(fields) Then
                            Dim row As DataRow = resultTable.NewRow()
                            For i As Integer = 0 To fields.Count - 1
                                ' Extra fields are dropped. With three columns, "x;y;z;w" stores
                                ' x, y and z, while "x;y" leaves the third column unset.
                                If i > columnCount - 1 Then
                                Else
                                    row(i) = fields(i)
                                End If
                            Next
                            ' A row that fails to add shows its own error box, and reading
                            ' continues with the next line.
                            Try
                                resultTable.Rows.Add(row)
                            Catch ex2 As Exception
                                XtraMessageBox.Show(CallerVerifier.GetString2(-1143528088) + ex2.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                            End Try
                        End If
                    End If
                Loop
                reader.Close()
                gridControl1.BeginUpdate()
                Try
                    gridView1.Columns.Clear()
                    gridControl1.DataSource = Nothing
                    gridControl1.DataSource = resultTable
                Finally
                    gridControl1.EndUpdate()
                End Try
            End If
            GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143322409)), 5000)
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143528092) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike ImportXmlGridData, this reads the path in textEdit1, infers the schema and binds the
    ''' DefaultView of the table named in SixthTextBox.
    ''' </summary>
    Private Sub ImportXmlWithSplash(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If textEdit1.Text.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144788323)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return
            End If
            If Not File.Exists(textEdit1.Text) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144788412)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim data As DataSet = New DataSet
            data.ReadXml(textEdit1.Text, XmlReadMode.InferSchema)
            gridControl1.BeginUpdate()
            Try
                gridView1.Columns.Clear()
                gridControl1.DataSource = Nothing
                ' If no table has that name, Tables returns Nothing and .DefaultView throws. The
                ' inner catch names the missing table, and renumbering and the notice still
                ' follow.
                gridControl1.DataSource = data.Tables(SixthTextBox.Text).DefaultView
            Catch tableError As Exception
                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143528080)), SixthTextBox.Text, CallerVerifier.GetString2(-1144108132), tableError.Message), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Finally
                gridControl1.EndUpdate()
            End Try

            RenumberColumnCaptions(Nothing, Nothing)
            GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143322630)), 5000)
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143527727) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Finally
            ' CloseForm runs on every exit, including the early returns above.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Walks each node selected from the document element and reads three child texts. It then
    ''' reads three texts from each child of a fourth child node. A missing node throws, and the
    ''' swallowed exception ends the whole walk.
    ''' </summary>
    Private Sub ParseXmlNodes()
        Try
            Dim dpv As XmlDocument = New XmlDocument
            dpv.Load(textEdit1.Text)
            Dim tt As String
            Dim dddd As String

            Dim kod As String
            For Each düğümñ As XmlNode In dpv.DocumentElement.SelectNodes(CallerVerifier.GetString2(-1143527763))
                tt = düğümñ.SelectSingleNode(CallerVerifier.GetString2(-1143282918)).InnerText
                dddd = düğümñ.SelectSingleNode(CallerVerifier.GetString2(-1143153839)).InnerText
                kod = düğümñ.SelectSingleNode(CallerVerifier.GetString2(-1143163160)).InnerText
                Dim düğümi As XmlNode = düğümñ.SelectSingleNode(CallerVerifier.GetString2(-1143527793))
                For Each düğüm As XmlNode In düğümi
                    tt = düğüm.SelectSingleNode(CallerVerifier.GetString2(-1144185549)).InnerText
                    dddd = düğüm.SelectSingleNode(CallerVerifier.GetString2(-1144185099)).InnerText
                    kod = düğüm.SelectSingleNode(CallerVerifier.GetString2(-1144234504)).InnerText
                Next
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Prefixes each caption with its one-based column index and a separator, using FieldName when
    ''' the caption is empty. Example: column 0 with no caption and FieldName "Price" becomes "1",
    ''' the separator, then "Price". A second call adds another prefix because the caption is no
    ''' longer empty.
    ''' </summary>
    Private Sub RenumberColumnCaptions(ByVal sender As Object, ByVal e As EventArgs)
        Try
            For i As Integer = 0 To gridView1.Columns.Count - 1
                gridView1.Columns(i).Caption = (i + 1).ToString + CallerVerifier.GetString2(-1144519632) & IIf(gridView1.Columns(i).Caption = String.Empty, gridView1.Columns(i).FieldName, gridView1.Columns(i).Caption)
            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143527779) + ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub ToggleControlVisibility(ByVal sender As Object, ByVal e As EventArgs) Handles SecondCheckBox.CheckedChanged
        ColumnSearchControl.Visible = SecondCheckBox.Checked
    End Sub

    ''' <summary>
    ''' Collects VisibleIndex + 1 for every column whose caption contains the input,
    ''' case-sensitively. Example: matches at visible positions 0 and 2 give 1 and 3, each followed
    ''' by the separator. A hidden column has VisibleIndex -1 and so contributes 0.
    ''' </summary>
    Private Sub SearchColumnsByInput(ByVal sender As Object, ByVal e As EventArgs)
        Try

            Dim ss As String = InputBox(TranslationModule.Translate(CallerVerifier.GetString2(-1143527831)), TranslationModule.Translate(CallerVerifier.GetString2(-1143527888)), CallerVerifier.GetString2(-1144235139), 300, 300)
            If ss.Length > 0 Then
                ColumnIndexesEdit.Text = String.Empty
                Dim khh As GridColumn
                For i As Integer = 0 To gridView1.Columns.Count - 1
                    khh = gridView1.Columns(i)
                    If khh.Caption.Contains(ss) Then
                        ColumnIndexesEdit.Text &= khh.VisibleIndex + 1 & CallerVerifier.GetString2(-1144066343)
                    End If
                Next

                ' Drops the last character of the built list, which follows the final entry.
                If ColumnIndexesEdit.Text.Length > 0 Then
                    ColumnIndexesEdit.Text = ColumnIndexesEdit.Text.Substring(0, ColumnIndexesEdit.Text.Length - 1)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143527459) + ex.Message.ToString, 10000)
        End Try
    End Sub
End Class
