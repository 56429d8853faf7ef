' Handles the toolbar, button and field events of the entry editor form. Nine report handlers
' build a key from fixed strings around _currentId. They store the key in the shared
' DataAccess.ControlTypeName and pass it to FormLauncher, with a title made from a translated
' caption plus GetText4.Text. Handlers that open child forms first call
' FormLauncher.ActivateOwnedForm, and only when it returns False do they build the form, register
' it with AddOwnedForm and show it. Several of them wrap this in a wait form that their Finally
' block closes. Many small handlers only set _isDirty to True, and nothing in this file sets it
' back to False.
Imports Ionic.Zip
Imports AlnoLin
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports System.ComponentModel.DataAnnotations

Partial Public NotInheritable Class EntryEditorForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' RefreshCaption only updates Text06 while this is True.
    ''' </summary>
    Private hasEditMask As Boolean

    ''' <summary>
    ''' Acts only when a record is loaded, meaning _currentId is above zero. For _currentId 42 the
    ''' key is the first fixed string, then "42", then the second fixed string. The key stays in
    ''' DataAccess.ControlTypeName after the call and is also passed as an argument. Unlike its
    ''' siblings, this handler uses ShowChartPreview rather than OpenChartPreview. Any exception is
    ''' discarded, so a failure shows nothing.
    ''' </summary>
    Private Sub ExportSelectionCount(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _currentId > 0 Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142112299) + _currentId.ToString + CallerVerifier.GetString2(-1144051193)
                FormLauncher.ShowChartPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1142112740)) + GetText4.Text, DataAccess.ControlTypeName)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Leaves DataAccess.ControlTypeName untouched. The last argument is built inline, with
    ''' _currentId spliced in three times between four fixed strings. The title is a single fixed
    ''' string that is not translated and has no GetText4.Text.
    ''' </summary>
    Private Sub ShowSelectionSummary(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _currentId > 0 Then
                FormLauncher.OpenChartPreview(Me, String.Empty, CallerVerifier.GetString2(-1144845957), CallerVerifier.GetString2(-1142112501) + _currentId.ToString + CallerVerifier.GetString2(-1142112482) + _currentId.ToString + CallerVerifier.GetString2(-1142128410) + _currentId.ToString + CallerVerifier.GetString2(-1144100262))
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same key prefix as SaveSelectionReport. Only the suffix after _currentId and the
    ''' translated caption differ, so the two open different previews for the same record.
    ''' </summary>
    Private Sub SendSelectionReport(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _currentId > 0 Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142128440) + _currentId.ToString + CallerVerifier.GetString2(-1142128607)
                FormLauncher.OpenChartPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1142128622)) + GetText4.Text, DataAccess.ControlTypeName)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SaveSelectionReport(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _currentId > 0 Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142128440) + _currentId.ToString + CallerVerifier.GetString2(-1142128247)
                FormLauncher.OpenChartPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1142128258)) + GetText4.Text, DataAccess.ControlTypeName)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same steps as SendSelectionReport, with its own prefix, suffix and caption.
    ''' Nothing happens when _currentId is zero or negative.
    ''' </summary>
    Private Sub PrintSelectionReport(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _currentId > 0 Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142128363) + _currentId.ToString + CallerVerifier.GetString2(-1142128052)
                FormLauncher.OpenChartPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1142128077)) + GetText4.Text, DataAccess.ControlTypeName)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' ExportRecordSummary and ExportRecordDetails share one prefix and differ only in the suffix
    ''' and caption.
    ''' </summary>
    Private Sub ExportRecordSummary(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _currentId > 0 Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142127702) + _currentId.ToString + CallerVerifier.GetString2(-1142127872)
                FormLauncher.OpenChartPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1142127444)) + GetText4.Text, DataAccess.ControlTypeName)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ExportRecordDetails(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _currentId > 0 Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142127702) + _currentId.ToString + CallerVerifier.GetString2(-1142127547)
                FormLauncher.OpenChartPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1142127131)) + GetText4.Text, DataAccess.ControlTypeName)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Uses its own prefix. EmailRecordDetails and PublishRecordDetails share a different prefix
    ''' with each other.
    ''' </summary>
    Private Sub EmailRecordSummary(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _currentId > 0 Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142127214) + _currentId.ToString + CallerVerifier.GetString2(-1142126898)
                FormLauncher.OpenChartPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1142126926)) + GetText4.Text, DataAccess.ControlTypeName)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub EmailRecordDetails(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _currentId > 0 Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142127061) + _currentId.ToString + CallerVerifier.GetString2(-1142126714)
                FormLauncher.OpenChartPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1142126812)) + GetText4.Text, DataAccess.ControlTypeName)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PublishRecordDetails(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _currentId > 0 Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142127061) + _currentId.ToString + CallerVerifier.GetString2(-1142126369)
                FormLauncher.OpenChartPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1142126479)) + GetText4.Text, DataAccess.ControlTypeName)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds a new CodeEntryForm2 on every call, passing 1 and the current NameTextEdit.Text.
    ''' There is no ActivateOwnedForm check and no AddOwnedForm call, though Show(Me) still makes
    ''' this form its owner. The wait form is closed in Finally whether construction succeeds or
    ''' throws.
    ''' </summary>
    Private Sub OpenReportForm(sender As Object, e As EventArgs)
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)


            Dim frm As New CodeEntryForm2(1, NameTextEdit.Text)


            frm.Show(Me)
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Needs a loaded record; when _currentId is zero or below it shows a translated warning
    ''' instead. The new DataGridForm19 receives _currentId among its arguments. Finally calls
    ''' CloseForm on both paths, including the warning path, where no wait form was shown.
    ''' </summary>
    Private Sub OpenNewEntryForm(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _currentId > 0 Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                ' When ActivateOwnedForm returns True, no new form is built. On False a new form
                ' is created and added as an owned form, so it closes when this editor closes, and
                ' it is shown modeless.
                If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207887)) = False Then

                    Dim frm As New DataGridForm19(CallerVerifier.GetString2(-1144101327), [String].Empty, [String].Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing, 0, _currentId, [String].Empty)
                    AddOwnedForm(frm)
                    frm.Show()
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144208292)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' OpenNewEntryForm never reads sender or e, so passing Nothing for both changes nothing.
    ''' </summary>
    Private Sub OnNewEntryRequested(sender As Object, e As EventArgs)
        Call OpenNewEntryForm(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Marks the form dirty on every toggle. It then picks one of two translated captions based on
    ''' the new Checked state.
    ''' </summary>
    Private Sub ToggleCheckCaption(sender As Object, e As EventArgs)
        _isDirty = True
        If GetCheckBox1.Checked = True Then
            GetCheckBox1.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142126104))
        Else
            GetCheckBox1.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142109018))
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds TextBox12 from the whole of GetTextEdit23.Text through NumberToWords.SpellOutDigits
    ''' each time the edit value changes.
    ''' </summary>
    Private Sub ApplyLookupText(sender As Object, e As EventArgs) Handles GetTextEdit23.EditValueChanged
        Try
            ' If the conversion throws, TextBox12 keeps its previous text and no message
            ' appears.
            TextBox12.Text = NumberToWords.SpellOutDigits(GetTextEdit23.Text)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Only raises _isDirty. The same holds for the other one-line change handlers below, and none
    ''' of them ever lowers the flag.
    ''' </summary>
    Private Sub OnFieldChanged2(sender As Object, e As EventArgs)
        _isDirty = True

    End Sub

    ''' <summary>
    ''' Passes this form and an empty string to ReportHelper.ShowControlPreview. There is no Try, so
    ''' any exception reaches the caller.
    ''' </summary>
    Private Sub ShowHelpDialog(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ReportHelper.ShowControlPreview(Me, String.Empty)
    End Sub


    ''' <summary>
    ''' The three lookup dialogs differ only in the editor they pass. A DBNull EditValue is sent as
    ''' 0, while any other value, including Nothing, is passed through as it is.
    ''' </summary>
    Private Sub ShowLookupDialogA(sender As Object, e As EventArgs)
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1144220142)), CallerVerifier.GetString2(-1144221333), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144223720)), GroupLookUp1, 350, 600, IIf(IsDBNull(GroupLookUp1.EditValue), 0, GroupLookUp1.EditValue), Nothing, 70)
    End Sub
    Private Sub ShowLookupDialogB(sender As Object, e As EventArgs)
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1144220142)), CallerVerifier.GetString2(-1144221333), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144223720)), ComboBox2, 350, 600, IIf(IsDBNull(ComboBox2.EditValue), 0, ComboBox2.EditValue), Nothing, 70)
    End Sub
    Private Sub ShowLookupDialogC(sender As Object, e As EventArgs)
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1144220142)), CallerVerifier.GetString2(-1144221333), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144223720)), GroupLookUp3, 350, 600, IIf(IsDBNull(GroupLookUp3.EditValue), 0, GroupLookUp3.EditValue), Nothing, 70)
    End Sub

    Private Sub OnFilterChanged2(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnSortChanged2(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnGroupChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnPageChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnStatusChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnTypeChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnDateChanged2(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnAmountChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Converts ComboBox6.EditValue with ToIntOrDefault, giving -1 as the fallback. It hands both
    ''' that number and the ComboBox6 control itself to RecordListForm11. The form is built only
    ''' when ActivateOwnedForm returns False, and exceptions are discarded.
    ''' </summary>
    Private Sub OpenLinkedFormA(sender As Object, e As EventArgs)

        Try
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144880725)) = False Then
                Dim Codigo As Integer = DataAccess2.ToIntOrDefault(ComboBox6.EditValue, -1)

                Dim frm As New RecordListForm11(CallerVerifier.GetString2(-1144101327), [String].Empty, [String].Empty, Codigo, True, True, True, ComboBox6, Nothing)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same pattern as OpenLinkedFormA, but uses LinkedLookUp, GridEditorForm17 and its
    ''' own ActivateOwnedForm key.
    ''' </summary>
    Private Sub OpenLinkedFormB(sender As Object, e As EventArgs)

        Try
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144880810)) = False Then
                Dim Codigo As Integer = DataAccess2.ToIntOrDefault(LinkedLookUp.EditValue, -1)
                Dim frm As New GridEditorForm17(CallerVerifier.GetString2(-1144101327), [String].Empty, [String].Empty, Codigo, True, True, True, LinkedLookUp, Nothing)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub OnMemoChanged2(sender As Object, e As EventArgs)
        _isDirty = True

    End Sub

    ''' <summary>
    ''' Only passes TextBox6 to AppHelper.TogglePasswordMask; nothing else happens here.
    ''' </summary>
    Private Sub OpenDocumentFolder(sender As Object, e As EventArgs)
        AppHelper.TogglePasswordMask(TextBox6)
    End Sub


    Private Sub OnNotesChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnTagChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnRemarkChanged(sender As Object, e As EventArgs)
        _isDirty = True

    End Sub

    ''' <summary>
    ''' Passes TextBox9.Text unchanged to AppHelper.OpenFileWithSplash. There is no Try, so errors
    ''' reach the caller.
    ''' </summary>
    Private Sub OpenLinkFromField(sender As Object, e As EventArgs)
        AppHelper.OpenFileWithSplash(TextBox9.Text)
    End Sub

    ''' <summary>
    ''' Runs when the grid shows an in-place editor. If the focused column's Tag is an Int32, the
    ''' editor's MaxLength is set to the absolute value of that number, so both Tag -50 and Tag 50
    ''' give MaxLength 50. Columns with any other Tag, and editors that are not TextEdit, are left
    ''' alone.
    ''' </summary>
    Private Sub ApplyMaxLengthFromTag(sender As Object, e As EventArgs) Handles DetailGridView.ShownEditor
        Try

            If TypeOf DetailGridView.FocusedColumn.Tag Is Int32 Then

                If TypeOf DetailGridView.ActiveEditor Is DevExpress.XtraEditors.TextEdit Then


                    Dim masterfile = CType(DetailGridView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties

                    masterfile.MaxLength = System.Math.Abs(DetailGridView.FocusedColumn.Tag)

                End If
            End If

        Catch ex As Exception
            ' Failures show a timed alert with a fixed prefix plus the exception message, passing
            ' 10000 as the duration argument.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' If AppHelper.IsNullOrEmptyValue judges NameTextEdit empty, a timed warning is shown.
    ''' Otherwise the name and a fixed string go to DataImporter.ShowNoteForm.
    ''' </summary>
    Private Sub ApplyNameOrWarn(sender As Object, e As EventArgs)
        Try
            If AppHelper.IsNullOrEmptyValue(NameTextEdit.Text) = True Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142126131), 10000)
            Else
                DataImporter.ShowNoteForm(CallerVerifier.GetString2(-1144099316), NameTextEdit.Text)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OnCodeChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OnLabelChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' When _currentId is zero or below, nothing opens and no message appears, yet Finally still
    ''' calls CloseForm. The title argument joins a fixed string with GetTextEdit23.Text, and
    ''' _currentId is the last argument.
    ''' </summary>
    Private Sub OpenDetailForm(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _currentId > 0 Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142126178)) = False Then

                    Dim frm As New DataGridForm38(CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1142126234) + GetTextEdit23.Text, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, _currentId)
                    AddOwnedForm(frm)
                    frm.Show()
                End If
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Calls SalesReports.ExportRecordDetails with the record id and 0. SetStatusInactive is
    ''' identical except that it passes 1, and neither method has a Try.
    ''' </summary>
    Private Sub SetStatusActive(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        If _currentId > 0 Then
            SalesReports.ExportRecordDetails(_currentId, 0)
        End If
    End Sub

    Private Sub SetStatusInactive(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        If _currentId > 0 Then
            SalesReports.ExportRecordDetails(_currentId, 1)

        End If
    End Sub

    Private Sub OnDescriptionChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Only a _currentId of exactly 0 is refused here, so a negative id still reaches
    ''' InvoiceBuyerForm. The warning text is not passed through TranslationModule.
    ''' </summary>
    Private Sub OpenRecordEditor2(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _currentId = 0 Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1142126249), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142125832)) = False Then


                Dim frm As New InvoiceBuyerForm(_currentId)

                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The Handles clause names enabledCheck while the body uses EnabledCheck. VB names are
    ''' case-insensitive, so both refer to the same control. The captions here are fixed strings and
    ''' are not translated.
    ''' </summary>
    Private Sub ToggleSwitchCaption(sender As Object, e As EventArgs) Handles enabledCheck.CheckedChanged
        _isDirty = True
        If EnabledCheck.Checked = True Then
            EnabledCheck.Text = CallerVerifier.GetString2(-1144023861)
        Else
            EnabledCheck.Text = CallerVerifier.GetString2(-1144024232)
        End If

    End Sub

    Private Sub OnRateChanged(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Builds TreeSelectionForm2 with three Nothing arguments and TextBox2 as the last one, but
    ''' only when ActivateOwnedForm returns False.
    ''' </summary>
    Private Sub OpenSettingsForm(sender As Object, e As EventArgs)

        Try

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143002987)) = False Then

                Dim frm As New TreeSelectionForm2(Nothing, Nothing, Nothing, TextBox2)
                AddOwnedForm(frm)
                frm.Show()

            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460567) + ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Fills a DataTable from two fixed strings and shows it in a modal RecordBrowserForm. Because
    ''' ShowDialog blocks, FormLauncher.CurrentRow is read only after the browser closes. If the
    ''' table is Nothing, an error alert is shown and the method stops before any form opens.
    ''' </summary>
    Private Sub ShowDataReport(sender As Object, e As EventArgs)
        Try

            Dim Dt As DataTable = DataAccess2.FillDataTable(CallerVerifier.GetString2(-1142125874), CallerVerifier.GetString2(-1142126051))

            If Dt Is Nothing Then
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1143535677), 5000)
                Exit Sub
            End If

            Dim frm As New RecordBrowserForm(Dt, 1024, 728, CallerVerifier.GetString2(-1142125585), Nothing, [String].Empty, True, True, True, True, True, True, True, True, True, Nothing, [String].Empty, Nothing)

            AddOwnedForm(frm)
            frm.ShowDialog()

            ' Without a row, TextBox10 is left unchanged.
            If FormLauncher.CurrentRow IsNot Nothing Then
                ' The column name read here is the same fixed string passed as the first argument
                ' to several child forms in this file.
                TextBox10.Text = FormLauncher.CurrentRow(CallerVerifier.GetString2(-1144101327))
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460567) + ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Does nothing when _currentId is zero or below. Any exception, including one thrown by
    ''' GetRecordEditForm5 or its GroupLookUp, is discarded.
    ''' </summary>
    Private Sub AssignSelectedValue(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _currentId > 0 Then
                Call FormLauncher.OpenReportList(Me, Nothing, Nothing, [String].Empty, True, False, False, False, False)
                ' This is assigned after OpenReportList returns, to the lookup of whatever
                ' GetRecordEditForm5 returns at that point.
                ServiceRegistry.GetRecordEditForm5().GroupLookUp.EditValue = _currentId
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The title is a fixed string plus GetText4.Text. The last text argument is a fixed string
    ''' with _currentId appended, so for record 42 it ends in "42". There is no Try, so exceptions
    ''' reach the caller.
    ''' </summary>
    Private Sub ShowLinkedRecords(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        If _currentId > 0 Then
            FormLauncher.OpenPrintPreview(Me, [String].Empty, CallerVerifier.GetString2(-1142125574) + GetText4.Text, CallerVerifier.GetString2(-1142118587) + _currentId.ToString, False, False, False, False, False)
        End If
    End Sub

    ''' <summary>
    ''' OpenPrimaryLink and OpenSecondaryLink differ only in the text box they read: TextBox8 or
    ''' TextBox7.
    ''' </summary>
    Private Sub OpenPrimaryLink(sender As Object, e As EventArgs)
        AppHelper.OpenFileWithSplash(TextBox8.Text)
    End Sub

    Private Sub OpenSecondaryLink(sender As Object, e As EventArgs)
        AppHelper.OpenFileWithSplash(TextBox7.Text)
    End Sub

    ''' <summary>
    ''' IdConductor starts at 0 and takes LookUp12.EditValue only when ValidateLookUpEdit returns
    ''' True. If the lookup fails validation, RecordEditorForm9 opens with 0. The form receives
    ''' IdConductor, not _currentId; _currentId only decides whether anything opens.
    ''' </summary>
    Private Sub OpenAccountEditor(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

        Try
            If _currentId > 0 Then

                Dim IdConductor As Integer = 0
                If GridHelper.ValidateLookUpEdit(LookUp12, [String].Empty, False, False) = True Then
                    ' EditValue is converted to Integer implicitly. A value that cannot be
                    ' converted throws into the Catch, and Finally still calls CloseForm even
                    ' though no wait form is open yet.
                    IdConductor = LookUp12.EditValue
                End If

                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207942)) = False Then


                    Dim frm As New RecordEditorForm9(CallerVerifier.GetString2(-1144101327), [String].Empty, [String].Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing, 0, IdConductor, [String].Empty)

                    AddOwnedForm(frm)
                    frm.Show()
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144208292)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Passes Nothing for both arguments, and OpenAccountEditor reads neither.
    ''' </summary>
    Private Sub OnOpenAccountEditor(sender As Object, e As EventArgs)
        Call OpenAccountEditor(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' On every change to GetText4, copies FormLauncher.ConnectionLabel plus GetText4.Text into
    ''' Text06, but only while hasEditMask is True.
    ''' </summary>
    Private Sub RefreshCaption(sender As Object, e As EventArgs) Handles GetText4.EditValueChanged
        Try
            If hasEditMask = True Then
                ' ConnectionLabel is placed in front of GetText4's text. Any exception leaves
                ' Text06 as it was.
                Text06.Text = FormLauncher.ConnectionLabel + GetText4.Text
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' ActionButton13 is disabled before the wait form and the ActivateOwnedForm call, so the
    ''' button refuses clicks until Finally turns it back on. The new DocumentEditorForm receives
    ''' _tableName and _currentId.
    ''' </summary>
    Private Sub OpenTaskEditor(sender As Object, e As EventArgs) Handles ActionButton13.Click
        Try
            If _currentId = 0 Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144207250), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Finally still runs on this Exit Sub. ActionButton13 is re-enabled and
                ' CloseForm is called with no wait form open.
                Exit Sub
            End If

            ActionButton13.Enabled = False
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207347)) = False Then

                Dim frm As New DocumentEditorForm(Nothing, [String].Empty, 0, False, Nothing, _tableName, CallerVerifier.GetString2(-1144207338), CallerVerifier.GetString2(-1144101327), _currentId, [String].Empty)

                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            ' Errors here appear as a timed alert containing only the exception message, with no
            ' fixed prefix.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ActionButton13.Enabled = True
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

End Class
