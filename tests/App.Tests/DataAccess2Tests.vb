' Each test gets a fresh class instance and a fresh data file, so no test sees another's rows. The
' constructor empties the file and swaps in the test settings key. It then points both the
' connection string and the shared connection at the file, and creates Konfiguracja with 'alfa'
' (ID 1, Ilosc 7) and 'beta' (ID 2, Ilosc NULL). Dispose undoes this in reverse: it closes the
' shared connection before deleting the files, then closes and removes the test key and puts the
' saved one back.
Imports System.Data
Imports DevExpress.XtraEditors
Imports Microsoft.Win32

''' <summary>
''' The program's local data layer, DataAccess2, and a job on it, against a SQLite file that each
''' test makes and fills: the OLE DB stand-in opens it where the program opens its Access file.
''' The settings key that the transacted writes read points at a test key, put back afterwards.
''' </summary>
Public Class DataAccess2Tests
    Implements IDisposable

    Private Const TestKey As String = "Software\App.Tests.DataAccess2"
    ''' <summary>
    ''' Read when the instance is built, before the constructor replaces it, so Dispose can restore
    ''' the program's own key.
    ''' </summary>
    Private ReadOnly _savedSettings As RegistryKey = DataAccess.SettingsKey
    Private ReadOnly _path As String = Path.Combine(Path.GetTempPath(), "DataAccess2Tests-" & Guid.NewGuid().ToString("N") & ".db")

    Public Sub New()
        ' Writing zero bytes creates or truncates the file, so no table from an earlier run
        ' survives.
        File.WriteAllBytes(_path, New Byte() {})
        ' With IsDirty off the program stays out of its server mode, as the form tests also note.
        DataAccess.IsDirty = False
        DataAccess.SettingsKey = Registry.CurrentUser.CreateSubKey(TestKey)
        DataAccess2.ConnectionString = DataAccess2.TestConnectionString(_path)
        DataAccess2.SharedConnection = DataAccess2.OpenConnection(_path)
        ' AUTOINCREMENT numbers the rows in insert order, which the later ID lookups rely on: alfa
        ' is 1 and beta is 2.
        Fill("CREATE TABLE Konfiguracja (ID INTEGER PRIMARY KEY AUTOINCREMENT, Nazwa TEXT(50) NOT NULL, Stawka CURRENCY, Ilosc SMALLINT)",
             "INSERT INTO Konfiguracja (Nazwa, Stawka, Ilosc) VALUES ('alfa', 1.5, 7)",
             "INSERT INTO Konfiguracja (Nazwa, Stawka, Ilosc) VALUES ('beta', 2.25, NULL)")
    End Sub

    Private Sub Fill(ParamArray statements() As String)
        ' Fill opens its own connection on each call instead of using the shared one, and closes
        ' it when done.
        Using connection As New OleDbConnection(DataAccess2.ConnectionString)
            connection.Open()
            For Each statement In statements
                Using command As New OleDbCommand(statement, connection)
                    command.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        DataAccess2.SharedConnection.Close()
        ' Matching the file name plus "*" also deletes the .db file itself and any other file
        ' whose name starts with it.
        For Each file_ In Directory.GetFiles(Path.GetTempPath(), Path.GetFileName(_path) & "*")
            File.Delete(file_)
        Next
        ' The test key is closed before DeleteSubKeyTree removes it.
        DataAccess.SettingsKey.Close()
        Registry.CurrentUser.DeleteSubKeyTree(TestKey)
        DataAccess.SettingsKey = _savedSettings
    End Sub

    <Fact>
    Public Sub FillDataTable_ReturnsTheRowsWithAccessTypesOrNothingForSqlTheFileCannotRun()
        Dim table = DataAccess2.FillDataTable("SELECT ID, Nazwa, Stawka FROM Konfiguracja ORDER BY ID", "K")
        Assert.Equal({"alfa", "beta"}, table.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Nazwa"))))
        ' ID is stored as INTEGER and comes back typed as Int32.
        Assert.Equal(GetType(Integer), table.Columns("ID").DataType)
        Assert.Equal(2.25D, table.Rows(1)("Stawka"))
        ' A column the table lacks makes the query fail, and FillDataTable returns Nothing instead
        ' of throwing.
        Assert.Null(DataAccess2.FillDataTable("SELECT Missing FROM Konfiguracja", "K"))
    End Sub

    <Fact>
    Public Sub ExecuteScalarIntAndString_ReadOneValueAndTurnNullIntoZero()
        Assert.Equal(2, DataAccess2.ExecuteScalarInt("SELECT Count(*) FROM Konfiguracja"))
        ' Row 2's Ilosc is NULL, which ExecuteScalarInt reads as 0.
        Assert.Equal(0, DataAccess2.ExecuteScalarInt("SELECT Ilosc FROM Konfiguracja WHERE ID = 2"))
        Assert.Equal("beta", DataAccess2.ExecuteScalarString("SELECT Nazwa FROM Konfiguracja WHERE ID = 2"))
    End Sub

    <Fact>
    Public Sub LookupHelpers_ReadTheFirstConfigurationRowAndGiveEmptyForAMissingField()
        ' The lookups read the first row, alfa, whose Ilosc is 7.
        Assert.Equal(CByte(7), DataAccess2.GetByteByLookup("Ilosc"))
        Assert.Equal("alfa", DataAccess2.GetStringByLookup("Nazwa"))
        Assert.Equal(String.Empty, DataAccess2.GetStringByLookup("Missing"))
    End Sub

    <Fact>
    Public Sub GetTableSchema_ListsTheColumnsTheirTypesAndTheRequiredOnes()
        Dim columns = DataAccess2.GetTableSchema("Konfiguracja")
        Assert.Equal({"ID", "Nazwa", "Stawka", "Ilosc"}, columns.Fields.Cast(Of String))
        ' Sorts holds lowercase type names, while Filters keeps the type's own case, as "Int16"
        ' for Ilosc shows.
        Assert.Equal({"int32", "string", "decimal", "int16"}, columns.Sorts.Cast(Of String))
        Assert.Equal("Int16", columns.Filters(3))
        ' Formats lists the required columns: ID, the primary key, and Nazwa, declared NOT NULL.
        Assert.Equal({"ID", "Nazwa"}, columns.Formats.Cast(Of String))
    End Sub

    <Fact>
    Public Sub TransactedWrites_ReturnTheNewIdAndTheRowsChanged()
        ' With two rows present, gamma gets ID 3, which the update on the next line then targets,
        ' changing 1 row.
        Assert.Equal(3, DataAccess2.ExecuteScalarInTransaction("INSERT INTO Konfiguracja (Nazwa) VALUES ('gamma')", False))
        Assert.Equal(1, DataAccess2.ExecuteNonQueryTransacted("UPDATE Konfiguracja SET Stawka = 4 WHERE ID = 3"))
        Assert.Equal(4D, DataAccess2.ExecuteScalarDecimal("SELECT Stawka FROM Konfiguracja WHERE Nazwa = 'gamma'"))
    End Sub

    <Fact>
    Public Sub RunBatchWithProgress_DeletesOnlyTheUpdatedRowsOfThisFolder()
        ' The sync clean-up job: it counts the updated rows, then deletes this data folder's ones.
        Fill("CREATE TABLE tb_sync_sn_spesial (id INTEGER PRIMARY KEY, flag_sync TEXT(50), updated_db TEXT(1))",
             "INSERT INTO tb_sync_sn_spesial VALUES (1, '" & DataAccess.AppDataFolderName & "', '1')",
             "INSERT INTO tb_sync_sn_spesial VALUES (2, '" & DataAccess.AppDataFolderName & "', '0')",
             "INSERT INTO tb_sync_sn_spesial VALUES (3, 'other', '1')")
        ' Of the three rows, only id 1 belongs to this folder and is flagged updated, so it alone
        ' is deleted, leaving "2,3".
        ExportHelper.RunBatchWithProgress(1, 0, False, New ProgressBarControl, _path)
        Assert.Equal("2,3", DataAccess2.ConcatenateColumn("SELECT id FROM tb_sync_sn_spesial ORDER BY id", ",", False))
    End Sub
End Class
