' Proposes the next code for a contact record, checks the form's inputs and raises tax-number
' warnings, all reading and writing this form's editors. GenerateNextNumber and
' GenerateNextNumberFromValue share one mask-driven path: the cleaned edit mask, the current code
' value and a stored number from a scalar query decide the result, and the last run of placeholder
' characters in the mask is incremented. GenerateNextNumber also handles editors with no mask,
' incrementing a numeric suffix after the typed prefix or a stored maximum. The tax-number
' handlers run in a fixed order because the duplicate check reads the tooltip the status update
' writes.
Imports FormLauncher
Imports DevExpress.XtraEditors.Repository
Imports TranslationModule
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class ConfigurationEditForm
    Inherits XtraForm

#Region " CONTACT SETUP "
    ''' <summary>
    ''' Returns the proposed code, or the current text or EditValue when numbering cannot go on.
    ''' Every failure not caught by an inner handler ends in the outer Catch, which shows an alert
    ''' and returns an empty string.
    ''' </summary>
    Private Function GenerateNextNumber() As String
        Try
            Dim valueText As String
            ' The edit mask with every occurrence of one string removed; its remaining length goes
            ' into the queries and its characters are matched position by position against the
            ' value.
            Dim mask As String = CodeTextEdit.Properties.Mask.EditMask.ToString.Replace(CallerVerifier.GetString2(-1144032423), String.Empty)
            Dim maskSeparatorCount As Integer
            Dim lastNumber As String
            Dim codePart As String
            Dim lastValue As Long
            Dim maxValue As Long
            Dim valueSeparatorCount As Integer
            Dim lastPlaceholderIndex As Integer
            Dim segmentStart As Integer
            Dim digitCount As Integer


            ' With no mask, numbering is either prefix plus numeric suffix (text typed) or a plain
            ' maximum plus one (text empty); both branches return, so valueText is only read on
            ' the masked path.
            If mask.Length = 0 Then
                If CodeTextEdit.Text.Length > 0 Then
                    lastValue = 0
                    Try
                        ' DataAccess.IsDirty picks the source of the stored code: a query on
                        ' DataAccess.Connection, or DataAccess2.ExecuteScalarString. Both branches
                        ' then handle the result the same way. The typed text has single quotes
                        ' doubled before it goes into the query text.
                        If DataAccess.IsDirty Then
                            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142996085) & CodeTextEdit.Text.Replace("'", "''") & CallerVerifier.GetString2(-1144195852)
                            codePart = DataAccess.QueryStringOnConnection(DataAccess.ControlTypeName, DataAccess.Connection)
                            If codePart = String.Empty Then
                                GridHelper.ShowTimedAlert(String.Format(Translate(CallerVerifier.GetString2(-1142996151)), CodeTextEdit.Text), 10000)
                                Return CodeTextEdit.Text
                            Else
                                ' The stored code is assumed to begin with the typed prefix; the
                                ' rest is the numeric suffix. A stored code shorter than the
                                ' prefix makes Substring throw, which the Catch below turns into
                                ' an alert and an empty string.
                                lastNumber = codePart.Substring(CodeTextEdit.Text.Length, codePart.Length - CodeTextEdit.Text.Length)
                                If Long.TryParse(lastNumber, lastValue) = False Then
                                    GridHelper.ShowTimedAlert(String.Format(Translate(CallerVerifier.GetString2(-1142995718)), lastNumber), 10000)
                                    Return CodeTextEdit.Text
                                End If
                            End If
                            ' The suffix width is kept so leading zeros survive the increment.
                            digitCount = codePart.Length - CodeTextEdit.Text.Length
                            ' A suffix that passes Long.TryParse but exceeds the Int32 range
                            ' throws here and ends in the Catch below.
                            lastValue = Convert.ToInt32(codePart.Substring(CodeTextEdit.Text.Length, codePart.Length - CodeTextEdit.Text.Length))
                        Else
                            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142996085) & CodeTextEdit.Text.Replace("'", "''") & CallerVerifier.GetString2(-1144195852)
                            codePart = DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName)
                            If codePart = String.Empty Then
                                GridHelper.ShowTimedAlert(String.Format(Translate(CallerVerifier.GetString2(-1142996151)), CodeTextEdit.Text), 10000)
                                Return CodeTextEdit.Text
                            Else
                                lastNumber = codePart.Substring(CodeTextEdit.Text.Length, codePart.Length - CodeTextEdit.Text.Length)
                                If Long.TryParse(lastNumber, lastValue) = False Then
                                    GridHelper.ShowTimedAlert(String.Format(Translate(CallerVerifier.GetString2(-1142995718)), lastNumber), 10000)
                                    Return CodeTextEdit.Text
                                End If
                            End If
                            digitCount = codePart.Length - CodeTextEdit.Text.Length
                            lastValue = Convert.ToInt32(codePart.Substring(CodeTextEdit.Text.Length, codePart.Length - CodeTextEdit.Text.Length))
                        End If
                        ' Example: prefix "AB" and stored "AB0041" give suffix "0041", width 4,
                        ' result "AB0042". PadLeft never truncates, so "AB999" becomes "AB1000".
                        Return CodeTextEdit.Text & (lastValue + 1).ToString.PadLeft(digitCount, "0"c)

                    Catch ex As Exception
                        GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
                        Return String.Empty
                    Finally
                    End Try
                End If
                ' Reached only when the code text is empty: the next code is the stored maximum
                ' plus one, e.g. 57 gives "58", and a result of 0 gives "1".
                maxValue = 0
                Try

                    If DataAccess.IsDirty Then
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142995871)
                        maxValue = DataAccess.QueryLongOnConnection(DataAccess.ControlTypeName, DataAccess.Connection, 30)

                    Else
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142995959)
                        maxValue = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)

                    End If
                    Return (maxValue + 1).ToString


                Catch ex As Exception
                    GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
                    Return String.Empty
                Finally
                End Try
            Else
                ' On the masked path the value comes from EditValue, not Text.
                valueText = CodeTextEdit.EditValue.ToString
                If valueText.Length > 0 Then
                    ' A non-empty value lacking this character is refused with a warning, and the
                    ' current EditValue is returned unchanged.
                    If valueText.IndexOf(CallerVerifier.GetString2(-1144076964)) = -1 Then
                        XtraMessageBox.Show(Translate(CallerVerifier.GetString2(-1144195816)), Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return CodeTextEdit.EditValue
                    End If
                    ' Query built from the quote-escaped value and the cleaned mask length.
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142995538) & valueText.ToString.Replace("'", "''") & CallerVerifier.GetString2(-1144195459) & mask.Length & CallerVerifier.GetString2(-1142995587)

                Else
                    ' With an empty value, the query uses only the cleaned mask length.
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142995627) & mask.Length & CallerVerifier.GetString2(-1142995587)

                End If
            End If
            ' Counts mask characters that equal any of the three strings CountSeparators tests.
            ' The value's count is the number of underscore characters, one less than the number
            ' of Split pieces.
            maskSeparatorCount = CountSeparators(mask)
            valueSeparatorCount = valueText.Split("_"c).Length - 1
            ' An empty result means no stored number exists for this mask and value.
            lastNumber = DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName)

            ' no last number stored and the value already holds every separator: keep the value
            If lastNumber.Length = 0 And maskSeparatorCount = valueSeparatorCount Then Return CodeTextEdit.EditValue.ToString

            ' With no stored number, a first number is built from the value itself. Where the mask
            ' has the placeholder character and the value has the checked character, the
            ' placeholder is written; otherwise the value's character is copied.
            If lastNumber.Length = 0 Then
                ' The loop indexes the mask by value positions, so a value longer than the mask
                ' throws and ends in the outer Catch.
                Dim lastIndex As Integer = valueText.Length - 1
                For i = 0 To lastIndex

                    If mask.Substring(i, 1) = CallerVerifier.GetString2(-1144099316) And valueText.Substring(i, 1) = CallerVerifier.GetString2(-1144076964) Then
                        lastNumber = lastNumber & CallerVerifier.GetString2(-1144099316)
                    Else
                        lastNumber = lastNumber & valueText.Substring(i, 1)
                    End If
                Next
                Dim placeholderIndex As Integer
                ' The built text is cut at the last placeholder position in the mask, and a fixed
                ' string is appended. A mask without the placeholder gives -1 here, so Substring
                ' throws.
                placeholderIndex = mask.LastIndexOf(CallerVerifier.GetString2(-1144099316))
                lastNumber = lastNumber.Substring(0, placeholderIndex) & CallerVerifier.GetString2(-1144101506)
                Return lastNumber
            End If

            ' Finds the last run of placeholder characters: start at the last one and walk left
            ' while the mask still has the placeholder, so segmentStart ends one before the run.
            lastPlaceholderIndex = mask.LastIndexOf(CallerVerifier.GetString2(-1144099316))
            segmentStart = lastPlaceholderIndex - 1
            Do While segmentStart >= 0 AndAlso mask.Substring(segmentStart, 1) = CallerVerifier.GetString2(-1144099316)
                segmentStart -= 1
            Loop

            ' The digits of the stored number at the run's positions. Example: a run covering mask
            ' positions 3 to 5 gives segmentStart 2 and lastPlaceholderIndex 5, so Substring(3, 3)
            ' is taken; "AB-041/Z" yields "041".
            codePart = lastNumber.Substring(segmentStart + 1, lastPlaceholderIndex - segmentStart)
            ' A run of all nines cannot grow within its width, so a warning shows the width and
            ' the current EditValue is returned.
            If codePart = New String("9"c, codePart.Length) Then
                XtraMessageBox.Show(String.Format(Translate(CallerVerifier.GetString2(-1144195134)), codePart.Length), Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return CodeTextEdit.EditValue
            End If
            Dim nextValue As Integer
            nextValue = AppHelper.ToInt32Safe(codePart) + 1
            ' The incremented run is padded to its old width and spliced between the untouched
            ' head and tail. In the example, "041" becomes "042" and the result is "AB-042/Z".
            lastNumber = lastNumber.Substring(0, segmentStart + 1) & nextValue.ToString.PadLeft(codePart.Length, "0"c) & lastNumber.Substring(lastPlaceholderIndex + 1, lastNumber.Length - lastPlaceholderIndex - 1)

            Return lastNumber
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Same masked numbering as GenerateNextNumber, but with no mask it returns an empty string.
    ''' Any exception is swallowed silently and also yields an empty string, with no alert.
    ''' </summary>
    Private Function GenerateNextNumberFromValue() As String
        Try
            Dim mask As String = CodeTextEdit.Properties.Mask.EditMask.ToString.Replace(CallerVerifier.GetString2(-1144032423), String.Empty)
            Dim maskSeparatorCount As Integer
            Dim lastNumber As String
            Dim valueText As String
            Dim valueSeparatorCount As Integer
            Dim lastPlaceholderIndex As Integer
            Dim segmentStart As Integer

            If mask.Length = 0 Then
                Return String.Empty
            Else
                valueText = CodeTextEdit.EditValue.ToString
                If valueText.Length > 0 Then
                    If valueText.IndexOf(CallerVerifier.GetString2(-1144076964)) = -1 Then
                        XtraMessageBox.Show(Translate(CallerVerifier.GetString2(-1144195816)), Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return CodeTextEdit.EditValue
                    End If
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142995538) & valueText.ToString.Replace("'", "''") & CallerVerifier.GetString2(-1144195459) & mask.Length & CallerVerifier.GetString2(-1142995587)

                Else
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142995627) & mask.Length & CallerVerifier.GetString2(-1142995587)

                End If
            End If
            maskSeparatorCount = CountSeparators(mask)
            valueSeparatorCount = valueText.Split("_"c).Length - 1
            ' Same stored-number query as the masked path above; an empty result leads to building
            ' a first number from the value.
            lastNumber = DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName)

            ' no last number stored and the value already holds every separator: keep the value
            If lastNumber.Length = 0 And maskSeparatorCount = valueSeparatorCount Then Return CodeTextEdit.EditValue.ToString

            If lastNumber.Length = 0 Then
                Dim lastIndex As Integer = valueText.Length - 1
                For i = 0 To lastIndex
                    If mask.Substring(i, 1) = CallerVerifier.GetString2(-1144099316) And valueText.Substring(i, 1) = CallerVerifier.GetString2(-1144076964) Then
                        lastNumber = lastNumber & CallerVerifier.GetString2(-1144099316)
                    Else
                        lastNumber += valueText.Substring(i, 1)
                    End If
                Next

                Dim placeholderIndex As Integer
                placeholderIndex = mask.LastIndexOf(CallerVerifier.GetString2(-1144099316))
                lastNumber = lastNumber.Substring(0, placeholderIndex) & CallerVerifier.GetString2(-1144101506)
                Return lastNumber
            End If

            lastPlaceholderIndex = mask.LastIndexOf(CallerVerifier.GetString2(-1144099316))
            segmentStart = lastPlaceholderIndex - 1
            Do While segmentStart >= 0 AndAlso mask.Substring(segmentStart, 1) = CallerVerifier.GetString2(-1144099316)
                segmentStart -= 1
            Loop

            ' valueText is reused to hold the run's digits from the stored number; the value
            ' itself is no longer needed after this point.
            valueText = CType(lastNumber.Substring(segmentStart + 1, lastPlaceholderIndex - segmentStart), String)
            If valueText = New String("9"c, valueText.Length) Then
                XtraMessageBox.Show(String.Format(Translate(CallerVerifier.GetString2(-1144195134)), valueText.Length), Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return CodeTextEdit.EditValue
            End If
            Dim nextValue As Integer
            nextValue = AppHelper.ToInt32Safe(valueText) + 1
            lastNumber = lastNumber.Substring(0, segmentStart + 1) & nextValue.ToString.PadLeft(valueText.Length, "0"c) & lastNumber.Substring(lastPlaceholderIndex + 1, lastNumber.Length - lastPlaceholderIndex - 1)

            Return lastNumber
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Counts mask characters equal to any of three strings. An empty mask gives 0 because the loop
    ''' runs from 0 to -1.
    ''' </summary>
    Private Function CountSeparators(ByVal mask As String) As Integer
        Dim count As Integer
        count = 0
        Dim lastIndex As Integer
        lastIndex = mask.Length - 1
        For i = 0 To lastIndex
            If mask.Substring(i, 1) = CallerVerifier.GetString2(-1144076964) Or mask.Substring(i, 1) = CallerVerifier.GetString2(-1144251095) Or mask.Substring(i, 1) = CallerVerifier.GetString2(-1144099316) Then count += 1
        Next
        Return count
    End Function

#End Region

#Region " COMBO "
    ''' <summary>
    ''' Refresh only clears the form's inputs through ClearInputs.
    ''' </summary>
    Private Sub HandleRefresh(ByVal sender As Object, ByVal e As System.EventArgs)
        ClearInputs()
    End Sub
    ''' <summary>
    ''' A new record opens the plain lookup search; an existing record opens the grid search keyed
    ''' by _recordId. Any exception is swallowed.
    ''' </summary>
    Private Sub RefreshData(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If _isNewRecord Then
                FormLauncher.OpenLookUpSearch(Me, Nothing, False, Nothing, 3)
            Else
                FormLauncher.OpenLookUpSearchGrid(Me, _recordId, Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, CallerVerifier.GetString2(-1144101327), Nothing)
            End If
        Catch
        End Try
    End Sub
#End Region

#Region "BUTTON"
    Private Sub HandleCancel(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the record list once: a new list form is built only when ActivateOwnedForm returns
    ''' False.
    ''' </summary>
    Private Sub HandleOpenDetails(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If FormLauncher.ActivateOwnedForm(Me, "p_201307300011") = False Then
                Dim selectedId As Integer
                ' An empty or invalid tax office selection becomes -1 before it is passed to the
                ' list form, together with the lookup editor itself.
                selectedId = DataAccess2.ToIntOrDefault(TaxOfficeLookUpEdit.EditValue, -1)
                Dim listForm As New RecordListForm9("", Translate("t_63606_m"), selectedId, True, True, True, TaxOfficeLookUpEdit)
                ' Adding the list as an owned form ties it to this form, so WinForms minimizes and
                ' closes it with its owner.
                Me.AddOwnedForm(listForm)
                listForm.Show()
            End If

        Catch
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' A DBNull category value is replaced by 0 before being converted to String and passed as the
    ''' current selection.
    ''' </summary>
    Private Sub HandleSelectItem(ByVal sender As Object, ByVal e As System.EventArgs)

        DataAccess2.OpenLookUpChildForm(Me, Translate(CallerVerifier.GetString2(-1142995219)), CallerVerifier.GetString2(-1144910256), "", Translate(CallerVerifier.GetString2(-1144118279)), CategoryLookUpEdit, 350, 600,
                CType(IIf(IsDBNull(CategoryLookUpEdit.EditValue), 0, CategoryLookUpEdit.EditValue), String), Nothing, 33)

    End Sub


#End Region

#Region "ADDITIONAL MENU"

    ''' <summary>
    ''' Order matters: UpdateStatusIcon clears the tooltip for a valid number, and
    ''' CheckDuplicateCode reads that empty tooltip as the signal to query.
    ''' </summary>
    Private Sub HandleTextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TaxNumberTextEdit.TextChanged
        UpdateStatusIcon()
        CheckDuplicateCode()
    End Sub

    ''' <summary>
    ''' A valid tax number shows one image with no tooltip; an invalid one shows another image with
    ''' a translated tooltip. Exceptions leave the icon as it was.
    ''' </summary>
    Private Sub UpdateStatusIcon()
        Try
            If AppHelper.IsValidTaxNumber(TaxNumberTextEdit.Text) = True Then
                TaxNumberStatusIcon.Image = ImageResources.GetBitmap1133
                TaxNumberStatusIcon.ToolTip = String.Empty
            Else
                TaxNumberStatusIcon.Image = ImageResources.BitmapResource004
                TaxNumberStatusIcon.ToolTip = Translate(CallerVerifier.GetString2(-1144334037))
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Warns when other records share the typed tax number. Both queries double single quotes in
    ''' the text, and any exception is swallowed.
    ''' </summary>
    Private Sub CheckDuplicateCode()
        Try
            If TaxNumberStatusIcon.ToolTip = String.Empty And TaxNumberTextEdit.Text.Length > 0 Then
                Dim duplicateCount As Integer
                duplicateCount = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1142995288) & TaxNumberTextEdit.Text.Replace("'", "''") & CallerVerifier.GetString2(-1144101247))
                ' For an existing record, a second count that also uses _recordId is taken. When
                ' it is exactly 1, the method ends without prompting.
                If _isNewRecord = False Then
                    Dim ownCount As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1142995288) & TaxNumberTextEdit.Text.Replace("'", "''") & CallerVerifier.GetString2(-1142995298) & _recordId.ToString & "")
                    If ownCount = 1 Then
                        Exit Sub
                    End If
                End If
                If duplicateCount > 0 Then
                    ' Yes/No/Cancel defaulting to No; only Yes opens the report, so No and Cancel
                    ' both just continue editing.
                    If XtraMessageBox.Show(String.Format(Translate(CallerVerifier.GetString2(-1142995358)), duplicateCount, TaxNumberTextEdit.Text), Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                        Dim codes As String
                        ' The matching records' values are concatenated into one string and
                        ' inserted into the report's filter text.
                        codes = DataAccess2.ConcatenateColumn(CallerVerifier.GetString2(-1142995007) & TaxNumberTextEdit.Text.Replace("'", "''") & CallerVerifier.GetString2(-1144101247), CallerVerifier.GetString2(-1144066343), False)
                        FormLauncher.OpenReportViewer(Me, "", CallerVerifier.GetString2(-1142995010), CallerVerifier.GetString2(-1142995053) & codes & CallerVerifier.GetString2(-1144051193))
                    End If
                End If
            End If
        Catch
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Checks fields in a fixed order; the first failure shows its message and returns False, so
    ''' only one problem is reported at a time. Any exception also returns False.
    ''' </summary>
    Private Function ValidateInputs() As Boolean
        Try
            If NameTextEdit.Text.Length = 0 Then
                XtraMessageBox.Show(Translate(CallerVerifier.GetString2(-1142995078)), Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)

                Return False
            End If

            If CodeTextEdit.Text.Length = 0 Then
                XtraMessageBox.Show(Translate(CallerVerifier.GetString2(-1144843850)), Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            ' The tax office is required only when a tax number has been entered.
            If TaxNumberTextEdit.Text.Length > 0 And GridHelper.ValidateLookUpEdit(TaxOfficeLookUpEdit, String.Empty, False, False) = False Then
                XtraMessageBox.Show(Translate(CallerVerifier.GetString2(-1142995187)), Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If GridHelper.ValidateLookUpEdit(CategoryLookUpEdit, String.Empty, False, False) = False Then
                XtraMessageBox.Show(Translate(CallerVerifier.GetString2(-1142994778)), Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If GridHelper.ValidateLookUpEdit(GroupLookUpEdit, String.Empty, False, False) = False Then
                XtraMessageBox.Show(Translate(CallerVerifier.GetString2(-1142994831)), Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If GridHelper.ValidateLookUpEdit(TypeLookUpEdit, String.Empty, False, False) = False Then
                XtraMessageBox.Show(Translate(CallerVerifier.GetString2(-1142994940)), Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If GridHelper.ValidateLookUpEdit(GroupLookUpEdit, String.Empty, False, False) = False Then
                XtraMessageBox.Show(Translate(CallerVerifier.GetString2(-1142994831)), Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            ' Opening date and opening note are required only for new records.
            If _isNewRecord Then
                If OpeningDateEdit.Text.Length = 0 Then
                    XtraMessageBox.Show(Translate(CallerVerifier.GetString2(-1142994527)), Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If

                If OpeningNoteTextEdit.Text.Length = 0 Then
                    XtraMessageBox.Show(Translate(CallerVerifier.GetString2(-1142994618)), Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If
            End If

            Return True
        Catch
            Return False
        End Try
    End Function


#Region "CHECK TRIAL"

    ''' <summary>
    ''' Returns True when the scalar query returns 10 or more and False below that. A failed query
    ''' also returns True.
    ''' </summary>
    Private Function IsBelowLimit() As Boolean
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142994671)
            If DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName) >= 10 Then
                Return True
            Else
                Return False
            End If

        Catch
            Return True

        Finally
        End Try
    End Function

#End Region

End Class
