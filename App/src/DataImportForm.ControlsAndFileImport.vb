' Handles this import form's load and close, and reads a text mapping file into table entries and
' link lists. On load it checks access and configuration, disables the connect commands when a
' check fails, restores the form's bounds and fills the path, password and user boxes from the
' settings key. On close it writes those three boxes back under the same value names, saves the
' bounds, clears the service registration and disposes both table lists. ImportFile must run
' before ParseLinkLines, because it fills LinkLines, which ParseLinkLines then splits into five
' parallel lists.
Imports System.IO
Imports System.Text
Imports Microsoft.Win32
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class DataImportForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The controls are declared WithEvents so that the Handles clauses below can bind their Click,
    ''' Load and FormClosed events.
    ''' </summary>
    Friend WithEvents PathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PathBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UserLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UserBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ClearUserButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PasswordLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PasswordBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ClearPasswordButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FileGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents FileGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AutoLoadCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ConnectButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RememberCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ShowPasswordCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LoadProgress As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents TestCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents ToolsBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents VersionItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DefaultCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents WaitPanel As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents BrowseBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ConnectBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ClearPasswordBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ClearUserBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CancelBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Passes the current PathBox text to BrowseForFilteredFile and writes back its result; any
    ''' exception is swallowed, so the box keeps its old text when the call fails.
    ''' </summary>
    Private Sub OnBrowseClick(sender As Object, e As EventArgs) Handles BrowseButton.Click
        Try
            PathBox.Text = AppHelper.BrowseForFilteredFile("", PathBox.Text, False, "Browse Source Folder Go", String.Empty)
        Catch ex As Exception
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same browse-and-assign pattern, but for UserBox and with a translated caption;
    ''' failures are swallowed silently.
    ''' </summary>
    Private Sub OnClearUserClick(sender As Object, e As EventArgs) Handles ClearUserButton.Click
        Try
            UserBox.Text = AppHelper.BrowseForFilteredFile("", UserBox.Text, False, TranslationModule.Translate("Browse Source Folder Go"), String.Empty)
        Catch ex As Exception
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same browse-and-assign pattern for PasswordBox, with failures swallowed.
    ''' </summary>
    Private Sub OnClearPasswordClick(sender As Object, e As EventArgs) Handles ClearPasswordButton.Click
        Try
            PasswordBox.Text = AppHelper.BrowseForFilteredFile("", PasswordBox.Text, False, TranslationModule.Translate("Browse Source Folder Go"), String.Empty)
        Catch ex As Exception
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' The value names written here must match the ones read in OnFormShown: widget_1_path holds
    ''' PathBox, widget_2_path holds PasswordBox and widget_3_path holds UserBox.
    ''' </summary>
    Private Sub OnFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            DataAccess.SettingsKey.SetValue("widget_1_path", PathBox.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue("widget_2_path", PasswordBox.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue("widget_3_path", UserBox.Text, RegistryValueKind.String)

            FormLauncher.SaveFormBounds(Me)
            ' This undoes the SetDataImportForm(Me) made when the form loads.
            ServiceRegistry.SetDataImportForm(Nothing)
        Catch ex As Exception
            ' Any failure while saving is shown as a timed alert, with 10000 passed as the time
            ' argument, rather than stopping the close.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' This runs in Finally, so both table lists are disposed and emptied even when saving
            ' settings or bounds throws.
            DisposeTables(ImportedTables)
            DisposeTables(AllTables)
        End Try
    End Sub

    ''' <summary>
    ''' Bound to MyBase.Load, so it runs while the form loads. Calling Me.Close does not leave this
    ''' method, so the steps after a failed check still run.
    ''' </summary>
    Private Sub OnFormShown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' Feature 205 is checked first; when it is denied, the user gets an error box and the
            ' form is asked to close.
            If Not MainMenuHelper.IsFeatureAllowed(205, "editcode_checks") Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("You don't have Access to") & 205 & " " & AppHelper.AppInfo, TranslationModule.Translate("Security"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ServiceRegistry.SetDataImportForm(Me)
            ' When SentinelValue differs from this constant, the splash is closed and the connect
            ' button, connect bar item and clear-password bar item are disabled; the rest of the
            ' form still loads.
            If Not MainMenuHelper.SentinelValue = 784512 Then
                SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Woo Commerce Is Not Configured  Preferences"), TranslationModule.Translate("Security"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ConnectButton.Enabled = False
                ConnectBarItem.Enabled = False
                ClearPasswordBarItem.Enabled = False
            End If
            ' A match on CodeChars(3) disables the same three commands, with a different message.
            If FormLauncher.CodeChars(3) = "#lpprfspaccess#E3" Then
                SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Webserver Is Not Enabled Go To Web Server Tab And Work Inside The Application You Will Be Able To Work Fully Offline With All A.I Tools And ANd Printing"), TranslationModule.Translate("Security"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ConnectButton.Enabled = False
                ConnectBarItem.Enabled = False
                ClearPasswordBarItem.Enabled = False
            End If

            ' Restores saved bounds, passing 835 and 590 along with the form.
            FormLauncher.RestoreFormBounds(Me, 835, 590)
            GridHelper.BindNoteColumn(FileGrid, FileGridView, False)
            ' The second argument is what GetValue returns when the value is absent, so each box
            ' shows "%prefere" until something has been saved.
            PathBox.Text = DataAccess.SettingsKey.GetValue("widget_1_path", "%prefere")
            PasswordBox.Text = DataAccess.SettingsKey.GetValue("widget_2_path", "%prefere")
            UserBox.Text = DataAccess.SettingsKey.GetValue("widget_3_path", "%prefere")
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so the form's captions are translated even when a check
            ' above throws.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Returns False for an empty path, a file that fails IsFileAccessible, or any exception, which
    ''' is also shown as an alert. It returns True once every line has been read and the link lines
    ''' parsed. A Nothing path throws on Length and so returns False as well.
    ''' </summary>
    Private Function ImportFile(ByVal inputv As String) As Boolean
        Dim line As String
        Dim startIndex As Integer
        Dim markerIndex As Integer
        Dim endIndex As Integer

        Try
            If inputv.Length = 0 Then Return False
            If AppHelper.IsFileAccessible(inputv) Then
                ' The file is decoded with code page 1253.
                Dim objReader As New StreamReader(inputv, System.Text.Encoding.GetEncoding(1253))
                Do While objReader.EndOfStream <> True
                    line = objReader.ReadLine

                    ' Blank and whitespace-only lines are skipped.
                    If line.Trim.Length > 0 Then
                        ' Everything from the first "|" onward is dropped, so "T1 // note // |
                        ' tail" becomes "T1 // note //", and a line that begins with "|" becomes
                        ' empty.
                        markerIndex = line.IndexOf("|")
                        If markerIndex > -1 Then
                            If markerIndex = 0 Then
                                line = String.Empty
                            Else
                                line = line.Substring(0, markerIndex).Trim
                            End If
                        End If

                        ' The job id is the text before the first "//", and the comment lies
                        ' between the first and last "//". For example, "T1 // hello // %orders%"
                        ' gives JobId EnsureWrapped("T1") and Comment "hello". With a single "//"
                        ' both indexes are equal, the length works out to -2, and Substring
                        ' throws, so the whole import returns False.
                        markerIndex = line.IndexOf("//")
                        Dim ixlast = line.LastIndexOf("//")

                        If markerIndex > -1 And ixlast > -1 Then
                            CurrentTable.JobId = AppHelper.EnsureWrapped(line.Substring(0, markerIndex).Trim)
                            CurrentTable.Comment = line.Substring(markerIndex + 2, ixlast - markerIndex - 2).Trim
                            CurrentTable.TargetName = "insert_manual"
                            ' "!@#$" anywhere in the line marks the entry inactive, and the entry
                            ' is locked unless "logsis" appears.
                            If line.Contains("!@#$") Then
                                CurrentTable.IsActive = False
                            Else
                                CurrentTable.IsActive = True
                            End If
                            If line.Contains("logsis") Then
                                CurrentTable.IsLocked = False
                            Else
                                CurrentTable.IsLocked = True
                            End If

                            ' TargetName defaults to "insert_manual" and is replaced by the text
                            ' between the first and last "%" when both exist, so "%orders%" gives
                            ' "orders".
                            startIndex = line.IndexOf("%")
                            endIndex = line.LastIndexOf("%")
                            If startIndex > -1 And endIndex > startIndex Then
                                CurrentTable.TargetName = line.Substring(startIndex + 1, endIndex - startIndex - 1).Trim()
                            End If

                            ' The description is the text from just after the first "#" to the
                            ' last backslash. A backslash that comes before the "#" gives a
                            ' negative length, which throws.
                            startIndex = line.IndexOf("#")
                            endIndex = line.LastIndexOf("\")
                            If startIndex > -1 And endIndex > -1 Then
                                CurrentTable.Description = line.Substring(startIndex + 1, endIndex - startIndex - 1).Trim()
                            Else
                                CurrentTable.Description = String.Empty
                            End If

                            ' The caption is the text between the first "(" and the last ")";
                            ' without both it is set to empty.
                            startIndex = line.IndexOf("(")
                            endIndex = line.LastIndexOf(")")
                            If startIndex > -1 And endIndex > -1 Then
                                CurrentTable.Caption = line.Substring(startIndex + 1, endIndex - startIndex - 1).Trim()
                            Else
                                CurrentTable.Caption = String.Empty
                            End If

                            ' The same CurrentTable object is added to both SchemaTables and
                            ' SourceTables.
                            SchemaTables.Add(CurrentTable)
                            SourceTables.Add(CurrentTable)
                        ElseIf line.StartsWith("@") Then
                            Dim linkKey As String = AppHelper.RemoveAllSpaces(line.Replace("@", String.Empty))
                            If Not LinkLines.Contains(linkKey) Then
                                LinkLines.Add(linkKey)
                            Else
                                DataAccess.ControlTypeName = String.Empty
                            End If
                        End If
                    End If
                Loop
                objReader.Close()

                ' LinkLines is not cleared here, so ParseLinkLines also sees link lines kept from
                ' any earlier import.
                ParseLinkLines()
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds the link lists from the mapping file's "@" lines. A link line names its source
    ''' table and key column joined by the key separator, then AssignmentOperator, the foreign
    ''' table, IgnoredColumnMarker and the foreign column: the form the link columns take. The
    ''' lists are parallel, one entry per link, names without their wrapper; a line that does not
    ''' split so is logged and left out.
    ''' </summary>
    Private Sub ParseLinkLines()
        ' One separator is used both to split the source key and to rebuild CombinedKeys, so a
        ' combined key splits back into the same table and column.
        Dim separator As String = CallerVerifier.GetString2(-1144066343)
        ' All five lists are emptied first, so each call rebuilds them from LinkLines alone and
        ' they stay index-aligned.
        CombinedKeys.Clear() : LinkSources.Clear() : LinkTargets.Clear() : ForeignTables.Clear() : ForeignAliases.Clear()
        For Each line As String In LinkLines
            Dim sourceKey As String = String.Empty, foreignTable As String = String.Empty, foreignAlias As String = String.Empty
            Dim sourceTable As String = String.Empty, sourceColumn As String = String.Empty
            SplitBetweenMarkers(line, foreignTable, foreignAlias, sourceKey, True)
            If sourceKey.Length = 0 Then Continue For
            SplitOnDelimiter(sourceKey, sourceTable, sourceColumn, separator)
            ' A line is dropped if any of its four parts is empty, so no list receives an entry
            ' that the others lack.
            If sourceTable.Length = 0 Or sourceColumn.Length = 0 Or foreignTable.Length = 0 Or foreignAlias.Length = 0 Then Continue For
            sourceTable = AppHelper.RemoveWrapper(sourceTable)
            sourceColumn = AppHelper.RemoveWrapper(sourceColumn)
            LinkSources.Add(sourceTable)
            LinkTargets.Add(sourceColumn)
            ' The combined key is built from the unwrapped names, in table-separator-column order.
            CombinedKeys.Add(sourceTable & separator & sourceColumn)
            ForeignTables.Add(AppHelper.RemoveWrapper(foreignTable))
            ForeignAliases.Add(AppHelper.RemoveWrapper(foreignAlias))
        Next
    End Sub

    ' Releases the loaded tables when the form closes; no piece held it.
    Private Sub DisposeTables(ByVal tables As List(Of DataTable))
        ' Nothing entries are skipped, and the list is cleared afterwards so that it keeps no
        ' references to disposed tables.
        For Each table As DataTable In tables
            If table IsNot Nothing Then table.Dispose()
        Next
        tables.Clear()
    End Sub

End Class
