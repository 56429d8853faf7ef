' Resets and reconfigures the entry controls for the mode chosen in ModeSelector, and fills
' dependent fields from single database rows. ApplyModeSelection rebinds Combo57 and LinkedSearch
' for modes 1, 2 and 3, clears every entry field, and in mode 3 restores saved selections from
' DataAccess.SettingsKey. It then sets the dates and calls SetControlStates, which enables or
' disables panels from the same mode value. LoadRecordDetails3 and ComputeRate read one row
' through a SqlClient or an OleDb reader, chosen by DataAccess.IsDirty, and both readers use the
' same query text and column names. The four fields below are state shared between these methods.
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public NotInheritable Class DataEntryForm4
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Spliced into LoadRecordDetails3's query when its length is above zero; otherwise a fixed
    ''' fragment is used. Its Length is read unconditionally, so it must hold a string before that
    ''' method runs.
    ''' </summary>
    Private extraFilter As String
    ''' <summary>
    ''' An empty value makes ApplyModeSelection use Today. Because a Nothing string compares equal
    ''' to String.Empty in VB, an unset field also gives Today. Any other text goes through
    ''' Convert.ToDateTime, and unparseable text throws into ApplyModeSelection's handler.
    ''' </summary>
    Private startDateText As String
    Private endDateText As String
    ''' <summary>
    ''' Copied into DetailsGroup.Enabled by SetControlStates. Only mode 1 sets it (to True), so
    ''' modes 2 and 3 keep whatever an earlier call left.
    ''' </summary>
    Private detailsEnabled As Boolean

    ''' <summary>
    ''' Runs in a fixed order: mode-specific binding, a full field reset, a mode 3 restore, dates,
    ''' control states, then lookups and memos from settings. Any exception shows a 10 second alert
    ''' and skips every later step.
    ''' </summary>
    Public Sub ApplyModeSelection()
        Try
            ' If the mode is not 1, 2 or 3, no branch binds anything, but the reset and the later
            ' steps still run.
            If ModeSelector.EditValue = 1 Then
                ' Combo57.Tag stores the built source string, and BindLookUpFromFile reads it back
                ' from the Tag on the next line. Modes 1 and 2 build the identical Tag.
                Combo57.Tag = CallerVerifier.GetString2(-1143590249) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144341662)
                GridHelper.BindLookUpFromFile(Combo57, CStr(Combo57.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)
                ' Mode 1 preselects FormLauncher.ColumnCount; mode 2 preselects
                ' FormLauncher.LineCount instead.
                Combo57.EditValue = FormLauncher.ColumnCount
                Combo11.EditValue = DBNull.Value
                detailsEnabled = True
            ElseIf ModeSelector.EditValue = 2 Then
                Combo57.Tag = CallerVerifier.GetString2(-1143590249) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144341662)
                GridHelper.BindLookUpFromFile(Combo57, CStr(Combo57.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)
                Combo57.EditValue = FormLauncher.LineCount
                Combo11.EditValue = DBNull.Value
                SelectionGroup.Text = CallerVerifier.GetString2(-1143596768)
                ' The LinkedSearch query embeds ColumnCount, so zero gets a 10 second warning and
                ' an emptied data source, which leaves no stale rows from an earlier bind.
                If FormLauncher.ColumnCount = 0 Then
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143596797), 10000)
                    LinkedSearch.Properties.DataSource = Nothing
                Else
                    ' The Tag holds the full query, and the bind call below reads it back. Mode 3
                    ' builds the same text with LineCount in place of ColumnCount.
                    LinkedSearch.Tag = CallerVerifier.GetString2(-1144214556) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043021) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043094) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143596362) & FormLauncher.ColumnCount.ToString & CallerVerifier.GetString2(-1143595718) & DataAccess.FalseText & CallerVerifier.GetString2(-1143595764) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143595758), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143595273) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213770), CallerVerifier.GetString2(-1144684137), False) & CallerVerifier.GetString2(-1143595465)
                    GridHelper.BindSearchLookUpFromDatabase(LinkedSearch, LinkedSearch.Properties.View, CStr(LinkedSearch.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144106731), CallerVerifier.GetString2(-1143595028), True, True)
                    LinkedSearch.Properties.View.OptionsView.ShowAutoFilterRow = True
                End If
            ElseIf ModeSelector.EditValue = 3 Then
                ' A non-empty saved setting has its semicolons turned into commas (for example
                ' "4;7;9" becomes "4,7,9") and spliced into Combo57's source. Otherwise the same
                ' source as modes 1 and 2 is used.
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143595153), String.Empty).ToString.Length > 0 Then
                    Dim savedList As String = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143595153), String.Empty).ToString.Replace(";"c, ","c)
                    Combo57.Tag = CallerVerifier.GetString2(-1143407624) & savedList & CallerVerifier.GetString2(-1144219520) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144341662)
                Else
                    Combo57.Tag = CallerVerifier.GetString2(-1143590249) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144341662)
                End If
                GridHelper.BindLookUpFromFile(Combo57, CStr(Combo57.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)
                ' Mode 3 restores the saved Combo57 selection instead of preselecting a count.
                GridHelper.LoadLookUpValue(Combo57, CallerVerifier.GetString2(-1143590788))
                SelectionGroup.Text = CallerVerifier.GetString2(-1143592348)
                ' Mirrors the mode 2 guard, but checks LineCount.
                If FormLauncher.LineCount = 0 Then
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143595187), 10000)
                    LinkedSearch.Properties.DataSource = Nothing
                Else
                    LinkedSearch.Tag = CallerVerifier.GetString2(-1144214556) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043021) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043094) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143596362) & FormLauncher.LineCount.ToString & CallerVerifier.GetString2(-1143595718) & DataAccess.FalseText & CallerVerifier.GetString2(-1143595764) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143595758), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143595273) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213770), CallerVerifier.GetString2(-1144684137), False) & CallerVerifier.GetString2(-1143595465)
                    GridHelper.BindSearchLookUpFromDatabase(LinkedSearch, LinkedSearch.Properties.View, CStr(LinkedSearch.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144106731), CallerVerifier.GetString2(-1143595028), True, True)
                    LinkedSearch.Properties.View.OptionsView.ShowAutoFilterRow = True
                End If
            End If
            ' The reset runs for every mode. Lookups go to DBNull, memos to empty, spin edits to 1
            ' and amounts to 0.0. Combo57 and Combo11 are not in this list, so Combo57's new value
            ' survives, and Combo11 is only the value set earlier in modes 1 and 2.
            SourceLookUp.EditValue = DBNull.Value
            LinkedSearch.EditValue = DBNull.Value
            LookUp34.EditValue = DBNull.Value
            Combo31.EditValue = DBNull.Value
            Memo51.Text = String.Empty
            LookUp54.EditValue = DBNull.Value
            PrimarySpinEdit.EditValue = 1
            TextBox30.EditValue = 0.0
            TextBox52.EditValue = 0.0
            LookUp48.EditValue = DBNull.Value
            SecondarySpinEdit.EditValue = 1
            TextBox24.EditValue = 0.0
            SecondAmountText.EditValue = 0.0
            ItemSearch.EditValue = DBNull.Value
            ThirdSpinEdit.EditValue = 1
            NameText.EditValue = 0.0
            CodeText.EditValue = 0.0
            StatusLookUp.EditValue = DBNull.Value
            SecondItemSearch.EditValue = DBNull.Value
            PairedCombo.EditValue = DBNull.Value
            Memo7.Text = String.Empty
            LookUp8.EditValue = DBNull.Value
            Spin13.EditValue = 1
            FourthAmountText.EditValue = 0.0
            FourthRateText.EditValue = 0.0
            DefaultTypeLookUp.EditValue = DBNull.Value
            CurrencyLookUp.EditValue = DBNull.Value
            UnitLookUp.EditValue = DBNull.Value
            CommentMemo.Text = String.Empty
            ExtraText.EditValue = 0.0
            ReferenceText.EditValue = 0.0
            RemarksText.EditValue = 0.0
            TaxText.EditValue = 0.0
            TotalText.EditValue = 0.0
            GrandTotalText.EditValue = 0.0
            ' Mode 3 restores the saved lookups after the reset, so the reset does not clear them.
            If ModeSelector.EditValue = 3 Then
                ' Each restored selection is followed by its loader, called directly with Nothing
                ' arguments, so the fields that depend on that selection are refilled. The loader
                ' must come after its value is loaded.
                GridHelper.LoadLookUpValue(Combo11, CallerVerifier.GetString2(-1143590871))
                LoadDescription(Nothing, Nothing)
                GridHelper.LoadSearchLookUpValue(LookUp34, CallerVerifier.GetString2(-1143590492))
                LoadItemRecord(Nothing, Nothing)
                GridHelper.LoadSearchLookUpValue(SecondItemSearch, CallerVerifier.GetString2(-1143590513))
                LoadSecondItemRecord(Nothing, Nothing)
                GridHelper.LoadLookUpValue(Combo31, CallerVerifier.GetString2(-1143590900))
                GridHelper.LoadLookUpValue(PairedCombo, CallerVerifier.GetString2(-1143590891))
                GridHelper.LoadSearchLookUpValue(LookUp54, CallerVerifier.GetString2(-1143590402))
                LoadRecordDetails(Nothing, Nothing)
                GridHelper.LoadSearchLookUpValue(LookUp48, CallerVerifier.GetString2(-1143590461))
                LoadSecondRecord(Nothing, Nothing)
                GridHelper.LoadSearchLookUpValue(LookUp8, CallerVerifier.GetString2(-1143590441))
                LoadHeader(Nothing, Nothing)
            End If
            ' The dates are set after the reset, so the stored text or Today always wins here.
            If startDateText = String.Empty Then StartDateEdit.DateTime = Today Else StartDateEdit.DateTime = Convert.ToDateTime(startDateText)
            If endDateText = String.Empty Then EndDateEdit.DateTime = Today Else EndDateEdit.DateTime = Convert.ToDateTime(endDateText)
            StartDayLabel.Text = AppHelper.GetGreekWeekdayName(StartDateEdit.DateTime)
            EndDayLabel.Text = AppHelper.GetGreekWeekdayName(EndDateEdit.DateTime)
            ' Runs before SetControlStates, while every control is still in its reset state.
            LoadPrimaryDirectionFromDb(Nothing, Nothing)
            ' SetControlStates recomputes its flag from the mode, so the True passed here does not
            ' decide the outcome.
            SetControlStates(True)
            ' These loads come after SetControlStates because that method sets KeepCheck.Checked.
            ' Loading it afterwards lets the saved value override the mode default.
            GridHelper.LoadLookUpValue(TertiaryLookUp, CallerVerifier.GetString2(-1143590821))
            GridHelper.LoadLookUpValue(SecondaryLookUp, CallerVerifier.GetString2(-1143590742))
            GridHelper.LoadLookUpValue(PrimaryLookUp, CallerVerifier.GetString2(-1143590721))
            GridHelper.LoadCheckEditValue(RememberCheck, CallerVerifier.GetString2(-1143590777))
            GridHelper.LoadCheckEditValue(KeepCheck, CallerVerifier.GetString2(-1143590807))
            ' The saved memo text applies only if nothing has filled Memo51 since the reset and
            ' the setting is non-empty. Memo7 on the next line follows the same rule.
            If Memo51.Text.Length = 0 And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143590510), String.Empty).ToString.Length > 0 Then Memo51.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143590510), String.Empty))
            If Memo7.Text.Length = 0 And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143590553), String.Empty).ToString.Length > 0 Then Memo7.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143590553), String.Empty))
            ' The saved text goes through Integer.Parse, so a non-numeric value throws into the
            ' handler below.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143592894), String.Empty) <> String.Empty Then DefaultTypeLookUp.EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143592894))))
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144461037) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Derives every enabled state from ModeSelector and FormLauncher, and from detailsEnabled for
    ''' DetailsGroup.
    ''' </summary>
    Private Sub SetControlStates(ByVal isEditable As Boolean)
        ' The parameter is overwritten: it becomes True only in mode 3 and False for every other
        ' mode value.
        If ModeSelector.EditValue = 3 Then isEditable = True Else isEditable = False
        RangePanel.Enabled = isEditable
        ' LinkedSearch and its button need both a mode above 1 and the element at index 1 of
        ' FormLauncher.CodeChars matching a fixed string. Failing either check disables both
        ' controls.
        If ModeSelector.EditValue > 1 And (CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506)) Then
            LinkedSearch.Enabled = True
            LinkedSearchButton.Enabled = True
        Else
            LinkedSearch.Enabled = False
            LinkedSearchButton.Enabled = False
        End If
        ' Both checks become ticked in mode 3 and unticked otherwise. ApplyModeSelection then
        ' reloads KeepCheck from settings.
        LinkCheck.Checked = isEditable
        KeepCheck.Checked = isEditable
        SourceLookUp.Enabled = isEditable
        SourceButton.Enabled = isEditable
        SourceClearButton.Enabled = isEditable
        ' Mode 3 clears the source and linked selections again, even though ApplyModeSelection
        ' already reset them.
        If isEditable Then
            SourceLookUp.EditValue = DBNull.Value
            LinkedSearch.EditValue = DBNull.Value
        End If
        ' Combo31 and PairedCombo are editable only in mode 3, which is also the only mode that
        ' restores their saved values.
        If ModeSelector.EditValue < 3 Then
            Combo31.Enabled = False
            PairedCombo.Enabled = False
        Else
            Combo31.Enabled = True
            PairedCombo.Enabled = True
        End If
        DetailsGroup.Enabled = detailsEnabled
    End Sub

    ''' <summary>
    ''' Opens the repository grid only when ItemSearch passes validation. Its value goes through
    ''' CInt, so a non-numeric key would throw here.
    ''' </summary>
    Private Sub OpenDetailForm(ByVal sender As Object, ByVal e As EventArgs)
        If GridHelper.ValidateSearchLookUpEdit(ItemSearch, String.Empty, False, False) Then FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(ItemSearch.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Hides the first column of ItemSearch's popup view. Exceptions are swallowed, so the call
    ''' does nothing when the view has no columns yet.
    ''' </summary>
    Private Sub HideFirstColumn(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ItemSearch.Properties.View.Columns(0).Visible = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the selected ItemSearch record and copies one row into SearchText, NameText and
    ''' StatusLookUp. An invalid selection clears those three fields instead. The Finally block
    ''' refreshes the third label and the day difference in every case, even after a failure.
    ''' </summary>
    Private Sub LoadRecordDetails3(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If GridHelper.ValidateSearchLookUpEdit(ItemSearch, String.Empty, False, False) Then
                ' The selected ItemSearch value's text is concatenated into the query, and
                ' extraFilter replaces a fixed fragment whenever it is non-empty.
                sqlText = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295961), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144295986) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355336), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144295984) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296004), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144296059) &
                    IIf(extraFilter.Length > 0, extraFilter, CallerVerifier.GetString2(-1144099316)) &
                    CallerVerifier.GetString2(-1144296089) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296075), CallerVerifier.GetString2(-1144099316)) &
                    CallerVerifier.GetString2(-1144296105) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296141), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1144296174) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295693), CallerVerifier.GetString2(-1144099316)) &
                    CallerVerifier.GetString2(-1144295714) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355419), CallerVerifier.GetString2(-1144099316)) &
                    CallerVerifier.GetString2(-1144295745) & CallerVerifier.GetString2(-1144295808) & ItemSearch.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                ' IsDirty picks the SqlClient reader; otherwise the OleDb reader runs the same
                ' text. Both branches read the same columns, so any column change must be made in
                ' both.
                If DataAccess.IsDirty Then
                    Using reader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sqlText, True)
                        ' With no rows, the three fields keep their previous values.
                        If reader.HasRows Then
                            reader.Read()
                            ' CStr on a DBNull column throws, which reaches the alert below. The
                            ' Tag keeps the raw column value on the next line.
                            SearchText.Text = CStr(reader(CallerVerifier.GetString2(-1144295887)))
                            SearchText.Tag = reader(CallerVerifier.GetString2(-1144295887))
                            NameText.EditValue = reader(CallerVerifier.GetString2(-1143027133))
                            StatusLookUp.EditValue = reader(CallerVerifier.GetString2(-1144296947))
                        End If
                    End Using
                Else
                    Using oleReader As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sqlText, True)
                        If oleReader.HasRows Then
                            oleReader.Read()
                            SearchText.Text = CStr(oleReader(CallerVerifier.GetString2(-1144295887)))
                            SearchText.Tag = oleReader(CallerVerifier.GetString2(-1144295887))
                            NameText.EditValue = oleReader(CallerVerifier.GetString2(-1143027133))
                            StatusLookUp.EditValue = oleReader(CallerVerifier.GetString2(-1144296947))
                        End If
                    End Using
                End If
            Else
                SearchText.Text = String.Empty
                NameText.EditValue = 0.0
                StatusLookUp.EditValue = DBNull.Value
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143545624) & ex.Message.ToString, 10000)
        Finally
            RefreshThirdLabel()
            UpdateDayDifference()
        End Try
    End Sub

    ''' <summary>
    ''' Works out an amount for CodeText from the status record and TextBox52. Three validations
    ''' come first, and each shows a message box and exits on failure.
    ''' </summary>
    Private Sub ComputeRate(ByVal sender As Object, ByVal e As EventArgs)
        Dim rate, fixedAmount, amount As Decimal
        ' CByte throws if the column holds a value outside 0 to 255.
        Dim kind As Byte
        Dim rateName As String
        Try
            If Not GridHelper.ValidateSearchLookUpEdit(LookUp54, String.Empty, False, False) Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143545606), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            If Not GridHelper.ValidateSearchLookUpEdit(ItemSearch, String.Empty, False, False) Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143545697), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            If Not GridHelper.ValidateLookUpEdit(StatusLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143545850), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            ' The StatusLookUp value is concatenated into the query. If no row comes back, kind,
            ' rate and fixedAmount stay 0, so the computed amount is 0.
            sqlText = CallerVerifier.GetString2(-1143545457) & StatusLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
            If DataAccess.IsDirty Then
                Using reader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sqlText, True)
                    If reader.HasRows Then
                        reader.Read()
                        kind = CByte(reader(CallerVerifier.GetString2(-1144879289)))
                        rateName = CStr(reader(CallerVerifier.GetString2(-1144030224)))
                        rate = CDec(reader(CallerVerifier.GetString2(-1144010687)))
                        fixedAmount = CDec(reader(CallerVerifier.GetString2(-1144010669)))
                        ' A record with both rate and fixedAmount at zero falls back to a scalar
                        ' rate looked up by the ItemSearch value. Both branches run that fallback
                        ' through DataAccess2.ExecuteScalarDecimal.
                        If rate = 0 And fixedAmount = 0 Then
                            sqlText = CallerVerifier.GetString2(-1143545550) & ItemSearch.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                            rate = DataAccess2.ExecuteScalarDecimal(sqlText)
                        End If
                    End If
                End Using
            Else
                Using oleReader As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sqlText, True)
                    If oleReader.HasRows Then
                        oleReader.Read()
                        kind = CByte(oleReader(CallerVerifier.GetString2(-1144879289)))
                        rateName = CStr(oleReader(CallerVerifier.GetString2(-1144030224)))
                        rate = CDec(oleReader(CallerVerifier.GetString2(-1144010687)))
                        fixedAmount = CDec(oleReader(CallerVerifier.GetString2(-1144010669)))
                        If rate = 0 And fixedAmount = 0 Then
                            sqlText = CallerVerifier.GetString2(-1143545550) & ItemSearch.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                            rate = DataAccess2.ExecuteScalarDecimal(sqlText)
                        End If
                    End If
                End Using
            End If
            ' The rate is treated as a percentage of TextBox52. For example, 250 at a rate of 8
            ' gives 250 * 8 / 100 = 20.
            amount = CDec(TextBox52.EditValue * rate / 100)
            ' Kinds 1 and 5 flip the sign, so the example above becomes -20.
            If kind = 1 Or kind = 5 Then amount = amount * -1
            ' A positive fixedAmount replaces the percentage result and ignores kind. A
            ' fixedAmount of 15 gives 15 even for kind 1, while a zero or negative fixedAmount
            ' keeps the percentage.
            If fixedAmount > 0 Then CodeText.EditValue = fixedAmount Else CodeText.EditValue = amount
            ' Called after CodeText is set so it works from the new value. The 5 second alert
            ' after it marks success.
            DivideEditValues2(Nothing, Nothing)
            GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144010461), 5000)
        Catch ex As Exception
            ' Any failure, including a conversion error from a column, shows a 10 second alert and
            ' leaves CodeText unchanged.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143075873) & ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
