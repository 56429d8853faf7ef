' Loads and checks the sync form's settings when it opens, fills its edit boxes and a status
' button, and offers a connection test and a child entry form. The Load handler reads stored
' settings, runs scalar queries for counts and a comma-separated folder list, and writes those
' counts into the button caption. It then reloads the settings. For each required value that is
' still empty, it closes any splash screen, shows an error and opens the entry form. Errors in the
' handlers are shown as timed alerts, and load errors are also logged in the result grid.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class ProductSyncForm
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents RunButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LoadProgress As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AutoRefreshCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ResultGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ResultGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FileNameButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DetailTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents SummaryTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents DetailsTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ShowHiddenCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SourceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SourceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TargetEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TargetLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OptionCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SearchFileButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DownloadFolderButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CategoryButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EnableCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents HelpButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UndoButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AppendLogButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ReadOnlyCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ValidateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ValidationLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FilterButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ConfigButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExpandCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SortCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FolderOnlyCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProgressLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CaseCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents NextButton As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Tests the database connection with a record text built from zero and an empty string. Any
    ''' exception becomes a timed alert and does not escape the click event.
    ''' </summary>
    Private Sub OnTestConnectionClick(sender As Object, e As System.EventArgs) Handles RunButton.Click
        Try
            DatabaseHelper.TestConnection(DatabaseHelper.BuildRecordText(0, String.Empty), True)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Dim _recordCount As Integer
    ''' <summary>
    ''' When FormLauncher.ActivateOwnedForm reports True for the given key, this returns without
    ''' creating a window. Otherwise it creates the entry form, makes it owned by this form and
    ''' shows it modelessly, so the caller continues at once.
    ''' </summary>
    Private Sub OpenChildForm()
        Try
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143168637)) = True Then Exit Sub
            Dim gform As New EntryEditForm3
            ' Owned forms stay in front of their owner and are minimized and closed along with it.
            Me.AddOwnedForm(gform)
            gform.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the form loads. The edit boxes, counts and folder list are filled before the
    ''' required-value checks, so the form already shows whatever settings exist when an error
    ''' dialog appears.
    ''' </summary>
    Private Sub LoadData(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DatabaseHelper.LoadSettings()
            NameEdit.Text = DatabaseHelper.BuildingName
            SearchEdit.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154089), String.Empty))
            TargetEdit.Text = DatabaseHelper.RegionName
            SourceEdit.Text = DatabaseHelper.SourceCode

            ' The count from this query is the second value placed in the button caption.
            _exportedCount = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1142886391) + DataAccess.ConfigFileName + CallerVerifier.GetString2(-1144100262))
            _outputFolder = DataAccess2.ConcatenateColumn(CallerVerifier.GetString2(-1142885942) + DataAccess.AppDataFolderName + CallerVerifier.GetString2(-1143080161) + DataAccess.ConfigFileName + CallerVerifier.GetString2(-1144051193), CallerVerifier.GetString2(-1144066343), False)

            ' An empty folder list only shows a warning and leaves _pendingFiles and _failedCount
            ' unchanged, so the caption shows their earlier values.
            If _outputFolder = String.Empty Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143079681)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Warning)
            Else
                ' Splitting on commas gives one entry per item. For "a,b,c", _pendingFiles holds
                ' three strings and _failedCount becomes 3. A trailing comma adds an empty entry,
                ' and that entry is counted too.
                _pendingFiles = _outputFolder.Split(",")
                _failedCount = _pendingFiles.Length
            End If

            _recordCount = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143079862))
            ' The format string is translated before it is filled, with _failedCount as argument 0
            ' and _exportedCount as argument 1.
            FileNameButton.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143079873)), _failedCount, _exportedCount)

            ' The checks below read the settings from this second load, not from the edit boxes
            ' filled above.
            DatabaseHelper.LoadSettings()
            ' Each required value is checked separately. Two missing values therefore give two
            ' error dialogs and two calls to OpenChildForm, and ActivateOwnedForm decides whether
            ' a second window opens. The splash screen is closed before each dialog is shown.
            If DatabaseHelper.SourceCode = String.Empty Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143079456)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                OpenChildForm()
            End If

            If DatabaseHelper.BuildingName = String.Empty Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143079647)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                OpenChildForm()
            End If

            If DatabaseHelper.RegionName = String.Empty Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143079254)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                OpenChildForm()
            End If

            ' Called directly with Nothing for sender and arguments, so that routine must not
            ' depend on either of them.
            ToggleStrikeoutFonts(Nothing, Nothing)

        Catch ex As Exception
            ' A load error is kept as a timestamped row in the result grid and is also shown as an
            ' alert.
            GridHelper.AddTimestampedLogRow(ex.Message.ToString, ResultGridView, Nothing, String.Empty, False)
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so the form's captions are translated even when loading
            ' stops partway.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Function IsDirty() As Boolean

        Try

        Catch ex As Exception
            GridHelper.AddTimestampedLogRow(ex.Message.ToString, ResultGridView, Nothing, String.Empty, False)
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Function


    ''' <summary>
    ''' Returns True when both tables are Nothing or when both have the same row count. If only one
    ''' table is Nothing, reading its Rows throws and the catch returns False, so a null table never
    ''' matches a non-null one.
    ''' </summary>
    Private Function AreRowCountsEqual(first As DataTable, second As DataTable) As Boolean
        Try
            If first Is Nothing And second Is Nothing Then Return True
            If first.Rows.Count <> second.Rows.Count Then Return False

            Return True
        Catch
            Return False
        End Try
    End Function


    Friend WithEvents ToggleSwitch10 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents DeleteProductsCheck As DevExpress.XtraEditors.CheckEdit
End Class
