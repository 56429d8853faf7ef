' Runs bulk edits on one column of a DevExpress GridView given to the constructor: find and
' replace, append or fill from a constant or another column, a duplicate report, machine
' translation into another column, clearing, and copying. At load, six column combo boxes are
' filled with the 1-based numbers "1".."n". Each action handler turns the chosen number into a
' zero-based column index, walks every data row in order, focuses and scrolls to it, and calls
' Application.DoEvents so the progress bar and row label repaint. Writes go through
' SetRowCellValue inside BeginUpdate/EndUpdate. Translation uses the shared gTranslate instance,
' whose language codes come from the two code text boxes, and it is cancelled through the
' stopTranslate flag.
Imports System.Text
Imports AlnoLin.Web.Google
Imports DevExpress.XtraEditors

''' <summary>
''' Holds no data of its own apart from the view reference, the translator and the stop flag. Every
''' action reads and writes the grid view directly, so its edits show in the grid immediately.
''' </summary>
Public NotInheritable Class TranslateColumnsForm
    ''' <summary>
    ''' InitializeComponent must run first so the combo boxes exist when Load fires. The view stored
    ''' here is dereferenced by every handler, starting with FillColumnNumbers at load.
    ''' </summary>
    Public Sub New(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        InitializeComponent()
        targetView = view
    End Sub
    Private targetView As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' A single instance is shared by both language-change handlers and TranslateColumn.
    ''' TranslateColumn sets its TranslateCodeFrom and TranslateCodeTo at the start of each run.
    ''' </summary>
    Dim gTranslate As GoogleTranslate = New GoogleTranslate
    ''' <summary>
    ''' Reset to False at the start of each TranslateColumn run and set to True by StopTranslation.
    ''' The click can only be handled while the loop runs because the loop calls
    ''' Application.DoEvents.
    ''' </summary>
    Dim stopTranslate As Boolean = False
    ''' <summary>
    ''' One shared list of column numbers as strings is the item source for all six column combo
    ''' boxes, so they always offer the same range.
    ''' </summary>
    Private columnNumbers As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Appends one entry per grid column and never clears the list, so it relies on being called
    ''' once, from Load. For a view with 3 columns the list becomes "1", "2", "3".
    ''' </summary>
    Private Sub FillColumnNumbers()
        For i As Integer = 0 To targetView.Columns.Count - 1
            ' The Integer i + 1 is converted implicitly to String when it is added to the List(Of
            ' String).
            columnNumbers.Add(i + 1)
        Next
    End Sub
    ''' <summary>
    ''' Setup happens in the Try block. The Finally block then localizes the form and loads the
    ''' language lists, so both language boxes are filled even when the column setup throws.
    ''' </summary>
    Private Sub TranslateColumnsForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            FillColumnNumbers()
            ColumnComboBox.Properties.Items.AddRange(columnNumbers)
            CopyColumnComboBox.Properties.Items.AddRange(columnNumbers)
            ConditionColumnComboBox.Properties.Items.AddRange(columnNumbers)
            SourceColumnComboBox.Properties.Items.AddRange(columnNumbers)
            TargetColumnComboBox.Properties.Items.AddRange(columnNumbers)
            ' Preselects column 1 for the edit actions and for the translation source. The other
            ' column boxes start with no selection.
            ColumnComboBox.EditValue = CInt(1)
            SourceColumnComboBox.EditValue = CInt(1)
            ' Clearing both language lists drops any designer-time items before the Finally block
            ' adds the library's language names.
            SourceLanguageComboBox.Properties.Items.Clear()
            TargetLanguageComboBox.Properties.Items.Clear()
            ClearColumnComboBox.Properties.Items.AddRange(columnNumbers)

        Catch ex As Exception
            ' Any load failure is shown as a 10-second alert and does not close the form.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
            SourceLanguageComboBox.Properties.Items.AddRange(AlnoLin.Web.Google.Translator.Languages.ToArray())
            ' Setting the text changes the edit value, so SourceLanguageChanged runs and fills
            ' SourceCodeTextEdit with the matching code. The target language has no default, so
            ' TargetCodeTextEdit stays empty until the user picks one.
            SourceLanguageComboBox.Text = "Türkçe"
            TargetLanguageComboBox.Properties.Items.AddRange(AlnoLin.Web.Google.Translator.Languages.ToArray())
        End Try
    End Sub
    ''' <summary>
    ''' Works in two modes. With an empty find box, it fills cells that AppHelper.IsNullOrEmptyValue
    ''' reports as empty with the replacement text. Otherwise it replaces every occurrence of the
    ''' find text, matching case-sensitively. For example, find "ab" and replace "x" turn "abcab"
    ''' into "xcx", and that row is counted.
    ''' </summary>
    Private Sub ReplaceText(sender As Object, e As EventArgs) Handles ReplaceButton.Click
        Dim nesnelersil As String
        Dim origin As String

        Try

            ' EditValue is an Object, so this comparison is late-bound against the grid's column
            ' count. Column numbers above the count are rejected before any cell is touched.
            If ColumnComboBox.EditValue > targetView.Columns.Count Then
                DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate("{0} sütünum {1}'den büyük olamaz."), ColumnComboBox.Text, targetView.Columns.Count), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' The action is refused only when both boxes are empty. An empty find box with a
            ' non-empty replacement selects fill mode.
            If FindTextEdit.Text.Length = 0 And ReplaceTextEdit.Text.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Aranacak metni ve yenisini düzgün  doldurduğunuzdan emin misiniz."), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            nesnelersil = String.Empty
            Dim changedCount As Integer = 0
            ' Converts the 1-based choice to a zero-based index, so choosing "3" selects
            ' Columns(2).
            Dim colcd1 As DevExpress.XtraGrid.Columns.GridColumn = targetView.Columns(Convert.ToInt32(ColumnComboBox.EditValue) - 1)

            If targetView.DataRowCount > 0 Then
                ' The bar's maximum equals the row count and each row advances it by one step, so
                ' it reaches the maximum on the last row.
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = False
                ProgressBar.Properties.Maximum = targetView.DataRowCount
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                For i As Integer = 0 To targetView.DataRowCount - 1
                    ' Builds the running row counter, for example "5" followed by the localized
                    ' separator, which is shown in islemibul below.
                    nesnelersil = (i + 1).ToString + TranslationModule.Translate(" / ")
                    ProgressBar.PerformStep()
                    ProgressBar.Update()

                    ' Lets the form repaint and process input between rows. Without it the
                    ' progress bar and label would only refresh after the loop ends.
                    Application.DoEvents()
                    islemibul.Text = nesnelersil
                    Me.Refresh()
                    ' Focusing and scrolling to each row keeps the row being edited in view.
                    targetView.FocusedRowHandle = i
                    targetView.MakeRowVisible(targetView.FocusedRowHandle)

                    ' DBNull cells are skipped entirely: they are neither filled, rewritten nor
                    ' counted. Fill mode therefore only reaches empty values that are not DBNull.
                    If targetView.GetRowCellValue(i, colcd1) Is DBNull.Value = False Then
                        origin = CType(targetView.GetRowCellValue(i, colcd1), String)
                        Dim eski As String = origin
                        If FindTextEdit.Text.Length = 0 Then
                            If AppHelper.IsNullOrEmptyValue(origin) Then
                                origin = ReplaceTextEdit.Text
                            End If
                        Else
                            origin = origin.Replace(FindTextEdit.Text, ReplaceTextEdit.Text)
                        End If

                        ' Only cells whose text actually changed are counted, although every
                        ' non-DBNull cell is written back below.
                        If eski <> origin Then
                            changedCount = changedCount + 1
                        End If
                        targetView.BeginUpdate()
                        targetView.SetRowCellValue(i, colcd1, origin)
                        targetView.EndUpdate()
                    End If
                Next
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Lütfen değiştirecek satır seçin."), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
            ' The count is reported even when the grid had no rows, in which case it is 0.
            GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate("{0} çift satır düzeltildi."), changedCount), 5000)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Chooses a value per row: the condition column's cell if a condition column is selected,
    ''' otherwise the constant text. Rows where that value is empty are skipped. With Overwrite
    ''' checked, only empty target cells receive the value. Otherwise the value is appended, with a
    ''' "+" between when SeparatorCheckBox is checked. For example, "A" and "B" give "A+B" with the
    ''' separator and "AB" without. With Overwrite, a target cell holding "A" stays unchanged and is
    ''' not counted.
    ''' </summary>
    Private Sub AppendText(sender As Object, e As EventArgs) Handles ConditionalReplaceButton.Click
        Dim nesnelersil As String
        Dim origin As String
        Dim nesne0 As String
        Dim colcd1 As DevExpress.XtraGrid.Columns.GridColumn
        Dim colcd2 As DevExpress.XtraGrid.Columns.GridColumn
        Try

            If ColumnComboBox.EditValue > targetView.Columns.Count Then
                DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("{0} sütünum {1}'den büyük olamaz.", ColumnComboBox.Text, targetView.Columns.Count), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' Exactly one source is validated: a selected condition column must be within range,
            ' and without one the constant text must not be empty.
            If ConditionColumnComboBox.Text <> "" Then
                If ConditionColumnComboBox.EditValue > targetView.Columns.Count Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate("{0} sütünum {1}'den büyük olamaz."), ColumnComboBox.Text, targetView.Columns.Count), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            Else
                If ConditionTextEdit.Text.Length = 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Eklenecek sabit metni düzgün  doldurduğunuzdan emin misiniz."), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If
            nesnelersil = String.Empty
            Dim appendedCount As Integer = 0

            colcd1 = targetView.Columns(Convert.ToInt32(ColumnComboBox.EditValue) - 1)
            ' colcd2 stays Nothing when no condition column is chosen. It is read only under the
            ' same condition, at the per-row lookup.
            colcd2 = Nothing
            If ConditionColumnComboBox.Text <> "" Then
                colcd2 = targetView.Columns(Convert.ToInt32(ConditionColumnComboBox.EditValue) - 1)
            End If

            If targetView.DataRowCount > 0 Then
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = False
                ProgressBar.Properties.Maximum = targetView.DataRowCount
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                For i As Integer = 0 To targetView.DataRowCount - 1
                    nesnelersil = (i + 1).ToString + TranslationModule.Translate(" / ")
                    ProgressBar.PerformStep()
                    ProgressBar.Update()

                    Application.DoEvents()
                    islemibul.Text = nesnelersil
                    Me.Refresh()
                    targetView.FocusedRowHandle = i
                    targetView.MakeRowVisible(targetView.FocusedRowHandle)

                    ' Cell values pass through AppHelper.ToStringOrEmpty, so the length checks
                    ' below work on strings rather than raw cell objects.
                    origin = AppHelper.ToStringOrEmpty(targetView.GetRowCellValue(i, colcd1))
                    If ConditionColumnComboBox.Text <> "" Then
                        nesne0 = AppHelper.ToStringOrEmpty(targetView.GetRowCellValue(i, colcd2))
                    Else
                        nesne0 = ConditionTextEdit.Text
                    End If
                    If nesne0.Length > 0 Then
                        If OverwriteCheckBox.Checked Then
                            If origin.Length = 0 Then
                                targetView.BeginUpdate()
                                targetView.SetRowCellValue(i, colcd1, nesne0)
                                appendedCount = appendedCount + 1
                                targetView.EndUpdate()
                            End If
                        Else
                            targetView.BeginUpdate()
                            ' IIf returns an Object, and the & operator turns the whole expression
                            ' into a string before it is written.
                            targetView.SetRowCellValue(i, colcd1, origin & IIf(SeparatorCheckBox.Checked, "+", String.Empty) & nesne0)
                            appendedCount = appendedCount + 1
                            targetView.EndUpdate()
                        End If
                    End If
                Next
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Lütfen değiştirecek satır seçin."), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
            GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate("{0} çift satır düzeltildi."), appendedCount), 5000)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Collects every non-blank cell of the chosen column and writes one log row for each value
    ''' that occurs more than once. The Trim call only decides whether a value counts as blank.
    ''' Values are stored untrimmed, so "a" and "a " are counted separately. For example, cells "x",
    ''' "y", "x" produce a single entry: "x" repeated 2 times.
    ''' </summary>
    Private Sub FindDuplicates(sender As Object, e As EventArgs) Handles DuplicateCheckButton.Click
        Try

            Dim nesnelersil As String
            Dim origin As String
            Dim values As List(Of String)
            Dim colcd1 As DevExpress.XtraGrid.Columns.GridColumn
            Dim duplicates As IEnumerable(Of Pair(Of String, Integer))

            If ColumnComboBox.EditValue > targetView.Columns.Count Then
                DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate("{0} sütünum {1}'den büyük olamaz."), ColumnComboBox.Text, targetView.Columns.Count), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            nesnelersil = String.Empty
            values = New List(Of String)

            colcd1 = targetView.Columns(Convert.ToInt32(ColumnComboBox.EditValue) - 1)
            If targetView.DataRowCount > 0 Then

                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = False
                ProgressBar.Properties.Maximum = targetView.DataRowCount
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                For i As Integer = 0 To targetView.DataRowCount - 1
                    nesnelersil = (i + 1).ToString + TranslationModule.Translate(" / ")
                    ProgressBar.PerformStep()
                    ProgressBar.Update()
                    Application.DoEvents()
                    islemibul.Text = nesnelersil
                    Me.Refresh()
                    targetView.FocusedRowHandle = i
                    targetView.MakeRowVisible(targetView.FocusedRowHandle)
                    origin = AppHelper.ToStringOrEmpty(targetView.GetRowCellValue(i, colcd1))
                    If origin.Trim.Length > 0 Then values.Add(origin)
                Next

                ' GroupBy uses the default string comparer, which is exact and case-sensitive, and
                ' it keeps groups in order of first appearance. The query runs only when the loop
                ' below enumerates it.
                duplicates = values.GroupBy(Function(s) s).Select(Function(group) New Pair(Of String, Integer)(group.Key, group.Count))

                For Each itm As Pair(Of String, Integer) In duplicates
                    ' GetSecond holds the group count, so values that appear only once are not
                    ' logged.
                    If itm.GetSecond() > 1 Then
                        GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("'{0}' metni {1} kez tekrar etmiş."), itm.GetFirst(), itm.GetSecond()), Nothing, Nothing, String.Empty, False)
                    End If
                Next
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Lütfen değiştirecek satır seçin."), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
            ' The tab switch and the alert after it run whether or not the grid had rows.
            ServiceRegistry.GetDataEntryForm6().tabControl1.SelectedTabPage = ServiceRegistry.GetDataEntryForm6().tabPage2
            GridHelper.ShowErrorAlert(TranslationModule.Translate("Öğrenilmek istenen alanın neyin tekrarlandığı görmek için tabloya bakınız."), 5000)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the selected language name through gTranslate.LanguageProperties and copies its ISO
    ''' 639-1 code into SourceCodeTextEdit. TranslateColumn later hands that code to gTranslate.
    ''' </summary>
    Private Sub SourceLanguageChanged(sender As Object, e As EventArgs) Handles SourceLanguageComboBox.EditValueChanged
        Dim nnn As String = String.Empty
        nnn = SourceLanguageComboBox.Text
        Dim fff As LanguageISO639 = gTranslate.LanguageProperties(nnn)
        SourceCodeTextEdit.Text = fff.ISOCode639_1
    End Sub
    ''' <summary>
    ''' Unlike the source handler, this one resolves the name through GoogleLanguageProperties
    ''' before copying the code into TargetCodeTextEdit.
    ''' </summary>
    Private Sub TargetLanguageChanged(sender As Object, e As EventArgs) Handles TargetLanguageComboBox.EditValueChanged
        Dim nnn As String = String.Empty
        nnn = TargetLanguageComboBox.Text
        Dim fff As LanguageISO639 = gTranslate.GoogleLanguageProperties(nnn)
        TargetCodeTextEdit.Text = fff.ISOCode639_1
    End Sub
    ''' <summary>
    ''' Strips one leading apostrophe: "'abc" becomes "abc" and "''x" becomes "'x". Strings that do
    ''' not start with an apostrophe, including the empty string, are returned unchanged.
    ''' </summary>
    Private Function RemovePrefix(ByVal st As String)
        If st.StartsWith("'") Then
            Return st.Substring(1, st.Length - 1)
        End If
        Return st

    End Function
    ''' <summary>
    ''' Replaces each occurrence of the two-character sequence "¹·" in the translated text with
    ''' "//".
    ''' </summary>
    Private Function RestoreSlashes(ByVal st As String)
        st = st.Replace("¹·", "//")
        Return st

    End Function

    ''' <summary>
    ''' Encodes the text to UTF-8 and decodes it again. GetBytes never adds the byte-order mark,
    ''' even though the encoding is built with one, so well-formed text comes back unchanged.
    ''' Unpaired surrogate characters come back as U+FFFD.
    ''' </summary>
    Public Shared Function NormalizeUtf8(st As String) As String
        Dim encoding As New UTF8Encoding(True)
        Dim byteCount As Byte() = encoding.GetBytes(st)
        Return encoding.GetString(byteCount)
    End Function
    ''' <summary>
    ''' Translates each row's source cell into the target cell. A leading apostrophe is removed
    ''' before the call and put back in front of the result, so "'Hello" is sent as "Hello" and
    ''' stored as an apostrophe followed by the translation. With SkipEmptyCheckBox checked, only
    ''' rows whose target cell is empty are translated.
    ''' </summary>
    Private Sub TranslateColumn(sender As Object, e As EventArgs) Handles TranslateButton.Click
        Try
            Dim nesnelersil As String
            Dim origin As String
            Dim colcd1 As DevExpress.XtraGrid.Columns.GridColumn
            Dim colcd2 As DevExpress.XtraGrid.Columns.GridColumn
            If SourceColumnComboBox.EditValue > targetView.Columns.Count Then
                DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("{0} sütünum {1}'den büyük olamaz.", SourceColumnComboBox.Text, targetView.Columns.Count), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If TargetColumnComboBox.EditValue > targetView.Columns.Count Then
                DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate("{0} sütünum {1}'den büyük olamaz."), TargetColumnComboBox.Text, targetView.Columns.Count), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' Choosing the same column as both source and target is rejected, so a cell is never
            ' overwritten with its own translation.
            If SourceColumnComboBox.EditValue = TargetColumnComboBox.EditValue Then
                DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("{0} sütünum {1}'den büyük olamaz.", SourceColumnComboBox.Text, TargetColumnComboBox.Text), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If



            nesnelersil = String.Empty
            Dim translatedCount As Integer = 0
            colcd1 = targetView.Columns(Convert.ToInt32(SourceColumnComboBox.EditValue) - 1)
            colcd2 = targetView.Columns(Convert.ToInt32(TargetColumnComboBox.EditValue) - 1)

            ' The language codes are copied once, before the loop, so editing the code boxes
            ' during a run does not affect that run.
            gTranslate.TranslateCodeFrom = SourceCodeTextEdit.Text
            gTranslate.TranslateCodeTo = TargetCodeTextEdit.Text

            ' Clearing the flag here keeps a Stop click from an earlier run from cancelling this
            ' one.
            stopTranslate = False

            If targetView.DataRowCount > 0 Then
                ' The Stop button is visible only while rows are processed. The Finally block
                ' hides it again on normal completion, on an error, and on the early Exit Sub
                ' returns above.
                StopButton.Visible = True

                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = False
                ProgressBar.Properties.Maximum = targetView.DataRowCount
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                For i As Integer = 0 To targetView.DataRowCount - 1
                    ' Handling pending input before the flag check lets a Stop click take effect
                    ' before the next row. A row already being translated still finishes.
                    Application.DoEvents()
                    If stopTranslate = True Then
                        Exit For
                    End If
                    nesnelersil = (i + 1).ToString + TranslationModule.Translate(" / ")
                    ProgressBar.PerformStep()
                    ProgressBar.Update()

                    Application.DoEvents()
                    islemibul.Text = nesnelersil
                    Me.Refresh()
                    Dim shouldTranslate As Boolean = True
                    targetView.FocusedRowHandle = i
                    targetView.MakeRowVisible(targetView.FocusedRowHandle)

                    Dim nesne_41 As String = AppHelper.ToStringOrEmpty(targetView.GetRowCellValue(i, colcd1))
                    Dim nesne_42 As String = AppHelper.ToStringOrEmpty(targetView.GetRowCellValue(i, colcd2))

                    ' Any non-empty target text marks the row as already done, so it is left
                    ' untouched and not counted.
                    If SkipEmptyCheckBox.Checked = True Then
                        If nesne_42 = String.Empty Then
                            shouldTranslate = True
                        Else
                            shouldTranslate = False
                        End If
                    End If

                    If shouldTranslate = True Then
                        Dim nesne As String = RemovePrefix(nesne_41)

                        ' The translator is called synchronously, once per row. An exception ends
                        ' the whole run in the Catch block, and rows already written keep their
                        ' new values.
                        origin = gTranslate.Translate(nesne)
                        origin = RestoreSlashes(origin)

                        ' The original source text, not the stripped copy, decides whether the
                        ' apostrophe is restored.
                        If nesne_41.StartsWith("'") Then
                            origin = "'" & origin
                        End If

                        targetView.BeginUpdate()
                        targetView.SetRowCellValue(i, colcd2, origin)
                        translatedCount = translatedCount + 1
                        targetView.EndUpdate()
                    End If
                Next
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Lütfen değiştirecek satır seçin."), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
            ' Counts only rows actually written, so a stopped or skipped run reports fewer than
            ' the row count.
            GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate("{0} çift satır düzeltildi."), translatedCount), 5000)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            StopButton.Visible = False
        End Try
    End Sub
    Private Sub StopTranslation(sender As Object, e As EventArgs) Handles StopButton.Click
        ' Only raises the flag. The translation loop notices it at the top of its next iteration.
        stopTranslate = True
    End Sub

    ''' <summary>
    ''' Writes an empty string, not DBNull, into every row of the chosen column. The reported count
    ''' therefore always equals the row count.
    ''' </summary>
    Private Sub ClearColumn(sender As Object, e As EventArgs) Handles ClearButton.Click
        Dim nesnelersil As String
        Try
            If ClearColumnComboBox.EditValue > targetView.Columns.Count Then
                DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate("{0} sütünum {1}'den büyük olamaz."), ClearColumnComboBox.Text, targetView.Columns.Count), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' A column must be selected before anything is cleared.
            If ClearColumnComboBox.EditValue = "" Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Satır seçiminde yanlışlık olmamalı."), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            nesnelersil = String.Empty
            Dim clearedCount As Integer = 0
            ' A choice of "1" maps to Columns(0).
            Dim colcd1 As DevExpress.XtraGrid.Columns.GridColumn = targetView.Columns(Convert.ToInt32(ClearColumnComboBox.EditValue) - 1)
            If targetView.DataRowCount > 0 Then
                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = False
                ProgressBar.Properties.Maximum = targetView.DataRowCount
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                For i As Integer = 0 To targetView.DataRowCount - 1

                    nesnelersil = (i + 1).ToString + TranslationModule.Translate(" / ")
                    ProgressBar.PerformStep()
                    ProgressBar.Update()

                    Application.DoEvents()
                    islemibul.Text = nesnelersil
                    Me.Refresh()
                    targetView.FocusedRowHandle = i
                    targetView.MakeRowVisible(targetView.FocusedRowHandle)

                    targetView.BeginUpdate()
                    targetView.SetRowCellValue(i, colcd1, String.Empty)
                    clearedCount = clearedCount + 1
                    targetView.EndUpdate()

                Next
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Lütfen değiştirecek satır seçin."), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
            GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate("{0} çift satır düzeltildi."), clearedCount), 5000)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites every row of the destination column with the source column's text, including rows
    ''' where the source is empty. Because values go through AppHelper.ToStringOrEmpty, the
    ''' destination receives strings rather than the source's original cell objects.
    ''' </summary>
    Private Sub CopyColumn(sender As Object, e As EventArgs) Handles CopyButton.Click
        Dim nesnelersil As String
        Dim origin As String
        Dim colcd1 As DevExpress.XtraGrid.Columns.GridColumn
        Dim colcd3 As DevExpress.XtraGrid.Columns.GridColumn
        Try

            If ColumnComboBox.EditValue > targetView.Columns.Count Then
                DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("{0} sütünum {1}'den büyük olamaz.", ColumnComboBox.Text, targetView.Columns.Count), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Refuses to run when no destination is chosen or when it is the same column as the
            ' source, since copying a column onto itself would change nothing.
            If CopyColumnComboBox.Text = "" OrElse CopyColumnComboBox.EditValue = ColumnComboBox.EditValue Then
                DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate("İşlem yapılacak sütünü seçmeyi unutmayın."), CopyColumnComboBox.EditValue, ColumnComboBox.EditValue), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            nesnelersil = String.Empty
            Dim copiedCount As Integer = 0

            colcd1 = targetView.Columns(Convert.ToInt32(ColumnComboBox.EditValue) - 1)
            colcd3 = Nothing
            If CopyColumnComboBox.Text <> "" Then
                colcd3 = targetView.Columns(Convert.ToInt32(CopyColumnComboBox.EditValue) - 1)
            End If

            If targetView.DataRowCount > 0 Then

                ProgressBar.Properties.Step = 1
                ProgressBar.Properties.PercentView = False
                ProgressBar.Properties.Maximum = targetView.DataRowCount
                ProgressBar.Properties.Minimum = 0
                ProgressBar.EditValue = 0
                For i As Integer = 0 To targetView.DataRowCount - 1

                    nesnelersil = (i + 1).ToString + TranslationModule.Translate(" / ")
                    ProgressBar.PerformStep()
                    ProgressBar.Update()

                    Application.DoEvents()
                    islemibul.Text = nesnelersil
                    Me.Refresh()
                    targetView.FocusedRowHandle = i
                    targetView.MakeRowVisible(targetView.FocusedRowHandle)

                    ' Reads the value before the write so that each row copies its own source
                    ' cell.
                    origin = AppHelper.ToStringOrEmpty(targetView.GetRowCellValue(i, colcd1))

                    targetView.BeginUpdate()
                    targetView.SetRowCellValue(i, colcd3, origin)
                    copiedCount = copiedCount + 1
                    targetView.EndUpdate()
                Next
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Lütfen değiştirecek satır seçin."), TranslationModule.Translate("Hata"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
            GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate("{0} çift satır düzeltildi."), copiedCount), 5000)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
