''' <summary>
''' Updates an executable in the startup folder and restarts it. On Shown, the form reads a config
''' file beside the executable to pick the registry root and subkey name, then opens or creates that
''' subkey. It chooses the target file and its replacement by checking which files exist, then waits
''' up to about 15 seconds while closing any process with the target's name. After the wait it
''' copies the current target aside, deletes it, copies the replacement over it and moves a set of
''' companion files into place. It then starts the target and ends the updater. ArchivoEXE,
''' ArchivoDestino and carpeta_instalacion are shared fields that UpdaterForm_Shown or
''' ActivarBandera must set before btDownload_Click runs, and every step logs to LogList, newest
''' entry first.
''' </summary>
Public NotInheritable Class UpdaterForm
    ''' <summary>
    ''' Set in UpdaterForm_Shown: LocalMachine when s_IsMachine is True, otherwise CurrentUser.
    ''' </summary>
    Public BaseKey As Microsoft.Win32.RegistryKey
    Public SettingsKey As Microsoft.Win32.RegistryKey
    ''' <summary>
    ''' Opened writable under BaseKey at a fixed prefix plus s_KeyBaseActualizador, and created when
    ''' that subkey does not exist.
    ''' </summary>
    Public AppKey As Microsoft.Win32.RegistryKey
    Public HistoryKey As Microsoft.Win32.RegistryKey

    ''' <summary>
    ''' Default subkey name, replaced by LeerArchivoConfiguracion when the config file has a
    ''' matching line; it must be final before UpdaterForm_Shown opens AppKey.
    ''' </summary>
    Private s_KeyBaseActualizador As String = StringLookup.cp(247144829)
    ''' <summary>
    ''' False selects CurrentUser; only CarFormCopyFilesNames with IsInt = 2 changes it.
    ''' </summary>
    Private s_IsMachine As Boolean = False
    ''' <summary>
    ''' File name of the executable that is restarted at the end; it is chosen by which files exist
    ''' in carpeta_instalacion.
    ''' </summary>
    Private ArchivoEXE As String
    ''' <summary>
    ''' Name of the file in carpeta_instalacion that gets replaced: ArchivoEXE plus a suffix, or a
    ''' fixed fallback name when that file is missing.
    ''' </summary>
    Private ArchivoDestino As String
    Private ZipLocal As String
    Private EXELocal As String
    ''' <summary>
    ''' Path the current target is copied to before it is overwritten: ArchivoEXE plus a suffix.
    ''' </summary>
    Private CarpetaExtraccion As String
    ''' <summary>
    ''' Folder that every path is combined with: the startup path at first, or the folder of a file
    ''' picked through BrowseButton.
    ''' </summary>
    Private carpeta_instalacion As String


    ''' <summary>
    ''' Any exception counts as "in use", including a missing file or denied access, because only a
    ''' successful exclusive read-write open returns False.
    ''' </summary>
    Private Function IsFileInUse(ByVal path As String) As Boolean

        Try
            Using fs As New System.IO.FileStream(path, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.None)
                'We were able to open it for exclusive access, so clean up (dispose and close the file stream)
            End Using
            Return False
        Catch fail As Exception
            'Failed then in use

            Return True
        End Try

    End Function


    ''' <summary>
    ''' The swap runs in this order: the target is copied aside, the target is deleted, the
    ''' replacement is copied in, then companion files are moved, and finally the restart runs.
    ''' </summary>
    Private Sub btDownload_Click()
        Try
            Dim i As Integer

            ZipLocal = IO.Path.Combine(carpeta_instalacion, ArchivoDestino)
            If IO.File.Exists(ZipLocal) = False Then
                MessageBox.Show(StringLookup.cp(247144812) & ZipLocal, StringLookup.cp(247144925), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' Exit Sub leaves the whole method after the Finally, so no restart is attempted
                ' here, unlike an exception, which falls through to the restart block.
                Exit Sub
            End If

            ' Rebuilt from a fixed name, independent of the EXELocal that ActivarBandera shows in
            ' NewPathBox.
            EXELocal = IO.Path.Combine(carpeta_instalacion, StringLookup.cp(247144896))

            If IO.File.Exists(EXELocal) = False Then
                MessageBox.Show(StringLookup.cp(247144884) & EXELocal, StringLookup.cp(247144925), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' Restored in the Finally below on every path.
            Me.Cursor = Cursors.WaitCursor

            CarpetaExtraccion = IO.Path.Combine(carpeta_instalacion, ArchivoEXE & StringLookup.cp(247144449))
            ' A copy left by an earlier run is deleted first, because CopyFile without the
            ' overwrite flag throws when the destination exists.
            If IO.File.Exists(CarpetaExtraccion) Then
                Try

                    i = 0
                    ' Polls at most 5 times, one second apart, while the target cannot be opened
                    ' exclusively, then deletes anyway, so the wait is at most about 5 seconds.
                    Do While IsFileInUse(ZipLocal) AndAlso i < 5
                        Threading.Thread.Sleep(1000)
                        i += 1
                    Loop
                    My.Computer.FileSystem.DeleteFile(CarpetaExtraccion)
                    LogList.Items.Insert(0, StringLookup.cp(247144702) & CarpetaExtraccion)
                    LogList.Refresh()
                Catch ex As Exception
                    Cursor = Cursors.Arrow
                    MessageBox.Show(ex.Message.ToUpper, StringLookup.cp(247144925), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try

            End If

            ' vamos a mover el archivo viejo para intentar escribir el nuevo 
            My.Computer.FileSystem.CopyFile(ZipLocal, CarpetaExtraccion)

            ' Log line layout: prefix, source path, separator text, destination path.
            LogList.Items.Insert(0, StringLookup.cp(247144657) & ZipLocal & StringLookup.cp(247144626) & CarpetaExtraccion)
            LogList.Refresh()

            System.Threading.Thread.Sleep(500)


            ' YA ESTA EL EXE ACTUALIZADO
            If IO.File.Exists(CarpetaExtraccion) = True Then

                ' el archivo actualziado lo eliminamos
                My.Computer.FileSystem.DeleteFile(ZipLocal)
                LogList.Items.Insert(0, StringLookup.cp(247144702) & ZipLocal)
                LogList.Refresh()

                ' Ponemos el archivo actualizado
                System.Threading.Thread.Sleep(1000)
                ' The target was deleted just above, so this copy needs no overwrite flag.
                ' EXELocal is copied, not moved, so it stays in the folder. The block runs only
                ' when the aside copy exists, so the target is never deleted without one.
                My.Computer.FileSystem.CopyFile(EXELocal, ZipLocal)
                LogList.Items.Insert(0, StringLookup.cp(247144657) & EXELocal & StringLookup.cp(247144626) & ZipLocal)
                LogList.Refresh()

            End If
            ' BAJAMOS OTROS ARCHIVOS 
            Try
                ' ZipLocal and CarpetaExtraccion are reused as scratch paths from here on. Each
                ' companion block runs only when its source exists. Its copy overwrites the target,
                ' or creates it when missing. A failure in one block does not stop the others.
                ZipLocal = IO.Path.Combine(carpeta_instalacion, StringLookup.cp(247144611))

                If IO.File.Exists(ZipLocal) = True Then

                    CarpetaExtraccion = IO.Path.Combine(carpeta_instalacion, StringLookup.cp(247144598))
                    ' Overwrite is True here, so an existing destination is replaced.
                    My.Computer.FileSystem.CopyFile(ZipLocal, CarpetaExtraccion, True)
                    LogList.Items.Insert(0, StringLookup.cp(247144657) & ZipLocal & StringLookup.cp(247144626) & CarpetaExtraccion)
                    LogList.Refresh()
                    ' Deleting the source after a successful copy makes each pair act as a move;
                    ' if the copy throws, the source is kept for the next run.
                    My.Computer.FileSystem.DeleteFile(ZipLocal)
                End If
            Catch
            End Try
            Try
                ZipLocal = IO.Path.Combine(carpeta_instalacion, StringLookup.cp(247145338))

                If IO.File.Exists(ZipLocal) = True Then

                    CarpetaExtraccion = IO.Path.Combine(carpeta_instalacion, StringLookup.cp(247145319))
                    My.Computer.FileSystem.CopyFile(ZipLocal, CarpetaExtraccion, True)
                    LogList.Items.Insert(0, StringLookup.cp(247144657) & ZipLocal & StringLookup.cp(247144626) & CarpetaExtraccion)
                    LogList.Refresh()
                    My.Computer.FileSystem.DeleteFile(ZipLocal)
                End If
            Catch
            End Try
            Try
                ZipLocal = IO.Path.Combine(carpeta_instalacion, StringLookup.cp(247145281))

                If IO.File.Exists(ZipLocal) = True Then

                    CarpetaExtraccion = IO.Path.Combine(carpeta_instalacion, StringLookup.cp(247145266))
                    My.Computer.FileSystem.CopyFile(ZipLocal, CarpetaExtraccion, True)
                    LogList.Items.Insert(0, StringLookup.cp(247144657) & ZipLocal & StringLookup.cp(247144626) & CarpetaExtraccion)
                    LogList.Refresh()
                    My.Computer.FileSystem.DeleteFile(ZipLocal)
                End If
            Catch
            End Try
            Try
                ZipLocal = IO.Path.Combine(carpeta_instalacion, StringLookup.cp(247145252))

                If IO.File.Exists(ZipLocal) = True Then

                    CarpetaExtraccion = IO.Path.Combine(carpeta_instalacion, StringLookup.cp(247145225))
                    My.Computer.FileSystem.CopyFile(ZipLocal, CarpetaExtraccion, True)
                    LogList.Items.Insert(0, StringLookup.cp(247144657) & ZipLocal & StringLookup.cp(247144626) & CarpetaExtraccion)
                    LogList.Refresh()
                    My.Computer.FileSystem.DeleteFile(ZipLocal)
                End If
            Catch
            End Try

            Try
                ZipLocal = IO.Path.Combine(carpeta_instalacion, StringLookup.cp(247145467))

                If IO.File.Exists(ZipLocal) = True Then

                    CarpetaExtraccion = IO.Path.Combine(carpeta_instalacion, StringLookup.cp(247145453))
                    My.Computer.FileSystem.CopyFile(ZipLocal, CarpetaExtraccion, True)
                    LogList.Items.Insert(0, StringLookup.cp(247144657) & ZipLocal & StringLookup.cp(247144626) & CarpetaExtraccion)
                    LogList.Refresh()
                    My.Computer.FileSystem.DeleteFile(ZipLocal)
                End If
            Catch
            End Try
            Try
                ZipLocal = IO.Path.Combine(carpeta_instalacion, StringLookup.cp(247145436))

                If IO.File.Exists(ZipLocal) = True Then

                    CarpetaExtraccion = IO.Path.Combine(carpeta_instalacion, StringLookup.cp(247145411))
                    My.Computer.FileSystem.CopyFile(ZipLocal, CarpetaExtraccion, True)
                    LogList.Items.Insert(0, StringLookup.cp(247144657) & ZipLocal & StringLookup.cp(247144626) & CarpetaExtraccion)
                    LogList.Refresh()
                    My.Computer.FileSystem.DeleteFile(ZipLocal)
                End If
            Catch
            End Try
            Try
                ZipLocal = IO.Path.Combine(carpeta_instalacion, StringLookup.cp(247145399))

                If IO.File.Exists(ZipLocal) = True Then

                    CarpetaExtraccion = IO.Path.Combine(carpeta_instalacion, StringLookup.cp(247145373))
                    My.Computer.FileSystem.CopyFile(ZipLocal, CarpetaExtraccion, True)
                    LogList.Items.Insert(0, StringLookup.cp(247144657) & ZipLocal & StringLookup.cp(247144626) & CarpetaExtraccion)
                    LogList.Refresh()
                    My.Computer.FileSystem.DeleteFile(ZipLocal)
                End If
            Catch
            End Try

            Try
                ZipLocal = IO.Path.Combine(carpeta_instalacion, StringLookup.cp(247145344))

                If IO.File.Exists(ZipLocal) = True Then

                    CarpetaExtraccion = IO.Path.Combine(carpeta_instalacion, StringLookup.cp(247145079))
                    My.Computer.FileSystem.CopyFile(ZipLocal, CarpetaExtraccion, True)
                    LogList.Items.Insert(0, StringLookup.cp(247144657) & ZipLocal & StringLookup.cp(247144626) & CarpetaExtraccion)
                    LogList.Refresh()
                    My.Computer.FileSystem.DeleteFile(ZipLocal)
                End If
            Catch
            End Try

            ' Set here on success and again in the Finally, so the cursor is reset even when an
            ' exception skips this line.
            Me.Cursor = Cursors.Arrow


        Catch myError As Exception

            ' After logging and showing the error, control still reaches the restart block below.
            LogList.Items.Insert(0, myError.Message.ToString)
            LogList.Refresh()
            MessageBox.Show(myError.Message.ToString, StringLookup.cp(247144925), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow


        End Try
        ' This runs after the Finally above, so the restart and exit are attempted even when the
        ' swap failed. If Process.Start throws, the Catch logs the error, skips
        ' btClosePrograma_Click and the updater stays open.
        Try
            ' Starts ArchivoEXE, the probed executable name, not ArchivoDestino.
            Process.Start(IO.Path.Combine(carpeta_instalacion, ArchivoEXE))
            LogList.Items.Insert(0, StringLookup.cp(247145051) & ArchivoEXE)
            LogList.Refresh()

            ' Reached only when Process.Start did not throw.
            Call btClosePrograma_Click()
        Catch startError As Exception
            LogList.Items.Insert(0, startError.Message.ToString)
            LogList.Refresh()
        End Try
    End Sub
    ''' <summary>
    ''' Application.Exit asks the message loops to close, then Exit Sub runs the Finally, whose End
    ''' stops the process at once; End runs on both the normal path and the exception path.
    ''' </summary>
    Public Sub btClosePrograma_Click()
        Try
            LogList.Items.Insert(0, StringLookup.cp(247145018))
            LogList.Refresh()

            Windows.Forms.Application.Exit()

            Exit Sub
        Catch SinUso As Exception

        Finally
            End
        End Try
    End Sub
    ''' <summary>
    ''' Disables UpdateButton so it cannot start a second run while this one is going. On success
    ''' btDownload_Click ends the process, so the re-enable only runs when it returns early.
    ''' </summary>
    Private Sub btDownload_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UpdateButton.Click
        Try
            UpdateButton.Enabled = False
            btDownload_Click()
            UpdateButton.Enabled = True
        Catch ex As Exception
            LogList.Items.Insert(0, ex.Message.ToString)
            LogList.Refresh()
        End Try

    End Sub

    ''' <summary>
    ''' Compares dot-separated parts as integers, walking the parts of basever, and returns True at
    ''' the first part where local is larger. "1.2.10" vs local "1.2.9" gives False at the third
    ''' part (9 &lt; 10). "1.2.5" vs "1.3" gives True at the second part. Extra parts in local are
    ''' ignored, so "1.2" vs "1.2.1" gives False. A shorter local such as "1.2" vs "1.2.0" runs out
    ''' of range, and that exception, like a non-numeric part, also returns False.
    ''' </summary>
    Function IsNewerVersion(basever As String, local As String) As Boolean
        Try
            Dim versions1 As String() = basever.Split("."c)
            Dim versions2 As String() = local.Split("."c)

            Dim i As Integer
            For i = 0 To versions1.Length - 1


                If CInt(versions2(i)) > CInt(versions1(i)) Then

                    Return True
                ElseIf CInt(versions2(i)) < CInt(versions1(i)) Then
                    Return False
                End If
            Next i

            Return False

        Catch
            Return False
        End Try
    End Function

    Private Sub UpdaterForm_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
        Try

            ' Must run before the registry access, because it sets s_KeyBaseActualizador and
            ' s_IsMachine.
            LeerArchivoConfiguracion()
            If s_IsMachine = True Then
                BaseKey = Microsoft.Win32.Registry.LocalMachine
            Else
                BaseKey = Microsoft.Win32.Registry.CurrentUser
            End If
            ' Opened for writing; if this throws, for example when access to LocalMachine is
            ' denied, the Catch skips the wait and the update.
            AppKey = BaseKey.OpenSubKey(StringLookup.cp(247144991) & s_KeyBaseActualizador, True)

            If AppKey Is Nothing Then
                AppKey = BaseKey.CreateSubKey(StringLookup.cp(247144991) & s_KeyBaseActualizador)
            End If


            ' The updater's own version goes into the title, formatted through a looked-up
            ' pattern.
            Dim strVersion As String = String.Format(StringLookup.cp(247144975), My.Application.Info.Version.ToString())
            Me.Text = StringLookup.cp(247145201) & strVersion
            carpeta_instalacion = Application.StartupPath
            ' These error branches do not stop the method. ArchivoDestino stays Nothing, so
            ' Path.Combine below throws ArgumentNullException and the Catch skips the wait and the
            ' update.
            If carpeta_instalacion.Length = 0 Then
                MessageBox.Show(StringLookup.cp(247145160), StringLookup.cp(247144925), MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            ElseIf IO.Directory.Exists(carpeta_instalacion) = False Then
                MessageBox.Show(StringLookup.cp(247145817), StringLookup.cp(247144925), MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            Else
                ' When the file named here exists, the first executable name is chosen, otherwise
                ' the second. ArchivoDestino is that name plus a suffix. If the resulting file is
                ' missing, a fixed fallback pair is tried next.
                ZipLocal = IO.Path.Combine(carpeta_instalacion, StringLookup.cp(247145974))
                If IO.File.Exists(ZipLocal) Then
                    ArchivoEXE = StringLookup.cp(247145958)
                Else
                    ArchivoEXE = StringLookup.cp(247145938)
                End If
                ArchivoDestino = ArchivoEXE & StringLookup.cp(247145925)
            End If

            ZipLocal = IO.Path.Combine(carpeta_instalacion, ArchivoDestino)
            TargetPathBox.Text = ZipLocal
            ' When the first choice is missing, the fixed fallback pair is tried before giving up.
            If IO.File.Exists(ZipLocal) = False Then


                ArchivoEXE = StringLookup.cp(247145938)
                ArchivoDestino = StringLookup.cp(247145918)
                ZipLocal = IO.Path.Combine(carpeta_instalacion, ArchivoDestino)
                TargetPathBox.Text = ZipLocal
                If IO.File.Exists(ZipLocal) = False Then
                    ' Only a warning: the wait and btDownload_Click still run, and
                    ' btDownload_Click warns again and returns without a restart.
                    MessageBox.Show(StringLookup.cp(247144812) & ZipLocal, StringLookup.cp(247144925), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    ' Repeats the same choice and fills the path and version boxes.
                    ActivarBandera()
                End If
            Else

                ActivarBandera()

            End If


            LogList.Items.Insert(0, StringLookup.cp(247145893))
            LogList.Refresh()

            Dim fechaInicio As DateTime = Now
            ' Each tick is one second, so the bar counts whole seconds up to 15.
            Me.CountdownBar.Maximum = 15
            Dim flag As Boolean = False
            ' The loop below ends early when btQuick_Click replaces this tag with a different
            ' value.
            Me.SkipWaitButton.Tag = StringLookup.cp(247145568)
            Dim transcurrido As TimeSpan
            Do

                System.Threading.Thread.Sleep(1000)
                transcurrido = Now.Subtract(fechaInicio)
                ' TimeSpan.Seconds is the seconds component (0 to 59), not TotalSeconds. Within
                ' the first minute they match, so after about 16 one-second ticks Seconds becomes
                ' 16, the bar is pinned at 15 and the loop ends.
                If transcurrido.Seconds > 15 Then
                    Me.CountdownBar.Value = 15
                Else
                    Me.CountdownBar.Value = transcurrido.Seconds
                End If

                Me.CountdownLabel.Text = StringLookup.cp(247145553) & transcurrido.Seconds & StringLookup.cp(247145530)
                Me.Refresh()
                ' The sleep blocks the UI thread, so DoEvents is what lets a SkipWaitButton click
                ' be handled between ticks.
                Application.DoEvents()
                ' True as soon as a process with the target's name was closed or killed, which
                ' ends the wait.
                flag = CerrarProcesoExe(ArchivoEXE)

            Loop Until ((transcurrido.Seconds > 15) Or (flag = True) Or (Me.SkipWaitButton.Tag = StringLookup.cp(247145501)))
            ' le damos un reposo mas y luego actualizamos
            System.Threading.Thread.Sleep(2000)
            ' Runs even when the target name was never found, so the swap happens once the time
            ' runs out.
            btDownload_Click()

        Catch myError As Exception

            LogList.Items.Insert(0, myError.Message.ToString)
            LogList.Refresh()
            MessageBox.Show(myError.Message.ToString, StringLookup.cp(247144925), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Does nothing; all startup work runs in UpdaterForm_Shown, which fires after the form is
    ''' first shown.
    ''' </summary>
    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub


    Private Function CerrarProcesoExe(archivoEXE As String) As Boolean
        ' ProcessName has no extension, so "App.exe" is compared as "App", ignoring case.
        Dim nuevoExe As String = System.IO.Path.GetFileNameWithoutExtension(archivoEXE)
        Dim proc As Process
        Dim flag As Boolean = False
        Try
            For Each proc In Process.GetProcesses
                ' ESTO ES SI ESTA ABIERTO EN MEMORIA 

                If String.Equals(proc.ProcessName, nuevoExe, StringComparison.OrdinalIgnoreCase) Then


                    LogList.Items.Insert(0, StringLookup.cp(247145494) & proc.ProcessName)
                    LogList.Refresh()

                    Try


                        ' True only means the close message was sent; WaitForExit then gives the
                        ' process 5 seconds before it is killed.
                        Dim processClosed As Boolean = proc.CloseMainWindow()
                        If processClosed Then
                            LogList.Items.Insert(0, StringLookup.cp(247145703) & nuevoExe)
                            LogList.Refresh()
                            ' Wait for the process to exit
                            ' Timeout if it doesn't exit within 5000 milliseconds (5 seconds)

                            Dim processExited As Boolean = proc.WaitForExit(5000)
                            If Not processExited Then
                                LogList.Items.Insert(0, nuevoExe & StringLookup.cp(247145630))
                                LogList.Refresh()
                                proc.Kill()
                                proc.WaitForExit(5000)
                            End If
                        Else
                            LogList.Items.Insert(0, nuevoExe & StringLookup.cp(247146309))
                            LogList.Refresh()
                            ' No main window, or the message could not be sent, so the process is
                            ' killed directly and given up to 5 seconds to exit.
                            proc.Kill()
                            proc.WaitForExit(5000)
                        End If

                        ' Set for each matching process handled without an exception; a failure on
                        ' one process is logged and the loop goes on to the rest.
                        flag = True
                        LogList.Items.Insert(0, nuevoExe & StringLookup.cp(247146468))
                        LogList.Refresh()
                    Catch e As Exception

                        LogList.Items.Insert(0, StringLookup.cp(247146417) & e.Message)
                        LogList.Refresh()
                    End Try

                End If
            Next
            ' True when at least one matching process got through the handling above.
            Return flag
        Catch e As Exception

            LogList.Items.Insert(0, StringLookup.cp(247146110) & e.Message)
            LogList.Refresh()
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Compares names exactly, with case and with no extension stripped, and returns at the first
    ''' match with whether CloseMainWindow succeeded; it neither waits nor kills.
    ''' </summary>
    Private Function CerrarProcessExe(str_Name As String) As Boolean
        Try
            Dim proc As Process
            For Each proc In Process.GetProcesses
                If proc.ProcessName = str_Name Then
                    If proc.CloseMainWindow() Then
                        LogList.Items.Insert(0, StringLookup.cp(247146087) & str_Name & StringLookup.cp(247146048))
                        LogList.Refresh()
                        Return True
                    Else
                        LogList.Items.Insert(0, StringLookup.cp(247146087) & str_Name & StringLookup.cp(247145985))
                        LogList.Refresh()
                        Return False
                    End If
                End If
            Next
            Return False

        Catch myError As Exception
            LogList.Items.Insert(0, myError.Message.ToString)
            LogList.Refresh()
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Repeats the target choice made in UpdaterForm_Shown so it can be rerun after BrowseButton
    ''' changes carpeta_instalacion. btDownload_Click takes only ArchivoEXE, ArchivoDestino and
    ''' carpeta_instalacion from here and rebuilds the paths itself.
    ''' </summary>
    Private Sub ActivarBandera()
        ' Any exception is logged and shown, and the fields keep whatever was set before the
        ' failing step.
        Try
            ZipLocal = IO.Path.Combine(carpeta_instalacion, StringLookup.cp(247145974))
            If IO.File.Exists(ZipLocal) Then
                ArchivoEXE = StringLookup.cp(247145958)
            Else
                ArchivoEXE = StringLookup.cp(247145938)
            End If
            ArchivoDestino = ArchivoEXE & StringLookup.cp(247145925)
            ZipLocal = IO.Path.Combine(carpeta_instalacion, ArchivoDestino)
            If IO.File.Exists(ZipLocal) = False Then
                ArchivoEXE = StringLookup.cp(247145938)
                ArchivoDestino = StringLookup.cp(247145918)
                ZipLocal = IO.Path.Combine(carpeta_instalacion, ArchivoDestino)

            End If
            TargetPathBox.Text = ZipLocal


            EXELocal = IO.Path.Combine(carpeta_instalacion, ArchivoEXE & StringLookup.cp(247146170))
            NewPathBox.Text = EXELocal

            CarpetaExtraccion = IO.Path.Combine(carpeta_instalacion, ArchivoEXE & StringLookup.cp(247144449))
            ' Must run last, because it reads both ZipLocal and EXELocal.
            ConocerVersiones()


        Catch ex As Exception

            LogList.Items.Insert(0, ex.Message.ToString)
            LogList.Refresh()

            MessageBox.Show(ex.Message.ToString, StringLookup.cp(247144925), MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub


    ''' <summary>
    ''' When the dialog is cancelled BrowseForFile returns the current ZipLocal, so the folder stays
    ''' the same. Only the folder of the picked file is used, because ActivarBandera probes names
    ''' again and overwrites TargetPathBox.
    ''' </summary>
    Private Sub btOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BrowseButton.Click
        Try
            TargetPathBox.Text = BrowseForFile(ZipLocal, False)
            carpeta_instalacion = IO.Path.GetDirectoryName(TargetPathBox.Text)
            ActivarBandera()

        Catch Ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' FileVersion is Nothing for a file with no version resource, and Version.Parse throws on that
    ''' or on any text that is not a plain dotted version; callers catch.
    ''' </summary>
    Private Function ObtenerVersionArchivo(archivo As String) As Version
        Dim versionCADENA As String = FileVersionInfo.GetVersionInfo(archivo).FileVersion
        Return Version.Parse(versionCADENA)

    End Function
    Private Sub ConocerVersiones()

        ' Both reads share one Try, so if the target's version fails, NewVersionBox is not updated
        ' either.
        Try
            LocalVersionBox.Text = ObtenerVersionArchivo(ZipLocal).ToString
            NewVersionBox.Text = ObtenerVersionArchivo(EXELocal).ToString
        Catch
        End Try

    End Sub
    Private Sub lblClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub

    Private Sub btQuick_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SkipWaitButton.Click
        ' Read by the countdown loop in UpdaterForm_Shown, which sees the click through DoEvents.
        SkipWaitButton.Tag = StringLookup.cp(247145501)
    End Sub

    ''' <summary>
    ''' With IsFolder False the loop condition is true after one pass, so the dialog opens once.
    ''' With True it reopens until an existing file is picked, and cancelling does not leave. A
    ''' cancel returns ArchivoTrabajoTX, and an exception returns String.Empty.
    ''' </summary>
    Public Function BrowseForFile(ByVal ArchivoTrabajoTX As String, ByVal IsFolder As Boolean) As String

        Dim dlg As New OpenFileDialog
        Try


            Dim fileName As String = String.Empty
            dlg.Title = StringLookup.cp(247146155)
            dlg.InitialDirectory = carpeta_instalacion
            dlg.Filter = StringLookup.cp(247146858)
            ' FilterIndex is 1-based, so this selects the second entry of the filter string.
            dlg.FilterIndex = 2
            Do
                If dlg.ShowDialog() = DialogResult.OK Then
                    fileName = dlg.FileName
                End If
            Loop Until (fileName.Length > 0 And IO.File.Exists(fileName)) Or IsFolder = False

            If fileName.Length > 0 Then
                Return fileName
            Else
                Return ArchivoTrabajoTX
            End If


        Catch
            Return String.Empty
        End Try
    End Function
    Private Sub LeerArchivoConfiguracion()
        Try
            Dim NameForm As String = Application.ExecutablePath.ToString().Replace(Application.StartupPath, String.Empty).Replace(StringLookup.cp(247146800), String.Empty).Replace(StringLookup.cp(247145925), String.Empty).Replace(StringLookup.cp(247146797), String.Empty)
            Dim pathConfig As String = CombinePath(Application.StartupPath, StringLookup.cp(247146789))
            ' Needs an exclusive read-write open, so a config file that is locked or read-only is
            ' skipped silently and the defaults stay.
            If IsFileAccessible(pathConfig) = True Then
                Dim srXML As New System.IO.StreamReader(pathConfig)
                Dim inventoryTX As String = srXML.ReadToEnd()
                srXML.Close()
                srXML.Dispose()
                Dim CopyFileReplacerNames As New List(Of String)
                ' Splits on carriage return only, so with CR LF endings every line after the first
                ' begins with a line feed, which ItemInList's StartsWith test sees. Split always
                ' returns at least one element, so the Count check below always passes.
                CopyFileReplacerNames = inventoryTX.Split(ControlChars.Cr).ToList()
                If CopyFileReplacerNames.Count > 0 Then
                    ' IsInt 1 makes the matched value the registry subkey name.
                    CarFormCopyFilesNames(CopyFileReplacerNames, StringLookup.cp(247146752), 1)
                End If
            End If

        Catch ex As Exception
            LogList.Items.Insert(0, ex.Message.ToString)
            LogList.Refresh()
        End Try
    End Sub
    ''' <summary>
    ''' Takes the first line that starts with filter and removes the filter and surrounding spaces.
    ''' The value is used only if it has the marker text, which is then removed. IsInt 1 sets the
    ''' subkey name; IsInt 2 sets s_IsMachine, where "0" gives False and "1" gives True. Non-numeric
    ''' text makes CDbl throw, which is logged with the flag unchanged, and other IsInt values do
    ''' nothing.
    ''' </summary>
    Private Sub CarFormCopyFilesNames(ByVal AWorkList As List(Of String), ByVal filter As String, ByVal IsInt As Byte)
        Try
            Dim onada As Integer = ItemInList(AWorkList, filter)
            If onada >= 0 Then
                Dim tx As String = AWorkList.Item(onada).Replace(filter, String.Empty).Trim()
                If tx.Contains(StringLookup.cp(247146992)) Then
                    tx = tx.Replace(StringLookup.cp(247146992), String.Empty)
                    If IsInt = 1 Then

                        s_KeyBaseActualizador = tx
                    ElseIf IsInt = 2 Then
                        If CDbl(tx) = 0 Then
                            s_IsMachine = False
                        Else
                            s_IsMachine = True

                        End If
                    End If
                End If
            End If


        Catch ex As Exception
            LogList.Items.Insert(0, ex.Message.ToString)
            LogList.Refresh()
        End Try
    End Sub
    ''' <summary>
    ''' Joins with exactly one separator S: "A"+"B" gives "ASB", "AS"+"SB" drops one S by cutting
    ''' the last character of the first part, and mixed cases join as is. An empty part returns the
    ''' other part, and Nothing throws, which returns String.Empty.
    ''' </summary>
    Public Function CombinePath(ByVal primera As String, ByVal segunda As String) As String
        Try
            If primera.Length = 0 Then
                Return segunda
            End If
            If segunda.Length = 0 Then
                Return primera
            End If
            If (primera.EndsWith(StringLookup.cp(247146797)) And segunda.StartsWith(StringLookup.cp(247146797))) Then
                Return primera.Substring(0, primera.Length - 1) & segunda
            End If
            If (Not primera.EndsWith(StringLookup.cp(247146797)) And Not segunda.StartsWith(StringLookup.cp(247146797))) Then
                Return primera & StringLookup.cp(247146797) & segunda
            End If
            Return primera & segunda
        Catch
            Return String.Empty
        End Try
    End Function
    Public Function IsFileAccessible(ByVal Archivo As String) As Boolean
        If IO.File.Exists(Archivo) Then
            Try
                Dim file As Short
                ' FreeFile returns an unused file number for the legacy FileOpen API; the file is
                ' opened with a read-write lock and closed at once, so only the open's success
                ' matters.
                file = FreeFile()
                FileOpen(file, Archivo, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(file)
                Return True
            Catch
                Return False
            End Try
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Returns the index of the first entry starting with texto, so with ["x", "ab"] and "a" it
    ''' returns 1. It returns -1 when nothing matches or the list is Nothing.
    ''' </summary>
    Private Function ItemInList(ByVal alist As List(Of String), ByVal texto As String) As Integer
        Try
            For i As Integer = 0 To alist.Count - 1
                If alist.Item(i).StartsWith(texto) Then
                    Return i
                End If
            Next
            Return -1
        Catch
            Return -1
        End Try
    End Function

End Class
