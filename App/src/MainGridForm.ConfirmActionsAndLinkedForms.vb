' Handles the main grid's menu actions by reading key values from MainGridView and then opening a
' linked form, running a confirmed script, or starting a print job. Multi-row actions first build
' one separator-joined id string, either with the two join functions here or with GridHelper
' helpers. Single-row actions read the focused DataRow instead. Every handler that constructs a
' form first calls FormLauncher.ActivateOwnedForm and builds, owns and shows a new form only when
' that returns False. Script actions call RestoreFilterState only after the run reports success.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class MainGridForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Holds the integer from the most recent lookup in OpenLinkedDocument or OpenLinkedInvoice.
    ''' Both handlers overwrite it, and only a value above zero leads to a detail form being opened.
    ''' </summary>
    Private selectedFormId As Integer

    ''' <summary>
    ''' Joins the key-column values of qualifying rows. A row qualifies when its key cell is not
    ''' Nothing, its GetString2(-1144102554) cell is null or empty per AppHelper.IsNullOrEmptyValue,
    ''' and its GetString2(-1144405611) cell is not DBNull. Rows are visited by index from 0 to
    ''' MainGridView.DataRowCount - 1. The result is String.Empty when the column is missing, when
    ''' no row qualifies, or after an error.
    ''' </summary>
    Public Function JoinSelectedColumnValues(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal separator As String) As String
        Dim result As String
        Dim i As Integer
        Try
            ' When the view has no column with this field name, the lookup yields Nothing. The
            ' check below turns that into an empty result rather than an exception.
            Dim column As GridColumn = view.Columns(CallerVerifier.GetString2(-1144101327))
            If column Is Nothing Then
                Return String.Empty
            Else
                result = String.Empty

                For i = 0 To MainGridView.DataRowCount - 1
                    ' Rows with an empty key cell add nothing, so they never leave a doubled
                    ' separator in the list.
                    If Not view.GetRowCellValue(i, column) Is Nothing Then
                        ' The two tests together keep only rows whose first cell is empty and
                        ' whose second cell holds a real value. A row failing either test is
                        ' skipped entirely.
                        If AppHelper.IsNullOrEmptyValue(view.GetRowCellValue(i, CallerVerifier.GetString2(-1144102554))) And view.GetRowCellValue(i, CallerVerifier.GetString2(-1144405611)) IsNot DBNull.Value Then
                            ' Every kept value is followed by the separator, including the last
                            ' one. The trim below relies on exactly one trailing separator being
                            ' present.
                            result += view.GetRowCellValue(i, column) & separator
                        End If
                    End If
                Next

                If result.Length > 0 Then
                    ' The whole trailing separator is removed. Example: values 5 and 8 with ","
                    ' give "5,8,", then "5,8", then the fixed prefix and suffix strings are
                    ' wrapped around it.
                    result = CallerVerifier.GetString2(-1144074022) + result.Remove(Len(result) - Len(separator), Len(separator)) + CallerVerifier.GetString2(-1144100262)
                    Return result
                Else
                    ' Nothing qualified, so the caller gets the same empty string as for a missing
                    ' column and cannot tell the two cases apart.
                    Return String.Empty
                End If
            End If
        Catch ex As Exception
            ' The error is shown to the user here, so callers only ever see an empty string and
            ' need no handler of their own.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Works like JoinSelectedColumnValues but without the GetString2(-1144102554) emptiness test.
    ''' Example with a "," separator: rows keyed 5, 8 and 9, where row 8 has DBNull in the
    ''' GetString2(-1144405611) cell, build "5,9," first. That is trimmed to "5,9" and then wrapped
    ''' in the fixed prefix and suffix.
    ''' </summary>
    Public Function JoinColumnValues(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal separator As String) As String
        Dim result As String
        Dim i As Integer
        Try
            Dim column As GridColumn = view.Columns(CallerVerifier.GetString2(-1144101327))
            If column Is Nothing Then
                Return String.Empty
            Else
                result = String.Empty

                For i = 0 To MainGridView.DataRowCount - 1
                    If Not view.GetRowCellValue(i, column) Is Nothing Then
                        ' This DBNull test is the only filter besides the non-Nothing key check,
                        ' so rows whose GetString2(-1144102554) cell is filled are still included
                        ' here.
                        If view.GetRowCellValue(i, CallerVerifier.GetString2(-1144405611)) IsNot DBNull.Value Then
                            result += view.GetRowCellValue(i, column) & separator
                        End If
                    End If
                Next

                If result.Length > 0 Then
                    ' Trims and wraps the same way as the other join.
                    result = CallerVerifier.GetString2(-1144074022) + result.Remove(Len(result) - Len(separator), Len(separator)) + CallerVerifier.GetString2(-1144100262)
                    Return result
                Else
                    Return String.Empty
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Passes the joined id list to a new MainForm. A wait form is shown before the form is opened,
    ''' and the Finally calls CloseForm on every path, including the empty-list message and errors.
    ''' </summary>
    Private Sub OpenSelectedRecords(ByVal sender As Object, ByVal e As EventArgs)

        Try
            Dim ids As String

            ids = JoinColumnValues(MainGridView, CallerVerifier.GetString2(-1144066343))

            ' An empty string means no row qualified or the join failed and already alerted. The
            ' user then gets an exclamation message instead of an empty form.
            If ids.Length > 0 Then

                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                ' When ActivateOwnedForm returns True, no new MainForm is built, so the ids just
                ' joined are not handed to any form.
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144050026)) Then
                    Dim form As MainForm
                    form = New MainForm(ids, False)
                    ' Owning the new form ties it to this window under standard WinForms
                    ' ownership, so it minimizes and closes with this form.
                    Me.AddOwnedForm(form)
                    form.Show()
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144050076)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub CloseRecordList(ByVal sender As Object, ByVal e As EventArgs)
        ' Hands this form to DataImporter.ShowReport and does nothing else.
        DataImporter.ShowReport(Me)
    End Sub

    ''' <summary>
    ''' Asks for confirmation with the second button as default. Only Yes proceeds; No and Cancel
    ''' both leave the data unchanged. The quoted key list is placed between a fixed script prefix
    ''' and the same closing suffix used by the join functions, then run as a single script.
    ''' </summary>
    Private Sub ConfirmDeleteSelected(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142628339)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                Dim ids As String
                ' Keys come from GridHelper.JoinSelectedValuesQuoted rather than the joins in this
                ' file, so the script's key list follows that helper's rules, not the row filters
                ' above.
                ids = GridHelper.JoinSelectedValuesQuoted(MainGridView, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))

                Dim scripts As New List(Of String)
                scripts.Add(CallerVerifier.GetString2(-1142627976) + ids + CallerVerifier.GetString2(-1144100262))
                ' RestoreFilterState runs only when RunScriptsWithProgressAndSql returns True. A
                ' failed run leaves the grid as it was.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) Then RestoreFilterState(Nothing, Nothing)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same flow as ConfirmDeleteSelected. It differs only in the prompt text and the
    ''' script prefix.
    ''' </summary>
    Private Sub ConfirmArchiveSelected(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142628039)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                Dim ids As String
                ids = GridHelper.JoinSelectedValuesQuoted(MainGridView, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))

                Dim scripts As New List(Of String)
                scripts.Add(CallerVerifier.GetString2(-1142627742) + ids + CallerVerifier.GetString2(-1144100262))
                If DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) Then RestoreFilterState(Nothing, Nothing)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Opens an ItemListForm for the quoted key list, or warns when that list is empty. Unlike
    ''' OpenSelectedRecords, no wait form is shown.
    ''' </summary>
    Private Sub OpenNotesForm2(ByVal sender As Object, ByVal e As EventArgs)

        Try
            Dim ids As String

            ids = GridHelper.JoinSelectedValuesQuoted(MainGridView, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))

            If ids.Length > 0 Then
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143632632)) Then
                    Dim form As ItemListForm
                    form = New ItemListForm(ids)
                    Me.AddOwnedForm(form)
                    form.Show()
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142627805)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a SigningForm for the focused row's key without checking the key first. Any exception,
    ''' such as no focused data row or a key CInt cannot convert, ends the handler with no message.
    ''' </summary>
    Private Sub OpenDetailForm(ByVal sender As Object, ByVal e As EventArgs)

        Try

            ' When FocusedRowHandle does not point at a data row, GetDataRow gives Nothing.
            ' Indexing that row then throws into the Catch.
            Dim row As DataRow = MainGridView.GetDataRow(MainGridView.FocusedRowHandle)

            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144054665)) Then
                Dim form As SigningForm
                form = New SigningForm(CInt(row(CallerVerifier.GetString2(-1144101327))))
                Me.AddOwnedForm(form)
                form.Show()
            End If


        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Reads the focused row's GetString2(-1144102554) cell, the same column
    ''' JoinSelectedColumnValues requires to be empty. An empty value raises a timed alert;
    ''' otherwise the text goes to DataImporter.ShowNoteForm.
    ''' </summary>
    Private Sub OpenLinkFromRow(ByVal sender As Object, ByVal e As EventArgs)
        Try

            Dim row As DataRow = MainGridView.GetDataRow(MainGridView.FocusedRowHandle)

            If AppHelper.IsNullOrEmptyValue(row(CallerVerifier.GetString2(-1144102554))) Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142627388), 10000)
            Else
                ' CStr is reached only after the emptiness check, so a null cell never gets this
                ' far.
                DataImporter.ShowNoteForm(CStr(row(CallerVerifier.GetString2(-1144102554))), String.Empty)
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Follows the same confirm, join, run and restore flow as ConfirmDeleteSelected, with its own
    ''' prompt and script prefix.
    ''' </summary>
    Private Sub ConfirmPostSelected(ByVal sender As Object, ByVal e As EventArgs)

        Try

            If (DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142627483)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes) Then

                Dim ids As String
                ids = GridHelper.JoinSelectedValuesQuoted(MainGridView, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))

                Dim scripts As New List(Of String)
                scripts.Add(CallerVerifier.GetString2(-1142627114) + ids + CallerVerifier.GetString2(-1144100262))
                If DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) Then RestoreFilterState(Nothing, Nothing)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Has the same shape as OpenSelectedRecords, including the wait form closed in Finally. Here
    ''' the ids come from JoinColumnValuesWithSuffix and go to a RecordUploadForm.
    ''' </summary>
    Private Sub OpenPrintPreview(ByVal sender As Object, ByVal e As EventArgs)

        Try
            Dim ids As String

            ids = JoinColumnValuesWithSuffix(MainGridView, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))

            If ids.Length > 0 Then

                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143614275)) Then
                    Dim form As RecordUploadForm
                    form = New RecordUploadForm(ids)
                    Me.AddOwnedForm(form)
                    form.Show()
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144049414)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same confirm, join, run and restore flow as ConfirmDeleteSelected, with its own
    ''' prompt and script prefix.
    ''' </summary>
    Private Sub ConfirmVoidSelected(ByVal sender As Object, ByVal e As EventArgs)

        Try

            If (DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142627179)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes) Then

                Dim ids As String
                ids = GridHelper.JoinSelectedValuesQuoted(MainGridView, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144066343))

                Dim scripts As New List(Of String)
                scripts.Add(CallerVerifier.GetString2(-1142626866) + ids + CallerVerifier.GetString2(-1144100262))
                If DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty) Then RestoreFilterState(Nothing, Nothing)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub


    ''' <summary>
    ''' Runs a print job for the focused row's key. The call differs from OpenRecordEditor only in
    ''' the eighth argument to RunPrintJob, which is True here and False there.
    ''' </summary>
    Private Sub OpenRecordViewer(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim row As DataRow = MainGridView.GetDataRow(MainGridView.FocusedRowHandle)

            ' The key is checked before CInt, so a null or empty key shows an error box instead of
            ' throwing a conversion exception.
            If AppHelper.IsNullOrEmptyValue(row(CallerVerifier.GetString2(-1144101327))) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142626931)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ReportContext.PrintJobRunner.RunPrintJob(Me, CInt(row(CallerVerifier.GetString2(-1144101327))), False, False, True, Decimal.Zero, Decimal.Zero, True, True, True, True, String.Empty, String.Empty, 0, Nothing)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same as OpenRecordViewer except that the eighth RunPrintJob argument is False.
    ''' </summary>
    Private Sub OpenRecordEditor(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim row As DataRow = MainGridView.GetDataRow(MainGridView.FocusedRowHandle)

            If AppHelper.IsNullOrEmptyValue(row(CallerVerifier.GetString2(-1144101327))) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142626931)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ReportContext.PrintJobRunner.RunPrintJob(Me, CInt(row(CallerVerifier.GetString2(-1144101327))), False, False, True, Decimal.Zero, Decimal.Zero, False, True, True, True, String.Empty, String.Empty, 0, Nothing)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Appends the focused row's key to a fixed query prefix and runs it with ExecuteScalarInt. A
    ''' result above zero is passed as the form id to FormLauncher.OpenGridDetail; zero or less
    ''' gives a timed alert.
    ''' </summary>
    Private Sub OpenLinkedDocument(ByVal sender As Object, ByVal e As EventArgs)

        Try

            Dim row As DataRow = MainGridView.GetDataRow(MainGridView.FocusedRowHandle)

            ' The query text is written to DataAccess.ControlTypeName and then read back from
            ' there for execution.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142627020) & row(CallerVerifier.GetString2(-1144101327))
            selectedFormId = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)

            If selectedFormId > 0 Then
                FormLauncher.OpenGridDetail(Me, selectedFormId, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
            Else
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142626569), 10000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Performs the same lookup as OpenLinkedDocument with a different query prefix and a different
    ''' alert text.
    ''' </summary>
    Private Sub OpenLinkedInvoice(ByVal sender As Object, ByVal e As EventArgs)

        Try
            Dim row As DataRow = MainGridView.GetDataRow(MainGridView.FocusedRowHandle)

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143596813) & row(CallerVerifier.GetString2(-1144101327))
            selectedFormId = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)

            If selectedFormId > 0 Then
                FormLauncher.OpenGridDetail(Me, selectedFormId, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
            Else
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142626680), 10000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a RecordGridForm63 built from fixed strings, the key column name and a translated
    ''' title, with the focused row's key passed as text in the last argument. After the key check,
    ''' any exception ends the handler silently.
    ''' </summary>
    Private Sub OpenAttachments(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim row As DataRow = MainGridView.GetDataRow(MainGridView.FocusedRowHandle)

            If AppHelper.IsNullOrEmptyValue(row(CallerVerifier.GetString2(-1144101327))) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142657963)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144852064)) Then
                Dim form As RecordGridForm63 = New RecordGridForm63(CallerVerifier.GetString2(-1142626727), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144849797)), CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, CStr(row(CallerVerifier.GetString2(-1144101327))))
                Me.AddOwnedForm(form)
                form.Show()
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Works like OpenAttachments but builds a RecordEditorForm13, with an extra trailing empty
    ''' string. Errors here raise a timed alert instead of being ignored.
    ''' </summary>
    Private Sub OpenRelatedItems(ByVal sender As Object, ByVal e As EventArgs)
        Try

            Dim row As DataRow = MainGridView.GetDataRow(MainGridView.FocusedRowHandle)

            If AppHelper.IsNullOrEmptyValue(row(CallerVerifier.GetString2(-1144101327))) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142657963)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144848801)) Then
                Dim form As RecordEditorForm13 = New RecordEditorForm13(CallerVerifier.GetString2(-1144401973), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1142670177)), CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, CStr(row(CallerVerifier.GetString2(-1144101327))), String.Empty)
                Me.AddOwnedForm(form)
                form.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a DateRangeForm4 with 1 and the focused key. Once it is shown, the EndDate of the form
    ''' returned by ServiceRegistry.GetDateRangeForm4 is set to today.
    ''' </summary>
    Private Sub OpenDateEntry(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim row As DataRow = MainGridView.GetDataRow(MainGridView.FocusedRowHandle)

            If AppHelper.IsNullOrEmptyValue(row(CallerVerifier.GetString2(-1144101327))) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142657963)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143594179)) Then
                Dim form As DateRangeForm4 = New DateRangeForm4(1, CInt(row(CallerVerifier.GetString2(-1144101327))))
                Me.AddOwnedForm(form)
                form.Show()
                ' Setting the end date happens only inside the branch that created a new form.
                ' When ActivateOwnedForm returns True, this line is skipped.
                ServiceRegistry.GetDateRangeForm4().EndDate.DateTime = Today.Date
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the focused key and passes it to FileUtilities.OpenDocument with an empty string and
    ''' False. No form is owned or activated here.
    ''' </summary>
    Private Sub ApplyStatusChange(ByVal sender As Object, ByVal e As EventArgs)
        Try

            Dim row As DataRow = MainGridView.GetDataRow(MainGridView.FocusedRowHandle)

            If AppHelper.IsNullOrEmptyValue(row(CallerVerifier.GetString2(-1144101327))) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142657963)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            FileUtilities.OpenDocument(CInt(row(CallerVerifier.GetString2(-1144101327))), String.Empty, False)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a DataEntryForm8 for the focused key after the same empty-key check used by the other
    ''' single-row openers.
    ''' </summary>
    Private Sub OpenOwnerForm(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim row As DataRow = MainGridView.GetDataRow(MainGridView.FocusedRowHandle)

            If AppHelper.IsNullOrEmptyValue(row(CallerVerifier.GetString2(-1144101327))) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142657963)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144183679)) Then
                Dim form As DataEntryForm8 = New DataEntryForm8(CInt(row(CallerVerifier.GetString2(-1144101327))))
                Me.AddOwnedForm(form)
                form.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Opens an ExportForm for the focused key. Its empty-key message uses its own text and an
    ''' exclamation icon, not the error icon used elsewhere.
    ''' </summary>
    Private Sub OpenCustomerForm(ByVal sender As Object, ByVal e As EventArgs)

        Try

            Dim row As DataRow = MainGridView.GetDataRow(MainGridView.FocusedRowHandle)

            If AppHelper.IsNullOrEmptyValue(row(CallerVerifier.GetString2(-1144101327))) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142626759)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142097162)) Then
                Dim form As ExportForm = New ExportForm(CInt(row(CallerVerifier.GetString2(-1144101327))))
                Me.AddOwnedForm(form)
                form.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Opens an InvoiceForm for the focused key without an empty-key check. Any exception,
    ''' including a conversion failure, ends the handler with no message.
    ''' </summary>
    Private Sub OpenPaymentForm(ByVal sender As Object, ByVal e As EventArgs)

        Try

            Dim row As DataRow = MainGridView.GetDataRow(MainGridView.FocusedRowHandle)


            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142626454)) Then
                Dim form As InvoiceForm
                form = New InvoiceForm(CInt(row(CallerVerifier.GetString2(-1144101327))))
                Me.AddOwnedForm(form)
                form.Show()
            End If

        Catch

        End Try
    End Sub


    ''' <summary>
    ''' Opens a RecordForm2 for the focused key, with the same unchecked key and silent Catch as
    ''' OpenPaymentForm.
    ''' </summary>
    Private Sub OpenShipmentForm(ByVal sender As Object, ByVal e As EventArgs)

        Try

            Dim row As DataRow = MainGridView.GetDataRow(MainGridView.FocusedRowHandle)

            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144054776)) Then
                Dim form As RecordForm2
                form = New RecordForm2(CInt(row(CallerVerifier.GetString2(-1144101327))))
                Me.AddOwnedForm(form)
                form.Show()
            End If

        Catch

        End Try
    End Sub

End Class
