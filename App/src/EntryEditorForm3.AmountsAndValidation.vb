' Handles amount entry, lookup setup, input checks, totals and header loading for an entry editor
' form. Each amount edit's change handler colours a zero value red and then calls
' RecalculateTotals. RecalculateTotals walks paired left and right control arrays, looks up each
' line's tax rate in _lineTable and fills three total edits in tax-inclusive or tax-exclusive
' form, depending on ActiveCheckEdit. LoadHeaderInfo reads a database row for the current
' ItemLookup value and sets Mode, _approvalLevel and _pendingCount before building the header.
' ValidateInput later uses _approvalLevel to decide whether a zero amount is refused outright or
' only needs the user's confirmation.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class EntryEditorForm3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' A new CodeGridForm is built only when FormLauncher.ActivateOwnedForm returns False for the
    ''' given key, so a click normally creates no second grid form.
    ''' </summary>
    Private Sub OpenDetailForm(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144891862)) Then

                Dim selectedValue As String

                ' A DBNull region means nothing is selected, and -1 is passed to the grid form in
                ' its place.
                If RegionLookUp.EditValue Is DBNull.Value Then
                    selectedValue = -1
                Else
                    selectedValue = RegionLookUp.EditValue
                End If

                Dim frmmtk = New CodeGridForm(CallerVerifier.GetString2(-1144124964), String.Empty, selectedValue, True, True, True, RegionLookUp, Nothing)
                ' Registering the new form as owned keeps it in front of this form and closes it
                ' when this form closes.
                AddOwnedForm(frmmtk)
                frmmtk.Show()
            End If
        Catch ex As Exception
            ' Any failure here is shown as an error message box and is not passed to the caller.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Hides the first grid column of the product popup and fits the other columns to their
    ''' content. The empty Catch swallows errors such as Columns(0) failing while the view has no
    ''' columns yet.
    ''' </summary>
    Private Sub ConfigureFirstLookup(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ProductSearch.Properties.View.Columns(0).Visible = False
            ProductSearch.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            ProductSearch.Properties.View.BestFitColumns()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Applies the same column hiding and best fit as ConfigureFirstLookup, here to SupplierSearch.
    ''' </summary>
    Private Sub ConfigureSecondLookup(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            SupplierSearch.Properties.View.Columns(0).Visible = False
            SupplierSearch.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            SupplierSearch.Properties.View.BestFitColumns()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same column hiding and best fit as ConfigureFirstLookup, here to
    ''' WarehouseSearch.
    ''' </summary>
    Private Sub ConfigureThirdLookup(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            WarehouseSearch.Properties.View.Columns(0).Visible = False
            WarehouseSearch.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            WarehouseSearch.Properties.View.BestFitColumns()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' A zero amount is drawn in red as a visible hint that ValidateInput may reject or question
    ''' it. Every change, zero or not, triggers a full recalculation of the totals.
    ''' </summary>
    Private Sub OnAmountChanged1(ByVal sender As Object, ByVal e As System.EventArgs) Handles AmountTextEdit.EditValueChanged
        If AmountTextEdit.EditValue = 0 Then
            AmountTextEdit.ForeColor = Color.Red
        Else
            AmountTextEdit.ForeColor = Color.Black
        End If
        RecalculateTotals()
    End Sub

    ''' <summary>
    ''' OnAmountChanged2 through OnAmountChanged10 repeat the same colour-then-recalculate pattern,
    ''' each for its own amount edit.
    ''' </summary>
    Private Sub OnAmountChanged2(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextEdit29.EditValueChanged
        If TextEdit29.EditValue = 0 Then
            TextEdit29.ForeColor = Color.Red
        Else
            TextEdit29.ForeColor = Color.Black
        End If
        RecalculateTotals()
    End Sub

    Private Sub OnAmountChanged3(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextEdit27.EditValueChanged
        If TextEdit27.EditValue = 0 Then
            TextEdit27.ForeColor = Color.Red
        Else
            TextEdit27.ForeColor = Color.Black
        End If
        RecalculateTotals()
    End Sub

    Private Sub OnAmountChanged4(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextEdit25.EditValueChanged
        If TextEdit25.EditValue = 0 Then
            TextEdit25.ForeColor = Color.Red
        Else
            TextEdit25.ForeColor = Color.Black
        End If
        RecalculateTotals()
    End Sub

    Private Sub OnAmountChanged5(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextEdit23.EditValueChanged
        If TextEdit23.EditValue = 0 Then
            TextEdit23.ForeColor = Color.Red
        Else
            TextEdit23.ForeColor = Color.Black
        End If
        RecalculateTotals()
    End Sub

    Private Sub OnAmountChanged6(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextEdit21.EditValueChanged
        If TextEdit21.EditValue = 0 Then
            TextEdit21.ForeColor = Color.Red
        Else
            TextEdit21.ForeColor = Color.Black
        End If
        RecalculateTotals()
    End Sub

    Private Sub OnAmountChanged7(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextEdit19.EditValueChanged
        If TextEdit19.EditValue = 0 Then
            TextEdit19.ForeColor = Color.Red
        Else
            TextEdit19.ForeColor = Color.Black
        End If
        RecalculateTotals()
    End Sub

    Private Sub OnAmountChanged8(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextEdit17.EditValueChanged
        If TextEdit17.EditValue = 0 Then
            TextEdit17.ForeColor = Color.Red
        Else
            TextEdit17.ForeColor = Color.Black
        End If
        RecalculateTotals()
    End Sub

    Private Sub OnAmountChanged9(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextEdit15.EditValueChanged
        If TextEdit15.EditValue = 0 Then
            TextEdit15.ForeColor = Color.Red
        Else
            TextEdit15.ForeColor = Color.Black
        End If
        RecalculateTotals()
    End Sub

    Private Sub OnAmountChanged10(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextEdit13.EditValueChanged
        If TextEdit13.EditValue = 0 Then
            TextEdit13.ForeColor = Color.Red
        Else
            TextEdit13.ForeColor = Color.Black
        End If
        RecalculateTotals()
    End Sub
    ''' <summary>
    ''' Opens the product dropdown without the user having to press its button.
    ''' </summary>
    Private Sub OpenLookupPopup1(ByVal sender As Object, ByVal e As System.EventArgs)
        ProductSearch.ShowPopup()
    End Sub
    Private Sub OpenLookupPopup2(ByVal sender As Object, ByVal e As System.EventArgs)
        SupplierSearch.ShowPopup()
    End Sub

    Private Sub OpenLookupPopup3(ByVal sender As Object, ByVal e As System.EventArgs)
        WarehouseSearch.ShowPopup()
    End Sub
    Private Sub HideLookupKeyColumn(ByVal sender As Object, ByVal e As System.EventArgs)
        ItemLookup.Properties.View.Columns(0).Visible = False
    End Sub
    ''' <summary>
    ''' While _isLoading is True the popup is not opened.
    ''' </summary>
    Private Sub OpenLookupPopupUnlessSuppressed(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not _isLoading Then ItemLookup.ShowPopup()
    End Sub

    ''' <summary>
    ''' The checks run in a fixed order. The first failure shows one message and returns False, so
    ''' the user sees a single problem at a time. An exception at any point is also shown and turned
    ''' into False. True is returned only after every check passes, or after the user confirms a
    ''' zero amount.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Try
            If Not GridHelper.ValidateSearchLookUpEdit(ItemLookup, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144281064)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            End If
            If Not GridHelper.ValidateLookUpEdit(StatusLookUp, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143375720)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            End If
            If Not GridHelper.ValidateLookUpEdit(CategoryLookUp, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143375813)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            End If
            If Not GridHelper.ValidateLookUpEdit(TypeLookUp, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143375420)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            End If
            If Not GridHelper.ValidateSearchLookUpEdit(ProductSearch, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143425257)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            End If
            If Not GridHelper.ValidateSearchLookUpEdit(SupplierSearch, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143424840)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            End If
            ' A _activeRowIndex of 0 is refused outright.
            If _activeRowIndex = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143375467)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            End If
            ' The archived check box makes LookUpEdit07 required. With plain And, both sides
            ' are always evaluated.
            If Not GridHelper.ValidateLookUpEdit(LookUpEdit07, String.Empty, False, False) And ArchivedCheckEdit.Checked Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143415061)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            End If
            ' When PaymentTypeEdit holds this particular value, WarehouseSearch becomes required.
            ' If EditValue is Nothing, ToString throws, and the Catch reports the error and
            ' returns False.
            If PaymentTypeEdit.EditValue.ToString = CallerVerifier.GetString2(-1144116718) Then
                If Not GridHelper.ValidateSearchLookUpEdit(WarehouseSearch, String.Empty, False, False) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143415242)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
                End If
            End If
            ' The account and remarks rule applies only when NoteTextEdit is above zero. Or does
            ' not short-circuit, so both EditValue.ToString calls always run.
            If NoteTextEdit.EditValue > 0 Then
                If AccountEdit.EditValue.ToString = CallerVerifier.GetString2(-1144116718) Or RemarksEdit.EditValue.ToString = CallerVerifier.GetString2(-1144116718) Then
                    If Not GridHelper.ValidateSearchLookUpEdit(WarehouseSearch, String.Empty, False, False) Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143427805)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
                    End If
                End If
            End If
            ' A matching value in either supplier field also makes WarehouseSearch required, each
            ' rule with its own message.
            If SupplierContactEdit.EditValue.ToString = CallerVerifier.GetString2(-1144116718) Or SupplierEdit.EditValue.ToString = CallerVerifier.GetString2(-1144116718) Then
                If Not GridHelper.ValidateSearchLookUpEdit(WarehouseSearch, String.Empty, False, False) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143422377)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
                End If
            End If
            ' All four conditions share one message: an empty description, a zero NoteTextBox, or
            ' an invalid unit or owner lookup.
            If DescriptionEdit.Text.Length = 0 Or NoteTextBox.EditValue = 0 Or
                Not GridHelper.ValidateLookUpEdit(UnitLookUp, String.Empty, False, False) Or Not GridHelper.ValidateLookUpEdit(OwnerLookUp, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143375194)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            End If
            ' _approvalLevel is loaded by LoadHeaderInfo. A value of 0 skips this rule. The rule
            ' also applies only while AmountTextEdit is visible and holds zero. Level 2 refuses
            ' the zero amount. Levels 1 and 3 ask Yes/No/Cancel, with No as the default. Any other
            ' level lets a zero amount through.
            If _approvalLevel <> 0 Then
                If AmountTextEdit.Visible Then
                    If AmountTextEdit.EditValue = 0 Then
                        If _approvalLevel = 2 Then
                            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143374897)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
                        ElseIf _approvalLevel = 1 Or _approvalLevel = 3 Then
                            ' The empty Then branch means that answering Yes simply carries on to
                            ' the remaining checks. No or Cancel stops validation.
                            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143375090) + TranslationModule.Translate(CallerVerifier.GetString2(-1143374763))), TranslationModule.Translate(CallerVerifier.GetString2(-1144199927)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                            Else
                                Return False
                            End If
                        End If
                    End If
                End If
            End If
            ' For product, supplier and warehouse in turn, a valid selection whose paired edit
            ' carries this Tag value blocks saving.
            If GridHelper.ValidateSearchLookUpEdit(ProductSearch, String.Empty, False, False) Then
                If QuantityTextBox.Tag = CallerVerifier.GetString2(-1144099316) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143374420), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
                End If
            End If
            If GridHelper.ValidateSearchLookUpEdit(SupplierSearch, String.Empty, False, False) Then
                If ContactEdit.Tag = CallerVerifier.GetString2(-1144099316) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143374471), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
                End If
            End If
            If GridHelper.ValidateSearchLookUpEdit(WarehouseSearch, String.Empty, False, False) Then
                If DiscountEdit.Tag = CallerVerifier.GetString2(-1144099316) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143374538), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
                End If
            End If
            Return True
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Nothing is computed while _allowEdit2 is False. The loop covers the first _retryCount pairs.
    ''' The right control holds the line amount, and the Tag of the left control is the key passed
    ''' to _lineTable.Rows.Find, which needs _lineTable to have a primary key. Only amounts above
    ''' zero count towards the totals.
    ''' </summary>
    Private Sub RecalculateTotals()
        Try
            If Not _allowEdit2 Then Exit Sub
            Dim index As Integer
            Dim grossTotal As Decimal = 0

            Dim lineRow As DataRow
            Dim taxRate As Decimal = 0
            Dim taxTotal As Decimal = 0
            For index = 0 To _retryCount - 1
                _targetEdit = _rightControls(index)
                If _targetEdit.EditValue > 0 Then
                    grossTotal = grossTotal + _targetEdit.EditValue
                    _currentEdit = _leftControls(index)
                    lineRow = _lineTable.Rows.Find(_currentEdit.Tag)
                    ' A line with no matching row shows a message naming the left control's text.
                    ' The loop then continues with a 0% rate, so the totals are still filled in.
                    If lineRow Is Nothing Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143430646)), _currentEdit.Text), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        taxRate = 0
                    ElseIf _flagOne = 0 Then
                        taxRate = lineRow(MainMenuHelper.EditionName)
                    Else
                        taxRate = lineRow(_alternateKeyColumn)
                    End If

                    ' In the checked (tax-inclusive) branch the accumulator collects each line's
                    ' pre-tax amount, not its tax. Each line is rounded to 2 decimals, midpoint
                    ' away from zero, before it is summed. For example, 118 at 18% gives 118 /
                    ' 1.18 = 100.00, and 10 at 18% gives 8.4745… → 8.47.
                    If ActiveCheckEdit.Checked Then
                        taxTotal = taxTotal + Math.Round(_targetEdit.EditValue / (1 + (taxRate / 100)), 2, MidpointRounding.AwayFromZero)
                    Else
                        ' In the exclusive branch each line adds its own rounded tax. For example,
                        ' 100 at 18% adds 18.00.
                        taxTotal = taxTotal + Math.Round((_targetEdit.EditValue * taxRate) / 100, 2, MidpointRounding.AwayFromZero)
                    End If

                End If
            Next

            ' Both branches leave the edits with the same meaning: BranchEdit holds the pre-tax
            ' sum, NetAmountEdit the tax and AreaEdit the tax-inclusive total. Inclusive: 118 at
            ' 18% gives AreaEdit 118, BranchEdit 100 and NetAmountEdit 118 − 100 = 18. Exclusive:
            ' 100 at 18% gives BranchEdit 100, NetAmountEdit 18 and AreaEdit 118.
            If ActiveCheckEdit.Checked Then
                AreaEdit.EditValue = grossTotal
                BranchEdit.EditValue = taxTotal
                NetAmountEdit.EditValue = AreaEdit.EditValue - BranchEdit.EditValue
            Else
                BranchEdit.EditValue = grossTotal
                NetAmountEdit.EditValue = taxTotal
                AreaEdit.EditValue = BranchEdit.EditValue + NetAmountEdit.EditValue
            End If

        Catch ex As Exception
            ' Failures go to GridHelper.ShowTimedAlert, with the exception text appended to a
            ' fixed prefix, and are not rethrown.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143430239) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the edit's text, followed by a fixed separator, to the ByRef result. Disabled or empty
    ''' edits add nothing. Any error is swallowed and leaves result as it was.
    ''' </summary>
    Private Sub AppendEnabledText(ByVal edit As DevExpress.XtraEditors.TextEdit, ByRef result As String)
        Try
            If edit.Enabled And edit.Text.Length > 0 Then
                result += edit.Text + CallerVerifier.GetString2(-1144108132)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' A reload simply re-reads the header for the current ItemLookup value.
    ''' </summary>
    Private Sub OnReloadClick(ByVal sender As Object, ByVal e As System.EventArgs)
        LoadHeaderInfo()
    End Sub

    ''' <summary>
    ''' Exit Sub inside the Try still runs the Finally block, so SyncLineEdits is called on every
    ''' path, including the _isDeleted and no-row exits.
    ''' </summary>
    Private Sub LoadHeaderInfo()
        Dim reader As SqlClient.SqlDataReader = Nothing
        Try
            If _isDeleted Then Exit Sub
            ' The text, _approvalLevel and _pendingCount are reset before the ItemLookup check. An
            ' invalid selection therefore leaves them at their defaults, with no values left over
            ' from a previous item.
            InputTextBox02.Text = ""
            _approvalLevel = 0
            _pendingCount = 0
            If Not GridHelper.ValidateSearchLookUpEdit(ItemLookup, String.Empty, False, False) Then Exit Sub
            ' The statement is put together from fixed fragments and names built by
            ' DataAccess.BuildQualifiedPath. Single quotes in the ItemLookup value are doubled, so
            ' that value can sit inside a quoted SQL literal.
            Query = CallerVerifier.GetString2(-1144295917) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295491), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144295550) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295574), CallerVerifier.GetString2(-1144099316)) & _
                CallerVerifier.GetString2(-1143430209) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143015514), CallerVerifier.GetString2(-1144099316)) & _
                CallerVerifier.GetString2(-1143430336) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295667), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144293607) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295174), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144293151) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295255), CallerVerifier.GetString2(-1144100244)) & _
                CallerVerifier.GetString2(-1144832919) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144832906), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143430374) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144832846), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143374129) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143015881), CallerVerifier.GetString2(-1144099316)) & _
                CallerVerifier.GetString2(-1143015929) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143015446), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143374127) & ItemLookup.EditValue.ToString.Replace("'", "''") & CallerVerifier.GetString2(-1144100262)
            reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, Query, True)
            ' Only the first returned row is read. Any further rows are ignored.
            If reader.HasRows Then
                reader.Read()
                Mode = reader(CallerVerifier.GetString2(-1144295311))
                _approvalLevel = reader(CallerVerifier.GetString2(-1143374229))
                ' InputTextBox02 shows a formatted value and two further columns, joined by the
                ' same separator.
                InputTextBox02.Text = Format(reader(CallerVerifier.GetString2(-1143429975)), CallerVerifier.GetString2(-1144105114)) + CallerVerifier.GetString2(-1144118488) + reader(CallerVerifier.GetString2(-1144833012)) _
                + CallerVerifier.GetString2(-1144118488) + reader(CallerVerifier.GetString2(-1144374720))
                ' When the first column reads 0, the count is forced to 0. Otherwise the count is
                ' taken from a second column.
                If reader(CallerVerifier.GetString2(-1143014935)) = 0 Then
                    _pendingCount = 0
                Else
                    _pendingCount = reader(CallerVerifier.GetString2(-1143014928))
                End If
            Else
                ' When no row is found, a warning is shown and BuildHeader is skipped. The reader
                ' is still closed in Finally.
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144295343)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' The reader is closed before BuildHeader runs. Setting it to Nothing keeps the
            ' Finally block from closing it a second time.
            reader.Close()
            reader = Nothing
            BuildHeader()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            If reader IsNot Nothing Then reader.Close()
            ' SyncLineEdits runs after success, after an early exit and after an exception alike.
            SyncLineEdits()
        End Try
    End Sub

End Class
