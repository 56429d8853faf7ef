' Provides helpers for DevExpress grids and tree lists: saving changed grid rows as SQL scripts,
' row validation, footer summaries, numeric and date display formats, and building editors,
' tooltips and report layouts. The save path walks the view's rows with filtering off and collects
' one script per changed row plus extra UPDATE statements. It runs them in one batch and, on
' success, accepts the DataTable changes so the same rows are not sent again. The validators take
' ValidateRowEventArgs: they set e.Valid to False with a column error, or clear the error when the
' value passes. Several format helpers read their decimal count from FormLauncher fields, so those
' must hold sensible values first.
Imports System.IO
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Columns

Partial Public NotInheritable Class GridHelper

    ''' <summary>
    ''' Returns True only when at least one script was built and the batch ran successfully. On
    ''' success it also empties the caller's aL_Field_No_Send list, which is passed ByRef. Every
    ''' other path returns False, including the lock check failing, nothing having changed, or any
    ''' exception.
    ''' </summary>
    Public Shared Function SaveModifiedGridRows(ByVal aL_Bil As XtraForm, ByVal aL_TableView As GridView, ByVal aL_TableName As String, ByVal aL_KeyField_Name As String, ByVal aL_KeyFieldValue As String, ByVal aL_KeyFieldType As ProcessingState.ColumnLists, ByVal aL_Field_Name As List(Of String), ByVal aL_Field_Type As List(Of String), ByRef aL_Field_No_Send As List(Of String), ByVal aL_Field_No_Send_Name As List(Of String), ByVal aL_Field_Lookup_Values As List(Of String), isCheckField_Where As Boolean) As Boolean
        Try
            ' This returns before the wait cursor is set, so a locked state changes nothing on the
            ' form.
            If DataAccess2.CheckNotLocked() = False Then Return False
            aL_Bil.Cursor = Cursors.WaitCursor
            Dim aL_Cmd_Import_List As New List(Of String)
            Try
                ' BeginDataUpdate, paired with EndDataUpdate in the Finally below, keeps the grid
                ' from redrawing while rows are read. Turning the active filter off makes
                ' DataRowCount cover every data row, so rows hidden by a filter are still saved.
                ' The Finally restores the user's filter even if building a script throws.
                aL_TableView.BeginDataUpdate()
                Dim aL_Filter_Enabled As Boolean = aL_TableView.ActiveFilterEnabled
                aL_TableView.ActiveFilterEnabled = False
                Try
                    For aL_I As Integer = 0 To aL_TableView.DataRowCount - 1 'DataUpdate di GetDataRow
                        Dim aL_DataRow As DataRow = aL_TableView.GetDataRow(aL_I)
                        ' Only Modified and Added rows produce a script. Unchanged rows, and any
                        ' other state such as Deleted, add nothing.
                        If aL_DataRow.RowState = DataRowState.Unchanged Then
                        ElseIf aL_DataRow.RowState = DataRowState.Modified Then
                            GetRowValuesByFields(aL_TableView, aL_I, aL_Field_Name, aL_Field_Type)
                            ' The key column is found by passing aL_KeyFieldValue through
                            ' TextUtil.NormalizeFieldName. Its cell is converted with CInt, so a
                            ' DBNull or non-numeric key throws. That exception reaches the inner
                            ' Catch and abandons the whole save, so no script from the batch is
                            ' run.
                            aL_Cmd_Import_List.Add(BuildInsertScript(aL_TableView, aL_TableName, aL_KeyFieldValue, CInt(aL_TableView.GetRowCellValue(aL_I, aL_TableView.Columns.ColumnByFieldName(TextUtil.NormalizeFieldName(aL_KeyFieldValue)))), aL_KeyFieldType, aL_Field_Name, Nothing, aL_Field_Type, False))
                        ElseIf aL_DataRow.RowState = DataRowState.Added Then
                            GetRowValuesByFields(aL_TableView, aL_I, aL_Field_Name, aL_Field_Type)
                            ' Added rows use a different builder from modified rows and also pass
                            ' the no-send names, the lookup values and isCheckField_Where.
                            aL_Cmd_Import_List.Add(BuildUpdateScript(aL_TableView, aL_TableName, aL_KeyFieldValue, aL_KeyFieldType, aL_Field_Name, aL_Field_Type, aL_Field_No_Send_Name, aL_Field_Lookup_Values, isCheckField_Where))
                        End If
                    Next
                Finally
                    aL_TableView.ActiveFilterEnabled = aL_Filter_Enabled
                    aL_TableView.EndDataUpdate()
                End Try

                '?Perubahan non Data seperti table smccode
                For lcvar As Integer = 0 To aL_Field_No_Send.Count - 1
                    ' Each entry of aL_Field_No_Send becomes one UPDATE on the whole table,
                    ' setting the column named by aL_KeyFieldValue. Example: table "T", key
                    ' "Code", entry "5" gives "UPDATE T SET Code=5".
                    aL_Cmd_Import_List.Add("UPDATE " & aL_TableName & " SET " & aL_KeyFieldValue & "=" & aL_Field_No_Send(lcvar))
                Next
                aL_Bil.Cursor = Cursors.Arrow
                ' With no scripts collected, the user gets a timed alert and the method falls
                ' through to return False.
                If aL_Cmd_Import_List.Count > 0 Then
                    ' All collected scripts go to DataAccess2.RunScriptsWithProgressAndSql in one
                    ' call, and only a True result counts as a successful save.
                    If DataAccess2.RunScriptsWithProgressAndSql(aL_Bil, aL_Cmd_Import_List, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                        ' Clearing the caller's list ensures these extra UPDATEs are not repeated
                        ' on the next save.
                        aL_Field_No_Send.Clear()

                        If Not aL_TableView.GridControl.DataSource Is Nothing Then
                            Dim aDT As DataTable = CType(aL_TableView.GridControl.DataSource, DataTable)
                            ' AcceptChanges resets every row to Unchanged. Without it, the next
                            ' call would build the same scripts again for rows already saved.
                            aDT.AcceptChanges()
                        End If

                        ShowWarningNotice(String.Empty)
                        Return True
                    End If
                Else
                    ShowTimedAlert(TranslationModule.Translate("Tiada Perubahan"), 10000)
                End If
                ' Reached when the batch reports failure or there was nothing to send.
                Return False
            Catch ex As Exception
                ' This inner Catch covers reading rows, building scripts and running them. The
                ' outer Catch only sees failures before this block, such as in the lock check or
                ' in setting the cursor.
                XtraMessageBox.Show("Proses ExecuteNonQuery Error : " & ex.Message.ToString())
                Return False
            Finally
                ' The Finally puts the cursor back on every path, including the early Return True.
                aL_Bil.Cursor = Cursors.Arrow
            End Try
        Catch ex As Exception
            ShowTimedAlert("System Error : " & ex.Message.ToString(), 10000)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' A cell passes when AppHelper.IsNullOrEmptyValue is False for it. When bL_Bil is True, a
    ''' failure also shows a timed alert naming the field, besides the column error.
    ''' </summary>
    Public Shared Sub ValidateColumnNotEmpty(ByVal aL_TableView As GridView, ByVal aL_FieldName As String, ByVal e As ValidateRowEventArgs, ByVal bL_Bil As Boolean)
        Try
            Dim aL_Col As GridColumn = aL_TableView.Columns(aL_FieldName)
            ' A missing column returns without touching e.Valid, so the row still passes.
            If aL_Col Is Nothing Then Return
            If Not AppHelper.IsNullOrEmptyValue(aL_TableView.GetRowCellValue(e.RowHandle, aL_Col)) Then
                Dim aL_DataRow As DataRow = aL_TableView.GetDataRow(e.RowHandle)
                ' The error is cleared through the DataRow, not the view, so a passing value
                ' removes a message left on that row's field.
                aL_DataRow.SetColumnError(aL_FieldName, String.Empty)
            Else
                e.Valid = False
                aL_TableView.SetColumnError(aL_Col, TranslationModule.Translate("Data Tidak Boleh Kosong"))
                If bL_Bil Then ShowTimedAlert("Line " & aL_FieldName & " Data Tidak Boleh Kosong", 10000)
            End If
        Catch ex As Exception
            ShowTimedAlert("System Error : " + ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' A DBNull cell and a zero value both fail, each with its own message. A non-zero value passes
    ''' and clears the error. A value that CDec cannot convert throws into the Catch, which shows an
    ''' alert but leaves e.Valid as it was.
    ''' </summary>
    Public Shared Sub ValidateNonZeroDecimal(ByVal aL_TableView As GridView, ByVal aL_FieldName As String, ByVal e As ValidateRowEventArgs)
        Try
            Dim aL_Col As GridColumn = aL_TableView.Columns(aL_FieldName)
            If aL_Col Is Nothing Then Return
            If Not aL_TableView.GetRowCellValue(e.RowHandle, aL_Col) Is DBNull.Value Then
                Dim aL_Value As Decimal = CDec(aL_TableView.GetRowCellValue(e.RowHandle, aL_Col))
                If aL_Value = 0 Then
                    e.Valid = False
                    aL_TableView.SetColumnError(aL_Col, TranslationModule.Translate("Nilai Qty Tidak Boleh Kosong"))
                Else
                    aL_TableView.SetColumnError(aL_Col, String.Empty)
                End If
            Else
                e.Valid = False
                aL_TableView.SetColumnError(aL_Col, TranslationModule.Translate("Data Tidak Boleh Kosong"))
            End If
        Catch ex As Exception
            ShowTimedAlert("Row Error : " + ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' CInt rounds before the zero test, so 0.4 becomes 0 and fails, while 0.6 becomes 1 and
    ''' passes. A DBNull cell fails with the empty-data message.
    ''' </summary>
    Public Shared Sub ValidateNonZeroInteger(ByVal aL_TableView As GridView, ByVal aL_FieldName As String, ByVal e As ValidateRowEventArgs)
        Try
            Dim aL_Col As GridColumn = aL_TableView.Columns(aL_FieldName)
            If aL_Col Is Nothing Then Return
            If Not aL_TableView.GetRowCellValue(e.RowHandle, aL_Col) Is DBNull.Value Then
                Dim aL_Value As Integer = CInt(aL_TableView.GetRowCellValue(e.RowHandle, aL_Col))
                If aL_Value = 0 Then
                    e.Valid = False
                    aL_TableView.SetColumnError(aL_Col, TranslationModule.Translate("Nilai Qty Tidak Boleh Kosong"))
                Else
                    aL_TableView.SetColumnError(aL_Col, String.Empty)
                End If
            Else
                e.Valid = False
                aL_TableView.SetColumnError(aL_Col, TranslationModule.Translate("Data Tidak Boleh Kosong"))
            End If
        Catch ex As Exception
            ShowTimedAlert("Row Error : " + ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' A string of spaces has a length above zero, so "  " passes. Only an empty string or DBNull
    ''' fails.
    ''' </summary>
    Public Shared Sub ValidateNonEmptyString(ByVal aL_TableView As GridView, ByVal aL_FieldName As String, ByVal e As ValidateRowEventArgs)
        Try
            Dim aL_Col As GridColumn = aL_TableView.Columns(aL_FieldName)
            If aL_Col Is Nothing Then Return
            If Not aL_TableView.GetRowCellValue(e.RowHandle, aL_Col) Is DBNull.Value Then
                Dim aL_Value As String = CStr(aL_TableView.GetRowCellValue(e.RowHandle, aL_Col))
                If aL_Value.Length = 0 Then
                    e.Valid = False
                    aL_TableView.SetColumnError(aL_Col, TranslationModule.Translate("Data Tidak Boleh Kosong"))
                Else
                    aL_TableView.SetColumnError(aL_Col, String.Empty)
                End If
            Else
                e.Valid = False
                aL_TableView.SetColumnError(aL_Col, TranslationModule.Translate("Data Tidak Boleh Kosong"))
            End If
        Catch ex As Exception
            ShowTimedAlert("Row Error : " + ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Returns False for a missing column, a DBNull cell, a value that rounds to zero, or an
    ''' exception (after the alert). Example: 0.3 gives CInt 0 and so False; 2 gives True.
    ''' </summary>
    Public Shared Function IsCellNonZero(ByVal aL_TableView As GridView, ByVal aL_FieldName As String, ByVal aL_Row As Integer) As Boolean
        Try
            Dim aL_Col As GridColumn = aL_TableView.Columns(aL_FieldName)
            If aL_Col Is Nothing Then Return False
            If Not aL_TableView.GetRowCellValue(aL_Row, aL_Col) Is DBNull.Value Then
                Dim aL_Value As Integer = CInt(aL_TableView.GetRowCellValue(aL_Row, aL_Col))
                If aL_Value = 0 Then
                    Return False
                Else
                    Return True
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            ShowTimedAlert("Row Error : " + ex.Message.ToString(), 10000)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' A summary is added only when the column has none active, so repeated calls do not stack
    ''' several sums. Example: format "Total" with 2 decimals gives "Total {0:n2}". A field missing
    ''' from the view throws, and the Catch turns that into an alert.
    ''' </summary>
    Public Shared Sub AddFooterSummary(ByVal aL_TableView As GridView, ByVal aL_FieldName As String, ByVal aL_DisplayFormat As String, ByVal aL_Decimal_Places As Byte)
        Try
            aL_TableView.OptionsView.ShowFooter = True
            If aL_TableView.Columns(aL_FieldName).Summary.ActiveCount = 0 Then
                aL_TableView.Columns(aL_FieldName).Summary.Add(DevExpress.Data.SummaryItemType.Sum, aL_FieldName, aL_DisplayFormat & " {0:n" & aL_Decimal_Places.ToString & "}")
            End If
        Catch ex As Exception
            ShowTimedAlert("Grid Error : " + ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike AddFooterSummary, this clears the column's summaries first, so each call replaces the
    ''' footer sum. It also sets the cell display format to "n" plus the decimal count, so cells and
    ''' footer use the same precision.
    ''' </summary>
    Public Shared Sub SetColumnSummaryFormat(ByVal aL_TableView As GridView, ByVal aL_FieldName As String, ByVal aL_DisplayFormat As String, ByVal aL_Decimal_Places As Byte)
        Try
            aL_TableView.OptionsView.ShowFooter = True
            Dim aL_Col As GridColumn = aL_TableView.Columns(aL_FieldName)
            If aL_Col Is Nothing Then Return
            aL_Col.DisplayFormat.FormatType = FormatType.Numeric
            aL_Col.DisplayFormat.FormatString = "n" & aL_Decimal_Places.ToString
            aL_Col.Summary.Clear()
            Dim gridSummaryItem As GridColumnSummaryItem = aL_Col.Summary.Add(DevExpress.Data.SummaryItemType.Sum, aL_FieldName, aL_DisplayFormat & " {0:n" & aL_Decimal_Places.ToString & "}")
            gridSummaryItem.DisplayFormat = aL_DisplayFormat & " {0:n" & aL_Decimal_Places.ToString & "}"
        Catch ex As Exception
            ShowTimedAlert("Grid Error : " + ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The footer is always formatted with two decimals. Any failure, such as an unknown field, is
    ''' swallowed without a message.
    ''' </summary>
    Public Shared Sub SetTreeListFooterSummary(ByVal aL_TreeList As TreeList, ByVal aL_FieldName As String, ByVal aL_DisplayFormat As String)
        Try
            aL_TreeList.OptionsView.ShowRowFooterSummary = True
            aL_TreeList.Columns(aL_FieldName).RowFooterSummary = DevExpress.XtraTreeList.SummaryItemType.Sum
            aL_TreeList.Columns(aL_FieldName).RowFooterSummaryStrFormat = aL_DisplayFormat & " {0:n2}"
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' A width of 0 makes the column best-fit its content; any other value is used as the width. A
    ''' format type of 1 gives a right-aligned number and 2 gives a right-aligned date; other values
    ''' keep the default format.
    ''' </summary>
    Public Shared Sub AddTreeListColumn(ByVal aL_TreeList As TreeList, ByVal aL_FieldName As String, ByVal aL_Caption As String, ByVal aL_Visible As Boolean, ByVal aL_VisibleIndex As Short, ByVal aL_FormatType As Byte, ByVal aL_Width As Integer)
        Try
            ' BeginUpdate is inside the Try and EndUpdate is in the Finally, so the tree list is
            ' unlocked even when adding the column fails.
            aL_TreeList.BeginUpdate()

            Dim aL_Col As TreeListColumn = aL_TreeList.Columns.Add()
            aL_Col.FieldName = aL_FieldName
            aL_Col.Name = aL_FieldName
            aL_Col.Caption = aL_Caption
            aL_Col.VisibleIndex = aL_VisibleIndex
            aL_Col.Visible = aL_Visible
            If aL_Width = 0 Then
                aL_Col.BestFit()
            Else
                aL_Col.Width = aL_Width
            End If
            If aL_FormatType = 1 Then 'Qty
                aL_Col.Format.FormatType = FormatType.Custom
                ' The decimal count comes from FormLauncher.ColorSchemeIndex. Example: with 2 the
                ' format is "n2", which in an en-US culture shows 1234.5 as 1,234.50.
                aL_Col.Format.FormatString = "n" & FormLauncher.ColorSchemeIndex.ToString
                aL_Col.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            ElseIf aL_FormatType = 2 Then
                aL_Col.Format.FormatType = FormatType.DateTime
                aL_Col.Format.FormatString = "{0:dd MMM yyyy}"
                aL_Col.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            End If
        Catch ex As Exception
            ShowTimedAlert("Grid Error : " + ex.Message.ToString(), 10000)
        Finally
            aL_TreeList.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Indices 0 to DataRowCount - 1 are passed straight to SetMasterRowExpanded as row handles.
    ''' BeginUpdate comes before the Try so EndUpdate always pairs with it, but any exception still
    ''' reaches the caller.
    ''' </summary>
    Public Shared Sub SetAllMasterRowsExpanded(ByVal aL_TableView As GridView, ByVal aL_Expanded As Boolean)
        aL_TableView.BeginUpdate()
        Try
            Dim aL_RowCount As Integer = aL_TableView.DataRowCount
            Dim I As Integer
            For I = 0 To aL_RowCount - 1
                aL_TableView.SetMasterRowExpanded(I, aL_Expanded)
            Next I
        Finally
            aL_TableView.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Like the other Format helpers without a Try, an unknown field name gives Columns a Nothing
    ''' and throws a NullReferenceException to the caller.
    ''' </summary>
    Public Shared Sub FormatNumericColumnRight(ByVal aL_TableView As GridView, ByVal aL_FieldName As String)
        aL_TableView.Columns(aL_FieldName).DisplayFormat.FormatType = FormatType.Custom
        ' The decimals come from FormLauncher.ColorSchemeIndex, the same source AddTreeListColumn
        ' uses for its numeric columns.
        aL_TableView.Columns(aL_FieldName).DisplayFormat.FormatString = "n" & FormLauncher.ColorSchemeIndex.ToString
        aL_TableView.Columns(aL_FieldName).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    End Sub

    Public Shared Sub FormatAlternateNumericColumn(ByVal aL_TableView As GridView, ByVal aL_FieldName As String)
        aL_TableView.Columns(aL_FieldName).DisplayFormat.FormatType = FormatType.Custom
        ' This differs from FormatNumericColumnRight only in taking its decimals from
        ' FormLauncher.DiscountPrecision.
        aL_TableView.Columns(aL_FieldName).DisplayFormat.FormatString = "n" & FormLauncher.DiscountPrecision.ToString
        aL_TableView.Columns(aL_FieldName).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    End Sub

    Public Shared Sub FormatNumericColumnDecimals(ByVal aL_TableView As GridView, ByVal aL_FieldName As String, ByVal aL_Decimal_Places As Byte)
        aL_TableView.Columns(aL_FieldName).DisplayFormat.FormatType = FormatType.Custom
        aL_TableView.Columns(aL_FieldName).DisplayFormat.FormatString = "n" & aL_Decimal_Places.ToString
        aL_TableView.Columns(aL_FieldName).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    End Sub

    ''' <summary>
    ''' This uses FormatType.Numeric with a composite string, e.g. 3 decimals gives "{0:n3}". The
    ''' two helpers above use FormatType.Custom with a bare "n3".
    ''' </summary>
    Public Shared Sub FormatColumnAsNumber(ByVal aL_TableView As GridView, ByVal aL_FieldName As String, ByVal aL_Decimal_Places As Byte)
        aL_TableView.Columns(aL_FieldName).DisplayFormat.FormatType = FormatType.Numeric
        aL_TableView.Columns(aL_FieldName).DisplayFormat.FormatString = "{0:n" & aL_Decimal_Places.ToString & "}"
        aL_TableView.Columns(aL_FieldName).AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    End Sub

    Public Shared Sub FormatColumnAsDate(ByVal aL_TableView As GridView, ByVal aL_FieldName As String)
        aL_TableView.Columns(aL_FieldName).DisplayFormat.FormatType = FormatType.DateTime
        aL_TableView.Columns(aL_FieldName).DisplayFormat.FormatString = "{0:dd MMM yyyy}"
    End Sub

    ''' <summary>
    ''' A new RepositoryItemDateEdit is created on each call, and the same day-month-year pattern is
    ''' used for editing and for display.
    ''' </summary>
    Public Shared Sub AssignDateEditor(ByVal aL_TableView As GridView, ByVal aL_FieldName As String)
        Try
            Dim ri As New RepositoryItemDateEdit
            ri.EditFormat.FormatType = FormatType.DateTime
            ri.EditFormat.FormatString = "{0:dd MMM yyyy}"
            ri.DisplayFormat.FormatType = FormatType.DateTime
            ri.DisplayFormat.FormatString = "{0:dd MMM yyyy}"
            aL_TableView.Columns(aL_FieldName).ColumnEdit = ri
        Catch ex As Exception
            ShowTimedAlert("Grid Error : " + ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' A new Font is built from the header's current family and size, so only the style changes,
    ''' and it becomes Bold alone.
    ''' </summary>
    Public Shared Sub MakeColumnHeaderBold(ByVal aL_TableView As GridView, ByVal aL_FieldName As String)
        aL_TableView.Columns(aL_FieldName).AppearanceHeader.Font = _
             New System.Drawing.Font(aL_TableView.Columns(aL_FieldName).AppearanceHeader.Font.FontFamily, aL_TableView.Columns(aL_FieldName).AppearanceHeader.Font.Size, _
             FontStyle.Bold)
    End Sub

    ''' <summary>
    ''' Copies the selected rows into a new table with the source schema. When the DataSource is not
    ''' a DataView, the result is an empty table with no columns. Clone copies columns only, and
    ''' rows are added from ItemArray, so the result is independent of the grid.
    ''' </summary>
    Public Shared Function GetSelectedRowsAsTable(ByVal aL_TableView As GridView) As DataTable
        Dim aDT_Clone As New DataTable
        If TypeOf (aL_TableView.DataSource) Is DataView Then
            Dim aDT As DataTable = (CType(aL_TableView.DataSource, DataView)).Table 'DataTable
            aDT_Clone = aDT.Clone()
            'cari baris dalam GridView yang dipilih cth 5 baris
            Dim selectedRows() As Integer = aL_TableView.GetSelectedRows()
            For G As Integer = 0 To selectedRows.Length - 1
                Dim selectedRowHandle As Integer = selectedRows(G)
                Dim dRow As DataRow = aL_TableView.GetDataRow(selectedRowHandle) 'cari dataeow
                aDT_Clone.Rows.Add(dRow.ItemArray)
            Next G
            ' AcceptChanges marks the copied rows Unchanged, so the copy does not look like new
            ' rows to code that checks RowState.
            aDT_Clone.AcceptChanges()
        End If
        Return aDT_Clone
    End Function

    ''' <summary>
    ''' Returns Nothing for a Nothing view. With no enabled, non-empty filter, it returns the
    ''' DataSource itself through TryCast, which also gives Nothing when the source is not a
    ''' DataView.
    ''' </summary>
    Public Shared Function GetFilteredDataView(ByVal aL_View As ColumnView) As DataView
        If aL_View Is Nothing Then Return Nothing
        If aL_View.ActiveFilter Is Nothing OrElse Not aL_View.ActiveFilterEnabled OrElse aL_View.ActiveFilter.Expression = String.Empty Then Return TryCast(aL_View.DataSource, DataView)

        Dim aDT As DataTable = (CType(aL_View.DataSource, DataView)).Table
        ' The new view spans the whole underlying table and takes only the filter, so any Sort on
        ' the source DataView is not carried over.
        Dim filteredView As New DataView(aDT)
        ' CriteriaToWhereClauseHelper.GetDataSetWhere turns the grid's filter criteria into a
        ' RowFilter string in DataSet syntax.
        filteredView.RowFilter = CriteriaToWhereClauseHelper.GetDataSetWhere(aL_View.ActiveFilterCriteria)
        Return filteredView
    End Function

    Public Shared Function GetActiveFilterExpression(ByVal aL_View As ColumnView) As String
        Dim bilQuery As String = String.Empty
        ' Uses the same three checks as GetFilteredDataView, so both agree on when a filter counts
        ' as active. Without one, the result is empty.
        If aL_View.ActiveFilter IsNot Nothing AndAlso aL_View.ActiveFilterEnabled AndAlso aL_View.ActiveFilter.Expression <> String.Empty Then
            bilQuery = aL_View.ActiveFilter.Expression
        End If
        Return bilQuery
    End Function

    ''' <summary>
    ''' Builds a DataView-style sort string from the view's sort columns, in their sort order.
    ''' Example: Name ascending then Date descending gives "[Name] ASC, [Date] DESC". No sort
    ''' columns give an empty string.
    ''' </summary>
    Public Shared Function GetSortDescription(ByVal aL_View As ColumnView) As String
        Dim gridOrder As String = String.Empty
        For Each columnInfo As GridColumnSortInfo In aL_View.SortInfo
            gridOrder += String.Format("[{0}]", columnInfo.Column.FieldName)
            If columnInfo.SortOrder = ColumnSortOrder.Descending Then
                gridOrder += " DESC"
            Else
                gridOrder += " ASC"
            End If
            gridOrder += ", "
        Next
        ' Trimming commas and spaces from the end removes the last ", " separator.
        Return gridOrder.TrimEnd(New Char() {","c, " "c})
    End Function

    Public Shared Function LoadReportLayout(ByVal aL_FileLoc As String, ByVal aL_FileLoc_Default As Boolean) As XtraReport
        Try
            Dim aL_FileReportLoad As String = String.Empty
            ' With the default flag, the given name is combined with MainMenuHelper.UserName
            ' through AppHelper.CombinePathSegments. Otherwise it is used as a full path.
            If aL_FileLoc_Default Then
                aL_FileReportLoad = AppHelper.CombinePathSegments(MainMenuHelper.UserName, aL_FileLoc)
            Else
                aL_FileReportLoad = aL_FileLoc
            End If

            If File.Exists(aL_FileReportLoad) Then
                Dim xrl_xrpt As New XtraReport
                xrl_xrpt.LoadLayout(aL_FileReportLoad)
                Return xrl_xrpt
            End If

            ' A missing file shows an error box and returns Nothing, so callers must check the
            ' result before using it.
            XtraMessageBox.Show(String.Format(TranslationModule.Translate("Fail '{0}' tidak wujud."), aL_FileReportLoad), TranslationModule.Translate("Papar Laporan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        Catch ex As Exception
            XtraMessageBox.Show("Error : " + ex.Message.ToString(), TranslationModule.Translate("Papar Laporan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function

    Public Shared Function BuildSuperToolTip(ByVal aL_Title As String, ByVal aL_Content As String, ByVal aL_Footer As String, ByVal bL_Footer_Separator As Boolean) As SuperToolTip
        Try
            ' A title alone is not enough: empty content and an empty footer return Nothing. And
            ' evaluates both sides, so a Nothing argument throws and the Catch also returns
            ' Nothing.
            If aL_Content.Length = 0 And aL_Footer.Length = 0 Then Return Nothing
            Dim aL_SuperToolTip As New SuperToolTip
            Dim superToolTipSetupArgs1 As New SuperToolTipSetupArgs
            superToolTipSetupArgs1.Title.Text = aL_Title
            superToolTipSetupArgs1.Contents.Text = aL_Content
            superToolTipSetupArgs1.Footer.Text = aL_Footer
            If bL_Footer_Separator Then superToolTipSetupArgs1.ShowFooterSeparator = True
            ' Every tooltip built here shows the image from ImageResources.GetBitmap48 beside its
            ' content.
            superToolTipSetupArgs1.Contents.Image = ImageResources.GetBitmap48()
            aL_SuperToolTip.Setup(superToolTipSetupArgs1)
            Return aL_SuperToolTip
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The first count sets the decimals shown while editing, the second those shown otherwise.
    ''' Example: 4 and 2 show 1.2345 in the editor and 1.23 in the cell. Null input is not allowed.
    ''' </summary>
    Public Shared Function CreateFormattedTextEdit(ByVal aL_Decimal_Places As Byte, ByVal aL_Decimal_Places2 As Byte) As RepositoryItemTextEdit
        Dim ri_f_x As New RepositoryItemTextEdit
        ri_f_x.AllowNullInput = DefaultBoolean.False
        ri_f_x.EditFormat.FormatType = FormatType.Numeric
        ri_f_x.EditFormat.FormatString = "{0:n" & aL_Decimal_Places.ToString & "}"
        ri_f_x.DisplayFormat.FormatType = FormatType.Numeric
        ri_f_x.DisplayFormat.FormatString = "{0:n" & aL_Decimal_Places2.ToString & "}"
        Return ri_f_x
    End Function

    ''' <summary>
    ''' Same as CreateFormattedTextEdit but with bare "n" format strings, e.g. "n4" instead of
    ''' "{0:n4}".
    ''' </summary>
    Public Shared Function CreatePrecisionTextEdit(ByVal aL_Decimal_Places As Byte, ByVal aL_Decimal_Places2 As Byte) As RepositoryItemTextEdit
        Dim ri_f_x As New RepositoryItemTextEdit
        ri_f_x.AllowNullInput = DefaultBoolean.False
        ri_f_x.EditFormat.FormatType = FormatType.Numeric
        ri_f_x.EditFormat.FormatString = "n" & aL_Decimal_Places.ToString
        ri_f_x.DisplayFormat.FormatType = FormatType.Numeric
        ri_f_x.DisplayFormat.FormatString = "n" & aL_Decimal_Places2.ToString
        Return ri_f_x
    End Function

    ''' <summary>
    ''' The numeric mask limits typing to aL_Decimal_Places decimals. Example: 2 gives mask "n2".
    ''' Because the mask also serves as the display format, the value shows with those decimals too.
    ''' </summary>
    Public Shared Sub ApplyNumericMask(ByVal aFr_TextEdit As TextEdit, ByVal aL_Decimal_Places As Byte, ByVal aL_Decimal_Places2 As Byte)
        aFr_TextEdit.Properties.Mask.MaskType = MaskType.Numeric
        aFr_TextEdit.Properties.Mask.EditMask = "n" & aL_Decimal_Places.ToString
        aFr_TextEdit.Properties.Mask.IgnoreMaskBlank = True
        aFr_TextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
    End Sub

    ''' <summary>
    ''' Each character shows as "*". A MaxLength is set only when above zero, so 0 or a negative
    ''' value keeps the editor's default limit.
    ''' </summary>
    Public Shared Function CreatePasswordTextEdit(ByVal aL_AllowNullInput As Boolean, ByVal aL_MaxLength As Integer) As RepositoryItemTextEdit
        Dim ri_f_x As New RepositoryItemTextEdit
        ri_f_x.PasswordChar = "*"c
        ri_f_x.AllowNullInput = If(aL_AllowNullInput, DefaultBoolean.True, DefaultBoolean.False)
        If aL_MaxLength > 0 Then ri_f_x.MaxLength = aL_MaxLength
        Return ri_f_x
    End Function

    ''' <summary>
    ''' Same as CreatePasswordTextEdit but without the password character, so the text stays
    ''' visible.
    ''' </summary>
    Public Shared Function CreateTextEditWithMaxLength(ByVal aL_AllowNullInput As Boolean, ByVal aL_MaxLength As Integer) As RepositoryItemTextEdit
        Dim ri_f_x As New RepositoryItemTextEdit
        ri_f_x.AllowNullInput = If(aL_AllowNullInput, DefaultBoolean.True, DefaultBoolean.False)
        If aL_MaxLength > 0 Then ri_f_x.MaxLength = aL_MaxLength
        Return ri_f_x
    End Function

End Class
