' Builds the record editor's caption and grid layout from the selected category. On load, the
' handler refreshes the record and sets the notes group caption, using another caption for some
' new records. It then appends plate and owner details read from the category lookup row.
' LoadColumns runs one query keyed by the category id, through SQL Server or OLE DB depending on
' DataAccess.IsDirty; the row's fields set grid column widths, order and editability, and then
' optional columns are added from FormLauncher settings. The remaining members map DocumentKind
' and DocumentMode to a document name and a translated caption, and reset the input editors.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base

Partial Public NotInheritable Class RecordEditForm5
    Inherits DevExpress.XtraEditors.XtraForm

    Public DocumentMode As Byte

    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
        Try
            RefreshRecord()
            NotesGroup.Text = CallerVerifier.GetString2(-1144099841)
            ' The alternative caption is considered only when Numbers2 has entries, the record is
            ' new and the first character of FormLauncher.CodeChars matches a fixed text.
            If Numbers2.Count > 0 And _isNewRecord2 = True And CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144101506) Then
                ' A failed lookup validation leaves the whole handler here, so the plate and owner
                ' suffix and the SourceComboBox default are skipped too.
                If GridHelper.ValidateLookUpEdit(CategoryLookUp2, String.Empty, False, False) = False Then
                    Exit Sub
                End If
                If Numbers2.Contains(CInt(CategoryLookUp2.EditValue)) Then
                    NotesGroup.Text = CallerVerifier.GetString2(-1142773045)
                End If
            End If
            ' The plate value is converted with AppHelper.ToStringOrEmpty, and only a non-empty
            ' result reads the owner fields and extends the caption.
            PlateNumber = AppHelper.ToStringOrEmpty(CategoryLookUp2.GetColumnValue(CallerVerifier.GetString2(-1144699691)))
            If PlateNumber.Length > 0 Then
                OwnerName = CStr(CategoryLookUp2.GetColumnValue(CallerVerifier.GetString2(-1142773096)))
                OwnerCode = CStr(CategoryLookUp2.GetColumnValue(CallerVerifier.GetString2(-1142773137)))
                ' HasSelection is assigned only in this branch, so with an empty plate it keeps
                ' whatever value it already had when tested below.
                HasSelection = CBool(CategoryLookUp2.GetColumnValue(CallerVerifier.GetString2(-1144109250)))
                ' Text20 joins plate, owner name and owner code with fixed separators, and the
                ' result is appended to the caption.
                Text20 = CallerVerifier.GetString2(-1142773128) & PlateNumber & CallerVerifier.GetString2(-1142773174) & OwnerName & CallerVerifier.GetString2(-1144126082) & OwnerCode
                NotesGroup.Text += CallerVerifier.GetString2(-1144118488) & Text20
            End If
            If HasSelection = True Or PlateNumber = CallerVerifier.GetString2(-1144110219) Then
                ' The default goes in only while the combo box is empty, so text it already holds
                ' is kept.
                If SourceComboBox.Text.Length = 0 Then
                    SourceComboBox.Text = AppHelper.ToStringOrEmpty(InvoiceModels.Status.VehicleNumber)
                End If

            End If
        Catch ex As Exception
            ' Any failure during load is reported in a timed alert, which gets 10000 as its
            ' duration, instead of aborting the form.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142773157) & ex.Message.ToString, 10000)
        End Try
    End Sub


    Private Sub LoadColumns()
        Try

            ' Without a valid category the grid layout is left exactly as it was.
            If GridHelper.ValidateLookUpEdit(CategoryLookUp2, String.Empty, False, False) = False Then Exit Sub
            ' The query text is the category id wrapped in two fixed texts, and both reader
            ' branches below run it from DataAccess.ControlTypeName.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142773168) & CInt(CategoryLookUp2.EditValue).ToString() & CallerVerifier.GetString2(-1144100262)
            ' columnIndex starts at -1 so the first laid-out field gets position 0, and it keeps
            ' counting through the optional columns at the end.
            Dim columnIndex As Short = -1
            Dim yearlyValue As Integer = 0
            ' DataAccess.IsDirty chooses the SQL Server reader; otherwise the same query runs
            ' through the OLE DB reader of DataAccess2.
            If DataAccess.IsDirty = True Then
                Dim reader As SqlClient.SqlDataReader
                reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                Try
                    If reader.HasRows = True Then
                        ' Every column is hidden first, so only the fields laid out from this row,
                        ' plus the optional ones, end up visible.
                        GridHelper.SetColumnsVisibility(ItemsGridView, False, False, False)
                        reader.Read()
                        For fieldIndex As Integer = 0 To reader.FieldCount - 1
                            ' A zero field value means the column is skipped; otherwise the value
                            ' is its width. For example, fields of 80, 0 and 120 put the first at
                            ' position 0 with width 80 and the third at position 1 with width 120.
                            If CBool(reader(fieldIndex)) = True Then
                                columnIndex += 1S
                                GridHelper.SetColumnLayout(ItemsGridView, reader.GetName(fieldIndex), CInt(reader(fieldIndex)), CInt(columnIndex))
                            End If
                        Next
                    End If
                    ' One field of the row sets the check editor's state.
                    If CBool(reader(CallerVerifier.GetString2(-1144309511))) = True Then
                        CheckEditor01.CheckState = CheckState.Checked
                    Else
                        CheckEditor01.CheckState = CheckState.Unchecked
                    End If
                    ' Each column is editable only when its paired flag field is false; the same
                    ' flag field governs this and the next two calls.
                    SetColumnEditable(CallerVerifier.GetString2(-1144110079), CBool(Not reader(CallerVerifier.GetString2(-1142772646))))
                    SetColumnEditable(CallerVerifier.GetString2(-1144122903), CBool(Not reader(CallerVerifier.GetString2(-1142772693))))
                    SetColumnEditable(CallerVerifier.GetString2(-1144745496), CBool(Not reader(CallerVerifier.GetString2(-1142772693))))
                    SetColumnEditable(CallerVerifier.GetString2(-1144123753), CBool(Not reader(CallerVerifier.GetString2(-1144295887))))
                    SetColumnEditable(CallerVerifier.GetString2(-1144212466), CBool(Not reader(CallerVerifier.GetString2(-1142772673))))
                    SetColumnEditable(CallerVerifier.GetString2(-1144212035), CBool(Not reader(CallerVerifier.GetString2(-1142772721))))
                    SetColumnEditable(CallerVerifier.GetString2(-1144212110), CBool(Not reader(CallerVerifier.GetString2(-1142772708))))
                    SetColumnEditable(CallerVerifier.GetString2(-1144123361), CBool(Not reader(CallerVerifier.GetString2(-1143027803))))
                    SetColumnEditable(CallerVerifier.GetString2(-1144123118), CBool(Not reader(CallerVerifier.GetString2(-1143416655))))
                    SetColumnEditable(CallerVerifier.GetString2(-1144010416), CBool(Not reader(CallerVerifier.GetString2(-1142772250))))
                    SetColumnEditable(CallerVerifier.GetString2(-1144113078), CBool(Not reader(CallerVerifier.GetString2(-1144490887))))
                    ' yearlyValue also sets editability: the column can be edited only when the
                    ' value is above zero.
                    yearlyValue = CInt(reader(CallerVerifier.GetString2(-1144229648)))
                    SetColumnEditable(CallerVerifier.GetString2(-1144229648), CBool(IIf(reader(CallerVerifier.GetString2(-1144229648)) > 0, True, False)))
                Finally
                    ' Finally closes the reader even when a read or conversion throws.
                    reader.Close()
                End Try
            Else
                Dim oleReader As OleDb.OleDbDataReader
                oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                Try
                    If oleReader.HasRows = True Then

                        GridHelper.SetColumnsVisibility(ItemsGridView, False, False, False)
                        oleReader.Read()
                        ' Unlike the SQL branch, every field is laid out here, so a field holding
                        ' 0 still takes a position.
                        For fieldIndex As Integer = 0 To oleReader.FieldCount - 1
                            columnIndex += 1S
                            GridHelper.SetColumnLayout(ItemsGridView, oleReader.GetName(fieldIndex), CInt(oleReader(fieldIndex)), CInt(columnIndex))
                        Next
                    End If
                    ' In this branch the flag field is compared with zero rather than converted
                    ' with CBool.
                    If oleReader(CallerVerifier.GetString2(-1144309511)) > 0 Then
                        CheckEditor01.CheckState = CheckState.Checked
                    Else
                        CheckEditor01.CheckState = CheckState.Unchecked
                    End If
                    SetColumnEditable(CallerVerifier.GetString2(-1144110079), CBool(Not oleReader(CallerVerifier.GetString2(-1142772646))))
                    SetColumnEditable(CallerVerifier.GetString2(-1144122903), CBool(Not oleReader(CallerVerifier.GetString2(-1142772693))))
                    SetColumnEditable(CallerVerifier.GetString2(-1144745496), CBool(Not oleReader(CallerVerifier.GetString2(-1142772693))))
                    SetColumnEditable(CallerVerifier.GetString2(-1144123753), CBool(Not oleReader(CallerVerifier.GetString2(-1144295887))))
                    SetColumnEditable(CallerVerifier.GetString2(-1144212466), CBool(Not oleReader(CallerVerifier.GetString2(-1142772673))))
                    SetColumnEditable(CallerVerifier.GetString2(-1144212035), CBool(Not oleReader(CallerVerifier.GetString2(-1142772721))))
                    SetColumnEditable(CallerVerifier.GetString2(-1144212110), CBool(Not oleReader(CallerVerifier.GetString2(-1142772708))))
                    SetColumnEditable(CallerVerifier.GetString2(-1144123361), CBool(Not oleReader(CallerVerifier.GetString2(-1143027803))))
                    SetColumnEditable(CallerVerifier.GetString2(-1144123118), CBool(Not oleReader(CallerVerifier.GetString2(-1143416655))))
                    SetColumnEditable(CallerVerifier.GetString2(-1144010416), CBool(Not oleReader(CallerVerifier.GetString2(-1142772250))))
                    SetColumnEditable(CallerVerifier.GetString2(-1144113078), CBool(Not oleReader(CallerVerifier.GetString2(-1144490887))))
                    yearlyValue = CInt(oleReader(CallerVerifier.GetString2(-1144229648)))
                    SetColumnEditable(CallerVerifier.GetString2(-1144229648), CBool(IIf(oleReader(CallerVerifier.GetString2(-1144229648)) > 0, True, False)))
                Finally
                    oleReader.Close()
                End Try
            End If
            ' A positive yearly value adds a width-50 column directly after the column named like
            ' the yearly field, and the counter advances for the columns that follow.
            If yearlyValue > 0 Then
                GridHelper.SetColumnLayout(ItemsGridView, CallerVerifier.GetString2(-1143014818), 50, ItemsGridView.Columns(CallerVerifier.GetString2(-1144229648)).VisibleIndex + 1)
                columnIndex += 1S
            End If
            ' Each optional column below appears only when its FormLauncher setting is non-empty;
            ' it gets the current columnIndex, and then the counter advances.
            If FormLauncher.ProductCode.Length > 0 Then
                GridHelper.SetColumnLayout(ItemsGridView, CallerVerifier.GetString2(-1143016827), 55, CInt(columnIndex))
                columnIndex += 1S
            End If
            If FormLauncher.ProductName.Length > 0 Then
                GridHelper.SetColumnLayout(ItemsGridView, CallerVerifier.GetString2(-1143957915), 75, CInt(columnIndex))
                columnIndex += 1S
            End If
            If FormLauncher.SupplierCode.Length > 0 Then
                GridHelper.SetColumnLayout(ItemsGridView, CallerVerifier.GetString2(-1144397672), 50, CInt(columnIndex))
                columnIndex += 1S
            End If
            If FormLauncher.SupplierName.Length > 0 Then
                GridHelper.SetColumnLayout(ItemsGridView, CallerVerifier.GetString2(-1143957265), 50, CInt(columnIndex))
                columnIndex += 1S
            End If
            If FormLauncher.WarehouseCode.Length > 0 Then
                ' When WarehouseCode starts with a fixed prefix, the column is moved just after
                ' another column's visible index and keeps its width; otherwise it gets width 50
                ' at the current position.
                If FormLauncher.WarehouseCode.StartsWith(CallerVerifier.GetString2(-1144234618)) Then
                    ItemsGridView.Columns(CallerVerifier.GetString2(-1143016839)).VisibleIndex = ItemsGridView.Columns(CallerVerifier.GetString2(-1144126548)).VisibleIndex + 1
                    columnIndex += 1S
                Else
                    GridHelper.SetColumnLayout(ItemsGridView, CallerVerifier.GetString2(-1143016839), 50, CInt(columnIndex))
                    columnIndex += 1S
                End If
            End If
            ' Number01 is the width of the location and batch columns: 55 by default, and 140 only
            ' with active filters, the SQL branch, and Flag30 and Flag31 both false.
            Number01 = 55
            If FormLauncher.ActiveFilterCount > 0 And DataAccess.IsDirty = True And Flag30 = False And Flag31 = False Then
                Number01 = 140
            End If
            If FormLauncher.LocationCode.Length > 0 Then
                GridHelper.SetColumnLayout(ItemsGridView, CallerVerifier.GetString2(-1144226630), Number01, CInt(columnIndex))
                columnIndex += 1S
            End If
            If FormLauncher.BatchNumber.Length > 0 Then
                GridHelper.SetColumnLayout(ItemsGridView, CallerVerifier.GetString2(-1144397593), Number01, CInt(columnIndex))
                columnIndex += 1S
            End If
            If FormLauncher.SerialNumber.Length > 0 Then
                GridHelper.SetColumnLayout(ItemsGridView, CallerVerifier.GetString2(-1143957257), 50, CInt(columnIndex))
                columnIndex += 1S
            End If
            If FormLauncher.Remarks.Length > 0 Then
                GridHelper.SetColumnLayout(ItemsGridView, CallerVerifier.GetString2(-1143957281), 50, CInt(columnIndex))
                columnIndex += 1S
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142772240) & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Any exception is ignored, so one failing column does not stop the remaining editability
    ''' calls in LoadColumns.
    ''' </summary>
    Private Sub SetColumnEditable(ByVal columnName As String, ByVal allowEdit As Boolean)
        Try
            ItemsGridView.Columns(columnName).OptionsColumn.AllowEdit = allowEdit
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' For DocumentKind 0 the name follows DocumentMode 1, 2 or 3, and any other mode clears it.
    ''' Kind 1 reuses the mode-2 name, kind 2 reuses the mode-1 name, and any other kind leaves
    ''' DocumentName unchanged.
    ''' </summary>
    Private Sub UpdateDocumentName()
        Try
            If DocumentKind = 0 Then
                If DocumentMode = 1 Then
                    DocumentName = CallerVerifier.GetString2(-1144232732)
                ElseIf DocumentMode = 2 Then
                    DocumentName = CallerVerifier.GetString2(-1144232197)
                ElseIf DocumentMode = 3 Then
                    DocumentName = CallerVerifier.GetString2(-1144232832)
                Else
                    DocumentName = String.Empty
                End If
            ElseIf DocumentKind = 1 Then
                DocumentName = CallerVerifier.GetString2(-1144232197)
            ElseIf DocumentKind = 2 Then
                DocumentName = CallerVerifier.GetString2(-1144232732)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The caption follows the same kind and mode mapping as UpdateDocumentName. Any unmatched kind
    ''' or mode, and any exception, returns the same translated default caption.
    ''' </summary>
    Private Function ResolveCaption() As String
        Try
            If DocumentKind = 0 Then
                If DocumentMode = 1 Then
                    Return TranslationModule.Translate(CallerVerifier.GetString2(-1144823392))
                ElseIf DocumentMode = 2 Then
                    Return TranslationModule.Translate(CallerVerifier.GetString2(-1144823792))
                ElseIf DocumentMode = 3 Then
                    Return TranslationModule.Translate(CallerVerifier.GetString2(-1144232838))
                Else
                    Return TranslationModule.Translate(CallerVerifier.GetString2(-1144783095))
                End If
            ElseIf DocumentKind = 1 Then
                Return TranslationModule.Translate(CallerVerifier.GetString2(-1144823792))
            ElseIf DocumentKind = 2 Then
                Return TranslationModule.Translate(CallerVerifier.GetString2(-1144823392))
            End If
            Return TranslationModule.Translate(CallerVerifier.GetString2(-1144783095))
        Catch
            Return TranslationModule.Translate(CallerVerifier.GetString2(-1144783095))
        End Try
    End Function

    ''' <summary>
    ''' Numeric editors go back to 0.0, text editors to an empty string, and the date editor is
    ''' cleared through its Text. An exception part-way through leaves the later editors untouched.
    ''' </summary>
    Private Sub ClearInputs2()
        Try
            ChoiceTextEdit.EditValue = String.Empty
            CodeTextEdit2.EditValue = 0.0
            ColorTextEdit.EditValue = String.Empty
            UnitPriceTextEdit.EditValue = 0.0
            BarcodeTextEdit.EditValue = String.Empty
            QuantityTextEdit2.EditValue = 0.0
            SkuTextEdit.EditValue = String.Empty
            DiscountTextEdit.EditValue = 0.0
            ReferenceTextEdit.EditValue = String.Empty
            TaxTextEdit.EditValue = 0.0
            RemarksTextEdit.EditValue = String.Empty
            AmountTextEdit.EditValue = 0.0
            EmailTextEdit2.EditValue = String.Empty
            DepthTextEdit.EditValue = String.Empty
            ContactTextEdit.EditValue = String.Empty
            ExtraTextEdit1.EditValue = String.Empty
            ExtraTextEdit2.EditValue = String.Empty
            HeightTextEdit.EditValue = String.Empty
            LengthTextEdit.EditValue = String.Empty
            WeightTextEdit.EditValue = String.Empty
            ExtraTextEdit3.EditValue = String.Empty
            CommentMemoEdit.EditValue = String.Empty
            ExtraTextEdit4.EditValue = String.Empty
            DueDateEdit.Text = String.Empty
        Catch
        End Try
    End Sub
End Class
