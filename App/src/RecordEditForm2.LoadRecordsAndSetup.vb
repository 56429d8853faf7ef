' The form fills its grid from a query whose key list comes from the grid's own values, computes
' an amount for each row, binds its lookup editors to source text kept in each editor's Tag, and
' saves by running a batch of statements for _recordId. Every query is first written into the
' shared DataAccess.ControlTypeName and then passed to a reader or table fill. DataAccess.IsDirty
' picks the SqlClient path or the OleDb path, and it also picks the query variant. LoadRecords
' hands each fetched row to the grid's data source, then runs RecalculateAll and RecalculateRow,
' then recalculates totals. ConfigureControls binds FirstLookUp through ConfigureSourceEdit before
' the other editors and ends with ConfigureLookupGrids.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class RecordEditForm2
    Inherits XtraForm

    ''' <summary>
    ''' Set to True once LoadRecords has appended rows, and cleared only after a save succeeds, just
    ''' before the form closes.
    ''' </summary>
    Private _hasChanges As Boolean

    ''' <summary>
    ''' Joins one column of all grid rows with GridHelper, embeds that list in a query, and returns
    ''' the first field of every result row joined by the same separator. Any exception gives
    ''' String.Empty. So does a query that returns no rows.
    ''' </summary>
    Private Function BuildIdList() As String
        Try
            Dim com As String = String.Empty
            Dim qur As String = GridHelper.JoinAllColumnValues(_gridView2, CallerVerifier.GetString2(-1144745669), CallerVerifier.GetString2(-1144066343))
            ' ControlTypeName is shared scratch text, so whatever query text it held before is
            ' overwritten here.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142747415) & qur & CallerVerifier.GetString2(-1142747469)
            If DataAccess.IsDirty Then
                Dim tmp_reader As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                If tmp_reader.HasRows Then
                    Do While tmp_reader.Read
                        com += tmp_reader.Item(0).ToString + CallerVerifier.GetString2(-1144066343)
                    Loop
                End If
                tmp_reader.Close()
            Else
                Dim tmp_reader As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                If tmp_reader.HasRows Then
                    Do While tmp_reader.Read
                        com += tmp_reader.Item(0).ToString + CallerVerifier.GetString2(-1144066343)
                    Loop
                End If
                tmp_reader.Close()
            End If
            ' Each value is followed by a separator, so the last one is cut off. For rows 5 and 7
            ' the text is "5", sep, "7", sep, and this leaves "5", sep, "7". Only one character is
            ' removed, so the separator must stay one character long.
            If com.Length > 0 Then
                com = com.Remove(com.Length - 1, 1)
                Return com
            Else
                Return String.Empty
            End If
        Catch : Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Walks every data row and keeps the fld cell only where GridHelper.IsCellNonZero returns
    ''' True. For cells 3, 0 and 8, with the 0 rejected, it returns "3", sep, "8". If no rows
    ''' qualify, or on any exception, it returns String.Empty.
    ''' </summary>
    Private Function JoinColumnValues(ByVal fld As String) As String
        Try
            Dim tmp As String = String.Empty

            For i As Integer = 0 To _gridView2.DataRowCount - 1
                If GridHelper.IsCellNonZero(_gridView2, fld, i) Then
                    tmp += _gridView2.GetRowCellValue(i, _gridView2.Columns(fld)) & CallerVerifier.GetString2(-1144066343)
                End If
            Next
            If tmp.Length > 0 Then
                tmp = tmp.Remove(tmp.Length - 1, 1)
                Return tmp
            Else
                Return String.Empty
            End If
        Catch : Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' A Return inside this Try still runs the Finally block. Totals, grouping and the list
    ''' clearing therefore happen even when the key list is empty or the fill fails.
    ''' </summary>
    Public Sub LoadRecords()
        Try
            Dim cod As String = JoinItems()

            If cod.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142767056)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            ' The pending notes are dropped only after a key list exists, so an early Return
            ' leaves them untouched.
            _pendingNotes.Clear()

            ' The IsDirty variant also puts DataAccess.ConfigFileName into the text. Both variants
            ' end with the same closing fragment after the key list.
            If DataAccess.IsDirty Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142747543) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1142747176) & cod & CallerVerifier.GetString2(-1144100262)
            Else
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142747045) & cod & CallerVerifier.GetString2(-1144100262)
            End If

            Dim tab As DataTable = DataAccess2.FillDataTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144099859))

            ' A Nothing table is the only failure signal checked here. An empty table falls
            ' through and adds no rows.
            If tab Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142765750)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            For Each row As DataRow In tab.Rows
                ' CallByName calls, at run time, a method named by this string on whatever object
                ' is the grid's DataSource, passing one DataRow. That object must expose such a
                ' method, or the bare Catch ends the load partway through.
                CallByName(_gridControl.DataSource, CallerVerifier.GetString2(-1142765317), CallType.Method, row)
            Next

            _hasChanges = True
            If _includeExtras Then RecalculateAll()
            ' DataRow.SetAdded only accepts rows whose state is Unchanged. Any other row throws,
            ' and the bare Catch ends the loop at that row.
            For i = 0 To _gridView2.DataRowCount - 1
                Dim row As DataRow = _gridView2.GetDataRow(i)
                row.SetAdded()
            Next
        Catch
        Finally
            RecalculateTotals()
            UpdateGrouping()
            ' When _includeExtras is False, both lists are emptied after every load attempt,
            ' including failed ones.
            If Not _includeExtras Then
                If _itemList IsNot Nothing Then _itemList.Clear()
                If _allowedValues IsNot Nothing Then _allowedValues.Clear()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes only rows whose key cell holds non-empty text and whose amount cell equals 0, so
    ''' an amount already set is kept. BeginUpdate stops the grid redrawing while cells change.
    ''' Because EndUpdate sits in Finally, the two calls stay paired even when a row throws.
    ''' </summary>
    Private Sub RecalculateAll()
        Try
            _gridControl.BeginUpdate()

            For i = 0 To _gridView2.DataRowCount - 1
                ' Each qualifying row is focused before it is recomputed, so the focused row
                ' follows the loop and ends on the last data row.
                _gridView2.FocusedRowHandle = i
                If Not _gridView2.GetRowCellValue(i, _gridView2.Columns(CallerVerifier.GetString2(-1144101327))) Is DBNull.Value Then
                    If _gridView2.GetRowCellValue(i, _gridView2.Columns(CallerVerifier.GetString2(-1144101327))).ToString.Length > 0 Then
                        If _gridView2.GetRowCellValue(i, _gridView2.Columns(CallerVerifier.GetString2(-1144212035))) = 0 Then
                            RecalculateRow(i)
                        End If
                    End If

                End If
            Next
        Catch
        Finally
            _gridControl.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Picks the row's amount in three cases. If the account cell is null, the amount is 0. If
    ''' CategoryLabel is non-empty and _amount1 is 0, it comes from a scalar query. If CategoryLabel
    ''' is non-empty and _amount1 is above 0, it is _amount1. Every other case gives 0: a negative
    ''' _amount1 of -4 with a label set also ends up as 0. Exceptions are swallowed, which leaves
    ''' the row as it was.
    ''' </summary>
    Private Sub RecalculateRow(ByVal index As Integer)
        Try
            If _gridView2.GetRowCellValue(index, _gridView2.Columns(CallerVerifier.GetString2(-1144315611))) Is DBNull.Value Then
                _gridView2.SetRowCellValue(index, _gridView2.Columns(CallerVerifier.GetString2(-1144212035)), 0)
            Else
                ' The cell is converted to Integer, so a value that is not numeric throws and the
                ' Catch skips the row.
                Dim cod_conto As Integer = _gridView2.GetRowCellValue(index, _gridView2.Columns(CallerVerifier.GetString2(-1144315611)))
                Dim cod_centro_costo As Integer = 0
                Dim cod_progetto As Integer = 0
                ' And does not short-circuit, so IsActive is read even when an earlier test is
                ' already False. Cost centre and project stay 0 unless their editors pass
                ' validation.
                If CategoryLabel.Length > 0 And _publicFlag1 And _number5 > 0 And IsActive Then
                    If GridHelper.ValidateSearchLookUpEdit(SearchLookUp, String.Empty, False, False) Then cod_centro_costo = SearchLookUp.EditValue
                    If GridHelper.ValidateLookUpEdit(FirstLookUp, String.Empty, False, False) Then cod_progetto = FirstLookUp.EditValue
                    _amount1 = ExportHelper.QueryDecimal(cod_conto, cod_centro_costo, cod_progetto, _number5)
                Else
                    _amount1 = 0
                End If
                If CategoryLabel.Length > 0 And _amount1 = 0 Then
                    ' Results are rounded to FormLauncher.RoundingDigits. With 2 digits, 12.3456
                    ' is stored as 12.35.
                    _gridView2.SetRowCellValue(index, _gridView2.Columns(CallerVerifier.GetString2(-1144212035)), Math.Round(DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144044582) & CategoryLabel & CallerVerifier.GetString2(-1142746538) & cod_conto.ToString & CallerVerifier.GetString2(-1144100262)), FormLauncher.RoundingDigits))
                ElseIf CategoryLabel.Length > 0 And _amount1 > 0 Then
                    _gridView2.SetRowCellValue(index, _gridView2.Columns(CallerVerifier.GetString2(-1144212035)), Math.Round(_amount1, FormLauncher.RoundingDigits))
                    ' Only the _amount1 branch also writes the status column, and it fills it from
                    ' the same account, cost centre and _number5 values.
                    _gridView2.SetRowCellValue(index, _gridView2.Columns(CallerVerifier.GetString2(-1144123118)), ExportHelper.BuildStatusSql(cod_conto, cod_centro_costo, _number5))
                Else
                    _gridView2.SetRowCellValue(index, _gridView2.Columns(CallerVerifier.GetString2(-1144212035)), 0)
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' ConfigureSourceEdit(False) runs first so FirstLookUp is bound before the other editors. A
    ''' failure in any binding skips every binding after it, including ConfigureLookupGrids.
    ''' </summary>
    Private Sub ConfigureControls()
        Try
            ConfigureSourceEdit(False)
            ' The source text is kept in Tag and passed to the binding from there. This editor and
            ' LookUpEditor are built from identical text.
            SecondLookUp2.Tag = CallerVerifier.GetString2(-1142746572) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144439452), String.Empty, False) & CallerVerifier.GetString2(-1142121892)

            GridHelper.BindLookUpFromFile(SecondLookUp2, CStr(SecondLookUp2.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144835434), String.Empty, False, 12)

            LookUpEditor.Tag = CallerVerifier.GetString2(-1142746572) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144439452), String.Empty, False) & CallerVerifier.GetString2(-1142121892)

            GridHelper.BindLookUpFromFile(LookUpEditor, CStr(LookUpEditor.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144835434), String.Empty, False, 12)

            ' Each editor's source text is stored in its Tag and read back from there. Every
            ' binding uses the same key column and the same trailing arguments, String.Empty,
            ' False and 12.
            LookUpSelector.Tag = CallerVerifier.GetString2(-1143354309) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144399821), String.Empty, False) & CallerVerifier.GetString2(-1143353982)

            GridHelper.BindLookUpFromFile(LookUpSelector, CStr(LookUpSelector.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144853244), String.Empty, False, 12)

            secondaryLookUp.Tag = CallerVerifier.GetString2(-1144873387) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213632), String.Empty, False) & CallerVerifier.GetString2(-1144873010)

            GridHelper.BindLookUpFromFile(secondaryLookUp, CStr(secondaryLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144342076), String.Empty, False, 12)

            primaryLookUp.Tag = CallerVerifier.GetString2(-1144341348) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341465), String.Empty, False) & CallerVerifier.GetString2(-1144341454)

            GridHelper.BindLookUpFromFile(primaryLookUp, CStr(primaryLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144149968), String.Empty, False, 12)

            quaternaryLookUp.Tag = CallerVerifier.GetString2(-1142746241) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144895705), String.Empty, False) & CallerVerifier.GetString2(-1144242503)

            GridHelper.BindLookUpFromFile(quaternaryLookUp, CStr(quaternaryLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144258481), String.Empty, False, 12)

            ' tertiaryLookUp uses the same closing fragment and the same display column as
            ' quaternaryLookUp. Only the leading fragment and the label differ.
            tertiaryLookUp.Tag = CallerVerifier.GetString2(-1142745880) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144895385), String.Empty, False) & CallerVerifier.GetString2(-1144242503)

            GridHelper.BindLookUpFromFile(tertiaryLookUp, CStr(tertiaryLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144258481), String.Empty, False, 12)

            ConfigureLookupGrids()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The join fragment depends on DataAccess.IsDirty and is placed inside SearchLookUp's source
    ''' text. That text also embeds DefaultBackgroundPath twice and one path qualified by
    ''' BuildQualifiedPath.
    ''' </summary>
    Private Sub ConfigureLookupGrids()
        Try
            Dim join As String = CallerVerifier.GetString2(-1144929049)
            If DataAccess.IsDirty Then join = CallerVerifier.GetString2(-1144929083)

            SearchLookUp.Tag = CallerVerifier.GetString2(-1144929100) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144118488) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144929184), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144929204) & join & CallerVerifier.GetString2(-1142745959)

            GridHelper.BindSearchLookUpFromDatabase(SearchLookUp, SearchLookUp.Properties.View, CStr(SearchLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144102471), String.Empty, True, True)

            ' This must run after binding, because it sets the filter on the view that the binding
            ' has just filled.
            ApplyActiveFilter()

            ' The auto-filter row comes from the settings key and defaults to False when the value
            ' is missing.
            SearchLookUp.Properties.View.OptionsView.ShowAutoFilterRow = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517607), False)

            ' Both search editors share one source text, so they list the same rows. The active
            ' filter above applies only to SearchLookUp.
            DescriptionSearchLookUp.Tag = SearchLookUp.Tag

            GridHelper.BindSearchLookUpFromDatabase(DescriptionSearchLookUp, DescriptionSearchLookUp.Properties.View, CStr(DescriptionSearchLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144102471), String.Empty, True, True)

            DescriptionSearchLookUp.Properties.View.OptionsView.ShowAutoFilterRow = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517607), False)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' bce forces the unlocked source text even while _isLocked is set. The locked text depends on
    ''' two settings: a flag that must equal 1 and a non-empty list. The list's semicolons become
    ''' commas, so "4;9;12" is embedded as "4,9,12". If either setting fails the test, the
    ''' ExportFolderName variant is used.
    ''' </summary>
    Private Sub ConfigureSourceEdit(ByVal bce As Boolean)
        Try
            If Not _isLocked Or bce Then
                FirstLookUp.Tag = CallerVerifier.GetString2(-1142745730) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144281412), CallerVerifier.GetString2(-1144243326), False) & CallerVerifier.GetString2(-1144341662)
            Else

                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142478009), False) = 1 And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142428641), String.Empty).ToString.Length > 0 Then
                    Dim der As String = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142428641), String.Empty).ToString.Replace(";"c, ","c)
                    FirstLookUp.Tag = CallerVerifier.GetString2(-1142745439) & der & CallerVerifier.GetString2(-1144219520) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144281412), CallerVerifier.GetString2(-1144243326), False) & CallerVerifier.GetString2(-1144341662)
                Else
                    FirstLookUp.Tag = CallerVerifier.GetString2(-1142745098) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144281412), CallerVerifier.GetString2(-1144243326), False) & CallerVerifier.GetString2(-1144341662)
                End If
            End If
            ' This is the only binding here that passes a non-empty fifth argument.
            GridHelper.BindLookUpFromFile(FirstLookUp, CStr(FirstLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), CallerVerifier.GetString2(-1144905401), False, 12)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The filter on SearchLookUp's view is set only here, so the view follows _isLocked only when
    ''' this method runs. Unlocking clears the filter text and also disables the filter.
    ''' </summary>
    Private Sub ApplyActiveFilter()
        Try
            If _isLocked Then
                SearchLookUp.Properties.View.ActiveFilterString = CallerVerifier.GetString2(-1142745317)
                SearchLookUp.Properties.View.ActiveFilterEnabled = True
            Else
                SearchLookUp.Properties.View.ActiveFilterString = String.Empty
                SearchLookUp.Properties.View.ActiveFilterEnabled = False
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Two gates come before any statements are built. The first is a feature check for level 7.
    ''' The second is a Yes/No/Cancel prompt that defaults to No, and only Yes goes on.
    ''' </summary>
    Private Sub SaveButtonClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Try

            If Not MainMenuHelper.IsFeatureAllowed(7, CallerVerifier.GetString2(-1144254003)) Then
                ' The message includes the level number 7 and AppHelper.AppInfo.
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 7 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144253709)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Dim lstupdquer As New List(Of String)
                ' The IsDirty path builds six statements and the other path builds eight. Three
                ' shared statements follow, so 9 or 11 run in total, each one keyed by _recordId.
                If DataAccess.IsDirty Then
                    lstupdquer.Add(CallerVerifier.GetString2(-1142625064) & _recordId.ToString & CallerVerifier.GetString2(-1144253922))
                    lstupdquer.Add(CallerVerifier.GetString2(-1142624947) & _recordId.ToString & CallerVerifier.GetString2(-1144253922))
                    lstupdquer.Add(CallerVerifier.GetString2(-1142624962) & _recordId.ToString & CallerVerifier.GetString2(-1144100262))
                    lstupdquer.Add(CallerVerifier.GetString2(-1142624527) & _recordId.ToString & CallerVerifier.GetString2(-1144100262))
                    lstupdquer.Add(CallerVerifier.GetString2(-1142624587) & _recordId.ToString & CallerVerifier.GetString2(-1144100262))
                    lstupdquer.Add(CallerVerifier.GetString2(-1142624321) & _recordId.ToString & CallerVerifier.GetString2(-1144100262))
                Else
                    lstupdquer.Add(CallerVerifier.GetString2(-1142624386) & _recordId.ToString & CallerVerifier.GetString2(-1144253922))
                    lstupdquer.Add(CallerVerifier.GetString2(-1142623774) & _recordId.ToString & CallerVerifier.GetString2(-1144253922))
                    lstupdquer.Add(CallerVerifier.GetString2(-1142623503) & _recordId.ToString & CallerVerifier.GetString2(-1144153456))
                    lstupdquer.Add(CallerVerifier.GetString2(-1142624947) & _recordId.ToString & CallerVerifier.GetString2(-1144253922))
                    lstupdquer.Add(CallerVerifier.GetString2(-1142624962) & _recordId.ToString & CallerVerifier.GetString2(-1144100262))
                    lstupdquer.Add(CallerVerifier.GetString2(-1142623276) & _recordId.ToString & CallerVerifier.GetString2(-1144100262))
                    lstupdquer.Add(CallerVerifier.GetString2(-1142623377) & _recordId.ToString & CallerVerifier.GetString2(-1144100262))
                    lstupdquer.Add(CallerVerifier.GetString2(-1142624321) & _recordId.ToString & CallerVerifier.GetString2(-1144100262))
                End If
                lstupdquer.Add(CallerVerifier.GetString2(-1142623095) & _recordId.ToString & CallerVerifier.GetString2(-1144100262))
                lstupdquer.Add(CallerVerifier.GetString2(-1142623162) & _recordId.ToString & CallerVerifier.GetString2(-1144100262))
                lstupdquer.Add(CallerVerifier.GetString2(-1142623209) & _recordId.ToString & CallerVerifier.GetString2(-1144100262))

                ' The form closes only when the script runner returns True. Otherwise it stays
                ' open with _hasChanges and _flag4 unchanged.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, lstupdquer, 30, Nothing, 2, False, _editItem1, CallerVerifier.GetString2(-1144024499), _progressRepository1, True, String.Empty) Then
                    ' FirstLookUp's value is converted with CInt before it is passed on.
                    ReportExporter.AssignNextId(CInt(FirstLookUp.EditValue))
                    If DataAccess.IsDirty Then
                        ExportHelper.LogSessionFlag(False)
                        ExportHelper.LogSessionState(False)
                    End If
                    ' Refreshes the other list only when the RecordGridForm41 slot is registered.
                    If ServiceRegistry.GetRecordGridForm41() IsNot Nothing Then ServiceRegistry.GetRecordGridForm41().RefreshGrid(Nothing, Nothing)
                    ' _flag4 and _hasChanges are updated just before Close, so anything that reads
                    ' them while the form closes sees a completed save.
                    _flag4 = True
                    _hasChanges = False
                    Me.Close()
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub CancelButtonClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        ' Closes directly, without running statements and without changing _hasChanges or _flag4.
        Me.Close()
    End Sub

    Private Sub PrepareForm()
        Try
        Catch
        End Try
    End Sub

    Private Sub ResetState() Handles Me.Activated
    End Sub

    ''' <summary>
    ''' Adds each positive id from the id column to _selectedIds once, skipping nulls and ids
    ''' already present. For cells 4, null, 4, 0 and 9 it adds 4 and 9, and repeated calls add
    ''' nothing new.
    ''' </summary>
    Private Sub CollectPendingRowIds()
        Try
            For i = 0 To _gridView2.DataRowCount - 1
                If Not _gridView2.GetRowCellValue(i, _gridView2.Columns(CallerVerifier.GetString2(-1144506837))) Is DBNull.Value Then
                    If _gridView2.GetRowCellValue(i, _gridView2.Columns(CallerVerifier.GetString2(-1144506837))) > 0 And Not _selectedIds.Contains(_gridView2.GetRowCellValue(i, _gridView2.Columns(CallerVerifier.GetString2(-1144506837)))) Then
                        _selectedIds.Add(_gridView2.GetRowCellValue(i, _gridView2.Columns(CallerVerifier.GetString2(-1144506837))))
                    End If
                End If
            Next
        Catch
        End Try
    End Sub

End Class
