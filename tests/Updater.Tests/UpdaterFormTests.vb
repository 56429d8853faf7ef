' Runs UpdaterForm's private btDownload_Click by reflection in a scratch temp folder, after
' setting its private install-folder, target and program-name fields. The first test checks the
' swap: the target gets the new file's content and the old content survives as a backup named from
' the program name plus a looked-up suffix. The second checks that a companion file is put in
' place.
Imports System.Reflection

Public Class UpdaterFormTests
    ''' <summary>
    ''' Reaches private instance fields by name: if a field is renamed in UpdaterForm, GetField
    ''' returns Nothing and SetValue throws.
    ''' </summary>
    Private Shared Sub SetField(form As UpdaterForm, name As String, value As Object)
        GetType(UpdaterForm).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(form, value)
    End Sub

    <Fact>
    Public Sub FileSwapPutsTheNewFileInPlaceAndKeepsTheOldOneAsBackup()
        ' A GUID-named folder per run keeps tests from sharing files, and the Finally deletes it
        ' with everything in it.
        Dim folder = Path.Combine(Path.GetTempPath(), "updater-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Try
            ' The names the updater asks for: the target it replaces, the new file beside it, and the backup.
            Dim target = Path.Combine(folder, "target.exe")
            Dim newFile = Path.Combine(folder, StringLookup.cp(247144896))
            Dim backup = Path.Combine(folder, "no-such-program" & StringLookup.cp(247144449))
            File.WriteAllText(target, "old")
            File.WriteAllText(newFile, "new")
            Using form As New UpdaterForm()
                SetField(form, "carpeta_instalacion", folder)
                SetField(form, "ArchivoDestino", "target.exe")
                SetField(form, "ArchivoEXE", "no-such-program")
                ' Type.EmptyTypes selects the parameterless btDownload_Click overload, which runs
                ' before the form is disposed.
                GetType(UpdaterForm).GetMethod("btDownload_Click", BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, Type.EmptyTypes, Nothing).Invoke(form, Nothing)
            End Using
            Assert.Equal("new", File.ReadAllText(target))
            Assert.Equal("old", File.ReadAllText(backup))
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub FileSwapInstallsACompanionFileThatIsNotYetThere()
        Dim folder = Path.Combine(Path.GetTempPath(), "updater-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Try
            File.WriteAllText(Path.Combine(folder, "target.exe"), "old")
            File.WriteAllText(Path.Combine(folder, StringLookup.cp(247144896)), "new")
            File.WriteAllText(Path.Combine(folder, StringLookup.cp(247144611)), "companion")
            Using form As New UpdaterForm()
                SetField(form, "carpeta_instalacion", folder)
                SetField(form, "ArchivoDestino", "target.exe")
                SetField(form, "ArchivoEXE", "no-such-program")
                GetType(UpdaterForm).GetMethod("btDownload_Click", BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, Type.EmptyTypes, Nothing).Invoke(form, Nothing)
            End Using
            ' The companion is written under one looked-up name and read back under another, so
            ' this checks where the updater placed it.
            Assert.Equal("companion", File.ReadAllText(Path.Combine(folder, StringLookup.cp(247144598))))
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub
End Class
