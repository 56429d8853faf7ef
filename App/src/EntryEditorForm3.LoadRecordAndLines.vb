' Loads one stored record and its line items into the editor form, then keeps the paired
' left/right line edits in step with a code list. LoadRecord reads the record for _recordId,
' copies its columns into lookups, text edits and Tags, and runs follow-up queries keyed on row
' values. It then fills the line slots, sums them into totals, and shows or hides option checks
' depending on which related ids are positive. RebuildLines and SyncLineEdits share _leftControls,
' _rightControls, _codeList, _lineTable and _retryCount: RebuildLines tags and counts the used
' slots, and SyncLineEdits relies on that count and those Tags.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class EntryEditorForm3
    Inherits XtraForm

    ''' <summary>
    ''' Does nothing beyond closing the splash screen when _recordId is zero or negative. Any
    ''' exception not caught by the inner Try ends up as a 10-second timed alert, and the Finally
    ''' closes the splash screen on every exit path, including the early Exit Sub calls.
    ''' </summary>
    Public Sub LoadRecord()
        Try
            If _recordId > 0 Then
                ' The record id is appended as text to a fixed query prefix, so the query can only
                ' return the single record for that id.
                Dim sSQLstring As String = CallerVerifier.GetString2(-1143377733) & _recordId.ToString
                Dim dt1 As DataTable = DataAccess.FillDataTable(sSQLstring, CallerVerifier.GetString2(-1143377776), DataAccess.Connection)

                ' A Nothing table means the fill failed, so no controls are touched. The splash
                ' screen is closed before the message box so the box is not hidden behind it.
                If dt1 Is Nothing Then
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143377811)), TranslationModule.Translate(CallerVerifier.GetString2(-1144043329)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' Only the first row is used. An empty table throws here, and the outer Catch
                ' reports it as a timed alert.
                Dim dRow As DataRow = dt1.Rows(0)
                ' The CStr, CDate and CBool conversions below throw on DBNull values, so this runs
                ' on the row before any of them.
                DataAccess.FillNullColumnsWithDefaults(dRow, False)

                ' A failure anywhere in this block shows a warning and leaves the Sub. The line
                ' items and option checks below are then not loaded, while controls already set
                ' keep their new values.
                Try
                    GridHelper.SetLookUpValue(StatusLookUp, dRow(CallerVerifier.GetString2(-1144287133)), True)
                    GridHelper.SetLookUpValue(CategoryLookUp, dRow(CallerVerifier.GetString2(-1144287048)), True)
                    GridHelper.SetLookUpValue(TypeLookUp, dRow(CallerVerifier.GetString2(-1144749283)), True)
                    GridHelper.SetLookUpValue(ChannelLookUp, dRow(CallerVerifier.GetString2(-1144287531)), True)
                    GridHelper.SetLookUpValue(RegionLookUp, dRow(CallerVerifier.GetString2(-1144287151)), True)
                    StartDateEdit.DateTime = CDate(dRow(CallerVerifier.GetString2(-1144104745)))

                    NameTextBox.Text = CStr(dRow(CallerVerifier.GetString2(-1143377890)))
                    cmbCategory.Caption = CStr(dRow(CallerVerifier.GetString2(-1144124964)))
                    ' The row column used here also keys the ItemLookup, ToolbarStatic01 and
                    ' line-item queries further down. The text it returns is reused in the form
                    ' caption right after.
                    sSQLstring = CallerVerifier.GetString2(-1143417305) & dRow(CallerVerifier.GetString2(-1144733943)).ToString & CallerVerifier.GetString2(-1144100262)
                    InputTextBox02.Text = DataAccess.QueryStringOnConnection(sSQLstring, DataAccess.Connection)

                    Text = CallerVerifier.GetString2(-1143377900) & InputTextBox02.Text

                    ' These three values are kept in Tag, not displayed, so other code can read
                    ' the raw stored value.
                    QuantityTextBox.Tag = dRow(CallerVerifier.GetString2(-1143379323))
                    ContactEdit.Tag = dRow(CallerVerifier.GetString2(-1143379442))
                    DiscountEdit.Tag = dRow(CallerVerifier.GetString2(-1143379026))

                    NTerritorry.Text = CStr(dRow(CallerVerifier.GetString2(-1143379207)))
                    TextEdit11.Text = CStr(dRow(CallerVerifier.GetString2(-1143379580)))
                    TextEdit07.Text = CStr(dRow(CallerVerifier.GetString2(-1143379520)))
                    TextEdit03.Text = CStr(dRow(CallerVerifier.GetString2(-1143379935)))
                    NoteTextBox.EditValue = dRow(CallerVerifier.GetString2(-1143379223))
                    TextEdit10.EditValue = dRow(CallerVerifier.GetString2(-1143379532))
                    TextEdit06.EditValue = dRow(CallerVerifier.GetString2(-1143379472))
                    TextEdit02.EditValue = dRow(CallerVerifier.GetString2(-1143379887))
                    ReferenceTextBox.EditValue = dRow(CallerVerifier.GetString2(-1143379562))
                    TextEdit08.EditValue = dRow(CallerVerifier.GetString2(-1143379502))
                    TextEdit04.EditValue = dRow(CallerVerifier.GetString2(-1143379938))
                    ExtraTextBox.EditValue = dRow(CallerVerifier.GetString2(-1143379841))
                    ExtraValueEdit.EditValue = dRow(CallerVerifier.GetString2(-1143379641))
                    TextEdit09.EditValue = dRow(CallerVerifier.GetString2(-1143379546))
                    TextEdit05.EditValue = dRow(CallerVerifier.GetString2(-1143379486))
                    ReferenceCodeTextBox.EditValue = dRow(CallerVerifier.GetString2(-1143379901))

                    GridHelper.SetLookUpValue(UnitLookUp, dRow(CallerVerifier.GetString2(-1144748834)), True)
                    GridHelper.SetLookUpValue(LookUpEdit06, dRow(CallerVerifier.GetString2(-1144748977)), True)
                    GridHelper.SetLookUpValue(LookUpEdit04, dRow(CallerVerifier.GetString2(-1144748552)), True)
                    GridHelper.SetLookUpValue(LookUpEdit02, dRow(CallerVerifier.GetString2(-1144748695)), True)
                    GridHelper.SetLookUpValue(OwnerLookUp, dRow(CallerVerifier.GetString2(-1144748926)), True)
                    GridHelper.SetLookUpValue(LookUpEdit05, dRow(CallerVerifier.GetString2(-1144749005)), True)
                    GridHelper.SetLookUpValue(LookUpEdit03, dRow(CallerVerifier.GetString2(-1144748628)), True)
                    GridHelper.SetLookUpValue(LookUpEdit01, dRow(CallerVerifier.GetString2(-1144748707)), True)
                    GridHelper.SetSearchLookUpValue(ProductSearch, dRow(CallerVerifier.GetString2(-1144748797)), False)
                    GridHelper.SetSearchLookUpValue(SupplierSearch, dRow(CallerVerifier.GetString2(-1144748299)), False)
                    GridHelper.SetSearchLookUpValue(WarehouseSearch, dRow(CallerVerifier.GetString2(-1144748359)), False)

                    DescriptionEdit.EditValue = dRow(CallerVerifier.GetString2(-1143418857))
                    AccountEdit.EditValue = dRow(CallerVerifier.GetString2(-1143430110))
                    RemarksEdit.EditValue = dRow(CallerVerifier.GetString2(-1143430019))
                    SupplierContactEdit.EditValue = dRow(CallerVerifier.GetString2(-1143409475))
                    SupplierEdit.EditValue = dRow(CallerVerifier.GetString2(-1143409856))

                    ' Tag keeps the raw id. Only a positive id triggers the query for its display
                    ' text, and zero or negative leaves the box empty.
                    InputTextBox01.Tag = dRow(CallerVerifier.GetString2(-1144735599))
                    If dRow(CallerVerifier.GetString2(-1144735599)) > 0 Then
                        sSQLstring = CallerVerifier.GetString2(-1143377419) & dRow(CallerVerifier.GetString2(-1144735599)) & CallerVerifier.GetString2(-1144198236)
                        InputTextBox01.Text = DataAccess.QueryStringOnConnection(sSQLstring, DataAccess.Connection)
                    Else
                        InputTextBox01.Text = String.Empty
                    End If

                    CommentMemo.Text = CStr(dRow(CallerVerifier.GetString2(-1144237197)))
                    OptionCheck06.Checked = CBool(dRow(CallerVerifier.GetString2(-1143379756)))

                    ' These two start cleared and are overwritten only when the related record
                    ' read below returns a row.
                    NoteTextEdit.EditValue = 0.0
                    RemarksMemo.Text = String.Empty
                Catch ex As Exception
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143377811)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End Try

                ItemLookup.EditValue = DataAccess.QueryIntOnConnection(CStr(CallerVerifier.GetString2(-1143377246) & dRow(CallerVerifier.GetString2(-1144733943))), DataAccess.Connection, 30)
                ToolbarStatic01.Caption = CallerVerifier.GetString2(-1143381574) & DataAccess.QueryStringOnConnection(CStr(CallerVerifier.GetString2(-1143377310) & dRow(CallerVerifier.GetString2(-1144733943))), DataAccess.Connection)

                ' A positive value sets LookUpEdit07 and checks both ArchivedCheckEdit and
                ' btnXZBook. Otherwise all three are cleared, so the two check states always
                ' match.
                If dRow(CallerVerifier.GetString2(-1144749336)) > 0 Then
                    LookUpEdit07.EditValue = DataAccess.QueryIntOnConnection(CStr(CallerVerifier.GetString2(-1143377372) & dRow(CallerVerifier.GetString2(-1144749336))), DataAccess.Connection, 30)
                    ArchivedCheckEdit.Checked = True
                    btnXZBook.Checked = True
                Else
                    LookUpEdit07.EditValue = Nothing
                    ArchivedCheckEdit.Checked = False
                    btnXZBook.Checked = False
                End If

                sSQLstring = CallerVerifier.GetString2(-1143416236) & dRow(CallerVerifier.GetString2(-1144733943))

                Dim dtItem As DataTable
                dtItem = DataAccess.FillDataTable(sSQLstring, CallerVerifier.GetString2(-1143376946), DataAccess.Connection)

                ' If the line-item query fails, the header fields stay filled, but the totals and
                ' option checks are not updated.
                If dtItem Is Nothing Then
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143376929)), TranslationModule.Translate(CallerVerifier.GetString2(-1143422949)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' All ten right edits are zeroed first, so slots not reached by the loop below do
                ' not keep values from an earlier load. Their visibility is not reset here.
                For yx As Integer = 0 To 9
                    _currentEdit = _rightControls(yx)
                    _currentEdit.EditValue = 0.0
                Next
                Dim slotIndex As Integer = 0
                Dim nSum As Decimal = 0
                BranchEdit.EditValue = 0
                ' Each row fills the next left/right pair in order and makes both edits visible.
                ' BranchEdit sums the right-hand column, and nSum sums a separate column. For
                ' example, rows (5, 2) and (7, 3) give BranchEdit 12, LineTotalEdit 5 and AreaEdit
                ' 17.
                For Each ARow As DataRow In dtItem.Rows
                    _currentEdit = _leftControls(slotIndex)
                    _currentEdit.EditValue = ARow.Item(CallerVerifier.GetString2(-1144123753))
                    _currentEdit.Visible = True
                    _currentEdit = _rightControls(slotIndex)
                    _currentEdit.EditValue = ARow.Item(CallerVerifier.GetString2(-1143415666))
                    _currentEdit.Visible = True
                    ' This addition is late-bound on Object values, starting from the integer 0
                    ' set above.
                    BranchEdit.EditValue += ARow.Item(CallerVerifier.GetString2(-1143415666))
                    nSum += ARow.Item(CallerVerifier.GetString2(-1144110079))
                    slotIndex += 1
                Next
                LineTotalEdit.EditValue = nSum
                AreaEdit.EditValue = BranchEdit.EditValue + LineTotalEdit.EditValue

                ' Only for a positive id is the related record read. Only its first row is used,
                ' and with no rows the three controls keep their earlier values. OptionCheck03 is
                ' shown in this case and is checked only when the second column is also positive.
                If dRow(CallerVerifier.GetString2(-1144749875)) > 0 Then
                    sSQLstring = CallerVerifier.GetString2(-1143377112) & dRow(CallerVerifier.GetString2(-1144749875))
                    DataAccess.CurrentReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sSQLstring, True)
                    If DataAccess.CurrentReader.HasRows Then
                        DataAccess.CurrentReader.Read()
                        CustomerLookUp.EditValue = DataAccess.CurrentReader(CallerVerifier.GetString2(-1144118778))
                        RemarksMemo.EditValue = DataAccess.CurrentReader(CallerVerifier.GetString2(-1143430034))
                        NoteTextEdit.EditValue = DataAccess.CurrentReader(CallerVerifier.GetString2(-1144287312))
                    End If
                    ' This uses the same column that controls OptionCheck02 below, but it runs
                    ' only when the condition above holds.
                    AccountLookup.EditValue = DataAccess.QueryIntOnConnection(CStr(CallerVerifier.GetString2(-1143377246) & dRow(CallerVerifier.GetString2(-1144749946))), DataAccess.Connection, 30)
                    OptionCheck03.Visible = True
                    If dRow(CallerVerifier.GetString2(-1144749396)) > 0 Then
                        OptionCheck03.Checked = True
                    Else
                        OptionCheck03.Checked = False
                    End If
                Else
                    OptionCheck03.Visible = False
                End If

                ' This follows the same pattern as the other option checks. The check is visible
                ' only for a positive id, and ticked only when its companion column is positive.
                If dRow(CallerVerifier.GetString2(-1144749946)) > 0 Then
                    OptionCheck02.Visible = True
                    If dRow(CallerVerifier.GetString2(-1144749465)) > 0 Then
                        OptionCheck02.Checked = True
                    Else
                        OptionCheck02.Checked = False
                    End If
                Else
                    OptionCheck02.Visible = False
                End If

                ' For a positive id, two lookups are filled and a second line query runs. Each
                ' returned row is matched to one of three fixed slots by its code. Rows whose code
                ' matches no slot are skipped, and slotIndex is reused for this.
                If dRow(CallerVerifier.GetString2(-1144749988)) > 0 Then
                    RegionSearchLookup.EditValue = DataAccess.QueryIntOnConnection(CStr(CallerVerifier.GetString2(-1143377246) & dRow(CallerVerifier.GetString2(-1144749988))), DataAccess.Connection, 30)
                    SupplierLookup.EditValue = DataAccess.QueryIntOnConnection(CStr(CallerVerifier.GetString2(-1143377246) & dRow(CallerVerifier.GetString2(-1144749585))), DataAccess.Connection, 30)
                    OptionCheck05.Visible = True
                    If dRow(CallerVerifier.GetString2(-1144749505)) > 0 Then
                        OptionCheck05.Checked = True
                    Else
                        OptionCheck05.Checked = False
                    End If

                    sSQLstring = CallerVerifier.GetString2(-1143406838) & dRow(CallerVerifier.GetString2(-1144749988))
                    dtItem = DataAccess.FillDataTable(sSQLstring, CallerVerifier.GetString2(-1143422794), DataAccess.Connection)

                    ' Leaving here also skips the OptionCheck04 block below, so that check keeps
                    ' its previous state.
                    If dtItem Is Nothing Then
                        SplashScreenManager.CloseForm(False)
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143422822)), TranslationModule.Translate(CallerVerifier.GetString2(-1143422949)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    For Each Re2 As DataRow In dtItem.Rows
                        slotIndex = FindSlotIndex(CInt(Re2.Item(CallerVerifier.GetString2(-1144315611))))
                        If slotIndex > -1 Then FillLineSlot(slotIndex, Re2)
                    Next
                Else
                    OptionCheck05.Visible = False
                End If

                ' OptionCheck04 depends on the same column as SupplierLookup above, but it is
                ' evaluated whether or not that block ran.
                If dRow(CallerVerifier.GetString2(-1144749585)) > 0 Then
                    OptionCheck04.Visible = True
                    If dRow(CallerVerifier.GetString2(-1144749068)) > 0 Then
                        OptionCheck04.Checked = True
                    Else
                        OptionCheck04.Checked = False
                    End If
                Else
                    OptionCheck04.Visible = False
                End If
            End If
        Catch ex As Exception
            ' Only the exception message is shown. The splash screen is closed in Finally.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Slots 1 to 3 each map to a fixed trio of edits that receive the same three columns. Any
    ''' other slot number does nothing. Exceptions are swallowed silently, so a failing column can
    ''' leave a slot partly filled.
    ''' </summary>
    Private Sub FillLineSlot(slotIndex As Integer, lineRow As DataRow)
        Try
            If slotIndex = 1 Then
                RegionNameEdit.Text = CStr(lineRow(CallerVerifier.GetString2(-1144123753)))
                TextEdit33.EditValue = lineRow(CallerVerifier.GetString2(-1144212110))
                TextEdit32.Text = CStr(lineRow(CallerVerifier.GetString2(-1143422278)))
            ElseIf slotIndex = 2 Then
                RegionCodeEdit.Text = CStr(lineRow(CallerVerifier.GetString2(-1144123753)))
                CodeEdit.EditValue = lineRow(CallerVerifier.GetString2(-1144212110))
                NoteEdit.Text = CStr(lineRow(CallerVerifier.GetString2(-1143422278)))
            ElseIf slotIndex = 3 Then
                LineNameEdit3.Text = CStr(lineRow(CallerVerifier.GetString2(-1144123753)))
                LineValueEdit3.EditValue = lineRow(CallerVerifier.GetString2(-1144212110))
                ReferenceEdit.Text = CStr(lineRow(CallerVerifier.GetString2(-1143422278)))
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The code is compared with the Tags of the three slot edits in order, and the first match
    ''' wins. If two Tags are equal, the lower slot always takes the row. Because the Tag
    ''' comparisons are late-bound, a failing comparison is reported and returns -1, just like no
    ''' match.
    ''' </summary>
    Private Function FindSlotIndex(slotCode As Integer) As Integer
        Try
            If slotCode = RegionNameEdit.Tag Then
                FindSlotIndex = 1
            ElseIf slotCode = RegionCodeEdit.Tag Then
                FindSlotIndex = 2
            ElseIf slotCode = LineNameEdit3.Tag Then
                FindSlotIndex = 3
            Else
                FindSlotIndex = -1
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143376730)), slotCode, CallerVerifier.GetString2(-1144108132), ex.Message), 10000)
            FindSlotIndex = -1
        End Try

    End Function

    ''' <summary>
    ''' Walks _codeList and skips empty entries. Each non-empty code gets its value from _lineTable,
    ''' which goes into the next left edit, and the code is stored in that edit's Tag. For example,
    ''' {"4", "", "9"} fills slots 0 and 1, sets _retryCount to 2, and hides slots 2 to 9.
    ''' </summary>
    Public Sub RebuildLines()
        Try
            ' _retryCount counts the used slots, and SyncLineEdits reads it as the number of live
            ' pairs, so it must restart at zero on each rebuild.
            _retryCount = 0
            Dim dCunt As Integer
            Dim ot_ct As String
            For dCunt = 0 To _codeList.Count - 1
                If _codeList(dCunt).Length > 0 Then

                    ot_ct = SqlClauseBuilder.FindRowValue(_lineTable, CallerVerifier.GetString2(-1144123753), CInt(_codeList(dCunt)))
                    If Caption = String.Empty Then
                    Else
                        SqlClauseBuilder.FindRowValue(_lineTable, Caption, CInt(_codeList(dCunt)))
                    End If
                    _columnNames(_retryCount) = ot_ct
                    _currentEdit = _leftControls(_retryCount)
                    _currentEdit.EditValue = _columnNames(_retryCount)
                    _currentEdit.Tag = _codeList(dCunt)

                    ' The comparison is numeric, so a code such as "07" matches an
                    ' _activeLineNumber of 7. The matching right edit becomes _activeEdit.
                    If _activeLineNumber = CDbl(_codeList(dCunt)) Then _activeEdit = _rightControls(_retryCount)

                    _retryCount += 1
                End If
            Next
            ' Both edits of each unused slot are hidden. Used slots are not made visible here;
            ' LoadRecord does that when it fills them.
            For x As Integer = _retryCount To 9
                _currentEdit = _leftControls(x)
                _currentEdit.Visible = False
                _currentEdit = _rightControls(x)
                _currentEdit.Visible = False
            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143009906) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Must run after RebuildLines, which sets the left Tags and _retryCount used here. Each right
    ''' edit copies its partner's Tag and gets a value from the _lineTable column named by Caption,
    ''' or a fixed string when Caption is empty.
    ''' </summary>
    Private Sub SyncLineEdits()
        Try
            For xi As Integer = 0 To _retryCount - 1

                _currentEdit = _leftControls(xi)
                _targetEdit = _rightControls(xi)
                _targetEdit.Tag = _currentEdit.Tag
                If Caption = String.Empty Then
                    _targetEdit.EditValue = CallerVerifier.GetString2(-1144099316)
                Else
                    ' A non-numeric value throws here. The remaining slots are then skipped, an
                    ' alert is shown, and RecalculateTotals still runs from the Finally.
                    _targetEdit.EditValue = Convert.ToDecimal(SqlClauseBuilder.FindRowValue(_lineTable, Caption, CInt(_currentEdit.Tag)))
                End If
            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            RecalculateTotals()
        End Try
    End Sub

End Class
