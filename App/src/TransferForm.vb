' Checks licence, permission and server settings when the form opens, then lists server version
' archives in a grid and lets the user upload, download or remove a version over WinSCP. Load must
' call WinScpTransfer.LoadSettingsFromDatabase before the first refresh, because Load_DuLieu,
' CheckLastVersion and every button handler read WinScpTransfer.DefaultSettings. A refresh first
' rebuilds the grid with three fixed rows, then fills those rows from the remote listing and from
' local zip files. The fields StrFolderRemote, strDirDest and strFileName are shared by the button
' handlers, and each handler reassigns them with its own meaning before use. StrFolderNameLocal is
' set once on load and used as the local working folder by every transfer.
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Repository
Imports WinSCP
Imports System.ComponentModel.DataAnnotations


Public Class TransferForm
    Dim StrFormat As String
    Dim strVersion As String
    Dim strDirDest As String
    Dim strFileDisplayName As String

    Dim StrRong As String
    Private Shared Sb As String

    ''' <summary>
    ''' The fields from here through StrFileDisplayName hold paths and names recomputed by the
    ''' handlers that use them, so no value is meant to carry from one click to the next.
    ''' </summary>
    Dim Str_Dir_NhanVien_Local_Desktop As String

    Dim StrSheetId As String
    Dim StrConfigAppliExcel_ConfigId As String

    ''' <summary>
    ''' Replaced on every Load_DuLieu call by a new precision editor for the size column, then
    ''' registered in the grid's RepositoryItems before being assigned.
    ''' </summary>
    Dim RepositoryItemRatingControl1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Dim StrOrderNumber As String
    ''' <summary>
    ''' Local working folder from DataImporter2.GetWorkDirectory(False), always ending with
    ''' bggach.allDirectory after Load; downloads land here and extracted files are read from here.
    ''' </summary>
    Dim StrFolderNameLocal As String
    ''' <summary>
    ''' Remote folder built as RemoteDirectory combined with StatusFlag; each button handler
    ''' recomputes it before use.
    ''' </summary>
    Dim StrFolderRemote As String
    Dim strFileName As String

    ''' <summary>
    ''' Runs the access checks in a fixed order, each showing a message and calling Close when it
    ''' fails. Close does not leave the method, so the later checks and the final refresh still run,
    ''' and the form closes once the handler returns.
    ''' </summary>
    Private Sub TransferForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Restores the saved position and size, with 764 x 675 as the fallback size;
            ' TransferForm_Closed saves them again.
            FormLauncher.RestoreFormBounds(Me, 764, 675)
            ' The licence serial becomes the machine code used below as the query key, the monthly
            ' row's folder and the value that must occur in ExtensionList.
            Me.ItemNameLabel.Text = LicenseManager.ReadLicenseSerial()
            If (Me.ItemNameLabel.Text.Length = 0) Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Chưa xác định được mã checklist tương ứng với ứng dụng để gắn phiên bản.", "Thông báo", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' The form is allowed to open only when the registration sentinel equals this exact
            ' constant.
            If (MainMenuHelper.SentinelValue <> 784512) Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Phần mềm chưa đăng ký bản quyền. Bạn cần kích hoạt phần mềm theo hướng dẫn."), TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' The character at index 3 of FormLauncher.CodeChars acts as a permission flag, and
            ' "0" denies access to version management.
            If (CStr(FormLauncher.CodeChars(3)) = "0") Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Phân quyền kế toán không có quyền tương tác vào nút quản lý phiên bản."), TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' The login end date is checked only when FormLauncher.IsReady is True. A
            ' DateTime.MinValue result counts as no access for this machine code.
            If (FormLauncher.IsReady = True) Then
                Dim StrCheckDate As DateTime = CDate(DataAccess.ExecuteScalarObject("EndDateLogin[" + Me.ItemNameLabel.Text + "]"))
                If (StrCheckDate = DateTime.MinValue) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Phân quyền nhân viên này không có quyền truy cập kiểm tra ứng dụng. Vui lòng liên hệ với quản lý Add thêm quyền.", "Thông báo", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()
                End If
            End If
            ' Feature 193 with tag "Ver" must be allowed. The message appends the feature number
            ' and AppHelper.AppInfo so the user can report which permission is missing.
            If (MainMenuHelper.IsFeatureAllowed(193, "Ver") <> True) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Phần mềm không có quyền dụng version. Vui lòng liên hệ Admin để cập nhật version.") & CStr(193) & "!. Tương ứng với phiên bản" & AppHelper.AppInfo, TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Read here but not used by any method in this class.
            strVersion = CStr(DataAccess.SettingsKey.GetValue("strVersion_Config_Application_FileExcel", String.Empty))
            StrFolderNameLocal = DataImporter2.GetWorkDirectory(False)
            ' Appends the separator only when it is missing, so the path never ends with a doubled
            ' separator.
            If (Not StrFolderNameLocal.EndsWith(bggach.allDirectory)) Then
                StrFolderNameLocal += bggach.allDirectory
            End If

            ' Loads the transfer settings for this machine code into
            ' WinScpTransfer.DefaultSettings. Any text in LastMessage counts as a load failure.
            WinScpTransfer.LoadSettingsFromDatabase(Me.ItemNameLabel.Text)
            If (WinScpTransfer.DefaultSettings.LastMessage <> String.Empty) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(WinScpTransfer.DefaultSettings.LastMessage, TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' Only StatusCode 2 counts as a usable server link.
            If WinScpTransfer.DefaultSettings.StatusCode <> 2 Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Chưa xác định được đường link bạn cần kết nối truy cập tới server phiên bản để kiểm tra, nâng cấp phiên bản mới.", "Thông báo", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            If (WinScpTransfer.DefaultSettings.ExtensionList.Length = 0) Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Chưa xác định được thư mục quản lý phiên bản, bạn cần kiểm tra lại để xác định.", "Thông báo", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' ExtensionList is a String, so this is a substring test. For example, code "AB"
            ' passes when ExtensionList is "XABY".
            If (Not WinScpTransfer.DefaultSettings.ExtensionList.Contains(Me.ItemNameLabel.Text)) Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Thư mục lấy về phiên bản, chưa đúng với mã máy bạn kiểm tra. Bạn cần xác định đúng để nâng cấp phiên bản mới.", "Thông báo", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Calls the refresh handler directly with Nothing arguments, since the handler does
            ' not use sender or e.
            Call RefreshButton_Click(Nothing, Nothing)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error:" & ex.Message.ToString, 10000)
            Me.Close()
        Finally
            ' Runs on success, failure and early close alike, so the form's texts are translated
            ' before anything is shown.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Disables the button while the grid is rebuilt and then filled. If either step throws past
    ''' its own handler, the button stays disabled.
    ''' </summary>
    Private Sub RefreshButton_Click(sender As Object, e As EventArgs) Handles RefreshButton.Click
        Try
            Me.RefreshButton.Enabled = False
            ' Must run before CheckLastVersion, because that method only updates rows that already
            ' exist and never adds new ones.
            Call Load_DuLieu()
            Call CheckLastVersion()
            Me.RefreshButton.Enabled = True
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error:" & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds the grid to a new table on each call, so earlier sizes and flags are dropped and the
    ''' three fixed rows start with MinValue dates, 0 size and an empty Symbol.
    ''' </summary>
    Private Sub Load_DuLieu()
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            LogList.Items.Insert(0, "Start load dữ liệu")
            ' serviceCode is a string column. The numeric codes written below are stored as text
            ' and converted back with CInt in FileView_RowStyle.
            Dim dt As New DataTable("dt_recipe")
            DataAccess.AddStringColumn(dt, "RecipeName", False, 0, "", "", -1)
            DataAccess.AddDateColumn(dt, "LastUpdate", False)
            DataAccess.AddDecimalColumn(dt, "KB", True, "", 0D, -1)
            DataAccess.AddStringColumn(dt, "serviceCode", False, 0, "", "", -1)
            DataAccess.AddStringColumn(dt, "ServiceName", False, 0, "", "", -1)
            DataAccess.AddStringColumn(dt, "Symbol", False, 0, "", "", -1)

            FileGrid.DataSource = dt
            FileView.Columns("RecipeName").Width = 120
            FileView.Columns("LastUpdate").Width = 80
            FileView.Columns("KB").Width = 70
            FileView.Columns("ServiceName").Width = 70
            FileView.Columns("Symbol").Width = 70
            FileView.Columns("serviceCode").Visible = False
            FileView.Columns("KB").Caption = "Dung lượng (MB)"

            ' Each row is added as a new row and gets the focus. Its cells are set through
            ' FocusedRowHandle, and UpdateCurrentRow commits it to the table before the next row
            ' is added.
            FileView.AddNewRow()
            ' Code 0 is the row for the whole StatusFlag folder, shown light blue by
            ' FileView_RowStyle.
            FileView.SetRowCellValue(FileView.FocusedRowHandle, FileView.Columns("serviceCode"), 0)
            FileView.SetRowCellValue(FileView.FocusedRowHandle, FileView.Columns("ServiceName"), "Tất cả")
            FileView.SetRowCellValue(FileView.FocusedRowHandle, FileView.Columns("RecipeName"), WinScpTransfer.DefaultSettings.StatusFlag & "\*.*")
            FileView.SetRowCellValue(FileView.FocusedRowHandle, FileView.Columns("LastUpdate"), DateTime.MinValue)
            FileView.SetRowCellValue(FileView.FocusedRowHandle, FileView.Columns("KB"), 0.0)
            FileView.SetRowCellValue(FileView.FocusedRowHandle, FileView.Columns("Symbol"), String.Empty)
            FileView.UpdateCurrentRow()


            FileView.AddNewRow()
            ' Code 2 is the weekly row under "Backup Week", shown light green. It is inserted
            ' second, so the grid order is 0, 2, 1 rather than numeric.
            FileView.SetRowCellValue(FileView.FocusedRowHandle, FileView.Columns("serviceCode"), 2)
            FileView.SetRowCellValue(FileView.FocusedRowHandle, FileView.Columns("ServiceName"), "Từng tuần")
            FileView.SetRowCellValue(FileView.FocusedRowHandle, FileView.Columns("RecipeName"), WinScpTransfer.DefaultSettings.StatusFlag & "\Backup Week\*.*")
            FileView.SetRowCellValue(FileView.FocusedRowHandle, FileView.Columns("LastUpdate"), DateTime.MinValue)
            FileView.SetRowCellValue(FileView.FocusedRowHandle, FileView.Columns("KB"), 0.0)
            FileView.SetRowCellValue(FileView.FocusedRowHandle, FileView.Columns("Symbol"), String.Empty)
            FileView.UpdateCurrentRow()

            FileView.AddNewRow()
            ' Code 1 is the monthly row, keyed by the machine code instead of StatusFlag and shown
            ' light pink.
            FileView.SetRowCellValue(FileView.FocusedRowHandle, FileView.Columns("serviceCode"), 1)
            FileView.SetRowCellValue(FileView.FocusedRowHandle, FileView.Columns("ServiceName"), "Từng tháng")
            FileView.SetRowCellValue(FileView.FocusedRowHandle, FileView.Columns("RecipeName"), Me.ItemNameLabel.Text & "\*.*")
            FileView.SetRowCellValue(FileView.FocusedRowHandle, FileView.Columns("LastUpdate"), DateTime.MinValue)
            FileView.SetRowCellValue(FileView.FocusedRowHandle, FileView.Columns("KB"), 0.0)
            FileView.SetRowCellValue(FileView.FocusedRowHandle, FileView.Columns("Symbol"), String.Empty)

            FileView.UpdateCurrentRow()

            ' Shows the size with 2 decimals, both in the editor and in the column's display
            ' format.
            RepositoryItemRatingControl1 = GridHelper.CreatePrecisionTextEdit(2, 2)
            Me.FileGrid.RepositoryItems.Add(RepositoryItemRatingControl1)
            Me.FileView.Columns("KB").ColumnEdit = Me.RepositoryItemRatingControl1
            GridHelper.FormatNumericColumnDecimals(FileView, "KB", 2)

            ' The same dd/MM/yyyy HH:mm:ss pattern is used for editing and display, so the text
            ' keeps one format when a cell is entered.
            Dim repositoryItemTime_Edit As New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
            repositoryItemTime_Edit.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            repositoryItemTime_Edit.EditFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
            repositoryItemTime_Edit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            repositoryItemTime_Edit.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
            Me.FileView.Columns("LastUpdate").ColumnEdit = repositoryItemTime_Edit

            LogList.Items.Insert(0, "Kết thúc load dữ liệu")
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Catch:" & ex.Message.ToString, 10000)
        Finally
            ' Closes the wait form opened at the start of this method, even after an exception.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the existing rows in two passes: first from the remote listing, marking matches "No",
    ''' then from local zip files, marking matches "Yes". Because the local pass runs second, a name
    ''' found in both places ends with the local date, size and "Yes".
    ''' </summary>
    Private Sub CheckLastVersion()
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' The Using block disposes the session on every exit, including the Exit Sub taken
            ' when the listing fails.
            Using sFTP As New Session()
                LogList.Items.Insert(0, "Start get thông tin")
                sFTP.Open(WinScpTransfer.BuildSessionOptions(WinScpTransfer.DefaultSettings))

                ' Stored in a field but read only here; it names the same remote folder that the
                ' upload and download handlers compute separately.
                strFileDisplayName = AppHelper.CombineUrlSegments(WinScpTransfer.DefaultSettings.RemoteDirectory, WinScpTransfer.DefaultSettings.StatusFlag)

                Dim DirectoryInfo As RemoteDirectoryInfo = Nothing
                Try
                    ' A failed listing is logged as a missing or empty server folder for this
                    ' machine code. The method then returns without the local pass, while the
                    ' Finally block still closes the wait form.
                    DirectoryInfo = sFTP.ListDirectory(strFileDisplayName)
                Catch
                    LogList.Items.Insert(0, "Có thể FTP đang bắt đầu bị không có dữ liệu " & Me.ItemNameLabel.Text & " Bạn cần kiểm tra lại ngay")
                    Exit Sub
                End Try

                For Each fileInfo As RemoteFileInfo In DirectoryInfo.Files
                    ' checklist.txt is left out of the grid because the upload and download
                    ' handlers use that name for the version archive, not as a listed version.
                    If (fileInfo.Name.ToString() <> "checklist.txt") Then
                        Call InsertInfoGrid(fileInfo)
                    End If
                Next
            End Using
            ' Throws if the local folder is missing. The outer Catch shows it as an alert, and the
            ' grid keeps its remote values.
            Dim array_localfileExcel As String() = Directory.GetFiles(StrFolderNameLocal, "*.zip")
            For Each fileExcel As String In array_localfileExcel
                ' Compares base names with the directory and extension removed. Unlike
                ' InsertInfoGrid, this loop does not stop at the first match, so every matching
                ' row is updated.
                For nRow = 0 To FileView.DataRowCount - 1
                    If (System.IO.Path.GetFileNameWithoutExtension(FileView.GetRowCellDisplayText(nRow, "RecipeName")) = System.IO.Path.GetFileNameWithoutExtension(fileExcel)) Then
                        FileView.BeginDataUpdate()
                        Dim fileInfo = My.Computer.FileSystem.GetFileInfo(fileExcel)
                        FileView.SetRowCellValue(nRow, FileView.Columns("LastUpdate"), fileInfo.LastWriteTime)
                        ' The size is bytes divided by 1024 as a floating value, so 5120 bytes is
                        ' stored as 5.
                        FileView.SetRowCellValue(nRow, FileView.Columns("KB"), fileInfo.Length / 1024)
                        FileView.SetRowCellValue(nRow, FileView.Columns("Symbol"), "Yes")
                        FileView.EndDataUpdate()
                        FileView.UpdateCurrentRow()
                    End If
                Next
            Next
            LogList.Items.Insert(0, "End get thông tin")
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Catch:" & ex.Message.ToString, 10000)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub


    ''' <summary>
    ''' Copies the date and size of one remote file into the first row whose name, without directory
    ''' and extension, equals the file's name. Symbol "No" marks the data as remote only, and a file
    ''' that matches no row is ignored.
    ''' </summary>
    Private Sub InsertInfoGrid(fileInfo As RemoteFileInfo)
        Try
            For nRow = 0 To FileView.DataRowCount - 1
                If (System.IO.Path.GetFileNameWithoutExtension(FileView.GetRowCellDisplayText(nRow, "RecipeName")) = System.IO.Path.GetFileNameWithoutExtension(fileInfo.Name)) Then
                    FileView.BeginDataUpdate()
                    FileView.SetRowCellValue(nRow, FileView.Columns("LastUpdate"), fileInfo.LastWriteTime)
                    FileView.SetRowCellValue(nRow, FileView.Columns("KB"), fileInfo.Length / 1024)
                    FileView.SetRowCellValue(nRow, FileView.Columns("Symbol"), "No")
                    FileView.EndDataUpdate()
                    FileView.UpdateCurrentRow()
                    Exit For
                End If
            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Catch:" & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Upload flow: the source path is taken from DataAccess2.ExtraConnectionString and ChangeSEF
    ''' must approve. The file is copied into the ExtensionList subfolder of the working folder,
    ''' zipped as checklist.txt and uploaded, then the version scripts run and the grid is
    ''' refreshed.
    ''' </summary>
    Private Sub UploadVersion(sender As Object, e As EventArgs) Handles UploadButton.Click
        Try
            UploadButton.Enabled = False
            ' An empty source path stops here. Exit Sub still passes through Finally, which
            ' re-enables the button.
            If (DataAccess2.ExtraConnectionString.Length = 0) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Chưa xác định file để upload lên phiên bản."), TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            Else
                ' Upload requires a positive ChangeSEF version, which is the opposite of the
                ' download handler, where a positive version blocks the action.
                If (Not ChangeSEF(LogList)) Then
                    LogList.Items.Insert(0, "Bạn cần CODE lại full form mẫu program SEF sau đó tạo file RecipeExcels.exe tương ứng với phiên bản rồi mới upload phiên bản lên hệ thống.")
                    Exit Sub
                End If
                StrFolderRemote = AppHelper.CombineUrlSegments(WinScpTransfer.DefaultSettings.RemoteDirectory, WinScpTransfer.DefaultSettings.StatusFlag)
                Dim lstScript As List(Of String)
                ' This name is relative to the remote folder (ExtensionList\checklist.txt). The
                ' two paths below put the same names under the local working folder.
                Dim StrFileCheckListLocal As String = WinScpTransfer.DefaultSettings.ExtensionList & "\checklist.txt"

                strDirDest = AppHelper.CombinePathSegments(StrFolderNameLocal, WinScpTransfer.DefaultSettings.ExtensionList + "\RecipeName.txt")
                strFileName = AppHelper.CombinePathSegments(StrFolderNameLocal, WinScpTransfer.DefaultSettings.ExtensionList + "\checklist.txt")

                ' When a checklist is already on the server, the user can choose to delete it. Any
                ' answer other than Yes, including Cancel, keeps it and the upload goes on.
                If (WinScpTransfer.RemoteFileExists(StrFolderRemote, StrFileCheckListLocal, Nothing, LogList)) Then
                    LogList.Items.Insert(0, "Đã upload thành công một bản để khi cần lấy về đối chứng " + StrFileCheckListLocal + ", chú ý không xóa file này!")
                    LogList.Items.Insert(0, "StrDirSource:")
                    If (DevExpress.XtraEditors.XtraMessageBox.Show("Đã upload file checklist thành công, bạn có muốn chỉnh sửa file checklist không?", "Thông báo", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then
                        If (WinScpTransfer.DeleteRemoteFile(StrFolderRemote, StrFileCheckListLocal, Nothing, LogList)) Then
                            LogList.Items.Insert(0, String.Format("Bạn chỉnh xong thì save file checklist và tắt word đi để tiếp tục quá trình upload file RecipeExcels.exe nhé.", StrFileCheckListLocal))
                        End If
                    End If
                End If

                ' Both local targets are deleted first because the copy below and the zip step
                ' write new files at these paths.
                If (System.IO.File.Exists(strDirDest)) Then
                    LogList.Items.Insert(0, "Có tồn tại file datadriven_static_recipe, xóa đi" & ":" & strDirDest)
                    My.Computer.FileSystem.DeleteFile(strDirDest)
                End If
                If (System.IO.File.Exists(strFileName)) Then
                    LogList.Items.Insert(0, "Có tồn tại file RecipeName.txt, xóa đi" & ":" & strFileName)
                    My.Computer.FileSystem.DeleteFile(strFileName)
                End If
                LogList.Items.Insert(0, "Bắt đầu copy" & ":" & DataAccess2.ExtraConnectionString & " thành file:" & strDirDest & "!")
                ' Copies the source to the local RecipeName.txt path. This is the file that the
                ' zip step packs into the checklist archive.
                My.Computer.FileSystem.CopyFile(DataAccess2.ExtraConnectionString, strDirDest)
                LogList.Items.Insert(0, "Đã copy thành công file cần upload có tên:" & System.IO.Path.GetFileName(strDirDest))

                ' strFileName is both the zip output and the single file uploaded. The True
                ' argument of UploadFiles and the progress bar are passed through to
                ' WinScpTransfer.
                If CBool(ArchiveService.CreateZipWithFile(strDirDest, strFileName)) Then
                    If (WinScpTransfer.UploadFiles(StrFolderRemote, New List(Of String) From {strFileName}, Nothing, True, LogList, TransferProgress)) Then
                        LogList.Items.Insert(0, "Đã tạo thành công file RecipeName.txt và upload cập nhật lên hệ thống.")
                        LogList.Items.Insert(0, "Bắt đầu upload lên phiên bản " & DataAccess2.ExtraConnectionString & "!")
                        lstScript = New List(Of String)
                        ' Five script commands are run in order through
                        ' DataAccess2.RunScriptsWithProgress against the same source path. Only
                        ' the first takes an argument, the export folder name.
                        lstScript.Add(String.Format("SCRIPT_1 {0}", DataAccess.ExportFolderName))
                        lstScript.Add("SCRIPT_2")
                        lstScript.Add("SCRIPT_3")
                        lstScript.Add("SCRIPT_4")
                        lstScript.Add("SCRIPT_5")
                        LogList.Items.Insert(0, "Bắt đầu cập nhật phiên bản lên hệ thống.")

                        If (DataAccess2.RunScriptsWithProgress(Me, lstScript, DataAccess2.ExtraConnectionString, String.Empty, Nothing, 400, True)) Then
                            LogList.Items.Insert(0, "Đã upload phiên bản thành công")
                        Else
                            LogList.Items.Insert(0, "Có thể FTP bị treo processull hoặc bấy kỳ lý do nào đó ngoài tằm kiểm soát của chương trình, bạn cần ktra lại kết nối của FTP.")
                            ' A script failure stops before the refresh, so the grid keeps the
                            ' state from before the upload.
                            Exit Sub
                        End If
                        ' Refreshing reloads both remote and local info, so the uploaded archive
                        ' appears in the grid.
                        Call RefreshButton_Click(Nothing, Nothing)
                    End If
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Catch:" & ex.Message.ToString, 10000)
        Finally
            ' Closes any wait form left open by the refresh or the scripts, then re-enables the
            ' button on every path.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            UploadButton.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Returns True as soon as one of three MAX queries gives a value above 0 and logs that value.
    ''' The queries run in order: first the machine-specific column for the program id in setting
    ''' "index1", then two columns filtered only by Edit and Edit_ID. For example, results 0 then 3
    ''' log "[3]" and return True without running the third query. It returns False when all three
    ''' give 0 or less, and also after any exception, since the Catch has no Return.
    ''' </summary>
    Private Function ChangeSEF(ByVal listboxcontrol As DevExpress.XtraEditors.ListBoxControl) As Boolean
        Try
            Dim index As Integer = 0
            ' A missing "index1" keeps index at 0. A non-numeric value makes Int32.Parse throw,
            ' which is handled by the Catch below and gives False.
            If (DataAccess.SettingsKey.GetValue("index1", String.Empty) <> String.Empty) Then
                index = Int32.Parse(DataAccess.SettingsKey.GetValue("index1"))
            End If
            Dim temp As Integer = 0
            Dim strView As String

            strView = "select max([ChangeSEF_Version]) as 'Version_SEF' FROM [QUASAREL].[dbo].[Check_List] c where [Edit] = 21 and [Machine_program_id] = " + index.ToString + " and [Edit_ID] = 39"
            temp = DataAccess2.ExecuteScalarInt(strView)
            If (temp > 0) Then
                ' The list box may be Nothing, in which case the result is returned without
                ' logging.
                If (listboxcontrol IsNot Nothing) Then
                    listboxcontrol.Items.Insert(0, String.Format(TranslationModule.Translate("Đã change SEF, đồng ý cho phép up file đi.[{0}]"), temp))
                End If
                Return True
            End If

            strView = "select max([ChangeSEF_VersionEasyInvoice]) as 'Version_SEF' FROM [QUASAREL].[dbo].[Check_List] c where [Edit] = 21 and [Edit_ID] = 39"
            temp = DataAccess2.ExecuteScalarInt(strView)
            If (temp > 0) Then
                If (listboxcontrol IsNot Nothing) Then
                    listboxcontrol.Items.Insert(0, String.Format(TranslationModule.Translate("Đã change SEF, đồng ý cho phép up file đi.[{0}]"), temp))
                End If
                Return True
            End If
            strView = "select max([ChangeSEF_Version_G3]) as 'Version_SEF' FROM [QUASAREL].[dbo].[Check_List] c where [Edit] = 21 and [Edit_ID] = 39"
            temp = DataAccess2.ExecuteScalarInt(strView)
            If (temp > 0) Then
                If (listboxcontrol IsNot Nothing) Then
                    listboxcontrol.Items.Insert(0, String.Format(TranslationModule.Translate("Đã change SEF, đồng ý cho phép up file đi.[{0}]"), temp))
                End If
                Return True
            End If
            Return False

        Catch ex As Exception
            ' Shows the error as a timed alert and writes the raw message to the list. The
            ' function then returns its default value, False.
            Dim strError As String
            strError = "Có lỗi trong quá trình xử lý kiểm tra lại công việc [ChangeSEF] , lỗi: " & ex.Message.ToString
            GridHelper.ShowTimedAlert(strError, 10000)
            If (listboxcontrol IsNot Nothing) Then
                listboxcontrol.Items.Insert(0, ex.Message.ToString)
            End If
        End Try
    End Function

    ''' <summary>
    ''' Download flow: fetches StatusFlag\checklist.txt and extracts it into the working folder. The
    ''' file at DataAccess2.ExtraConnectionString is renamed to a "_back.zip" name beside it, and
    ''' the extracted RecipeName.txt is copied into its place.
    ''' </summary>
    Private Sub InsertVersion(sender As Object, e As EventArgs) Handles DownloadButton.Click
        Try
            DownloadButton.Enabled = False
            ' Downloading is refused once ChangeSEF reports a positive version.
            If (ChangeSEF(LogList)) Then
                LogList.Items.Insert(0, "Bạn đã Change SEF, vui lòng không làm thêm thao tác này. Bạn chỉ có quyền dụng thực hiện upload file để đồng ý.")
                Exit Sub
            End If
            StrFolderRemote = AppHelper.CombineUrlSegments(WinScpTransfer.DefaultSettings.RemoteDirectory, WinScpTransfer.DefaultSettings.StatusFlag)
            strDirDest = WinScpTransfer.DefaultSettings.StatusFlag & "\RecipeName.txt"
            strFileName = WinScpTransfer.DefaultSettings.StatusFlag & "\checklist.txt"

            If (WinScpTransfer.DownloadFiles(StrFolderRemote, StrFolderNameLocal, New List(Of String) From {strFileName}, Nothing, LogList, TransferProgress)) Then
                LogList.Items.Insert(0, "Đã Tải thành công phiên bản và các thông tin liên quan.")
                ' Makes the downloaded archive path absolute before extraction. Later handlers
                ' recompute this field, so the absolute path is not carried over.
                strFileName = AppHelper.CombinePathSegments(StrFolderNameLocal, strFileName)
                If CBool(ArchiveService.ExtractAllEntries(strFileName, StrFolderNameLocal)) Then
                    LogList.Items.Insert(0, "Đã xác định thành công file và bắt đầu copy để update lên hệ thống server")

                    ' The backup keeps the folder and base name of the source and ends with
                    ' "_back.zip". For example, C:\A\data.mdb becomes C:\A\data_back.zip.
                    Dim strFileBackup = AppHelper.CombinePathSegments(Path.GetDirectoryName(DataAccess2.ExtraConnectionString), Path.GetFileNameWithoutExtension(DataAccess2.ExtraConnectionString) + "_back.zip")
                    If (System.IO.File.Exists(strFileBackup)) Then
                        LogList.Items.Insert(0, "Có tồn tại file:" & strFileBackup & "!")
                        ' An old backup is deleted first, because renaming onto an existing file
                        ' name throws.
                        My.Computer.FileSystem.DeleteFile(strFileBackup)
                    End If
                    LogList.Items.Insert(0, "Sẽ ren file " & DataAccess2.ExtraConnectionString & " thành file:" & strFileBackup & "!")
                    ' Moving the current file aside frees its path, so the copy below does not hit
                    ' an existing file.
                    My.Computer.FileSystem.RenameFile(DataAccess2.ExtraConnectionString, Path.GetFileName(strFileBackup))

                    StrSheetId = AppHelper.CombinePathSegments(StrFolderNameLocal, strDirDest)
                    LogList.Items.Insert(0, "Đang copy:" & StrSheetId & " thành file:" & DataAccess2.ExtraConnectionString & "!")
                    ' Copies the extracted RecipeName.txt to the original source path, which
                    ' replaces the file in use with the downloaded version.
                    My.Computer.FileSystem.CopyFile(StrSheetId, DataAccess2.ExtraConnectionString)
                    LogList.Items.Insert(0, "Đã copy thành công file.")
                Else
                    LogList.Items.Insert(0, "Không xác định được file Show list method, bạn cần kiểm tra lại 1 vài quyền app userase trên gg và file checklist trung thực. Đặc biệt ở cột Machine_program_id xem đồng bộ chưa, đugs với id mã máy kiểm tra?  ")
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error:" & ex.Message.ToString, 10000)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            DownloadButton.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Downloads the same checklist archive, recursively deletes the directory named by its first
    ''' entry if that directory exists, and then extracts the archive. The strDirDest value set here
    ''' is not used by this handler.
    ''' </summary>
    Private Sub RemoveVersion(sender As Object, e As EventArgs) Handles btnSEF.Click
        Try
            btnSEF.Enabled = False
            StrFolderRemote = AppHelper.CombineUrlSegments(WinScpTransfer.DefaultSettings.RemoteDirectory, WinScpTransfer.DefaultSettings.StatusFlag)
            strDirDest = WinScpTransfer.DefaultSettings.StatusFlag & "\Backup"
            strFileName = WinScpTransfer.DefaultSettings.StatusFlag & "\checklist.txt"
            If (WinScpTransfer.DownloadFiles(StrFolderRemote, StrFolderNameLocal, New List(Of String) From {strFileName}, Nothing, LogList, TransferProgress)) Then
                LogList.Items.Insert(0, "Đã Tải thành công phiên bản và các thông tin liên quan.")

                strFileName = AppHelper.CombinePathSegments(StrFolderNameLocal, strFileName)
                ' ArchiveService.GetFirstEntryDirectory works out the directory from the archive's
                ' first entry. The recursive delete below removes everything under it.
                Dim strFileRemove As String = ArchiveService.GetFirstEntryDirectory(strFileName)
                If (System.IO.Directory.Exists(strFileRemove)) Then
                    LogList.Items.Insert(0, "Có tồn tại file:" & strFileRemove & "!")
                    System.IO.Directory.Delete(strFileRemove, True)
                End If
                If CBool(ArchiveService.ExtractZipArchive(strFileName, "EXTRACT_TARGET")) Then
                    LogList.Items.Insert(0, "Remove thành công file puslic backup")
                Else
                    LogList.Items.Insert(0, "Remove không thành công file")
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Catch:" & ex.Message.ToString, 10000)
        Finally
            ' This handler opens no wait form itself. CloseForm only closes one that may still be
            ' open, and the button is re-enabled on every path.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            btnSEF.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Saves the bounds that TransferForm_Load restores with RestoreFormBounds.
    ''' </summary>
    Private Sub TransferForm_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        FormLauncher.SaveFormBounds(Me)
    End Sub
    ''' <summary>
    ''' Converts WinSCP's OverallProgress fraction to a whole percent for the progress bar. CInt
    ''' rounds halves to even, so 0.375 gives 37.5 and shows 38. Refresh and DoEvents let the bar
    ''' repaint while a synchronous transfer keeps the UI thread busy.
    ''' </summary>
    Private Sub Sessionss_FileTransferProgress(sender As Object, e As FileTransferProgressEventArgs)
        Try
            TransferProgress.EditValue = CInt(e.OverallProgress * 100)
            TransferProgress.Refresh()
            Windows.Forms.Application.DoEvents()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Catch:" & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OpenFolderButton_Click(sender As Object, e As EventArgs) Handles OpenFolderButton.Click
        AppHelper.OpenDirectoryPath(StrFolderNameLocal)
    End Sub

    ''' <summary>
    ''' Colours rows by serviceCode: 0 light blue, 1 light pink, 2 light green. HighPriority gives
    ''' this row colour priority over the grid's other row appearances.
    ''' </summary>
    Private Sub FileView_RowStyle(sender As Object, e As RowStyleEventArgs) Handles FileView.RowStyle
        Try
            ' A cell that cannot be converted to Integer, such as an empty or DBNull value, throws
            ' here. The empty Catch then leaves that row with the default style.
            Dim category As Integer = CInt(Me.FileView.GetRowCellValue(e.RowHandle, "serviceCode"))
            If category = 0 Then
                e.Appearance.BackColor = Color.LightBlue

            ElseIf category = 1 Then

                e.Appearance.BackColor = Color.LightPink
            ElseIf category = 2 Then
                e.Appearance.BackColor = Color.LightGreen
            End If
            e.HighPriority = True
        Catch
        End Try
    End Sub
End Class
