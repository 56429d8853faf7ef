' Builds command text for bulk operations on the records identified by _filterValue, asks the user
' to confirm, and runs the command through one of two data-access paths chosen by
' DataAccess.IsDirty. Most button handlers put their text into the shared _commandText field and
' hand it to ExecuteCommand. ExecuteCommand confirms using _itemList.Length as the count, runs the
' command, and refreshes the registered record grid form. ApplyBulkEdits instead reads each
' matching row's JSON, merges in the edit-box values, and queues one update per row for a batch
' run with a progress bar. Failures go to a message box or timed alert and are not rethrown.
Imports DevExpress.XtraEditors
Imports Newtonsoft.Json

Partial Public NotInheritable Class BulkDeleteForm
    Inherits XtraForm

    ''' <summary>
    ''' Picks a name fragment s from either the month or the category source, depending on xTin and
    ''' xTyp, then embeds it with xLgn's value in the command.
    ''' </summary>
    Private Sub RunBulkUpdate(sender As Object, e As EventArgs)
        Dim s = ""
        ' When xTin is 0 the month name is used and xTyp is not range-checked.
        If xTin.EditValue = 0 Then
            s = GetMonthName()
        ElseIf xTyp.EditValue < 5 Or xTyp.EditValue > 8 Then
            XtraMessageBox.Show(CallerVerifier.GetString2(-1144944041), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            s = GetCategoryName()
        End If
        ' An empty name, from either source or from the rejected xTyp case, stops the method
        ' before any confirmation is shown.
        If s.Length = 0 Then GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143199049)), 10000) : Exit Sub
        ' The count shown to the user is _itemList.Length. Button2 is the default, so pressing
        ' Enter does not confirm, and No and Cancel both exit.
        If XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143624971)), _itemList.Length), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
        Try
            ' This branch can only be reached with xTin at 0 or xTyp between 5 and 8. It uses xLgn
            ' twice and does not use s.
            If xTyp.EditValue = 12 Then
                _commandText = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143625158) & AppHelper.NormalizeDecimalPoint(xLgn.EditValue) & CallerVerifier.GetString2(-1143625206) & AppHelper.NormalizeDecimalPoint(xLgn.EditValue) & CallerVerifier.GetString2(-1144495519) & _filterValue.ToString & CallerVerifier.GetString2(-1144100262)
            ElseIf xTyp.EditValue = 12 Then
                _commandText = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143625185) & AppHelper.NormalizeDecimalPoint(xLgn.EditValue) & CallerVerifier.GetString2(-1143624730) & AppHelper.NormalizeDecimalPoint(xLgn.EditValue) & CallerVerifier.GetString2(-1144495519) & _filterValue.ToString & CallerVerifier.GetString2(-1144100262)
            ElseIf xTin.EditValue = 0 Then
                ' Month mode: s and xLgn are placed into the command. NormalizeDecimalPoint is
                ' applied to xLgn so the number is written with a uniform decimal separator.
                _commandText = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144066343) & s & CallerVerifier.GetString2(-1144252835) & AppHelper.NormalizeDecimalPoint(xLgn.EditValue) & CallerVerifier.GetString2(-1144495519) & _filterValue.ToString & CallerVerifier.GetString2(-1144100262)
            Else
                ' Category mode with xTin not 0: the command also carries xTin's own value, and
                ' this is the only branch that does not begin with the IsDirty-dependent prefix.
                _commandText = CallerVerifier.GetString2(-1143624755) & s & CallerVerifier.GetString2(-1143624788) & AppHelper.NormalizeDecimalPoint(xLgn.EditValue) & CallerVerifier.GetString2(-1143624773) & _filterValue.ToString & CallerVerifier.GetString2(-1144154896) & xTin.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
            End If
            ' IsDirty selects both the command prefix built above and the executor, so the text
            ' and the path that runs it must agree.
            If DataAccess.IsDirty Then DataAccess.ExecuteNonQueryReport(_commandText, DataAccess.Connection, 100, True, True) Else DataAccess2.ExecuteWithStatus(_commandText, 100, True, True, True)
            ' The refresh only runs when a grid form instance is registered, so the grid reflects
            ' the change without reopening it.
            If ServiceRegistry.GetRecordGridForm52() Is Nothing = False Then ServiceRegistry.GetRecordGridForm52().RefreshGridFilters(Nothing, Nothing)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the parent form with this form as its owner.
    ''' </summary>
    Private Sub ShowParentForm(sender As Object, e As EventArgs)
        AppHost.AppHost.GetParentForm().Show(Me)
    End Sub

    ''' <summary>
    ''' Repeats ExecuteCommand's confirmation but builds a command that has no shared prefix, and it
    ''' does not refresh the grid afterwards.
    ''' </summary>
    Private Sub SendSelectedItem(sender As Object, e As EventArgs)
        If XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143624971)), _itemList.Length), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
        Try
            If DataAccess.IsDirty Then
                _commandText = CallerVerifier.GetString2(-1143624831) & _filterValue.ToString & CallerVerifier.GetString2(-1144100262)
                DataAccess.ExecuteNonQueryReport(_commandText, DataAccess.Connection, 100, True, True)
            Else
                _commandText = CallerVerifier.GetString2(-1143624488) & _filterValue.ToString & CallerVerifier.GetString2(-1144100262)
                DataAccess2.ExecuteWithStatus(_commandText, 100, True, True, True)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub SendWithOptions(sender As Object, e As EventArgs)
        ' cb9 decides whether DataAccess.ExportFolderName or DataAccess.FalseText is written into
        ' the command.
        _commandText = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143624210) & IIf(cb9.Checked, DataAccess.ExportFolderName, DataAccess.FalseText) & CallerVerifier.GetString2(-1144495519) & _filterValue.ToString & CallerVerifier.GetString2(-1144100262)
        ExecuteCommand(_commandText)
    End Sub

    Private Sub OpenChildForm(sender As Object, e As EventArgs)
        Try
            ' A new editor is created only when ActivateOwnedForm returns False, which keeps to
            ' one editor of this kind per owner. Any exception in this handler is discarded
            ' without a message.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144198853)) Then
                ' A lookup value that cannot be converted becomes -1, which is passed to the
                ' editor as the string "-1".
                Dim id As Integer = DataAccess2.ToIntOrDefault(RecordLookUp.EditValue, -1)
                Dim frm As New RecordEditorForm4(CallerVerifier.GetString2(-1144101327), String.Empty, CStr(id), True, True, True, RecordLookUp, Nothing)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes the display text of RecordLookUp, not its key value, into the command.
    ''' </summary>
    Private Sub SendWithStatus(sender As Object, e As EventArgs)
        _commandText = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143624246) & GridHelper.GetLookUpEditText(RecordLookUp, False) & CallerVerifier.GetString2(-1144495519) & _filterValue.ToString & CallerVerifier.GetString2(-1144100262)
        ExecuteCommand(_commandText)
    End Sub

    Private Sub SendCommand(sender As Object, e As EventArgs)
        _commandText = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143624227) & _filterValue.ToString & CallerVerifier.GetString2(-1144100262)
        ExecuteCommand(_commandText)
    End Sub

    ''' <summary>
    ''' Shared tail for most handlers: the caller supplies finished text, and this method owns
    ''' confirmation, execution, grid refresh and error display.
    ''' </summary>
    Private Sub ExecuteCommand(sql As String)
        If XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143624971)), _itemList.Length), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
        Try
            If DataAccess.IsDirty Then
                DataAccess.ExecuteNonQueryReport(sql, DataAccess.Connection, 100, True, True)
            Else
                DataAccess2.ExecuteWithStatus(sql, 100, True, True, True)
            End If
            ' Runs only after the executor returns, so a failed command skips the refresh and goes
            ' straight to the error box.
            If ServiceRegistry.GetRecordGridForm52() Is Nothing = False Then ServiceRegistry.GetRecordGridForm52().RefreshGridFilters(Nothing, Nothing)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub SetTitleText(sender As Object, e As EventArgs)
        ' The picked value lands in CpvText, which ApplyBulkEdits then writes into each row's CPV
        ' field.
        CpvText.Text = ExportHelper.PickFromDataFile()
    End Sub

    ''' <summary>
    ''' Reads all rows matching _filterValue, rewrites each row's JSON settings object, and runs the
    ''' resulting per-row updates as one batch.
    ''' </summary>
    Private Sub ApplyBulkEdits(sender As Object, e As EventArgs)
        Dim spid As InvoiceModels.InvoiceDefaults
        Try
            ' AppHelper.LastReportPath holds the query text here, and in the loop below it holds
            ' each row's update text.
            AppHelper.LastReportPath = CallerVerifier.GetString2(-1143624320) & _filterValue.ToString & CallerVerifier.GetString2(-1144100262)
            Dim dtSp As DataTable = DataAccess2.FillDataTable(AppHelper.LastReportPath, CallerVerifier.GetString2(-1144355573))
            ' A null table stops the method; an empty table still continues and queues nothing.
            If dtSp Is Nothing Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144792935), 10000)
                Exit Sub
            End If
            Dim items As List(Of String) = New List(Of String)
            ' Maximum is the row count minus 1. For example, 10 rows give a range of 0 to 9,
            ' stepped once per row.
            ExportProgress.Properties.Maximum = dtSp.Rows.Count - 1
            ExportProgress.Properties.Minimum = 0
            ExportProgress.Properties.PercentView = False
            ExportProgress.EditValue = 0
            For Each Row As DataRow In dtSp.Rows
                ExportProgress.PerformStep()
                ExportProgress.Update()
                ' A row whose JSON column deserializes to Nothing gets a fresh InvoiceDefaults
                ' instance instead.
                spid = JsonConvert.DeserializeObject(Of InvoiceModels.InvoiceDefaults)(AppHelper.ToStringOrEmpty(Row.Item(CallerVerifier.GetString2(-1144106641))))
                If spid Is Nothing Then spid = New InvoiceModels.InvoiceDefaults
                ' A field is overwritten when its box has text or when cb10 is checked. With cb10
                ' checked and CpvText empty, CPV is set to an empty string; with cb10 unchecked,
                ' the stored CPV is kept.
                If CpvText.Text.Length > 0 Or cb10.Checked Then spid.CPV = CpvText.Text
                If SchemeText.Text.Length > 0 Or cb10.Checked Then spid.Scheme = SchemeText.Text
                ' SchemeVersion ignores cb10, so an empty box always keeps the stored value.
                If SchemeVersionText.Text.Length > 0 Then spid.SchemeVersion = SchemeVersionText.Text
                ' With cbTxt checked, the description comes from another column of the same row,
                ' and the edit box is disabled by UpdateItemInfoEnabled.
                If Not cbTxt.Checked Then
                    If DescriptionText.Text.Length > 0 Or cb10.Checked Then spid.itemInfoDescription = DescriptionText.Text
                Else
                    spid.itemInfoDescription = AppHelper.ToStringOrEmpty(Row.Item(CallerVerifier.GetString2(-1144123753)))
                End If

                If SellerIdText.Text.Length > 0 Or cb10.Checked Then spid.sellerIdentifier = SellerIdText.Text
                If CountryText.Text.Length > 0 Or cb10.Checked Then spid.countryOfOrigin = CountryText.Text
                Dim json = JsonConvert.SerializeObject(spid)
                ' The serialized JSON goes through EscapeQuotes before it is embedded, and the
                ' row's id column selects the single record each statement updates.
                AppHelper.LastReportPath = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143624353) & AppHelper.EscapeQuotes(json) & CallerVerifier.GetString2(-1143209505) & Row.Item(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262)
                items.Add(AppHelper.LastReportPath)
            Next
            ' The statements run only after every row has been processed, so a failure during the
            ' loop queues nothing.
            DataAccess2.RunScriptsWithProgressAndSql(Me, items, 300, ExportProgress, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
        Catch exp As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144952994) & exp.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the description box in step with the cbTxt branch in ApplyBulkEdits.
    ''' </summary>
    Private Sub UpdateItemInfoEnabled(sender As Object, e As EventArgs) Handles cbTxt.CheckedChanged
        DescriptionText.Enabled = Not cbTxt.Checked
    End Sub

    Private Sub HandleNoOp(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Revise, cancel, close and remove share one pattern: IsDirty chooses both a different command
    ''' prefix and different command text, and the result goes to ExecuteCommand.
    ''' </summary>
    Private Sub SendReviseCommand(sender As Object, e As EventArgs)
        If DataAccess.IsDirty Then
            ' Inside this branch IsDirty is True, so the IIf always takes its first string; in the
            ' Else branch it always takes the second.
            _commandText = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143624414) & _filterValue.ToString & CallerVerifier.GetString2(-1144100262)
        Else
            _commandText = CallerVerifier.GetString2(-1143624015) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143624098) & _filterValue.ToString & CallerVerifier.GetString2(-1144100262)
        End If
        ExecuteCommand(_commandText)
    End Sub

    Private Sub SendCancelCommand(sender As Object, e As EventArgs)
        If DataAccess.IsDirty Then
            _commandText = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143623725) & _filterValue.ToString & CallerVerifier.GetString2(-1144100262)
        Else
            _commandText = CallerVerifier.GetString2(-1143624015) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143623888) & _filterValue.ToString & CallerVerifier.GetString2(-1144100262)
        End If
        ExecuteCommand(_commandText)
    End Sub

    Private Sub SendCloseCommand(sender As Object, e As EventArgs)
        If DataAccess.IsDirty Then
            _commandText = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143623491) & _filterValue.ToString & CallerVerifier.GetString2(-1144100262)
        Else
            _commandText = CallerVerifier.GetString2(-1143624015) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143623678) & _filterValue.ToString & CallerVerifier.GetString2(-1144100262)
        End If
        ExecuteCommand(_commandText)
    End Sub

    Private Sub SendRemoveCommand(sender As Object, e As EventArgs)
        If DataAccess.IsDirty Then
            _commandText = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143623291) & _filterValue.ToString & CallerVerifier.GetString2(-1144100262)
        Else
            _commandText = CallerVerifier.GetString2(-1143624015) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143622913) & _filterValue.ToString & CallerVerifier.GetString2(-1144100262)
        End If
        ExecuteCommand(_commandText)
    End Sub

    ''' <summary>
    ''' Uses StatusLookUp's display text, the same way SendWithStatus uses RecordLookUp's.
    ''' </summary>
    Private Sub SendStatusCommand(sender As Object, e As EventArgs)
        _commandText = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143623045) & GridHelper.GetLookUpEditText(StatusLookUp, False) & CallerVerifier.GetString2(-1144495519) & _filterValue.ToString & CallerVerifier.GetString2(-1144100262)
        ExecuteCommand(_commandText)
    End Sub
End Class
