' Fetches a packaged update file into a local work folder, unpacks it, hands it to a database
' import routine, then removes the local and remote copies, logging each step. GetFileNames
' returns a fixed list of file names, headed by the trigger file. GetWorkDirectory turns a
' registry setting into the work folder path and creates the folder when it is missing.
' InstallPackage uses that folder for every download, extract and delete step. Errors are caught
' inside each method and reported through an alert or the optional log list box, so callers get
' Nothing, an empty string or False rather than an exception.
Imports System.IO
Imports Microsoft.Win32
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class DataImporter2
    ' The auto-update's settings names, folder and trigger file, and its messages. Their text is
    ' not in the source, so each holds its own name; the archive extension and the message spacer
    ' are what their names say.
    Private Const AU_KEY As String = "AU_KEY"
    ''' <summary>
    ''' GetWorkDirectory reads the work folder path from this value name under
    ''' DataAccess.SettingsKey. When that folder is absent, it rebuilds the path from the AU_KEY
    ''' value joined with AUT_FLDR and writes it back here.
    ''' </summary>
    Private Const AUT_SUB_KEY As String = "AUT_SUB_KEY"
    Private Const AUT_FLDR As String = "AUT_FLDR"
    ''' <summary>
    ''' GetFileNames always returns this as its first entry, ahead of the fixed list.
    ''' </summary>
    Private Const AU_TRIGER_FILE As String = "AU_TRIGER_FILE"
    Private Const EXT_ZIP As String = ".zip"
    Private Const SPACER As String = " "
    ''' <summary>
    ''' Log lines join message texts straight onto a file name, or place SPACER before them, with no
    ''' extra separator. For localFile "a.dat" the download-start line is " a.dat" immediately
    ''' followed by this text.
    ''' </summary>
    Private Const RES_DXB_BEGIN_DOWNLOAD As String = "RES_DXB_BEGIN_DOWNLOAD"
    Private Const RES_DXB_E10_1 As String = "RES_DXB_E10_1"
    Private Const RES_DXB_E8 As String = "RES_DXB_E8"
    Private Const RES_DXB_ERR_COPYING_FILES_FAILED As String = "RES_DXB_ERR_COPYING_FILES_FAILED"
    Private Const RES_DXB_ERR_CORRUPTED_ZIP As String = "RES_DXB_ERR_CORRUPTED_ZIP"
    Private Const RES_DXB_ERR_FILE_UNZIPPING_FAILED As String = "RES_DXB_ERR_FILE_UNZIPPING_FAILED"
    Private Const RES_DXB_ERR_SETTING_FILES As String = "RES_DXB_ERR_SETTING_FILES"
    Private Const RES_DXB_FILES_COPIED_SUCSESFULLY As String = "RES_DXB_FILES_COPIED_SUCSESFULLY"
    Private Const RES_DXB_FILES_DELETED_SUCSESFULLY As String = "RES_DXB_FILES_DELETED_SUCSESFULLY"
    Private Const RES_DXB_FILES_UNZIPPED_SUCSESFULLY As String = "RES_DXB_FILES_UNZIPPED_SUCSESFULLY"
    Private Const RES_DXB_FILE_DELETED_SUCCESFULLY As String = "RES_DXB_FILE_DELETED_SUCCESFULLY"
#Region "ファイル取得"
    ''' <summary>
    ''' ファイル一覧を取得する
    ''' </summary>
    ''' <returns></returns>
    Public Shared Function GetFileNames() As List(Of String)
        ' Any exception while building the list is caught below, so callers get either the
        ' complete list or Nothing, never a partial one.
        Try
            '取得ファイル格納List
            Dim _outFiles As New List(Of String)

            'オートアップデート用トリガーファイル
            _outFiles.Add(AU_TRIGER_FILE)
            ' These entries are added in a fixed order after the trigger file, 94 names in all.
            ' Nothing here removes duplicates, so any repeated result stays in the list twice.
            _outFiles.Add(CallerVerifier.GetString2(-1144862939))
            _outFiles.Add(CallerVerifier.GetString2(-1144490384))
            _outFiles.Add(CallerVerifier.GetString2(-1144325673))
            _outFiles.Add(CallerVerifier.GetString2(-1144390221))
            _outFiles.Add(CallerVerifier.GetString2(-1144399845))
            _outFiles.Add(CallerVerifier.GetString2(-1144254495))
            _outFiles.Add(CallerVerifier.GetString2(-1144254737))
            _outFiles.Add(CallerVerifier.GetString2(-1144400359))
            _outFiles.Add(CallerVerifier.GetString2(-1144255356))
            _outFiles.Add(CallerVerifier.GetString2(-1144254987))
            _outFiles.Add(CallerVerifier.GetString2(-1144880271))
            _outFiles.Add(CallerVerifier.GetString2(-1144390896))
            _outFiles.Add(CallerVerifier.GetString2(-1144391088))
            _outFiles.Add(CallerVerifier.GetString2(-1144391120))
            _outFiles.Add(CallerVerifier.GetString2(-1144405635))
            _outFiles.Add(CallerVerifier.GetString2(-1144399821))
            _outFiles.Add(CallerVerifier.GetString2(-1143398406))
            _outFiles.Add(CallerVerifier.GetString2(-1144341627))
            _outFiles.Add(CallerVerifier.GetString2(-1143576015))
            _outFiles.Add(CallerVerifier.GetString2(-1144862121))
            _outFiles.Add(CallerVerifier.GetString2(-1144341465))
            _outFiles.Add(CallerVerifier.GetString2(-1144244676))
            _outFiles.Add(CallerVerifier.GetString2(-1144254376))
            _outFiles.Add(CallerVerifier.GetString2(-1144675008))
            _outFiles.Add(CallerVerifier.GetString2(-1144674106))
            _outFiles.Add(CallerVerifier.GetString2(-1144242785))
            _outFiles.Add(CallerVerifier.GetString2(-1144243001))
            _outFiles.Add(CallerVerifier.GetString2(-1144244901))
            _outFiles.Add(CallerVerifier.GetString2(-1144244513))
            _outFiles.Add(CallerVerifier.GetString2(-1144246381))
            _outFiles.Add(CallerVerifier.GetString2(-1143998369))
            _outFiles.Add(CallerVerifier.GetString2(-1144244744))
            _outFiles.Add(CallerVerifier.GetString2(-1144244089))
            _outFiles.Add(CallerVerifier.GetString2(-1144243873))
            _outFiles.Add(CallerVerifier.GetString2(-1144243279))
            _outFiles.Add(CallerVerifier.GetString2(-1144242480))
            _outFiles.Add(CallerVerifier.GetString2(-1144243115))
            _outFiles.Add(CallerVerifier.GetString2(-1144256192))
            _outFiles.Add(CallerVerifier.GetString2(-1144025244))
            _outFiles.Add(CallerVerifier.GetString2(-1144892934))
            _outFiles.Add(CallerVerifier.GetString2(-1144893502))
            _outFiles.Add(CallerVerifier.GetString2(-1144786130))
            _outFiles.Add(CallerVerifier.GetString2(-1143949750))
            _outFiles.Add(CallerVerifier.GetString2(-1144025254))
            _outFiles.Add(CallerVerifier.GetString2(-1144670191))
            _outFiles.Add(CallerVerifier.GetString2(-1144025227))
            _outFiles.Add(CallerVerifier.GetString2(-1143949733))
            _outFiles.Add(CallerVerifier.GetString2(-1143949782))
            _outFiles.Add(CallerVerifier.GetString2(-1144395251))
            _outFiles.Add(CallerVerifier.GetString2(-1144854298))
            _outFiles.Add(CallerVerifier.GetString2(-1144209294))
            _outFiles.Add(CallerVerifier.GetString2(-1144208950))
            _outFiles.Add(CallerVerifier.GetString2(-1144863283))
            _outFiles.Add(CallerVerifier.GetString2(-1144212402))
            _outFiles.Add(CallerVerifier.GetString2(-1144255665))
            _outFiles.Add(CallerVerifier.GetString2(-1144452023))
            _outFiles.Add(CallerVerifier.GetString2(-1144451974))
            _outFiles.Add(CallerVerifier.GetString2(-1144631190))
            _outFiles.Add(CallerVerifier.GetString2(-1144910256))
            _outFiles.Add(CallerVerifier.GetString2(-1143647265))
            _outFiles.Add(CallerVerifier.GetString2(-1143664209))
            _outFiles.Add(CallerVerifier.GetString2(-1144221333))
            _outFiles.Add(CallerVerifier.GetString2(-1143664605))
            _outFiles.Add(CallerVerifier.GetString2(-1144213632))
            _outFiles.Add(CallerVerifier.GetString2(-1144339634))
            _outFiles.Add(CallerVerifier.GetString2(-1144609939))
            _outFiles.Add(CallerVerifier.GetString2(-1142980635))
            _outFiles.Add(CallerVerifier.GetString2(-1144895080))
            _outFiles.Add(CallerVerifier.GetString2(-1143382501))
            _outFiles.Add(CallerVerifier.GetString2(-1143398277))
            _outFiles.Add(CallerVerifier.GetString2(-1144858434))
            _outFiles.Add(CallerVerifier.GetString2(-1144340747))
            _outFiles.Add(CallerVerifier.GetString2(-1144214960))
            _outFiles.Add(CallerVerifier.GetString2(-1144389747))
            _outFiles.Add(CallerVerifier.GetString2(-1144441745))
            _outFiles.Add(CallerVerifier.GetString2(-1144906779))
            _outFiles.Add(CallerVerifier.GetString2(-1144912598))
            _outFiles.Add(CallerVerifier.GetString2(-1144270755))
            _outFiles.Add(CallerVerifier.GetString2(-1144618619))
            _outFiles.Add(CallerVerifier.GetString2(-1144892504))
            _outFiles.Add(CallerVerifier.GetString2(-1144892839))
            _outFiles.Add(CallerVerifier.GetString2(-1143949767))
            _outFiles.Add(CallerVerifier.GetString2(-1143647695))
            _outFiles.Add(CallerVerifier.GetString2(-1143949811))
            _outFiles.Add(CallerVerifier.GetString2(-1144906902))
            _outFiles.Add(CallerVerifier.GetString2(-1144906586))
            _outFiles.Add(CallerVerifier.GetString2(-1144396546))
            _outFiles.Add(CallerVerifier.GetString2(-1144726482))
            _outFiles.Add(CallerVerifier.GetString2(-1144894471))
            _outFiles.Add(CallerVerifier.GetString2(-1144894644))
            _outFiles.Add(CallerVerifier.GetString2(-1144447410))
            _outFiles.Add(CallerVerifier.GetString2(-1144447147))
            _outFiles.Add(CallerVerifier.GetString2(-1144329556))

            ' Each call builds a new list, so a caller may change the returned list without
            ' affecting later calls.
            Return _outFiles

        Catch ex As Exception
            ' Only the exception message is shown, with 10000 passed as the display duration. The
            ' Nothing returned next means callers must check the result before using it.
            GridHelper.ShowTimedAlert($"{ex.Message.ToString()}", 10000)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' 修正ファイル一時保管フォルダ取得
    ''' </summary>
    ''' <returns></returns>
    Public Shared Function GetWorkDirectory(Clear As Boolean) As String
        ' The Clear flag has an effect only when the stored folder already exists. A newly created
        ' folder is returned without any clearing.
        Try
            'オートアップデート時保管フォルダを取得
            Dim _folder As String = CStr(DataAccess.SettingsKey.GetValue(AUT_SUB_KEY, String.Empty))

            ' A missing or empty setting also takes this branch, because Directory.Exists returns
            ' False for an empty path. The path is then rebuilt from AU_KEY.
            If Not Directory.Exists(_folder) Then
                ' The rebuilt path is saved before the folder is created. If creation fails, the
                ' setting already points at the new location, and the next call tries to create it
                ' again.
                DataAccess.SettingsKey.SetValue(AUT_SUB_KEY, AppHelper.CombinePathSegments(CStr(DataAccess.SettingsKey.GetValue(AU_KEY, String.Empty)), AUT_FLDR), RegistryValueKind.String)
                _folder = AppHelper.CombinePathSegments(CStr(DataAccess.SettingsKey.GetValue(AU_KEY, String.Empty)), AUT_FLDR)

                'フォルダ作成
                Directory.CreateDirectory(_folder)
                ' The folder has just been created, so there are no contents to clear, whatever
                ' the value of Clear.
                Return _folder
            Else
                '中身を削除
                If Clear Then
                    ' Only the folder's contents are removed; the folder itself and its path
                    ' setting stay as they are.
                    Call AppHelper.DeleteDirectoryContents(_folder, False)
                End If
                Return _folder
            End If

        Catch ex As Exception
            ' On failure the caller gets String.Empty instead of a folder path. Nothing in this
            ' method creates a folder in that case.
            GridHelper.ShowTimedAlert(RES_DXB_E10_1 + ex.Message.ToString(), 10000)
            Return String.Empty
        End Try
    End Function

#End Region

#Region "ファイル置換え"
    ''' <summary>
    ''' ファイル置換
    ''' </summary>
    ''' <returns></returns>
    Public Shared Function InstallPackage(localFile As String, lboxAuDescription As ListBoxControl, pbarAuStatus As ProgressBarControl, Admind As Boolean) As Boolean
        ' The Finally block closes the wait form on every exit path, including each early Return
        ' False and the exception path.
        Try
            ' Clear is False so that a file left from an earlier run survives. The existence check
            ' below relies on this to skip the download.
            Dim _FilesFolder As String = GetWorkDirectory(False)

            '***********************
            'ダウンロード
            '***********************
            '親プログレスウィンドウ呼出
            SplashScreenManager.ShowForm(My.Forms.FileSyncForm, GetType(WaitForm), True, True,
                                         False)
            '情報を取得
            If Not lboxAuDescription Is Nothing Then
                ' Every log line is inserted at index 0, so the newest message sits at the top of
                ' the list box. A Nothing list box simply turns all logging off.
                lboxAuDescription.Items.Insert(0, $"{SPACER}{localFile}{RES_DXB_BEGIN_DOWNLOAD}")
            End If

            'ファイルパス
            Dim _SrcPath As String = AppHelper.CombineUrlSegments(WinScpTransfer.DefaultSettings.RemoteDirectory, WinScpTransfer.DefaultSettings.StatusFlag)
            ' This is the unpacked file that gets imported. Its presence in the work folder
            ' decides whether a download happens at all.
            Dim _localUpFile As String = AppHelper.CombinePathSegments(_FilesFolder, localFile)
            ' Only the extension is swapped for .zip. For localFile "data.mdb" in folder W, this
            ' gives W joined with "data.zip".
            Dim _localUpFileZip As String = AppHelper.CombinePathSegments(_FilesFolder, $"{Path.GetFileNameWithoutExtension(localFile)}{EXT_ZIP}")

            'ファイル存在確認
            If File.Exists(_localUpFile) Then
                ' Here the file is already local, so the download and extraction are skipped and
                ' the code goes straight to the import.
                If Not lboxAuDescription Is Nothing Then
                    lboxAuDescription.Items.Insert(0, $"{SPACER}{localFile}{RES_DXB_E8}")
                End If
            Else
                'ダウンロードファイル
                If Not WinScpTransfer.RemoteFileExists(_SrcPath,
                              $"{Path.GetFileNameWithoutExtension(localFile)}{EXT_ZIP}",
                              Nothing,
                              lboxAuDescription) Then

                    ' A missing remote archive is logged with the corrupted-archive message and
                    ' ends the install with False. No import or delete is attempted.
                    If Not lboxAuDescription Is Nothing Then
                        lboxAuDescription.Items.Insert(0, $"{SPACER}{Path.GetFileNameWithoutExtension(localFile)}{RES_DXB_ERR_CORRUPTED_ZIP}")
                    End If

                    'ダウンロード失敗
                    Return False
                Else
                    'ダウンロードの成功
                    '保存ファイルを変換
                    If WinScpTransfer.DownloadFiles(_SrcPath, _FilesFolder, New List(Of String) From {_localUpFileZip}, Nothing, lboxAuDescription, pbarAuStatus) Then
                        '情報を取得
                        If Not lboxAuDescription Is Nothing Then
                            ' The downloaded archive is listed by the full local path that was
                            ' passed to the download call.
                            lboxAuDescription.Items.Insert(0, $"{SPACER}{_localUpFileZip}")
                        End If

                        'ファイル解凍
                        _localUpFileZip = AppHelper.CombinePathSegments(_FilesFolder, Path.GetFileName(_localUpFileZip))

                        ' The archive is extracted into the same work folder. The import then
                        ' expects the unpacked file at _localUpFile, so the archive must contain
                        ' an entry with that file name.
                        If CBool(ArchiveService.ExtractAllEntries(_localUpFileZip, _FilesFolder)) Then
                            '情報を取得
                            If Not lboxAuDescription Is Nothing Then
                                lboxAuDescription.Items.Insert(0, $"{SPACER}{RES_DXB_FILES_UNZIPPED_SUCSESFULLY}")
                            End If
                        Else
                            If Not lboxAuDescription Is Nothing Then
                                lboxAuDescription.Items.Insert(0, $"{SPACER}{RES_DXB_ERR_FILE_UNZIPPING_FAILED}")
                            End If
                            'ダウンロード失敗
                            Return False
                        End If
                    Else
                        'ダウンロード失敗
                        Return False
                    End If
                End If
            End If

            '置換え実行
            Dim _fret As Boolean = False
            ' DataAccess.IsDirty decides which of two import routines runs, each with its own
            ' connection string. Both get the same file, log controls, two True flags and the
            ' Admind value.
            If DataAccess.IsDirty Then
                _fret = ImportFileToDatabase(_localUpFile, DataAccess.ConnectionString, lboxAuDescription, pbarAuStatus, True, True, Admind)
            Else
                _fret = ImportDatabase(_localUpFile, DataAccess2.ExtraConnectionString, lboxAuDescription, pbarAuStatus, True, True, Admind)
            End If

            ' Only a successful import leads on to deleting the local and remote files. A failed
            ' import leaves both in place, so a later call finds the local file and skips the
            ' download.
            If _fret Then
                '情報を取得
                If Not lboxAuDescription Is Nothing Then
                    lboxAuDescription.Items.Insert(0, $"{SPACER}{RES_DXB_FILES_COPIED_SUCSESFULLY}")
                End If

                'ファイル削除
                Dim maxAttempts As Integer = 6
                ' Up to six delete attempts with a 600 ms pause after each failed one, except the
                ' last, give at most 5 × 600 = 3000 ms of waiting.
                Dim delayMilliseconds As Integer = 600

                ' After a successful delete the loop runs once more, finds the file gone and
                ' exits. So a delete on the first attempt uses two iterations and no sleep.
                For attempt As Integer = 1 To maxAttempts
                    Try
                        ' If the file has already vanished, the loop exits at once and nothing is
                        ' logged.
                        If File.Exists(_localUpFile) Then
                            My.Computer.FileSystem.DeleteFile(_localUpFile)
                            If Not lboxAuDescription Is Nothing Then
                                lboxAuDescription.Items.Insert(0, $"{SPACER}{RES_DXB_FILES_DELETED_SUCSESFULLY}{_localUpFile}")
                            End If
                        Else
                            Exit For
                        End If
                    Catch ex As IO.IOException
                        ' Only an IOException is retried. On the sixth failure it is logged, and
                        ' the loop ends without any effect on the method's result.
                        If attempt = maxAttempts Then
                            If Not lboxAuDescription Is Nothing Then
                                lboxAuDescription.Items.Insert(0, $"{SPACER}[FILE][ERROR][AUTO][DELETED][FAILD]replace failed after {CStr(maxAttempts)} attempts. the file is locked.")
                            End If
                        Else
                            ' This sleep runs on the calling thread, so that thread is held for
                            ' each pause.
                            Threading.Thread.Sleep(delayMilliseconds)
                        End If
                    Catch ex As Exception
                        ' Any other exception is logged once and ends the retry loop without a
                        ' further attempt. The install goes on to the remote delete anyway.
                        If Not lboxAuDescription Is Nothing Then
                            lboxAuDescription.Items.Insert(0, $"{SPACER}[FILE][ERROR][AUTO][DELETED][FAILD]{ex.Message}")
                        End If
                        Exit For
                    End Try
                Next

                'サーバー上のファイルを削除
                If WinScpTransfer.DeleteRemoteFile(_SrcPath,
                              $"{Path.GetFileNameWithoutExtension(localFile)}{EXT_ZIP}",
                              Nothing,
                              lboxAuDescription) Then
                    '情報を取得
                    If Not lboxAuDescription Is Nothing Then
                        ' String.Format puts the file name without extension into any format
                        ' placeholder in the message text. Text with no placeholder is logged
                        ' unchanged.
                        lboxAuDescription.Items.Insert(0, String.Format($"{SPACER}{RES_DXB_FILE_DELETED_SUCCESFULLY}", Path.GetFileNameWithoutExtension(localFile)))
                    End If
                    'ファイル削除成功
                    Return True
                End If
            Else
                '情報を取得
                If Not lboxAuDescription Is Nothing Then
                    ' A failed import returns False before either the local or the remote copy is
                    ' deleted.
                    lboxAuDescription.Items.Insert(0, $"{SPACER}{RES_DXB_ERR_COPYING_FILES_FAILED}")
                End If
                '置換え失敗
                Return False
            End If

            ' Reached when the remote delete reports failure. The method still returns True,
            ' because the import had already succeeded.
            Return True
        Catch ex As Exception
            ' Every exception on the way, including any from the two import routines, is shown as
            ' an alert. It is also logged without the SPACER prefix used by the other log lines.
            GridHelper.ShowTimedAlert(RES_DXB_ERR_SETTING_FILES + ex.Message.ToString(), 10000)

            If Not lboxAuDescription Is Nothing Then
                lboxAuDescription.Items.Insert(0, $"{RES_DXB_ERR_SETTING_FILES}{ex.Message.ToString()}")
            End If

            ' Returning False here is the only outcome for an exception. The wait form is still
            ' closed by the Finally block.
            Return False
        Finally
            '親プログレスウィンドウ消去
            SplashScreenManager.CloseForm(False)
        End Try
    End Function
#End Region

End Class
