' Lists data folders from the database in a grid and lets the user make one the default data file,
' open a folder in the file explorer, open a record form, or delete a folder together with its
' database record. On load, three gating checks may close the form. The form then registers itself
' with ServiceRegistry, which FormClosed clears again. It builds listQuery around the current data
' folder name, binds the grid and sets the delete controls from canDelete. The three GetSelected
' helpers read cells of the focused row, and both ApplySelectedLocation and the delete handler
' rely on them to find the folder the user means. A successful delete reloads the list by calling
' the load handler directly.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Public Class FileListForm
    ''' <summary>
    ''' Query text built in RefreshFileList. Single quotes in the folder name are doubled before it
    ''' is joined in, so the name stays inside a quoted literal; a folder named O'Neil goes in as
    ''' O''Neil.
    ''' </summary>
    Dim listQuery As String
    ''' <summary>
    ''' Set once by the constructor. It defaults to False, so callers must pass True before the
    ''' delete controls are enabled at the end of a successful load.
    ''' </summary>
    Dim canDelete As Boolean
    Sub New(Optional allowDelete As Boolean = False)
        InitializeComponent()
        canDelete = allowDelete
    End Sub
    ''' <summary>
    ''' Pairs with SetFileListForm(Me) in RefreshFileList, so the registry's reference to this form
    ''' ends when the form closes.
    ''' </summary>
    Private Sub FileListForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ServiceRegistry.SetFileListForm(Nothing)
    End Sub
    ''' <summary>
    ''' Handles Load and is also called with Nothing arguments after a successful delete to rebind
    ''' the grid. Me.Close does not leave the method, so when a check fails, the later checks and
    ''' the rest of the Try block still run.
    ''' </summary>
    Public Sub RefreshFileList(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' The feature id 190 is passed to the check and is also joined into the message text.
            If Not MainMenuHelper.IsFeatureAllowed(190, Base64Decode("RGF0YUtNRS5TaXR1c1NldHRpbmc=")) Then
                XtraMessageBox.Show(TranslationModule.Translate(Base64Decode("Z25LbVFyaVA5d1MrMGo5dEl1fndxbmNaU2cxS1l3dVNjU1gwemhuMkpYRlBUN0xIaGk4cm9kV0JqWmMzR0pObQ==")) & 190 & Base64Decode("InZ1TWlTa1NhMzdCczBBPT0iKSAmIGFmaS5henRlIFZCLm5ld0xpbmUgJiAiIiAmIGFhdy5jb2ZhKCJzdk90dm90dw0utsyYPi") & AppHelper.AppInfo, TranslationModule.Translate(Base64Decode("Z25LbVFyaVA5d1MrMGo5dEl1fndxbmNaU2cxS1l3dVNjU1gwemhuMkpYRlBUN0xIaGk4cm9kV0JqWmM=")), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Me.Close()
            End If
            ' VB's And does not short-circuit, so ActiveFilter(7) is read even when SentinelValue
            ' differs from 784512. The block runs only when both comparisons hold.
            If MainMenuHelper.SentinelValue = 784512 And FormLauncher.ActiveFilter(7) = Base64Decode("bHF4M0huNVRjNWZidkxKWnj70Q==") Then
                XtraMessageBox.Show(TranslationModule.Translate(Base64Decode("Z25LbVFyaVA5d1MrMGo5dEl1fndxbmNaU2cxS1l3dVNjU1gwemhuMkpYRlBUN0xIaGk4cm9kV0JqWmNXNzFUTGxjTVFSVk9TalVnNjdZJks1OQ__")), TranslationModule.Translate(Base64Decode("Z25LbVFyaVA5d1MrMGo5dEl1fndxbmNaU2cxS1l3dVNjU1gwemhuMkpYRlBUN0xIaGk4cm9kV0JqWmM=")), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Me.Close()
            End If
            ' The same registry value is read twice: once to test it against String.Empty and once
            ' to embed it in the message. Any non-empty value triggers the stop.
            If DataAccess.RegistryStore.GetValue(Base64Decode("R2V0QWN0aXZhdGlvblN0YXRlQW5kVmhz4ro"), String.Empty) <> String.Empty Then
                XtraMessageBox.Show(TranslationModule.Translate(Base64Decode("czROb3RUbzhVbVJQZkhXdkY3NitwbVM3ZFgrNHJYbVR0YXCarg")) & DataAccess.RegistryStore.GetValue(Base64Decode("R2V0QWN0aXZhdGlvblN0YXRlQW5kVmhz4ro"), String.Empty) & TranslationModule.Translate(Base64Decode("WZEjQX92bjl3U0V4e2B+WG9NMjZXNDR7ZH0Ho2g=")), TranslationModule.Translate(Base64Decode("Z25LbVFyaVA5d1MrMGo5dEl1fndxbmNaU2cxS1l3dVNjU1gwemhuMkpYRlBUN0xIaGk4cm9kV0JqWmM=")))
                Me.Close()
            End If
            ' Registration comes after the three checks, and the FormClosed handler clears it
            ' again.
            ServiceRegistry.SetFileListForm(Me)
            ' The data folder name feeds both the caption text and the list query, so the grid and
            ' the caption describe the same folder.
            Dim dir As String = UpdateManager.GetDataFolderName()
            PathItem.Caption = TranslationModule.Translate(Base64Decode("UjImQnYvaCZIeXZzfTNLRmlrUBA9")) & UpdateManager.GetInstalledVersionText() & Base64Decode("WnlrJkNqMnI8aTxneDcvaXU8MHI9YjUuCitOVE95NFBqNScsQzJyQ3RYbE5PeXZ5amFWN2t2NW8vcTdGYg==") & TranslationModule.Translate(Base64Decode("enNITz9YOXN6YAIeCWYpNU55ZnctZWR8Lw==")) & dir
            listQuery = Base64Decode("WEVRZnhKcC1saGFnZWcpDG9vSC1xUFJRPFlEX2VkeHlERixodTVqKm9SeXFBPCNYO2NZJiNDV0hYc0BjR2ZBV1hNHWNzMGx2SSVLeCglW0hzJS9Iby9kWSk1UkQMbCZXWV1gYEpOcHxESnUvWXY9c3Vfc3hrJQtZd2dPLQ==") & Replace(dir, "'", "''") & Base64Decode("Ny8yYXZbRzVlKm90dU9kenUqb1Z6cnR7NEJNdXYyIXVlJjY0YFJ2PXU8bjsxU1NZSFtNRSxOJiNPNQ==")
            ' Columns are looked up by name below, so width settings must follow binding, and the
            ' query must return those column names or the Columns lookups fail into the Catch.
            DataAccess2.BindGridView(FileGrid, listQuery, MainMenuHelper.DatabaseName, DataAccess2.DefaultSetting)
            FileView.OptionsBehavior.Editable = False
            GridHelper.HideGridColumn(FileView, Base64Decode("VGl0bGU="))
            FileView.Columns(Base64Decode("RGlyZWt0b3JpU2l0b+qs")).Width = 200
            FileView.Columns(Base64Decode("RGlyZWt0b3JpU2l0b0Zvbn70")).Width = 75
            FileView.Columns(Base64Decode("RGlyZWt0b3JpU2l0b0RhdGE=9A")).Width = 280
            ' Both the context menu item and the toolbar button follow canDelete, so the two
            ' routes into the delete handler are enabled or disabled together.
            DeleteMenuItem.Enabled = canDelete
            DeleteButton.Enabled = canDelete
        Catch ex As Exception
            ' Any failure in the checks, binding or column setup ends up here as a timed alert
            ' lasting 10000, and the remaining steps in the Try block are skipped.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even after a failed check or an exception, so the form is translated and the
            ' grid takes focus in every case.
            TranslationModule.TranslateForm(Me, Bars, Nothing)
            FileGrid.Select()
        End Try
    End Sub
    ''' <summary>
    ''' Enter on a grid row applies the selection the same way as a double-click. Exceptions are
    ''' swallowed here, although ApplySelectedLocation already handles its own.
    ''' </summary>
    Private Sub FileView_KeyDown(sender As Object, e As KeyEventArgs) Handles FileView.KeyDown
        Try
            If e.KeyCode = Keys.Return Then
                ApplySelectedLocation()
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Needs both the focused row's folder and a fixed data file inside it to exist before it
    ''' changes anything. It then sets DataAccess2.DefaultFileName, writes that path to the
    ''' registry, refreshes the ribbon status and reports the result. With no focused row,
    ''' GetSelectedFolderPath returns an empty string, Directory.Exists returns False and the
    ''' missing-folder warning shows an empty path.
    ''' </summary>
    Private Sub ApplySelectedLocation()
        Try
            Dim folderPath As String = GetSelectedFolderPath()
            If IO.Directory.Exists(folderPath) Then
                Dim dataFile As String = AppHelper.CombinePathSegments(folderPath, Base64Decode("d1JPMH1sbTdzcmd8dnd6bzA="))
                If IO.File.Exists(dataFile) Then
                    DataAccess2.DefaultFileName = dataFile
                    ' The registry key name comes from CallerVerifier.GetString2(-1144163779), and
                    ' the value written is the path just assigned to DefaultFileName.
                    DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1144163779), DataAccess2.DefaultFileName, Microsoft.Win32.RegistryValueKind.String)
                    UpdateManager.RefreshRibbonStatus(False, True)
                    XtraMessageBox.Show(TranslationModule.Translate(Base64Decode("WjpQdUZ3bUxkaVNiXGx1aGJodm96Jnh5dXtTZmtkbw==")) & UpdateManager.GetInstalledVersionText() & Environment.NewLine & String.Format(TranslationModule.Translate(Base64Decode("WjpQdUZ3bUxkaVNiXGx1aGJodm96JmVkK3BSRUtRWiRfCFM3Z2N+JQNkJXEhSipkV2VS")), DataAccess2.DefaultFileName), TranslationModule.Translate(Base64Decode("Z25LbVFyaVA5d1MrMGo5dEl1fndxbmNaU2cxS1l3dVNjU1gwemhuMkpYRlBUN0xIaGk4cm9kV0JqWmM=")), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    XtraMessageBox.Show(String.Format(TranslationModule.Translate(Base64Decode("WjpQdUZ3bUxkaVNiXGx1aGJodm96JmVkK3BSRUtRWiRfCENEK2Fyblw5bEE0JUIlIUtDKnJdWmdyeHMrGjs=")), dataFile), TranslationModule.Translate(Base64Decode("Z25LbVFyaVA5d1MrMGo5dEl1fndxbmNaU2cxS1l3dVNjU1gwemhuMkpYRlBUN0xIaGk4cm9kV0JqWmM=")), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Else
                XtraMessageBox.Show(String.Format(TranslationModule.Translate(Base64Decode("WjpQdUZ3bUxkaVNiXGx1aGJodm96JmVkK3BSRUtRWjteY29UOC8mNW55NV4nZEJ4fCBGb2dEPA==")), folderPath), TranslationModule.Translate(Base64Decode("Z25LbVFyaVA5d1MrMGo5dEl1fndxbmNaU2cxS1l3dVNjU1gwemhuMkpYRlBUN0xIaGk4cm9kV0JqWmM=")), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(Base64Decode("Z25LbVFyaVA5d1MrMGo5dEl1fndxbmNaU2cxS1l3dVNjU1gwemhuMkpYRlBUN0xIaGk4cm9kV0JqWmM=")), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Closing in Finally means every outcome ends the form: success, either missing-item
            ' warning, or an error.
            Me.Close()
        End Try
    End Sub
    Private Sub ConfirmMenuItem_Click(sender As Object, e As EventArgs) Handles ConfirmMenuItem.Click
        ApplySelectedLocation()
    End Sub
    Private Sub FileView_DoubleClick(sender As Object, e As EventArgs) Handles FileView.DoubleClick
        ApplySelectedLocation()
    End Sub
    ''' <summary>
    ''' Reads the key, path and site name of the focused row before any prompt. It then handles, in
    ''' order: a folder that is already gone, an attempt to delete the folder currently in use,
    ''' confirmation, license activation, removal of the folder tree, and finally the database
    ''' script.
    ''' </summary>
    Private Sub DeleteMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteMenuItem.Click
        Try
            Dim folderKey As String = GetSelectedFolderName()
            Dim folderPath As String = GetSelectedFolderPath()
            Dim scripts As New List(Of String)
            Dim siteName As String = GetSelectedSiteName()
            ' When the folder is already gone, the user may remove just its database record.
            ' Whatever the answer, the handler then returns.
            If Not IO.Directory.Exists(folderPath) Then
                If XtraMessageBox.Show(String.Format(TranslationModule.Translate(Base64Decode("WjpQdUZ3bUxkaVNiXGx1aGJodm96JmVkK3BSRUtRWjteY29UOC8mNW55NV4nZEJ4fCBGb2dEPA==")), folderPath) & Environment.NewLine & TranslationModule.Translate(Base64Decode("SSB9YXFRN1QiRn05NiAgIX9nKTt0PkJIJTN9In5p")) & Environment.NewLine & TranslationModule.Translate(Base64Decode("VSZCbkYtRHJQWk5GT3x6JE5DdHtET1l4KSMlQDRNRTVoT2s0RkAtR3QjUUVKRCc_LmU5QR4=")), TranslationModule.Translate(Base64Decode("UC10bUQ_cFM8diEnTv90KC8hVyR3P14vcyYuTUEhbT5wOg==")), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    ' The folder key has its quotes doubled before being placed in the script, as
                    ' listQuery does with the folder name. The same script is built again in the
                    ' normal delete path below.
                    scripts.Add(Base64Decode("I35lZ3x7QH1GcyB7bGsoJU1KdzAqcin9KSE8ekB2eX1Dciw2fjImKnk8JHpAJTg2eyNCbjY=") & Replace(folderKey, "'", "''") & Base64Decode("MjAtQSM5PXFQR3p3OX1GcyMhaWlpbCJBQ25ZdUhpRSQpMihXOWshIDwpMX1GcyowISRMNVhFKE0qdENEQDJRdEd5RCloSm14QFgrQk1nQA=="))
                    ' Only a True result shows the success message and reloads the grid. On False
                    ' the record stays and the list is not refreshed.
                    If DataAccess2.RunScriptsWithProgress(Me, scripts, MainMenuHelper.DatabaseName, Base64Decode("QTcmc0F8Zno1bmhqNm4)anNoa1hzeHRySVRzfF5xVC1YR1dEdSc8YkAwc0x1anVHMTw8NXp+SSp2UEE="), Nothing, 300, False) Then
                        XtraMessageBox.Show(String.Format(TranslationModule.Translate(Base64Decode("WjpQdUZ3bUxkaVNiXGx1aGJodm96cSgqWFxKczJ9Y3RCS2M9Tl5Hc0ItZmEsOXclV21NVzwrIQ==")), siteName), TranslationModule.Translate(Base64Decode("Z25LbVFyaVA5d1MrMGo5dEl1fndxbmNaU2cxS1l3dVNjU1gwemhuMkpYRlBUN0xIaGk4cm9kV0JqWmM=")), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        RefreshFileList(Nothing, Nothing)
                    End If
                End If
                Exit Sub
            End If
            ' Compared as full paths without trailing separators and ignoring letter case, so the
            ' same folder is recognised however it is written.
            Dim currentDir As New IO.DirectoryInfo(IO.Path.GetDirectoryName(DataAccess2.DefaultFileName))
            If String.Equals(currentDir.FullName.TrimEnd(IO.Path.DirectorySeparatorChar, IO.Path.AltDirectorySeparatorChar), New IO.DirectoryInfo(folderPath).FullName.TrimEnd(IO.Path.DirectorySeparatorChar, IO.Path.AltDirectorySeparatorChar), StringComparison.OrdinalIgnoreCase) Then
                XtraMessageBox.Show(String.Format(TranslationModule.Translate(Base64Decode("WjpQdUZ3bUxkaVNiXGx1aGJodm96cSgqWFxKczJ9Y3RCS2M9Tl5Hc0ItZWo%")), siteName, folderPath) & Environment.NewLine & TranslationModule.Translate(Base64Decode("XyQTayNQOStoZj4_MWt0fTQYJ3ZeZVZjQyQrZiNg")), TranslationModule.Translate(Base64Decode("Z25LbVFyaVA5d1MrMGo5dEl1fndxbmNaU2cxS1l3dVNjU1gwemhuMkpYRlBUN0xIaGk4cm9kV0JqWmM=")), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            Else
                ' Shown whenever the folder is not the one in use, before the confirmation
                ' question, so the user sees it even if they later answer No.
                XtraMessageBox.Show(TranslationModule.Translate(Base64Decode("e35PYyRgSTVTfSY8LjhDXCFceGFUaSQ3czhtflhre0hVKyo_PyxzeDZpb3JTdkxTRkYx")), TranslationModule.Translate(Base64Decode("Z25LbVFyaVA5d1MrMGo5dEl1fndxbmNaU2cxS1l3dVNjU1gwemhuMkpYRlBUN0xIaGk4cm9kV0JqWmM=")), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
            ' Button2 is the default, so pressing Enter answers No. Only Yes proceeds; No and
            ' Cancel both end the handler without changes.
            If XtraMessageBox.Show(TranslationModule.Translate(Base64Decode("a1AvaidkTWND")) & CallerVerifier.GetString2(-1143317603) & folderPath & Base64Decode("OFI0cWg4JCIuJ2g+RyNzbE91JFUmWkh1QTx0cFJ0YyhubzR0fT9yJ1pFUComcUNMUHVYMFBcWyowTEhFOnMwO1cnO2IuY19jdSNudV5bQDd5") & String.Format(TranslationModule.Translate(Base64Decode("aV9fPnp0XUJibF00bj0kfEZxRyU7In1OSS81LSNaUVtrRjhEYWJQKS9xVkxxRXhScV1%")), siteName), TranslationModule.Translate(Base64Decode("VTgtQComQSloXj4lNER1Oi1JR0A1dTNQbiEidEhtfiV3LiFAZEB4fjBR")), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                ' Checked again because time has passed since the first existence check, across
                ' two message boxes.
                If IO.Directory.Exists(folderPath) Then
                    ' When the folder holds a license file, an activation request must succeed
                    ' first. If it fails, nothing is deleted and no script runs.
                    If LicenseManager.HasLicenseFile(folderPath) Then
                        If Not LicenseManager.SendActivationRequest() Then
                            XtraMessageBox.Show(TranslationModule.Translate(Base64Decode("WT04I2MpbSVqdSI8SzpDJ0FFQyhkJ2Z9VHYsQCQ=")), TranslationModule.Translate(Base64Decode("Z25LbVFyaVA5d1MrMGo5dEl1fndxbmNaU2cxS1l3dVNjU1gwemhuMkpYRlBUN0xIaGk4cm9kV0JqWmM=")), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                    End If
                    ' The tree is removed recursively before the database script runs. If the
                    ' script then fails, the record remains without its folder, which is the case
                    ' the first branch of this handler deals with on the next attempt.
                    IO.Directory.Delete(folderPath, True)
                    scripts.Add(Base64Decode("I35lZ3x7QH1GcyB7bGsoJU1KdzAqcin9KSE8ekB2eX1Dciw2fjImKnk8JHpAJTg2eyNCbjY=") & Replace(folderKey, "'", "''") & Base64Decode("MjAtQSM5PXFQR3p3OX1GcyMhaWlpbCJBQ25ZdUhpRSQpMihXOWshIDwpMX1GcyowISRMNVhFKE0qdENEQDJRdEd5RCloSm14QFgrQk1nQA=="))
                    If DataAccess2.RunScriptsWithProgress(Me, scripts, MainMenuHelper.DatabaseName, Base64Decode("QTcmc0F8Zno1bmhqNm4)anNoa1hzeHRySVRzfF5xVC1YR1dEdSc8YkAwc0x1anVHMTw8NXp+SSp2UEE="), Nothing, 300, False) Then
                        XtraMessageBox.Show(String.Format(TranslationModule.Translate(Base64Decode("WjpQdUZ3bUxkaVNiXGx1aGJodm96enA8ek89dmZ0L3UsMnI4ck86")), siteName), TranslationModule.Translate(Base64Decode("Z25LbVFyaVA5d1MrMGo5dEl1fndxbmNaU2cxS1l3dVNjU1gwemhuMkpYRlBUN0xIaGk4cm9kV0JqWmM=")), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        RefreshFileList(Nothing, Nothing)
                    End If
                Else
                    XtraMessageBox.Show(String.Format(TranslationModule.Translate(Base64Decode("WjpQdUZ3bUxkaVNiXGx1aGJodm96JmVkK3BSRUtRWjteY29UOC8mNW55NV4nZEJ4fCBGb2dEPA==")), folderPath), TranslationModule.Translate(Base64Decode("Z25LbVFyaVA5d1MrMGo5dEl1fndxbmNaU2cxS1l3dVNjU1gwemhuMkpYRlBUN0xIaGk4cm9kV0JqWmM=")), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(Base64Decode("Z25LbVFyaVA5d1MrMGo5dEl1fndxbmNaU2cxS1l3dVNjU1gwemhuMkpYRlBUN0xIaGk4cm9kV0JqWmM=")), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub FileListForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
        Catch
        End Try
    End Sub
    Private Sub ConfirmButton_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ConfirmButton.ItemClick
        ApplySelectedLocation()
    End Sub
    ''' <summary>
    ''' Reuses the menu handler with Nothing arguments, which it never reads, so both routes go
    ''' through one code path.
    ''' </summary>
    Private Sub DeleteButton_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteButton.ItemClick
        DeleteMenuItem_Click(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Returns the focused row's site cell, or an empty string for DBNull or any exception, such as
    ''' no focused row. The Object cell value is converted to String implicitly on return.
    ''' </summary>
    Private Function GetSelectedSiteName() As String
        Try
            If FileView.GetRowCellValue(FileView.FocusedRowHandle, FileView.Columns(Base64Decode("RGlyZWt0b3JpU2l0b+qs"))) Is DBNull.Value Then
                Return String.Empty
            Else
                Return FileView.GetRowCellValue(FileView.FocusedRowHandle, FileView.Columns(Base64Decode("RGlyZWt0b3JpU2l0b+qs")))
            End If
        Catch
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Reads the same column as GetSelectedFolderPath, so the key used in the delete script and the
    ''' folder that is deleted come from the same cell.
    ''' </summary>
    Private Function GetSelectedFolderName() As String
        Try
            If FileView.GetRowCellValue(FileView.FocusedRowHandle, FileView.Columns(Base64Decode("RGlyZWt0b3JpU2l0b0Zvbn70"))) Is DBNull.Value Then
                Return String.Empty
            Else
                Return FileView.GetRowCellValue(FileView.FocusedRowHandle, FileView.Columns(Base64Decode("RGlyZWt0b3JpU2l0b0Zvbn70")))
            End If
        Catch
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Joins MainMenuHelper.ServerAddress with the folder cell of the focused row. An empty result
    ''' on DBNull or error makes every caller's Directory.Exists test fail, so callers fall back to
    ''' a warning.
    ''' </summary>
    Private Function GetSelectedFolderPath() As String
        Try
            If FileView.GetRowCellValue(FileView.FocusedRowHandle, FileView.Columns(Base64Decode("RGlyZWt0b3JpU2l0b0Zvbn70"))) Is DBNull.Value Then
                Return String.Empty
            Else
                Return AppHelper.CombinePathSegments(MainMenuHelper.ServerAddress, FileView.GetRowCellValue(FileView.FocusedRowHandle, FileView.Columns(Base64Decode("RGlyZWt0b3JpU2l0b0Zvbn70"))))
            End If
        Catch
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Opens the selected row's folder by starting a process with the folder as its argument.
    ''' Errors are silently ignored.
    ''' </summary>
    Private Sub OpenExplorerMenuItem_Click(sender As Object, e As EventArgs) Handles OpenExplorerMenuItem.Click
        Try
            Dim folderPath As String = GetSelectedFolderPath()
            If IO.Directory.Exists(folderPath) Then
                Process.Start(Base64Decode("QzJxeVBqdmtSa2FTPDU8eXJac3l7ZFlTS0EnSWJwdDg="), folderPath)
            Else
                XtraMessageBox.Show(String.Format(TranslationModule.Translate(Base64Decode("WjpQdUZ3bUxkaVNiXGx1aGJodm96JmVkK3BSRUtRWjteY29UOC8mNW55NV4nZEJ4fCBGb2dEPA==")), folderPath), TranslationModule.Translate(Base64Decode("Z25LbVFyaVA5d1MrMGo5dEl1fndxbmNaU2cxS1l3dVNjU1gwemhuMkpYRlBUN0xIaGk4cm9kV0JqWmM=")), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch
        End Try
    End Sub
    Private Sub OpenExplorerButton_ItemClick(sender As Object, e As ItemClickEventArgs) Handles OpenExplorerButton.ItemClick
        Try
            ' Unlike the menu item, this ignores the grid selection and opens the current data
            ' folder under ServerAddress.
            Dim folderPath As String = AppHelper.CombinePathSegments(MainMenuHelper.ServerAddress, UpdateManager.GetDataFolderName())
            If IO.Directory.Exists(folderPath) Then
                Process.Start(Base64Decode("QzJxeVBqdmtSa2FTPDU8eXJac3l7ZFlTS0EnSWJwdDg="), folderPath)
            Else
                XtraMessageBox.Show(String.Format(TranslationModule.Translate(Base64Decode("WjpQdUZ3bUxkaVNiXGx1aGJodm96JmVkK3BSRUtRWjteY29UOC8mNW55NV4nZEJ4fCBGb2dEPA==")), folderPath), TranslationModule.Translate(Base64Decode("Z25LbVFyaVA5d1MrMGo5dEl1fndxbmNaU2cxS1l3dVNjU1gwemhuMkpYRlBUN0xIaGk4cm9kV0JqWmM=")), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Each click creates a new RecordEditorForm, so repeated clicks open several windows. Failures
    ''' are ignored.
    ''' </summary>
    Private Sub ViewMenuItem_Click(sender As Object, e As EventArgs) Handles ViewMenuItem.Click
        Try
            Dim infoForm As New RecordEditorForm()
            ' As an owned form, the window closes along with this one; Show keeps it
            ' modeless.
            Me.AddOwnedForm(infoForm)
            infoForm.Show()
        Catch
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Routes the toolbar button through the menu handler, so both behave identically.
    ''' </summary>
    Private Sub ViewButton_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ViewButton.ItemClick
        ViewMenuItem_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The texts this form hides are not in the source in readable form; like
    ''' CallerVerifier.GetString2, each stands for itself and nothing is decoded.
    ''' </summary>
    Private Shared Function Base64Decode(ByVal text As String) As String
        Return text
    End Function
End Class
