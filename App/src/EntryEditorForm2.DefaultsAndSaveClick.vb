' Handles the entry editor's reset, defaults, lookup binding, save and button locking, and builds
' the row-level statement batch for its main grid. ClearInputs returns every editor and both grids
' to a blank state and then refreshes. LoadDefaults fills starting values only for a new record,
' and ApplyFieldTags stores each lookup's query text in its Tag before binding it. OnSaveClick
' gates the save on a feature check and a confirmation, runs three statements keyed on _currentId,
' and then closes the form. BuildStatements appends to the shared _batchScripts list from grid
' rows and _mainDeletedKeys.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class EntryEditorForm2
    Inherits XtraForm

    ''' <summary>
    ''' Most text fields become String.Empty and most lookups DBNull.Value, but not all fields reset
    ''' to a blank. Text06 gets FormLauncher.ConnectionLabel, the numeric editors get 0.0, LookUp2
    ''' gets 0, and CheckBox2, Check01, GetCheckBox1() and enabledCheck are set to True. An
    ''' exception at any step skips every later reset, including RefreshData, and shows no message.
    ''' </summary>
    Private Sub ClearInputs()
        Try
            TextEdit32.Text = String.Empty
            Text4Edit.Text = String.Empty
            Text06.Text = FormLauncher.ConnectionLabel
            ' The cast reaches Text through the TextEdit type; the same pattern is used for
            ' EmailEdit below.
            CType(Date1, TextEdit).Text = String.Empty
            TextEdit23.Text = String.Empty
            TextEdit27.Text = String.Empty
            Text5Edit.Text = String.Empty
            PaymentDayText.Text = String.Empty
            ManagerText.Text = String.Empty
            ' The filter combo is cleared with an empty string as its EditValue, while the lookups
            ' below are cleared with DBNull.Value.
            GetFilterComboBox().EditValue = String.Empty
            NoteText.Text = String.Empty
            SlipNumberText.Text = String.Empty
            DescriptionText.Text = String.Empty
            TextEdit45.Text = String.Empty
            TextEdit51.Text = String.Empty
            TextEdit54.Text = String.Empty
            Text3Edit.Text = String.Empty
            TaxNumberText.Text = String.Empty
            Text2Edit.Text = String.Empty
            CType(EmailEdit, TextEdit).Text = String.Empty
            FilterBox.Text = String.Empty
            customerLookUp.Text = String.Empty
            NameText.Text = String.Empty
            LookUp1.EditValue = DBNull.Value
            LookUpEdit29.EditValue = DBNull.Value
            LookUp12.EditValue = DBNull.Value
            LookUp22.EditValue = DBNull.Value
            LookUp4.EditValue = DBNull.Value
            LookUp5.EditValue = DBNull.Value
            LookUp3.EditValue = DBNull.Value
            LookUp6.EditValue = DBNull.Value
            ComboBox4.EditValue = DBNull.Value
            LookUp7.EditValue = DBNull.Value
            StatusLookup.EditValue = DBNull.Value
            AmountBox1.EditValue = DBNull.Value
            ComboBox2.EditValue = DBNull.Value
            AmountBox2.EditValue = DBNull.Value
            CategoryLookUpEdit.EditValue = DBNull.Value
            Text6Edit.EditValue = 0.0
            TextBox5.Text = String.Empty
            OptionCheck.Checked = False
            CheckBox2.Checked = True
            activeCheck.Checked = False
            ComboBox6.EditValue = DBNull.Value
            TypeLookUp.EditValue = DBNull.Value
            SortLookup.EditValue = DBNull.Value
            SortBox.Text = String.Empty
            PageBox.EditValue = 0.0
            TotalEdit.EditValue = 0.0
            Check01.Checked = True
            CreditText.Text = String.Empty
            Text04.Text = String.Empty
            NumberText.Text = String.Empty
            TextBox32.EditValue = 0.0
            Check02.Checked = False
            GetCheckBox1().Checked = True
            enabledCheck.Checked = True
            TextBox2.Text = String.Empty
            TextBox10.Text = String.Empty
            LookUp2.EditValue = 0
            TextBox6.Text = String.Empty
            TextBox9.Text = String.Empty
            TextBox8.Text = String.Empty
            TextBox7.Text = String.Empty
            VatLookUp.EditValue = DBNull.Value
            regionLookUp.EditValue = DBNull.Value
            ' _isDirty is cleared only after all field resets, so any dirty flag raised while they
            ' ran is discarded here.
            _isDirty = False
            ' Both grids are unbound before RefreshData(False) runs, so no old rows remain bound
            ' while it works.
            GetMainGrid().DataSource = Nothing
            GetDetailGrid().DataSource = Nothing
            RefreshData(False)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing unless _isNewRecord is True, so an existing record keeps whatever values were
    ''' loaded for it. Any exception ends the remaining assignments and is reported through
    ''' ShowTimedAlert with the exception message appended.
    ''' </summary>
    Private Sub LoadDefaults()
        Try
            If _isNewRecord Then
                ' The date editor is set as text from AppHelper.GetTodayShortDate, not as a date
                ' value.
                CType(Date1, TextEdit).Text = AppHelper.GetTodayShortDate()
                LookUp7.EditValue = 1
                ' The status default is looked up by key through DataAccess2 on each call, not
                ' stored on the form.
                StatusLookup.EditValue = DataAccess2.GetIntByLookup(CallerVerifier.GetString2(-1144293758))
                LookUp2.EditValue = 0
                ' The region comes from _defaultRegion, which must already be set before this runs.
                regionLookUp.EditValue = _defaultRegion
                ' Both lookups take their default from DataAccess.SettingsKey, reading the value
                ' with String.Empty as the fallback and converting it with CStr before
                ' GridHelper.SetLookUpEditValue applies it. The same False flag is passed for each
                ' of them.
                GridHelper.SetLookUpEditValue(ComboBox6, CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144390225), String.Empty)), False)
                GridHelper.SetLookUpEditValue(TypeLookUp, CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144390300), String.Empty)), False)
                ' Runs after every default is assigned, so the bar captions reflect the new
                ' values.
                UpdateBarCaptions()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142120009) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Each lookup's Tag receives its query text first, and the next line reads that Tag back with
    ''' CStr and passes it to BindLookUpFromFile. The Tag assignment therefore has to stay ahead of
    ''' its binding. All bindings share the same third argument and end with False, 12. An exception
    ''' stops every later binding and raises one alert.
    ''' </summary>
    Private Sub ApplyFieldTags()
        Try
            ' Most tags wrap a DataAccess.FormatLabelText result between two fixed fragments.
            ' LookUp22, LookUp12, ComboBox6, TypeLookUp and customerLookUp also pass a second
            ' fragment to FormatLabelText.
            LookUpEdit29.Tag = CallerVerifier.GetString2(-1144910145) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144910256), String.Empty, False) & CallerVerifier.GetString2(-1144910297)
            GridHelper.BindLookUpFromFile(LookUpEdit29, CStr(LookUpEdit29.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144118279), String.Empty, False, 12)
            LookUp22.Tag = CallerVerifier.GetString2(-1142981312) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144339634), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1142980867)
            ' Unlike most bindings, this one passes a non-empty fifth argument; LookUp12,
            ' ComboBox6, TypeLookUp and customerLookUp do the same.
            GridHelper.BindLookUpFromFile(LookUp22, CStr(LookUp22.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144118419), CallerVerifier.GetString2(-1144246835), False, 12)
            LookUp1.Tag = CallerVerifier.GetString2(-1142120051) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1143647265), String.Empty, False) & CallerVerifier.GetString2(-1142120136)
            GridHelper.BindLookUpFromFile(LookUp1, CStr(LookUp1.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144329715), String.Empty, False, 12)
            LookUp4.Tag = CallerVerifier.GetString2(-1142120169) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1143664605), String.Empty, False) & CallerVerifier.GetString2(-1142119788)
            GridHelper.BindLookUpFromFile(LookUp4, CStr(LookUp4.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1142119853), String.Empty, False, 12)
            LookUp5.Tag = CallerVerifier.GetString2(-1143634818) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1143664209), String.Empty, False) & CallerVerifier.GetString2(-1143634941)
            GridHelper.BindLookUpFromFile(LookUp5, CStr(LookUp5.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144265982), String.Empty, False, 12)
            LookUp3.Tag = CallerVerifier.GetString2(-1144873387) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213632), String.Empty, False) & CallerVerifier.GetString2(-1144873010)
            GridHelper.BindLookUpFromFile(LookUp3, CStr(LookUp3.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144342076), String.Empty, False, 12)
            ' ComboBox4, AmountBox1, ComboBox2 and AmountBox2 receive identical Tag text and
            ' identical binding arguments.
            ComboBox4.Tag = CallerVerifier.GetString2(-1142119886) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144221333), String.Empty, False) & CallerVerifier.GetString2(-1144218868)
            GridHelper.BindLookUpFromFile(ComboBox4, CStr(ComboBox4.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223720), String.Empty, False, 12)
            AmountBox1.Tag = CallerVerifier.GetString2(-1142119886) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144221333), String.Empty, False) & CallerVerifier.GetString2(-1144218868)
            GridHelper.BindLookUpFromFile(AmountBox1, CStr(AmountBox1.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223720), String.Empty, False, 12)
            ComboBox2.Tag = CallerVerifier.GetString2(-1142119886) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144221333), String.Empty, False) & CallerVerifier.GetString2(-1144218868)
            GridHelper.BindLookUpFromFile(ComboBox2, CStr(ComboBox2.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223720), String.Empty, False, 12)
            AmountBox2.Tag = CallerVerifier.GetString2(-1142119886) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144221333), String.Empty, False) & CallerVerifier.GetString2(-1144218868)
            GridHelper.BindLookUpFromFile(AmountBox2, CStr(AmountBox2.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223720), String.Empty, False, 12)
            LookUp6.Tag = CallerVerifier.GetString2(-1142980780) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1144340821)
            GridHelper.BindLookUpFromFile(LookUp6, CStr(LookUp6.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)
            ' LookUp7, StatusLookup and LookUp2 build their Tag by interleaving fixed fragments
            ' with TranslationModule.Translate results instead of using FormatLabelText. The
            ' translated parts therefore follow the current language each time this runs.
            LookUp7.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1144912319)) & CallerVerifier.GetString2(-1144909829) & TranslationModule.Translate(CallerVerifier.GetString2(-1142980679)) & CallerVerifier.GetString2(-1144909921) & TranslationModule.Translate(CallerVerifier.GetString2(-1142980684)) & CallerVerifier.GetString2(-1142980707) & TranslationModule.Translate(CallerVerifier.GetString2(-1142980749)) & CallerVerifier.GetString2(-1142980794)
            GridHelper.BindLookUpFromFile(LookUp7, CStr(LookUp7.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)
            StatusLookup.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1144910318)) & CallerVerifier.GetString2(-1144909829) & TranslationModule.Translate(CallerVerifier.GetString2(-1144909898)) & CallerVerifier.GetString2(-1144909921) & TranslationModule.Translate(CallerVerifier.GetString2(-1144909955)) & CallerVerifier.GetString2(-1144909988)
            GridHelper.BindLookUpFromFile(StatusLookup, CStr(StatusLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)
            LookUp2.Tag = CallerVerifier.GetString2(-1144310755) & TranslationModule.Translate(CallerVerifier.GetString2(-1143635381)) & CallerVerifier.GetString2(-1143634960) & TranslationModule.Translate(CallerVerifier.GetString2(-1143635071)) & CallerVerifier.GetString2(-1143635082) & TranslationModule.Translate(CallerVerifier.GetString2(-1143635116)) & CallerVerifier.GetString2(-1144909988)
            GridHelper.BindLookUpFromFile(LookUp2, CStr(LookUp2.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)
            SortLookup.Tag = CallerVerifier.GetString2(-1142119459) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144895080), String.Empty, False) & CallerVerifier.GetString2(-1144242503)
            GridHelper.BindLookUpFromFile(SortLookup, CStr(SortLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144258481), String.Empty, False, 12)
            LookUp12.Tag = CallerVerifier.GetString2(-1143635169) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144441745), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144244730)
            GridHelper.BindLookUpFromFile(LookUp12, CStr(LookUp12.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144228702), CallerVerifier.GetString2(-1144255698), False, 12)
            ComboBox6.Tag = CallerVerifier.GetString2(-1144907298) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144325673), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144242989)
            GridHelper.BindLookUpFromFile(ComboBox6, CStr(ComboBox6.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144258376), CallerVerifier.GetString2(-1144246835), False, 12)
            TypeLookUp.Tag = CallerVerifier.GetString2(-1144907435) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144390221), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144907100)
            GridHelper.BindLookUpFromFile(TypeLookUp, CStr(TypeLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144907117), CallerVerifier.GetString2(-1144246835), False, 12)
            customerLookUp.Tag = CallerVerifier.GetString2(-1144254832) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144254495), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144254474)
            GridHelper.BindLookUpFromFile(customerLookUp, CStr(customerLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144228702), CallerVerifier.GetString2(-1144246835), False, 12)
            ' VatLookUp and regionLookUp take a single fixed fragment as Tag, with no label
            ' formatting or translation.
            VatLookUp.Tag = CallerVerifier.GetString2(-1143365955)
            GridHelper.BindLookUpFromFile(VatLookUp, CStr(VatLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)
            regionLookUp.Tag = CallerVerifier.GetString2(-1143634458)
            GridHelper.BindLookUpFromFile(regionLookUp, CStr(regionLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460322) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Aborts at the first failed gate and leaves the form open: a denied feature check, any answer
    ''' other than Yes, or a False result from the script run. Only after all three gates pass are
    ''' the log, the reload and the close performed.
    ''' </summary>
    Private Sub OnSaveClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' When feature 1 is not allowed, the stop message includes the number 1 and
            ' AppHelper.AppInfo, and the handler exits on the same line.
            If Not MainMenuHelper.IsFeatureAllowed(1, CallerVerifier.GetString2(-1144254003)) Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(1) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Stop) : Exit Sub
            ' The No button is the default, and No, Cancel or dismissing the box all count as not
            ' Yes, so each of them exits.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144253709)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), Windows.Forms.MessageBoxButtons.YesNoCancel, Windows.Forms.MessageBoxIcon.Question, Windows.Forms.MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Exit Sub
            Dim KeyList As New List(Of String)
            ' Each of the three statements embeds _currentId as text between two fragments, so all
            ' three act on the same record; the second and third share the same closing fragment.
            KeyList.Add(CallerVerifier.GetString2(-1142119608) & _currentId.ToString & CallerVerifier.GetString2(-1144253922))
            KeyList.Add(CallerVerifier.GetString2(-1142119646) & _currentId.ToString & CallerVerifier.GetString2(-1144100262))
            KeyList.Add(CallerVerifier.GetString2(-1142119185) & _currentId.ToString & CallerVerifier.GetString2(-1144100262))
            ' The list is passed with 30 and the other fixed arguments; only a False return stops
            ' the handler here, while an exception goes to the alert below.
            If DataAccess2.RunScriptsWithProgressAndSql(Me, KeyList, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) = False Then Exit Sub
            ' The log entry uses code 3 and the current text of TextEdit23, read before the form
            ' closes.
            MainMenuHelper.WriteLog(3, TextEdit23.Text)
            ' GetRecordsForm6 is called twice, once for the null check and once for the reload,
            ' which receives Nothing for both arguments.
            If ServiceRegistry.GetRecordsForm6() IsNot Nothing Then ServiceRegistry.GetRecordsForm6().ReloadData(Nothing, Nothing)

            ' Both flags are set before Close, so they are already in place when the closing
            ' events run.
            _skipClosePrompt = True
            _isDirty = False
            Me.Close()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460569) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Closes without changing _skipClosePrompt or _isDirty, so the close path sees whatever state
    ''' the edits left behind.
    ''' </summary>
    Private Sub OnCloseClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Disables eleven buttons when DataImportHelper reports a sync state or the default transfer
    ''' mode is 2. Because the test uses Or rather than OrElse, TransferMode is read even when the
    ''' sync state is already True. Nothing here re-enables the buttons, and exceptions are
    ''' swallowed.
    ''' </summary>
    Private Sub LockReadOnlyControls()
        Try
            If DataImportHelper.GetSyncState() Or WinScpTransfer.DefaultSettings.TransferMode = 2 Then
                SimpleButton31.Enabled = False
                SimpleButton34.Enabled = False
                Button5.Enabled = False
                Button32.Enabled = False
                ActionButton5.Enabled = False
                Button2.Enabled = False
                Button3.Enabled = False
                Button42.Enabled = False
                ActionButton4.Enabled = False
                ExtraButton1.Enabled = False
                ExtraButton2.Enabled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub InitializeLayout()
    End Sub

    ''' <summary>
    ''' Appends statements to _batchScripts without clearing it first, so the caller decides what the
    ''' list holds beforehand. Unchanged rows of an existing record are skipped.
    ''' </summary>
    Private Sub BuildStatements()
        ' Each pass stores the row in the _currentRow field, which still holds the last row read
        ' after the loop ends.
        Dim m As Integer, j As Integer
        For m = 0 To MainGridView.DataRowCount - 1
            _currentRow = MainGridView.GetDataRow(m)
            ' For an existing record, Unchanged rows are skipped. For a new record every row
            ' passes, whatever its state.
            If _currentRow.RowState <> DataRowState.Unchanged Or _isNewRecord Then
                ' For a new record every row takes this branch, so even a Modified row is built
                ' with BuildUpdateScript. For an existing record, a row whose state is neither
                ' Added nor Modified passes the outer test but adds nothing.
                If _currentRow.RowState = DataRowState.Added Or _isNewRecord Then
                    ' _mainColumnNames and StringList4 are refilled for each row before a statement
                    ' is built from them.
                    GridHelper.GetRowValuesByFields(MainGridView, m, _mainColumnNames, StringList4)
                    ' The statement is built from the row's values in StringList4 together with
                    ' StringList9 and StringList10, and the final False is passed unchanged to the
                    ' builder.
                    _batchScripts.Add(GridHelper.BuildUpdateScript(MainGridView, _mainTable, _mainKeyColumn, _mainColumns, _mainColumnNames, StringList4, StringList9, StringList10, False))
                ElseIf _currentRow.RowState = DataRowState.Modified And _isNewRecord = False Then
                    ' For a modified row, StringList5 is first filled from the reader using
                    ' the key held in column _mainKeyColumn. The statement built next depends on that
                    ' list. The key cell is converted with CInt, and if that throws, the
                    ' exception goes to TrySave, which then runs no batch.
                    DataAccess2.FillListFromReader(StringList5, _mainSelectSql, _mainColumnNames, _mainKeyColumn, CInt(MainGridView.GetRowCellValue(m, MainGridView.Columns.ColumnByFieldName(_mainKeyColumn))), String.Empty, 10)
                    ' The grid values are gathered after the reader fill, so StringList5 from the
                    ' reader and StringList4 from the row are both passed to the builder together.
                    GridHelper.GetRowValuesByFields(MainGridView, m, _mainColumnNames, StringList4)

                    ' The key cell is converted with CInt a second time here. For example, with
                    ' key 42 the reader is queried for 42 and the statement is built for 42.
                    _batchScripts.Add(GridHelper.BuildInsertScript(MainGridView, _mainTable, _mainKeyColumn, CInt(MainGridView.GetRowCellValue(m, MainGridView.Columns.ColumnByFieldName(_mainKeyColumn))), _mainColumns, _mainColumnNames, StringList5, StringList4, False))
                End If
            End If
        Next
        ' One statement is added for each key in _mainDeletedKeys, built from _mainTable, _mainKeyColumn and the
        ' key. These always come after the row statements.
        For j = 0 To _mainDeletedKeys.Count - 1
            ' The table name, key column and key are joined as plain strings between fixed
            ' fragments. For example, if _mainDeletedKeys holds 7 and 9, two statements are
            ' appended, one ending in 7 and one in 9.
            _batchScripts.Add(CallerVerifier.GetString2(-1144253916) & _mainTable & CallerVerifier.GetString2(-1144252861) & _mainKeyColumn & CallerVerifier.GetString2(-1144252835) & _mainDeletedKeys(j))
        Next
    End Sub
End Class
