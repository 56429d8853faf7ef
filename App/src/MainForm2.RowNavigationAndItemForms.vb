' Keeps the item grid's focused row in step with the operator's actions and opens the per-item
' entry forms. The navigation and quantity helpers move or change the focused row of ItemsGridView
' and reselect it. Most of them then return keyboard focus to SearchEdit in a Finally block, so
' typing goes back to the search box. The Open…Form methods read the focused row through the
' GetCell helpers and pass those values to an owned NumberEntryForm or KeypadEntryForm.
' ReloadItemsPanel uses the row's integer cell to query related records and fills the panel chosen
' by GetPanelByMode with buttons.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports System.Data.OleDb
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class MainForm2
    Inherits XtraForm

    ''' <summary>
    ''' Set to False by AddToCellValue before a grid quantity is changed; nothing here sets it back
    ''' to True.
    ''' </summary>
    Private _isClean As Boolean
    ''' <summary>
    ''' OnRowClicked writes to it only when UsePoleDisplay is True, and any write failure is
    ''' swallowed.
    ''' </summary>
    Private _poleDisplay As AlnoLin.IO.PoleDisplay    ' Müşteri ekranı
    ''' <summary>
    ''' Passed to ProcessingState.AddButton as the font size of each tile built in ReloadItemsPanel.
    ''' </summary>
    Public TileFontSize As Integer
    ''' <summary>
    ''' PickLabel combines it with each row's integer column to choose the first label of a button.
    ''' </summary>
    Public PrimaryLabel As String
    ''' <summary>
    ''' PickLabel combines it with the same integer column to choose the second label of a button.
    ''' </summary>
    Public SecondaryLabel As String
    ''' <summary>
    ''' This field and the four below are among the counters that BuildSecondSlotEntries turns into
    ''' padded entries.
    ''' </summary>
    Private IndexX As Integer
    Private IndexY As Integer
    Private IndexZ As Integer
    Private IndexAA As Integer
    Private IndexAB As Integer
    ''' <summary>
    ''' Must be created before BuildFirstSlotEntries runs, because an Add on Nothing throws and the
    ''' empty Catch hides it.
    ''' </summary>
    Private _firstSlotEntries As List(Of String)
    Private _secondSlotEntries As List(Of String)
    ''' <summary>
    ''' Handed to FormatAmount together with each row's text and decimal amount when
    ''' ReloadItemsPanel captions its buttons.
    ''' </summary>
    Public PriceFormat As Integer
    ''' <summary>
    ''' The column name that DeleteSelectedItems uses, with _selectedKeys, to identify the rows to
    ''' delete.
    ''' </summary>
    Private _keyFieldName As String

    ''' <summary>
    ''' Each entry is a counter left-padded with zeros to two characters, followed by a fixed
    ''' string. For example, 7 gives "07" and 12 stays "12", while 123 stays three characters. An
    ''' exception leaves the list partly filled with no message.
    ''' </summary>
    Private Sub BuildFirstSlotEntries()

        Try

            _firstSlotEntries.Add(CountAC.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143066045))
            _firstSlotEntries.Add(CountAH.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143066023))
            _firstSlotEntries.Add(CountAI.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143066025))
            _firstSlotEntries.Add(CountAJ.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143066067))
            _firstSlotEntries.Add(CountAP.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143066053))
            _firstSlotEntries.Add(CountAQ.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143066063))
            _firstSlotEntries.Add(CountAU.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143066097))
            _firstSlotEntries.Add(CountAV.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143066107))
            _firstSlotEntries.Add(CountAR.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143066093))
            _firstSlotEntries.Add(CountAK.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143065623))
            _firstSlotEntries.Add(CountAL.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143065625))
            _firstSlotEntries.Add(CountAM.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143065603))
            _firstSlotEntries.Add(CountAN.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143065653))
            _firstSlotEntries.Add(CountAO.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143065663))
            _firstSlotEntries.Add(CountAS.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143065633))
            _firstSlotEntries.Add(CountAT.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143065643))
            _firstSlotEntries.Add(CountAD.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143065693))
            _firstSlotEntries.Add(CountAE.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143065671))
            _firstSlotEntries.Add(CountAA.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143065673))
            _firstSlotEntries.Add(CountAB.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143065715))
            _firstSlotEntries.Add(CountY.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143065701))
            _firstSlotEntries.Add(CountZ.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143065711))
            _firstSlotEntries.Add(CountAF.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143065745))
            _firstSlotEntries.Add(CountAG.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143065755))
            _firstSlotEntries.Add(CountAW.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143065741))
            ' The sort is by string, so padding is what puts "07…" before "12…"; a three-digit
            ' "123…" would still sort before "20…".
            _firstSlotEntries.Sort()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Builds the second list in the same format and uses the first 22 suffix strings of
    ''' BuildFirstSlotEntries in the same order, paired with a different set of counters.
    ''' </summary>
    Private Sub BuildSecondSlotEntries()

        Try

            _secondSlotEntries.Add(CountAX.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143066045))
            _secondSlotEntries.Add(CountAY.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143066023))
            _secondSlotEntries.Add(CountAZ.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143066025))
            _secondSlotEntries.Add(IndexJ.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143066067))
            _secondSlotEntries.Add(IndexK.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143066053))
            _secondSlotEntries.Add(IndexL.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143066063))
            _secondSlotEntries.Add(IndexM.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143066097))
            _secondSlotEntries.Add(IndexN.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143066107))
            _secondSlotEntries.Add(IndexO.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143066093))
            _secondSlotEntries.Add(IndexP.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143065623))
            _secondSlotEntries.Add(IndexQ.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143065625))
            _secondSlotEntries.Add(IndexS.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143065603))
            _secondSlotEntries.Add(IndexT.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143065653))
            _secondSlotEntries.Add(IndexU.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143065663))
            _secondSlotEntries.Add(IndexV.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143065633))
            _secondSlotEntries.Add(IndexW.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143065643))
            _secondSlotEntries.Add(IndexX.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143065693))
            _secondSlotEntries.Add(IndexR.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143065671))
            _secondSlotEntries.Add(IndexY.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143065673))
            _secondSlotEntries.Add(IndexAB.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143065715))
            _secondSlotEntries.Add(IndexZ.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143065701))
            _secondSlotEntries.Add(IndexAA.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1143065711))
            ' Sorted as strings, so the two-digit padding decides the order in the same way as in
            ' the first list.
            _secondSlotEntries.Sort()

        Catch ex As Exception
        End Try

    End Sub

#Region " GÖRÜNÜMLER BÖLÜMÜ "

    ''' <summary>
    ''' Maps view modes 1, 3, 4, 5, 6 and 7 to their panels. Mode 2, mode 0 and any other value fall
    ''' back to SidePanel, so mode 7 gives ContentPanel and mode 2 gives SidePanel.
    ''' </summary>
    Private Function GetPanelByMode(ByVal mode As Byte) As FlowLayoutPanel

        Select Case mode

            Case 1

                Return SidePanel

            Case 3

                Return FooterPanel

            Case 4

                Return HeaderPanel

            Case 5

                Return ActionPanel

            Case 6

                Return DetailPanel

            Case 7

                Return ContentPanel

            Case Else

                Return SidePanel

        End Select

    End Function

    ''' <summary>
    ''' Deletes the selected rows and then refocuses a neighbouring row. The handle and text are
    ''' captured first because the row no longer exists after deletion. Totals are reloaded and the
    ''' search box is refocused whether deletion succeeds, fails or throws.
    ''' </summary>
    Private Sub OnRowClicked()

        Try

            Dim rowHandle As Integer = ItemsGridView.FocusedRowHandle
            ' The captured text is what the pole display shows after the row is gone.
            Dim txt As String = CStr(ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, CallerVerifier.GetString2(-1144123753)))

            If DeleteSelectedItems(ItemsGridView, _selectedKeys, _keyFieldName) = True Then

                Try
                    If UsePoleDisplay = True Then

                        _poleDisplay.Write(1, 1, AppHelper.FixedWidthUpper(txt))

                    End If

                Catch ex As Exception
                End Try

                ' Example with 5 rows: deleting handle 2 leaves 4 rows, and since 4 > 2 handle 2
                ' (the row that moved up) is focused. Deleting handle 4 leaves 4 rows, which is
                ' not greater than 4, so the last row, 3, is focused. An empty grid gets no focus.
                If ItemsGridView.DataRowCount > 0 Then

                    If ItemsGridView.DataRowCount > rowHandle Then
                        FocusRow(rowHandle)
                    Else
                        FocusRow(ItemsGridView.DataRowCount - 1)
                    End If

                End If

            End If

        Catch ex As Exception
            ' The exception message is appended to a fixed prefix and shown through
            ' ShowTimedAlert, with 10000 passed as its duration argument.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144952994) & ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally, so totals are recalculated even when DeleteSelectedItems returns
            ' False or throws.
            LoadTotals()
            SearchEdit.Select()
        End Try

    End Sub

    ''' <summary>
    ''' Ignores negative handles. Clearing the selection before SelectRow leaves a single selected
    ''' row. Focus passes through the grid but ends on SearchEdit because of the Finally block.
    ''' </summary>
    Private Sub FocusRow(ByVal rowHandle As Integer)
        Try

            If rowHandle >= 0 Then

                ItemsGridView.FocusedRowHandle = rowHandle
                ItemsGridView.ClearSelection()
                ItemsGridView.SelectRow(rowHandle)
                ItemsGrid.Select()

            End If

        Catch ex As Exception
        Finally
            SearchEdit.Select()
        End Try
    End Sub

    ''' <summary>
    ''' Stops at handle 0, so the first row stays focused; from handle 3 it moves to 2 and selects
    ''' only that row.
    ''' </summary>
    Private Sub MoveToPreviousRow()

        Try

            If ItemsGridView.FocusedRowHandle > 0 Then

                ItemsGridView.FocusedRowHandle -= 1
                ItemsGridView.ClearSelection()
                ItemsGridView.SelectRow(ItemsGridView.FocusedRowHandle)
                ItemsGrid.Select()

            End If

        Catch ex As Exception
        Finally
            SearchEdit.Select()
        End Try


    End Sub

    ''' <summary>
    ''' Stops at DataRowCount - 1; with 4 rows, nothing changes when handle 3 is focused.
    ''' </summary>
    Private Sub MoveToNextRow()

        Try

            If ItemsGridView.FocusedRowHandle < (ItemsGridView.DataRowCount - 1) Then

                ItemsGridView.FocusedRowHandle += 1
                ItemsGridView.ClearSelection()
                ItemsGridView.SelectRow(ItemsGridView.FocusedRowHandle)
                ItemsGrid.Select()

            End If

        Catch ex As Exception
        Finally
            SearchEdit.Select()
        End Try

    End Sub

    ''' <summary>
    ''' Adds exactly one to the focused row's quantity cell through AddToCellValue.
    ''' </summary>
    Private Sub IncrementQuantity()

        Try

            AddToCellValue(Decimal.One)

        Catch ex As Exception
        Finally
            SearchEdit.Select()
        End Try


    End Sub

    ''' <summary>
    ''' Reads the focused row's quantity cell through ParseRoundedDecimal (with 8 as its second
    ''' argument), adds the amount and writes the sum back. For example, a cell holding 2 becomes 3
    ''' for +1. Nothing here bounds the result, so -1 applied to 0 writes -1. Errors are swallowed,
    ''' and the callers restore focus.
    ''' </summary>
    Private Sub AddToCellValue(ByVal miktar As Decimal)

        Try

            ' Marked before the write, so the flag is already cleared even if a later step throws.
            _isClean = False
            ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144126548)), AppHelper.ParseRoundedDecimal(ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144126548))), 8) + miktar)
            ItemsGridView.ClearSelection()
            ItemsGridView.SelectRow(ItemsGridView.FocusedRowHandle)
            ItemsGrid.Select()
            ' Called after the cell is written so the price logic sees the new quantity for this
            ' row.
            ApplyQuantityPrice(ItemsGridView.FocusedRowHandle, False)

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Subtracts one through the same path as IncrementQuantity.
    ''' </summary>
    Private Sub DecrementQuantity()

        Try

            AddToCellValue(Decimal.MinusOne)

        Catch ex As Exception
        Finally
            SearchEdit.Select()
        End Try

    End Sub

    ''' <summary>
    ''' Unlike the other Open methods, this does not call FormLauncher.ActivateOwnedForm first, so
    ''' each call creates and shows another form (mode 2).
    ''' </summary>
    Private Sub OpenItemDetailsForm()

        Try

            Dim frm As New NumberEntryForm(CallerVerifier.GetString2(-1143065783), GetCellInt(), GetCellString(), CallerVerifier.GetString2(-1143065783), 2, Nothing, GetCellDecimal(), Nothing, False, False)
            ' An owned form stays above its owner and is minimized and closed together with it.
            Me.AddOwnedForm(frm)
            frm.Show()

        Catch ex As Exception
        Finally
            SearchEdit.Select()
        End Try

    End Sub

    ''' <summary>
    ''' Tests the column that GetCellInt reads for DBNull, then converts the quantity column with
    ''' CDec. Returns 0 when the tested cell is DBNull or when either read or the conversion throws.
    ''' </summary>
    Private Function GetCellDecimal() As Decimal

        Try

            If ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144315611))) Is DBNull.Value Then
                Return 0
            Else
                Return CDec(ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144126548))))
            End If
        Catch ex As Exception
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Uses the same DBNull test, then rounds another column to 3 decimals with midpoints rounded
    ''' away from zero rather than to even; for example, 1.23456 becomes 1.235. Returns 0 on DBNull
    ''' or error.
    ''' </summary>
    Private Function GetCellDecimalRounded() As Decimal

        Try

            If ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144315611))) Is DBNull.Value Then
                Return 0
            Else
                Return Math.Round(ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212110))), 3, MidpointRounding.AwayFromZero)
            End If
        Catch ex As Exception
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' CInt rounds half to even, so 2.5 gives 2. DBNull or a failed conversion gives 0, which
    ''' ReloadItemsPanel treats as "no row".
    ''' </summary>
    Private Function GetCellInt() As Integer

        Try

            If ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144315611))) Is DBNull.Value Then
                Return 0
            Else
                Return CInt(ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144315611))))
            End If
        Catch ex As Exception
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Returns the text "0" rather than an empty string on DBNull or error, so the entry forms
    ''' always receive non-empty text.
    ''' </summary>
    Private Function GetCellString() As String

        Try
            If ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144123753))) Is DBNull.Value Then
                Return CStr(0)
            Else
                Return CStr(ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144123753))))
            End If
        Catch ex As Exception
            Return CStr(0)
        End Try

    End Function

    ''' <summary>
    ''' Creates the mode-1 entry form with the row's integer, text and quantity, but only when
    ''' ActivateOwnedForm returns False.
    ''' </summary>
    Private Sub OpenItemEditForm()

        Try

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144313509)) = False Then

                Dim frm As New NumberEntryForm(CallerVerifier.GetString2(-1143065818), GetCellInt(), GetCellString(), CallerVerifier.GetString2(-1143065818), 1, Nothing, GetCellDecimal(), Nothing, False, False)
                Me.AddOwnedForm(frm)
                frm.Show()

            End If

        Catch ex As Exception
        Finally
            SearchEdit.Select()
        End Try

    End Sub

    ''' <summary>
    ''' Mode-3 variant, and the only Open method here that reports a failure to the user.
    ''' </summary>
    Private Sub OpenItemRemoveForm()

        Try

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144313509)) = False Then

                Dim frm As New NumberEntryForm(CallerVerifier.GetString2(-1143065837), GetCellInt(), GetCellString(), CallerVerifier.GetString2(-1143065837), 3, Nothing, GetCellDecimal(), Nothing, False, False)
                Me.AddOwnedForm(frm)
                frm.Show()

            End If

        Catch ex As Exception


            ' Shows the exception message after a fixed prefix through the same timed alert that
            ' OnRowClicked uses.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143065398) & ex.Message.ToString, 10000)

        Finally
            SearchEdit.Select()
        End Try

    End Sub

    ''' <summary>
    ''' Mode-4 variant; it passes Nothing instead of the quantity and sets the first Boolean
    ''' argument to True.
    ''' </summary>
    Private Sub OpenDiscountForm()

        Try

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144313509)) = False Then

                Dim frm As New NumberEntryForm(CallerVerifier.GetString2(-1143065408), GetCellInt(), GetCellString(), CallerVerifier.GetString2(-1143065408), 4, Nothing, Nothing, Nothing, True, False)
                Me.AddOwnedForm(frm)
                frm.Show()

            End If

        Catch ex As Exception
        Finally
            SearchEdit.Select()
        End Try

    End Sub


    ''' <summary>
    ''' Same arguments as OpenDiscountForm apart from its caption strings and mode 5.
    ''' </summary>
    Private Sub OpenQuantityForm()

        Try

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144313509)) = False Then

                Dim frm As New NumberEntryForm(CallerVerifier.GetString2(-1143065423), GetCellInt(), GetCellString(), CallerVerifier.GetString2(-1143065423), 5, Nothing, Nothing, Nothing, True, False)
                Me.AddOwnedForm(frm)
                frm.Show()

            End If

        Catch ex As Exception
        Finally
            SearchEdit.Select()
        End Try

    End Sub

    ''' <summary>
    ''' Mode-6 variant with no quantity and both Boolean arguments False.
    ''' </summary>
    Private Sub OpenPriceForm()

        Try

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144313509)) = False Then

                Dim frm As New NumberEntryForm(CallerVerifier.GetString2(-1143065498), GetCellInt(), GetCellString(), CallerVerifier.GetString2(-1143065498), 6, Nothing, Nothing, Nothing, False, False)
                Me.AddOwnedForm(frm)
                frm.Show()

            End If

        Catch ex As Exception
        Finally
            SearchEdit.Select()
        End Try

    End Sub

    ''' <summary>
    ''' Mode-7 variant; unlike the others, it passes different strings for its two caption
    ''' arguments.
    ''' </summary>
    Private Sub OpenTaxForm()

        Try

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144313509)) = False Then

                Dim frm As New NumberEntryForm(CallerVerifier.GetString2(-1143065563), GetCellInt(), GetCellString(), CallerVerifier.GetString2(-1143065114), 7, Nothing, Nothing, Nothing, False, False)
                Me.AddOwnedForm(frm)
                frm.Show()

            End If

        Catch ex As Exception
        Finally
            SearchEdit.Select()
        End Try

    End Sub

    ''' <summary>
    ''' Uses KeypadEntryForm in mode 0 and passes both the raw quantity and the 3-decimal rounded
    ''' value.
    ''' </summary>
    Private Sub OpenAmountEditForm()

        Try

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144313509)) = False Then

                Dim frm As New KeypadEntryForm(CallerVerifier.GetString2(-1143065129), GetCellInt(), GetCellString(), CallerVerifier.GetString2(-1143065222), 0, Nothing, GetCellDecimal(), GetCellDecimalRounded(), Nothing)
                Me.AddOwnedForm(frm)
                frm.Show()

            End If

        Catch ex As Exception
        Finally
            SearchEdit.Select()
        End Try

    End Sub


    ''' <summary>
    ''' Rebuilds a button panel from records tied to the focused row. A zero row value stops the
    ''' method with a warning before anything is cleared, and because that return comes before the
    ''' Try the Finally block does not run. Otherwise the method chooses the panel, empties it,
    ''' builds the query and adds one button per returned row. SqlClient or OleDb is used depending
    ''' on DataAccess.IsDirty.
    ''' </summary>
    Private Sub ReloadItemsPanel()

        Dim adaptorsql As SqlDataReader = Nothing
        Dim adaptor As OleDbDataReader = Nothing

        ' Here "miktar" is the row's integer cell from GetCellInt, not a quantity.
        Dim miktar As Integer = GetCellInt()

        If miktar = 0 Then

            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143065283)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return

        End If

        Try

            ' Reassigns the shared _buttonPanel field, so later code using it works on this panel.
            _buttonPanel = GetPanelByMode(CByte(_viewMode))

            If _viewMode = 7 Then
                RebuildButtons2()
            Else
                ' Suspending layout while clearing avoids a relayout for each removed control.
                _buttonPanel.SuspendLayout()
                _buttonPanel.Controls.Clear()
                _buttonPanel.ResumeLayout()
            End If

            Dim urunekle As String = ExportHelper.CollectIdChain(CallerVerifier.GetString2(-1144197126), miktar)

            ' An empty chain returns with the panel already cleared; the Finally block still runs.
            If urunekle.Length = 0 Then Return

            ' The query text is built as prefix + chain + suffix and stored in the shared
            ' DataAccess.ControlTypeName before being passed to the reader.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143064884) & urunekle & CallerVerifier.GetString2(-1144100262)


            ' Both branches build identical buttons and differ only in the provider used to read
            ' the rows.
            If DataAccess.IsDirty = True Then

                adaptorsql = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)

                If adaptorsql.HasRows = True Then

                    _buttonPanel.SuspendLayout()

                    Try
                    While adaptorsql.Read

                        ' Each button's caption is the row's text formatted with PriceFormat and
                        ' its decimal amount. The two labels come from PickLabel applied to the
                        ' row's integer column. ResetSelection is passed as the delegate.
                        ProcessingState.AddButton(_buttonPanel, FormatAmount(CStr(adaptorsql.Item(CallerVerifier.GetString2(-1144123753))), PriceFormat, CDec(adaptorsql.Item(CallerVerifier.GetString2(-1144232649)))), CStr(adaptorsql.Item(CallerVerifier.GetString2(-1144101327))), TileFontSize, TileWidth, TileHeight, AddressOf ResetSelection, AllowEdit, TileStyle, PickLabel(CInt(adaptorsql.Item(CallerVerifier.GetString2(-1144937834))), PrimaryLabel), PickLabel(CInt(adaptorsql.Item(CallerVerifier.GetString2(-1144937834))), SecondaryLabel), String.Empty, 7, Nothing)
                    End While
                    Finally

                    ' ResumeLayout runs in Finally, so the panel lays out again even when a row
                    ' conversion fails partway.
                    _buttonPanel.ResumeLayout()
                    End Try

                End If

                ' The reader is closed in Finally, after all rows are read or on error. A
                ' conversion error on a DBNull field jumps to Catch, and the buttons added so far
                ' remain.

            Else

                ' Uses the OleDb connection string with the same query text that the SqlClient
                ' branch would use.
                adaptor = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)

                If adaptor.HasRows = True Then

                    _buttonPanel.SuspendLayout()

                    Try
                    While adaptor.Read

                        ' Same button construction as in the SqlClient loop, reading the same
                        ' column names from the OleDb reader.
                        ProcessingState.AddButton(_buttonPanel, FormatAmount(CStr(adaptor.Item(CallerVerifier.GetString2(-1144123753))), PriceFormat, CDec(adaptor.Item(CallerVerifier.GetString2(-1144232649)))), CStr(adaptor.Item(CallerVerifier.GetString2(-1144101327))), TileFontSize, TileWidth, TileHeight, AddressOf ResetSelection, AllowEdit, TileStyle, PickLabel(CInt(adaptor.Item(CallerVerifier.GetString2(-1144937834))), PrimaryLabel), PickLabel(CInt(adaptor.Item(CallerVerifier.GetString2(-1144937834))), SecondaryLabel), String.Empty, 7, Nothing)
                    End While
                    Finally

                    _buttonPanel.ResumeLayout()
                    End Try

                End If

            End If


        Catch ex As Exception

            ' Errors are shown in a modal box with the exception message appended. Buttons added
            ' before the failure stay on the panel.
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143065026) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally

            If adaptorsql IsNot Nothing Then adaptorsql.Close()
            If adaptor IsNot Nothing Then adaptor.Close()

            ' In mode 7 the results page is hidden after every outcome inside the Try, including
            ' the empty-chain return and errors.
            If _viewMode = 7 Then
                SetResultsPageVisible(False)
            End If

            SearchEdit.Select()

        End Try

    End Sub

#End Region

End Class
