' Drives the editor form from load to close. On load it checks two feature permissions, registers
' the form with ServiceRegistry, reads the table schema, restores the saved bounds and then runs
' LoadSettings, BuildControlLists, LoadSettings2 and RebuildLines in that order before it picks
' either the editing path or the record-display path. LoadSettings reads DataAccess.SettingsKey,
' builds three queries from those values and fills keyed DataTables; any missing value shows an
' error and returns False, which makes the load close the form. On close the form saves its bounds
' and clears its registry entry. _isLoading is True for the whole load, and _isDeleted is True
' only while SetMode reloads a record.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class EntryEditorForm3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Saving the bounds here pairs with RestoreFormBounds in the load handler, and passing Nothing
    ''' undoes the SetEntryEditorForm3(Me) registration made during load.
    ''' </summary>
    Private Sub HandleFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Try

            FormLauncher.SaveFormBounds(Me)

            ServiceRegistry.SetEntryEditorForm3(Nothing)
            ServiceRegistry.GetDataGridForm3()

        Catch ex As Exception
            ' Failures are shown as a timed alert with the value 10000 instead of being rethrown,
            ' so the close handler itself does not raise.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Fills two parallel lists of ten controls each: the left list gets the even-numbered edits
    ''' from 30 down to 12 and the right list gets the odd-numbered ones from 31 down to 13. Index i
    ''' refers to the same pair in both lists, so index 0 is TextEdit30 and TextEdit31. The method
    ''' only appends, so a second call would add duplicates. The load handler calls it once, after
    ''' LoadSettings succeeds.
    ''' </summary>
    Private Sub BuildControlLists()

        Try

            _leftControls.Add(TextEdit30)
            _leftControls.Add(TextEdit28)
            _leftControls.Add(TextEdit26)
            _leftControls.Add(TextEdit24)
            _leftControls.Add(TextEdit22)
            _leftControls.Add(TextEdit20)
            _leftControls.Add(TextEdit18)
            _leftControls.Add(TextEdit16)
            _leftControls.Add(TextEdit14)
            _leftControls.Add(TextEdit12)

            _rightControls.Add(TextEdit31)
            _rightControls.Add(TextEdit29)
            _rightControls.Add(TextEdit27)
            _rightControls.Add(TextEdit25)
            _rightControls.Add(TextEdit23)
            _rightControls.Add(TextEdit21)
            _rightControls.Add(TextEdit19)
            _rightControls.Add(TextEdit17)
            _rightControls.Add(TextEdit15)
            _rightControls.Add(TextEdit13)

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when every required setting is present and all queries have run. Each
    ''' early exit shows an error box and returns False, and exceptions also end in False, so the
    ''' caller can close the form on any False result.
    ''' </summary>
    Private Function LoadSettings() As Boolean

        Try

            ' Both flags default to False when the setting is absent.
            _detailsVisible = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143377671), False))
            _allowEdit = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143377719), False))

            ' With details turned off, five input boxes and one label are hidden for the life of
            ' the form.
            If Not _detailsVisible Then
                InputTextBox08.Visible = False
                InputTextBox07.Visible = False
                InputTextBox06.Visible = False
                InputTextBox05.Visible = False
                InputTextBox04.Visible = False
                InfoLabel05.Visible = False
            End If

            ' _activeLineNumber is overwritten only when the setting is non-empty; otherwise it
            ' keeps its current value.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143377711), String.Empty) <> String.Empty Then _activeLineNumber = CInt(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143377711)))

            ' Defaults to 0. A non-numeric value makes Integer.Parse throw, which the catch turns
            ' into an alert and False.
            _activeRowIndex = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144490413), 0)))

            Dim dtPartner As DataTable
            Dim PodaciGrupa As String = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143415661), String.Empty))

            ' Splitting on semicolons turns "3;7" into {"3", "7"}. An empty setting gives a list
            ' with a single empty string.
            _codeList = PodaciGrupa.Split(";"c).ToList
            Dim Podaci1 As String = AppHelper.BuildInClauseFromIntegers(_codeList, CallerVerifier.GetString2(-1143415685))

            ' An empty clause means no usable codes were found, so loading stops here.
            If Podaci1.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143415729)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            Query = CallerVerifier.GetString2(-1143406937) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355336), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143415330) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355419), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143406677) & Podaci1 & CallerVerifier.GetString2(-1144100262)
            _lineTable = DataAccess.FillDataTable(Query, CallerVerifier.GetString2(-1144031639), DataAccess.Connection)
            ' Keying the table on this one column lets its rows be found by primary-key lookup.
            _lineTable.PrimaryKey = New DataColumn() {_lineTable.Columns.Item(CallerVerifier.GetString2(-1144212385))}

            ' This setting picks one specific record, and its raw value is concatenated straight
            ' into the query text.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143428227), String.Empty) <> String.Empty Then
                Query = CallerVerifier.GetString2(-1143406937) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355336), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143415330) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355419), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143428287) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143428227)) & CallerVerifier.GetString2(-1144100262)
                dtPartner = DataAccess.FillDataTable(Query, CallerVerifier.GetString2(-1144031639), DataAccess.Connection)
                dtPartner.PrimaryKey = New DataColumn() {dtPartner.Columns.Item(CallerVerifier.GetString2(-1144212385))}
                If dtPartner Is Nothing Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143427866)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                ' The first returned row becomes _currentRow. If no rows come back, Rows(0) throws
                ' and the catch returns False.
                _currentRow = dtPartner.Rows(0)
            Else
                ' Without this setting the form cannot start, so loading fails.
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143427969)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            ' Collects up to three non-empty setting values, each followed by the same separator
            ' text, in a fixed order.
            Dim sProjekt As String = String.Empty
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407569), String.Empty) <> String.Empty Then sProjekt += DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407569), String.Empty) & CallerVerifier.GetString2(-1144066343)
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407566), String.Empty) <> String.Empty Then sProjekt += DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407566), String.Empty) & CallerVerifier.GetString2(-1144066343)
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407611), String.Empty) <> String.Empty Then sProjekt += DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407611), String.Empty) & CallerVerifier.GetString2(-1144066343)

            If sProjekt.Length > 0 Then
                ' Substring removes the final character, which belongs to the separator appended
                ' after the last value, and the result is then wrapped in the fixed prefix and
                ' suffix.
                sProjekt = CallerVerifier.GetString2(-1143407128) & sProjekt.Substring(0, sProjekt.Length - 1) & CallerVerifier.GetString2(-1144100262)
            Else
                ' When none of the three values is set, there is nothing to query and loading
                ' fails.
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143407113)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If sProjekt.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143407266)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            ' Same query shape as the line-table query, but it filters with the collected values
            ' and fills a differently named table.
            Query = CallerVerifier.GetString2(-1143406937) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355336), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143415330) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355419), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143406677) & sProjekt & CallerVerifier.GetString2(-1144100262)
            _headerTable = DataAccess.FillDataTable(Query, CallerVerifier.GetString2(-1143406721), DataAccess.Connection)
            _headerTable.PrimaryKey = New DataColumn() {_headerTable.Columns.Item(CallerVerifier.GetString2(-1144212385))}

            If Not _headerTable Is Nothing Then

                ' Each of the three settings is handled the same way. If it is set, its integer id
                ' is looked up in _headerTable, the found text is shown, and the id is stored in
                ' Tag. If it is not set, that edit and its two companion controls are disabled.
                ' CInt throws on a non-numeric value, which ends in False. _amountText is left
                ' holding the last value found.
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407569), String.Empty) <> String.Empty Then
                    _amountText = SqlClauseBuilder.FindRowValue(_headerTable, CallerVerifier.GetString2(-1144123753), CInt(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407569), String.Empty)))
                    RegionNameEdit().Text = _amountText
                    RegionNameEdit().Tag = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407569), String.Empty)
                Else
                    RegionNameEdit().Enabled = False
                    TextEdit33.Enabled = False
                    TextEdit32.Enabled = False
                End If
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407566), String.Empty) <> String.Empty Then
                    _amountText = SqlClauseBuilder.FindRowValue(_headerTable, CallerVerifier.GetString2(-1144123753), CInt(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407566), String.Empty)))
                    RegionCodeEdit().Text = _amountText
                    RegionCodeEdit().Tag = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407566), String.Empty)
                Else
                    RegionCodeEdit().Enabled = False
                    CodeEdit().Enabled = False
                    NoteEdit().Enabled = False
                End If
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407611), String.Empty) <> String.Empty Then
                    _amountText = SqlClauseBuilder.FindRowValue(_headerTable, CallerVerifier.GetString2(-1144123753), CInt(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407611), String.Empty)))
                    ThirdProjectEdit().Text = _amountText
                    ThirdProjectEdit().Tag = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407611), String.Empty)
                Else
                    ThirdProjectEdit().Enabled = False
                    ThirdProjectCodeEdit().Enabled = False
                    ReferenceEdit().Enabled = False
                End If
            End If

            Return True

        Catch ex As Exception
            ' Any exception, including one raised by a lookup or a parse above, gives False so the
            ' form closes.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        End Try

    End Function

    Private Sub HandleFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub HandleFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Reset in the Finally block, so the flag is cleared on every path, including failures
            ' and early returns.
            _isLoading = True

            ' Feature 215 is checked under two different names. Failing this first check closes
            ' the splash screen before the error box is shown, so the box is not hidden behind it.
            If Not MainMenuHelper.IsFeatureAllowed(215, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(215) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                _closeRequested = True
                Me.Close()
            End If


            ' Failing the second check closes the form only when _allowEdit2 is set.
            If Not MainMenuHelper.IsFeatureAllowed(215, CallerVerifier.GetString2(-1144247524)) Then
                If _allowEdit2 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(215) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    _closeRequested = True
                    Me.Close()
                End If
            End If

            ' The form is registered before the schema is read, and the close handler clears this
            ' registration again.
            ServiceRegistry.SetEntryEditorForm3(Me)
            _tableColumns = DataAccess2.GetTableSchema(_tableName)

            ' Without schema fields no controls can be bound, so the form closes at once.
            If _tableColumns.Fields Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Return
            End If

            _currentMode = CallerVerifier.GetString2(-1144101327)
            ' Must come after the schema is read, because the controls are matched against
            ' _tableColumns.
            _formControls = GridHelper.CollectFormControls(Me, _tableColumns)

            ' Restores the saved bounds; 1105 and 672 are passed along with the form.
            FormLauncher.RestoreFormBounds(Me, 1105, 672)

            ' Data and settings must load before the control lists and lines are built, and a
            ' False result ends the load.
            If Not LoadSettings() Then
                Me.Close()
                Return
            End If

            BuildControlLists()

            LoadSettings2()
            RebuildLines()

            ' In the editing path the bar items are hidden and the form values are loaded.
            ' Otherwise the record in _recordId is shown with its input groups disabled.
            If _allowEdit2 Then
                ClearFilterItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
                SetBarItemsVisible(False)
                LoadFormValues()
                Me.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143378150))
            Else
                ClearFilterItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144204378))
                SetMode(_recordId)
                SetControlsEnabled(False)
            End If


        Catch ex As Exception

            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally

            _isLoading = False
            ' Runs in Finally, so the form is translated even after a failed or interrupted load.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)

        End Try

    End Sub


    ''' <summary>
    ''' Acts only when False is passed: the five bar items and the status bar are hidden, and True
    ''' leaves everything as it is.
    ''' </summary>
    Private Sub SetBarItemsVisible(ByVal aVisible As Boolean)
        Try
            If Not aVisible Then
                ImportItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                SaveItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                RefreshItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                EditItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                ExportItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                StatusBar.Visible = False
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Switches the three named groups, the two numbered group controls, the lookup, the date edit
    ''' and the name box together.
    ''' </summary>
    Private Sub SetControlsEnabled(ByVal aEnabled As Boolean)
        Try
            NotesGroup.Enabled = aEnabled
            SummaryGroup.Enabled = aEnabled
            ListGroup.Enabled = aEnabled
            GroupControl01.Enabled = aEnabled
            GroupControl02.Enabled = aEnabled

            ItemLookup().Enabled = aEnabled
            StartDateEdit.Enabled = aEnabled
            NameTextBox.Enabled = aEnabled
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' _recordId is set before LoadRecord runs. _isDeleted stays True only during that call and is
    ''' reset in Finally, even if LoadRecord throws.
    ''' </summary>
    Public Sub SetMode(ByVal aId As Integer)

        _isDeleted = True
        Try
            _recordId = aId
            LoadRecord()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            _isDeleted = False
        End Try

    End Sub

End Class
