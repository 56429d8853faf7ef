' Event handlers for a record edit form that copy the filter and range editors into the record
' fields and save, print or preview the current record's report, work out the next sequence number
' for the chosen sort value, and open detail grid forms tied to lookup editors. The handlers share
' form state: rowID gates the report handlers, _suppressIncrement turns off the sequence update,
' and _captionOverridden is set by the Alt+Shift+F10 shortcut. The report handlers pass
' _captionOverridden on, so the shortcut must be pressed before them for the override to take
' effect.
Partial Public NotInheritable Class RecordEditForm4
    Inherits DevExpress.XtraEditors.XtraForm

    Dim rowID As Integer
    Private _suppressIncrement As Boolean

    ''' <summary>
    ''' Each target editor takes the value of its paired source editor, and Save runs only once all
    ''' seven copies have succeeded; any failure is shown as an alert for 10 seconds.
    ''' </summary>
    Private Sub CopyEditValues(ByVal sender As Object, ByVal e As EventArgs)
        Try
            NameEdit.EditValue = FilterNameEdit.EditValue
            NotesEdit.EditValue = EndEdit.EditValue
            AmountEdit.EditValue = ToDateEdit.EditValue
            CodeEdit.EditValue = FilterValueEdit.EditValue
            ReferenceEdit.EditValue = StartEdit.EditValue
            DescriptionEdit.EditValue = FromDateEdit.EditValue
            QuantityEdit.EditValue = MinAmountEdit.EditValue
            Save(Nothing, Nothing)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub OpenSelectedItem(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' A rowID of zero or less means no record is loaded, so nothing happens; the last
            ' argument is False here and True in OpenSelectedItemExtended.
            If rowID > 0 Then DataSetLoader.PrintOrPreviewReport(rowID, _captionOverridden, True, True, False)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub IncrementSequence(sender As Object, e As EventArgs)
        Try
            ' Lets code change SortLookUp without recomputing the sequence value.
            If _suppressIncrement Then Exit Sub
            If GridHelper.ValidateLookUpEdit(SortLookUp, String.Empty, False, False) Then
                ' The query text is a fixed string with the lookup value appended, and the result
                ' plus one becomes the next value, so 41 gives 42.
                Dim int As Long = DataAccess.QueryLongOnConnection(CStr(CallerVerifier.GetString2(-1144495201) & SortLookUp.EditValue), DataAccess.Connection, 30)
                ExportPathEdit.EditValue = int + 1
            Else
                ' An invalid or empty sort selection resets the sequence to 0.
                ExportPathEdit.EditValue = 0
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub CopyTextToClipboard(sender As Object, e As EventArgs)
        ' Unlike the other handlers, this one has no Try block, so a clipboard error reaches the
        ' caller.
        Clipboard.SetText(ResetEdit.Text)
        GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143385732)), 5000)
    End Sub

    Private Sub OpenFirstDetail(sender As Object, e As EventArgs)
        Try
            ' If an owned form is found for this key, it is activated instead of a new one being
            ' opened.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144822349)) Then
                Dim int As String
                ' A DBNull selection is passed as -1; the lookup itself is also handed to the new
                ' form.
                If SecondLookUp.EditValue Is DBNull.Value Then
                    int = -1
                Else
                    int = CStr(SecondLookUp.EditValue)
                End If
                Dim form_page As New RecordGridForm62(CallerVerifier.GetString2(-1144124964), String.Empty, int, True, True, True,
                    SecondLookUp, Nothing)
                Me.AddOwnedForm(form_page)
                form_page.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenSecondDetail(sender As Object, e As EventArgs)
        Try
            ' This uses the same key as OpenFirstDetail, so both handlers reuse whichever form
            ' that key finds.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144822349)) Then
                Dim int As String
                If FirstLookUp.EditValue Is DBNull.Value Then
                    int = -1
                Else
                    int = CStr(FirstLookUp.EditValue)
                End If
                Dim form_page As New RecordGridForm62(CallerVerifier.GetString2(-1144124964), String.Empty, int, True, True, True,
                    FirstLookUp, Nothing)
                Me.AddOwnedForm(form_page)
                form_page.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenThirdDetail(sender As Object, e As EventArgs)
        Try
            ' This uses its own key and opens a CodeGridForm instead of a RecordGridForm62.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144891862)) Then
                Dim int As String
                If ThirdLookUp.EditValue Is DBNull.Value Then
                    int = -1
                Else
                    int = CStr(ThirdLookUp.EditValue)
                End If
                Dim form_page As New CodeGridForm(CallerVerifier.GetString2(-1144124964), String.Empty, int, True, True, True,
                    ThirdLookUp, Nothing)
                Me.AddOwnedForm(form_page)
                form_page.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OnCaptionShortcut(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Only Alt+Shift+F10 renames the export caption and sets the flag the report handlers
        ' read.
        If e.KeyCode = Keys.F10 And e.Alt And e.Shift Then
            ExportButtonItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143385838))
            _captionOverridden = True
        End If
    End Sub

    Private Sub OpenSelectedItemExtended(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If rowID > 0 Then DataSetLoader.PrintOrPreviewReport(rowID, _captionOverridden, True, True, True)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub
End Class
