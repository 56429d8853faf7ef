' Fills the form's detail fields for whichever of three lookups the group selector points at, and
' keeps related labels and lookup grids in step. Each of the three lookup handlers queries one
' record by that lookup's EditValue, writes five text fields, and stores a batch value in one
' field's Tag. Its Finally block then reruns LoadSelectedRecord and the four LoadXItem methods.
' LoadSelectedRecord reads that Tag back for the active group (1, 2 or 3), queries a second
' record, and sets _flagOne, DisplayMode, _detailText, BatchNumber and SetupEdit. The Tag must
' therefore be written before LoadSelectedRecord runs. The handlers guarantee this by calling it
' last in their Finally blocks.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base

Partial Public NotInheritable Class EntryEditorForm3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Works out the current key and batch from the group selector. It then reads one record to set
    ''' the form-level state that BuildHeader and later loads rely on. Every exit path, including
    ''' the early Exit Sub lines, passes through the Finally block, so BuildHeader runs after each
    ''' call.
    ''' </summary>
    Private Sub LoadSelectedRecord()
        Try
            ' With no group chosen, nothing is reset here. DisplayMode and BatchNumber keep their
            ' earlier values.
            If GroupSelector.Text = String.Empty Then Exit Sub
            ' Both values are cleared before branching. A group value outside 1 to 3 therefore
            ' leaves them at zero when the method exits.
            DisplayMode = 0
            BatchNumber = 0
            ' Each group pairs one lookup with one Tag holder. Group 1 pairs ProductSearch with
            ' QuantityTextBox.Tag, group 2 pairs SupplierSearch with ContactEdit().Tag, and group
            ' 3 pairs WarehouseSearch with DiscountEdit().Tag. The details handlers below fill
            ' these Tags.
            If GroupSelector.EditValue = 1 Then
                If GridHelper.ValidateSearchLookUpEdit(ProductSearch, String.Empty, False, False) Then
                    ' Only a non-empty EditValue replaces _rowIndex. Otherwise the value from the
                    ' previous call stays in place.
                    If ProductSearch.EditValue.ToString.Length > 0 Then
                        _rowIndex = (ProductSearch.EditValue)
                        ' The Tag holds either the batch column from LoadPrimaryDetails or the
                        ' reset text written when no row was found. If CInt cannot convert it, the
                        ' outer Catch shows the alert and the query is skipped.
                        BatchNumber = CInt(QuantityTextBox.Tag)
                    End If
                End If
            ElseIf GroupSelector.EditValue = 2 Then
                If GridHelper.ValidateSearchLookUpEdit(SupplierSearch, String.Empty, False, False) Then
                    If SupplierSearch.EditValue.ToString.Length > 0 Then
                        _rowIndex = (SupplierSearch.EditValue)
                        BatchNumber = CInt(ContactEdit().Tag)
                    End If
                End If
            ElseIf GroupSelector.EditValue = 3 Then
                If GridHelper.ValidateSearchLookUpEdit(WarehouseSearch, String.Empty, False, False) Then
                    If WarehouseSearch.EditValue.ToString.Length > 0 Then
                        _rowIndex = (WarehouseSearch.EditValue)
                        BatchNumber = CInt(DiscountEdit().Tag)
                    End If
                End If
            Else
                Exit Sub
            End If

            ' A key of zero means no record is selected, so no query is sent.
            If _rowIndex = 0 Then Exit Sub

            ' The query is assembled from text pieces and DataAccess.BuildQualifiedPath results.
            ' The selected key is concatenated as text just before the closing piece. Changing the
            ' order of these pieces changes the statement text that is sent.
            Query = CallerVerifier.GetString2(-1144294668) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294771), CallerVerifier.GetString2(-1144100244)) &
                CallerVerifier.GetString2(-1144294767) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294815), CallerVerifier.GetString2(-1144099316)) &
                CallerVerifier.GetString2(-1144294840) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294830), CallerVerifier.GetString2(-1144099316)) &
                CallerVerifier.GetString2(-1144294854) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294430), CallerVerifier.GetString2(-1144099316)) &
                CallerVerifier.GetString2(-1144294453) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294436), CallerVerifier.GetString2(-1144099316)) &
                CallerVerifier.GetString2(-1144294468) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294538), CallerVerifier.GetString2(-1144099316)) &
                CallerVerifier.GetString2(-1144294569) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294596), CallerVerifier.GetString2(-1144099316)) &
                CallerVerifier.GetString2(-1144294628) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294145), CallerVerifier.GetString2(-1144099316)) &
                CallerVerifier.GetString2(-1144294182) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294233), CallerVerifier.GetString2(-1144100244)) &
                CallerVerifier.GetString2(-1143420315) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294348), CallerVerifier.GetString2(-1144099316)) &
                CallerVerifier.GetString2(-1144294382) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144293893), CallerVerifier.GetString2(-1144100244)) &
                CallerVerifier.GetString2(-1143420326) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489844), CallerVerifier.GetString2(-1144100244)) &
                CallerVerifier.GetString2(-1144489835) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489863), CallerVerifier.GetString2(-1144100244)) &
                CallerVerifier.GetString2(-1144489905) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489890), CallerVerifier.GetString2(-1144100244)) &
                CallerVerifier.GetString2(-1144489928) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489972), CallerVerifier.GetString2(-1144100244)) &
                CallerVerifier.GetString2(-1144489489) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489476), CallerVerifier.GetString2(-1144100244)) &
                CallerVerifier.GetString2(-1143430838) &
                DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294000), CallerVerifier.GetString2(-1144100244)) &
                CallerVerifier.GetString2(-1143430830) & _rowIndex.ToString & CallerVerifier.GetString2(-1144100262)

            Dim spt As Data.SqlClient.SqlDataReader

            ' Only the first row of the result is used, and any further rows are ignored.
            spt = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, Query, True)
            If spt.HasRows Then
                spt.Read()
                ' The field reads share one guard. If one read fails, the fields assigned before
                ' it keep their new values, the later ones are skipped, and a translated alert is
                ' shown.
                Try
                    _flagOne = spt(CallerVerifier.GetString2(-1144293758))
                    DisplayMode = spt(CallerVerifier.GetString2(-1144293731))
                    _detailText = spt(CallerVerifier.GetString2(-1144102463))
                    ' A batch taken from the lookup Tag wins over the stored one. For example, a
                    ' Tag of 7 keeps BatchNumber at 7, while a Tag of 0 makes it take the record's
                    ' batch column.
                    If BatchNumber = 0 Then BatchNumber = spt(CallerVerifier.GetString2(-1144354951))
                    ' DBNull.ToString returns an empty string, so a NULL column clears SetupEdit
                    ' just as an empty value does. Any other text must parse as an Integer, or the
                    ' guard above reports it.
                    If spt(CallerVerifier.GetString2(-1143020574)).ToString.Length = 0 Then SetupEdit.EditValue = DBNull.Value Else SetupEdit.EditValue = Integer.Parse(spt(CallerVerifier.GetString2(-1143020574)))
                Catch
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144293771)), 10000)
                End Try
            Else
                ' When no row is found, every value this method sets is reset, including
                ' _alternateKeyColumn. The user is then told, and the method returns without
                ' closing the reader.
                _flagOne = 0
                _alternateKeyColumn = String.Empty
                DisplayMode = 0
                _detailText = String.Empty
                BatchNumber = 0
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144293402)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            spt.Close()
            spt = Nothing

            ' Each flag value from 1 to 3 selects one alternate key column and one InfoLabel03
            ' caption. Any other value leaves both as they were before the call.
            If _flagOne = 1 Then
                _alternateKeyColumn = CallerVerifier.GetString2(-1144125052)
                InfoLabel03.Text = CallerVerifier.GetString2(-1144910318)
            ElseIf _flagOne = 2 Then
                _alternateKeyColumn = CallerVerifier.GetString2(-1144293521)
                InfoLabel03.Text = CallerVerifier.GetString2(-1144909898)
            ElseIf _flagOne = 3 Then
                _alternateKeyColumn = CallerVerifier.GetString2(-1144293512)
                InfoLabel03.Text = CallerVerifier.GetString2(-1144909955)
            End If

        Catch ex As Exception
            ' Any failure outside the inner guard is shown with the exception message appended.
            ' Execution then continues into Finally.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143430609) & ex.Message.ToString, 10000)
        Finally
            ' Runs on every path, including the early exits. The header therefore always reflects
            ' whatever state this call reached.
            BuildHeader()
        End Try

    End Sub

    ''' <summary>
    ''' Writes rt into each field whose editor currently holds the choice value r. Each check is
    ''' independent, so more than one field can change. For example, with r = 2, GroupSelector at 2
    ''' and SupplierEdit at 2, both BatchNumber and FourthTag become rt. An exception in one
    ''' comparison skips the checks after it.
    ''' </summary>
    Public Sub SetChoiceValue(r As Integer, rt As Integer)
        Try
            If GroupSelector.EditValue = r Then BatchNumber = rt
            If AccountEdit().EditValue = r Then FirstTag = rt
            If RemarksEdit().EditValue = r Then RateIndex = rt
            If SupplierContactEdit().EditValue = r Then HeaderCount = rt
            If SupplierEdit().EditValue = r Then FourthTag = rt
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143374213) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Handles a change of the product lookup. It fills the group 1 detail fields and
    ''' QuantityTextBox.Tag, then refreshes the selected record and the four item lists.
    ''' </summary>
    Private Sub LoadPrimaryDetails(sender As Object, e As EventArgs)
        Try
            ' An invalid lookup takes the Else branch, which clears the fields silently without a
            ' message.
            If GridHelper.ValidateSearchLookUpEdit(ProductSearch, String.Empty, False, False) Then
                ' The query is built the same way as in LoadSelectedRecord, with the lookup's
                ' EditValue appended as text before the closing piece.
                Query = CallerVerifier.GetString2(-1143374260) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294771), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1144294767) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294538), CallerVerifier.GetString2(-1144099316)) &
                    CallerVerifier.GetString2(-1144294569) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294596), CallerVerifier.GetString2(-1144099316)) &
                    CallerVerifier.GetString2(-1144490200) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294233), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1144490230) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294348), CallerVerifier.GetString2(-1144099316)) &
                    CallerVerifier.GetString2(-1143374291) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143260408), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1143374317) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489844), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1144489835) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489863), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1144489905) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489890), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1144489928) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489972), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1144489489) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489476), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1144489517) & ProductSearch.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                Dim kok As Data.SqlClient.SqlDataReader
                kok = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, Query, True)
                ' Only the first row is read. Its columns map one-to-one onto the group's text
                ' fields.
                If kok.HasRows Then
                    kok.Read()
                    Try
                        QuantityTextBox.Text = kok(CallerVerifier.GetString2(-1144489263))
                        PriceTextBox.Text = kok(CallerVerifier.GetString2(-1144489298))
                        TaxTextBox.Text = kok(CallerVerifier.GetString2(-1143373849))
                        ' The total field shows two columns joined by a separator string, not one
                        ' stored value.
                        TotalTextBox.Text = kok(CallerVerifier.GetString2(-1144489292)) & CallerVerifier.GetString2(-1144066343) & kok(CallerVerifier.GetString2(-1144489285))
                        DiscountTextBox.Text = kok(CallerVerifier.GetString2(-1144489344))
                        ' Stores the batch column where LoadSelectedRecord reads it when the group
                        ' selector is 1.
                        QuantityTextBox.Tag = kok(CallerVerifier.GetString2(-1144354951))
                    Catch
                        GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144293771)), 10000)
                    End Try
                Else
                    ' When no row is found, the fields and Tag are cleared and the user is warned.
                    ' The Exit Sub still runs the Finally block, so the reloads below happen
                    ' anyway.
                    QuantityTextBox.Text = String.Empty
                    PriceTextBox.Text = String.Empty
                    TaxTextBox.Text = String.Empty
                    TotalTextBox.Text = String.Empty
                    DiscountTextBox.Text = String.Empty
                    QuantityTextBox.Tag = CallerVerifier.GetString2(-1144099316)
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144293402)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                kok.Close()
                kok = Nothing
            Else
                ' The same reset as the no-row case, but without a message.
                QuantityTextBox.Text = String.Empty
                PriceTextBox.Text = String.Empty
                TaxTextBox.Text = String.Empty
                TotalTextBox.Text = String.Empty
                DiscountTextBox.Text = String.Empty
                QuantityTextBox.Tag = CallerVerifier.GetString2(-1144099316)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144461233) & ex.Message.ToString, 10000)
        Finally
            ' LoadSelectedRecord runs first so that it sees the Tag just written above. The four
            ' item loads follow it in a fixed order on every exit path.
            LoadSelectedRecord()
            LoadFirstItem()
            LoadSecondItem()
            LoadThirdItem()
            LoadFourthItem()
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors LoadPrimaryDetails for the supplier lookup. It writes to the group 2 fields and
    ''' ContactEdit().Tag and uses a different leading query piece. Unlike the primary handler, its
    ''' outer Catch is empty, so unexpected errors are not reported.
    ''' </summary>
    Private Sub LoadSecondaryDetails(sender As Object, e As EventArgs)
        Try
            If GridHelper.ValidateSearchLookUpEdit(SupplierSearch, String.Empty, False, False) Then
                Query = CallerVerifier.GetString2(-1144044582) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294771), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1144294767) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294538), CallerVerifier.GetString2(-1144099316)) &
                    CallerVerifier.GetString2(-1144294569) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294596), CallerVerifier.GetString2(-1144099316)) &
                    CallerVerifier.GetString2(-1144490200) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294233), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1144490230) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294348), CallerVerifier.GetString2(-1144099316)) &
                    CallerVerifier.GetString2(-1143373840) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143260408), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1143374317) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489844), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1144489835) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489863), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1144489905) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489890), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1144489928) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489972), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1144489489) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489476), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1144489517) & SupplierSearch.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                Dim kok As Data.SqlClient.SqlDataReader
                kok = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, Query, True)
                If kok.HasRows Then
                    kok.Read()
                    Try
                        ' The same column-to-field mapping as the primary handler, applied to the
                        ' supplier-side editors.
                        ContactEdit().Text = kok(CallerVerifier.GetString2(-1144489263))
                        CategoryEdit().Text = kok(CallerVerifier.GetString2(-1144489298))
                        OwnerEdit().Text = kok(CallerVerifier.GetString2(-1143373849))
                        EndDateEdit().Text = kok(CallerVerifier.GetString2(-1144489292)) & CallerVerifier.GetString2(-1144066343) & kok(CallerVerifier.GetString2(-1144489285))
                        StartDateEdit().Text = kok(CallerVerifier.GetString2(-1144489344))
                        ' Read back by LoadSelectedRecord when the group selector is 2.
                        ContactEdit().Tag = kok(CallerVerifier.GetString2(-1144354951))
                    Catch
                        GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144293771)), 10000)
                    End Try
                Else
                    ContactEdit().Text = String.Empty
                    CategoryEdit().Text = String.Empty
                    OwnerEdit().Text = String.Empty
                    EndDateEdit().Text = String.Empty
                    StartDateEdit().Text = String.Empty
                    ContactEdit().Tag = CallerVerifier.GetString2(-1144099316)
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144293402)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' Leaves early after the warning. The reload chain still runs through Finally.
                    Exit Sub
                End If
                kok.Close()
                kok = Nothing
            Else
                ' Clears the supplier-side fields without a message when the lookup fails
                ' validation.
                ContactEdit().Text = String.Empty
                CategoryEdit().Text = String.Empty
                OwnerEdit().Text = String.Empty
                EndDateEdit().Text = String.Empty
                StartDateEdit().Text = String.Empty
                ContactEdit().Tag = CallerVerifier.GetString2(-1144099316)
            End If

        Catch

        Finally

            ' Reloads in the same order as the primary handler, so the new ContactEdit().Tag is
            ' seen first.
            LoadSelectedRecord()
            LoadFirstItem()
            LoadSecondItem()
            LoadThirdItem()
            LoadFourthItem()
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors LoadSecondaryDetails for the warehouse lookup. Its query text matches the supplier
    ''' query except for the appended key. It writes to the group 3 fields and DiscountEdit().Tag,
    ''' and it also swallows unexpected errors.
    ''' </summary>
    Private Sub LoadTertiaryDetails(sender As Object, e As EventArgs)
        Try
            If GridHelper.ValidateSearchLookUpEdit(WarehouseSearch, String.Empty, False, False) Then
                Query = CallerVerifier.GetString2(-1144044582) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294771), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1144294767) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294538), CallerVerifier.GetString2(-1144099316)) &
                    CallerVerifier.GetString2(-1144294569) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294596), CallerVerifier.GetString2(-1144099316)) &
                    CallerVerifier.GetString2(-1144490200) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294233), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1144490230) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294348), CallerVerifier.GetString2(-1144099316)) &
                    CallerVerifier.GetString2(-1143373840) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143260408), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1143374317) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489844), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1144489835) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489863), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1144489905) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489890), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1144489928) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489972), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1144489489) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489476), CallerVerifier.GetString2(-1144100244)) &
                    CallerVerifier.GetString2(-1144489517) & WarehouseSearch.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                Dim kok As Data.SqlClient.SqlDataReader
                kok = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, Query, True)
                If kok.HasRows Then
                    kok.Read()
                    Try
                        ' The same column mapping again, here onto the warehouse-side editors.
                        DiscountEdit().Text = kok(CallerVerifier.GetString2(-1144489263))
                        ShippingEdit().Text = kok(CallerVerifier.GetString2(-1144489298))
                        PriceEdit().Text = kok(CallerVerifier.GetString2(-1143373849))
                        QuantityEdit().Text = kok(CallerVerifier.GetString2(-1144489292)) & CallerVerifier.GetString2(-1144066343) & kok(CallerVerifier.GetString2(-1144489285))
                        AmountEdit().Text = kok(CallerVerifier.GetString2(-1144489344))
                        ' Read back by LoadSelectedRecord when the group selector is 3.
                        DiscountEdit().Tag = kok(CallerVerifier.GetString2(-1144354951))
                    Catch
                        GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144293771)), 10000)
                    End Try
                Else
                    DiscountEdit().Text = String.Empty
                    ShippingEdit().Text = String.Empty
                    PriceEdit().Text = String.Empty
                    QuantityEdit().Text = String.Empty
                    AmountEdit().Text = String.Empty
                    DiscountEdit().Tag = CallerVerifier.GetString2(-1144099316)
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144293402)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' Exits after the warning. Finally still performs the full reload.
                    Exit Sub
                End If
                kok.Close()
                kok = Nothing
            Else
                ' Clears the warehouse-side fields silently when validation fails.
                DiscountEdit().Text = String.Empty
                ShippingEdit().Text = String.Empty
                PriceEdit().Text = String.Empty
                QuantityEdit().Text = String.Empty
                AmountEdit().Text = String.Empty
                DiscountEdit().Tag = CallerVerifier.GetString2(-1144099316)
            End If

        Catch

        Finally
            ' The reload order again puts LoadSelectedRecord first, so it sees the new Tag value.
            LoadSelectedRecord()
            LoadFirstItem()
            LoadSecondItem()
            LoadThirdItem()
            LoadFourthItem()
        End Try
    End Sub

    ''' <summary>
    ''' Blocks the form from closing unless the group selector's text equals one of three fixed
    ''' strings. Or evaluates all three comparisons, and any match allows the close.
    ''' </summary>
    Private Sub ConfirmClosing(ByVal sender As Object, ByVal e As CancelEventArgs)
        Try
            If Not (GroupSelector.Text = CallerVerifier.GetString2(-1144101506) Or GroupSelector.Text = CallerVerifier.GetString2(-1144118448) Or GroupSelector.Text = CallerVerifier.GetString2(-1144116718)) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143373915)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Setting Cancel keeps the form open after the error message.
                e.Cancel = True
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Its only work is rebuilding the header from the current state.
    ''' </summary>
    Private Sub ReleaseResources(sender As Object, e As EventArgs)
        BuildHeader()
    End Sub

    ''' <summary>
    ''' Hides the first grid column of the lookup's popup view. Columns(0) must exist when this
    ''' runs, and there is no guard here if it does not. The three handlers below do the same for
    ''' their own lookups.
    ''' </summary>
    Private Sub HidePrimaryLookupColumn(sender As Object, e As EventArgs)
        CType(RegionSearchLookup().Properties.View, ColumnView).Columns(0).Visible = False
    End Sub

    Private Sub HideSecondaryLookupColumn(sender As Object, e As EventArgs)
        CType(SupplierLookup().Properties.View, ColumnView).Columns(0).Visible = False
    End Sub

    Private Sub HideTertiaryLookupColumn(sender As Object, e As EventArgs)
        CType(CustomerLookUp.Properties.View, ColumnView).Columns(0).Visible = False
    End Sub

    Private Sub HideQuaternaryLookupColumn(sender As Object, e As EventArgs)
        CType(AccountLookup().Properties.View, ColumnView).Columns(0).Visible = False
    End Sub

    ''' <summary>
    ''' Sets the account label's caption and color from the editor value: 1 gives blue, 2 gives red,
    ''' 3 gives green, each with its own translated caption. Other values leave the label unchanged.
    ''' </summary>
    Private Sub UpdatePrimaryStatusLabel(sender As Object, e As EventArgs)
        Try
            If AccountEdit().EditValue = 1 Then
                AccountLabel().Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143409797))
                AccountLabel().ForeColor = Color.Blue
            ElseIf AccountEdit().EditValue = 2 Then
                AccountLabel().Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144168647))
                AccountLabel().ForeColor = Color.Red
            ElseIf AccountEdit().EditValue = 3 Then
                AccountLabel().Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143420260))
                AccountLabel().ForeColor = Color.Green
            End If
        Catch
        Finally
            ' Runs even if reading the editor value throws, so the first item list is always
            ' refreshed after a change.
            LoadFirstItem()
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same value-to-caption and color mapping as UpdatePrimaryStatusLabel, applied to
    ''' RemarksEdit and RemarksLabel.
    ''' </summary>
    Private Sub UpdateSecondaryStatusLabel(sender As Object, e As EventArgs)
        Try
            If RemarksEdit().EditValue = 1 Then
                RemarksLabel().Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143409797))
                RemarksLabel().ForeColor = Color.Blue
            ElseIf RemarksEdit().EditValue = 2 Then
                RemarksLabel().Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144168647))
                RemarksLabel().ForeColor = Color.Red
            ElseIf RemarksEdit().EditValue = 3 Then
                RemarksLabel().Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143420260))
                RemarksLabel().ForeColor = Color.Green
            End If
        Catch
        Finally
            ' The second item list is refreshed on every path, just as the first is in the account
            ' handler.
            LoadSecondItem()
        End Try
    End Sub

    ''' <summary>
    ''' Colors the note editor by its value, red for zero and black for anything else. Nothing else
    ''' on the form changes.
    ''' </summary>
    Private Sub ColorByZeroValue(sender As Object, e As EventArgs) Handles NoteTextEdit.EditValueChanged
        If NoteTextEdit.EditValue = 0 Then
            NoteTextEdit.ForeColor = Color.Red
        Else
            NoteTextEdit.ForeColor = Color.Black
        End If
    End Sub
End Class
