' Tracks unsaved edits and keeps DataEntryForm5's price fields, status icons and grid rows in
' step. Many small handlers only set _isDirty. Two recalculation methods derive prices from a base
' price and percentage fields, and the status-icon methods check whether the percentages still
' match those prices. _isLoading, _isCalculating and BarCheckItem164 gate the recalculations, and
' _currentId gates the buttons that open related forms. Each of those buttons creates a new owned
' form only when FormLauncher.ActivateOwnedForm returns False. Other handlers browse and preview
' an image, check a cell change against two database counts and push each grid row's code through
' ExportHelper.
Imports System.IO
Imports DevExpress.XtraEditors
Imports SplashScreenManager = DevExpress.XtraSplashScreen.SplashScreenManager

Partial Public NotInheritable Class DataEntryForm5
    Inherits XtraForm

    ''' <summary>
    ''' Starts the program or document named by the clicked bar button's Tag while a wait form is
    ''' shown. Both parameters are Optional, but e.Item is read unconditionally, so a call without e
    ''' throws; that error, like a failing Process.Start, ends up in the error message box.
    ''' </summary>
    Private Sub RunExternalProcess(Optional sender As Object = Nothing, Optional e As DevExpress.XtraBars.ItemClickEventArgs = Nothing)

        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Process.Start(CType(e.Item, DevExpress.XtraBars.BarButtonItem).Tag)

            ' The Finally block closes the wait form again, so it is also closed when
            ' Process.Start throws.
            SplashScreenManager.CloseForm(False)
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1144194794) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally : SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OnActivatedRefresh(sender As Object, e As EventArgs) Handles Me.Activated
        ' And does not short-circuit, so HasNoVisibleLinks is evaluated even when _currentId is 0.
        ' The category menu is rebuilt only for a saved record whose submenu currently shows no
        ' links.
        If _currentId > 0 And AppHelper.HasNoVisibleLinks(GetBarSubMenu4) Then BuildCategoryMenu()
    End Sub

    ''' <summary>
    ''' Like every MarkDirty handler in this class, this only sets _isDirty. It has no Handles
    ''' clause, so it runs only for events it is attached to at run time.
    ''' </summary>
    Private Sub MarkDirtyOnEdit2(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub
    Private Sub MarkDirtyOnSelect2(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

#Region "Price calculation"
    ''' <summary>
    ''' Derives SixthTextEdit from the base price in SeventhTextEdit and the RemarkBox percentage,
    ''' then derives NameBox from SixthTextEdit and a percentage read from SecondLookUp. Example:
    ''' base 100, RemarkBox 25 and a lookup value of 10 give 125 and then 137.5.
    ''' </summary>
    Private Sub RecalculateSalePrice(sender As Object, e As EventArgs)
        ' _isDirty is set before the guard, so the form counts as edited even when the calculation
        ' is skipped.
        _isDirty = True
        Try
            ' The calculation is skipped while a record is loading, while a calculation is already
            ' running, and while BarCheckItem164 is checked.
            If _isLoading Or _isCalculating Or BarCheckItem164.Checked = True Then Exit Sub
            ' Any nested call made while the fields below are being written sees _isCalculating
            ' and exits at once.
            _isCalculating = True

            ' A base price of zero or less leaves SixthTextEdit unchanged, but NameBox is still
            ' rebuilt from whatever SixthTextEdit holds.
            If Convert.ToDecimal(SeventhTextEdit.Text) > 0 Then
                ' The text fields are combined through late-bound numeric arithmetic. The format
                ' string is a retrieved string followed by four "0" characters.
                SixthTextEdit.Text = Convert.ToDecimal(SeventhTextEdit.Text + (SeventhTextEdit.Text * (RemarkBox.Text / 100))).ToString(CallerVerifier.GetString2(-1144199916) + String.Empty.PadLeft(4, CChar("0")))

            End If

            ' The percentage comes from the SecondLookUp column whose name
            ' ExportHelper.GetDatabaseProviderName returns. If that value or any text field is not
            ' numeric, the exception is swallowed and the remaining steps are skipped.
            NameBox.Text = Convert.ToDecimal(SixthTextEdit.Text + (SixthTextEdit.Text * (SecondLookUp.GetColumnValue(ExportHelper.GetDatabaseProviderName()) / 100))).ToString(CallerVerifier.GetString2(-1144199916) + String.Empty.PadLeft(4, CChar("0")))

            _isCalculating = False
        Catch
        Finally
            ' Reset again in Finally, so a failed conversion cannot leave later recalculations
            ' blocked.
            _isCalculating = False
            ' Refreshes the icon even when the calculation was skipped or failed, so it reflects
            ' the values now shown.
            UpdateFirstStatusIcon()
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Works like RecalculateSalePrice for the second price pair: DateBox is the base price plus
    ''' the NoteBox percentage, and AmountBox is DateBox plus the lookup percentage. Example: base
    ''' 80 and NoteBox 50 give 120, and with a lookup value of 10 AmountBox becomes 132.
    ''' </summary>
    Private Sub RecalculateSecondaryPrice(sender As Object, e As EventArgs)
        _isDirty = True

        Try
            If _isLoading Or _isCalculating Or BarCheckItem164.Checked = True Then Exit Sub
            _isCalculating = True
            ' Only a positive base price rewrites DateBox. AmountBox below is always recomputed
            ' from the current DateBox.
            If Convert.ToDecimal(SeventhTextEdit.Text) > 0 Then DateBox.Text = Convert.ToDecimal(SeventhTextEdit.Text + (SeventhTextEdit.Text * (NoteBox.Text / 100))).ToString(CallerVerifier.GetString2(-1144199916) + String.Empty.PadLeft(4, CChar("0")))
            AmountBox.Text = Convert.ToDecimal(DateBox.Text + (DateBox.Text * (SecondLookUp.GetColumnValue(ExportHelper.GetDatabaseProviderName()) / 100))).ToString(CallerVerifier.GetString2(-1144199916) + String.Empty.PadLeft(4, CChar("0")))

            _isCalculating = False
        Catch
        Finally
            _isCalculating = False

            UpdateSecondStatusIcon()
        End Try
    End Sub
#Region "Margin calculation"

    ''' <summary>
    ''' Shows the first icon when RemarkBox, rounded to two places, equals the markup implied by
    ''' SixthTextEdit over SeventhTextEdit. Example: prices 125 and 100 imply (1.25 - 1) * 100 = 25,
    ''' which matches a RemarkBox of 25.
    ''' </summary>
    Private Sub UpdateFirstStatusIcon()
        Try
            Dim foredground As Boolean = False
            ' A negative base price leaves foredground False, so the warning image and tooltip are
            ' shown.
            If Not (Convert.ToDecimal(SeventhTextEdit.Text) < 0) Then
                ' With a base price of 0 the division yields an infinite or undefined Double, and
                ' Convert.ToDecimal throws. The empty Catch then leaves the icon as it was.
                If Math.Round(Convert.ToDecimal(RemarkBox.Text), 2, MidpointRounding.AwayFromZero) = Math.Round(Convert.ToDecimal(((SixthTextEdit.Text / SeventhTextEdit.Text) - 1) * 100), 2, MidpointRounding.AwayFromZero) Then
                    foredground = True
                End If
            End If
            If foredground Then
                FirstStatusIcon.Image = ImageResources.GetBitmap1113()
                FirstStatusIcon.ToolTip = String.Empty
            Else
                FirstStatusIcon.Image = ImageResources.GetBitmap0142()
                FirstStatusIcon.ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1144194334))
            End If
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Mirrors UpdateFirstStatusIcon for NoteBox and DateBox, with its own tooltip text. Example:
    ''' DateBox 120 over base 80 implies 50, matching a NoteBox of 50.
    ''' </summary>
    Private Sub UpdateSecondStatusIcon()
        Try
            Dim foredground As Boolean = False
            If Not (Convert.ToDecimal(SeventhTextEdit.Text) < 0) Then
                If Math.Round(Convert.ToDecimal(NoteBox.Text), 2, MidpointRounding.AwayFromZero) = Math.Round(Convert.ToDecimal(((DateBox.Text / SeventhTextEdit.Text) - 1) * 100), 2, MidpointRounding.AwayFromZero) Then
                    foredground = True
                End If
            End If
            If foredground Then
                SecondStatusIcon.Image = ImageResources.GetBitmap1113()
                SecondStatusIcon.ToolTip = String.Empty
            Else
                SecondStatusIcon.Image = ImageResources.GetBitmap0142()
                SecondStatusIcon.ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1144194411))
            End If
        Catch
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Lets the user pick an image file. The start folder comes from the registry store, falling
    ''' back to the given default key value. FilterIndex is 1-based, so the second entry of the
    ''' filter string is preselected.
    ''' </summary>
    Private Sub BrowseImageFile(sender As Object, e As EventArgs)
        Try
            FileDialog.Title = TranslationModule.Translate(CallerVerifier.GetString2(-1144194534))
            FileDialog.InitialDirectory = DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1144194133), CallerVerifier.GetString2(-1144055172))
            FileDialog.Filter = CallerVerifier.GetString2(-1144055222)
            FileDialog.FilterIndex = 2

            If FileDialog.ShowDialog = DialogResult.OK Then
                ' Setting the text raises _textEdit52.EditValueChanged, which marks the form dirty
                ' and refreshes the preview through PreviewImageFile2.
                _textEdit52.Text = FileDialog.FileName
                ' The chosen folder is stored so the next browse opens there.
                DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1144194133), Path.GetDirectoryName(_textEdit52.Text))
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Runs for every change to the path, typed or browsed, and shows the image at that path in
    ''' PictureEdit17.
    ''' </summary>
    Private Sub PreviewImageFile2(sender As Object, e As EventArgs) Handles _textEdit52.EditValueChanged
        _isDirty = True
        GridHelper.ShowPreviewImage(PictureEdit17, _textEdit52.Text)
    End Sub

    ''' <summary>
    ''' Opens DataGridForm46 for the current record, with SecondTextEdit appended to the translated
    ''' caption. Nothing happens for an unsaved record (_currentId not above 0). The form is added
    ''' as an owned form of this one.
    ''' </summary>
    Private Sub OpenSelectedRecord(Optional sender As Object = Nothing, Optional e As DevExpress.XtraBars.ItemClickEventArgs = Nothing)
        Try
            If _currentId > 0 Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144194125)) Then
                    Dim f As DataGridForm46 = New DataGridForm46(CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144194172)) & SecondTextEdit.Text, CStr(_currentId), CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                    Me.AddOwnedForm(f)
                    f.Show()
                End If
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub MarkDirtyOnTextChange2(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Opens GridEditForm for the value chosen in GetLookUpField4, passing -1 when no integer value
    ''' is selected, and hands it the lookup control itself.
    ''' </summary>
    Private Sub OpenLookupRecord(sender As Object, e As EventArgs)
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144194185)) Then
                Dim recordId As Integer = DataAccess2.ToIntOrDefault(GetLookUpField4.EditValue, -1)
                Dim f As GridEditForm = New GridEditForm(CallerVerifier.GetString2(-1144101327), String.Empty, CStr(recordId), True, True, True, GetLookUpField4, Nothing)
                Me.AddOwnedForm(f)
                f.Show()
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' OpenSelectedRecord does not read its parameters, so calling it without sender and e is
    ''' valid.
    ''' </summary>
    Private Sub OpenRecordShortcut(sender As Object, e As EventArgs)
        OpenSelectedRecord()
    End Sub
    Private Sub MarkDirtyOnValueChange(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub
    Private Sub MarkDirtyOnCheck2(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub
    Private Sub MarkDirtyOnSelectIndex(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub
    Private Sub MarkDirtyOnLeave2(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub
    Private Sub MarkDirtyOnKeyUp2(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub
    Private Sub MarkDirtyOnClick2(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub
    Private Sub MarkDirtyOnDateChange(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub
    Private Sub MarkDirtyOnTabChange(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub
    Private Sub MarkDirtyOnGridChange(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub
    ''' <summary>
    ''' Every new row added in ItemsView gets 1.0 in the named column before the user edits it.
    ''' </summary>
    Private Sub SetDefaultNewRowValue(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles ItemsView.InitNewRow
        ItemsView.SetRowCellValue(e.RowHandle, ItemsView.Columns(CallerVerifier.GetString2(-1144126548)), 1.0)
    End Sub
    Private Sub MarkDirtyOnFocus(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub
    ''' <summary>
    ''' Checks a change to an edit control against two count queries for the current record. A
    ''' non-null new value is refused with an error when either count is above zero. Clearing the
    ''' value (DBNull) is allowed but shows a warning. The check is skipped during loading and for
    ''' an unsaved record (_currentId = 0).
    ''' </summary>
    Private Sub ValidateCellChange(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs)
        Try
            If _isLoading Then Exit Sub
            If _currentId = 0 Then Exit Sub
            Dim sql As String = CallerVerifier.GetString2(-1144194239) & CStr(_currentId) & CallerVerifier.GetString2(-1144100262)
            ' Each query is built by placing _currentId between two retrieved strings and returns
            ' one integer.
            Dim firstCount As Integer = DataAccess2.ExecuteScalarInt(sql)
            sql = CallerVerifier.GetString2(-1144193888) & CStr(_currentId) & CallerVerifier.GetString2(-1144100262)
            Dim secondCount As Integer = DataAccess2.ExecuteScalarInt(sql)
            If (firstCount > 0 Or secondCount > 0) And e.NewValue IsNot DBNull.Value Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144194035)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.Cancel = True
            ElseIf (firstCount > 0 Or secondCount > 0) And e.NewValue Is DBNull.Value Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144193730)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch
        End Try
    End Sub
    Private Sub MarkDirtyOnDrop(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub
    ''' <summary>
    ''' Opens RecordListForm4 for the current record, or activates the owned form that
    ''' ActivateOwnedForm finds. The wait form is always closed in Finally.
    ''' </summary>
    Private Sub OpenHistoryForSelected(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _currentId = 0 Then Exit Sub
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144193533)) Then
                Dim f As RecordListForm4 = New RecordListForm4(_currentId)
                Me.AddOwnedForm(f)
                f.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub MarkDirtyOnPaste(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub
    Private Sub MarkDirtyOnRowChange(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub
    ''' <summary>
    ''' Builds DataAccess.BaseUrl around _currentId and passes it to the print preview. BaseUrl is
    ''' shared state and keeps this value after the method returns.
    ''' </summary>
    Private Sub ExportSelectedToFile(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        If _currentId > 0 Then
            DataAccess.BaseUrl = CallerVerifier.GetString2(-1144193041) & _currentId.ToString() & CallerVerifier.GetString2(-1144245696)
            FormLauncher.OpenPrintPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1144193125)) & SecondTextEdit.Text, DataAccess.BaseUrl, True, False, False, False, True)
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as OpenLookupRecord, but for ItemSelectorLookUp and RecordGridForm44, with -1
    ''' when no integer value is selected.
    ''' </summary>
    Private Sub OpenItemSelector(sender As Object, e As EventArgs)
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144193212)) Then
                Dim recordId As Integer = DataAccess2.ToIntOrDefault(ItemSelectorLookUp.EditValue, -1)
                Dim f As RecordGridForm44 = New RecordGridForm44(CallerVerifier.GetString2(-1144101327), String.Empty, CStr(recordId), True, True, True, ItemSelectorLookUp)
                Me.AddOwnedForm(f)
                f.Show()
            End If
        Catch
        End Try
    End Sub
    Private Sub MarkDirtyOnScroll(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub
    Private Sub MarkDirtyOnResize(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub
    Private Sub MarkDirtyOnMouseUp(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub
    Private Sub MarkDirtyOnHide(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub
    ''' <summary>
    ''' Saves every grid row's code through ExportHelper, one row at a time in grid order, using
    ''' fixed arguments apart from the code.
    ''' </summary>
    Private Sub SyncGridRowsToDatabase(sender As Object, e As EventArgs)
        Dim success As Boolean
        Try
            Dim source As String = CallerVerifier.GetString2(-1144232649)
            Dim caption As String = TranslationModule.Translate(CallerVerifier.GetString2(-1144193242))
            Dim code As String = String.Empty
            Dim message As String = String.Empty
            Dim updateRows As Boolean = False
            ' DataRowCount counts only data rows, so group rows and the new-item row are not
            ' visited.
            For i As Integer = 0 To ItemsView.DataRowCount - 1
                code = CStr(ItemsView.GetRowCellValue(i, CallerVerifier.GetString2(-1144124964)))
                ' DataAccess.IsLocalMode chooses between the SQL and the OLE DB save routine. Both
                ' take the same argument list.
                If DataAccess.IsLocalMode Then
                    ExportHelper.SaveRecordSql(code, source, caption, 0, 0, String.Empty, String.Empty, 1, 0, 0, False, False, False, 0, False, message, success, True, updateRows, False, Nothing, Nothing, False, String.Empty, 0, 0, 0, 0, 0, 0, False, 0, String.Empty, 0, 0, 0)
                Else
                    ExportHelper.SaveRecordOleDb(code, source, caption, 0, 0, String.Empty, String.Empty, 1, 0, 0, False, False, False, 0, False, message, success, True, updateRows, False, Nothing, Nothing, False, String.Empty, 0, 0, 0, 0, 0, 0, False, 0, String.Empty, 0, 0, 0)
                End If
                ' The code cell is overwritten only when updateRows and success are both set and
                ' message is non-empty after the call. message and updateRows are declared before
                ' the loop and are not reset between rows.
                If updateRows And success And message.Length > 0 Then ItemsView.SetRowCellValue(i, CallerVerifier.GetString2(-1144124964), message)
            Next
            ' Reached only when every row went through without an exception. An exception on any
            ' row stops the loop and shows the timed alert with the error text instead.
            GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144209177)), 5000)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144209244) & ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub MarkDirtyOnCollapse(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub
    ''' <summary>
    ''' If SearchLookUpField passes ValidateSearchLookUpEdit, its value is converted with CInt and
    ''' its grid editor is opened. Otherwise the plain lookup editor is opened. A value CInt cannot
    ''' convert throws and is swallowed.
    ''' </summary>
    Private Sub OpenLookupOrEditor(sender As Object, e As EventArgs)
        Try
            If GridHelper.ValidateSearchLookUpEdit(SearchLookUpField, String.Empty, False, False) Then
                FormLauncher.OpenLookUpEditGrid(Me, CInt(SearchLookUpField.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, SearchLookUpField, CallerVerifier.GetString2(-1144101327))
            Else
                FormLauncher.OpenLookUpEdit(Me, SearchLookUpField)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The filter is applied before the columns are populated and best-fitted, so the popup is
    ''' sized for the rows it will show. Hiding Columns(0) needs at least one column. If there is
    ''' none, the exception skips the popup.
    ''' </summary>
    Private Sub LoadLookupView(sender As Object, e As EventArgs)
        Try
            ApplyLookupFilter()
            SearchLookUpField.Properties.PopulateViewColumns()
            SearchLookUpField.Properties.View.Columns(0).Visible = False
            SearchLookUpField.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            SearchLookUpField.Properties.View.BestFitColumns()
            SearchLookUpField.ShowPopup()
        Catch
        End Try
    End Sub
    Private Sub ApplyLookupFilter()
        Try
            ' Only when _filterRows is set are the rows limited to those matching
            ' DataAccess.Yes2. Otherwise the filter is cleared.
            If _filterRows Then
                SearchLookUpField.Properties.View.ActiveFilterString = CallerVerifier.GetString2(-1144209232) & DataAccess.Yes2
            Else
                SearchLookUpField.Properties.View.ActiveFilterString = String.Empty
            End If
        Catch
        End Try
    End Sub
    Private Sub MarkDirtyOnExpand(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub
    Private Sub OpenReportForm(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _currentId > 0 Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144209263)) Then
                    Dim f As DataGridForm13 = New DataGridForm13(CallerVerifier.GetString2(-1144209294), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144209317)) & SecondTextEdit.Text, CStr(_currentId), True, True, True, Nothing)
                    Me.AddOwnedForm(f)
                    f.Show()
                End If
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' The glyph follows the checked state, and ApplyToggleState runs after the glyph changes.
    ''' </summary>
    Private Sub ToggleGlyph(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToggleCheckItem.CheckedChanged
        If ToggleCheckItem.Checked Then
            ToggleCheckItem.Glyph = ImageResources.GetBitmap0052()
        Else
            ToggleCheckItem.Glyph = ImageResources.GetBitmap0042()
        End If
        ApplyToggleState()
    End Sub
    ''' <summary>
    ''' Same pattern as OpenReportForm, opening RecordEditorForm12 for the current record.
    ''' </summary>
    Private Sub OpenSummaryForm2(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _currentId > 0 Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208916)) Then
                    Dim f As RecordEditorForm12 = New RecordEditorForm12(CallerVerifier.GetString2(-1144208950), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144208936)) & SecondTextEdit.Text, CStr(_currentId), True, True, True, Nothing)
                    Me.AddOwnedForm(f)
                    f.Show()
                End If
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub MarkDirtyOnFilter(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub
    Private Sub MarkDirtyOnSort(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub
    Private Sub MarkDirtyOnGroup(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub
    ''' <summary>
    ''' While BarCheckItem164 is checked, both percentages are zeroed. Otherwise they are recomputed
    ''' from the shown prices, the inverse of the recalculation methods. Example: SixthTextEdit 125
    ''' over base 100 gives RemarkBox 25. A base price of 0 throws, and both fields keep their old
    ''' values.
    ''' </summary>
    Private Sub ResetPercentages(sender As Object, e As EventArgs)
        Try
            If BarCheckItem164.Checked Then
                NoteBox.EditValue = 0
                RemarkBox.EditValue = 0
            Else
                RemarkBox.Text = Convert.ToDecimal(((SixthTextEdit.Text / SeventhTextEdit.Text) - 1) * 100).ToString(CallerVerifier.GetString2(-1144198871))
                NoteBox.Text = Convert.ToDecimal(((DateBox.Text / SeventhTextEdit.Text) - 1) * 100).ToString(CallerVerifier.GetString2(-1144198871))
            End If
        Catch
        End Try
    End Sub
End Class
