' A dialog that runs one batch job per item id, passed in as a bracketed, comma-separated string.
' Each job goes through ReportContext.PrintJobRunner.RunItemJob, with options taken from the
' form's check boxes, format combo, digit spinner and folder text. Load splits the id string into
' the shared ids array. It then fills the options from a BatchSettings row when a positive
' settings id was given, or otherwise from stored values under the same BatchRename_ keys that
' FormClosed writes back. Both run buttons share ProcessFiles, and only OkButton closes the form
' afterwards. Results land in ItemGridView, which can be cleared, exported or copied.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class ItemEditorForm2
    ''' <summary>
    ''' Raw id list from the constructor; Load is the only place that parses it.
    ''' </summary>
    Dim idText As String
    ''' <summary>
    ''' Set only in Load when idText is not empty; ProcessFiles uses its length for counts and
    ''' progress and its entries as job ids.
    ''' </summary>
    Dim ids As String()
    ''' <summary>
    ''' A value above zero makes Load read options from BatchSettings; zero or less uses the stored
    ''' BatchRename_ values instead.
    ''' </summary>
    Dim settingsId As Integer
    Dim query As String

    ''' <summary>
    ''' Both arguments are optional; an empty id string makes Load warn and close the form.
    ''' </summary>
    Sub New(Optional ByVal kimenofid As String = "",
            Optional ByVal dpid As Integer = 0)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        idText = kimenofid
        settingsId = dpid
    End Sub

    ''' <summary>
    ''' Persists every option under the keys Load reads back, so settings carry over to the next
    ''' opening. A failure shows a 10-second alert instead of propagating while the form closes.
    ''' </summary>
    Private Sub ItemEditorForm2_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            AppHelper.SaveCheckRegistryValue(IncludeCodeCheck, "BatchRename_IncludeCode")
            AppHelper.SaveCheckRegistryValue(IncludeNameCheck, "BatchRename_IncludeName")
            AppHelper.SaveCheckRegistryValue(KeepDateCheck, "BatchRename_KeepDate")
            AppHelper.SaveCheckRegistryValue(EnableFormatCheck, "BatchRename_EnableFormat")
            AppHelper.SaveTextRegistryValue(FormatCombo, "BatchRename_Format")
            AppHelper.SaveTextRegistryValue(IdSpin, "BatchRename_Digits")
            AppHelper.SaveCheckRegistryValue(EnableExpiryCheck, "BatchRename_EnableFolder")
            AppHelper.SaveTextRegistryValue(ExpiryText, "BatchRename_Folder")
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Σφάλμα: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub ItemEditorForm2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If idText.Length > 0 Then
                ' Example: "(12,15,20)" loses its brackets to give "12,15,20", which splits into
                ' {"12","15","20"}. Length 3 is then shown on the group caption and on both
                ' buttons.
                ids = idText.ToString().Replace("(", String.Empty).Replace(")", String.Empty).Split(New Char() {","c})
                SourceGroup.Text = String.Format("{0} ({1})", TranslationModule.Translate("Διαθέσιμα Αρχεία"), ids.Length)
                StartButton.Text = String.Format("{0} ({1})", TranslationModule.Translate("ΑΡΧΕΙΑ"), ids.Length)
                OkButton.Text = String.Format("{0} ({1})", TranslationModule.Translate("Εκτέλεση και κλείσιμο"), ids.Length)
            Else
                ' Me.Close does not leave this method, so the combo fill and option loading below
                ' still run before the form closes.
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Δεν έχουν επιλεγεί αρχεία"), TranslationModule.Translate("KM Προειδοποίηση"),
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' The combo items are filled before any option is loaded, so the format text set
            ' afterwards is applied on top of a populated list.
            GridHelper.FillComboBoxItems(FormatCombo, AppHelper.GetPrinterNamesWithExtras(True, False), True, 12, False)
            If settingsId > 0 Then
                ' Each column is wrapped by BuildQualifiedPath with a default literal, "0" or
                ' "''". The aliases are the names both readers below index by.
                query = "SELECT " & DataAccess.BuildQualifiedPath("DigitCount", "0") & " AS Digits, " &
                    DataAccess.BuildQualifiedPath("KeepDate", "0") & " AS KeepFileDate, " &
                    DataAccess.BuildQualifiedPath("TitleFormat", "''") & " AS TitleText, " &
                    DataAccess.BuildQualifiedPath("TargetFolder", "''") & " AS FolderText, " &
                    DataAccess.BuildQualifiedPath("Overwrite", "0") & " AS OverwriteFlag FROM BatchSettings WHERE (SettingsId = " &
                    settingsId.ToString() & ")"
                ' True reads through SqlClient and DataAccess; False reads through OleDb and
                ' DataAccess2. The two branches map fields identically and must be kept in step.
                If DataAccess.IsDirty Then
                    Dim reader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, query, True)
                    ' Only the first row is used; with no row the controls keep their current
                    ' values.
                    If reader.HasRows Then
                        reader.Read()
                        IdSpin.EditValue = reader("Digits")
                        FormatCombo.Text = CStr(reader("TitleText"))
                        ExpiryText.Text = CStr(reader("FolderText"))
                        ' A non-empty title format turns on both IncludeCode and EnableFormat, and
                        ' an empty one turns both off. The CheckedChanged handler then enables or
                        ' disables FormatCombo to match.
                        If FormatCombo.Text.Length > 0 Then
                            IncludeCodeCheck.Checked = True
                            EnableFormatCheck.Checked = True
                        Else
                            IncludeCodeCheck.Checked = False
                            EnableFormatCheck.Checked = False
                        End If
                        ' The folder text drives IncludeName and EnableExpiry the same way, which
                        ' also toggles ExpiryText and BrowseButton through the CheckStateChanged
                        ' handler.
                        If ExpiryText.Text.Length > 0 Then
                            IncludeNameCheck.Checked = True
                            EnableExpiryCheck.Checked = True
                        Else
                            IncludeNameCheck.Checked = False
                            EnableExpiryCheck.Checked = False
                        End If
                        KeepDateCheck.Checked = CBool(reader("KeepFileDate"))
                    End If
                    reader.Close()
                    reader = Nothing
                Else
                    Dim oleReader As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, query, True)
                    If oleReader.HasRows Then
                        oleReader.Read()
                        IdSpin.EditValue = oleReader("Digits")
                        FormatCombo.Text = CStr(oleReader("TitleText"))
                        ExpiryText.Text = CStr(oleReader("FolderText"))
                        If FormatCombo.Text.Length > 0 Then
                            IncludeCodeCheck.Checked = True
                            EnableFormatCheck.Checked = True
                        Else
                            IncludeCodeCheck.Checked = False
                            EnableFormatCheck.Checked = False
                        End If
                        If ExpiryText.Text.Length > 0 Then
                            IncludeNameCheck.Checked = True
                            EnableExpiryCheck.Checked = True
                        Else
                            IncludeNameCheck.Checked = False
                            EnableExpiryCheck.Checked = False
                        End If
                        KeepDateCheck.Checked = CBool(oleReader("KeepFileDate"))
                    End If
                    oleReader.Close()
                    oleReader = Nothing
                End If
            Else
                ' Without a settings id, options come from the same keys FormClosed saves.
                GridHelper.LoadCheckEditValue(IncludeCodeCheck, "BatchRename_IncludeCode")
                GridHelper.LoadCheckEditValue(IncludeNameCheck, "BatchRename_IncludeName")
                GridHelper.LoadCheckEditValue(KeepDateCheck, "BatchRename_KeepDate")
                GridHelper.LoadCheckEditValue(EnableFormatCheck, "BatchRename_EnableFormat")
                GridHelper.LoadTextEditValue(FormatCombo, "BatchRename_Format")
                GridHelper.LoadTextEditValue(IdSpin, "BatchRename_Digits")
                GridHelper.LoadCheckEditValue(EnableExpiryCheck, "BatchRename_EnableFolder")
                GridHelper.LoadTextEditValue(ExpiryText, "BatchRename_Folder")
            End If
        Catch ex As Exception
            ' Load errors are reported and the form stays open.
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("KM Προειδοποίηση"),
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs on every path, including the empty-id close, so the form's captions are always
            ' translated.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub StartButton_Click(sender As Object, e As EventArgs) Handles StartButton.Click
        ProcessFiles(StartButton, False)
    End Sub

    ''' <summary>
    ''' Checks run in order: at least one include option, then the multi-id restriction, then
    ''' confirmation. Any failed check returns before anything changes.
    ''' </summary>
    Private Sub ProcessFiles(button As DevExpress.XtraEditors.SimpleButton, ByVal closeWhenDone As Boolean)
        If IncludeNameCheck.Checked = False And IncludeCodeCheck.Checked = False Then
            XtraMessageBox.Show(TranslationModule.Translate("Απαιτείται επιλογή για Προέλευση ή Αυτόματη επιλογή !"),
                                            TranslationModule.Translate("KM Προειδοποίηση"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' A single id skips the FormLauncher.CodeChars check entirely.
        If ids.Length > 1 Then
            If CStr(FormLauncher.CodeChars(1)) = "0" Then
                XtraMessageBox.Show(TranslationModule.Translate("Δεν υποστηρίζεται ευρετήριο ολοκληρωμένης καρτέλας για αρκείο ενημέρωσης"),
                                    TranslationModule.Translate("KM Προειδοποίηση"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If
        ' Only Yes proceeds; No, Cancel or dismissing the box all stop, and No is the default
        ' button.
        If XtraMessageBox.Show(String.Format(TranslationModule.Translate("Προσοχή θα ανανεωθούν {0} αρχεία"), ids.Length), TranslationModule.Translate("KM ερώτημα"),
                               MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If
        Try
            ' The overwrite choice reaches the jobs through the shared FormLauncher.ShowHeaders,
            ' not as an argument.
            FormLauncher.ShowHeaders = OverwriteCheck.Checked

            ' These are the same two calls as ClearMenuItem_Click, so each run starts as if the
            ' results were cleared by hand.
            GridHelper.BindNoteColumn(ItemGrid, ItemGridView, False)
            SecondPage.Text = "ΛΟΓΟΙ ΨΗΦΙΣΤΙΚΗΣ ΕΚΤΥΠΩΣΗΣ"
            button.Enabled = False
            ProgressBar.Properties.Step = 1
            ProgressBar.Properties.PercentView = True
            ' The maximum equals the id count and each id advances one step. With 4 ids, the bar
            ' reaches 4 of 4, or 100%, after the last job.
            ProgressBar.Properties.Maximum = ids.Length
            ProgressBar.Properties.Minimum = 0
            ProgressBar.EditValue = 0
            ProgressCountEdit.EditValue = 0
            Dim index As Integer
            Dim isLastItem As Boolean
            For index = 0 To ids.Length - 1
                ProgressBar.PerformStep()
                ' The loop runs on the UI thread, so Update and Refresh force the bar and counter
                ' to repaint between jobs.
                ProgressBar.Update()
                ProgressCountEdit.EditValue = index + 1
                ProgressCountEdit.Refresh()
                ' With 15 ids or fewer, every call gets True. Above 15, only the final index gets
                ' True; for 20 ids, index 19 is True and 0 to 18 are False.
                If ids.Length > 15 Then
                    If index = ids.Length - 1 Then
                        isLastItem = True
                    Else
                        isLastItem = False
                    End If
                Else
                    isLastItem = True
                End If
                ' CInt throws on a non-numeric entry, which ends the loop in the Catch with
                ' earlier ids already processed. The format and folder are passed only when their
                ' enable box is checked, otherwise empty. CByte on the digit count throws outside
                ' 0 to 255.
                ReportContext.PrintJobRunner.RunItemJob(Me, CInt(ids(index)), False, False, True, 0D, 0D,
                    IncludeCodeCheck.Checked, IncludeNameCheck.Checked, isLastItem, KeepDateCheck.Checked,
                    CStr(IIf(EnableFormatCheck.Checked, FormatCombo.Text, String.Empty)),
                    CStr(IIf(EnableExpiryCheck.Checked, ExpiryText.Text, String.Empty)),
                    CByte(IdSpin.EditValue), ItemGridView)
            Next
            ' The refresh only runs when the MainGridForm slot is registered.
            If ServiceRegistry.GetMainGridForm() IsNot Nothing Then ServiceRegistry.GetMainGridForm().RestoreFilterState(Nothing, Nothing)
            Me.Refresh()
            GridHelper.ShowErrorAlert(TranslationModule.Translate("Ολοκληρώθηκε η διαδικαστία ομαδικής μετονομασίας"), 5000)

            ' Only the OkButton path passes True here.
            If closeWhenDone = True Then
                SplashScreenManager.CloseForm(False)
                Me.Close()
            End If

        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("KM Προειδοποίηση"),
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error)
        Finally
            ' Re-enabled on every path, so an error mid-loop still leaves the button usable.
            button.Enabled = True
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        ' Browsing starts from the current folder text, and the returned path replaces it.
        ExpiryText.Text = AppHelper.BrowseForFolderUntilValid(ExpiryText.Text)
    End Sub

    Private Sub EnableFormatCheck_CheckedChanged(sender As Object, e As EventArgs) Handles EnableFormatCheck.CheckedChanged
        FormatCombo.Enabled = EnableFormatCheck.Checked
    End Sub

    Private Sub EnableExpiryCheck_CheckStateChanged(sender As Object, e As EventArgs) Handles EnableExpiryCheck.CheckStateChanged
        ExpiryText.Enabled = EnableExpiryCheck.Checked
        BrowseButton.Enabled = EnableExpiryCheck.Checked
    End Sub

    ''' <summary>
    ''' Opens the folder currently typed in ExpiryText.
    ''' </summary>
    Private Sub HelpButton_Click(sender As Object, e As EventArgs) Handles HelpButton.Click
        AppHelper.OpenDirectoryPath(ExpiryText.Text)
    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        ProcessFiles(OkButton, True)
    End Sub

    Private Sub ClearMenuItem_Click(sender As Object, e As EventArgs) Handles ClearMenuItem.Click
        GridHelper.BindNoteColumn(ItemGrid, ItemGridView, False)
        SecondPage.Text = "ΛΟΓΟΙ ΨΗΦΙΣΤΙΚΗΣ ΕΚΤΥΠΩΣΗΣ"
    End Sub

    Private Sub ExportMenuItem_Click(sender As Object, e As EventArgs) Handles ExportMenuItem.Click
        ' The progress bar and label are handed over so the export can report its own progress.
        GridHelper.ExportGridToFile(ItemGridView, ProgressBar, ProgressLabel, False, String.Empty, False)
    End Sub

    Private Sub ItemGridView_CustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles ItemGridView.CustomDrawRowIndicator
        ' Row numbers are shown 1-based, so handle 0 displays "1"; negative handles, which are not
        ' data rows, keep their default text.
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub

    Private Sub CopyMenuItem_Click(sender As Object, e As EventArgs) Handles CopyMenuItem.Click
        Try
            ' Copying runs only when the main view is a GridView, and any error is silently
            ' ignored.
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(ItemGrid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            If view Is Nothing Then Return
            GridHelper.ExportGridView(ItemGrid, view, TranslationModule.Translate("KM Μετονομασία"), False, True)
        Catch
        End Try

    End Sub
End Class
