' Builds one statement string for tableName from a form's editor controls. It has three parts: a
' field list from columns.Fields plus extraFields, then a value list read from each control in the
' same index order plus extraValues, then a tail built from keyField and tableName.
' columns.Fields, Sorts, Alignments, Widths and controls are indexed in parallel. Both passes skip
' the key field and Nothing controls, so each value lines up with its field. Values are rendered
' by control type: EscapeQuotes handles text and ContainsField picks the date format. A validation
' failure shows a warning and returns an empty string, and so does any exception.
Imports DevExpress.XtraEditors
Imports System.Text.RegularExpressions

Partial Public NotInheritable Class DataAccess

    ''' <summary>
    ''' The result is typed Object, but every path returns a String. An empty string means either a
    ''' validation failure or an exception, so callers should check for it before using the result.
    ''' </summary>
    Public Shared Function BuildFilterString(form As XtraForm, tableName As String, keyField As String, columns As ProcessingState.ColumnLists, controls As List(Of Control), extraFields As List(Of String), extraValues As List(Of String), reserved As String, dateTimeFields As String) As Object
        Try
            Dim sql As String = CallerVerifier.GetString2(-1144506856) + tableName + CallerVerifier.GetString2(-1144066716)
            ' controls(i) must be the editor for columns.Fields(i). A Nothing entry means the
            ' field has no editor and is left out of both the field and value lists.
            For i = 0 To columns.Fields.Count - 1
                If columns.Fields(i) <> keyField And controls(i) IsNot Nothing Then
                    sql = sql + FormLauncher.EnsureBracketed(columns.Fields(i)) + CallerVerifier.GetString2(-1144066343)
                End If
            Next
            If extraFields IsNot Nothing Then
                For j = 0 To extraFields.Count - 1
                    sql = sql + extraFields(j) + CallerVerifier.GetString2(-1144066343)
                Next
            End If
            ' Drops the last character, which is the separator appended after the final field. If
            ' no field or extra field was added, this cuts a character from the header text
            ' instead.
            sql = sql.Remove(sql.Length - 1, 1)
            sql += CallerVerifier.GetString2(-1144506396)
            ' The second pass uses the same skip rules as the first, so each value takes the
            ' position of its field.
            For k = 0 To controls.Count - 1
                If columns.Fields(k) <> keyField Then
                    Dim ctrl = controls(k)
                    If ctrl Is Nothing Then
                        Continue For
                    End If
                    ' Stored in the class-level ControlTypeName field, which other DataAccess
                    ' methods also overwrite.
                    ControlTypeName = ctrl.GetType().Name
                    If ControlTypeName = CallerVerifier.GetString2(-1144134014) Or ControlTypeName = CallerVerifier.GetString2(-1144134073) Or ControlTypeName = CallerVerifier.GetString2(-1144134064) Or ControlTypeName = CallerVerifier.GetString2(-1144134111) Or ControlTypeName = CallerVerifier.GetString2(-1144134096) Then
                        ' These Sorts values mark columns that must hold numbers. The check uses
                        ' the displayed Text, but the value written comes from EditValue through
                        ' NormalizeDecimalPoint.
                        If columns.Sorts(k) = CallerVerifier.GetString2(-1144460547) Or columns.Sorts(k) = CallerVerifier.GetString2(-1144460598) Or columns.Sorts(k) = CallerVerifier.GetString2(-1144506416) Then
                            Dim txtEdit As TextEdit = DirectCast(controls(k), TextEdit)
                            ' A non-numeric entry shows a translated warning naming the column's
                            ' Alignments entry and the entered text. It then aborts the whole
                            ' build with an empty result, and nothing partial is returned.
                            If Not IsNumeric(ctrl.Text) Then
                                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144518879)), CallerVerifier.GetString2(-1144185877) + columns.Alignments(k).ToString() + CallerVerifier.GetString2(-1144506579) + ctrl.Text), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Return String.Empty
                            End If
                            sql = sql + AppHelper.NormalizeDecimalPoint(txtEdit.EditValue.ToString()) + CallerVerifier.GetString2(-1144066343)
                        ElseIf columns.Sorts(k) = CallerVerifier.GetString2(-1144506439) Or columns.Sorts(k) = CallerVerifier.GetString2(-1144460602) Or columns.Sorts(k) = CallerVerifier.GetString2(-1144460580) Or columns.Sorts(k) = CallerVerifier.GetString2(-1144460627) Or columns.Sorts(k) = CallerVerifier.GetString2(-1144460609) Then
                            ' Empty text is written as the fixed token this method uses for every
                            ' empty value, instead of failing the numeric check.
                            If ctrl.Text.Length = 0 Then
                                sql += CallerVerifier.GetString2(-1144506517)
                            Else
                                If Not IsNumeric(ctrl.Text) Then
                                    XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144518879)), CallerVerifier.GetString2(-1144185877) + columns.Alignments(k).ToString() + CallerVerifier.GetString2(-1144506579) + ctrl.Text), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Return String.Empty
                                End If
                                ' Comma decimal separators become points, so "12,5" is written as
                                ' "12.5".
                                sql = sql + ctrl.Text.Replace(","c, "."c) + CallerVerifier.GetString2(-1144066343)
                            End If
                        ElseIf columns.Sorts(k) = CallerVerifier.GetString2(-1144506521) Or columns.Sorts(k) = CallerVerifier.GetString2(-1144460662) Then
                            ' One specific text maps to the empty-value token. Any other text is
                            ' quoted after EscapeQuotes.
                            sql += IIf(ctrl.Text = CallerVerifier.GetString2(-1144460646), CallerVerifier.GetString2(-1144506517), CallerVerifier.GetString2(-1144460651) + EscapeQuotes(ctrl.Text) + CallerVerifier.GetString2(-1144460676))
                        Else
                            If ctrl.Text.Length = 0 Then
                                ' Widths(k) chooses between two different tokens for an empty text
                                ' field.
                                If columns.Widths(k) = CallerVerifier.GetString2(-1144129202) Then
                                    sql += CallerVerifier.GetString2(-1144506517)
                                Else
                                    sql += CallerVerifier.GetString2(-1144506535)
                                End If
                            Else
                                If ctrl.Text = CallerVerifier.GetString2(-1144460722) Then
                                    ' Setting Text here also changes what the form shows, so the
                                    ' user sees this field cleared.
                                    ctrl.Text = String.Empty
                                End If
                                ' Applies the same replacement as EscapeQuotes, then wraps the
                                ' result between an opening and a closing fragment.
                                sql = sql + CallerVerifier.GetString2(-1144129864) + ctrl.Text.Replace(CallerVerifier.GetString2(-1144101247), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144016215)
                            End If
                        End If
                    ElseIf ControlTypeName = CallerVerifier.GetString2(-1144134046) Then
                        Dim chkEdit As CheckEdit = DirectCast(controls(k), CheckEdit)

                        ' The checked state is written as 1 or 0, never as a boolean word.
                        sql = sql + CStr(IIf(chkEdit.Checked, 1, 0)) + CallerVerifier.GetString2(-1144066343)
                    ElseIf ControlTypeName = CallerVerifier.GetString2(-1144134143) Then
                        Dim dtEdit As DateEdit = DirectCast(controls(k), DateEdit)
                        If AppHelper.IsNullOrEmptyValue(dtEdit.EditValue) Then
                            sql += CallerVerifier.GetString2(-1144506517)
                        Else
                            ' Fields named in dateTimeFields use a fixed format pattern. All
                            ' others use the culture-dependent short date, so their written form
                            ' changes with regional settings.
                            If dateTimeFields IsNot Nothing AndAlso ContainsField(dateTimeFields, columns.Fields(k)) Then
                                sql = sql + CallerVerifier.GetString2(-1144460651) + Format(dtEdit.EditValue, CallerVerifier.GetString2(-1144460732)) + CallerVerifier.GetString2(-1144460676)
                            Else
                                sql = sql + CallerVerifier.GetString2(-1144460651) + FormatDateTime(CDate(dtEdit.EditValue), Microsoft.VisualBasic.DateFormat.ShortDate) + CallerVerifier.GetString2(-1144460676)
                            End If
                        End If
                    ElseIf ControlTypeName = CallerVerifier.GetString2(-1144134126) Then
                        Dim tmEdit As TimeEdit = DirectCast(controls(k), TimeEdit)

                        ' Time values are always quoted text, so an empty editor still produces a
                        ' quoted empty string.
                        sql = sql + CallerVerifier.GetString2(-1144101247) + EscapeQuotes(tmEdit.Text) + CallerVerifier.GetString2(-1144016215)
                    ElseIf ControlTypeName = CallerVerifier.GetString2(-1144133997) Then
                        Dim lkpEdit As LookUpEdit = DirectCast(controls(k), LookUpEdit)
                        If AppHelper.IsNullOrEmptyValue(lkpEdit.EditValue) Then
                            sql += CallerVerifier.GetString2(-1144506517)
                        ElseIf IsNumeric(lkpEdit.EditValue) Then
                            ' A numeric EditValue is written bare, while any other value is quoted
                            ' after EscapeQuotes. The SearchLookUpEdit and GridLookUpEdit branches
                            ' below follow the same rule.
                            sql = sql + (String.Empty & lkpEdit.EditValue & CallerVerifier.GetString2(-1144066343))
                        Else
                            sql = sql + (CallerVerifier.GetString2(-1144101247) & EscapeQuotes(lkpEdit.EditValue) & CallerVerifier.GetString2(-1144016215))
                        End If
                    ElseIf ControlTypeName = CallerVerifier.GetString2(-1144133641) Then
                        Dim searchEdit As SearchLookUpEdit = DirectCast(controls(k), SearchLookUpEdit)
                        If AppHelper.IsNullOrEmptyValue(searchEdit.EditValue) Then
                            sql += CallerVerifier.GetString2(-1144506517)
                        ElseIf IsNumeric(searchEdit.EditValue) Then
                            sql = sql + (String.Empty & searchEdit.EditValue & CallerVerifier.GetString2(-1144066343))
                        Else
                            sql = sql + (CallerVerifier.GetString2(-1144101247) & EscapeQuotes(searchEdit.EditValue) & CallerVerifier.GetString2(-1144016215))
                        End If
                    ElseIf ControlTypeName = CallerVerifier.GetString2(-1144134030) Then
                        Dim cboEdit As ComboBoxEdit = DirectCast(controls(k), ComboBoxEdit)
                        If AppHelper.IsNullOrEmptyValue(cboEdit.EditValue) Then
                            sql += CallerVerifier.GetString2(-1144506517)
                        ElseIf GetOperatorCode(columns.Sorts(k)) = 2 Then
                            ' Reached only when GetOperatorCode returns 2 for this column's Sorts
                            ' value. For any other code the value is always quoted, even when it
                            ' is numeric, so 42 is written as quoted text.
                            If cboEdit.EditValue.ToString().Length = 0 Then
                                sql += CallerVerifier.GetString2(-1144506517)
                            ElseIf IsNumeric(cboEdit.EditValue) Then
                                sql = sql + (String.Empty & cboEdit.EditValue & CallerVerifier.GetString2(-1144066343))
                            Else
                                sql = sql + (CallerVerifier.GetString2(-1144101247) & EscapeQuotes(cboEdit.EditValue) & CallerVerifier.GetString2(-1144016215))
                            End If
                        Else
                            sql = sql + (CallerVerifier.GetString2(-1144101247) & EscapeQuotes(cboEdit.EditValue) & CallerVerifier.GetString2(-1144016215))
                        End If
                    ElseIf ControlTypeName = CallerVerifier.GetString2(-1144133672) Then
                        Dim gridEdit As GridLookUpEdit = DirectCast(controls(k), GridLookUpEdit)
                        If AppHelper.IsNullOrEmptyValue(gridEdit.EditValue) Then
                            sql += CallerVerifier.GetString2(-1144506517)
                        ElseIf IsNumeric(gridEdit.EditValue) Then
                            sql = sql + (String.Empty & gridEdit.EditValue & CallerVerifier.GetString2(-1144066343))
                        Else
                            sql = sql + (CallerVerifier.GetString2(-1144101247) & EscapeQuotes(gridEdit.EditValue) & CallerVerifier.GetString2(-1144016215))
                        End If
                    End If
                End If
            Next
            ' Extra values are appended exactly as given, without quoting or escaping. They must
            ' already be in final form and match extraFields one for one and in order.
            If extraValues IsNot Nothing Then
                For m = 0 To extraValues.Count - 1
                    sql = sql + extraValues(m) + CallerVerifier.GetString2(-1144066343)
                Next
            End If
            ' Removes the separator after the last value, in the same way as after the field list.
            sql = sql.Remove(sql.Length - 1, 1)
            ' The tail uses keyField twice, around tableName.
            sql = sql + CallerVerifier.GetString2(-1144460766) + keyField + CallerVerifier.GetString2(-1144186086) + tableName + CallerVerifier.GetString2(-1144252861) + keyField + CallerVerifier.GetString2(-1144460750)
            Return sql
        Catch
            Return String.Empty
        End Try
    End Function

    Private Shared Function ContainsField(fieldList As String, field As String) As Boolean
        ' Matches field only as a whole word and escapes it so it is taken literally. For example,
        ' "Date" is found in "CreatedDate,Date" only at the end, because inside "CreatedDate" it
        ' follows a word character.
        Return Regex.IsMatch(fieldList, "(?<!\w)" & Regex.Escape(field) & "(?!\w)")
    End Function

    Private Shared Function EscapeQuotes(value As Object) As String
        ' Convert.ToString turns Nothing and DBNull into an empty string before the replacement,
        ' so an unset EditValue becomes empty text rather than throwing.
        Return Convert.ToString(value).Replace(CallerVerifier.GetString2(-1144101247), CallerVerifier.GetString2(-1144100244))
    End Function


End Class
