' These are event handlers for a DevExpress data entry form. They open companion windows, modal
' dialogs and lookup pickers from the current record id and field values, and they flag edits.
' Record-scoped actions first check _recordId and then call FormLauncher.ActivateOwnedForm; a new
' window is built only when that returns False, and it is registered with AddOwnedForm so it
' belongs to this form. Wait-form display is paired with SplashScreenManager.CloseForm in Finally
' blocks, so the splash is dismissed whether or not the body throws. Many small handlers only set
' the shared _isDirty field to True.
Imports Microsoft.VisualBasic.CompilerServices

Partial Public NotInheritable Class DataEntryForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Does nothing unless _recordId is positive. Otherwise it shows a wait form and tries to
    ''' activate an existing owned window. Only if none is activated does it build a RecordsForm7,
    ''' titled with a translated prefix followed by the DataNavigator8 text. Exceptions are
    ''' swallowed silently.
    ''' </summary>
    Private Sub OpenDocumentAction(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _recordId > 0 Then
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144347614)) Then
                    Dim fr As New RecordsForm7(CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144347640)) & DataNavigator8.Text, _recordId, True, True, True, Nothing, String.Empty, Nothing)

                    Me.AddOwnedForm(fr)
                    fr.Show()
                End If
            End If


        Catch ex As Exception
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

        End Try
    End Sub

    ''' <summary>
    ''' Opens a non-modal SnippetEditorForm seeded with SnippetTextEdit's text. There is no
    ''' ActivateOwnedForm check, so each call opens another window.
    ''' </summary>
    Private Sub OpenDetailForm(sender As Object, e As EventArgs)
        Dim fr As New SnippetEditorForm(SnippetTextEdit.Text, TranslationModule.Translate(CallerVerifier.GetString2(-1142116553)), String.Empty, True, String.Empty, String.Empty, String.Empty)
        Me.AddOwnedForm(fr)
        fr.Show()
    End Sub

    ''' <summary>
    ''' This is one of many identical handlers that only set _isDirty to True. None of them ever
    ''' resets it to False.
    ''' </summary>
    Private Sub MarkDirtyOnChange1(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnChange22(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnChange3(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Follows the same gated pattern as OpenDocumentAction but builds a RecordGridForm45, passing
    ''' _recordId both as the third argument and as the last one.
    ''' </summary>
    Private Sub OpenReportAction(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _recordId > 0 Then
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144348254)) Then
                    Dim fr As New RecordGridForm45(CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144347500)) & DataNavigator8.Text, _recordId, True, True, True, Nothing, Nothing, String.Empty, String.Empty, _recordId)

                    Me.AddOwnedForm(fr)
                    fr.Show()
                End If
            End If


        Catch ex As Exception
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' ShowRecordDialog1 through 7 each open a modal DialerForm seeded from a different text box.
    ''' ShowDialog blocks this handler until the dialog closes.
    ''' </summary>
    Private Sub ShowRecordDialog1(sender As Object, e As EventArgs)
        Dim newf As New DialerForm(TextBox6.Text)
        Me.AddOwnedForm(newf)
        newf.ShowDialog()
    End Sub

    Private Sub ShowRecordDialog2(sender As Object, e As EventArgs)
        Dim newf As New DialerForm(TextBox9.Text)
        Me.AddOwnedForm(newf)
        newf.ShowDialog()
    End Sub

    Private Sub ShowRecordDialog3(sender As Object, e As EventArgs)
        Dim newf As New DialerForm(PhoneTextBox1.Text)
        Me.AddOwnedForm(newf)
        newf.ShowDialog()
    End Sub

    Private Sub ShowRecordDialog4(sender As Object, e As EventArgs)
        Dim newf As New DialerForm(PhoneTextBox2.Text)
        Me.AddOwnedForm(newf)
        newf.ShowDialog()
    End Sub

    Private Sub ShowRecordDialog5(sender As Object, e As EventArgs)
        Dim newf As New DialerForm(PhoneTextBox3.Text)
        Me.AddOwnedForm(newf)
        newf.ShowDialog()
    End Sub

    Private Sub ShowRecordDialog6(sender As Object, e As EventArgs)
        Dim newf As New DialerForm(TextBox7.Text)
        Me.AddOwnedForm(newf)
        newf.ShowDialog()
    End Sub

    ''' <summary>
    ''' Reads the focused row's value in the column named by the GetString2 key. A DBNull value gets
    ''' a translated timed alert instead of a dialog. Any failure reaches the Catch and shows the
    ''' exception message with the same 10000 argument, for example CStr rejecting the value or the
    ''' column lookup failing.
    ''' </summary>
    Private Sub OpenSelectedRowDialog(sender As Object, e As EventArgs)
        Try
            If _mainGridView.GetRowCellValue(_mainGridView.FocusedRowHandle, _mainGridView.Columns(CallerVerifier.GetString2(-1144117424))) Is DBNull.Value Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142116308)), 10000)
            Else
                Dim newf As New DialerForm(CStr(_mainGridView.GetRowCellValue(_mainGridView.FocusedRowHandle, _mainGridView.Columns(CallerVerifier.GetString2(-1144117424)))))
                Me.AddOwnedForm(newf)
                newf.ShowDialog()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub ShowRecordDialog7(sender As Object, e As EventArgs)
        Dim newf As New DialerForm(TextBox10.Text)
        Me.AddOwnedForm(newf)
        newf.ShowDialog()
    End Sub

    Private Sub MarkDirtyOnChange4(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' For a positive _recordId, opens the list window through FormLauncher. It then sets
    ''' SearchLookUp.EditValue to _recordId on the form returned by
    ''' ServiceRegistry.GetRecordEditForm2. The assignment comes after the open call, and any
    ''' exception is discarded.
    ''' </summary>
    Private Sub ApplySelectionToEditor(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _recordId > 0 Then
                FormLauncher.OpenListWindow(Me, Nothing, Nothing, String.Empty, True)
                ServiceRegistry.GetRecordEditForm2.SearchLookUp.EditValue = _recordId
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows the wait form via FormLauncher and then pushes _recordId into ProductLookup on the
    ''' form from ServiceRegistry.GetRecordEditorForm25. Errors are ignored.
    ''' </summary>
    Private Sub ApplySelectionToLookup(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _recordId > 0 Then
                FormLauncher.ShowWaitForm(Me)
                ServiceRegistry.GetRecordEditorForm25.ProductLookup.EditValue = _recordId
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds a single string from a prefix, the record id and a suffix, and hands it to
    ''' ShowExportPreview. For example, with _recordId 42 the middle part is "42".
    ''' </summary>
    Private Sub ShowSelectionMessage(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles hm_ctl_homesource.ItemClick
        Try
            If _recordId > 0 Then
                FormLauncher.ShowExportPreview(Me, CallerVerifier.GetString2(-1142051464) & _recordId.ToString & CallerVerifier.GetString2(-1144100262), CallerVerifier.GetString2(-1144216039), String.Empty)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens CodeEntryForm2 with 2 as its first argument and the current code text, owned through
    ''' Show(Me). Unlike the record actions, this runs without any _recordId check.
    ''' </summary>
    Private Sub OpenChildFormTab(sender As Object, e As EventArgs)
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim fr As New CodeEntryForm2(2, _codeTextEdit.Text)
            fr.Show(Me)
        Catch ex As Exception
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

        End Try
    End Sub

    ''' <summary>
    ''' Writes NumberToWords.SpellOutDigits of the DataNavigator8 text into RepositoryItemTextEdit1.
    ''' If that call throws, the previous text is left in place.
    ''' </summary>
    Private Sub FormatTitleText(sender As Object, e As EventArgs)
        Try
            RepositoryItemTextEdit1.Text = NumberToWords.SpellOutDigits(DataNavigator8.Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MarkDirtyOnChange5(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Passes this form and an empty string to ReportHelper.ShowControlPreview. No exception
    ''' handling surrounds the call.
    ''' </summary>
    Private Sub ClearControlText(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ReportHelper.ShowControlPreview(Me, String.Empty)

    End Sub

    ''' <summary>
    ''' Opens RecordListForm11 unless an owned window is activated instead. The form receives
    ''' RepositoryItemLookUpEdit11 itself along with its current value as the id.
    ''' </summary>
    Private Sub OpenRecordForm(sender As Object, e As EventArgs)
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144880725)) Then
                ' -1 is passed as the fallback id for when the lookup's EditValue cannot be
                ' converted to an integer.
                Dim id = DataAccess2.ToIntOrDefault(RepositoryItemLookUpEdit11.EditValue, -1)

                Dim form As New RecordListForm11(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, id, True, True, True, RepositoryItemLookUpEdit11, Nothing)

                Me.AddOwnedForm(form)
                form.Show()
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub MarkDirtyOnChange6(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnChange7(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Mirrors OpenRecordForm with GridEditorForm17 and RepositoryItemLookUpEdit4, also falling
    ''' back to -1.
    ''' </summary>
    Private Sub OpenRecordEditForm(sender As Object, e As EventArgs)
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144880810)) Then
                Dim id = DataAccess2.ToIntOrDefault(RepositoryItemLookUpEdit4.EditValue, -1)

                Dim form As New GridEditorForm17(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, id, True, True, True, RepositoryItemLookUpEdit4, Nothing)

                Me.AddOwnedForm(form)
                form.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' PickLookupValue1 through 4 make the same OpenLookUpChildForm call and differ only in the
    ''' lookup editor passed. A DBNull EditValue is replaced by 0 before being sent as the current
    ''' selection.
    ''' </summary>
    Private Sub PickLookupValue1(sender As Object, e As EventArgs)
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1144220142)), CallerVerifier.GetString2(-1144221333), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144223720)), RepositoryItemLookUpEdit42, 350, 600, IIf(IsDBNull(RepositoryItemLookUpEdit42.EditValue), 0, RepositoryItemLookUpEdit42.EditValue), Nothing, 70)
    End Sub

    Private Sub PickLookupValue2(sender As Object, e As EventArgs)
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1144220142)), CallerVerifier.GetString2(-1144221333), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144223720)), RepositoryItemLookUpEdit53, 350, 600, IIf(IsDBNull(RepositoryItemLookUpEdit53.EditValue), 0, RepositoryItemLookUpEdit53.EditValue), Nothing, 70)
    End Sub

    Private Sub PickLookupValue3(sender As Object, e As EventArgs)
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1144220142)), CallerVerifier.GetString2(-1144221333), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144223720)), RepositoryItemLookUpEdit43, 350, 600, IIf(IsDBNull(RepositoryItemLookUpEdit43.EditValue), 0, RepositoryItemLookUpEdit43.EditValue), Nothing, 70)
    End Sub

    Private Sub PickLookupValue4(sender As Object, e As EventArgs)
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1144220142)), CallerVerifier.GetString2(-1144221333), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144223720)), RepositoryItemLookUpEdit51, 350, 600, IIf(IsDBNull(RepositoryItemLookUpEdit51.EditValue), 0, RepositoryItemLookUpEdit51.EditValue), Nothing, 70)
    End Sub

    Private Sub MarkDirtyOnChange8(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnChange9(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnChange10(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnChange11(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnChange12(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnChange13(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnChange14(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Refreshes the check editor's label through AppHelper.UpdateCheckLabel. Unlike the
    ''' MarkDirtyOnChange handlers, it does not set _isDirty.
    ''' </summary>
    Private Sub StatusCheckEdit_CheckedChanged(sender As Object, e As EventArgs) Handles StatusCheckEdit.CheckedChanged
        AppHelper.UpdateCheckLabel(StatusCheckEdit)
    End Sub

    Private Sub MarkDirtyOnChange15(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Acts only when the focused column's Tag holds an Integer and the active in-place editor is a
    ''' TextEdit. It calls a Math method, named by the GetString2 key, through late binding with the
    ''' Tag as its argument. The result becomes the editor's MaxLength.
    ''' </summary>
    Private Sub ApplyColumnMaxLength(sender As Object, e As EventArgs)
        Try
            If TypeOf _mainGridView.FocusedColumn.Tag Is Integer AndAlso TypeOf _mainGridView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                Dim properties As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = CType(_mainGridView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties
                Dim column As DevExpress.XtraGrid.Columns.GridColumn = _mainGridView.FocusedColumn
                Dim args As Object() = {column.Tag}
                ' Setting copyBack to True lets the late binder report a ByRef argument change.
                ' The next line writes any such change back into the column Tag.
                Dim copyBack As Boolean() = {True}
                Dim result As Object = NewLateBinding.LateGet(Nothing, GetType(Math), CallerVerifier.GetString2(-1144208015), args, Nothing, Nothing, copyBack)
                If copyBack(0) Then column.Tag = args(0)
                ' CInt converts the late-bound result. For example, a returned 50 sets MaxLength
                ' to 50.
                properties.MaxLength = CInt(result)
            End If
        Catch ex As Exception
            ' Conversion or binding failures surface as a timed alert, with a fixed prefix before
            ' the exception message.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Shows a timed alert when AppHelper.IsNullOrEmptyValue reports the code text empty. Otherwise
    ''' the text is passed to DataImporter.ShowDetailForm.
    ''' </summary>
    Private Sub ExportIfNotEmpty(sender As Object, e As EventArgs)
        Try
            If AppHelper.IsNullOrEmptyValue(_codeTextEdit.Text) Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142126131), 10000)
            Else
                DataImporter.ShowDetailForm(CallerVerifier.GetString2(-1144099316), _codeTextEdit.Text)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MarkDirtyOnChange16(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnChange17(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnChange18(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' CheckFieldOne through Three pass their file-path box's text unvalidated to
    ''' AppHelper.OpenFileWithSplash.
    ''' </summary>
    Private Sub CheckFieldOne(sender As Object, e As EventArgs)
        AppHelper.OpenFileWithSplash(FilePathTextEdit1.Text)
    End Sub

    Private Sub CheckFieldTwo(sender As Object, e As EventArgs)
        AppHelper.OpenFileWithSplash(FilePathTextEdit2.Text)
    End Sub

    Private Sub CheckFieldThree(sender As Object, e As EventArgs)
        AppHelper.OpenFileWithSplash(FilePathTextEdit3.Text)
    End Sub

    ''' <summary>
    ''' Only a _recordId of exactly 0 is rejected here with a message box. Negative ids proceed,
    ''' unlike the handlers above that require a value greater than zero.
    ''' </summary>
    Private Sub SaveAndOpenEditForm(sender As Object, e As EventArgs) Handles OpenEditorButton.Click
        Try
            If _recordId = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1144207250), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                ' Exit Sub inside Try still runs the Finally block, so CloseForm is called and the
                ' button is re-enabled even on this early return.
                Exit Sub
            End If
            ' The button stays disabled while the editor is being opened, so repeated clicks
            ' cannot start a second open. The Finally block restores it on every path.
            OpenEditorButton.Enabled = False
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207347)) Then
                ' DocumentEditorForm receives _formKey and _recordId, tying the editor to this
                ' form's current record.
                Dim fr As New DocumentEditorForm(Nothing, String.Empty, 0, False, Nothing, _formKey, CallerVerifier.GetString2(-1144207338), CallerVerifier.GetString2(-1144101327), _recordId, String.Empty)
                Me.AddOwnedForm(fr)
                fr.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            OpenEditorButton.Enabled = True
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
End Class
