' Runs the main window's startup and shutdown and handles the ribbon buttons that open lookup,
' record-list, grid-editor, search and report windows. Load hides the form, reads an optional text
' file beside the executable to choose the registry path and hive, opens or creates the settings
' key, may replace the thread culture, then runs the startup, settings and alert steps; its
' Finally block always builds menus, background and license-dependent menu visibility before
' showing the form. FormClosing closes the shared connection, may save the bar layout, may open
' SftpTransferForm and counts outstanding rows before the close goes ahead. ReadStartupConfig must
' run before the settings key is opened, because it sets DataAccess.RegistryPath and
' DataAccess.UseMachineHive; DataAccess.ControlTypeName holds each query text just before
' DataAccess2.ExecuteScalarInt runs it.
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports Microsoft.Win32

Partial Public NotInheritable Class AppHost
    Inherits XtraForm

    ''' <summary>
    ''' Its layout is restored in Load and saved in FormClosing under the same key, RegistryPath
    ''' plus a fixed suffix, and only when the same registry flag equals 1.
    ''' </summary>
    Friend WithEvents BarManager1 As BarManager
    ''' <summary>
    ''' RibbonAlerter43, 45 and 46 each show the alert of one of ShowPendingAlert1, 2 and 3.
    ''' </summary>
    Friend WithEvents RibbonAlerter43 As AlertControl
    Friend WithEvents RibbonAlerter45 As AlertControl
    Friend WithEvents RibbonAlerter46 As AlertControl
    ''' <summary>
    ''' BarStatic11 and BarStatic12 get the date and time captions only when Load replaces the
    ''' thread culture.
    ''' </summary>
    Friend WithEvents BarStatic11 As BarStaticItem
    Friend WithEvents BarStatic12 As BarStaticItem
    ''' <summary>
    ''' Load hides MenuGroup03, MenuButton12 or MenuButton11 according to
    ''' WinScpTransfer.DefaultSettings.
    ''' </summary>
    Friend WithEvents MenuGroup03 As BarSubItem
    Friend WithEvents MenuButton12 As BarButtonItem
    Friend WithEvents MenuButton11 As BarButtonItem

    ''' <summary>
    ''' The lookup handlers differ only in their strings and their last number (33, 34, 36 or 0);
    ''' the values 350 and 600 and that number go unchanged to DataAccess2.OpenLookUpChildForm.
    ''' </summary>
    Private Sub OpenLookUpList33(sender As Object, e As ItemClickEventArgs) Handles Button283.ItemClick
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1143647645)), CallerVerifier.GetString2(-1144910256), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144118279)), Nothing, 350, 600, String.Empty, Nothing, 33)
    End Sub

    Private Sub OpenLookUpList34(sender As Object, e As ItemClickEventArgs) Handles Button293.ItemClick
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1143647656)), CallerVerifier.GetString2(-1143647695), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144228702)), Nothing, 350, 600, String.Empty, Nothing, 34)
    End Sub

    ''' <summary>
    ''' Shows the wait form, then brings forward an owned form found by name if one exists; only
    ''' when none is found is a new RecordListForm9 made.
    ''' </summary>
    Private Sub OpenRecordList(sender As Object, e As ItemClickEventArgs) Handles Button303.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144672996)) Then
                Dim dockPanel1 As New RecordListForm9(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                ' Registering it as owned ties it to this form, so ActivateOwnedForm can find it
                ' on the next click instead of opening a second copy.
                AddOwnedForm(dockPanel1)
                dockPanel1.Show()
            End If
        Catch ex As Exception
            ' The wait form is closed before the message box so it can't cover the error; Finally
            ' closes it again on both paths.
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as OpenRecordList, with a GridEditorForm19 looked up by its own name.
    ''' </summary>
    Private Sub OpenGridEditor(sender As Object, e As ItemClickEventArgs) Handles Button313.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144905934)) Then
                Dim dockPanel1 As New GridEditorForm19(CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144905980)), CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(dockPanel1)
                dockPanel1.Show()
            End If
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenLookUpList36(sender As Object, e As ItemClickEventArgs) Handles Button323.ItemClick
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1143647744)), CallerVerifier.GetString2(-1143647265), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1143647328)), Nothing, 350, 600, String.Empty, Nothing, 36)
    End Sub

    Private Sub OpenLookUpListPlain(sender As Object, e As ItemClickEventArgs) Handles Button332.ItemClick
        ' Unlike the numbered lookups, passes String.Empty for the fourth text and 0 as the last
        ' number.
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1143647379)), CallerVerifier.GetString2(-1143647420), CallerVerifier.GetString2(-1144101327), String.Empty, Nothing, 350, 600, String.Empty, Nothing, 0)
    End Sub

    Private Sub OpenLookUpSearchList(sender As Object, e As ItemClickEventArgs) Handles Button343.ItemClick
        ' Passes no owner data, False and mode 3 straight through to
        ' FormLauncher.OpenLookUpSearch.
        FormLauncher.OpenLookUpSearch(Me, Nothing, False, Nothing, 3)
    End Sub

    Private Sub OpenReportViewerList(sender As Object, e As ItemClickEventArgs) Handles Button352.ItemClick
        FormLauncher.OpenReportViewer(Me, String.Empty, CallerVerifier.GetString2(-1142995010), String.Empty)
    End Sub

    ''' <summary>
    ''' Every error here ends in a timed alert and never sets e.Cancel, so a failure can't keep the
    ''' window open; only the branches below that set e.Cancel do.
    ''' </summary>
    Private Sub MainForm6_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The connection is closed first, so it is closed even when a later step exits early.
            DataAccess2.SharedConnection.Close()
            ' While AppHelper.IsBusy is true the handler returns without cancelling, so the form
            ' closes with no layout save and no prompts.
            If AppHelper.IsBusy Then Exit Sub
            If FormLauncher.SentinelValue = 333 Then
                ' GetValue's default False compares as 0, so a missing value skips the save; only
                ' a stored 1 saves the layout.
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517641), False) = 1 Then
                    Dim key As String = DataAccess.RegistryPath & CallerVerifier.GetString2(-1143647446)
                    BarManager1.SaveLayoutToRegistry(key)
                End If
            End If
            ' The transfer prompt needs a nonzero edition, an unlocked license and the registry
            ' flag set to 1; its default button is No.
            If LicenseManager.Edition > 0 And Not LicenseManager.IsLocked Then
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143647428), False) = 1 Then
                    Dim idvc As DialogResult = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143647464)), TranslationModule.Translate(CallerVerifier.GetString2(-1143647101)), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    If idvc = DialogResult.Yes Then
                        ' When no transfer form is open one is shown modally and the handler
                        ' exits, so the close goes on after the dialog and the outstanding-row
                        ' check is skipped.
                        If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144384364)) = False Then
                            Dim dialog As New SftpTransferForm(True)
                            AddOwnedForm(dialog)
                            dialog.ShowDialog()
                            Exit Sub
                        Else
                            ' A transfer form is already open, so the close is cancelled; the row
                            ' check below still runs.
                            e.Cancel = True
                        End If
                    End If
                End If
            End If
            Try
                ' Convert.ToInt32 throws on a non-numeric value, which the inner Catch turns into
                ' a 10-second alert; a stored -1 turns the row check off.
                Dim tabv As Integer = Convert.ToInt32(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143647112), CallerVerifier.GetString2(-1144004860)))
                If tabv = -1 Then
                    Exit Sub
                End If
                Dim dateu As String = AppHelper.GetTodayShortDate()
                Dim superiorityName As String = DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144050213), CallerVerifier.GetString2(-1144100244))
                If superiorityName Is Nothing Then superiorityName = String.Empty
                If superiorityName Is Nothing Then superiorityName = String.Empty
                DataAccess.ControlTypeName = superiorityName
                ' The query text is built from fixed pieces, the qualified name, the boolean
                ' literal, today's date as a quoted literal and tabv, then stored in
                ' ControlTypeName with a fixed prefix.
                Dim mainUpdate As String = CallerVerifier.GetString2(-1144050248) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144050213), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144050358) & AppHelper.GetBooleanLiteral() & CallerVerifier.GetString2(-1144050346) + AppHelper.FormatQuotedDate(dateu) + CallerVerifier.GetString2(-1144050378) & tabv.ToString & CallerVerifier.GetString2(-1144100262)
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143647156) & mainUpdate
                Dim rowCount As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                If rowCount > 0 Then
                    ' The message shows tabv and rowCount; Yes opens the report and cancels the
                    ' close, while No and Cancel both let the form close.
                    Dim idvc As DialogResult = XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143646808)), tabv, rowCount) & CallerVerifier.GetString2(-1143646939), CallerVerifier.GetString2(-1143646496), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    If idvc = DialogResult.Yes Then
                        DataImporter.ShowReport(Me)
                        e.Cancel = True
                    End If
                End If
            Catch ex As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144187939) & ex.Message.ToString, 10000)
            End Try
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143582340) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub MainForm6_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
        Catch ex As Exception
        Finally
            ' AppHelper.RefreshLicenseStatus is called from Finally each time the form has closed.
            AppHelper.RefreshLicenseStatus()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the index of the first line whose trimmed text starts with subVariable, using the
    ''' culture-aware String.StartsWith; for lines "x", "  key = 1" and prefix "key" it returns 1.
    ''' It returns -1 when nothing matches and when the scan throws, for example on a null list or
    ''' element.
    ''' </summary>
    Private Function FindLineIndex(mainList As List(Of String), subVariable As String) As Integer
        Try
            For xy As Integer = 0 To mainList.Count - 1
                If mainList(xy).Trim().StartsWith(subVariable) Then
                    Return xy
                End If
            Next
            Return -1
        Catch ex As Exception
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' A boolean setting turns the check on; when it is off, no query is run. The byte setting goes
    ''' both into the query and into the alert text, and the alert is shown only for a positive
    ''' count.
    ''' </summary>
    Private Sub ShowPendingAlert1()
        Try
            Dim hasField1 As Boolean = DataAccess2.GetBoolByLookup(CallerVerifier.GetString2(-1143646509))
            If hasField1 = False Then
                Exit Sub
            End If
            Dim mainByte As Byte = DataAccess2.GetByteByLookup(CallerVerifier.GetString2(-1143646558))
            Dim dateu As String = AppHelper.GetTodayShortDate()
            ' The query repeats the boolean literal and today's quoted date twice, with mainByte
            ' between them; ShowPendingAlert2 and 3 build the same shape from their own keys.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143646539) & AppHelper.GetBooleanLiteral() & CallerVerifier.GetString2(-1144066343) & AppHelper.FormatQuotedDate(dateu) + CallerVerifier.GetString2(-1143646643) & mainByte.ToString & CallerVerifier.GetString2(-1143646680) + AppHelper.GetBooleanLiteral() + CallerVerifier.GetString2(-1144066343) + AppHelper.FormatQuotedDate(dateu) + CallerVerifier.GetString2(-1143646670)
            Dim rowCount As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            If rowCount > 0 Then
                Dim alertInfoMessage As New AlertInfo(TranslationModule.Translate(CallerVerifier.GetString2(-1143646703)), String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143646272)), mainByte, rowCount))
                alertInfoMessage.Image = ImageResources.GetBitmap443()
                ' Errors are caught here, so a failed check shows a message box and Load still
                ' runs the next alert.
                RibbonAlerter43.Show(Me, alertInfoMessage)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143646341) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as ShowPendingAlert1, with its own setting keys, texts and RibbonAlerter45.
    ''' </summary>
    Private Sub ShowPendingAlert2()
        Try
            Dim hasField1 As Boolean = DataAccess2.GetBoolByLookup(CallerVerifier.GetString2(-1143646345))
            If hasField1 = False Then
                Exit Sub
            End If
            Dim mainByte As Byte = DataAccess2.GetByteByLookup(CallerVerifier.GetString2(-1143646381))
            Dim dateu As String = AppHelper.GetTodayShortDate()
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143646413) & AppHelper.GetBooleanLiteral() & CallerVerifier.GetString2(-1144066343) & AppHelper.FormatQuotedDate(dateu) + CallerVerifier.GetString2(-1143646064) & mainByte.ToString & CallerVerifier.GetString2(-1143646680) + AppHelper.GetBooleanLiteral() + CallerVerifier.GetString2(-1144066343) + AppHelper.FormatQuotedDate(dateu) + CallerVerifier.GetString2(-1143646143)
            Dim rowCount As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            If rowCount > 0 Then
                Dim alertInfoMessage As New AlertInfo(TranslationModule.Translate(CallerVerifier.GetString2(-1143646154)), String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143645703)), mainByte, rowCount))
                alertInfoMessage.Image = ImageResources.GetBitmap443()
                RibbonAlerter45.Show(Me, alertInfoMessage)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143645874) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as ShowPendingAlert1, with its own setting keys, texts and RibbonAlerter46.
    ''' </summary>
    Private Sub ShowPendingAlert3()
        Try
            Dim hasField1 As Boolean = DataAccess2.GetBoolByLookup(CallerVerifier.GetString2(-1143645862))
            If hasField1 = False Then
                Exit Sub
            End If
            Dim mainByte As Byte = DataAccess2.GetByteByLookup(CallerVerifier.GetString2(-1143645919))
            Dim dateu As String = AppHelper.GetTodayShortDate()
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143645940) & AppHelper.GetBooleanLiteral() & CallerVerifier.GetString2(-1144066343) & AppHelper.FormatQuotedDate(dateu) + CallerVerifier.GetString2(-1143645550) & mainByte.ToString & CallerVerifier.GetString2(-1143646680) + AppHelper.GetBooleanLiteral() + CallerVerifier.GetString2(-1144066343) + AppHelper.FormatQuotedDate(dateu) + CallerVerifier.GetString2(-1143645618)
            Dim rowCount As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            If rowCount > 0 Then
                Dim alertInfoMessage As New AlertInfo(TranslationModule.Translate(CallerVerifier.GetString2(-1143645634)), String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143645203)), mainByte, rowCount))
                alertInfoMessage.Image = ImageResources.GetBitmap443()
                RibbonAlerter46.Show(Me, alertInfoMessage)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143645314) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Four times, builds a folder path under the MainMenuHelper.UserName root and writes it over a
    ''' placeholder text in two files under that same root. An exception stops the remaining
    ''' replacements and shows the error.
    ''' </summary>
    Private Sub UpdateFolderSettings()
        Try
            Dim sh1 As String = MainMenuHelper.UserName
            Dim foldervp As String = AppHelper.CombinePathSegments(sh1, CallerVerifier.GetString2(-1143645366))
            AppHelper.ReplaceTextInFile(AppHelper.CombinePathSegments(sh1, CallerVerifier.GetString2(-1143645397)), CallerVerifier.GetString2(-1143645429), foldervp, False)
            AppHelper.ReplaceTextInFile(AppHelper.CombinePathSegments(sh1, CallerVerifier.GetString2(-1143644958)), CallerVerifier.GetString2(-1143645429), foldervp, False)
            foldervp = AppHelper.CombinePathSegments(sh1, CallerVerifier.GetString2(-1143644990))
            AppHelper.ReplaceTextInFile(AppHelper.CombinePathSegments(sh1, CallerVerifier.GetString2(-1143644998)), CallerVerifier.GetString2(-1143645029), foldervp, False)
            AppHelper.ReplaceTextInFile(AppHelper.CombinePathSegments(sh1, CallerVerifier.GetString2(-1143644756)), CallerVerifier.GetString2(-1143645029), foldervp, False)
            foldervp = AppHelper.CombinePathSegments(sh1, CallerVerifier.GetString2(-1143644787))
            AppHelper.ReplaceTextInFile(AppHelper.CombinePathSegments(sh1, CallerVerifier.GetString2(-1143644801)), CallerVerifier.GetString2(-1143644846), foldervp, False)
            AppHelper.ReplaceTextInFile(AppHelper.CombinePathSegments(sh1, CallerVerifier.GetString2(-1143644553)), CallerVerifier.GetString2(-1143644846), foldervp, False)
            foldervp = AppHelper.CombinePathSegments(sh1, CallerVerifier.GetString2(-1143644630))
            AppHelper.ReplaceTextInFile(AppHelper.CombinePathSegments(sh1, CallerVerifier.GetString2(-1143644658)), CallerVerifier.GetString2(-1143644178), foldervp, False)
            AppHelper.ReplaceTextInFile(AppHelper.CombinePathSegments(sh1, CallerVerifier.GetString2(-1143644353)), CallerVerifier.GetString2(-1143644178), foldervp, False)
            ' The final file sits under DataAccess2.ExtraConnectionString; its placeholder is
            ' replaced only when ServerAddress differs from a fixed value.
            Dim sh2 As String = AppHelper.CombinePathSegments(DataAccess2.ExtraConnectionString, CallerVerifier.GetString2(-1144517436))
            If MainMenuHelper.ServerAddress <> CallerVerifier.GetString2(-1143644385) Then
                AppHelper.ReplaceTextInFile(sh2, CallerVerifier.GetString2(-1143660317), MainMenuHelper.ServerAddress, False)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143660292) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a single script line around the user name and hands it, with recordName, to
    ''' DataAccess2.RunScriptsWithProgress along with 300 and False.
    ''' </summary>
    Private Sub RunUserScript(recordName As String)
        Try
            Dim sh1 As String = MainMenuHelper.UserName
            Dim recordList1 As New List(Of String)
            recordList1.Add(CallerVerifier.GetString2(-1143660344) & sh1 & CallerVerifier.GetString2(-1144025107))
            Dim fixFolder As Boolean = DataAccess2.RunScriptsWithProgress(Me, recordList1, recordName, String.Empty, Nothing, 300, False)
            ' A False result shows the translated error with recordName appended; exceptions show
            ' their own message.
            If fixFolder = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144497936)) & recordName, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143660355) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ReadStartupConfig()
        Try
            ' Strips the startup folder and three fixed substrings from the executable path to get
            ' a base name; that name plus a fixed suffix, combined with the startup folder, is the
            ' config file path.
            Dim shs As String = Application.ExecutablePath.ToString.Replace(Application.StartupPath, String.Empty).Replace(CallerVerifier.GetString2(-1143660407), String.Empty).Replace(CallerVerifier.GetString2(-1144387828), String.Empty).Replace(CallerVerifier.GetString2(-1144129081), String.Empty)
            Dim shf As String = AppHelper.CombinePathSegments(Application.StartupPath, shs & CallerVerifier.GetString2(-1143660410))
            ' Without an accessible file nothing changes, so the registry path and hive keep their
            ' earlier values.
            If AppHelper.IsFileAccessible(shf) Then
                GridHelper.ShowAlert(Me, 6000, 3, TranslationModule.Translate(CallerVerifier.GetString2(-1144107304)), TranslationModule.Translate(CallerVerifier.GetString2(-1143660437)) & shf, ImageResources.GetBitmap293())
                Dim reder As New System.IO.StreamReader(shf)
                Dim tmps As String = reder.ReadToEnd
                reder.Close()
                reder.Dispose()
                Dim lst As New List(Of String)
                ' Splitting on vbCr alone leaves a leading line feed on the following lines;
                ' FindLineIndex trims it before matching.
                lst = tmps.Split(vbCr).ToList
                If lst.Count > 0 Then
                    ' Each call looks for its own line name and sets the registry path (1), the
                    ' hive choice (2) or the reset flag (3).
                    ApplyConfigLine(lst, CallerVerifier.GetString2(-1143660458), 1)
                    ApplyConfigLine(lst, CallerVerifier.GetString2(-1143660506), 2)
                    ApplyConfigLine(lst, CallerVerifier.GetString2(-1143660494), 3)
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Takes the first line starting with nameField, removes every copy of nameField from it and
    ''' trims. The value counts only if it has a fixed marker, which is then removed everywhere;
    ''' without it nothing is set. Errors are swallowed, so a bad line leaves the defaults.
    ''' </summary>
    Private Sub ApplyConfigLine(lst As List(Of String), nameField As String, wp As Byte)
        Try
            Dim arx As Integer = FindLineIndex(lst, nameField)
            If arx >= 0 Then
                Dim mainString As String = lst(arx).Replace(nameField, String.Empty).Trim()
                If mainString.Contains(CallerVerifier.GetString2(-1144252835)) Then
                    mainString = mainString.Replace(CallerVerifier.GetString2(-1144252835), String.Empty)
                    If wp = 1 Then
                        DataAccess.RegistryPath = mainString
                        GridHelper.ShowAlert(Me, 6000, 3, TranslationModule.Translate(CallerVerifier.GetString2(-1144107304)), TranslationModule.Translate(CallerVerifier.GetString2(-1143660543)) & DataAccess.RegistryPath, ImageResources.GetBitmap293())
                    ElseIf wp = 2 Then
                        ' Only an exact match picks the current-user hive; any other marked value
                        ' picks the local-machine hive.
                        If mainString = CallerVerifier.GetString2(-1144099316) Then
                            DataAccess.UseMachineHive = False
                        Else
                            DataAccess.UseMachineHive = True
                        End If
                    ElseIf wp = 3 Then
                        ' Only a match sets the reset flag; no value ever clears it.
                        If mainString = CallerVerifier.GetString2(-1144101506) Then
                            DataAccess.IsRegistryReset = True
                        End If
                    End If
                Else
                    Exit Sub
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The form stays hidden until the end of Finally. Each step appends a marker to
    ''' MainMenuHelper.LastResult, so after a failure the text shows how far startup got.
    ''' </summary>
    Private Sub MainForm6_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Visible = False
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143660090)
            Try
                ' If reading Settings.id throws, the Catch sets the same title number and registry
                ' names as the first branch, but neither the icon nor MachineSeedCopy.
                If SettingsModule.Settings.id = CallerVerifier.GetString2(-1144101506) Then
                    MainMenuHelper.DefaultTitle = 1
                    DataAccess.RegistryRootName = CallerVerifier.GetString2(-1144135622)
                    DataAccess.RegistryValueName = CallerVerifier.GetString2(-1144518598)
                    Icon = ImageResources.GetIcon01()
                Else
                    MainMenuHelper.DefaultTitle = 2
                    DataAccess.RegistryRootName = CallerVerifier.GetString2(-1143660122)
                    DataAccess.RegistryValueName = CallerVerifier.GetString2(-1143660111)
                    LicenseChecker.MachineSeedCopy = CallerVerifier.GetString2(-1143660148)
                    Icon = ImageResources.GetIcon01()
                End If
            Catch ex As Exception
                MainMenuHelper.DefaultTitle = 1
                DataAccess.RegistryRootName = CallerVerifier.GetString2(-1144135622)
                DataAccess.RegistryValueName = CallerVerifier.GetString2(-1144518598)
            End Try
            AppHelper.InitializeConstants()
            Text = DataAccess.RegistryRootName
            ' Has to run before the hive and key are chosen, because it may set UseMachineHive and
            ' RegistryPath.
            ReadStartupConfig()
            MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143660134)
            If DataAccess.UseMachineHive Then
                DataAccess.BackupKey = Registry.LocalMachine
            Else
                DataAccess.BackupKey = Registry.CurrentUser
            End If
            MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143660179)
            ' Opening for writing can throw when the process lacks write rights, above all under
            ' LocalMachine; that ends in the outer Catch, which shuts the application down.
            DataAccess.SettingsKey = DataAccess.BackupKey.OpenSubKey(CallerVerifier.GetString2(-1144517296) & DataAccess.RegistryPath, True)
            If DataAccess.SettingsKey Is Nothing Then
                DataAccess.SettingsKey = DataAccess.BackupKey.CreateSubKey(CallerVerifier.GetString2(-1144517296) & DataAccess.RegistryPath)
            End If
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144387673), Application.ProductName, RegistryValueKind.String)
            ' A missing value compares as 0, so the duplicate-instance handling runs unless the
            ' stored value is nonzero.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517392), False) = 0 Then
                AppHelper.HandleDuplicateInstance()
            End If
            MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143660220)
            ' The culture's name is a hidden string (its number here, which names no culture): as in
            ' FormLauncher.ConfigureCulture, a culture that can't be made leaves the thread's own.
            Try
            Dim sunshineCustomCulture As New Globalization.CultureInfo(CallerVerifier.GetString2(-1144886974))
            Dim currentCultureInfo As Globalization.CultureInfo = CType(Globalization.CultureInfo.CurrentCulture.Clone(), Globalization.CultureInfo)
            ' The culture is replaced only when the current short-date or long-time pattern
            ' differs from the fixed ones; the status captions are refreshed only then, in the new
            ' format.
            If currentCultureInfo.DateTimeFormat.ShortDatePattern <> CallerVerifier.GetString2(-1144116678) Or currentCultureInfo.DateTimeFormat.LongTimePattern <> CallerVerifier.GetString2(-1144116035) Then
                sunshineCustomCulture.DateTimeFormat.ShortDatePattern = CallerVerifier.GetString2(-1144116678)
                sunshineCustomCulture.DateTimeFormat.ShortTimePattern = CallerVerifier.GetString2(-1143277210)
                sunshineCustomCulture.DateTimeFormat.LongTimePattern = CallerVerifier.GetString2(-1144116035)
                Threading.Thread.CurrentThread.CurrentCulture = sunshineCustomCulture
                Threading.Thread.CurrentThread.CurrentUICulture = sunshineCustomCulture
                BarStatic11.Caption = AppHelper.GetTodayShortDate()
                BarStatic12.Caption = AppHelper.GetTimeOfDayText()
            End If
            Catch ex As Globalization.CultureNotFoundException
            End Try
            AppHelper.ApplyTooltipDelay()
            ' Order matters: the key is upgraded before the connection check, and IsDirty holds
            ' that check's result, which later gates the transfer-menu logic.
            DataAccess.CheckAndUpgradeKey()
            DataAccess.IsDirty = DataAccess.VerifyDatabaseConnection(False)
            TranslationModule.LoadTranslations()
            RunStartupSequence()
            DatabaseHelper.LoadSettings()
            MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143660242)
            ' Uses the same flag and key as the save in FormClosing.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517641), False) = 1 Then
                Dim key As String = DataAccess.RegistryPath & CallerVerifier.GetString2(-1143647446)
                MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143660274)
                BarManager1.RestoreLayoutFromRegistry(key)
            End If
            Me.WindowState = FormWindowState.Maximized
            ' When validation fails, the setup form runs modally before the pending alerts.
            If Not UpdateManager.ValidateSettings() Then
                MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143659785)
                AppHost.AppHost.GetSetupForm().ShowDialog()
            End If
            MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143659861)
            ShowPendingAlert1()
            ShowPendingAlert2()
            ShowPendingAlert3()
            MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143659852)
        Catch ex As Exception
            ' After logging, the diagnostics report and shutdown, Finally still runs.
            MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143659881) & ex.Message.ToString & CallerVerifier.GetString2(-1144108132)
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143659881) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            AppHelper.WriteDiagnosticsReport()
            AppHelper.ShutdownApplication()
        Finally
            ' Finally runs on success and after the Catch, so menus, license state and visibility
            ' are always loaded; the wait form is shown again for these steps.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            MainMenuHelper.LoadReportTitles()
            MainMenuHelper.LoadSectionTitles()
            MainMenuHelper.LoadLicenseState()
            MainMenuHelper.UpdateMenuVisibility()
            ' A background image is loaded only when the stored path is non-empty and the file
            ' exists; the layout comes from another value, with 0 (ImageLayout.None) as its
            ' default. A missing file gives a 10-second alert.
            If DataAccess.SettingsKey IsNot Nothing AndAlso DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144518067), String.Empty).ToString.Length > 0 Then
                If IO.File.Exists(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144518067), String.Empty)) Then
                    Me.BackgroundImage = System.Drawing.Image.FromFile(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144518067), String.Empty))
                    Me.BackgroundImageLayout = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144518124), 0)
                Else
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143659933)) & CallerVerifier.GetString2(-1144118488) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144518067), String.Empty), 10000)
                End If
            End If
            RemoteSync.RefreshCurrent()
            SplashScreenManager.CloseForm(False)
            Me.Visible = True
            ' For this SentinelValue, six translated lines joined by a fixed separator are shown
            ' in a modal MessageForm, and the license and menu steps in the Else branch are
            ' skipped.
            If MainMenuHelper.SentinelValue = 657893 Then
                DataAccess.ControlTypeName = TranslationModule.Translate(CallerVerifier.GetString2(-1143659542)) & CallerVerifier.GetString2(-1144108132)
                DataAccess.ControlTypeName &= TranslationModule.Translate(CallerVerifier.GetString2(-1143659751)) & CallerVerifier.GetString2(-1144108132)
                DataAccess.ControlTypeName &= TranslationModule.Translate(CallerVerifier.GetString2(-1143659498)) & CallerVerifier.GetString2(-1144108132)
                DataAccess.ControlTypeName &= TranslationModule.Translate(CallerVerifier.GetString2(-1143659169)) & CallerVerifier.GetString2(-1144108132)
                DataAccess.ControlTypeName &= TranslationModule.Translate(CallerVerifier.GetString2(-1143658910)) & CallerVerifier.GetString2(-1144108132)
                DataAccess.ControlTypeName &= TranslationModule.Translate(CallerVerifier.GetString2(-1143658715))
                Dim av1 As New MessageForm(DataAccess.ControlTypeName)
                AddOwnedForm(av1)
                av1.ShowDialog()
            Else
                ' The license is activated again only when the check interval, given as 10, has
                ' passed.
                If LicenseManager.IsCheckIntervalElapsed(10) Then
                    LicenseManager.ActivateLicense(False, False)
                End If
                ' The transfer menu items are changed only when the fourth code character matches,
                ' the connection check left IsDirty False and the license serial differs from a
                ' fixed value.
                If CStr(FormLauncher.CodeChars(3)) = CallerVerifier.GetString2(-1144101506) And Not DataAccess.IsDirty Then
                    If LicenseManager.ReadLicenseSerial() <> CallerVerifier.GetString2(-1143282500) Then
                        WinScpTransfer.LoadSettingsFromDatabase(String.Empty)
                        ' With an empty ModelName, ShowMode 0, 1 or 2 hides MenuGroup03,
                        ' MenuButton12 or MenuButton11, and any other mode hides nothing; a
                        ' non-empty ModelName always hides MenuGroup03.
                        If WinScpTransfer.DefaultSettings.ModelName = String.Empty Then
                            If WinScpTransfer.DefaultSettings.ShowMode = 0 Then
                                MenuGroup03.Visibility = BarItemVisibility.Never
                            ElseIf WinScpTransfer.DefaultSettings.ShowMode = 1 Then
                                MenuButton12.Visibility = BarItemVisibility.Never
                            ElseIf WinScpTransfer.DefaultSettings.ShowMode = 2 Then
                                MenuButton11.Visibility = BarItemVisibility.Never
                            End If
                        Else
                            MenuGroup03.Visibility = BarItemVisibility.Never
                        End If
                    End If
                End If
            End If
            ExportHelper.CheckCapacityLimit()
            ' Translation runs after every caption and visibility change above, so those captions
            ' are translated too.
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
            SplashScreenManager.CloseForm(False)
            ' RunUpdate is called last, after the wait form has closed, and only when its flag
            ' equals 1.
            If DataAccess.SettingsKey IsNot Nothing AndAlso DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143658426), False) = 1 Then
                RunUpdate(Nothing, Nothing)
            End If
        End Try
    End Sub

End Class
