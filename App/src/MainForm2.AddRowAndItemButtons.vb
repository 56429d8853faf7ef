' Fills a button panel from database rows and turns button clicks into grid edits. LoadButtons
' builds value buttons whose click writes the button's Tag into the focused row's tag1 cell, and
' OpenItems builds item buttons whose click adds a new grid row for the item code in the Tag. Each
' loader puts its query text into the shared DataAccess.ControlTypeName and reads it through
' SqlClient when DataAccess.IsDirty is set, or through OleDb via DataAccess2 otherwise. AddRow
' appends a row to ItemsGridView, and BuildItemText appends a looked-up label and adds a looked-up
' amount to the focused row. In _viewMode 7 the results page is hidden while buttons are shown and
' shown again after a click, and both button click handlers return focus to SearchEdit.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraSplashScreen
Imports System.Drawing.Printing

Partial Public NotInheritable Class MainForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Both AddRow overloads set this to False immediately before writing the Cant cell, so the
    ''' flag is False at the moment that cell changes.
    ''' </summary>
    Dim _duplicateChanged As Boolean
    ''' <summary>
    ''' Start of the timed span; the first AddRow overload shows the seconds elapsed since this
    ''' moment in the main form's timer bar item.
    ''' </summary>
    Dim _startTime As DateTime

    ''' <summary>
    ''' Font size handed to ProcessingState.AddButton for every button that LoadButtons and
    ''' OpenItems create.
    ''' </summary>
    Public ButtonFontSize As Integer
    ''' <summary>
    ''' Mode argument for the item buttons built by OpenItems; LoadButtons always passes 7 instead.
    ''' </summary>
    Public ItemButtonMode As Integer
    ''' <summary>
    ''' When True, the first AddRow overload calls ShowRowSummary for the focused row in its Finally
    ''' block, so it also runs after an early return or a caught error.
    ''' </summary>
    Public ShowRowSummaryOnAdd As Boolean

    ''' <summary>
    ''' Rebuilds the panel of value buttons for the current view mode, one button per row read,
    ''' wired to ApplyButtonValue. Column 1 and the ValStr column are passed to AddButton. Errors
    ''' are shown in a message box, and the panel keeps whatever buttons were added before the
    ''' failure.
    ''' </summary>
    Private Sub LoadButtons(sender As Object, e As EventArgs)
        Try
            _buttonPanel = Me.GetPanelByMode(CByte(_viewMode))
            ' In _viewMode 7 the panel is prepared by RebuildButtons2. In every other mode its
            ' controls are simply cleared, with layout suspended so no layout pass runs during the
            ' clear.
            If _viewMode = 7 Then
                RebuildButtons2()
            Else
                Me._buttonPanel.SuspendLayout()
                Me._buttonPanel.Controls.Clear()
                Me._buttonPanel.ResumeLayout()
            End If

            ' The query text is stored in the shared DataAccess.ControlTypeName and then passed as
            ' the command of the reader call. The other methods here overwrite the same field with
            ' their own queries.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143020217)
            ' IsDirty picks the provider: SqlClient through DataAccess when set, OleDb through
            ' DataAccess2 otherwise. Both branches build identical buttons.
            If DataAccess.IsDirty Then
                Dim drMultiF As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                If drMultiF.HasRows Then
                    ' Layout is suspended once for the whole loop, so adding many buttons triggers
                    ' a single layout pass at ResumeLayout.
                    _buttonPanel.SuspendLayout()
                    While drMultiF.Read
                        ProcessingState.AddButton(_buttonPanel, CStr(drMultiF(1)), CStr(drMultiF.Item("ValStr")), ButtonHeight, ButtonWidth, ButtonFontSize, New EventHandler(AddressOf ApplyButtonValue), _showIcons, ButtonImageKey, ButtonTooltip, ButtonGroupName, String.Empty, 7, Nothing)
                    End While
                    Me._buttonPanel.ResumeLayout()
                End If
                drMultiF.Close()
                drMultiF = Nothing
            Else
                Dim drMultiF As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                If drMultiF.HasRows Then
                    Me._buttonPanel.SuspendLayout()
                    While drMultiF.Read
                        ProcessingState.AddButton(_buttonPanel, CStr(drMultiF(1)), CStr(drMultiF.Item("ValStr")), ButtonHeight, ButtonWidth, ButtonFontSize, New EventHandler(AddressOf ApplyButtonValue), _showIcons, ButtonImageKey, ButtonTooltip, ButtonGroupName, String.Empty, 7, Nothing)
                    End While
                    Me._buttonPanel.ResumeLayout()
                End If
                drMultiF.Close()
                drMultiF = Nothing
            End If


        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Eroare in Efectuare filtru Gestiune pe butoane` " & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' In _viewMode 7 the results page is hidden so the new buttons are visible, even when
            ' loading failed; a click on one of the buttons shows it again.
            If _viewMode = 7 Then SetResultsPageVisible(False)
        End Try
    End Sub

    ''' <summary>
    ''' Click handler of the value buttons: writes the clicked button's Tag into the tag1 cell of
    ''' the focused ItemsGridView row. Any failure, such as a sender that is not a SimpleButton, is
    ''' swallowed, and the Finally still restores the results page and search focus.
    ''' </summary>
    Private Sub ApplyButtonValue(sender As Object, e As EventArgs)
        Try
            Dim btn As DevExpress.XtraEditors.SimpleButton = DirectCast(sender, DevExpress.XtraEditors.SimpleButton)
            ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns("tag1"), btn.Tag)
        Catch ex As Exception
        Finally
            If _viewMode = 7 Then SetResultsPageVisible(True)
            Me.SearchEdit.Select()
        End Try
    End Sub

    ''' <summary>
    ''' Has two uses depending on IsVoided. When True, it opens or brings forward a SettingsGridForm
    ''' tied to the clicked button. Otherwise it fills the panel with item buttons wired to
    ''' SelectButtonItem, passing a third column as an extra AddButton argument and ItemButtonMode
    ''' as the mode.
    ''' </summary>
    Private Sub OpenItems(sender As Object, e As EventArgs)
        Try
            Dim drS As SqlClient.SqlDataReader
            Dim drO As OleDb.OleDbDataReader

            If IsVoided = True Then
                ' A new SettingsGridForm is built only when ActivateOwnedForm returns False. It is
                ' added as an owned form of Me and shown modeless.
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144261496)) Then
                    Dim sender1 As DevExpress.XtraEditors.SimpleButton = DirectCast(sender, DevExpress.XtraEditors.SimpleButton)

                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143019812)
                    Dim settingsForm As New SettingsGridForm(DataAccess.ControlTypeName, TranslationModule.Translate(CallerVerifier.GetString2(-1143074846)), 500, 400, CallerVerifier.GetString2(-1143020495), String.Empty, True, True, True, sender1, "ValStr", 4)
                    Me.AddOwnedForm(settingsForm)
                    settingsForm.Show()
                End If
            Else
                Me._buttonPanel = Me.GetPanelByMode(CByte(_viewMode))
                If _viewMode = 7 Then
                    RebuildButtons2()
                Else
                    Me._buttonPanel.SuspendLayout()
                    Me._buttonPanel.Controls.Clear()
                    Me._buttonPanel.ResumeLayout()
                End If

                ' A wait form is shown during the load. The inner Finally closes it whatever
                ' happens, before the outer Catch can show an error box.
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                Try

                    Dim NumarInrgFaraFiltraGestiuni As Integer = 0
                    ' The count is queried only when PaddingValue is positive. Otherwise
                    ' NumarInrgFaraFiltraGestiuni stays 0 and the alert below cannot fire.
                    If PaddingValue > 0 Then
                        NumarInrgFaraFiltraGestiuni = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143019962))
                    End If

                    ' When PaddingValue is nonzero, a fragment followed by its value is inserted
                    ' into the query text; with 0 nothing is inserted.
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144044582) & If(PaddingValue = 0, String.Empty, CallerVerifier.GetString2(-1144519665) & CStr(PaddingValue)) & CallerVerifier.GetString2(-1143020014) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143060706), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143019574)
                    If DataAccess.IsDirty Then
                        drS = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                        If drS.HasRows Then
                            Me._buttonPanel.SuspendLayout()
                            While drS.Read
                                ProcessingState.AddButton(_buttonPanel, CStr(drS(1)), CStr(drS("ValStr")), ButtonHeight, ButtonWidth, ButtonFontSize, New EventHandler(AddressOf SelectButtonItem), _showIcons, ButtonImageKey, ButtonTooltip, ButtonGroupName, CStr(drS(CallerVerifier.GetString2(-1144010703))), ItemButtonMode, Nothing)
                            End While
                            Me._buttonPanel.ResumeLayout()
                        End If
                        drS.Close()
                        drS = Nothing
                    Else
                        drO = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                        If drO.HasRows Then
                            Me._buttonPanel.SuspendLayout()
                            While drO.Read
                                ProcessingState.AddButton(_buttonPanel, CStr(drO(1)), CStr(drO("ValStr")), ButtonHeight, ButtonWidth, ButtonFontSize, New EventHandler(AddressOf SelectButtonItem), _showIcons, ButtonImageKey, ButtonTooltip, ButtonGroupName, CStr(drO(CallerVerifier.GetString2(-1144010703))), ItemButtonMode, Nothing)
                            End While
                            Me._buttonPanel.ResumeLayout()
                        End If
                        drO.Close()
                        drO = Nothing
                    End If
                    ' Example: PaddingValue 50 and a count of 120 show a 15-second alert quoting
                    ' both 50 and 120; with a count of 40 no alert appears.
                    If NumarInrgFaraFiltraGestiuni > PaddingValue And PaddingValue > 0 Then
                        GridHelper.ShowAlertIfOptionEnabled(CallerVerifier.GetString2(-1143019627) & CStr(PaddingValue) & CallerVerifier.GetString2(-1143019708) & CStr(NumarInrgFaraFiltraGestiuni) & CallerVerifier.GetString2(-1143019761), 15000)
                    End If
                Finally
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                End Try
            End If

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143019448) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The results page is hidden only on the button-loading path, since the IsVoided path
            ' never touched the panel.
            If _viewMode = 7 And IsVoided = False Then SetResultsPageVisible(False)
        End Try
    End Sub

    ''' <summary>
    ''' Click handler of the item buttons: converts the button's Tag to an Integer item code and
    ''' calls AddRow with -1D for quantity and price. Errors, including a Tag that is not numeric,
    ''' are swallowed. The Finally restores the results page in _viewMode 7 and returns focus to
    ''' SearchEdit.
    ''' </summary>
    Private Sub SelectButtonItem(sender As Object, e As EventArgs)
        Try
            Dim btn As DevExpress.XtraEditors.SimpleButton = DirectCast(sender, DevExpress.XtraEditors.SimpleButton)
            AddRow(CInt(btn.Tag), -1D, -1D)
        Catch ex As Exception
        Finally
            If _viewMode = 7 Then SetResultsPageVisible(True)
            Me.SearchEdit.Select()
        End Try
    End Sub


    ''' <summary>
    ''' Appends a grid row for CodArticol and fills quantity and price unless they are -1D. It then
    ''' reads three per-product flags and opens at most one follow-up form from them, plus
    ''' ShowOrUpdateRecord when the third flag is set. Product data comes from
    ''' TableLoader.ProductTable when MainMenuHelper.IsLoggedIn is True, otherwise from a database
    ''' query.
    ''' </summary>
    Public Sub AddRow(ByVal CodArticol As Integer,
                      Optional ByVal vCant As Decimal = -1D,
                      Optional ByVal vPret As Decimal = -1D)
        Try
            Dim dr As SqlClient.SqlDataReader
            Dim drO As OleDb.OleDbDataReader
            Dim askAmount, askRemove, showRecord As Boolean
            Dim productRow As DataRow

            ' When the first code character matches, the item is checked for a busy flag before
            ' any row is added. A busy item gets an error box and the method returns. The Finally
            ' below still runs, so focus, the row summary and the timer caption are updated
            ' anyway.
            If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144101506) Then
                IsBusy = False
                If MainMenuHelper.IsLoggedIn Then
                    ' Rows.Find looks up by the table's primary key; an item missing from
                    ' ProductTable leaves IsBusy False.
                    Dim foundRow As DataRow = TableLoader.ProductTable.Rows.Find(CodArticol)
                    If foundRow IsNot Nothing Then IsBusy = CBool(foundRow(CallerVerifier.GetString2(-1144227144)))
                Else
                    IsBusy = DataAccess2.ExecuteScalarBool(CallerVerifier.GetString2(-1143019452) & CStr(CodArticol) & CallerVerifier.GetString2(-1144100262))
                End If
                If IsBusy Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143019506)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If
            End If

            ' The pending edit is committed before AddNewRow so its value is not lost when focus
            ' moves to the new row.
            ItemsGridView.CloseEditor()
            ItemsGridView.UpdateCurrentRow()
            ItemsGridView.AddNewRow()
            ItemsGridView.FocusedColumn = ItemsGridView.Columns("CodArt")
            ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns("CodArt"), CodArticol)

            ' Defaults used when the product is not found or the lookup fails: ask for the amount,
            ' ask for removal, do not show the record.
            askAmount = True
            askRemove = True
            showRecord = False
            ' The lookup has its own Try, so a failure shows a 10-second alert and continues with
            ' the defaults rather than abandoning the new row.
            Try
                If MainMenuHelper.IsLoggedIn Then
                    productRow = TableLoader.ProductTable.Rows.Find(CodArticol)
                    If productRow IsNot Nothing Then
                        askAmount = CBool(productRow(CallerVerifier.GetString2(-1143018809)))
                        askRemove = CBool(productRow(CallerVerifier.GetString2(-1143018837)))
                        showRecord = CBool(productRow(CallerVerifier.GetString2(-1143018829)))
                    End If
                Else
                    ' The query text is built from three qualified paths under
                    ' DataAccess.ConfigFileName and the item code. Only the first row read is
                    ' used.
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144515327) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143018854), DataAccess.ConfigFileName) & CallerVerifier.GetString2(-1143018912) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143018942), DataAccess.ConfigFileName) & CallerVerifier.GetString2(-1143018923) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143018957), DataAccess.ConfigFileName) & CallerVerifier.GetString2(-1143018982) & CStr(CodArticol) & CallerVerifier.GetString2(-1144100262)
                    If DataAccess.IsDirty Then
                        dr = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                        If dr.HasRows Then
                            dr.Read()
                            showRecord = CBool(dr(CallerVerifier.GetString2(-1143018829)))
                            askRemove = CBool(dr(CallerVerifier.GetString2(-1143018837)))
                            askAmount = CBool(dr(CallerVerifier.GetString2(-1143018809)))
                        End If
                        dr.Close()
                        dr = Nothing
                    Else
                        drO = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                        If drO.HasRows Then
                            drO.Read()
                            showRecord = CBool(drO(CallerVerifier.GetString2(-1143018829)))
                            askRemove = CBool(drO(CallerVerifier.GetString2(-1143018837)))
                            askAmount = CBool(drO(CallerVerifier.GetString2(-1143018809)))
                        End If
                        drO.Close()
                        drO = Nothing
                    End If
                End If
            Catch ex As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144185061) & ex.Message.ToString, 10000)
            End Try

            ' -1D is the marker for no value: the quantity and price cells are written only when
            ' the caller passed something else, and are otherwise left as they are after the code
            ' was set.
            If vCant <> -1D Then
                ItemsGridView.FocusedColumn = ItemsGridView.Columns("Cant")
                _duplicateChanged = False
                ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns("Cant"), vCant)
            End If

            If vPret <> -1D Then
                ItemsGridView.FocusedColumn = ItemsGridView.Columns("Pret")
                ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns("Pret"), vPret)
            End If

            ' Committing here means the price read below includes a vPret written above.
            ItemsGridView.CloseEditor()
            ItemsGridView.UpdateCurrentRow()
            ItemsGridView.ClearSelection()
            ItemsGridView.SelectRow(ItemsGridView.FocusedRowHandle)
            Me.ItemsGrid.Select()

            ' Which form opens: with both flags, price 0 opens OpenAmountEditForm and price 12
            ' opens OpenItemRemoveForm. With askAmount alone, OpenTaxForm opens only at price 0.
            ' With askRemove alone, OpenItemRemoveForm always opens. With neither flag, nothing
            ' opens.
            If askAmount And askRemove Then
                Dim currentPrice As Decimal = CDec(ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns("Pret")))
                If currentPrice = 0D Then OpenAmountEditForm() Else OpenItemRemoveForm()
            ElseIf askAmount Then
                Dim rowPrice As Decimal = CDec(ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns("Pret")))
                If rowPrice = 0D Then OpenTaxForm()
            ElseIf askRemove Then
                OpenItemRemoveForm()
            End If
            If showRecord Then ShowOrUpdateRecord()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144507498) & ex.Message.ToString, 10000)
        Finally
            If ShowRowSummaryOnAdd Then ShowRowSummary(ItemsGridView.FocusedRowHandle)
            IsEnabledJ = False
            Me.SearchEdit.Select()


            ' Example: 1.23456 seconds since _startTime appears as 1.235 in the timer bar caption
            ' of the main form returned by AppHost.
            _elapsed = Now.Subtract(_startTime)
            AppHost.AppHost.GetMainForm().TimerBarItem.Caption = Math.Round(_elapsed.TotalSeconds, 3).ToString
        End Try
    End Sub

    ''' <summary>
    ''' Variant for callers that supply every value. It writes quantity, price and a third decimal
    ''' column unconditionally, so -1D here is stored as is, and it writes serie only when that is
    ''' not empty. No product flags are read and no follow-up forms open.
    ''' </summary>
    Public Sub AddRow(ByVal CodArticol As Integer,
                      Optional ByVal vCant As Decimal = -1D,
                      Optional ByVal vPret As Decimal = -1D,
                      Optional ByVal vExtra As Decimal = 0D,
                      Optional ByVal serie As String = "")
        Try
            ' When the second code character matches, a translated 10-second alert is shown and no
            ' row is added. The Finally still resets IsEnabledJ and focuses SearchEdit.
            If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144099316) Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143018559)), 10000)
                Return
            End If

            ItemsGridView.CloseEditor()
            ItemsGridView.UpdateCurrentRow()
            ItemsGridView.AddNewRow()
            ItemsGridView.FocusedColumn = ItemsGridView.Columns("CodArt")
            ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns("CodArt"), CodArticol)

            ItemsGridView.FocusedColumn = ItemsGridView.Columns("Cant")
            _duplicateChanged = False
            ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns("Cant"), vCant)

            ItemsGridView.FocusedColumn = ItemsGridView.Columns("Pret")
            ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns("Pret"), vPret)

            ItemsGridView.FocusedColumn = ItemsGridView.Columns(CallerVerifier.GetString2(-1143018658))
            ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1143018658)), vExtra)

            If serie <> String.Empty Then
                ItemsGridView.FocusedColumn = ItemsGridView.Columns(CallerVerifier.GetString2(-1144123118))
                ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144123118)), serie)
            End If

            ItemsGridView.CloseEditor()
            ItemsGridView.UpdateCurrentRow()
            ItemsGridView.ClearSelection()
            ItemsGridView.SelectRow(ItemsGridView.FocusedRowHandle)
            Me.ItemsGrid.Select()

        Catch ex As Exception
            ' If the failure left the focused row as the uncommitted new-item row, that row is
            ' cancelled so no half-filled row remains in the grid.
            If ItemsGridView.IsNewItemRow(ItemsGridView.FocusedRowHandle) Then ItemsGridView.CancelUpdateCurrentRow()
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144507498) & ex.Message.ToString, 10000)
        Finally
            IsEnabledJ = False
            Me.SearchEdit.Select()
        End Try
    End Sub

    ''' <summary>
    ''' Looks up a label and an amount for CodArticol, appends the label (preceded by extraText when
    ''' given) to a text cell of the focused row, and adds the amount to its Pret. Returns the new
    ''' cell text, or an empty string when the grid is empty, the lookup finds no row, or anything
    ''' fails.
    ''' </summary>
    Public Function BuildItemText(ByVal CodArticol As Integer,
                                  ByVal useAlternate As Boolean,
                                  ByVal extraText As String) As String
        Dim itemText As String
        Dim dr As SqlClient.SqlDataReader
        Dim drO As OleDb.OleDbDataReader
        Try
            ' With no rows there is no focused row to change, so nothing is queried.
            If ItemsGridView.RowCount = 0 Then
                Return String.Empty
            End If

            ItemsGridView.CloseEditor()
            ItemsGridView.UpdateCurrentRow()
            Dim label As String = String.Empty
            Dim amount As Decimal
            amount = 0D

            ' useAlternate picks one of two fragments of the query, and the item code follows.
            DataAccess.ControlTypeName = CStr(CallerVerifier.GetString2(-1143018707) & IIf(useAlternate, CallerVerifier.GetString2(-1143018749), CallerVerifier.GetString2(-1143018735)) & CallerVerifier.GetString2(-1143018245) & CodArticol.ToString & CallerVerifier.GetString2(-1144253922))
            If DataAccess.IsDirty Then
                dr = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                If dr.HasRows Then
                    dr.Read()
                    label = CStr(dr(CallerVerifier.GetString2(-1144123753)))
                    amount = CDec(dr(CallerVerifier.GetString2(-1144295311)))
                Else
                    ' No matching row: a translated warning is shown and the reader is closed
                    ' before returning empty. The grid is left unchanged apart from the committed
                    ' edit.
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143018289)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    dr.Close()
                    Return String.Empty
                End If
                dr.Close()
                dr = Nothing
            Else
                drO = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                If drO.HasRows Then
                    drO.Read()
                    label = CStr(drO(CallerVerifier.GetString2(-1144123753)))
                    amount = CDec(drO(CallerVerifier.GetString2(-1144295311)))
                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143018289)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    drO.Close()
                    Return String.Empty
                End If
                drO.Close()
                drO = Nothing
            End If

            Dim columnName As String = CallerVerifier.GetString2(-1144123753)
            ' The text column is the one whose name also keys label in the reader. When OptionC is
            ' set, it is instead the column that the second AddRow overload fills from serie.
            If OptionC Then columnName = CallerVerifier.GetString2(-1144123118)
            itemText = AppHelper.ToStringOrEmpty(ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(columnName)))
            ' Example: cell text A, extraText x and label L give A, separator, x, separator, L;
            ' with an empty extraText the result is A, separator, L.
            If extraText.Length > 0 Then
                itemText = itemText & CallerVerifier.GetString2(-1144118488) & extraText & CallerVerifier.GetString2(-1144118488) & label
            Else
                itemText = itemText & CallerVerifier.GetString2(-1144118488) & label
            End If
            ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(columnName), itemText)

            ' A zero amount leaves the price alone; otherwise it is added, so Pret 10 with amount
            ' 2.5 becomes 12.5.
            If amount <> 0D Then
                Dim newPrice As Decimal = CDec(ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns("Pret")))
                newPrice = newPrice + amount
                ItemsGridView.FocusedColumn = ItemsGridView.Columns("Pret")
                ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns("Pret"), newPrice)
            End If

            ItemsGridView.CloseEditor()
            ItemsGridView.UpdateCurrentRow()
            ItemsGridView.ClearSelection()
            ItemsGridView.SelectRow(ItemsGridView.FocusedRowHandle)
            Me.ItemsGrid.Select()
            Return itemText
        Catch ex As Exception
            ' Any exception gives an empty result without a message, and writes made before the
            ' failure stay in the grid.
            Return String.Empty
        End Try
    End Function


End Class
