' The folder archives of the backup: a folder added to an archive that is already there, and an
' archive that holds a folder entry, read back file by file. Extracted files land where the
' program's own path join puts them.
Public Class ArchiveServiceTests

    <Fact>
    Public Sub AppendKeepsTheEntriesAlreadyInTheArchive()
        Dim root = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "ArchiveServiceTests-" & Guid.NewGuid().ToString("N"))).FullName
        Try
            Dim first = Directory.CreateDirectory(Path.Combine(root, "first")).FullName
            Dim second = Directory.CreateDirectory(Path.Combine(root, "second")).FullName
            Dim output = Directory.CreateDirectory(Path.Combine(root, "output")).FullName
            File.WriteAllText(Path.Combine(first, "a.txt"), "a")
            File.WriteAllText(Path.Combine(second, "b.txt"), "b")
            Dim zip = Path.Combine(root, "data.zip")
            Assert.True(ArchiveService.ZipDirectoryContents(first, zip, False))
            Assert.True(ArchiveService.ZipDirectoryContents(second, zip, True))
            Assert.True(CBool(ArchiveService.ExtractAllEntries(zip, output)))
            Assert.True(File.Exists(AppHelper.CombinePathSegments(output, "a.txt")))
            Assert.True(File.Exists(AppHelper.CombinePathSegments(output, "b.txt")))
        Finally
            Directory.Delete(root, True)
        End Try
    End Sub

    <Fact>
    Public Sub ExtractingAnArchiveWithAFolderEntryGetsItsFiles()
        ' An empty subfolder is stored as a folder entry, whose file name is empty.
        Dim root = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "ArchiveServiceTests-" & Guid.NewGuid().ToString("N"))).FullName
        Try
            Dim source = Directory.CreateDirectory(Path.Combine(root, "source")).FullName
            Dim output = Directory.CreateDirectory(Path.Combine(root, "output")).FullName
            File.WriteAllText(Path.Combine(source, "c.txt"), "c")
            Directory.CreateDirectory(Path.Combine(source, "empty"))
            Dim zip = Path.Combine(root, "source.zip")
            Assert.True(CBool(ArchiveService.CreateZipFromDirectory(source, zip)))
            Assert.True(CBool(ArchiveService.ExtractAllEntries(zip, output)))
            Assert.True(File.Exists(AppHelper.CombinePathSegments(output, "c.txt")))
        Finally
            Directory.Delete(root, True)
        End Try
    End Sub
End Class
