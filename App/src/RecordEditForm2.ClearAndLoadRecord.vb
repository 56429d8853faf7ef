' Code in this part of the form recalculates a total amount from lookup-driven multipliers,
' refreshes toolbar captions with per-record counts and toggles toolbar visibility. It also clears
' every editor and loads a new record's defaults from stored settings and a database row.
' LoadRecord is the main path: when _isLocked is set it fills dates and lookups, reads one row
' through either the SqlClient or the OleDb reader, then fills the form from _allowedValues or
' calls RefreshForm and UpdateCaptions. Queries are built by concatenation into the shared
' DataAccess.ControlTypeName just before each scalar call. Most methods catch every exception,
' several silently, so a failure midway leaves the remaining fields unchanged.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class RecordEditForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Set to False by ClearInputs just before the details are unbound with BindDetails(False).
    ''' </summary>
    Private _isInProgress As Boolean
    ''' <summary>
    ''' When True, RecalculateTotals2 returns before running any query or changing any editor.
    ''' </summary>
    Private _suppressRecalc As Boolean

    ''' <summary>
    ''' SixthTextEdit becomes BaseAmountEdit plus ActiveState times FourthTextBox, plus each valid
    ''' lookup's scalar multiplier times ActiveState times its amount editor. For example, locked,
    ''' base 100, ActiveState 2, FourthTextBox 5, blKoinsurans 1 and EighthTextEdit 10 give 100 + 10
    ''' + 20 = 130.
    ''' </summary>
    Private Sub RecalculateTotals2()
        Try

            If _suppressRecalc Then Exit Sub

            ' Both start at 0, so an empty or invalid lookup contributes nothing and its amount
            ' editor is zeroed below.
            Dim blKoinsurans, blJkn As Integer

            blKoinsurans = 0 : blJkn = 0
            ' The query text joins fixed fragments around the lookup's EditValue, and its integer
            ' scalar becomes the multiplier for EighthTextEdit.
            If GridHelper.ValidateLookUpEdit(SecondLookUp2, String.Empty, False, False) Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142748383) & SecondLookUp2.EditValue & CallerVerifier.GetString2(-1144253922)
                blKoinsurans = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            End If

            ' With a zero multiplier the amount does not count toward the total, so the editor is
            ' reset to match.
            If blKoinsurans = 0 Then EighthTextEdit.EditValue = 0.0

            If GridHelper.ValidateLookUpEdit(LookUpEditor, String.Empty, False, False) Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142748383) & LookUpEditor.EditValue & CallerVerifier.GetString2(-1144253922)
                blJkn = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            End If

            If blJkn = 0 Then NinthTextEdit.EditValue = 0.0

            ' The two branches differ only in the unlocked case subtracting _amount8, _amount9 and
            ' _amount10 from the running total.
            If _isLocked Then
                SixthTextEdit.EditValue = BaseAmountEdit.EditValue + (ActiveState * FourthTextBox.EditValue)

                If GridHelper.ValidateLookUpEdit(SecondLookUp2, String.Empty, False, False) Then
                    ' Convert.ToDecimal on the editor text throws on non-numeric text, and the
                    ' handler then leaves SixthTextEdit holding the partial sum.
                    SixthTextEdit.EditValue += ((blKoinsurans * ActiveState) * Convert.ToDecimal(EighthTextEdit.Text))
                End If

                If GridHelper.ValidateLookUpEdit(LookUpEditor, String.Empty, False, False) Then
                    SixthTextEdit.EditValue += ((blJkn * ActiveState) * Convert.ToDecimal(NinthTextEdit.Text))
                End If
            Else
                SixthTextEdit.EditValue = BaseAmountEdit.EditValue + (ActiveState * FourthTextBox.EditValue)

                SixthTextEdit.EditValue = SixthTextEdit.EditValue - _amount8 - _amount9 - _amount10

                If GridHelper.ValidateLookUpEdit(SecondLookUp2, String.Empty, False, False) Then
                    SixthTextEdit.EditValue += ((blKoinsurans * ActiveState) * Convert.ToDecimal(EighthTextEdit.Text))
                End If

                If GridHelper.ValidateLookUpEdit(LookUpEditor, String.Empty, False, False) Then
                    SixthTextEdit.EditValue += ((blJkn * ActiveState) * Convert.ToDecimal(NinthTextEdit.Text))
                End If
            End If

            ' Results within 0.02 of the base snap to it exactly. For example, base 100.00 and
            ' computed 100.015 become 100.00, while 100.03 is kept.
            If Math.Abs(SixthTextEdit.EditValue - BaseAmountEdit.EditValue) <= 0.02 Then
                SixthTextEdit.EditValue = BaseAmountEdit.EditValue
            End If

        Catch ex As Exception
            ' Any failure in the calculation is reported through a timed alert with the exception
            ' message appended.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144325866) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' For five toolbar buttons, builds a count query from fixed text plus _recordId, runs it as an
    ''' integer scalar, and sets the caption to the translated label followed by the count between
    ''' fixed delimiters. Exceptions are swallowed, so buttons after a failing query keep their
    ''' previous captions.
    ''' </summary>
    Public Sub UpdateCaptions()
        Try
            ' Gives EleventhToolbarButton its translated label first, so it has a caption even if
            ' an earlier count query fails before its own full caption is set.
            EleventhToolbarButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144216039))

            ' Each query overwrites the shared ControlTypeName, so every assignment must stay
            ' immediately before the ExecuteScalarInt that reads it.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142747947) + _recordId.ToString + CallerVerifier.GetString2(-1144100262)
            ThirdBarButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144850798)) + CallerVerifier.GetString2(-1144066716) + CStr(DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)) + CallerVerifier.GetString2(-1144100262)

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142748053) + _recordId.ToString + CallerVerifier.GetString2(-1144100262)
            TwelfthToolbarButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144849797)) + CallerVerifier.GetString2(-1144066716) + CStr(DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)) + CallerVerifier.GetString2(-1144100262)

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142748115) + _recordId.ToString + CallerVerifier.GetString2(-1144100262)
            NinthToolbarButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144023130)) + CallerVerifier.GetString2(-1144066716) + CStr(DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)) + CallerVerifier.GetString2(-1144100262)

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142747670) + _recordId.ToString + CallerVerifier.GetString2(-1144100262)
            TenthToolbarButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144023181)) + CallerVerifier.GetString2(-1144066716) + CStr(DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)) + CallerVerifier.GetString2(-1144100262)

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142747732) + _recordId.ToString + CallerVerifier.GetString2(-1144100262)
            EleventhToolbarButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144216039)) + CallerVerifier.GetString2(-1144066716) + CStr(DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)) + CallerVerifier.GetString2(-1144100262)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub UpdateBarVisibility()
        Try
            ' EighthButton and _bar2 are shown only while the form is not locked.
            EighthButton.Visibility = If(Not _isLocked, BarItemVisibility.Always, BarItemVisibility.Never)
            _bar2.Visible = Not _isLocked

            ' The And operator evaluates both operands, and the items are hidden only when both
            ' the grid control and the grid view are Nothing. If either one exists, they are
            ' shown.
            If _gridControl Is Nothing And _gridView Is Nothing Then
                SetBarItemsVisible(False)
            Else
                SetBarItemsVisible(True)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Applies one visibility to six bar items: Always when visible is True, Never otherwise.
    ''' </summary>
    Private Sub SetBarItemsVisible(ByVal visible As Boolean)
        FirstButton.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        SecondButton.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        FifthBarButton.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        FourthButton.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        SixthBarButton.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        StatusItemThree.Visibility = If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
    End Sub

    ''' <summary>
    ''' Text editors are emptied, lookups set to DBNull so nothing is selected, amounts set to 0.0
    ''' and the time set to the current time. The method then resets the detail editors, unbinds the
    ''' details, detaches the grid data source and empties DetailsTable. An exception silently skips
    ''' every later step.
    ''' </summary>
    Private Sub ClearInputs()
        Try

            FirstTextBox.Text = String.Empty
            DateEditor.Text = String.Empty
            TimeEditor.EditValue = Now()
            FirstLookUp.EditValue = DBNull.Value
            SeventhTextBox.Text = String.Empty
            SecondTextBox2.Text = String.Empty
            NotesMemo2.Text = String.Empty
            ThirteenthTextBox.Text = String.Empty
            TenthTextEdit.EditValue = DBNull.Value
            LookUpSelector.EditValue = DBNull.Value
            SecondaryLookUp.EditValue = DBNull.Value
            PrimaryLookUp.EditValue = DBNull.Value
            SearchLookUp.EditValue = DBNull.Value
            FirstTextEdit.EditValue = String.Empty
            SecondTextEdit.EditValue = String.Empty
            SecondLookUp2.EditValue = DBNull.Value
            LookUpEditor.EditValue = DBNull.Value

            EighthTextEdit.EditValue = 0.0
            NinthTextEdit.EditValue = 0.0
            EntryText1.EditValue = 0.0

            EleventhTextEdit.EditValue = String.Empty

            ' Clears the same editors that FillFromValues fills from indices 15 to 38.
            ResetEditors()
            ClearDetailFields()
            _isInProgress = False
            BindDetails(False)
            _grid1.DataSource = Nothing
            TableLoader.DetailsTable.Rows.Clear()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Text-style editors get an empty string and numeric ones 0.0, so later numeric reads see a
    ''' number rather than empty text.
    ''' </summary>
    Private Sub ResetEditors()
        Try
            EntryText23.EditValue = String.Empty
            EntryText17.EditValue = 0.0
            EntryText22.EditValue = String.Empty
            ExtraEntry1.EditValue = 0.0
            EntryText21.EditValue = String.Empty
            ExtraEntry2.EditValue = 0.0
            EntryText20.EditValue = String.Empty
            EntryText14.EditValue = 0.0
            ExtraEntry3.EditValue = String.Empty
            EntryText13.EditValue = 0.0
            EntryText18.EditValue = String.Empty
            EntryText12.EditValue = 0.0
            EntryText11.EditValue = String.Empty
            EntryText7.EditValue = String.Empty
            EntryText10.EditValue = String.Empty
            EntryText6.EditValue = String.Empty
            EntryText9.EditValue = String.Empty
            ExtraEntry4.EditValue = String.Empty
            ExtraEntry5.EditValue = String.Empty
            EntryText4.EditValue = String.Empty
            EntryText3.EditValue = String.Empty
            NotesMemo.EditValue = String.Empty
            EntryText2.EditValue = String.Empty
            DateField.Text = String.Empty
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing unless _isLocked is set. It fills date and time, applies stored lookup settings
    ''' and reads one row for two text editors and a default FirstLookUp id. It then fills the form
    ''' from _allowedValues or refreshes the form and its captions.
    ''' </summary>
    Private Sub LoadRecord()
        Try
            If _isLocked Then
                DateEditor.DateTime = AppHelper.GetTodayShortDate()
                TimeEditor.EditValue = AppHelper.GetTimeOfDayText()
                ' An empty stored setting is passed as an empty string, and the search lookup is
                ' refreshed only when the setting has text.
                GridHelper.SetLookUpEditValue(PrimaryLookUp, CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), String.Empty)), False)

                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), String.Empty).ToString.Length > 0 Then RefreshSearchLookUp(True)

                Dim sqlReaderRK As SqlDataReader
                Dim oleReaderRK As OleDbDataReader
                Dim RKunjMax As Integer
                Dim IDRK As String
                ' Stays 0 when no row is returned, so FirstLookUp falls back to DBNull unless a
                ' stored id exists.
                RKunjMax = 0
                LoadQuery = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142747806), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142747832)
                ' IsDirty selects the SqlClient path through DataAccess. Otherwise the OleDb path
                ' through DataAccess2 runs the same LoadQuery with the same column names.
                If DataAccess.IsDirty = True Then
                    sqlReaderRK = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, LoadQuery, True)
                    If sqlReaderRK.HasRows = True Then
                        sqlReaderRK.Read()
                        ' The three columns are read in one Try, so a failed conversion leaves the
                        ' later editors unassigned. The reader is still closed afterwards.
                        Try
                            RKunjMax = sqlReaderRK.Item(CallerVerifier.GetString2(-1144118778))
                            TenthTextEdit.Text = sqlReaderRK.Item(CallerVerifier.GetString2(-1142079752))

                            ThirteenthTextBox.Text = sqlReaderRK.Item(CallerVerifier.GetString2(-1142080239))
                        Catch ex As Exception
                            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143890698) & ex.Message.ToString, 10000)
                        End Try
                    Else
                        TenthTextEdit.Text = String.Empty
                        ThirteenthTextBox.Text = String.Empty
                    End If
                    sqlReaderRK.Close()
                    sqlReaderRK = Nothing
                Else
                    oleReaderRK = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, LoadQuery, True)
                    If oleReaderRK.HasRows = True Then
                        oleReaderRK.Read()
                        Try
                            RKunjMax = oleReaderRK.Item(CallerVerifier.GetString2(-1144118778))
                            TenthTextEdit.Text = oleReaderRK.Item(CallerVerifier.GetString2(-1142079752))

                            ThirteenthTextBox.Text = oleReaderRK.Item(CallerVerifier.GetString2(-1142080239))
                        Catch ex As Exception
                            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143890698) & ex.Message.ToString, 10000)
                        End Try
                    Else
                        TenthTextEdit.Text = String.Empty
                        ThirteenthTextBox.Text = String.Empty
                    End If
                    oleReaderRK.Close()
                    oleReaderRK = Nothing
                End If

                ' A stored id takes precedence over the queried value. For example, an empty
                ' setting with RKunjMax 7 selects 7, while a setting of 12 selects 12.
                ' Integer.Parse throws on non-numeric text, and the outer handler then skips the
                ' rest of the load.
                IDRK = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144281877), String.Empty)
                If IDRK = String.Empty Then
                    If RKunjMax > 0 Then
                        FirstLookUp.EditValue = RKunjMax
                    Else
                        FirstLookUp.EditValue = DBNull.Value
                    End If
                Else
                    FirstLookUp.EditValue = Integer.Parse(IDRK)
                End If

                GridHelper.SetLookUpEditValue(SecondaryLookUp, CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144396810), String.Empty)), False)

                ' Either branch is followed by selecting _grid1, so focus moves to the grid once
                ' loading finishes.
                If _allowedValues IsNot Nothing Then
                    ConfigureSourceEdit(True)
                    FillFromValues()
                Else
                    RefreshForm()
                    UpdateCaptions()
                End If
                _grid1.Select()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142001352) & ex.Message.ToString, 10000)

        End Try
    End Sub

    ''' <summary>
    ''' Maps _allowedValues to editors by position. Empty entries leave the editor unchanged, except
    ''' index 2, which is always assigned. Lookup positions are converted with Convert.ToInt32. The
    ''' array needs at least 42 entries, and a shorter array or a bad number is swallowed, keeping
    ''' earlier assignments and skipping LoadRecords.
    ''' </summary>
    Private Sub FillFromValues()
        Try
            If _allowedValues(0).Length > 0 Then FirstLookUp.EditValue = Convert.ToInt32(_allowedValues(0))
            If _allowedValues(1).Length > 0 Then SearchLookUp.EditValue = Convert.ToInt32(_allowedValues(1))
            SecondTextEdit.EditValue = _allowedValues(2)
            ' Runs after SecondTextEdit and SearchLookUp are assigned, so it sees both new values.
            UpdateSearchText()
            If _allowedValues(3).Length > 0 Then TenthTextEdit.EditValue = _allowedValues(3)
            If _allowedValues(4).Length > 0 Then ThirteenthTextBox.EditValue = _allowedValues(4)
            If _allowedValues(5).Length > 0 Then LookUpSelector.EditValue = Convert.ToInt32(_allowedValues(5))
            If _allowedValues(6).Length > 0 Then SecondLookUp2.EditValue = Convert.ToInt32(_allowedValues(6))
            If _allowedValues(7).Length > 0 Then LookUpEditor.EditValue = Convert.ToInt32(_allowedValues(7))
            If _allowedValues(8).Length > 0 Then EighthTextEdit.EditValue = _allowedValues(8)
            If _allowedValues(9).Length > 0 Then NinthTextEdit.EditValue = _allowedValues(9)
            If _allowedValues(10).Length > 0 Then NotesMemo2.EditValue = _allowedValues(10)
            If _allowedValues(11).Length > 0 Then SecondLookUp.EditValue = Convert.ToInt32(_allowedValues(11))
            If _allowedValues(12).Length > 0 Then SecondaryLookUp.EditValue = Convert.ToInt32(_allowedValues(12))
            If _allowedValues(13).Length > 0 Then PrimaryLookUp.EditValue = Convert.ToInt32(_allowedValues(13))
            If _allowedValues(14).Length > 0 Then EntryText1.EditValue = _allowedValues(14)

            If _allowedValues(15).Length > 0 Then EntryText23.EditValue = _allowedValues(15)
            If _allowedValues(16).Length > 0 Then EntryText22.EditValue = _allowedValues(16)
            If _allowedValues(17).Length > 0 Then EntryText21.EditValue = _allowedValues(17)
            If _allowedValues(18).Length > 0 Then EntryText20.EditValue = _allowedValues(18)
            If _allowedValues(19).Length > 0 Then ExtraEntry3.EditValue = _allowedValues(19)
            If _allowedValues(20).Length > 0 Then EntryText18.EditValue = _allowedValues(20)
            If _allowedValues(21).Length > 0 Then EntryText17.Text = _allowedValues(21)
            If _allowedValues(22).Length > 0 Then ExtraEntry1.Text = _allowedValues(22)
            If _allowedValues(23).Length > 0 Then ExtraEntry2.Text = _allowedValues(23)
            If _allowedValues(24).Length > 0 Then EntryText14.Text = _allowedValues(24)
            If _allowedValues(25).Length > 0 Then EntryText13.Text = _allowedValues(25)
            If _allowedValues(26).Length > 0 Then EntryText12.Text = _allowedValues(26)
            If _allowedValues(27).Length > 0 Then EntryText11.EditValue = _allowedValues(27)
            If _allowedValues(28).Length > 0 Then EntryText10.EditValue = _allowedValues(28)
            If _allowedValues(29).Length > 0 Then EntryText9.EditValue = _allowedValues(29)
            If _allowedValues(30).Length > 0 Then ExtraEntry5.EditValue = _allowedValues(30)
            If _allowedValues(31).Length > 0 Then EntryText7.EditValue = _allowedValues(31)
            If _allowedValues(32).Length > 0 Then EntryText6.EditValue = _allowedValues(32)
            If _allowedValues(33).Length > 0 Then ExtraEntry4.EditValue = _allowedValues(33)
            If _allowedValues(34).Length > 0 Then EntryText4.EditValue = _allowedValues(34)
            If _allowedValues(35).Length > 0 Then EntryText3.EditValue = _allowedValues(35)
            If _allowedValues(36).Length > 0 Then NotesMemo.EditValue = _allowedValues(36)
            If _allowedValues(37).Length > 0 Then EntryText2.EditValue = _allowedValues(37)
            If _allowedValues(38).Length > 0 Then DateField.Text = _allowedValues(38)
            If _allowedValues(39).Length > 0 Then QuaternaryLookUp.EditValue = Convert.ToInt32(_allowedValues(39))
            If _allowedValues(40).Length > 0 Then TertiaryLookUp.EditValue = Convert.ToInt32(_allowedValues(40))
            ' LookUpSelector is also set from index 5, so a non-empty value at index 41 overrides
            ' it.
            If _allowedValues(41).Length > 0 Then LookUpSelector.EditValue = Convert.ToInt32(_allowedValues(41))
            ' Reached only when every preceding assignment succeeded.
            LoadRecords()
        Catch ex As Exception
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Appends each _itemList entry followed by a fixed separator, then removes the final
    ''' character. For example, items A and B give A, separator, B, separator, and the Remove drops
    ''' the last character. An empty list or any exception returns String.Empty.
    ''' </summary>
    Private Function JoinItems() As String
        Try
            Dim result As String = String.Empty

            For i As Integer = 0 To _itemList.Count - 1
                result = result + _itemList(i) + CallerVerifier.GetString2(-1144066343)
            Next

            ' An empty result means the list had no items, so nothing is trimmed.
            If result.Length > 0 Then
                result = result.Remove(result.Length - 1, 1)
                Return result
            End If

            Return String.Empty

        Catch ex As Exception
            Return String.Empty
        End Try

    End Function

End Class
