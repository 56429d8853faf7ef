' Holds the parts of the main form that limit an item's quantity in the items grid and that let
' the user pick shift and cash-movement types. ApplyQuantityPrice reads `qty` and `stock` for a
' grid row's product. It takes them from the cached ProductTable when logged in and from a
' database reader otherwise. When the summed quantity of every matching row reaches `qty`, it
' rewrites those rows. Each of the four click handlers either opens a SettingsGridForm or fills
' _buttonPanel with buttons from a query; a matching Usertype handler then copies the clicked
' button's Tag into ProcessingState.PrimaryRecord. ClearInvoice resets PrimaryRecord to the
' defaults held in SecondaryRecord and empties the detail grid.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class MainForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' When True, bntFinalShift_Click opens or activates a SettingsGridForm instead of building the
    ''' final-shift buttons, and its Finally block leaves the results page as it is.
    ''' </summary>
    Dim finalShift As Boolean
    ''' <summary>
    ''' Plays the same role for btnCashOut_Click that finalShift plays for the final-shift handler.
    ''' </summary>
    Dim cashOut As Boolean
    ''' <summary>
    ''' ItemWidth and ItemHeight are passed to ProcessingState.AddButton for every button that the
    ''' four click handlers create.
    ''' </summary>
    Public ItemWidth As Integer
    Public ItemHeight As Integer
    ''' <summary>
    ''' Appended to the translated title of the SettingsGridForm opened by btnCashIn_Click.
    ''' </summary>
    Dim cashInName As String
    ''' <summary>
    ''' Written into NEW_Cari.Text each time ClearInvoice runs.
    ''' </summary>
    Dim noInvoice As String
    ''' <summary>
    ''' Passed with _selectedKeys to DeleteSelectedItems when ApplyQuantityPrice removes merged
    ''' rows.
    ''' </summary>
    Dim selectionKey As String
    ''' <summary>
    ''' grossCardDisc and grossTotalGivePoint are set back to 0 by ClearInvoice; nothing else here
    ''' reads or writes them.
    ''' </summary>
    Dim grossCardDisc As Decimal
    Dim grossTotalGivePoint As Decimal

    ''' <summary>
    ''' Limits the product on row rowHandles to its `qty` value, applying the rule to every grid row
    ''' of the same product. closeCheck is not read here. All errors are caught and shown as a timed
    ''' alert, so callers never see an exception.
    ''' </summary>
    Public Sub ApplyQuantityPrice(ByVal rowHandles As Integer, ByVal closeCheck As Boolean)
        ' The whole method is off while this setting reads 0.
        If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143018432), False) = 0 Then Exit Sub
        Try
            Dim qty As Decimal
            Dim stock As Decimal
            ' Returns early for a row with an empty key cell, for a group row, and for a row whose
            ' second tested cell holds a value; only rows where that cell is DBNull take part.
            If AppHelper.IsNullOrEmptyValue(ItemsGridView.GetRowCellValue(rowHandles, ItemsGridView.Columns(CallerVerifier.GetString2(-1144315611)))) _
            Or ItemsGridView.IsGroupRow(rowHandles) _
            Or Not ItemsGridView.GetRowCellValue(rowHandles, ItemsGridView.Columns(CallerVerifier.GetString2(-1144506837))) Is DBNull.Value _
            Then Return
            ' The key cell value is used both to find the ProductTable row and as the id appended
            ' to the query text.
            Dim tmpId As Integer = ItemsGridView.GetRowCellValue(rowHandles, ItemsGridView.Columns(CallerVerifier.GetString2(-1144315611)))
            Dim dtm As DataRow
            ' When logged in, the values come from the in-memory ProductTable by primary key, with
            ' no database round trip.
            If MainMenuHelper.IsLoggedIn Then
                dtm = TableLoader.ProductTable.Rows.Find(tmpId)
                ' If no product row is found, `qty` and `stock` keep their default of 0, and the
                ' `qty > 0` test below skips every change.
                If dtm IsNot Nothing Then
                    qty = dtm(CallerVerifier.GetString2(-1143018452))
                    stock = dtm(CallerVerifier.GetString2(-1143018488))
                End If
            Else
                Dim stm As String
                ' The query text is built by concatenation, with tmpId.ToString placed just before
                ' the closing fragment, so the reader returns at most the rows for this one
                ' product.
                stm = CallerVerifier.GetString2(-1144044582) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143018468), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1143018000) + _
                             DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143018025), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1143018061) + _
                     tmpId.ToString + CallerVerifier.GetString2(-1144100262)
                ' DataAccess.IsDirty picks the provider: SqlClient through DataAccess when True,
                ' OleDb through DataAccess2 otherwise. Both branches read the same two named
                ' columns.
                If DataAccess.IsDirty Then
                    Dim oReader As SqlClient.SqlDataReader
                    oReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, stm, True)
                    ' The Finally closes the reader even when a column read or conversion throws;
                    ' the outer Catch then reports the error.
                    Try
                        ' An empty result leaves `qty` and `stock` at 0; only the first row is
                        ' read when there are several.
                        If oReader.HasRows Then
                            oReader.Read()
                            qty = oReader(CallerVerifier.GetString2(-1143018452))
                            stock = oReader(CallerVerifier.GetString2(-1143018488))
                        End If
                    Finally
                        oReader.Close()
                    End Try
                    oReader = Nothing
                Else
                    Dim oReader As OleDb.OleDbDataReader
                    oReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, stm, True)
                    Try
                        If oReader.HasRows Then
                            oReader.Read()
                            qty = oReader(CallerVerifier.GetString2(-1143018452))
                            stock = oReader(CallerVerifier.GetString2(-1143018488))
                        End If
                    Finally
                        oReader.Close()
                    End Try
                    oReader = Nothing
                End If
            End If

            ' A `qty` of 0 or less means no limit applies.
            If qty > 0 Then
                Dim totalQ As Decimal
                Dim lastRow As Integer = -1
                Dim lastIndex As Integer = 0

                Dim temp As New List(Of Integer)

                ' Scans every data row handle from 0 to DataRowCount - 1. It collects the rows
                ' that pass the same filters as the guard above and carry the same tmpId, summing
                ' their quantity cell into totalQ.
                For lrow As Integer = 0 To ItemsGridView.DataRowCount - 1
                    If ItemsGridView.GetRowCellValue(lrow, ItemsGridView.Columns(CallerVerifier.GetString2(-1144506837))) Is DBNull.Value Then
                        If Not AppHelper.IsNullOrEmptyValue(ItemsGridView.GetRowCellValue(lrow, ItemsGridView.Columns(CallerVerifier.GetString2(-1144315611)))) _
                        And Not ItemsGridView.IsGroupRow(lrow) _
                        Then
                            If tmpId = ItemsGridView.GetRowCellValue(lrow, ItemsGridView.Columns(CallerVerifier.GetString2(-1144315611))) Then
                                ' Each quantity is parsed and rounded to 8 decimals before it is
                                ' added, so text or null-like cells are handled by
                                ' AppHelper.ParseRoundedDecimal rather than by a direct cast.
                                totalQ += AppHelper.ParseRoundedDecimal(ItemsGridView.GetRowCellValue(lrow, ItemsGridView.Columns(CallerVerifier.GetString2(-1144126548))), 8)
                                lastRow = lrow
                                lastIndex += 1
                                temp.Add(lrow)
                            End If
                        End If
                    End If
                Next

                ' Nothing changes until the combined quantity reaches `qty`. Example: `qty` = 3
                ' and rows of quantity 1, 1 and 1 give totalQ = 3, which meets the limit; two rows
                ' of 1 give 2 and leave the grid untouched.
                If totalQ >= qty Then
                    ' With this setting at 1, the matching rows are merged into the last one; with
                    ' any other value, each row is only updated in place.
                    If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143018113), False) = 1 Then
                        ' lastRow is always the final entry of temp, so the surviving row carries
                        ' the whole sum, 3 in the example above.
                        ItemsGridView.SetRowCellValue(lastRow, ItemsGridView.Columns(CallerVerifier.GetString2(-1144126548)), totalQ)
                        ' The same setting decides which column receives `stock`: at 0, `stock`
                        ' goes into the first price-like column; otherwise that column is zeroed
                        ' and `stock` goes into a different column. Each case writes its own
                        ' translated message holding `qty` and `stock` rounded to 2 places.
                        If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144889967), False) = 0 Then
                            ItemsGridView.SetRowCellValue(lastRow, ItemsGridView.Columns(CallerVerifier.GetString2(-1144123361)), stock)
                            ItemsGridView.SetRowCellValue(lastRow, ItemsGridView.Columns(CallerVerifier.GetString2(-1144123118)),
                                String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143018174)), Math.Round(qty, 2).ToString, Math.Round(stock, 2).ToString))
                        Else
                            ItemsGridView.SetRowCellValue(lastRow, ItemsGridView.Columns(CallerVerifier.GetString2(-1144123361)), 0.0)
                            ItemsGridView.SetRowCellValue(lastRow, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212110)), stock)
                            ItemsGridView.SetRowCellValue(lastRow, ItemsGridView.Columns(CallerVerifier.GetString2(-1144123118)),
                                String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143018213)), Math.Round(qty, 2).ToString, Math.Round(stock, 2).ToString))
                        End If
                        ' The selection is cleared first so that only the rows chosen below are
                        ' deleted, not rows the user had already selected.
                        ItemsGridView.ClearSelection()

                        ' Selects every collected row except the last. With temp = {2, 5, 9}, rows
                        ' 2 and 5 are selected and row 9 keeps the merged total.
                        For i As Integer = 0 To temp.Count - 2
                            ItemsGridView.SelectRow(temp(i))
                        Next

                        ' The alert text follows the same setting as the column choice above and
                        ' is shown only when DeleteSelectedItems returns True.
                        If DeleteSelectedItems(ItemsGridView, _selectedKeys, selectionKey) = True Then
                            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144889967), False) = 0 Then
                                GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143017772)), Math.Round(qty, 2).ToString, Math.Round(stock, 2).ToString), 5000)
                            Else
                                GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143017871)), Math.Round(qty, 2).ToString, Math.Round(stock, 2).ToString), 5000)
                            End If
                        End If
                    Else
                        ' Without merging, every matching row, including the one just edited, gets
                        ' the same `stock` value and message, and no row is removed.
                        For i As Integer = 0 To temp.Count - 1
                            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144889967), False) = 0 Then
                                ItemsGridView.SetRowCellValue(temp(i), ItemsGridView.Columns(CallerVerifier.GetString2(-1144123361)), stock)
                                ItemsGridView.SetRowCellValue(temp(i), ItemsGridView.Columns(CallerVerifier.GetString2(-1144123118)),
                                    String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143018174)), Math.Round(qty, 2).ToString, Math.Round(stock, 2).ToString))
                            Else
                                ItemsGridView.SetRowCellValue(temp(i), ItemsGridView.Columns(CallerVerifier.GetString2(-1144123361)), 0.0)
                                ItemsGridView.SetRowCellValue(temp(i), ItemsGridView.Columns(CallerVerifier.GetString2(-1144212110)), stock)
                                ItemsGridView.SetRowCellValue(temp(i), ItemsGridView.Columns(CallerVerifier.GetString2(-1144123118)),
                                    String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143018213)), Math.Round(qty, 2).ToString, Math.Round(stock, 2).ToString))
                            End If
                        Next
                    End If
                End If

            End If
        Catch ex As Exception
            ' Any failure, including a missing column or a failed query, ends up here and is shown
            ' as a timed alert with the exception message.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Offers the main-shift type choice. Depending on IsLocked, it either opens a SettingsGridForm
    ''' or fills _buttonPanel with one button per query row, each button wired to
    ''' btnMainShiftUsertypeClick.
    ''' </summary>
    Private Sub bntMainShift_Click(sender As Object, e As EventArgs)
        Try
            ' With IsLocked True the selection happens in a separate owned form, and the panel is
            ' left alone.
            If IsLocked Then
                ' A new form is created only when ActivateOwnedForm returns False, so repeated
                ' clicks do not stack copies of the form.
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144261496)) Then
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143017962)
                    Dim openForm As New SettingsGridForm(DataAccess.ControlTypeName, TranslationModule.Translate(CallerVerifier.GetString2(-1143017579)), 500, 400, CallerVerifier.GetString2(-1143020495), String.Empty, True, True, True, sender, CallerVerifier.GetString2(-1144101327), 5)
                    AddOwnedForm(openForm)
                    openForm.Show()
                End If
            Else
                ' The target panel depends on _viewMode. Mode 7 rebuilds it through
                ' RebuildButtons2; other modes just clear it, so old buttons never mix with the
                ' new list.
                _buttonPanel = GetPanelByMode(_viewMode)
                If _viewMode = 7 Then
                    RebuildButtons2()
                Else
                    _buttonPanel.SuspendLayout()
                    _buttonPanel.Controls.Clear()
                    _buttonPanel.ResumeLayout()
                End If
                ' ControlTypeName is set here and then passed as the command text to the reader,
                ' so the same value both names the list and drives the query.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143017962)
                If DataAccess.IsDirty Then
                    Dim oReader As SqlClient.SqlDataReader
                    oReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                    If oReader.HasRows Then
                        ' Layout is suspended only when there are rows, so the panel does not
                        ' re-layout once per added button.
                        _buttonPanel.SuspendLayout()
                        While oReader.Read
                            ' Column 1 and the named column of each row become the button's
                            ' inputs. Every button shares the same click handler, which tells the
                            ' choices apart only by the sender's Tag.
                            ProcessingState.AddButton(_buttonPanel, oReader.Item(1), oReader.Item(CallerVerifier.GetString2(-1144101327)), _
                                ItemHeight, CategoryWidth, ItemWidth, AddressOf btnMainShiftUsertypeClick, _
                                _showIcons, ButtonImageKey, ButtonTooltip, ButtonGroupName, String.Empty, 7, Nothing)
                        End While
                        _buttonPanel.ResumeLayout()
                    End If
                    oReader.Close()
                    oReader = Nothing
                Else
                    Dim oReader As OleDb.OleDbDataReader
                    oReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                    If oReader.HasRows Then
                        _buttonPanel.SuspendLayout()
                        While oReader.Read
                            ProcessingState.AddButton(_buttonPanel, oReader.Item(1), oReader.Item(CallerVerifier.GetString2(-1144101327)),
                                ItemHeight, CategoryWidth, ItemWidth, AddressOf btnMainShiftUsertypeClick, _
                                _showIcons, ButtonImageKey, ButtonTooltip, ButtonGroupName, String.Empty, 7, Nothing)
                        End While
                        _buttonPanel.ResumeLayout()
                    End If
                    oReader.Close()
                    oReader = Nothing
                End If
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143017650) + ex.Message.ToString,
                            TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                            Windows.Forms.MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        Finally
            ' Runs even after an error. In mode 7, building the buttons hides the results page;
            ' btnMainShiftUsertypeClick shows it again once a choice is made.
            If _viewMode = 7 And IsLocked = False Then
                SetResultsPageVisible(False)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Stores the picked main-shift type. The Finally always shows the results page again in mode 7
    ''' and returns focus to SearchEdit, even if the Tag assignment fails.
    ''' </summary>
    Private Sub btnMainShiftUsertypeClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim clickedButton As SimpleButton = sender
            ' The conversion from Tag to the MainShiftType field is left to Visual Basic's
            ' implicit conversion; an exception here is swallowed by the empty Catch.
            ProcessingState.PrimaryRecord.MainShiftType = clickedButton.Tag
        Catch ex As Exception

        Finally
            If _viewMode = 7 Then SetResultsPageVisible(True)
            SearchEdit.Select()
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as bntMainShift_Click, but it is gated by finalShift, uses its own query text and
    ''' form argument 6, and wires the buttons to btnFinalShiftUsertypeClick.
    ''' </summary>
    Private Sub bntFinalShift_Click(sender As Object, e As EventArgs)
        Try
            If finalShift Then
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144261496)) Then
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143017638)
                    Dim openForm As New SettingsGridForm(DataAccess.ControlTypeName, TranslationModule.Translate(CallerVerifier.GetString2(-1143017321)), 500, 400, CallerVerifier.GetString2(-1143020495), String.Empty, True, True, True, sender, CallerVerifier.GetString2(-1144101327), 6)
                    AddOwnedForm(openForm)
                    openForm.Show()
                End If
            Else
                _buttonPanel = GetPanelByMode(_viewMode)
                If _viewMode = 7 Then
                    RebuildButtons2()
                Else
                    _buttonPanel.SuspendLayout()
                    _buttonPanel.Controls.Clear()
                    _buttonPanel.ResumeLayout()
                End If
                ' This value replaces whatever ControlTypeName held before and is used as the
                ' reader's command text for both providers.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143017638)
                If DataAccess.IsDirty Then
                    Dim oReader As SqlClient.SqlDataReader
                    oReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                    If oReader.HasRows Then
                        _buttonPanel.SuspendLayout()
                        While oReader.Read
                            ProcessingState.AddButton(_buttonPanel, oReader.Item(1), oReader.Item(CallerVerifier.GetString2(-1144101327)), _
                                              ItemHeight, CategoryWidth, ItemWidth, AddressOf btnFinalShiftUsertypeClick, _
                                              _showIcons, ButtonImageKey, ButtonTooltip, ButtonGroupName, String.Empty, 7, Nothing)
                        End While
                        _buttonPanel.ResumeLayout()
                    End If
                    oReader.Close()
                    oReader = Nothing
                Else
                    Dim oReader As OleDb.OleDbDataReader
                    oReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                    If oReader.HasRows Then
                        _buttonPanel.SuspendLayout()
                        While oReader.Read
                            ProcessingState.AddButton(_buttonPanel, oReader.Item(1), oReader.Item(CallerVerifier.GetString2(-1144101327)),
                                              ItemHeight, CategoryWidth, ItemWidth, AddressOf btnFinalShiftUsertypeClick, _
                                              _showIcons, ButtonImageKey, ButtonTooltip, ButtonGroupName, String.Empty, 7, Nothing)
                        End While
                        _buttonPanel.ResumeLayout()
                    End If
                    oReader.Close()
                    oReader = Nothing
                End If
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143017378) + ex.Message.ToString,
                            TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                            Windows.Forms.MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        Finally
            ' The results page is hidden only when the buttons were built inline; with finalShift
            ' True the owned form handles the choice.
            If _viewMode = 7 And finalShift = False Then
                SetResultsPageVisible(False)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Copies the clicked button's Tag into PrimaryRecord.FinalShiftType, then restores the results
    ''' page in mode 7 and focuses SearchEdit.
    ''' </summary>
    Private Sub btnFinalShiftUsertypeClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim clickedButton As SimpleButton = sender
            ProcessingState.PrimaryRecord.FinalShiftType = clickedButton.Tag
        Catch ex As Exception

        Finally
            If _viewMode = 7 Then SetResultsPageVisible(True)
            SearchEdit.Select()
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as the shift handlers for cash-in types, gated by IsSynced, with form argument 7
    ''' and buttons wired to btnCashInUsertypeClick.
    ''' </summary>
    Private Sub btnCashIn_Click(sender As Object, e As EventArgs)
        Try
            If IsSynced Then
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144261496)) Then
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143017430)
                    ' The form title is the translated text followed by cashInName.
                    Dim openForm As New SettingsGridForm(DataAccess.ControlTypeName, TranslationModule.Translate(CallerVerifier.GetString2(-1144258481)) + cashInName, 500, 400, CallerVerifier.GetString2(-1143020495), String.Empty, True, True, True, sender, CallerVerifier.GetString2(-1144101327), 7)
                    AddOwnedForm(openForm)
                    openForm.Show()
                End If
            Else
                _buttonPanel = GetPanelByMode(_viewMode)
                If _viewMode = 7 Then
                    RebuildButtons2()
                Else
                    _buttonPanel.SuspendLayout()
                    _buttonPanel.Controls.Clear()
                    _buttonPanel.ResumeLayout()
                End If
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143017430)
                If DataAccess.IsDirty Then
                    Dim oReader As SqlClient.SqlDataReader
                    oReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                    If oReader.HasRows Then
                        _buttonPanel.SuspendLayout()
                        While oReader.Read
                            ProcessingState.AddButton(_buttonPanel, oReader.Item(1), oReader.Item(CallerVerifier.GetString2(-1144101327)), _
                                              ItemHeight, CategoryWidth, ItemWidth, AddressOf btnCashInUsertypeClick, _
                                              _showIcons, ButtonImageKey, ButtonTooltip, ButtonGroupName, String.Empty, 7, Nothing)
                        End While
                        _buttonPanel.ResumeLayout()
                    End If
                    oReader.Close()
                    oReader = Nothing
                Else
                    Dim oReader As OleDb.OleDbDataReader
                    oReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                    If oReader.HasRows Then
                        _buttonPanel.SuspendLayout()
                        While oReader.Read
                            ProcessingState.AddButton(_buttonPanel, oReader.Item(1), oReader.Item(CallerVerifier.GetString2(-1144101327)),
                                              ItemHeight, CategoryWidth, ItemWidth, AddressOf btnCashInUsertypeClick, _
                                              _showIcons, ButtonImageKey, ButtonTooltip, ButtonGroupName, String.Empty, 7, Nothing)
                        End While
                        _buttonPanel.ResumeLayout()
                    End If
                    oReader.Close()
                    oReader = Nothing
                End If
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143017031) + ex.Message.ToString,
                            TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                            Windows.Forms.MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        Finally
            ' Like the other handlers, this hides the results page only on the inline-button path.
            If _viewMode = 7 And IsSynced = False Then
                SetResultsPageVisible(False)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Copies the clicked button's Tag into PrimaryRecord.CashInType, then restores the results
    ''' page in mode 7 and focuses SearchEdit.
    ''' </summary>
    Private Sub btnCashInUsertypeClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim clickedButton As SimpleButton = sender
            ProcessingState.PrimaryRecord.CashInType = clickedButton.Tag
        Catch ex As Exception

        Finally
            If _viewMode = 7 Then SetResultsPageVisible(True)
            SearchEdit.Select()
        End Try
    End Sub
    ''' <summary>
    ''' Same flow for cash-out types, gated by cashOut, with form argument 8 and buttons wired to
    ''' btnCashOutUsertypeClick.
    ''' </summary>
    Private Sub btnCashOut_Click(sender As Object, e As EventArgs)
        Try
            If cashOut Then
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144261496)) Then
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143017035)
                    ' The title here is built from StringG instead of cashInName.
                    Dim openForm As New SettingsGridForm(DataAccess.ControlTypeName, TranslationModule.Translate(CallerVerifier.GetString2(-1144258481)) + StringG, 500, 400, CallerVerifier.GetString2(-1143020495), String.Empty, True, True, True, sender, CallerVerifier.GetString2(-1144101327), 8)
                    AddOwnedForm(openForm)
                    openForm.Show()
                End If
            Else
                _buttonPanel = GetPanelByMode(_viewMode)
                If _viewMode = 7 Then
                    RebuildButtons2()
                Else
                    _buttonPanel.SuspendLayout()
                    _buttonPanel.Controls.Clear()
                    _buttonPanel.ResumeLayout()
                End If
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143017035)
                If DataAccess.IsDirty Then
                    Dim oReader As SqlClient.SqlDataReader
                    oReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                    If oReader.HasRows Then
                        _buttonPanel.SuspendLayout()
                        While oReader.Read
                            ProcessingState.AddButton(_buttonPanel, oReader.Item(1), oReader.Item(CallerVerifier.GetString2(-1144101327)), _
                                              ItemHeight, CategoryWidth, ItemWidth, AddressOf btnCashOutUsertypeClick, _
                                              _showIcons, ButtonImageKey, ButtonTooltip, ButtonGroupName, String.Empty, 7, Nothing)
                        End While
                        _buttonPanel.ResumeLayout()
                    End If
                    oReader.Close()
                    oReader = Nothing
                Else
                    Dim oReader As OleDb.OleDbDataReader
                    oReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                    If oReader.HasRows Then
                        _buttonPanel.SuspendLayout()
                        While oReader.Read
                            ProcessingState.AddButton(_buttonPanel, oReader.Item(1), oReader.Item(CallerVerifier.GetString2(-1144101327)),
                                              ItemHeight, CategoryWidth, ItemWidth, AddressOf btnCashOutUsertypeClick, _
                                              _showIcons, ButtonImageKey, ButtonTooltip, ButtonGroupName, String.Empty, 7, Nothing)
                        End While
                        _buttonPanel.ResumeLayout()
                    End If
                    oReader.Close()
                    oReader = Nothing
                End If
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143017192) + ex.Message.ToString,
                            TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                            Windows.Forms.MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        Finally
            If _viewMode = 7 And cashOut = False Then
                SetResultsPageVisible(False)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Copies the clicked button's Tag into PrimaryRecord.CashOutType; the Finally behaves as in
    ''' the other Usertype handlers.
    ''' </summary>
    Private Sub btnCashOutUsertypeClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim clickedButton As SimpleButton = sender
            ProcessingState.PrimaryRecord.CashOutType = clickedButton.Tag
        Catch ex As Exception

        Finally
            If _viewMode = 7 Then SetResultsPageVisible(True)
            SearchEdit.Select()
        End Try
    End Sub
    ''' <summary>
    ''' Starts a fresh record. It zeroes the amounts and the Id, copies each default from
    ''' ProcessingState.SecondaryRecord into PrimaryRecord, and detaches and empties the items grid.
    ''' Any error stops the reset partway and is shown as a timed alert.
    ''' </summary>
    Private Sub ClearInvoice()
        Try
            ' These two fields are the only class-level totals reset here; everything else lives
            ' on PrimaryRecord.
            grossCardDisc = 0
            grossTotalGivePoint = 0
            ProcessingState.PrimaryRecord.Id = 0
            ProcessingState.PrimaryRecord.EntryDate = Today.Date
            ' Account ids are copied before their indexes are looked up, because FindIntValue
            ' searches LookupTable by the id that was just assigned.
            ProcessingState.PrimaryRecord.FirstAccountId = ProcessingState.SecondaryRecord.FirstAccountId
            ProcessingState.PrimaryRecord.FirstAccountAmount = 0
            NEW_Cari.Text = noInvoice
            ' The index is recomputed from LookupTable, so it matches the copied FirstAccountId
            ' rather than the previous record.
            ProcessingState.PrimaryRecord.FirstAccountIndex = SqlClauseBuilder.FindIntValue(TableLoader.LookupTable, CallerVerifier.GetString2(-1144027907), ProcessingState.PrimaryRecord.FirstAccountId)

            ProcessingState.PrimaryRecord.SecondAccountId = ProcessingState.SecondaryRecord.SecondAccountId
            ProcessingState.PrimaryRecord.SecondAccountAmount = 0
            ProcessingState.PrimaryRecord.SecondAccountIndex = SqlClauseBuilder.FindIntValue(TableLoader.LookupTable, CallerVerifier.GetString2(-1144027907), ProcessingState.PrimaryRecord.SecondAccountId)
            ProcessingState.PrimaryRecord.FirstExtraAmount = 0
            ProcessingState.PrimaryRecord.SecondExtraAmount = 0
            ProcessingState.PrimaryRecord.CustomerId = ProcessingState.SecondaryRecord.CustomerId
            ' CustomerId has to be set first, because LoadRecordDetails loads from the id passed
            ' in.
            Call LoadRecordDetails(ProcessingState.PrimaryRecord.CustomerId, True, False)
            ProcessingState.PrimaryRecord.Option1 = ProcessingState.SecondaryRecord.Option1
            ProcessingState.PrimaryRecord.Option2 = ProcessingState.SecondaryRecord.Option2
            ProcessingState.PrimaryRecord.Option3 = ProcessingState.SecondaryRecord.Option3
            ProcessingState.PrimaryRecord.Option4 = ProcessingState.SecondaryRecord.Option4
            ProcessingState.PrimaryRecord.Option5 = ProcessingState.SecondaryRecord.Option5
            Try
                ' UserType is kept when it is already nonzero. Otherwise it is read from settings,
                ' with SecondaryRecord.UserType passed as the default argument. The inner Try
                ' keeps a failed read from aborting the rest of the reset.
                If ProcessingState.PrimaryRecord.UserType = 0 Then ProcessingState.PrimaryRecord.UserType = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143046603), ProcessingState.SecondaryRecord.UserType)
            Catch
            End Try
            ProcessingState.PrimaryRecord.MainShiftType = ProcessingState.SecondaryRecord.MainShiftType
            ProcessingState.PrimaryRecord.FinalShiftType = ProcessingState.SecondaryRecord.FinalShiftType
            ProcessingState.PrimaryRecord.Option6 = ProcessingState.SecondaryRecord.Option6
            ProcessingState.PrimaryRecord.Option7 = ProcessingState.SecondaryRecord.Option7
            ProcessingState.PrimaryRecord.CashInType = ProcessingState.SecondaryRecord.CashInType
            ProcessingState.PrimaryRecord.CashOutType = ProcessingState.SecondaryRecord.CashOutType
            ProcessingState.PrimaryRecord.Option8 = ProcessingState.SecondaryRecord.Option8
            ProcessingState.PrimaryRecord.Option9 = ProcessingState.SecondaryRecord.Option9
            ProcessingState.PrimaryRecord.Option10 = ProcessingState.SecondaryRecord.Option10
            ProcessingState.PrimaryRecord.Option11 = ProcessingState.SecondaryRecord.Option11
            ' The note, the change flag, the divisor and the four amounts are always reset to
            ' empty or zero and are never copied from SecondaryRecord.
            ProcessingState.PrimaryRecord.Note = String.Empty
            ProcessingState.PrimaryRecord.IsChanged = False
            ProcessingState.PrimaryRecord.Divisor = 0
            ProcessingState.PrimaryRecord.Amount = 0
            ProcessingState.PrimaryRecord.Amount2 = 0
            ProcessingState.PrimaryRecord.Amount3 = 0
            ProcessingState.PrimaryRecord.Amount4 = 0
            ' CountEdit is reset directly on the control, apart from the record fields.
            CountEdit.EditValue = 0
            ProcessingState.PrimaryRecord.IsClosed = False
            ' The grid's DataSource is detached before DetailTable is cleared, so the grid is not
            ' bound to the rows while they are being removed.
            ItemsGrid.DataSource = Nothing
            TableLoader.DetailTable.Rows.Clear()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061054) + ex.Message.ToString, 10000)
        End Try
    End Sub
End Class
