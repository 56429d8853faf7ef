' Handles the events of the form's second grid view. It fills new rows with defaults, checks rows
' before they are committed, sets up the lookup editor shown in a cell, and, when focus leaves a
' row, warns about quantities and passes the group selection to the pricing form. The stock check
' appears twice: OnValidateRow rejects the row when MaxLevel is 2, and OnFocusedRowChanged only
' shows a message when MaxLevel is 1. Both compute stock minus (quantity minus saved quantity)
' times Multiplier, and both use _savedQuantity as shared scratch state. Most handlers return
' early while IsLoading is True, and the pricing helpers stop when
' ServiceRegistry.GetPricingForm() returns Nothing.
Imports DevExpress.Utils
Imports DevExpress.Utils.Controls
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Reflection

Partial Public NotInheritable Class RecordEditForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Holds the quantity already stored for the row being checked. It is reset to 0 before each
    ''' check and is read from the database only when _isLocked is False and the row has an id, so a
    ''' new row is measured by its full quantity.
    ''' </summary>
    Dim _savedQuantity As Decimal

    ''' <summary>
    ''' Writes default values into the new row one cell at a time, and any exception is swallowed.
    ''' _flag11 is raised again before each write, not once for the whole batch.
    ''' </summary>
    Private Sub OnInitNewRow(sender As Object, e As InitNewRowEventArgs) Handles _gridView2.InitNewRow
        Try
            ' Only when _isLocked is True does the row get a value from GenerateUniqueId;
            ' otherwise that column keeps whatever the grid gave it.
            If _isLocked = True Then
                _flag11 = True
                _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144101327)), GenerateUniqueId())
            End If
            _flag11 = True
            _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144123361)), 0)
            _flag11 = True
            _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1143362181)), 0)
            _flag11 = True
            _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1143362161)), 0)
            _flag11 = True
            _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1143362093)), 0)
            _flag11 = True
            _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144746504)), Ekremes)
            _flag11 = True
            ' This is the same column RefreshGroupSelection reads as the group id, so with DBNull
            ' here the new row counts as having no group.
            _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144506837)), DBNull.Value)
            _flag11 = True
            ' This is the same string RefreshGroupSelection translates and shows when the group id
            ' is DBNull, so the new row's name matches that fallback.
            _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144745529)), CallerVerifier.GetString2(-1143014879))
            _flag11 = True
            ' 0R is a Double zero, unlike the Integer zeros written above.
            _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144229648)), 0R)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Runs the GridHelper field checks in a fixed order against the same event args. At MaxLevel 2
    ''' it then runs a stock check, which sets e.Valid directly and attaches or clears an error on
    ''' the quantity column.
    ''' </summary>
    Private Sub OnValidateRow(sender As Object, e As ValidateRowEventArgs) Handles _gridView2.ValidateRow
        Try
            Dim ctlView As GridView = sender
            GridHelper.ValidateNonZeroInteger(ctlView, CallerVerifier.GetString2(-1144315611), e)
            GridHelper.ValidateNonEmptyString(ctlView, CallerVerifier.GetString2(-1144123753), e)
            GridHelper.ValidateNonZeroInteger(ctlView, CallerVerifier.GetString2(-1144212466), e)
            GridHelper.ValidateColumnNotEmpty(ctlView, CallerVerifier.GetString2(-1144125052), e, False)
            GridHelper.ValidateColumnNotEmpty(ctlView, CallerVerifier.GetString2(-1144126548), e, True)
            GridHelper.ValidateColumnNotEmpty(ctlView, CallerVerifier.GetString2(-1144110079), e, True)
            GridHelper.ValidateColumnNotEmpty(ctlView, CallerVerifier.GetString2(-1144123361), e, True)
            GridHelper.ValidateColumnNotEmpty(ctlView, CallerVerifier.GetString2(-1144212035), e, True)
            GridHelper.ValidateColumnNotEmpty(ctlView, CallerVerifier.GetString2(-1144212110), e, True)
            GridHelper.ValidateColumnNotEmpty(ctlView, CallerVerifier.GetString2(-1144010416), e, True)
            GridHelper.ValidateColumnNotEmpty(ctlView, CallerVerifier.GetString2(-1144122903), e, True)
            ' At MinLevel 2 this column must hold a non-zero decimal; at any other level it only
            ' has to be non-empty.
            If MinLevel = 2 Then GridHelper.ValidateNonZeroDecimal(ctlView, CallerVerifier.GetString2(-1144113078), e) Else GridHelper.ValidateColumnNotEmpty(ctlView, CallerVerifier.GetString2(-1144113078), e, True)
            If MaxLevel = 2 Then
                Dim stockAmount As Decimal = 0D
                ' When primaryLookUp passes ValidateLookUpEdit, the stock query is built from both
                ' the row's item value and primaryLookUp.EditValue. Otherwise only the item value
                ' is used. Either way the values are joined into the query text.
                If GridHelper.ValidateLookUpEdit(primaryLookUp, String.Empty, False, False) Then
                    stockAmount = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1142773346) & _gridView2.GetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144315611))).ToString & CallerVerifier.GetString2(-1142773413) & primaryLookUp.EditValue & CallerVerifier.GetString2(-1144100262))
                Else
                    stockAmount = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144207669) & _gridView2.GetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144315611))).ToString & CallerVerifier.GetString2(-1144100262))
                End If
                ' The quantity is parsed and rounded with precision 8 for the arithmetic. The raw
                ' cell text is read separately on the next line so the message shows what the user
                ' typed.
                Dim quantity As Decimal = AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(e.RowHandle, _gridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144126548))), 8)
                Dim quantityText As String = _gridView2.GetRowCellValue(e.RowHandle, _gridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144126548)))
                _savedQuantity = 0D
                If _isLocked = False Then If _gridView2.GetRowCellValue(e.RowHandle, _gridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144101327))) IsNot DBNull.Value Then _savedQuantity = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1142716936) & _gridView2.GetRowCellValue(e.RowHandle, _gridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144101327))).ToString & CallerVerifier.GetString2(-1144100262))
                ' Only the change from the saved quantity is charged. With stock 10, saved 1,
                ' Multiplier 3 and quantity 4, the result is 10 - 9 = 1, so the row is valid. With
                ' quantity 5, the result is 10 - 12 = -2, so the row is rejected.
                If stockAmount - ((quantity - _savedQuantity) * Multiplier) < 0 Then
                    e.Valid = False
                    ' DataAccess.ControlTypeName is used as a shared slot for the lookup part of
                    ' the message. It becomes empty when there is no valid lookup, so {1} in the
                    ' format then adds nothing.
                    If GridHelper.ValidateLookUpEdit(primaryLookUp, String.Empty, False, False) Then DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144118488) & TranslationModule.Translate(CallerVerifier.GetString2(-1142782393)) & CallerVerifier.GetString2(-1144118488) & primaryLookUp.Text Else DataAccess.ControlTypeName = String.Empty
                    ' Format arguments in order: {0} the typed quantity text, {1} the lookup
                    ' label, {2} the stock, {3} the parsed quantity.
                    _gridView2.SetColumnError(_gridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144126548)), String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142717044)), quantityText, DataAccess.ControlTypeName, stockAmount, quantity))
                Else
                    e.Valid = True
                    _gridView2.SetColumnError(_gridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144126548)), "")
                End If
            End If
        Catch ex As Exception
            ' Any exception during the checks or queries rejects the row and shows the exception
            ' message as the row error.
            e.Valid = False
            e.ErrorText = ex.Message
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Has two separate Try blocks, so a failure while setting up the lookup popup does not skip
    ''' the MaxLength step that follows.
    ''' </summary>
    Private Sub OnActiveEditorShown(sender As Object, e As EventArgs) Handles _gridView2.ShownEditor
        Try
            Dim ctlView As GridView = sender
            If ctlView.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144315611) Then
                If TypeOf ctlView.ActiveEditor Is DevExpress.XtraEditors.SearchLookUpEdit Then
                    Dim searchEditor As DevExpress.XtraEditors.SearchLookUpEdit = ctlView.ActiveEditor
                    ' When _isLocked is True, the same filter text is applied both as the view's
                    ' active filter and as its find filter. When it is False, the active filter is
                    ' cleared and turned off.
                    If _isLocked = True Then
                        searchEditor.Properties.View.ActiveFilterString = CallerVerifier.GetString2(-1142716778)
                        searchEditor.Properties.View.ActiveFilterEnabled = True
                        searchEditor.Properties.View.ApplyFindFilter(CallerVerifier.GetString2(-1142716778))
                    Else
                        searchEditor.Properties.View.ActiveFilterString = ""
                        searchEditor.Properties.View.ActiveFilterEnabled = False
                    End If
                    Try
                        ' Columns must be populated before they can be indexed. Column 0 is then
                        ' hidden, and the named column is widened after the best fit.
                        searchEditor.Properties.PopulateViewColumns()
                        searchEditor.Properties.View.Columns(0).Visible = False
                        searchEditor.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
                        searchEditor.Properties.View.BestFitColumns()
                        searchEditor.Properties.View.Columns(CallerVerifier.GetString2(-1144246832)).Width = 200
                    Catch ex As Exception
                        ' A failure here shows an alert with the exception text and then calls
                        ' ExportHelper.ShowCapacityWarning.
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144850757) & ex.Message.ToString, 10000)
                        ExportHelper.ShowCapacityWarning()
                    End Try
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143873081) & ex.Message.ToString, 10000)
        End Try
        Try
            ' A column whose Tag is an Integer limits the length of its text editor. The limit
            ' comes from a static Math method, called by name through reflection with the Tag as
            ' its only argument, and the result is converted with CInt. Any failure ends in the
            ' alert below.
            If TypeOf _gridView2.FocusedColumn.Tag Is Integer Then
                If TypeOf _gridView2.ActiveEditor Is TextEdit Then
                    Dim textProperties As RepositoryItemTextEdit = CType(_gridView2.ActiveEditor, TextEdit).Properties
                    Dim focusedColumn As GridColumn = _gridView2.FocusedColumn
                    textProperties.MaxLength = CInt(GetType(Math).InvokeMember(CallerVerifier.GetString2(-1144208015), BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {focusedColumn.Tag}))
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Sets fixed column widths and a custom display format on the lookup popup. It indexes columns
    ''' 0 through 8, so it needs at least nine populated columns. A missing column throws, and the
    ''' empty Catch silently skips every setting after it. The format string ends with
    ''' FormLauncher.ColorSchemeIndex.
    ''' </summary>
    Private Sub ConfigureLookUpColumns(lookUpEdit As SearchLookUpEdit)
        Try
            lookUpEdit.Properties.View.OptionsView.ColumnAutoWidth = False
            lookUpEdit.Properties.PopulateViewColumns()
            lookUpEdit.Properties.View.Columns(0).Visible = False
            lookUpEdit.Properties.View.Columns(1).Width = 100
            lookUpEdit.Properties.View.Columns(2).Width = 250
            lookUpEdit.Properties.View.Columns(3).Width = 160
            lookUpEdit.Properties.View.Columns(4).Width = 50
            lookUpEdit.Properties.View.Columns(5).Width = 100
            lookUpEdit.Properties.View.Columns(6).Width = 70
            lookUpEdit.Properties.View.Columns(CallerVerifier.GetString2(-1142782518)).Width = 90
            lookUpEdit.Properties.View.Columns(8).Width = 90
            lookUpEdit.Properties.View.Columns(CallerVerifier.GetString2(-1142782518)).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
            lookUpEdit.Properties.View.Columns(CallerVerifier.GetString2(-1142782518)).DisplayFormat.FormatString = CallerVerifier.GetString2(-1144189172) & FormLauncher.ColorSchemeIndex.ToString
            lookUpEdit.Properties.View.Columns(CallerVerifier.GetString2(-1142782518)).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            lookUpEdit.Properties.PopupFormWidth = 850
            lookUpEdit.Properties.View.BestFitColumns()
            lookUpEdit.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Marks the form as edited before anything else, so a failed range query still counts as an
    ''' edit. Both range bounds are fetched from the database on every change, because `And`
    ''' evaluates both sides. An out-of-range date only triggers a warning box; the value is kept.
    ''' </summary>
    Private Sub ValidateDateRange(sender As Object, e As EventArgs) Handles DateEditor.EditValueChanged
        _isEdited = True
        Try
            ' `DateTime <> Nothing` compares against the default DateTime, so a cleared editor
            ' skips the range check.
            If DateEditor.DateTime <> Nothing AndAlso Not (DateEditor.DateTime >= DataAccess2.ExecuteScalarObject(CallerVerifier.GetString2(-1144153147)) And DateEditor.EditValue <= DataAccess2.ExecuteScalarObject(CallerVerifier.GetString2(-1144153203))) Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144848049)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Warning)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' This handler and the two after it only set _isEdited. The event each one is attached to
    ''' makes no difference to the result.
    ''' </summary>
    Private Sub MarkEditedOnChange(sender As Object, e As EventArgs)
        _isEdited = True
    End Sub

    Private Sub MarkEditedOnEnter(sender As Object, e As EventArgs)
        _isEdited = True
    End Sub

    Private Sub MarkEditedOnLeave(sender As Object, e As EventArgs)
        _isEdited = True
    End Sub

    ''' <summary>
    ''' Checks the row that is being left (PrevFocusedRowHandle), not the newly focused one, and the
    ''' results are only messages. An early Exit Sub still runs the Finally block, so the group
    ''' refresh and totals always follow.
    ''' </summary>
    Private Sub OnFocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles _gridView2.FocusedRowChanged
        Try
            If IsLoading = True Then Exit Sub
            ' At MinLevel 1 a zero value only brings up an error box. An empty value exits, which
            ' also skips the MaxLevel check below.
            If MinLevel = 1 Then
                If _gridView2.GetRowCellValue(e.PrevFocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144113078))) Is Nothing Then Exit Sub
                If _gridView2.GetRowCellValue(e.PrevFocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144113078))) Is DBNull.Value Then Exit Sub
                If AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(e.PrevFocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144113078))), 8) = 0 Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142782545)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            End If
            ' An informational version of the OnValidateRow stock check. For example, stock 2,
            ' saved 0, Multiplier 1 and quantity 5 show a shortfall of -3 as the fifth format
            ' argument; the row is not blocked.
            If MaxLevel = 1 Then
                If _gridView2.GetRowCellValue(e.PrevFocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144126548))) Is Nothing Then Exit Sub
                If _gridView2.GetRowCellValue(e.PrevFocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144126548))) Is DBNull.Value Then Exit Sub
                If _gridView2.GetRowCellValue(e.PrevFocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144315611))) Is DBNull.Value Then Exit Sub
                ' Looks up the item name for the message, using the same item value that drives
                ' the stock query.
                Dim itemName As String = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144225659) & _gridView2.GetRowCellValue(e.PrevFocusedRowHandle, _gridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144315611))).ToString & CallerVerifier.GetString2(-1144100262))
                _savedQuantity = 0D
                If _isLocked = False Then If _gridView2.GetRowCellValue(e.PrevFocusedRowHandle, _gridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144101327))) IsNot DBNull.Value Then _savedQuantity = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1142716936) & _gridView2.GetRowCellValue(e.PrevFocusedRowHandle, _gridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144101327))).ToString & CallerVerifier.GetString2(-1144100262))
                Dim stockAmount As Decimal = 0D
                If GridHelper.ValidateLookUpEdit(primaryLookUp, String.Empty, False, False) Then
                    stockAmount = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1142773346) & _gridView2.GetRowCellValue(e.PrevFocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144315611))).ToString & CallerVerifier.GetString2(-1142773413) & primaryLookUp.EditValue & CallerVerifier.GetString2(-1144100262))
                Else
                    stockAmount = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144207669) & _gridView2.GetRowCellValue(e.PrevFocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144315611))).ToString & CallerVerifier.GetString2(-1144100262))
                End If
                Dim quantity As Decimal = AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(e.PrevFocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144126548))), 8)
                If stockAmount - ((quantity - _savedQuantity) * Multiplier) < 0 Then
                    ' Unlike OnValidateRow, the label starts with the translated text and does not
                    ' have the leading separator string.
                    If GridHelper.ValidateLookUpEdit(primaryLookUp, String.Empty, False, False) Then DataAccess.ControlTypeName = TranslationModule.Translate(CallerVerifier.GetString2(-1142782393)) & CallerVerifier.GetString2(-1144118488) & primaryLookUp.Text Else DataAccess.ControlTypeName = String.Empty
                    DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142716813)), itemName, DataAccess.ControlTypeName, stockAmount, quantity, (stockAmount - ((quantity - _savedQuantity) * Multiplier)).ToString()), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                End If
            End If
        Catch
        Finally
            ' This runs in Finally on every path, including the IsLoading exit, but
            ' RefreshGroupSelection checks IsLoading again itself.
            RefreshGroupSelection(e.FocusedRowHandle)
            RecalculateTotals()
        End Try
    End Sub

    ''' <summary>
    ''' Sets the pricing form's total to its base price plus Multiplier times the row's quantity.
    ''' For example, base 100, Multiplier 2 and quantity 3 give 106. Group rows are skipped, and
    ''' errors are swallowed.
    ''' </summary>
    Private Sub UpdateRowAmount(rowHandle As Integer)
        Try
            If IsLoading = True Then Exit Sub
            If ServiceRegistry.GetPricingForm() Is Nothing Then Exit Sub
            If _gridView2.IsGroupRow(rowHandle) = False Then
                ServiceRegistry.GetPricingForm().TotalEdit.EditValue = ServiceRegistry.GetPricingForm().BasePriceEdit.EditValue + (Multiplier * _gridView2.GetRowCellValue(rowHandle, _gridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144126548))))
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' For a group row, reads the group id and name from a data row inside the group. With no id,
    ''' it shows the translated fallback name and stops before reloading prices. Otherwise it stores
    ''' the handle, id and name on the pricing form first, because the price list load and edit
    ''' refresh follow, and then switches to the pricing tab. Any other row clears the pricing
    ''' selection.
    ''' </summary>
    Private Sub RefreshGroupSelection(rowHandle As Integer)
        Try
            If IsLoading = True Then Exit Sub
            If ServiceRegistry.GetPricingForm() Is Nothing Then Exit Sub
            If _gridView2.IsGroupRow(rowHandle) = True Then
                Dim dataRowHandle As Integer = _gridView2.GetDataRowHandleByGroupRowHandle(rowHandle)
                Dim idColumn As DevExpress.XtraGrid.Columns.GridColumn = _gridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144506837))
                Dim nameColumn As DevExpress.XtraGrid.Columns.GridColumn = _gridView2.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144745529))
                If _gridView2.GetRowCellValue(dataRowHandle, idColumn) Is DBNull.Value Then
                    ServiceRegistry.GetPricingForm().PriceGroup.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143014879))
                    Exit Sub
                Else
                    ServiceRegistry.GetPricingForm().PendingCount = dataRowHandle
                    ServiceRegistry.GetPricingForm().GroupId = _gridView2.GetRowCellValue(dataRowHandle, idColumn)
                    ServiceRegistry.GetPricingForm().PriceGroup.Text = _gridView2.GetRowCellValue(dataRowHandle, nameColumn)
                End If
                ServiceRegistry.GetPricingForm().LoadPriceList()
                ServiceRegistry.GetPricingForm().RefreshPriceEdits()
                ServiceRegistry.GetPricingForm().MainTabControl.SelectedTabPage = ServiceRegistry.GetPricingForm().PricingTabPage
            Else
                ServiceRegistry.GetPricingForm().ClearSelection()
            End If
        Catch
        End Try
    End Sub
End Class
