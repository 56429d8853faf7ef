' Builds one statement string from a form's editor controls, turns single editor values into text
' fragments, and supplies small helpers for row counts, combo filling and grid row lookup.
' BuildFilterClause walks the controls by index, alongside columns.Fields, Sorts, Widths and
' Alignments. For each changed, non-key field it appends a fragment shaped by the control's
' runtime type name, then ends with a comparison of keyField to keyValue. EscapeText and
' GetOperatorCode serve only that builder. Several methods catch every exception and return an
' empty string, 0, 1 or -1 instead.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns

Partial Public NotInheritable Class DataAccess

    ''' <summary>
    ''' Expects controls and the column lists to line up by index, with the old and new value lists
    ''' also lined up when they are given; controls.Count bounds the loop. Every path returns a
    ''' String. An empty result means no field was written, a numeric entry was rejected, or an
    ''' exception occurred.
    ''' </summary>
    Public Shared Function BuildFilterClause(ByVal form As XtraForm, ByVal tableName As String, ByVal keyField As String, ByVal columns As ProcessingState.ColumnLists, ByVal controls As List(Of Control), ByVal keyValue As Integer, ByVal oldValues As List(Of String), ByVal newValues As List(Of String), ByVal extra As String, ByVal dateTimeFields As String) As Object
        Try
            ' When no old values are given, chk makes every non-key field that has a control count
            ' as changed.
            Dim chk As Boolean = False
            ' Counts the fields appended; at zero the method returns an empty string and no key
            ' clause is added.
            Dim sh As Short = 0
            If oldValues Is Nothing Then chk = True
            ' The statement opens with fixed text placed around tableName, and field fragments
            ' follow it.
            Dim sql As String = CallerVerifier.GetString2(-1144251236) & tableName & CallerVerifier.GetString2(-1144251282)
            Dim ctl As TextEdit
            Dim chkbox As CheckEdit

            For i1 As Integer = 0 To controls.Count - 1

                ' The key field is never written here, because it only appears in the closing
                ' comparison.
                If Not columns.Fields(i1) = keyField And Not controls(i1) Is Nothing Then
                    Dim chkval As Boolean
                    If chk = True Then
                        chkval = True
                    ElseIf Not oldValues(i1) = newValues(i1) Then
                        chkval = True
                    Else
                        chkval = False
                    End If
                    If chkval Then

                        sh += 1
                        ' If the field name already contains the fragment that would otherwise go
                        ' in front of it, the name is used as it is with one suffix. Otherwise the
                        ' fragment is added in front and a different suffix follows, so the name
                        ' is never wrapped twice.
                        If columns.Fields(i1).ToString.Contains(CallerVerifier.GetString2(-1144185877)) Then
                            sql += columns.Fields(i1) & CallerVerifier.GetString2(-1144506537)
                        Else
                            sql += CallerVerifier.GetString2(-1144185877) & columns.Fields(i1) & CallerVerifier.GetString2(-1144506579)
                        End If
                        Dim et = controls(i1)
                        If et Is Nothing Then Continue For
                        ' ControlTypeName is not declared in this method, so the value persists
                        ' outside the call. Branches match on the exact runtime type name, and a
                        ' control whose name matches no branch appends no value fragment.
                        ControlTypeName = et.GetType.Name
                        If ControlTypeName = CallerVerifier.GetString2(-1144134014) Or ControlTypeName = CallerVerifier.GetString2(-1144134073) Or ControlTypeName = CallerVerifier.GetString2(-1144134064) _
                            Or ControlTypeName = CallerVerifier.GetString2(-1144134111) Or ControlTypeName = CallerVerifier.GetString2(-1144134096) Then

                            ' These four Sorts values are the same set that GetOperatorCode maps
                            ' to 3. Empty text writes a fixed fragment, and numeric text is
                            ' written without quotes.
                            If columns.Sorts(i1) = CallerVerifier.GetString2(-1144460547) Or columns.Sorts(i1) = CallerVerifier.GetString2(-1144460598) _
                                Or columns.Sorts(i1) = CallerVerifier.GetString2(-1144506416) Or columns.Sorts(i1) = CallerVerifier.GetString2(-1144460776) Then

                                ctl = controls(i1)
                                If et.Text.Length = 0 Then
                                    sql += CallerVerifier.GetString2(-1144506462)
                                Else
                                    If Not IsNumeric(et.Text) Then
                                        ' The warning names the column through
                                        ' columns.Alignments(i1) and shows the rejected text.
                                        ' Returning an empty string abandons the whole statement,
                                        ' including fields already appended.
                                        XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144518879)), CallerVerifier.GetString2(-1144185877) & columns.Alignments(i1).ToString & CallerVerifier.GetString2(-1144506579) & et.Text), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        Return String.Empty
                                    End If
                                    ' This branch reads EditValue through
                                    ' AppHelper.NormalizeDecimalPoint, while the next group
                                    ' rewrites the raw text directly.
                                    sql += AppHelper.NormalizeDecimalPoint(ctl.EditValue.ToString) & CallerVerifier.GetString2(-1144066343)
                                End If
                            ElseIf columns.Sorts(i1) = CallerVerifier.GetString2(-1144506439) Or columns.Sorts(i1) = CallerVerifier.GetString2(-1144460602) Or columns.Sorts(i1) = CallerVerifier.GetString2(-1144460580) _
                                Or columns.Sorts(i1) = CallerVerifier.GetString2(-1144460627) Or columns.Sorts(i1) = CallerVerifier.GetString2(-1144460609) Then

                                ' Three of these five Sorts values also map to 2 in
                                ' GetOperatorCode. The empty-value fragment used here is the same
                                ' one that date, lookup and combo branches write for empty values.
                                If et.Text.Length = 0 Then
                                    sql += CallerVerifier.GetString2(-1144506517)
                                Else
                                    If Not IsNumeric(et.Text) Then
                                        XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144518879)), CallerVerifier.GetString2(-1144185877) & columns.Alignments(i1).ToString & CallerVerifier.GetString2(-1144506579) & et.Text), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        Return String.Empty
                                    End If
                                    ' A comma becomes a point, so "1,5" is written as 1.5 followed
                                    ' by the separator.
                                    sql += et.Text.Replace(","c, "."c) & CallerVerifier.GetString2(-1144066343)
                                End If
                            ElseIf columns.Sorts(i1) = CallerVerifier.GetString2(-1144506521) Or columns.Sorts(i1) = CallerVerifier.GetString2(-1144460662) Then
                                ' Text equal to one fixed value writes the empty-value fragment.
                                ' Any other text is escaped and placed between the same opening
                                ' and closing fragments that dates use.
                                sql += IIf(et.Text = CallerVerifier.GetString2(-1144460646), CallerVerifier.GetString2(-1144506517), CallerVerifier.GetString2(-1144460651) & EscapeText(et.Text) & CallerVerifier.GetString2(-1144460676))
                            Else
                                If et.Text.Length = 0 Then
                                    ' For other Sorts values, empty text picks between two
                                    ' fragments depending on whether columns.Widths(i1) equals a
                                    ' fixed value.
                                    If columns.Widths(i1) = CallerVerifier.GetString2(-1144129202) Then
                                        sql += CallerVerifier.GetString2(-1144506517)
                                    Else
                                        sql += CallerVerifier.GetString2(-1144506535)
                                    End If
                                Else
                                    ' This assignment changes the text shown in the control
                                    ' itself, not only the value copied into the statement.
                                    If et.Text = CallerVerifier.GetString2(-1144460722) Then et.Text = String.Empty
                                    ' The same replacement as EscapeText is applied inline, but
                                    ' the result sits between a different pair of fragments from
                                    ' the date branch.
                                    sql += CallerVerifier.GetString2(-1144129864) & et.Text.Replace(CallerVerifier.GetString2(-1144101247), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144016215)
                                End If
                            End If
                        ElseIf ControlTypeName = CallerVerifier.GetString2(-1144134046) Then
                            chkbox = controls(i1)
                            ' A checked box writes 1 and an unchecked box writes 0, each followed
                            ' by the separator.
                            sql += IIf(chkbox.Checked, 1, 0) & CallerVerifier.GetString2(-1144066343)
                        ElseIf ControlTypeName = CallerVerifier.GetString2(-1144134143) Then
                            Dim dt As DateEdit = controls(i1)
                            If AppHelper.IsNullOrEmptyValue(dt.EditValue) Then
                                sql += CallerVerifier.GetString2(-1144506517)
                            ElseIf dateTimeFields.Contains(CStr(columns.Fields(i1))) Then
                                sql += CallerVerifier.GetString2(-1144460651) & Format(dt.EditValue, CallerVerifier.GetString2(-1144460732)) & CallerVerifier.GetString2(-1144460676)
                            Else
                                ' Fields not in the list are formatted as a short date, which
                                ' follows the current culture.
                                sql += CallerVerifier.GetString2(-1144460651) & FormatDateTime(dt.EditValue, Microsoft.VisualBasic.DateFormat.ShortDate) & CallerVerifier.GetString2(-1144460676)
                            End If
                        ElseIf ControlTypeName = CallerVerifier.GetString2(-1144134126) Then
                            Dim nu As TimeEdit = controls(i1)
                            ' Time text is always escaped and quoted, even when it is empty.
                            sql += CallerVerifier.GetString2(-1144101247) & EscapeText(nu.Text) & CallerVerifier.GetString2(-1144016215)
                        ElseIf ControlTypeName = CallerVerifier.GetString2(-1144133997) Then
                            Dim alk As LookUpEdit = controls(i1)
                            If AppHelper.IsNullOrEmptyValue(alk.EditValue) Then
                                sql += CallerVerifier.GetString2(-1144506517)
                            Else
                                ' Numeric lookup values are written bare, so 42 becomes 42 plus
                                ' the separator. Anything else is escaped and quoted.
                                If IsNumeric(alk.EditValue) Then
                                    sql += String.Empty & alk.EditValue & CallerVerifier.GetString2(-1144066343)
                                Else
                                    sql += CallerVerifier.GetString2(-1144101247) & EscapeText(alk.EditValue) & CallerVerifier.GetString2(-1144016215)
                                End If
                            End If
                        ElseIf ControlTypeName = CallerVerifier.GetString2(-1144133641) Then
                            Dim alk As SearchLookUpEdit = controls(i1)
                            If AppHelper.IsNullOrEmptyValue(alk.EditValue) Then
                                sql += CallerVerifier.GetString2(-1144506517)
                            Else
                                If IsNumeric(alk.EditValue) Then
                                    sql += String.Empty & alk.EditValue & CallerVerifier.GetString2(-1144066343)
                                Else
                                    sql += CallerVerifier.GetString2(-1144101247) & EscapeText(alk.EditValue) & CallerVerifier.GetString2(-1144016215)
                                End If
                            End If
                        ElseIf ControlTypeName = CallerVerifier.GetString2(-1144134030) Then
                            Dim alk As ComboBoxEdit = controls(i1)
                            If AppHelper.IsNullOrEmptyValue(alk.EditValue) Then
                                sql += CallerVerifier.GetString2(-1144506517)
                            Else
                                ' Only operator code 2 lets a combo value go out unquoted. Every
                                ' other code, including 0 for an unmatched Sorts value, quotes the
                                ' value.
                                Dim r As Byte = GetOperatorCode(columns.Sorts(i1))
                                If r = 2 Then
                                    If alk.EditValue.ToString.Length = 0 Then
                                        sql += CallerVerifier.GetString2(-1144506517)
                                    ElseIf IsNumeric(alk.EditValue) Then
                                        sql += String.Empty & alk.EditValue & CallerVerifier.GetString2(-1144066343)
                                    Else
                                        sql += CallerVerifier.GetString2(-1144101247) & EscapeText(alk.EditValue) & CallerVerifier.GetString2(-1144016215)
                                    End If

                                Else
                                    sql += CallerVerifier.GetString2(-1144101247) & EscapeText(alk.EditValue) & CallerVerifier.GetString2(-1144016215)
                                End If

                            End If
                        ElseIf ControlTypeName = CallerVerifier.GetString2(-1144133672) Then
                            Dim alk As GridLookUpEdit = controls(i1)
                            If AppHelper.IsNullOrEmptyValue(alk.EditValue) Then
                                sql += CallerVerifier.GetString2(-1144506517)
                            Else
                                If IsNumeric(alk.EditValue) Then
                                    sql += String.Empty & alk.EditValue & CallerVerifier.GetString2(-1144066343)
                                Else
                                    sql += CallerVerifier.GetString2(-1144101247) & EscapeText(alk.EditValue) & CallerVerifier.GetString2(-1144016215)
                                End If
                            End If
                        End If
                    End If
                End If
            Next
            If sh > 0 Then
                ' This drops the last character, which the code takes to be the separator left by
                ' the final value fragment, before the key comparison is appended.
                sql = sql.Remove(sql.Length - 1, 1)
                sql += CallerVerifier.GetString2(-1144251270) & keyField & CallerVerifier.GetString2(-1144252835) & keyValue & CallerVerifier.GetString2(-1144100262)
                Return sql
            Else
                Return String.Empty
            End If
        Catch
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Convert.ToString turns Nothing into an empty string. Every occurrence of one fixed fragment
    ''' is replaced by another, and that same pair is reused across the file.
    ''' </summary>
    Private Shared Function EscapeText(ByVal value As Object) As String
        Return Convert.ToString(value).Replace(CallerVerifier.GetString2(-1144101247), CallerVerifier.GetString2(-1144100244))
    End Function
    ''' <summary>
    ''' Maps a Sorts value to 1 through 5. A value matching none of them reaches the end of the
    ''' function and returns 0, the Byte default. Only the combo branch of BuildFilterClause reads
    ''' the result, and only to check for 2.
    ''' </summary>
    Private Shared Function GetOperatorCode(ByVal typeName As String) As Byte
        Try
            If typeName = CallerVerifier.GetString2(-1144507004) Or typeName = CallerVerifier.GetString2(-1144518590) Then
                Return 1
            ElseIf typeName = CallerVerifier.GetString2(-1144460602) Or typeName = CallerVerifier.GetString2(-1144460580) Or typeName = CallerVerifier.GetString2(-1144460609) _
                Or typeName = CallerVerifier.GetString2(-1144506466) Then
                Return 2
            ElseIf typeName = CallerVerifier.GetString2(-1144460598) Or typeName = CallerVerifier.GetString2(-1144460547) Or typeName = CallerVerifier.GetString2(-1144506416) _
                Or typeName = CallerVerifier.GetString2(-1144460776) Then
                Return 3
            ElseIf typeName = CallerVerifier.GetString2(-1144506545) Then
                Return 4
            ElseIf typeName = CallerVerifier.GetString2(-1144506521) Or typeName = CallerVerifier.GetString2(-1144460662) Then
                Return 5
            End If
        Catch
            Return 1
        End Try
    End Function

    Public Shared Function GetRowCount(ByVal table As DataTable) As Integer
        Try
            ' A missing table counts as zero rows instead of raising an error.
            If table Is Nothing Then Return 0
            Return table.Rows.Count
        Catch
            Return 0
        End Try
    End Function

    Public Shared Function AppendTextValue(ByVal prefix As String, ByVal edit As TextEdit) As String
        ' Empty text gives a fixed fragment. Otherwise the prefix, a joining fragment and the text
        ' are concatenated exactly as typed.
        If edit.Text.Length = 0 Then Return prefix & CallerVerifier.GetString2(-1144460780) Else Return prefix & CallerVerifier.GetString2(-1144252835) & edit.Text
    End Function
    Public Shared Function AppendEncodedTextValue(ByVal prefix As String, ByVal edit As TextEdit) As String
        ' Same shape as AppendTextValue, except that non-empty text first passes through
        ' AppHelper.NormalizeDecimalPoint.
        If edit.Text.Length = 0 Then Return prefix & CallerVerifier.GetString2(-1144460780) Else Return prefix & CallerVerifier.GetString2(-1144252835) & AppHelper.NormalizeDecimalPoint(edit.Text)
    End Function
    Public Shared Function AppendLookUpDisplayValue(ByVal prefix As String, ByVal edit As LookUpEdit) As String
        ' When validation passes, a member named by a fixed string is invoked late-bound on
        ' EditValue. The call receives the two fragments EscapeText uses, and the result is placed
        ' between another fragment and the one EscapeText replaces. When validation fails, a fixed
        ' fragment is used instead.
        If Not GridHelper.ValidateLookUpEdit(edit, String.Empty, False, False) Then Return prefix & CallerVerifier.GetString2(-1144185368) Else Return prefix & CallerVerifier.GetString2(-1144074412) & CallByName(edit.EditValue, CallerVerifier.GetString2(-1144031903), CallType.Get, CallerVerifier.GetString2(-1144101247), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144101247)
    End Function
    Public Shared Function AppendLookUpEditValue(ByVal prefix As String, ByVal edit As LookUpEdit, ByVal allowEmpty As Boolean) As String
        ' allowEmpty is passed on to the validation, so the caller decides whether an empty
        ' selection counts as valid. A failed check yields a fixed fragment in place of the value.
        If Not GridHelper.ValidateLookUpEdit(edit, String.Empty, False, allowEmpty) Then Return prefix & CallerVerifier.GetString2(-1144185850) Else Return prefix & CallerVerifier.GetString2(-1144252835) & edit.EditValue.ToString
    End Function
    Public Shared Function GetLookUpEditText(ByVal edit As LookUpEdit, ByVal allowEmpty As Boolean) As String
        ' Returns a fixed string when validation fails, and otherwise the raw EditValue as text.
        If Not GridHelper.ValidateLookUpEdit(edit, String.Empty, False, allowEmpty) Then Return CallerVerifier.GetString2(-1144224437) Else Return edit.EditValue.ToString
    End Function
    Public Shared Sub FillComboBoxItems(ByVal combo As RepositoryItemComboBox, ByVal query As String)
        Try
            ' The list is cleared first, so repeated calls replace the items instead of piling
            ' them up. An exception leaves the combo empty or only partly filled, with no error
            ' reported.
            combo.Items.Clear()
            Dim akdr As SqlClient.SqlDataReader = ExecuteQueryReader(ConnectionString2, query, True)
            If akdr.HasRows Then
                While akdr.Read
                    ' Only the first column of each row is added, in the order the reader returns
                    ' the rows.
                    combo.Items.Add(akdr(0))
                End While
            End If
            akdr.Close()
        Catch
        End Try
    End Sub
    Public Shared Function FindRowIndex(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal value As String, ByVal fieldName As String) As Integer
        Try
            ' Strips the prefix fragment that BuildFilterClause puts before field names, plus one
            ' other fixed fragment, so either form of the name finds the column.
            fieldName = fieldName.Replace(CallerVerifier.GetString2(-1144185877), String.Empty)
            fieldName = fieldName.Replace(CallerVerifier.GetString2(-1144186110), String.Empty)
            Dim xx As GridColumn = view.Columns.ColumnByFieldName(fieldName)
            If xx Is Nothing Then Return -1
            ' The selection is cleared as soon as the column exists, whether or not a matching row
            ' is found.
            view.ClearSelection()
            Dim alg As Integer = view.DataRowCount
            ' Scans the data rows in order and returns the first row index whose cell equals
            ' value. The result is -1 when there is no column, no match or an exception.
            For j As Integer = 0 To alg - 1
                Dim lik As Object = view.GetRowCellValue(j, xx)
                If value = lik Then
                    Return j
                End If
            Next
            Return -1
        Catch
            Return -1
        End Try
    End Function

End Class
