' Shared helpers for DevExpress grids and editors: they move focus within a GridView, join cell
' values into delimited text, and fill combo box and lookup editors from lists or database
' readers. The join methods share one pattern. They strip two fixed fragments from the field name
' to find the column. They walk the selected rows or all data rows and append each value plus a
' separator. Then they trim the trailing separator and may add surrounding text built from
' CallerVerifier.GetString2. Most failures are caught and turned into an empty string, -1 or a
' ShowTimedAlert message, so callers see no exception. The combo loaders all cap DropDownRows at
' the smaller of the item count and a caller-supplied maximum.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraSplashScreen
Imports System.Security.Cryptography
Imports System.Data.OleDb
Imports DevExpress.XtraPrinting
Imports System.Net.Mail

Partial Public NotInheritable Class GridHelper

#Region "DevEX"
    ''' <summary>
    ''' Moves focus to row handle 0 only when focus is on a later row, then returns that row's value
    ''' for the field. If focus is already on row 0 or on a negative handle, it returns -1 and
    ''' leaves the focus alone. Any failure also gives -1, including a cell value that cannot
    ''' convert to Integer, because the implicit conversion in the Return throws inside the Try.
    ''' </summary>
    Public Shared Function FocusFirstRowAndGetInt(view As GridView, ByVal fieldName As String) As Integer
        Try
            ' These two Replace calls remove fixed fragments from the field name so that it
            ' matches the column's field name; every method here that cleans names uses the same
            ' pair.
            fieldName = fieldName.Replace(CallerVerifier.GetString2(-1144185877), String.Empty)
            fieldName = fieldName.Replace(CallerVerifier.GetString2(-1144186110), String.Empty)
            ' For example, with focus on handle 5 the selection is cleared, focus jumps to 0, and
            ' that row is selected and scrolled into view. With focus on 0 the Else branch returns
            ' -1.
            If view.FocusedRowHandle > 0 Then
                view.ClearSelection()
                view.FocusedRowHandle = 0
                view.SelectRow(view.FocusedRowHandle)
                view.MakeRowVisible(view.FocusedRowHandle)
                ' GetRowCellValue returns Object, and it is converted to Integer on return;
                ' Nothing converts to 0 rather than -1.
                Return view.GetRowCellValue(view.FocusedRowHandle, fieldName)
            Else
                Return -1
            End If
        Catch
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Mirror of FocusFirstRowAndGetInt for the last row: it jumps to RowCount - 1 unless focus is
    ''' already there, and returns that row's value or -1.
    ''' </summary>
    Public Shared Function FocusLastRowAndGetInt(view As GridView, ByVal fieldName As String) As Integer
        Try
            fieldName = fieldName.Replace(CallerVerifier.GetString2(-1144185877), String.Empty)
            fieldName = fieldName.Replace(CallerVerifier.GetString2(-1144186110), String.Empty)
            ' For example, with RowCount 10 and focus on 3, 4 < 10 holds and focus moves to 9.
            ' With focus already on 9, 10 < 10 fails and -1 is returned. An empty view gives 0 + 1
            ' < 0 when focus is 0, so it also returns -1.
            If view.FocusedRowHandle + 1 < view.RowCount Then
                view.ClearSelection()
                view.FocusedRowHandle = view.RowCount - 1
                view.SelectRow(view.FocusedRowHandle)
                view.MakeRowVisible(view.FocusedRowHandle)
                Return view.GetRowCellValue(view.FocusedRowHandle, fieldName)
            Else
                Return -1
            End If
        Catch
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Focuses and selects the first data row whose cell in the cleaned field equals value, and
    ''' stops at that match. If the column does not exist it returns without touching the view. If
    ''' no row matches, the selection stays cleared but focus does not move, and any exception is
    ''' swallowed silently.
    ''' </summary>
    Public Shared Sub FocusRowByValue(view As GridView, ByVal value As String, ByVal fieldName As String)
        Try
            fieldName = fieldName.Replace(CallerVerifier.GetString2(-1144185877), String.Empty)
            fieldName = fieldName.Replace(CallerVerifier.GetString2(-1144186110), String.Empty)
            ' The loop below is skipped entirely when the field does not resolve to a column.
            Dim column As GridColumn = view.Columns.ColumnByFieldName(fieldName)
            If column Is Nothing Then Exit Sub
            view.ClearSelection()
            Dim rowCount As Integer = view.DataRowCount
            Dim i As Integer
            ' Loop indices 0 to DataRowCount - 1 are used directly as row handles, in display
            ' order.
            For i = 0 To rowCount - 1
                ' The DBNull test comes first because AndAlso short-circuits, so a null cell is
                ' never compared with the string. The comparison itself is late-bound between a
                ' String and the Object cell value.
                If Not IsDBNull(view.GetRowCellValue(i, column)) AndAlso value = view.GetRowCellValue(i, column) Then
                    view.FocusedRowHandle = i
                    view.SelectRow(view.FocusedRowHandle)
                    view.MakeRowVisible(view.FocusedRowHandle)
                    Exit Sub
                End If
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Builds one text fragment from the chosen field's values in all selected rows. Each value is
    ''' followed by a separator. The list is placed between pieces from GetString2 with the field
    ''' name in front, and one more piece is prepended at the end. A wait form is shown while it
    ''' works and is closed in Finally whatever the outcome. No column, no selection or any
    ''' exception all yield an empty string.
    ''' </summary>
    Public Shared Function JoinSelectedValuesInParentheses(ByVal view As GridView, ByVal fieldName As String) As String
        Dim text As String
        Try
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost, GetType(WaitForm), True, True, False)
            ' Two names are kept apart: cleanFieldName is used to find the column, while
            ' fieldName, possibly reformatted on the next line, is the text written into the
            ' output.
            Dim cleanFieldName As String = fieldName
            cleanFieldName = cleanFieldName.Replace(CallerVerifier.GetString2(-1144185877), String.Empty)
            cleanFieldName = cleanFieldName.Replace(CallerVerifier.GetString2(-1144186110), String.Empty)
            ' When the raw name contains a particular fragment, it is wrapped with a format
            ' template before being written into the result. The column lookup still uses the
            ' cleaned name.
            If fieldName.Contains(CallerVerifier.GetString2(-1144118488)) Then fieldName = String.Format(CallerVerifier.GetString2(-1144507451), fieldName)
            Dim column As GridColumn = view.Columns.ColumnByFieldName(cleanFieldName)
            If column Is Nothing Then
                Return String.Empty
            End If
            text = String.Empty
            If view.GetSelectedRows.Length = 0 Then
                Return String.Empty
            End If
            Dim row As Integer
            For Each row In view.GetSelectedRows
                ' Only Nothing is skipped here; DBNull and empty values are still appended with
                ' their separator.
                If view.GetRowCellValue(row, column) IsNot Nothing Then
                    text += view.GetRowCellValue(row, column) & CallerVerifier.GetString2(-1144066343)
                End If
            Next
            ' Exactly one character is removed from the end, so this step assumes the per-value
            ' separator is one character long. If no value was appended, text is empty, Remove(-1,
            ' 1) throws, and the Catch returns an empty string.
            text = (CallerVerifier.GetString2(-1144074022)) + fieldName + (CallerVerifier.GetString2(-1144129569)) + text.Remove(Len(text) - 1, 1) + (CallerVerifier.GetString2(-1144051193))
            If text.Length > 0 Then
                text = (CallerVerifier.GetString2(-1144252861)) + text
                Return text
            Else
                Return String.Empty
            End If
        Catch
            Return String.Empty
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Function
    ''' <summary>
    ''' Joins the selected rows' values for the field with the caller's separator and wraps the list
    ''' between two GetString2 pieces. Empty input, a missing column, no selection or an error all
    ''' return an empty string. The wait form is closed in Finally.
    ''' </summary>
    Public Shared Function JoinSelectedValuesQuoted(ByVal view As GridView, ByVal fieldName As String, ByVal separator As String) As String
        Dim text As String
        Try
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost, GetType(WaitForm), True, True, False)
            Dim cleanFieldName As String = fieldName
            cleanFieldName = cleanFieldName.Replace(CallerVerifier.GetString2(-1144185877), String.Empty)
            cleanFieldName = cleanFieldName.Replace(CallerVerifier.GetString2(-1144186110), String.Empty)
            If fieldName.Contains(CallerVerifier.GetString2(-1144118488)) Then fieldName = String.Format(CallerVerifier.GetString2(-1144507451), fieldName)
            ' This uses the Columns indexer rather than ColumnByFieldName; a name that resolves to
            ' nothing returns an empty string on the next check.
            Dim column As GridColumn = view.Columns(cleanFieldName)
            If column Is Nothing Then
                Return String.Empty
            End If
            text = String.Empty
            If view.GetSelectedRows.Length = 0 Then
                Return String.Empty
            End If
            Dim row As Integer
            For Each row In view.GetSelectedRows
                If view.GetRowCellValue(row, column) IsNot Nothing Then
                    text += view.GetRowCellValue(row, column) & separator
                End If
            Next
            If text.Length > 0 Then
                ' Len(separator) characters are removed, so separators of any length work. For
                ' example, the values A and B with ", " give "A, B, ", which is trimmed to "A, B"
                ' before the wrapping pieces are added.
                text = (CallerVerifier.GetString2(-1144074022)) + text.Remove(Len(text) - Len(separator), Len(separator)) + (CallerVerifier.GetString2(-1144100262))
                Return text
            Else
                Return String.Empty
            End If
        Catch
            Return String.Empty
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Function
    ''' <summary>
    ''' Joins integers with separator, and if wrap is True it passes the result through a GetString2
    ''' format template. For example, {1, 2, 3} with "," gives "1,2,3," and then "1,2,3". An empty
    ''' list returns an empty string and skips the wrap. A Nothing list throws on Count and is
    ''' caught as empty.
    ''' </summary>
    Public Shared Function JoinIntegerList(ByVal values As List(Of Integer), ByVal separator As String, ByVal wrap As Boolean) As String
        Try
            Dim result As String = String.Empty
            Dim i As Integer
            For i = 0 To values.Count - 1
                result += values(i) & separator
            Next
            If result.Length > 0 Then
                ' This removes exactly the trailing separator; with an empty separator,
                ' Remove(Length, 0) changes nothing.
                result = result.Remove(result.Length - separator.Length, separator.Length)
                If wrap = True Then
                    result = String.Format(CallerVerifier.GetString2(-1144507439), result)
                End If
                Return result
            Else
                Return String.Empty
            End If
        Catch
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' The String overload of JoinIntegerList has the same trimming and wrapping. If every element
    ''' is an empty string and the separator is empty, the result stays empty and an empty string is
    ''' returned even when wrap is True.
    ''' </summary>
    Public Shared Function JoinIntegerList(ByVal values As List(Of String), ByVal separator As String, ByVal wrap As Boolean) As String
        Try
            Dim result As String = String.Empty
            Dim i As Integer
            For i = 0 To values.Count - 1
                result += values(i) & separator
            Next
            If result.Length > 0 Then
                result = result.Remove(result.Length - separator.Length, separator.Length)
                If wrap = True Then
                    result = String.Format(CallerVerifier.GetString2(-1144507439), result)
                End If
                Return result
            Else
                Return String.Empty
            End If
        Catch
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Joins the field's values from the selected rows with the separator and adds no surrounding
    ''' text. Unlike JoinSelectedValuesQuoted, it has no early return for an empty selection,
    ''' because an empty loop leaves text empty and the Else branch returns an empty string anyway.
    ''' </summary>
    Public Shared Function JoinSelectedColumnValues(ByVal view As GridView, ByVal fieldName As String, ByVal separator As String) As String
        Dim text As String
        Dim cleanFieldName As String
        Try
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost, GetType(WaitForm), True, True, False)
            cleanFieldName = fieldName
            cleanFieldName = cleanFieldName.Replace(CallerVerifier.GetString2(-1144185877), String.Empty)
            cleanFieldName = cleanFieldName.Replace(CallerVerifier.GetString2(-1144186110), String.Empty)
            ' The reformatted fieldName is not used after this point in this method; only
            ' cleanFieldName affects the result.
            If fieldName.Contains(CallerVerifier.GetString2(-1144118488)) Then fieldName = String.Format(CallerVerifier.GetString2(-1144507451), fieldName)
            Dim column As GridColumn = view.Columns(cleanFieldName)
            If column Is Nothing Then
                Return String.Empty
            End If
            text = String.Empty
            Dim row As Integer
            ' GetSelectedRows returns row handles, so the order follows the selection array
            ' DevExpress returns, not necessarily the display order.
            For Each row In view.GetSelectedRows
                If view.GetRowCellValue(row, column) IsNot Nothing Then
                    text += view.GetRowCellValue(row, column) & separator
                End If
            Next
            If text.Length > 0 Then
                text = text.Remove(Len(text) - Len(separator), Len(separator))
                Return text
            Else
                Return String.Empty
            End If
        Catch
            Return String.Empty
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Function
    ''' <summary>
    ''' Same as JoinSelectedColumnValues, but it walks every data row by index from 0 to
    ''' DataRowCount - 1 instead of the selection, so the output follows the view's current sort and
    ''' filter.
    ''' </summary>
    Public Shared Function JoinAllRowValues(ByVal view As GridView, ByVal fieldName As String, ByVal separator As String) As String
        Dim text As String
        Dim i As Integer
        Dim cleanFieldName As String
        Try
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost, GetType(WaitForm), True, True, False)
            cleanFieldName = fieldName
            cleanFieldName = cleanFieldName.Replace(CallerVerifier.GetString2(-1144185877), String.Empty)
            cleanFieldName = cleanFieldName.Replace(CallerVerifier.GetString2(-1144186110), String.Empty)
            If fieldName.Contains(CallerVerifier.GetString2(-1144118488)) Then fieldName = String.Format(CallerVerifier.GetString2(-1144507451), fieldName)
            Dim column As GridColumn = view.Columns(cleanFieldName)
            If column Is Nothing Then
                Return String.Empty
            End If
            text = String.Empty
            For i = 0 To view.DataRowCount - 1
                If view.GetRowCellValue(i, column) IsNot Nothing Then
                    text += view.GetRowCellValue(i, column) & separator
                End If
            Next
            If text.Length > 0 Then
                text = text.Remove(Len(text) - Len(separator), Len(separator))
                Return text
            Else
                Return String.Empty
            End If
        Catch
            Return String.Empty
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Function
    ''' <summary>
    ''' Joins all data rows' values for fieldName without cleaning the name and without a wait form.
    ''' Unlike the other join methods, it skips any value that AppHelper.IsNullOrEmptyValue flags
    ''' instead of only skipping Nothing.
    ''' </summary>
    Public Shared Function JoinAllColumnValues(ByVal view As GridView, ByVal fieldName As String, ByVal separator As String) As String
        Try
            Dim result As String = String.Empty
            Dim i As Integer
            For i = 0 To view.DataRowCount - 1
                ' The value read with the field-name overload decides inclusion. The appended
                ' value is then read again through the Columns indexer; both reads target the same
                ' field.
                If AppHelper.IsNullOrEmptyValue(view.GetRowCellValue(i, fieldName)) = False Then
                    result += view.GetRowCellValue(i, view.Columns(fieldName)) & separator
                End If
            Next
            If result.Length > 0 Then
                result = result.Remove(result.Length - separator.Length, separator.Length)
                Return result
            Else
                Return String.Empty
            End If
        Catch
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' For each selected row with a value, it appends a clause of the form piece + columnExpression
    ''' + piece + value + piece, where the pieces come from GetString2. The final four characters
    ''' are then removed and a leading piece is prepended. No wait form is shown, and an empty
    ''' result or any error returns an empty string.
    ''' </summary>
    Public Shared Function JoinSelectedValuesWithPrefix(ByVal view As GridView, ByVal fieldName As String, ByVal columnExpression As String) As String
        Dim text As String
        Dim cleanFieldName As String
        Try
            cleanFieldName = fieldName
            cleanFieldName = cleanFieldName.Replace(CallerVerifier.GetString2(-1144185877), String.Empty)
            cleanFieldName = cleanFieldName.Replace(CallerVerifier.GetString2(-1144186110), String.Empty)
            If fieldName.Contains(CallerVerifier.GetString2(-1144118488)) Then fieldName = String.Format(CallerVerifier.GetString2(-1144507451), fieldName)
            Dim column As GridColumn = view.Columns.ColumnByFieldName(cleanFieldName)
            If column Is Nothing Then
                Return String.Empty
            End If
            text = String.Empty
            Dim row As Integer
            For Each row In view.GetSelectedRows
                If view.GetRowCellValue(row, column) IsNot Nothing Then
                    ' Here columnExpression, not fieldName, is written into each clause; the
                    ' fieldName reformatted above is not used in the output.
                    text += (CallerVerifier.GetString2(-1144074022)) + columnExpression + (CallerVerifier.GetString2(-1144252835)) & view.GetRowCellValue(row, column) & (CallerVerifier.GetString2(-1144507475))
                End If
            Next
            If text.Length > 0 Then
                ' The last four characters are removed, so this step relies on the text appended
                ' after the final value ending in a four-character piece that should not be kept.
                text = (CallerVerifier.GetString2(-1144252861)) + text.Remove(text.Length - 4, 4)
                Return text
            Else
                Return String.Empty
            End If
        Catch
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Joins the selected rows' cells using either the formatted display text (useDisplayText True)
    ''' or the raw value. Each entry is followed by a GetString2 piece. The last three characters
    ''' are then removed, and the result is optionally wrapped between two more pieces.
    ''' </summary>
    Public Shared Function JoinSelectedDisplayTexts(ByVal view As GridView, ByVal fieldName As String, ByVal useDisplayText As Boolean, ByVal wrap As Boolean) As String
        Try
            Dim cleanFieldName As String = fieldName
            cleanFieldName = cleanFieldName.Replace(CallerVerifier.GetString2(-1144185877), String.Empty)
            cleanFieldName = cleanFieldName.Replace(CallerVerifier.GetString2(-1144186110), String.Empty)
            Dim column As GridColumn = view.Columns.ColumnByFieldName(cleanFieldName)
            If column Is Nothing Then
                Return String.Empty
            End If
            Dim result As String = String.Empty
            Dim row As Integer
            For Each row In view.GetSelectedRows
                If view.GetRowCellValue(row, column) IsNot Nothing Then
                    ' IIf evaluates both GetRowCellDisplayText and GetRowCellValue on every row
                    ' whichever branch is chosen, then returns the one selected by useDisplayText.
                    result += IIf(useDisplayText = True, view.GetRowCellDisplayText(row, column), view.GetRowCellValue(row, column)) & (CallerVerifier.GetString2(-1144126082))
                End If
            Next
            If result.Length > 0 Then
                If wrap = True Then
                    ' Three characters are removed here to drop the final separator piece, both
                    ' with and without wrap.
                    result = (CallerVerifier.GetString2(-1144507463)) + result.Remove(result.Length - 3, 3) + (CallerVerifier.GetString2(-1144507465))
                Else
                    result = result.Remove(result.Length - 3, 3)
                End If
                Return result
            Else
                Return String.Empty
            End If
        Catch
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Assembles command text from GetString2 pieces, column, source, filterColumn and filterValue,
    ''' and records it in AppHelper.LastReportPath before running it through
    ''' DataAccess2.ExecuteScalarString. The single string returned is split on semicolons, and each
    ''' part becomes a combo item, replacing existing items, with at most 12 visible rows and no
    ''' popup.
    ''' </summary>
    Public Shared Sub FillComboBoxFromCode(ByVal combo As ComboBoxEdit, ByVal source As String, ByVal column As String, ByVal filterColumn As String, ByVal filterValue As String)
        Try
            AppHelper.LastReportPath = (CallerVerifier.GetString2(-1144044582)) + column + (CallerVerifier.GetString2(-1144186086)) + source + (CallerVerifier.GetString2(-1144251270)) + filterColumn + (CallerVerifier.GetString2(-1144252835)) + filterValue + (CallerVerifier.GetString2(-1144100262))
            Dim result As String = DataAccess2.ExecuteScalarString(AppHelper.LastReportPath)
            ' A result of "a;b;" splits into "a", "b" and an empty string, so a trailing semicolon
            ' adds an empty item. A Nothing result throws here and shows the alert instead.
            Dim items As List(Of String) = result.Split(";"c).ToList
            FillComboBoxItems(combo, items, True, 12, False)
        Catch ex As Exception
            ' The alert shows the exception text for 10000, the value passed to ShowTimedAlert
            ' alongside the message.
            ShowTimedAlert((CallerVerifier.GetString2(-1144507507)) & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Adds items to the combo inside BeginUpdate/EndUpdate and can clear the old items first. It
    ''' optionally opens the popup, then sets the visible row count to the smaller of the new item
    ''' count and maxDropDownRows.
    ''' </summary>
    Public Shared Sub FillComboBoxItems(ByVal combo As ComboBoxEdit, ByVal items As List(Of String), ByVal clearItems As Boolean, ByVal maxDropDownRows As Byte, ByVal showPopup As Boolean)
        Try
            Dim comboItems As ComboBoxItemCollection = combo.Properties.Items
            comboItems.BeginUpdate()
            If clearItems = True Then
                comboItems.Clear()
            End If
            ' The inner Try makes EndUpdate always run, so the item collection is not left locked
            ' if Add throws. The popup opens only after the update has finished.
            Try
                For i = 0 To items.Count - 1
                    comboItems.Add(items(i))
                Next
            Finally
                comboItems.EndUpdate()
                If showPopup = True Then
                    combo.ShowPopup()
                End If
            End Try
            ' DropDownRows is based on items.Count, not the combo's total count. When clearItems
            ' is False, the combo may hold more items than this value allows for. For example, 5
            ' items with a maximum of 12 give 5, and 20 items give 12.
            If items.Count < maxDropDownRows Then
                combo.Properties.DropDownRows = items.Count
            Else
                combo.Properties.DropDownRows = maxDropDownRows
            End If
        Catch ex As Exception
            ShowTimedAlert((CallerVerifier.GetString2(-1144507495)) & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the first column of each row returned by query into the combo. DataAccess.IsDirty
    ''' chooses between a SqlDataReader from DataAccess and an OleDbDataReader from DataAccess2; the
    ''' two branches are otherwise the same. After loading, it optionally turns sorting on and caps
    ''' DropDownRows at the smaller of the items added and maxDropDownRows.
    ''' </summary>
    Public Shared Sub LoadComboBoxFromDatabase(ByVal combo As ComboBoxEdit, ByVal query As String, ByVal maxDropDownRows As Byte, ByVal clearItems As Boolean, ByVal extraItem As String, ByVal sorted As Boolean)
        Try
            Dim comboItems As ComboBoxItemCollection = combo.Properties.Items
            Dim itemCount As Integer = 0
            If DataAccess.IsDirty = True Then
                Using reader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, query, True)
                ' When the query returns no rows and clearItems is False, the combo is left
                ' untouched and even extraItem is not added. itemCount stays 0, so DropDownRows
                ' then becomes 0 for any positive maximum.
                If reader.HasRows OrElse clearItems = True Then
                    comboItems.BeginUpdate()
                    Try
                    If clearItems = True Then
                        comboItems.Clear()
                    End If
                    Do While reader.Read
                        ' Only column 0 of each record is read; other columns in the query are
                        ' ignored.
                        comboItems.Add(reader(0))
                        itemCount += 1
                    Loop
                    ' extraItem is appended after the database rows only when it is not Nothing;
                    ' an empty string is still added as an item.
                    If extraItem IsNot Nothing Then
                        comboItems.Add(extraItem)
                        itemCount += 1
                    End If
                    Finally
                    comboItems.EndUpdate()
                    End Try
                End If
                End Using
            Else
                ' Using disposes the reader on every path, including an exception that goes on to
                ' the Catch below.
                Using reader As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, query, True)
                If reader.HasRows OrElse clearItems = True Then
                    comboItems.BeginUpdate()
                    Try
                    If clearItems = True Then
                        comboItems.Clear()
                    End If
                    Do While reader.Read
                        comboItems.Add(reader(0))
                        itemCount += 1
                    Loop
                    If extraItem IsNot Nothing Then
                        comboItems.Add(extraItem)
                        itemCount += 1
                    End If
                    Finally
                    comboItems.EndUpdate()
                    End Try
                End If
                End Using
            End If
            ' Sorted is only ever set to True here; passing False leaves whatever Sorted value the
            ' combo already had.
            If sorted = True Then
                combo.Properties.Sorted = True
            End If
            ' itemCount counts only the items added by this call, including extraItem, and not
            ' items kept when clearItems is False.
            If itemCount < maxDropDownRows Then
                combo.Properties.DropDownRows = itemCount
            Else
                combo.Properties.DropDownRows = maxDropDownRows
            End If
        Catch ex As Exception
            ShowTimedAlert((CallerVerifier.GetString2(-1144507498)) & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Same as FillComboBoxItems but for a grid repository combo item, and without a popup option.
    ''' Errors are swallowed silently instead of producing an alert.
    ''' </summary>
    Public Shared Sub FillRepositoryComboBoxItems(ByVal item As RepositoryItemComboBox, ByVal items As List(Of String), ByVal clearItems As Boolean, ByVal maxDropDownRows As Byte)
        Try
            Dim comboItems As ComboBoxItemCollection = item.Items
            comboItems.BeginUpdate()
            If clearItems = True Then
                comboItems.Clear()
            End If
            Try
                For i = 0 To items.Count - 1
                    comboItems.Add(items(i))
                Next
            Finally
                comboItems.EndUpdate()
            End Try
            If items.Count < maxDropDownRows Then
                item.DropDownRows = items.Count
            Else
                item.DropDownRows = maxDropDownRows
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Reports whether the lookup repository item has a data source. An exception, such as from a
    ''' Nothing item, is caught and reported as False.
    ''' </summary>
    Public Shared Function HasLookUpDataSource(ByVal item As RepositoryItemLookUpEdit) As Boolean
        Try
            If item.DataSource Is Nothing Then
                Return False
            Else
                Return True
            End If
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Same check as HasLookUpDataSource, for a search lookup repository item.
    ''' </summary>
    Public Shared Function HasSearchLookUpDataSource(ByVal item As RepositoryItemSearchLookUpEdit) As Boolean
        Try
            If item.DataSource Is Nothing Then
                Return False
            Else
                Return True
            End If
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Repository-item version of LoadComboBoxFromDatabase. It has the same IsDirty choice of
    ''' reader, reads only the first column, and follows the same rule that no rows with clearItems
    ''' False leaves the items unchanged. Sorting and the DropDownRows cap are handled the same way.
    ''' </summary>
    Public Shared Sub LoadRepositoryComboBoxFromDatabase(ByVal item As RepositoryItemComboBox, ByVal query As String, ByVal maxDropDownRows As Byte, ByVal clearItems As Boolean, ByVal extraItem As String, ByVal sorted As Boolean)
        Try
            Dim itemCount As Integer = 0
            If DataAccess.IsDirty = True Then
                Using reader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, query, True)
                If reader.HasRows OrElse clearItems = True Then
                    ' The items collection is fetched inside each branch only when it will
                    ' actually be changed.
                    Dim comboItems As ComboBoxItemCollection = item.Items
                    comboItems.BeginUpdate()
                    Try
                    If clearItems = True Then
                        comboItems.Clear()
                    End If
                    Do While reader.Read
                        comboItems.Add(reader(0))
                        itemCount += 1
                    Loop
                    If extraItem IsNot Nothing Then
                        comboItems.Add(extraItem)
                        itemCount += 1
                    End If
                    Finally
                    comboItems.EndUpdate()
                    End Try
                End If
                End Using
            Else
                Using reader As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, query, True)
                If reader.HasRows OrElse clearItems = True Then
                    Dim comboItems As ComboBoxItemCollection = item.Items
                    comboItems.BeginUpdate()
                    Try
                    If clearItems = True Then
                        comboItems.Clear()
                    End If
                    Do While reader.Read
                        comboItems.Add(reader(0))
                        itemCount += 1
                    Loop
                    If extraItem IsNot Nothing Then
                        comboItems.Add(extraItem)
                        itemCount += 1
                    End If
                    Finally
                    comboItems.EndUpdate()
                    End Try
                End If
                End Using
            End If
            If sorted = True Then
                item.Sorted = True
            End If
            If itemCount < maxDropDownRows Then
                item.DropDownRows = itemCount
            Else
                item.DropDownRows = maxDropDownRows
            End If
        Catch ex As Exception
            ShowTimedAlert((CallerVerifier.GetString2(-1144507540)) & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Binds a list of LookUpItem objects to a lookup repository item. The old data source is
    ''' detached first. When the item has no visible columns, it builds a hidden value column, a
    ''' display column and any comma-separated extra columns, then caps DropDownRows. An empty list
    ''' leaves the member names set with no data source. Errors are reported through ShowTimedAlert.
    ''' </summary>
    Public Shared Sub BindLookUpEdit(ByVal item As RepositoryItemLookUpEdit, ByVal items As List(Of LookUpItem), ByVal valueMember As String, ByVal displayMember As String, ByVal extraColumns As String, ByVal allowSearch As Boolean, ByVal maxDropDownRows As Byte)
        Try
            ' The old binding is cleared before the member names change, so the new ValueMember
            ' and DisplayMember are never applied while the previous list is still bound.
            If item.DataSource IsNot Nothing Then
                item.DataSource = Nothing
            End If
            If items.Count > 0 Then
                item.ValueMember = valueMember
                item.DisplayMember = displayMember
                item.DataSource = items
                ' Columns are built only on the first binding, when none are visible; later calls
                ' reuse the existing column set even if extraColumns differs.
                If item.Columns.VisibleCount = 0 Then
                    Dim i As Integer
                    With item.Columns
                        ' The value column is added at width 0 and then hidden. It stays at index
                        ' 0, which puts the display column at index 1.
                        .Add(New LookUpColumnInfo(valueMember, 0))
                        item.Columns(0).Visible = False
                        .Add(New LookUpColumnInfo(displayMember))
                        ' extraColumns must not be Nothing, because Length would throw and the
                        ' alert would show. An empty string means only the value and display
                        ' columns.
                        If extraColumns.Length > 0 Then
                            Dim columnNames() As String = extraColumns.Split(","c)
                            For i = 0 To columnNames.Length - 1
                                .Add(New LookUpColumnInfo(columnNames(i)))
                            Next
                            item.BestFitMode = BestFitMode.BestFitResizePopup
                            item.HeaderClickMode = HeaderClickMode.AutoSearch
                            ' With extra columns, allowSearch True keeps searching inside the
                            ' popup, and False switches to AutoFilter. Without extra columns,
                            ' AutoFilter is always used and clicking a header sorts instead of
                            ' searching.
                            If allowSearch = True Then
                                item.SearchMode = SearchMode.OnlyInPopup
                            Else
                                item.SearchMode = SearchMode.AutoFilter
                            End If
                        Else
                            item.BestFitMode = BestFitMode.BestFitResizePopup
                            item.HeaderClickMode = HeaderClickMode.SortColumn
                            item.SearchMode = SearchMode.AutoFilter
                        End If
                    End With
                End If
                ' Index 1 is the display column when this method built the columns; if columns
                ' already existed, it is whatever column sits second.
                item.AutoSearchColumnIndex = 1
                ' For example, 3 items with a maximum of 10 show 3 rows, and 40 items show 10.
                If items.Count < maxDropDownRows Then
                    item.DropDownRows = items.Count
                Else
                    item.DropDownRows = maxDropDownRows
                End If
            Else
                item.ValueMember = valueMember
                item.DisplayMember = displayMember
                item.DataSource = Nothing
            End If
            ' NullText is cleared on every path that reaches this line, so an empty value shows as
            ' blank instead of the editor's default null text.
            item.NullText = String.Empty
        Catch ex As Exception
            ShowTimedAlert((CallerVerifier.GetString2(-1144507526)) & ex.Message.ToString, 10000)
        End Try
    End Sub

#End Region

End Class
