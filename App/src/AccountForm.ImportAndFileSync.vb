' Handlers on an account form that check and then start import, upload and synchronization jobs
' between the connection in _filePath2 and the one in _accessCode for the period in _period. Each
' action handler works the same way. It runs a chain of DataAccess checks and shows a translated
' error, returning at the first check that fails. Then it disables its own button and asks for a
' Yes/No/Cancel confirmation. Only on Yes does it call a DataImportHelper routine or TryConnect,
' whose Boolean result picks one of two alerts. Three checking helpers run the same count queries
' against a path, and the form id used in the first query is read from the settings key.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class AccountForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Wired to CloseButton.Click. The checks run in a fixed order, and each failure returns early:
    ''' _accessCode must be non-empty, IsFlagOneSet must be False, IsNumberedFlagSet and
    ''' IsNumberedOptionSetAlt must both be True, and _filePath2 must be non-empty. After that,
    ''' GetPathError must report no error, the two connections must return the same code, and the
    ''' stored password must be non-empty. Only then is the user asked to confirm the import.
    ''' </summary>
    Private Sub OnSubmitClick(sender As Object, e As EventArgs) Handles CloseButton.Click
        Try
            ' The empty check comes first because every later DataAccess call receives _accessCode
            ' as its target.
            If _accessCode = String.Empty Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143905261)) & CallerVerifier.GetString2(-1144108132) & TranslationModule.Translate(CallerVerifier.GetString2(-1142143053)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return
            End If
            If DataAccess.IsFlagOneSet(_accessCode) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142853912)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return
            End If
            If Not DataAccess.IsNumberedFlagSet(_accessCode, _period) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142854081)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return
            End If
            If Not DataAccess.IsNumberedOptionSetAlt(_accessCode, _period) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142853700)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return
            End If
            If _filePath2 = String.Empty Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142143466)) & CallerVerifier.GetString2(-1144108132) & TranslationModule.Translate(CallerVerifier.GetString2(-1142143053)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return
            End If
            Dim message As String
            Dim errorText As String = String.Empty
            ' GetPathError writes errorText by reference. It stays empty only when all four count
            ' queries return 0 or less. If a query throws, errorText holds the exception text, so
            ' a failed check also blocks the import here.
            GetPathError(_filePath2, errorText)
            If errorText.Length > 0 Then
                ' Passing False means no exception is raised when no splash form is currently
                ' showing.
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(errorText & CallerVerifier.GetString2(-1144108132) & TranslationModule.Translate(CallerVerifier.GetString2(-1142853429)) & CallerVerifier.GetString2(-1144108132) & TranslationModule.Translate(CallerVerifier.GetString2(-1142853174)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return
            End If
            ' The same query runs once against each connection. Equal results such as "A1" and
            ' "A1" let the import go on. Different results such as "A1" and "B2" are formatted
            ' into the message as {0} for the source, {1} for the target and {2} for the
            ' separator.
            Dim targetCode As String = DataAccess.QueryStringWithConnectionString(CallerVerifier.GetString2(-1142852875), _accessCode, True)
            Dim sourceCode As String = DataAccess.QueryStringWithConnectionString(CallerVerifier.GetString2(-1142852875), _filePath2, True)
            If sourceCode <> targetCode Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142852939)), sourceCode, targetCode, CallerVerifier.GetString2(-1144108132)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return
            End If
            ' The password is read from the target connection and handed to ImportDataFiles. An
            ' empty result stops the import before anything is changed.
            Dim password As String = DataAccess.QueryStringWithConnectionString(CallerVerifier.GetString2(-1142852856), _accessCode, True)
            If password = String.Empty Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142852390)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return
            End If

            ' The button is disabled only after every check has passed. The outer Finally
            ' re-enables it on every exit path, including the early returns above.
            CloseButton.Enabled = False

            ' The confirmation text is built from four translated parts, joined by the same
            ' separator string used in the error messages above.
            message = TranslationModule.Translate(CallerVerifier.GetString2(-1144389053)) & CallerVerifier.GetString2(-1144108132)
            message = message & TranslationModule.Translate(CallerVerifier.GetString2(-1142852603)) & CallerVerifier.GetString2(-1144108132)
            message = message & TranslationModule.Translate(CallerVerifier.GetString2(-1142852200)) & CallerVerifier.GetString2(-1144108132)
            message &= TranslationModule.Translate(CallerVerifier.GetString2(-1144388278))

            ' With MessageBoxDefaultButton.Button2 the default answer is No. Both No and Cancel
            ' skip the import without any message.
            If XtraMessageBox.Show(message, TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Try
                    ' The wait panel stays visible while the import runs. The inner Finally hides
                    ' it again even if ImportDataFiles throws.
                    WaitPanel.Visible = True
                    ' The inner Catch discards any exception from the import, so the outer Catch
                    ' never reports it. A True result shows the ShowErrorAlert message for 5000
                    ' ms, and False shows the timed alert for 10000 ms.
                    If DataImportHelper.ImportDataFiles(_filePath2, _accessCode, _period, DetailGridView, FooterProgress, True, True, NoteLabel, AmountLabel, password) Then GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142502367)), 5000) Else GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142501906)), 10000)
                Catch
                Finally
                    WaitPanel.Visible = False
                End Try
            End If
        Catch ex As Exception
            ' This catches failures in the checks, the queries and the dialogs, closes any splash
            ' form, and shows the exception text after a fixed prefix.
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(CallerVerifier.GetString2(-1142851843) & ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Finally
            CloseButton.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Applies BindNoteColumn to the detail grid. OnShowLogClick does the same for the result grid.
    ''' </summary>
    Private Sub OnPreviewClick(sender As Object, e As EventArgs)
        GridHelper.BindNoteColumn(DetailGrid, DetailGridView, False)
    End Sub

    ''' <summary>
    ''' Exports DetailGridView with FooterProgress as the progress control. OnShowHistoryClick does
    ''' the same for ResultGridView with TaskProgress.
    ''' </summary>
    Private Sub OnShowDetailsClick(sender As Object, e As EventArgs)
        GridHelper.ExportGridToFile(DetailGridView, FooterProgress, Nothing, True, String.Empty, False)
    End Sub

    ''' <summary>
    ''' Reads a file path from the settings key, defaulting to an empty string, and opens the
    ''' directory that contains it. Any exception is swallowed here.
    ''' </summary>
    Private Sub OnOpenHomepageClick(sender As Object, e As EventArgs)
        Try
            AppHelper.OpenDirectoryOfFile(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142151099), String.Empty)))
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the handler above, this one passes the stored value straight to OpenDirectoryPath as
    ''' a directory. Exceptions are swallowed in the same way.
    ''' </summary>
    Private Sub OnOpenSupportClick(sender As Object, e As EventArgs)
        Try
            AppHelper.OpenDirectoryPath(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142152356), String.Empty)))
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Alt+Shift+P makes SecondTabPage visible. Nothing here hides it again. In WinForms, a form's
    ''' KeyDown sees keys pressed inside child controls only when KeyPreview is enabled.
    ''' </summary>
    Private Sub OnHiddenPageKeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.P And e.Alt And e.Shift Then SecondTabPage.PageVisible = True
    End Sub

    Private Sub OnShowLogClick(sender As Object, e As EventArgs)
        GridHelper.BindNoteColumn(ResultGrid, ResultGridView, False)
    End Sub

    Private Sub OnShowHistoryClick(sender As Object, e As EventArgs)
        GridHelper.ExportGridToFile(ResultGridView, TaskProgress, Nothing, True, String.Empty, False)
    End Sub

    ''' <summary>
    ''' Builds a query from the form id in the settings key. An empty setting gives 0, and with an
    ''' id of 7 the query is the prefix, then "7", then the suffix. If ActivateOwnedForm returns
    ''' False, a new 1024 by 728 GridForm8 is created, added as an owned form and shown without
    ''' blocking. A non-numeric setting makes Integer.Parse throw, and that failure, like any other
    ''' here, ends as a 10-second timed alert.
    ''' </summary>
    Public Sub OpenBrowserWindow()
        Try
            Dim form As GridForm8
            Dim formId As Integer = 0
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144451123), String.Empty) <> String.Empty Then formId = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144451123))))
            Dim query As String = CallerVerifier.GetString2(-1142851894) & formId.ToString() & CallerVerifier.GetString2(-1142851625)

            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144029664)) Then
                form = New GridForm8(query, TranslationModule.Translate(CallerVerifier.GetString2(-1143680814)), 1024, 728, CallerVerifier.GetString2(-1142851512), String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, Nothing)
                AddOwnedForm(form)
                form.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Runs four count queries against the connection given by path, passing 30 as the timeout
    ''' argument. The first count above zero returns False. The first query embeds the form id
    ''' exactly as OpenBrowserWindow does, and the order matches GetPathError. Any exception shows a
    ''' timed alert and also returns False, so a failed query counts as invalid.
    ''' </summary>
    Private Function IsExtendedPathValid(path As String) As Boolean
        Try
            Dim formId As Integer = 0
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144451123), String.Empty) <> String.Empty Then formId = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144451123))))
            Dim query As String = CallerVerifier.GetString2(-1142851489) & formId.ToString() & CallerVerifier.GetString2(-1144100262)
            If DataAccess.QueryIntWithConnectionString(query, path, 30, True) > 0 Then
                Return False
            End If
            query = CallerVerifier.GetString2(-1142851098)
            If DataAccess.QueryIntWithConnectionString(query, path, 30, True) > 0 Then
                Return False
            End If
            query = CallerVerifier.GetString2(-1142101658)
            If DataAccess.QueryIntWithConnectionString(query, path, 30, True) > 0 Then
                Return False
            End If
            query = CallerVerifier.GetString2(-1142851168)
            If DataAccess.QueryIntWithConnectionString(query, path, 30, True) > 0 Then
                Return False
            End If

            Return True
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs only the first two of the four checks in IsExtendedPathValid, with the same early False
    ''' on a positive count or an exception.
    ''' </summary>
    Private Function IsPathValid(path As String) As Boolean
        Try
            Dim formId As Integer = 0
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144451123), String.Empty) <> String.Empty Then formId = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144451123))))
            Dim query As String = CallerVerifier.GetString2(-1142851489) & formId.ToString() & CallerVerifier.GetString2(-1144100262)
            If DataAccess.QueryIntWithConnectionString(query, path, 30, True) > 0 Then
                Return False
            End If
            query = CallerVerifier.GetString2(-1142851098)
            If DataAccess.QueryIntWithConnectionString(query, path, 30, True) > 0 Then
                Return False
            End If

            Return True
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs the same four queries in the same order as IsExtendedPathValid. Instead of a Boolean,
    ''' it returns a translated message for the first query with a positive count. A count of 3 on
    ''' the second query, for example, formats 3 into that query's own message and stops.
    ''' </summary>
    Private Sub GetPathError(path As String, ByRef errorText As String)
        Dim count As Integer
        Dim query As String
        Try
            Dim formId As Integer = 0
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144451123), String.Empty) <> String.Empty Then formId = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144451123))))
            count = 0
            ' The reset matters because callers treat any non-empty text as an error, whatever
            ' they passed in.
            errorText = String.Empty
            query = CallerVerifier.GetString2(-1142851489) & formId.ToString() & CallerVerifier.GetString2(-1144100262)
            count = DataAccess.QueryIntWithConnectionString(query, path, 30, True)
            If count > 0 Then
                errorText = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142101970)), count)
                Return
            End If
            query = CallerVerifier.GetString2(-1142851098)
            count = DataAccess.QueryIntWithConnectionString(query, path, 30, True)
            If count > 0 Then
                errorText = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142101589)), count)
                Return
            End If
            query = CallerVerifier.GetString2(-1142101658)
            count = DataAccess.QueryIntWithConnectionString(query, path, 30, True)
            If count > 0 Then
                errorText = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142101713)), count)
                Return
            End If
            query = CallerVerifier.GetString2(-1142851168)
            count = DataAccess.QueryIntWithConnectionString(query, path, 30, True)
            If count > 0 Then
                errorText = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142851219)), count)
                Return
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142101256) & ex.Message.ToString(), 10000)
            errorText = ex.Message.ToString()
        End Try
    End Sub

    ''' <summary>
    ''' Wired to FilterButton.Click. It needs IsFlagOneSet False, IsNumberedFlagSet True and
    ''' IsExtendedPathValid(_filePath2) True. It does not check for empty codes or a stored
    ''' password.
    ''' </summary>
    Private Sub OnUploadClick(sender As Object, e As EventArgs) Handles FilterButton.Click
        Try
            If DataAccess.IsFlagOneSet(_accessCode) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142512172)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return
            End If
            If Not DataAccess.IsNumberedFlagSet(_accessCode, _period) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142512347)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return
            End If
            If Not IsExtendedPathValid(_filePath2) Then
                ' When IsExtendedPathValid failed on an exception, the user has already seen its
                ' timed alert before this message box.
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142851274)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return
            End If

            FilterButton.Enabled = False

            Dim message As String = TranslationModule.Translate(CallerVerifier.GetString2(-1144389053)) & CallerVerifier.GetString2(-1144108132)
            message = message & TranslationModule.Translate(CallerVerifier.GetString2(-1142852603)) & CallerVerifier.GetString2(-1144108132)
            message = message & TranslationModule.Translate(CallerVerifier.GetString2(-1142851059)) & CallerVerifier.GetString2(-1144108132)
            message &= TranslationModule.Translate(CallerVerifier.GetString2(-1142850718))

            If XtraMessageBox.Show(message, TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Try
                    ' TryConnect gets showError False, so a failure is only logged in the result
                    ' grid, and the returned Boolean picks the alert. Exceptions from this call
                    ' are discarded by the empty Catch.
                    If TryConnect(_filePath2, _accessCode, _period, False) Then GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142502367)), 5000) Else GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142501906)), 10000)
                Catch
                End Try
            End If
        Catch ex As Exception
            ' Unlike the other action handlers, this outer failure is shown as a timed alert
            ' rather than a message box.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142850337) & ex.Message.ToString(), 10000)
        Finally
            FilterButton.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Runs one non-query transaction against the accessCode connection. The statement is a fixed
    ''' prefix followed by the period, so period 5 appends "5". affected receives the affected-row
    ''' count by reference. Success writes two log rows to ResultGridView: one of two messages
    ''' chosen by affected &gt; 0, then a closing message, all with the last argument True. Failure
    ''' writes the exception text with False, optionally shows a message box, and returns False.
    ''' </summary>
    Private Function TryConnect(filePath As String, accessCode As String, period As Integer, showError As Boolean) As Boolean
        Dim affected As Integer
        Try
            ' BindNoteColumn is applied to the result grid before the log rows are added.
            GridHelper.BindNoteColumn(ResultGrid, ResultGridView, False)
            DataAccess.ExecuteNonQueryTransactionAt(CallerVerifier.GetString2(-1142850348) & CStr(period), accessCode, affected, 30)
            If affected > 0 Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142850434)), ResultGridView, Nothing, String.Empty, True) Else GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142850057)), ResultGridView, Nothing, String.Empty, True)
            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1144501138)), ResultGridView, Nothing, String.Empty, True)
            Return True
        Catch ex As Exception
            GridHelper.AddTimestampedLogRow(ex.Message.ToString(), ResultGridView, Nothing, String.Empty, False)
            If showError Then XtraMessageBox.Show(CallerVerifier.GetString2(-1142850228) & ex.Message.ToString())
            Return False
        End Try
    End Function

    Private Sub OnRefreshClick(sender As Object, e As EventArgs)
        ' Delegates to GenerateUniqueCodes of this class.
        GenerateUniqueCodes()
    End Sub

    ''' <summary>
    ''' Wired to SyncFilesButton.Click. It uses the same two flag checks as OnUploadClick and a
    ''' three-part confirmation. Note that SyncTableData takes _accessCode before _filePath2, the
    ''' reverse of ImportDataFiles.
    ''' </summary>
    Private Sub OnSyncFilesClick(sender As Object, e As EventArgs) Handles SyncFilesButton.Click
        Try
            If DataAccess.IsFlagOneSet(_accessCode) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142512172)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return
            End If
            If Not DataAccess.IsNumberedFlagSet(_accessCode, _period) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142512347)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return
            End If

            SyncFilesButton.Enabled = False

            Dim message As String = TranslationModule.Translate(CallerVerifier.GetString2(-1144389053)) & CallerVerifier.GetString2(-1144108132)
            message = message & TranslationModule.Translate(CallerVerifier.GetString2(-1142850215)) & CallerVerifier.GetString2(-1144108132)
            message &= TranslationModule.Translate(CallerVerifier.GetString2(-1144388278))

            If XtraMessageBox.Show(message, TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Try
                    ' Progress goes to SummaryGridView and SaveProgress. The empty Catch discards
                    ' exceptions, so only the Boolean result reaches the user.
                    If DataImportHelper.SyncTableData(_accessCode, _filePath2, SummaryGridView, SaveProgress, True, True) Then GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142502367)), 5000) Else GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142501906)), 10000)
                Catch
                End Try
            End If
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1142849856) & ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Finally
            SyncFilesButton.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Wired to SyncWithOptionsButton.Click. It adds a third check, IsNumberedFlagSetAlt, to the
    ''' two flag checks used by the other sync handlers.
    ''' </summary>
    Private Sub OnSyncWithOptionsClick(sender As Object, e As EventArgs) Handles SyncWithOptionsButton.Click
        Try
            If DataAccess.IsFlagOneSet(_accessCode) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142512172)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return
            End If
            If Not DataAccess.IsNumberedFlagSet(_accessCode, _period) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142512347)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return
            End If
            If Not DataAccess.IsNumberedFlagSetAlt(_accessCode, _period) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142512026)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return
            End If

            SyncWithOptionsButton.Enabled = False

            Dim message As String = TranslationModule.Translate(CallerVerifier.GetString2(-1144389053)) & CallerVerifier.GetString2(-1144108132)
            message = message & TranslationModule.Translate(CallerVerifier.GetString2(-1142849827)) & CallerVerifier.GetString2(-1144108132)
            message &= TranslationModule.Translate(CallerVerifier.GetString2(-1144388278))

            If XtraMessageBox.Show(message, TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Try
                    Dim firstOption As Boolean
                    ' The stored value is compared with 0, and 0 gives True while any other number
                    ' gives False. A missing value falls back to False, which compares equal to 0,
                    ' so an absent setting also makes the option True. The second option below
                    ' follows the same rule.
                    If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144252330), False) = 0 Then firstOption = True Else firstOption = False
                    Dim secondOption As Boolean
                    If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142053676), False) = 0 Then secondOption = True Else secondOption = False
                    ' This SyncDatabase overload takes nine arguments, with _filePath2 first and
                    ' the two options last. Progress goes to DataGridView and DetailProgress.
                    If DataImportHelper.SyncDatabase(_filePath2, _accessCode, _period, DataGridView, DetailProgress, True, False, firstOption, secondOption) Then GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142502367)), 5000) Else GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142501906)), 10000)
                Catch
                End Try
            End If
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1142850022) & ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Finally
            SyncWithOptionsButton.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Wired to ShowLocalFilesButton.Click. Its guards differ from the other handlers: _period 0 is
    ''' refused, and _filePath2 must pass TestConnectionString. When that test fails, it shows an
    ''' alert and opens the settings form owned by this form, returning before the button is
    ''' disabled.
    ''' </summary>
    Private Sub OnShowLocalFilesClick(sender As Object, e As EventArgs) Handles ShowLocalFilesButton.Click
        Try
            If _period = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142497463)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return
            End If
            If DataAccess.TestConnectionString(_filePath2, False) = False Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142497532)), 10000)
                AppHost.AppHost.GetSettingsForm().Show(Me)
                Return
            End If

            ShowLocalFilesButton.Enabled = False

            Dim message As String = TranslationModule.Translate(CallerVerifier.GetString2(-1144389053)) & CallerVerifier.GetString2(-1144108132)
            message = message & TranslationModule.Translate(CallerVerifier.GetString2(-1142850025)) & CallerVerifier.GetString2(-1144108132)
            message &= TranslationModule.Translate(CallerVerifier.GetString2(-1144388278))

            If XtraMessageBox.Show(message, TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Try
                    ' This six-argument SyncDatabase overload takes _accessCode before _filePath2
                    ' and reports to SummaryGridView and SaveProgress, unlike the nine-argument
                    ' call in OnSyncWithOptionsClick.
                    If DataImportHelper.SyncDatabase(_accessCode, _filePath2, SummaryGridView, SaveProgress, True, True) Then GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142502367)), 5000) Else GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142501906)), 10000)
                Catch
                End Try
            End If
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1142849648) & ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Finally
            ShowLocalFilesButton.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Wired to DownloadButton.Click. It uses the same two flag checks and confirmation pattern as
    ''' OnSyncFilesClick.
    ''' </summary>
    Private Sub OnDownloadClick(sender As Object, e As EventArgs) Handles DownloadButton.Click
        Try
            If DataAccess.IsFlagOneSet(_accessCode) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142512172)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return
            End If
            If Not DataAccess.IsNumberedFlagSet(_accessCode, _period) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142512347)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return
            End If

            DownloadButton.Enabled = False

            Dim message As String = TranslationModule.Translate(CallerVerifier.GetString2(-1144389053)) & CallerVerifier.GetString2(-1144108132)
            message = message & TranslationModule.Translate(CallerVerifier.GetString2(-1142849683)) & CallerVerifier.GetString2(-1144108132)
            message &= TranslationModule.Translate(CallerVerifier.GetString2(-1144388278))

            If XtraMessageBox.Show(message, TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Try
                    ' SynchronizeDatabase takes _filePath2 first and _period last. The empty Catch
                    ' discards any exception it throws.
                    If DataImportHelper.SynchronizeDatabase(_filePath2, _accessCode, DataGridView, DetailProgress, True, True, _period) Then GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142502367)), 5000) Else GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142501906)), 10000)
                Catch
                End Try
            End If
        Catch ex As Exception
            ' Only failures outside the synchronization call reach this message box, because the
            ' inner Catch has already discarded exceptions from the call itself.
            XtraMessageBox.Show(CallerVerifier.GetString2(-1142865686) & ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Finally
            DownloadButton.Enabled = True
        End Try
    End Sub

End Class
