' Decides which of two update XML files to open, taking their paths from the settings keys
' msfolder1 and msfolder2. On load it checks which files exist. With neither, it reports and
' closes. With exactly one, it closes any registered main form, passes that path to
' ProcessingState.OpenDocument and closes. With both, it stays open and labels sbtan and sbtab
' with each file's version, so the user can choose one by clicking.
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraEditors
Imports System.IO
Imports System.Xml

Public NotInheritable Class LaunchChooserForm
    ''' <summary>
    ''' Both flags are set only in the Load handler, and together they pick one of its four
    ''' branches.
    ''' </summary>
    Dim serverFileFound As Boolean = False
    Dim localFileFound As Boolean = False
    Private Sub sbtay_Click(sender As Object, e As EventArgs) Handles sbtay.Click
        Close()
    End Sub

    Private Sub LaunchChooserForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Text = TranslationModule.Translate("Update Aplikasi")
            If IO.File.Exists(DataAccess.SettingsKey.GetValue("msfolder1", String.Empty)) Then serverFileFound = True
            If IO.File.Exists(DataAccess.SettingsKey.GetValue("msfolder2", String.Empty)) Then localFileFound = True

            ' The message shows only the msfolder1 path, although both paths were checked.
            If Not serverFileFound And Not localFileFound Then
                XtraMessageBox.Show(String.Format(TranslationModule.Translate("Tidak dapat melakukan update karena file xml tidak ditemukan {0}"), DataAccess.SettingsKey.GetValue("msfolder1", String.Empty)), TranslationModule.Translate("Informasi"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Close()
            Else
                ' This is the only case where the form stays visible: sbtan then stands for the
                ' msfolder1 file and sbtab for the msfolder2 file.
                If serverFileFound And localFileFound Then
                    Dim versionapp As String = String.Empty
                    Dim idom As XElement
                    idom = XDocument.Load(DataAccess.SettingsKey.GetValue("msfolder1", String.Empty)).Root
                    Try
                        ' If the root has no versionapp child, Element returns Nothing and .Value
                        ' throws. The empty Catch swallows that, leaving versionapp empty so the
                        ' button keeps its existing caption.
                        versionapp = idom.Element("versionapp").Value
                    Catch
                    End Try
                    If versionapp.Length > 0 Then
                        sbtan.Text = versionapp
                    End If
                    idom = XDocument.Load(DataAccess.SettingsKey.GetValue("msfolder2", String.Empty)).Root
                    ' Reset so that a version read from the first file cannot land on sbtab when
                    ' the second file has none.
                    versionapp = String.Empty
                    Try
                        versionapp = idom.Element("versionapp").Value
                    Catch
                    End Try
                    If versionapp.Length > 0 Then
                        sbtab.Text = versionapp
                    End If
                ElseIf serverFileFound Then
                    If ServiceRegistry.GetMainForm2() IsNot Nothing Then
                        ServiceRegistry.GetMainForm2().Close()
                    End If
                    ProcessingState.OpenDocument(DataAccess.SettingsKey.GetValue("msfolder1", String.Empty))
                    Close()
                ElseIf localFileFound Then
                    If ServiceRegistry.GetMainForm2() IsNot Nothing Then
                        ServiceRegistry.GetMainForm2().Close()
                    End If
                    ProcessingState.OpenDocument(DataAccess.SettingsKey.GetValue("msfolder2", String.Empty))
                    Close()
                End If
            End If
        Catch ex As Exception
            ' A malformed or unreadable XML file passed to XDocument.Load ends up here, and the
            ' form is not closed.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Informasi"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Finally
            ' Runs even after Close() in the branches above, so the form is translated on every
            ' path.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub sbtab_Click(sender As Object, e As EventArgs) Handles sbtab.Click
        Try
            ' The path is checked again because the file may have been removed after the form
            ' loaded.
            If System.IO.File.Exists(DataAccess.SettingsKey.GetValue("msfolder2", String.Empty)) Then
                ' Disabled before opening so that a second click cannot start another OpenDocument
                ' call.
                sbtab.Enabled = False

                ProcessingState.OpenDocument(DataAccess.SettingsKey.GetValue("msfolder2", String.Empty))
                Close()
            Else
                XtraMessageBox.Show(String.Format(TranslationModule.Translate("Tidak dapat melakukan update karena file xml tidak ditemukan {0}"), DataAccess.SettingsKey.GetValue("msfolder2", String.Empty)), TranslationModule.Translate("Informasi"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
        Catch ex As Exception
            ' Errors here use a timed alert instead of the modal message box used in Load.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub sbtan_Click(sender As Object, e As EventArgs) Handles sbtan.Click
        Try
            If System.IO.File.Exists(DataAccess.SettingsKey.GetValue("msfolder1", String.Empty)) Then
                Me.sbtan.Enabled = False

                ProcessingState.OpenDocument(DataAccess.SettingsKey.GetValue("msfolder1", String.Empty))
                Close()
            Else
                XtraMessageBox.Show(String.Format(TranslationModule.Translate("Tidak dapat melakukan update karena file xml tidak ditemukan {0}"), DataAccess.SettingsKey.GetValue("msfolder1", String.Empty)), TranslationModule.Translate("Informasi"), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
End Class
