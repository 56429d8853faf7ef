Imports System.Data
Imports System.Diagnostics
Imports System.Windows.Forms
Imports Microsoft.Win32

''' <summary>
''' Forms and a report of the program opened as its users open them, under Xvfb: the editors show
''' the stored settings, a grid shows the rows its form read, a bar item's click reloads them, and
''' a report exports the rows its query filled. The data sits in the settings key and in a SQLite
''' file that the OLE DB stand-in opens where the program opens its Access file.
''' </summary>
Public Class FormJobsTests
    Implements IDisposable

    Private Const TestKey As String = "Software\App.Tests\FormJobs"
    Private ReadOnly _savedSettings As RegistryKey = DataAccess.SettingsKey
    Private ReadOnly _path As String = Path.Combine(Path.GetTempPath(), "FormJobsTests-" & Guid.NewGuid().ToString("N") & ".db")

    Public Sub New()
        DataAccess.IsDirty = False
        DataAccess.SettingsKey = Registry.CurrentUser.CreateSubKey(TestKey)
        File.WriteAllBytes(_path, New Byte() {})
        DataAccess2.ConnectionString = DataAccess2.TestConnectionString(_path)
        DataAccess2.SharedConnection = DataAccess2.OpenConnection(_path)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        DataAccess2.SharedConnection.Close()
        DataAccess.SettingsKey.Close()
        Registry.CurrentUser.DeleteSubKeyTree(TestKey)
        DataAccess.SettingsKey = _savedSettings
        For Each file_ In Directory.GetFiles(Path.GetTempPath(), Path.GetFileName(_path) & "*")
            File.Delete(file_)
        Next
    End Sub

    Private Sub Run(ParamArray statements() As String)
        Using connection As New OleDbConnection(DataAccess2.ConnectionString)
            connection.Open()
            For Each statement In statements
                Using command As New OleDbCommand(statement, connection)
                    command.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    Private Shared Sub Open(form As Form)
        form.Show()
        For i As Integer = 1 To 20
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>Presses OK on each message box that comes up while work runs, and returns how many came up.</summary>
    Private Shared Function AnsweringMessageBoxes(work As Action) As Integer
        Dim closed As Integer = 0
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                           closed += 1
                                           box.Close()
                                       Next
                                   End Sub
            timer.Start()
            work()
        End Using
        Return closed
    End Function

    ''' <summary>Presses Yes on each message box that asks, and closes the others, while work runs.</summary>
    Private Shared Sub AnsweringYes(work As Action)
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                           Dim yes = box.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", String.Empty) = "Yes")
                                           If yes IsNot Nothing Then yes.PerformClick() Else box.Close()
                                       Next
                                   End Sub
            timer.Start()
            work()
        End Using
    End Sub

    Private Shared Function BarButton(parent As Control, caption As String) As ToolStripItem
        For Each strip In parent.Controls.OfType(Of ToolStrip)()
            Dim item = strip.Items.Cast(Of ToolStripItem)().FirstOrDefault(Function(i) i.Text = caption)
            If item IsNot Nothing Then Return item
        Next
        Return parent.Controls.Cast(Of Control)().Select(Function(c) BarButton(c, caption)).FirstOrDefault(Function(i) i IsNot Nothing)
    End Function

    ''' <summary>
    ''' Answers Yes to the form's save question on closing while trigger still refuses its pending
    ''' change, so the form stays open; then drops trigger, and Yes saves the change and closes it.
    ''' </summary>
    Private Sub AssertClosingWaitsForTheSave(form As Form, trigger As String)
        AnsweringYes(Sub() form.Close())
        Application.DoEvents()
        Assert.False(form.IsDisposed)
        Run("DROP TRIGGER " & trigger)
        AnsweringYes(Sub() form.Close())
        Application.DoEvents()
        Assert.True(form.IsDisposed)
    End Sub

    ''' <summary>The text of a PDF file as pdftotext lays it out.</summary>
    Private Shared Function PdfText(pdf As String) As String
        Dim reader = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim text = reader.StandardOutput.ReadToEnd()
        reader.WaitForExit()
        Return text
    End Function

    <Fact>
    Public Sub ConnectionSettingsFormShowsTheStoredServerInItsEditors()
        DataAccess.SettingsKey.SetValue("Server_auto", 1, RegistryValueKind.DWord)
        DataAccess.SettingsKey.SetValue("Server_ip1", "db.example.test")
        DataAccess.SettingsKey.SetValue("Server_bd1", "Stock")
        DataAccess.SettingsKey.SetValue("Server_user1", "clerk")
        DataAccess.SettingsKey.SetValue("AdminPass1", "30")
        Using form As New ConnectionSettingsForm()
            Open(form)
            Assert.Equal("db.example.test", form.ServerCombo.Text)
            Assert.Equal("Stock", form.ServerBox.Text)
            Assert.Equal("clerk", form.DatabaseBox.Text)
            Assert.Equal(30D, form.PortSpin.Value)
            ' Manual settings stored as on: the group of server editors is enabled and shown, and
            ' the editors lie inside the window the code sized (450 pixels wide).
            Assert.True(form.ConnectionGroup.Enabled AndAlso form.ConnectionGroup.Visible)
            For Each editor As Control In New Control() {form.ServerCombo, form.PortSpin}
                Assert.True(form.ClientRectangle.Contains(form.RectangleToClient(editor.RectangleToScreen(editor.ClientRectangle))), editor.Name)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub SettingsForm11ShowsThePairsOfItsSettingsFileInItsGrids()
        Dim settingsFile = _path & ".amc"
        File.WriteAllText(settingsFile, "<Settings><XmlVag>101=Cash desk;102=Main bank</XmlVag><XmlVaw>7=Fees</XmlVaw></Settings>")
        DataAccess.SettingsKey.SetValue("BackOfficeAppName", settingsFile)
        Using form As New SettingsForm11()
            Open(form)
            Assert.Equal(2, form.ItemsView.DataRowCount)
            Assert.Equal({"101", "102"}, {form.ItemsView.GetRowCellValue(0, "Value"), form.ItemsView.GetRowCellValue(1, "Value")})
            Assert.Equal("Main bank", form.ItemsView.GetRowCellValue(1, "Caption"))
            Assert.Equal("Fees", form.DetailView.GetRowCellValue(0, "Caption"))
        End Using
    End Sub

    <Fact>
    Public Sub GridForm7ReloadItemOnItsBarBringsInRowsAddedSinceItOpened()
        Run("CREATE TABLE receipts (Id INTEGER, ReceiptNo TEXT, Total DECIMAL)",
            "INSERT INTO receipts VALUES (1, 'R-0001', 121)",
            "INSERT INTO receipts VALUES (2, 'R-0002', 242)")
        ' GridForm7 lists what the query its opener hands it returns (the program's opener,
        ' FormLauncher.OpenDetailPreview, builds that query from hidden strings).
        Using form As New GridForm7("SELECT Id, ReceiptNo, Total FROM receipts ORDER BY Id", "Receipts")
            Open(form)
            Dim view = form.GridView
            Assert.Equal(2, view.DataRowCount)
            Run("INSERT INTO receipts VALUES (3, 'R-0003', 9.5)")
            ' A click on the bar's button for ReloadItem, whose handler is ReloadData.
            BarButton(form, form.ReloadItem.Caption).PerformClick()
            Application.DoEvents()
            Assert.Equal(3, view.DataRowCount)
            Assert.Equal("R-0003", view.GetRowCellValue(2, "ReceiptNo"))
        End Using
    End Sub

    <Fact>
    Public Sub DocumentEditorSaveButtonWritesTheTextBackAndClosesTheWindow()
        Run("CREATE TABLE notes (Id INTEGER PRIMARY KEY, Body TEXT)", "INSERT INTO notes VALUES (7, 'old text')")
        ' As DataEntryForm2 opens a record's text: its table, field, key filter and id (the
        ' program's field and filter are hidden strings, so the test names its own).
        Dim form As New DocumentEditorForm(Nothing, String.Empty, 0, False, Nothing, "notes", "Body", "WHERE Id = @ID", 7, String.Empty)
        ' Its read of the stored text is made of hidden strings, which no database can run: the
        ' form says so in a message box and opens empty.
        AnsweringMessageBoxes(Sub() Open(form))
        form.notesMemo.Text = "<p>new text</p>"
        form.SubmitButton.PerformClick()
        Application.DoEvents()
        Assert.True(form.IsDisposed)
        Assert.Equal("<p>new text</p>", DataAccess2.ExecuteScalarString("SELECT Body FROM notes WHERE Id = 7"))
    End Sub

    <Fact>
    Public Sub DocumentEditorStaysOpenWithTheTextWhenItsRecordIsGone()
        ' Record 8 was removed while its text was open: the update matches no row.
        Run("CREATE TABLE notes (Id INTEGER PRIMARY KEY, Body TEXT)", "INSERT INTO notes VALUES (7, 'old text')")
        Using form As New DocumentEditorForm(Nothing, String.Empty, 0, False, Nothing, "notes", "Body", "WHERE Id = @ID", 8, String.Empty)
            AnsweringMessageBoxes(Sub() Open(form))
            form.notesMemo.Text = "<p>new text</p>"
            form.SubmitButton.PerformClick()
            Application.DoEvents()
            Assert.False(form.IsDisposed)
            Assert.Equal("<p>new text</p>", form.notesMemo.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ListingReportExportsToPdfTheRowsItsQueryFilled()
        ' ListingReport's fields are hidden strings, so its columns carry their numbers.
        Run("CREATE TABLE listing (""-1144377140"" TEXT, ""-1144785250"" TEXT, ""-1144795152"" TEXT)",
            "INSERT INTO listing VALUES ('ART-001', 'Blue vase', 'Ceramics')",
            "INSERT INTO listing VALUES ('ART-002', 'Red bowl', 'Glass')")
        ' As its caller ReportFilterForm3 does: the query's table, copied into a data set, is the
        ' report's data member (that caller's own query names MySQL schemas the data file lacks).
        Dim data As New DataSet
        data.Tables.Add(DataAccess2.FillDataTable("SELECT * FROM listing", "def").Copy())
        Dim pdf = _path & ".pdf"
        Using report As New ListingReport()
            report.DataSource = data
            report.DataMember = data.Tables(0).TableName
            report.ExportToPdf(pdf)
        End Using
        Dim text = PdfText(pdf)
        Dim lines = text.Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Contains(lines, Function(l) l.Contains("ART-001") AndAlso l.Contains("Blue vase") AndAlso l.Contains("Ceramics"))
        Assert.Contains(lines, Function(l) l.Contains("ART-002") AndAlso l.Contains("Red bowl") AndAlso l.Contains("Glass"))
    End Sub

    <Fact>
    Public Sub CryptoFormRunButtonRenamesTheClassInItsJavaFile()
        ' The form's file button asks for a .java file, whose text holds braces; the run writes the
        ' text back with only the name replaced.
        Dim javaFile = _path & ".java"
        File.WriteAllText(javaFile, "public class Old {" & vbLf & "    Old() { }" & vbLf & "}" & vbLf)
        Using form As New CryptoForm()
            Open(form)
            form.FileTextBox.Text = javaFile
            form.NameTextBox.Text = "Old"
            form.KeyTextBox.Text = "Renamed"
            AnsweringMessageBoxes(Sub() form.RunButton.PerformClick())
        End Using
        Assert.Equal("public class Renamed {" & vbLf & "    Renamed() { }" & vbLf & "}" & vbLf, File.ReadAllText(javaFile))
    End Sub

    <Fact>
    Public Sub CustomerFormSelectSentTicksTheCustomersMarkedSent()
        Dim savedMode = DatabaseHelper.ConnectionMode
        DatabaseHelper.ConnectionMode = 0
        Try
            Using form As New CustomerForm()
                ' Without a connection in mode 2 the form reads no shop and says so.
                AnsweringMessageBoxes(Sub() Open(form))
                ' The rows as its load lays them out: the sent flag and the tick, both Boolean.
                Dim rows As New DataTable
                rows.Columns.Add("id", GetType(String))
                rows.Columns.Add("wyslane", GetType(Boolean))
                rows.Columns.Add("GridColumn1", GetType(Boolean))
                rows.Rows.Add("21", True, False)
                rows.Rows.Add("22", False, True)
                form.CustomerGrid.DataSource = rows.DefaultView
                Application.DoEvents()
                form.ContextOpenItem.PerformClick()
                Assert.Equal({True, False}, {CBool(form.CustomerView.GetRowCellValue(0, "GridColumn1")), CBool(form.CustomerView.GetRowCellValue(1, "GridColumn1"))})
            End Using
        Finally
            DatabaseHelper.ConnectionMode = savedMode
        End Try
    End Sub

    <Fact>
    Public Sub BulkInsertForm2ConfirmMovesTheItemsOfTheOldWarehouseToTheChosenOne()
        Run("CREATE TABLE Kho (ID_Kho TEXT, Makho TEXT, Tenkho TEXT, Inactive INTEGER, OldMaKho TEXT)",
            "INSERT INTO Kho VALUES ('7f1c0b52-4a55-4e1d-9d0e-3a1f6c2b8e01', 'K1', 'Old store', 0, 'A1')",
            "INSERT INTO Kho VALUES ('2b9d6e14-8c3f-4f7a-b5e2-6d4a9c1f0e02', 'K2', 'New store', 0, 'A2')",
            "CREATE TABLE Thuoc (ID_Thuoc TEXT, idkho TEXT, NgaySua DATETIME)",
            "INSERT INTO Thuoc VALUES ('c4e8a2d6-1b3f-4c5e-8a7d-9f0b2e4c6a03', '7f1c0b52-4a55-4e1d-9d0e-3a1f6c2b8e01', NULL)")
        ' The list form that opens this one is refreshed after the commit.
        ServiceRegistry.SetGridEditorForm18(New GridEditorForm18())
        Try
            Using form As New BulkInsertForm2()
                Open(form)
                form.PrimaryLookup.EditValue = "2b9d6e14-8c3f-4f7a-b5e2-6d4a9c1f0e02"
                form.SecondaryLookup.EditValue = "7f1c0b52-4a55-4e1d-9d0e-3a1f6c2b8e01"
                AnsweringMessageBoxes(Sub() form.ConfirmButton.PerformClick())
                Application.DoEvents()
            End Using
            Assert.Equal("2b9d6e14-8c3f-4f7a-b5e2-6d4a9c1f0e02", DataAccess2.ExecuteScalarString("SELECT idkho FROM Thuoc WHERE ID_Thuoc = 'c4e8a2d6-1b3f-4c5e-8a7d-9f0b2e4c6a03'"))
        Finally
            ServiceRegistry.GetGridEditorForm18().Dispose()
            ServiceRegistry.SetGridEditorForm18(Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub BatchEditFormAppliesTheChosenFirmToEverySelectedProduct()
        Run("CREATE TABLE stok_urun (ayas TEXT, ieo TEXT)",
            "INSERT INTO stok_urun VALUES ('1', NULL)",
            "INSERT INTO stok_urun VALUES ('2', NULL)",
            "INSERT INTO stok_urun VALUES ('3', NULL)")
        ' Opened for two products, their ids joined with commas as the form splits them.
        Using form As New BatchEditForm("1,2")
            AnsweringMessageBoxes(Sub() Open(form))
            ' The firm lookup's list query is made of hidden strings, so the test gives it its list
            ' and picks firm 7, as the user picks one.
            Dim firms As New DataTable
            firms.Columns.Add("ID", GetType(Integer))
            firms.Columns.Add("Isim", GetType(String))
            firms.Rows.Add(7, "Acme")
            form.FifthLookup.Properties.DataSource = firms
            form.FifthLookup.EditValue = 7
            AnsweringYes(Sub() form.FifthApplyButton.PerformClick())
        End Using
        Assert.Equal("7", DataAccess2.ExecuteScalarString("SELECT ieo FROM stok_urun WHERE ayas = '1'"))
        Assert.Equal("7", DataAccess2.ExecuteScalarString("SELECT ieo FROM stok_urun WHERE ayas = '2'"))
        Assert.Equal(0, DataAccess2.ExecuteScalarInt("SELECT COUNT(*) FROM stok_urun WHERE ayas = '3' AND ieo IS NOT NULL"))
    End Sub

    <Fact>
    Public Sub BatchEditFormSaveWritesTheNameOfTheProduct()
        Run("CREATE TABLE www_sanal_magaza_urun (ayas TEXT, aci TEXT, ayaz TEXT)",
            "INSERT INTO www_sanal_magaza_urun VALUES ('5', 'old name', NULL)")
        Using form As New BatchEditForm("5")
            AnsweringMessageBoxes(Sub() Open(form))
            form.NameTextBox.Text = "Blue vase"
            form.SuffixTextBox.EditValue = "0"
            AnsweringYes(Sub() form.SaveButton.PerformClick())
        End Using
        Assert.Equal("Blue vase", DataAccess2.ExecuteScalarString("SELECT aci FROM www_sanal_magaza_urun WHERE ayas = '5'"))
    End Sub

    <Fact>
    Public Sub CheckableTreeFormListsUnderEachRowTheInvoicesOfItsDate()
        Run("CREATE TABLE Chargement (Le TEXT, NFact TEXT, forme TEXT, Agence INTEGER, Fichier TEXT, Annee INTEGER, Periode INTEGER)",
            "INSERT INTO Chargement VALUES ('2024-03-01', 'F-1', 'A', 7, 'f1.xml', 2024, 3)",
            "INSERT INTO Chargement VALUES ('2024-03-01', 'F-2', 'A', 7, 'f2.xml', 2024, 3)",
            "INSERT INTO Chargement VALUES ('2024-03-02', 'F-3', 'B', 7, 'f3.xml', 2024, 3)")
        Dim savedYear = DataAccess.ExportFolderName
        DataAccess.ExportFolderName = "2024"
        Try
            ' As RecordEditForm2 opens it: agency 7, period 3.
            Dim form As CheckableTreeForm = Nothing
            AnsweringMessageBoxes(Sub()
                                      form = New CheckableTreeForm(7, 3)
                                      Open(form)
                                  End Sub)
            Using form
                Dim dates = form.Tr_Sel.Nodes.Cast(Of DevExpress.XtraTreeList.Nodes.TreeListNode)().ToList()
                Assert.Equal(3, dates.Count)
                Assert.Equal({2, 2, 1}, dates.Select(Function(n) n.Nodes.Count).ToArray())
            End Using
        Finally
            DataAccess.ExportFolderName = savedYear
        End Try
    End Sub

    <Fact>
    Public Sub RecordGridForm47StaysOpenWhenTheRowToSaveOnClosingIsRefused()
        Run("CREATE TABLE Pozycje (Id INTEGER, cp_206 TEXT, IdSlownika INTEGER)")
        Using form As New RecordGridForm47("Pozycje")
            AnsweringMessageBoxes(Sub() Open(form))
            ' The form's query is joined with hidden strings, so the test gives the grid its rows.
            Dim rows As New DataTable
            rows.Columns.Add("Id", GetType(Integer))
            rows.Columns.Add("cp_206", GetType(String))
            rows.Columns.Add("IdSlownika", GetType(Integer))
            rows.Rows.Add(1, "Colours", 4)
            rows.AcceptChanges()
            form.DataGrid.DataSource = rows
            Application.DoEvents()
            ' A renamed row, whose dictionary cell is then emptied while the row is in edit: the
            ' row's check (IdSlownika must be filled) refuses it, so Yes saves nothing.
            rows.Rows(0)("cp_206") = "Colors"
            Dim edited = CType(form.GridView.GetRow(0), DataRowView)
            edited.BeginEdit()
            edited("IdSlownika") = DBNull.Value
            AnsweringYes(Sub() form.Close())
            Application.DoEvents()
            Assert.False(form.IsDisposed)
            Assert.Equal("Colors", form.GridView.GetRowCellValue(0, "cp_206"))
        End Using
    End Sub

    <Fact>
    Public Sub ReportFilterForm14ResetListsTheDocumentsWhenNoStoredListIsSet()
        ' With no stored document list (the default), the reset fills the document selector with
        ' every document, ordered by name.
        Run("CREATE TABLE DOC (DOC_NO INTEGER, DOC_NAME TEXT)",
            "INSERT INTO DOC VALUES (2, 'Receipt')",
            "INSERT INTO DOC VALUES (1, 'Invoice')")
        Using form As New ReportFilterForm14()
            AnsweringMessageBoxes(Sub()
                                      Open(form)
                                      form.ResetButton.PerformClick()
                                  End Sub)
            Dim documents = CType(form.RegionCheckedCombo.Properties.DataSource, DataTable)
            Assert.Equal({"Invoice", "Receipt"}, documents.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("DOC_NAME"))).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub ReportParameterFormStartsAtTheFirstOrderDateUnderAMonthFirstCulture()
        Run("CREATE TABLE TabNeviOrd (now_idtes INTEGER, now_data DATETIME)",
            "INSERT INTO TabNeviOrd VALUES (1, '2024-03-05 00:00:00')",
            "INSERT INTO TabNeviOrd VALUES (2, '2024-07-19 00:00:00')")
        Dim savedCulture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Try
            Using form As New ReportParameterForm()
                AnsweringMessageBoxes(Sub() Open(form))
                Assert.Equal(New Date(2024, 3, 5), form.StartDateEdit.EditValue)
                Assert.Equal(New Date(2024, 7, 19), form.EndDateEdit.EditValue)
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = savedCulture
        End Try
    End Sub

    <Fact>
    Public Sub SettingsForm5ClosesWhenYesSavesItsEditedRow()
        Run("CREATE TABLE Contacts (Id INTEGER, Reg TEXT)", "INSERT INTO Contacts VALUES (1, 'A-1')")
        Using form As New SettingsForm5("Contacts")
            AnsweringMessageBoxes(Sub() Open(form))
            ' The form's query is made of hidden strings, so the test gives the grid its row.
            Dim rows As New DataTable
            rows.Columns.Add("Id", GetType(Integer))
            rows.Columns.Add("Reg", GetType(String))
            rows.Rows.Add(1, "A-1")
            rows.AcceptChanges()
            form.Grid.DataSource = rows
            Application.DoEvents()
            rows.Rows(0)("Reg") = "A-2"
            AnsweringYes(Sub() form.Close())
            Application.DoEvents()
            Assert.True(form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub SigningFormListsTheLinksOfAPageAsPlainAddresses()
        Dim page = _path & ".html"
        File.WriteAllText(page, "<p><a class=""doc"" href=""https://example.test/a.pdf"">A</a> <a href=""/b"">B</a></p>")
        Using form As New SigningForm()
            Assert.Equal({"https://example.test/a.pdf", "/b"}, form.DownloadMatches(New Uri(page).AbsoluteUri).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub StyleEditorFormOkKeepsTheImageLocationOfItsCaller()
        ' The caller's editors, as OptionsForm4 passes them; its image location is 2.
        Dim imageLocation As New DevExpress.XtraEditors.LookUpEdit With {.EditValue = 2}
        Using form As New StyleEditorForm(New DevExpress.XtraEditors.TextEdit With {.EditValue = 80}, New DevExpress.XtraEditors.TextEdit With {.EditValue = 60},
                                          New DevExpress.XtraEditors.SpinEdit With {.EditValue = 10}, New DevExpress.XtraEditors.ColorEdit, New DevExpress.XtraEditors.ColorEdit,
                                          New DevExpress.XtraEditors.ColorEdit, New DevExpress.XtraEditors.CheckEdit, imageLocation)
            AnsweringMessageBoxes(Sub() Open(form))
            form.OkButton.PerformClick()
            Assert.Equal(2, imageLocation.EditValue)
        End Using
    End Sub

    <Fact>
    Public Sub TaxClassFormStaysOpenWhenTheSaveOnClosingFails()
        ' The database refuses any change of the tax class that is in use.
        Run("CREATE TABLE tax_class (tax_class_id INTEGER, tax_class_1 TEXT, tax_class_title TEXT)",
            "CREATE TRIGGER tax_class_in_use BEFORE UPDATE ON tax_class BEGIN SELECT RAISE(ABORT, 'in use'); END",
            "INSERT INTO tax_class VALUES (1, 'A', 'Standard')")
        Using form As New TaxClassForm()
            AnsweringMessageBoxes(Sub() Open(form))
            ' The form's query is joined with hidden strings, so the test gives the grid its rows.
            Dim rows As New DataTable
            rows.Columns.Add("tax_class_id", GetType(Integer))
            rows.Columns.Add("tax_class_1", GetType(String))
            rows.Columns.Add("tax_class_title", GetType(String))
            rows.Rows.Add(1, "A", "Standard")
            rows.AcceptChanges()
            form.MainGrid.DataSource = rows
            Application.DoEvents()
            AnsweringYes(Sub() BarButton(form, "Usuń").PerformClick())
            AnsweringYes(Sub() form.Close())
            Application.DoEvents()
            Assert.False(form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub UpdateProgressFormUnpacksOverFilesAnEarlierUpdateLeft()
        ' The temp folder still holds a file that an earlier update unpacked.
        Dim folder = AppHelper.CombinePathSegments(Application.StartupPath, "kmesuptemp")
        Directory.CreateDirectory(folder)
        File.WriteAllText(Path.Combine(folder, "module.txt"), "old")
        Dim zip As New MemoryStream()
        Using archive As New Compression.ZipArchive(zip, Compression.ZipArchiveMode.Create, True)
            Using writer As New StreamWriter(archive.CreateEntry("module.txt").Open())
                writer.Write("new")
            End Using
        End Using
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim url = "http://127.0.0.1:" & CType(probe.LocalEndpoint, Net.IPEndPoint).Port & "/"
        probe.Stop()
        Using listener As New Net.HttpListener()
            listener.Prefixes.Add(url)
            listener.Start()
            Threading.Tasks.Task.Run(Sub()
                                         Dim context = listener.GetContext()
                                         context.Response.ContentLength64 = zip.Length
                                         context.Response.OutputStream.Write(zip.ToArray(), 0, CInt(zip.Length))
                                         context.Response.Close()
                                     End Sub)
            PaymentGateway2.Entries = New List(Of PaymentGateway2.GridRow) From {New PaymentGateway2.GridRow With {._referenceOne = url & "u.zip", ._referenceTwo = "u.zip"}}
            Try
                Using form As New UpdateProgressForm(False)
                    AnsweringMessageBoxes(Sub() Open(form))
                End Using
                Assert.Equal("new", File.ReadAllText(Path.Combine(folder, "module.txt")))
            Finally
                PaymentGateway2.Entries.Clear()
                File.Delete(AppHelper.CombinePathSegments(folder, "u.zip"))
                Directory.Delete(folder, True)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub SelectionForm6SetsUpItsEditorsOnTheFirstRunBeforeAnyChoiceIsStored()
        ' As CustomerForm opens it for two orders; no user group or filed choice is stored yet.
        Dim orders As New DataSet
        orders.Tables.Add("SO")
        orders.Tables.Add("SOItem")
        Using form As New SelectionForm6("1,2", orders)
            AnsweringMessageBoxes(Sub() Open(form))
            Assert.Equal(DBNull.Value, form.UserGroupLookUp.EditValue)
            Assert.Equal(0, form.SaveAsLookUp.EditValue)
        End Using
    End Sub

    <Fact>
    Public Sub SelectionForm3StaysOpenWhenItsColumnHeaderIsDoubleClicked()
        Dim picked As New DevExpress.XtraEditors.SearchLookUpEdit()
        Using form As New SelectionForm3(String.Empty, IdentifierFieldIn:=picked)
            AnsweringMessageBoxes(Sub() Open(form))
            ' The form's query is made of hidden strings, so the test gives the grid its row; the
            ' key column's name is a hidden string too.
            Dim rows As New DataTable
            rows.Columns.Add("-1144101327", GetType(Integer))
            rows.Rows.Add(12)
            form.GridControl.DataSource = rows
            Application.DoEvents()
            ' A double-click with the mouse on the column's header.
            Dim table = form.GridControl.Controls.OfType(Of DataGridView)().First()
            Dim header = table.GetCellDisplayRectangle(0, -1, False)
            Cursor.Position = table.PointToScreen(New Drawing.Point(header.X + header.Width \ 2, header.Y + header.Height \ 2))
            GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(table, {EventArgs.Empty})
            Application.DoEvents()
            Assert.False(form.IsDisposed)
            Assert.Null(picked.EditValue)
        End Using
    End Sub

    <Fact>
    Public Sub SalesSummaryReportFooterTotalsEveryPageOfRows()
        Dim fatura As New DataTable("Fatura")
        For Each column In {"Isim", "StokKodu", "StokAdi", "Miktar", "BirimFiyat", "ToplamTutar", "KdvTutar", "GenelToplam", "ToplamMt2"}
            fatura.Columns.Add(column, If(column.StartsWith("Stok") OrElse column = "Isim", GetType(String), GetType(Decimal)))
        Next
        For i As Integer = 1 To 80
            fatura.Rows.Add("C" & i, "S" & i, "Item", 0D, 0D, 0D, 0D, 1000D, 0D)
        Next
        Dim pdf = _path & ".pdf"
        Using report As New SalesSummaryReport()
            report.DataSource = fatura
            report.ExportToPdf(pdf)
        End Using
        Dim text = PdfText(pdf)
        Assert.True(text.Split(ControlChars.FormFeed).Length > 2, "the rows span more than one page")
        Assert.Contains(String.Format("{0:N2}", 80000D), text)
    End Sub

    <Fact>
    Public Sub DataReportTotalCellRunsTheSumOverTheRows()
        ' As PrintOptionsForm does: the query's table, in a data set, is the report's data member.
        Dim table As New DataTable("tbc_Ord_Sent")
        table.Columns.Add("SUM(tbc_Ord_Sent.Val_Rec_3)", GetType(Decimal))
        For Each amount In {1.25D, 2.5D, 4D}
            table.Rows.Add(amount)
        Next
        Dim data As New DataSet
        data.Tables.Add(table)
        Dim pdf = _path & ".pdf"
        Using report As New DataReport()
            report.DataSource = data
            report.DataMember = table.TableName
            report.ExportToPdf(pdf)
        End Using
        Dim text = PdfText(pdf)
        Assert.Contains(String.Format("{0:c}", 3.75D), text)
        Assert.Contains(String.Format("{0:c}", 7.75D), text)
    End Sub

    <Fact>
    Public Sub DateRangeReportShowsThePeriodsItsFormSetsByName()
        ' As DateRangeReportForm6's preview sets them: Tarih3 and Tarih4 carry the first period,
        ' shown in the left panel, and Tarih1 and Tarih2 the second. The narrow labels show the
        ' start of each long date, so four days of the week tell the dates apart.
        Dim days = {#1/5/2024#, #1/6/2024#, #1/7/2024#, #1/8/2024#}
        Dim pdf = _path & ".pdf"
        Using report As New DateRangeReport()
            report.Parameters("Tarih3").Value = days(0)
            report.Parameters("Tarih4").Value = days(1)
            report.Parameters("Tarih1").Value = days(2)
            report.Parameters("Tarih2").Value = days(3)
            report.DataSource = New DataTable("Fatura")
            report.ExportToPdf(pdf)
        End Using
        Dim text = PdfText(pdf)
        Dim names = days.Select(Function(d) String.Format("{0:dddd}", d)).ToArray()
        Dim line = text.Split(ControlChars.Lf).First(Function(l) l.Contains(names(0)))
        Dim places = names.Select(Function(n) line.IndexOf(n)).ToArray()
        Assert.True(places(0) < places(1) AndAlso places(1) < places(2) AndAlso places(2) < places(3), line)
    End Sub

    <Fact>
    Public Sub SalesReportsBalanceCountsThePendingMonthsSalesToo()
        Run("CREATE TABLE vendite (NUMEROREGISTRO INTEGER, STRONCIARE INTEGER, IDBILANCIOREV INTEGER, DATA DATETIME)",
            "INSERT INTO vendite VALUES (1, 0, 2024, '2024-01-10 00:00:00')",
            "INSERT INTO vendite VALUES (2, 0, 0, '2024-03-05 00:00:00')",
            "INSERT INTO vendite VALUES (3, 0, 0, '2024-03-19 00:00:00')")
        FormLauncher.PendingAmount = 3
        Try
            Dim count As Decimal
            AnsweringMessageBoxes(Sub() count = SalesReports.GetBalanceRounded(2024))
            Assert.Equal(3D, count)
        Finally
            FormLauncher.PendingAmount = 0
        End Try
    End Sub

    <Fact>
    Public Sub SettingsForm4LoadsTheFieldsAfterAnEmptyNumberInItsSettingsFile()
        ' An emptied day field is saved as an empty element; the fields after it still load.
        Dim settingsFile = _path & ".xml"
        File.WriteAllText(settingsFile, "<Settings><DayText /><HourText>5</HourText><SecondText>0</SecondText><MinuteText>30</MinuteText><WidthText>120</WidthText><AutoSaveCheck>True</AutoSaveCheck></Settings>")
        DataAccess.SettingsKey.SetValue("SettingsFile", settingsFile)
        Using form As New SettingsForm4()
            AnsweringMessageBoxes(Sub() Open(form))
            Assert.Equal({"", "5", "30", "120"}, {form.DayText.Text, form.HourText.Text, form.MinuteText.Text, form.WidthText.Text})
            Assert.True(form.AutoSaveCheck.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub NonQueryOnAnUnreachableServerGivesTheMenuBack()
        ' The server refuses the connection: the error reaches the caller and the menu is usable again.
        Dim item = AppHost.AppHost.NavItem1
        Dim saved = DataAccess.ConnectionString2
        item.Tag = 1
        item.Enabled = True
        DataAccess.ConnectionString2 = "Data Source=127.0.0.1,1;User ID=u;Password=p;Connect Timeout=2"
        Try
            AnsweringMessageBoxes(Sub() Assert.ThrowsAny(Of Exception)(Sub() DataAccess.ExecuteNonQueryTransaction("UPDATE t SET a = 1", String.Empty, 0, 30)))
            Assert.True(item.Enabled)
        Finally
            DataAccess.ConnectionString2 = saved
            item.Tag = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub DataEntryForm5PathBoxNamingAFileThatIsNotAnImageLeavesThePreviewEmpty()
        Dim notAnImage = _path & ".png"
        File.WriteAllText(notAnImage, "plain text, not a picture")
        Using form As New DataEntryForm5(False)
            form.FilePathBox.Text = notAnImage
            Assert.Null(form.PreviewPicture.Image)
        End Using
    End Sub

    <Fact>
    Public Sub DataGridForm13StaysOpenWhenTheRowInEditIsRejectedAsItCloses()
        Run("CREATE TABLE rates (СервисныйКодСтроки INTEGER, Parent TEXT, Валюта INTEGER, Курс DECIMAL)")
        Dim form As New DataGridForm13("rates", "Id", String.Empty, "1")
        Try
            AnsweringMessageBoxes(Sub() Open(form))
            ' The form's query is made of hidden strings, so the test gives the grid its rows.
            Dim rows As New DataTable
            rows.Columns.Add("СервисныйКодСтроки", GetType(Integer))
            rows.Columns.Add("Валюта", GetType(Integer))
            rows.Columns.Add("Курс", GetType(Decimal))
            rows.Rows.Add(1, 840, 90D)
            rows.Rows.Add(2, 978, 98D)
            rows.AcceptChanges()
            form.Grid.DataSource = rows
            Application.DoEvents()
            ' One rate changed, then the first row's currency cleared and still in edit.
            rows.Rows(1)("Курс") = 99D
            form.GridView.FocusedRowHandle = 0
            Dim edited = CType(form.GridView.GetRow(0), DataRowView)
            edited.BeginEdit()
            edited("Валюта") = DBNull.Value
            ' Yes to "save the changes?": the row in edit fails validation, so nothing is saved.
            AnsweringYes(Sub() form.Close())
            Application.DoEvents()
            Assert.False(form.IsDisposed)
        Finally
            AnsweringMessageBoxes(Sub() form.Dispose())
        End Try
    End Sub

    <Fact>
    Public Sub ConnectionStringFormTestKeepsAPasswordWithASemicolonWhole()
        ' The connection test leaves the string it built in DataAccess.BaseUrl, open or not.
        Using form As New ConnectionStringForm(String.Empty)
            Open(form)
            form.FilePathEdit.Text = String.Empty
            form.IntegratedSecurityCheck.Checked = False
            form.ServerEdit.Text = "127.0.0.1,1"
            form.DatabaseEdit.Text = "Stock"
            form.UserEdit.Text = "clerk"
            form.PasswordEdit.Text = "pa;ss"
            form.TimeoutSpinEdit.Text = "1"
            form.TestButton.PerformClick()
            Dim built As New System.Data.SqlClient.SqlConnectionStringBuilder(DataAccess.BaseUrl)
            Assert.Equal("pa;ss", built.Password)
            Assert.Equal("clerk", built.UserID)
        End Using
    End Sub

    <Fact>
    Public Sub DataGridForm18StaysOpenWhenTheSaveOnClosingFails()
        ' The database refuses any change of the applications listed.
        Run("CREATE TABLE Application (Id INTEGER, ColumnEditable TEXT, NomAppli INTEGER)",
            "CREATE TRIGGER application_locked BEFORE UPDATE ON Application BEGIN SELECT RAISE(ABORT, 'locked'); END",
            "INSERT INTO Application VALUES (1, 'Stock', 4)")
        Dim form As New DataGridForm18()
        Try
            AnsweringMessageBoxes(Sub() Open(form))
            ' The form's query is joined with hidden strings, so the test gives the grid its rows.
            Dim rows As New DataTable
            rows.Columns.Add("Id", GetType(Integer))
            rows.Columns.Add("ColumnEditable", GetType(String))
            rows.Columns.Add("NomAppli", GetType(Integer))
            rows.Rows.Add(1, "Stock", 4)
            rows.AcceptChanges()
            form.GridControlMain.DataSource = rows
            Application.DoEvents()
            AnsweringYes(Sub() BarButton(form, form.BarButtonDelete.Caption).PerformClick())
            AssertClosingWaitsForTheSave(form, "application_locked")
        Finally
            AnsweringMessageBoxes(Sub() form.Dispose())
        End Try
    End Sub

    <Fact>
    Public Sub DataGridForm40ReloadShowsTheRunningTotalsOfTheNewAmounts()
        ' The form's columns are hidden strings, so the table's columns carry their numbers; the
        ' amount column is "-1144026164".
        Run("CREATE TABLE ops (""-1144789137"" INTEGER, ""-1144113049"" INTEGER, ""-1144212385"" TEXT, ""-1144496568"" TEXT, ""-1144026164"" DECIMAL)",
            "INSERT INTO ops VALUES (1, 0, 'a', 'a', 10)",
            "INSERT INTO ops VALUES (2, 0, 'b', 'b', 5)")
        Using form As New DataGridForm40("SELECT * FROM ops ORDER BY ""-1144789137""", "Operations")
            AnsweringMessageBoxes(Sub() Open(form))
            Dim total = form.gridView.Columns.Cast(Of DevExpress.XtraGrid.Columns.GridColumn)().Single(Function(c) c.UnboundType = DevExpress.Data.UnboundColumnType.Decimal)
            Assert.Equal(15D, CDec(form.gridView.GetRowCellValue(1, total)))
            Run("UPDATE ops SET ""-1144026164"" = 20 WHERE ""-1144789137"" = 1")
            AnsweringMessageBoxes(Sub()
                                      BarButton(form, form.refreshItem.Caption).PerformClick()
                                      Application.DoEvents()
                                  End Sub)
            Assert.Equal(25D, CDec(form.gridView.GetRowCellValue(1, total)))
        End Using
    End Sub

    <Fact>
    Public Sub DataImportForm2SubmitGivesItsButtonBackWhenThereIsNothingToSend()
        ' Outside the server mode (IsDirty off, as set up here) a submit sends nothing, and the
        ' button it turned off for the send is usable again.
        Using form As New DataImportForm2()
            AnsweringMessageBoxes(Sub() Open(form))
            ' The lookups' lists come from stored procedures, so the test gives them their rows.
            Dim reasons As New DataTable
            reasons.Columns.Add("ReasonListID", GetType(String))
            reasons.Columns.Add("ReasonName", GetType(String))
            reasons.Rows.Add("R1", "Illness")
            Dim leaves As New DataTable
            leaves.Columns.Add("LeaveListID", GetType(String))
            leaves.Columns.Add("LeaveName", GetType(String))
            leaves.Rows.Add("L1", "Annual leave")
            form.FirstLookUp.Properties.DataSource = reasons
            form.FirstLookUp.EditValue = "Illness"
            form.SecondLookUp.Properties.DataSource = leaves
            form.SecondLookUp.EditValue = "Annual leave"
            Assert.True(form.SubmitButton.Enabled)
            AnsweringMessageBoxes(Sub() form.SubmitButton.PerformClick())
            Application.DoEvents()
            Assert.True(form.SubmitButton.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub DateRangeFilterForm3SyncAddsTheSoldQuantityAloneToTheRemoteStock()
        ' One sold line of 2 pieces at a price of 15 for a product whose remote stock is 10.
        Dim detail As New DataTable
        For Each name In {"sIDMarket", "sName", "sCode", "sIDProdukVarian"}
            detail.Columns.Add(name, GetType(String))
        Next
        detail.Columns.Add("SalesOrderDetailCache_iQty", GetType(Decimal))
        detail.Columns.Add("SalesOrderDetailCache_uPrice", GetType(Decimal))
        detail.Rows.Add("M1", "Shop", "C1", "V1", 2D, 15D)
        Dim items As New DataTable
        For Each name In {"sName", "sCode", "sIDMarket"}
            items.Columns.Add(name, GetType(String))
        Next
        items.Columns.Add("iQty", GetType(Decimal))
        items.Columns.Add("uPrice", GetType(Decimal))
        items.PrimaryKey = {items.Columns(0), items.Columns(1), items.Columns(2)}
        items.Rows.Add("Shop", "C1", "M1", 10D, 15D)
        Dim summary As New DataTable
        summary.Columns.Add("iID", GetType(Integer))
        For Each name In {"sIDProdukVarian", "sName", "sCode", "sIDMarketRemote"}
            summary.Columns.Add(name, GetType(String))
        Next
        For Each name In {"iQty", "uPrice", "ProdukCache_iQtyCache", "ProdukCache_uPriceCache"}
            summary.Columns.Add(name, GetType(Decimal))
        Next
        summary.PrimaryKey = {summary.Columns(1), summary.Columns(2), summary.Columns(3), summary.Columns(4)}
        Dim header As New DataTable
        header.Columns.Add("sIDProdukVarian", GetType(String))
        header.Columns.Add("ProdukCache_iQtyRemote", GetType(Decimal))
        header.PrimaryKey = {header.Columns(0)}
        header.Rows.Add("V1", 10D)
        Using form As New DateRangeFilterForm3()
            For Each pair In {Tuple.Create("ItemDetailTable", detail), Tuple.Create("ItemTable", items), Tuple.Create("SummaryTable", summary), Tuple.Create("HeaderTable", header)}
                GetType(DateRangeFilterForm3).GetField(pair.Item1, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(form, pair.Item2)
            Next
            form.CheckEdit1.Checked = True
            form.CheckEdit2.Checked = False
            Assert.True(form.RunSync())
            Assert.Equal(12D, CDec(header.Rows(0)("ProdukCache_iQtyRemote")))
        End Using
    End Sub

    <Fact>
    Public Sub GridEditorForm20StaysOpenWhenTheSaveOnClosingFails()
        ' The database refuses any change of the rows listed.
        Run("CREATE TABLE zz (Control INTEGER, unikaluri_kodi TEXT, Saxeli TEXT, folderi TEXT, ossfoldervisit TEXT)",
            "CREATE TRIGGER zz_locked BEFORE UPDATE ON zz BEGIN SELECT RAISE(ABORT, 'locked'); END",
            "INSERT INTO zz VALUES (1, 'U1', 'First', '1', '1')")
        Dim form As New GridEditorForm20("Control")
        Try
            AnsweringMessageBoxes(Sub() Open(form))
            ' The form's query is joined with hidden strings, so the test gives the grid its rows.
            Dim rows As New DataTable
            rows.Columns.Add("Control", GetType(Integer))
            For Each name In {"unikaluri_kodi", "Saxeli", "folderi", "ossfoldervisit"}
                rows.Columns.Add(name, GetType(String))
            Next
            rows.Rows.Add(1, "U1", "First", "1", "1")
            rows.AcceptChanges()
            form.DataGrid.DataSource = rows
            Application.DoEvents()
            AnsweringYes(Sub() BarButton(form, form.DeleteItem.Caption).PerformClick())
            AssertClosingWaitsForTheSave(form, "zz_locked")
        Finally
            AnsweringMessageBoxes(Sub() form.Dispose())
        End Try
    End Sub

    <Fact>
    Public Sub GridBrowserFormStaysOpenWhenTheSaveOnClosingFails()
        ' The database refuses any change of the variables listed.
        Run("CREATE TABLE Variabili (Id INTEGER, azv TEXT, ry TEXT, bbs TEXT, eyu TEXT)",
            "CREATE TRIGGER variabili_locked BEFORE UPDATE ON Variabili BEGIN SELECT RAISE(ABORT, 'locked'); END",
            "INSERT INTO Variabili VALUES (1, 'x', 'Rate', 'ten', '2024-01-01')")
        Dim form As New GridBrowserForm()
        Try
            AnsweringMessageBoxes(Sub() Open(form))
            Assert.Equal(1, form.DataView.DataRowCount)
            AnsweringYes(Sub() BarButton(form, form.DeleteItem.Caption).PerformClick())
            AssertClosingWaitsForTheSave(form, "variabili_locked")
        Finally
            AnsweringMessageBoxes(Sub() form.Dispose())
        End Try
    End Sub

    <Fact>
    Public Sub GridEditForm4StaysOpenWhenTheSaveOnClosingFails()
        ' The database refuses any change of the codes listed.
        Run("CREATE TABLE Codes (Id INTEGER, Name TEXT)",
            "CREATE TRIGGER codes_locked BEFORE UPDATE ON Codes BEGIN SELECT RAISE(ABORT, 'locked'); END",
            "INSERT INTO Codes VALUES (1, 'Cash')")
        Dim form As New GridEditForm4("Codes", "Id")
        Try
            AnsweringMessageBoxes(Sub() Open(form))
            ' The form's query is made of hidden strings, so the test gives the grid its rows.
            Dim rows As New DataTable
            rows.Columns.Add("Id", GetType(Integer))
            rows.Columns.Add("Name", GetType(String))
            rows.Rows.Add(1, "Cash")
            rows.AcceptChanges()
            form.Grid.DataSource = rows
            Application.DoEvents()
            AnsweringYes(Sub() BarButton(form, form.DeleteItem.Caption).PerformClick())
            AssertClosingWaitsForTheSave(form, "codes_locked")
        Finally
            AnsweringMessageBoxes(Sub() form.Dispose())
        End Try
    End Sub

    <Fact>
    Public Sub GridEditorForm12StaysOpenWhenTheSaveOnClosingFails()
        ' The database refuses any change of the parameters listed.
        Run("CREATE TABLE AdditionalParameters (Id INTEGER, Code TEXT, Title TEXT, Value TEXT, AttributeTypeId INTEGER, IsPid INTEGER, Id_AtributeCode INTEGER)",
            "CREATE TRIGGER parameters_locked BEFORE UPDATE ON AdditionalParameters BEGIN SELECT RAISE(ABORT, 'locked'); END",
            "INSERT INTO AdditionalParameters VALUES (1, 'W', 'Width', '10', 1, 0, 1)")
        Dim form As New GridEditorForm12()
        Try
            AnsweringMessageBoxes(Sub() Open(form))
            ' The form's query is joined with hidden strings, so the test gives the grid its rows.
            Dim rows As New DataTable
            rows.Columns.Add("Id", GetType(Integer))
            rows.Columns.Add("Code", GetType(String))
            rows.Columns.Add("Title", GetType(String))
            rows.Rows.Add(1, "W", "Width")
            rows.AcceptChanges()
            form.DataGrid.DataSource = rows
            Application.DoEvents()
            ' The bar's delete button (SaveButton) queues the row's deletion.
            AnsweringYes(Sub() BarButton(form, form.SaveButton.Caption).PerformClick())
            AssertClosingWaitsForTheSave(form, "parameters_locked")
        Finally
            AnsweringMessageBoxes(Sub() form.Dispose())
        End Try
    End Sub

    <Fact>
    Public Sub RunBatchWithProgressAlsoDeletesUpdatedRowsWhoseIdIsAboveTheRowCount()
        ' Two updated sync rows of this data folder; after earlier deletes the second id lies far
        ' above the number of rows.
        Run("CREATE TABLE tb_sync_sn_spesial (id INTEGER PRIMARY KEY, flag_sync TEXT(50), updated_db TEXT(1))",
            "INSERT INTO tb_sync_sn_spesial VALUES (1, '" & DataAccess.AppDataFolderName & "', '1')",
            "INSERT INTO tb_sync_sn_spesial VALUES (1500, '" & DataAccess.AppDataFolderName & "', '1')")
        ExportHelper.RunBatchWithProgress(1, 0, False, New DevExpress.XtraEditors.ProgressBarControl, _path)
        Assert.Equal(0, DataAccess2.ExecuteScalarInt("SELECT count(*) FROM tb_sync_sn_spesial"))
    End Sub

    <Fact>
    Public Sub ExportReportFormWritesTheNextSectionBesideARowThatFailed()
        Dim xmlFile = _path & ".xml"
        Using form As New ExportReportForm()
            AnsweringMessageBoxes(Sub() Open(form))
            ' The form's queries need the server, so the test gives two grids their rows. The
            ' first grid's only entry has no agent code, so its section fails inside its row.
            Dim entries As New DataTable
            entries.Columns.Add("CODEAG", GetType(String))
            entries.Columns.Add("DocumentoDataRegistrazione", GetType(Date))
            entries.Rows.Add(DBNull.Value, New Date(2024, 3, 1))
            form.GridExport.DataSource = entries
            Dim totals As New DataTable
            totals.Columns.Add("DocumentoDataRegistrazione", GetType(Date))
            totals.Columns.Add("DataIncasso", GetType(Date))
            totals.Columns.Add("ImponibileAttivo652", GetType(Decimal))
            totals.Rows.Add(New Date(2024, 3, 1), New Date(2024, 3, 5), 100D)
            form.GridControl3.DataSource = totals
            Application.DoEvents()
            form.DateEditZ.DateTime = New Date(2024, 3, 1)
            form.DateEditA.DateTime = New Date(2024, 3, 31)
            form.TextEdit1.Text = xmlFile
            AnsweringMessageBoxes(Sub() form.BtnPreview.PerformClick())
        End Using
        Dim written = System.Xml.Linq.XDocument.Load(xmlFile)
        Dim totalsSection = written.Descendants("RigaRiepilogoIvaNonImponibile").Single()
        Assert.Equal("FatturaElettronicaheaderAgente", totalsSection.Parent.Name.LocalName)
    End Sub

    <Fact>
    Public Sub FileReplaceFormRepointsThePageImageWhenAQuotedWidthComesBeforeTheImageTag()
        ' A page whose table carries a quoted class and a width before the image tag, as pages
        ' commonly do; the image exists and copying is on.
        Dim folder = Directory.CreateDirectory(_path & ".site").FullName
        Dim image = _path & ".png"
        File.WriteAllBytes(image, New Byte() {1, 2, 3})
        Dim page = _path & ".html"
        File.WriteAllText(page, "<table class=""main"" width=""100%""><tr><td><img alt="""" src=""" & image & """ width=""80""></td></tr></table>")
        Try
            Using form As New FileReplaceForm()
                form.PathEditControl.Text = folder
                form.AutoStartCheckControl.Checked = True
                Assert.True(form.ReplaceFilePath(page, "utf-8"))
            End Using
            Dim copy = AppHelper.CombinePathSegments(folder, Path.GetFileName(image))
            Assert.True(File.Exists(copy))
            Assert.Contains("src=""" & copy & """ width=""80""", File.ReadAllText(page))
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub SaveEntryLineWritesTheNetAmountAsTheLineNetAfterDiscount()
        ' A line of 2 at 248 with 24% VAT included: net 200, VAT 48. The command holds only the
        ' amount parameters, so the save stops after it has set them.
        Dim priceList As New DataTable
        priceList.Columns.Add("Saleprice_Description", GetType(String))
        priceList.Columns.Add("Price_List_Discount", GetType(Decimal))
        priceList.Rows.Add("Retail", 0D)
        Dim line As New FormLauncher.FormatSettings
        line.SetPriceListRow(priceList.Rows(0))
        line.SetQuantity(2D)
        line.SetAmount(248D)
        line.SetVatRateOverride(24D)
        line.SetPriceIncludesVat(True)
        Using insert As New SqlClient.SqlCommand(), lookup As New SqlClient.SqlCommand()
            For Each name In {"@Cust_ID", "@Price_List_Id", "@fe_Price_List_Description", "@fe_Discount", "@fe_Vat_Rate", "@fe_final_qty", "@fe_Price_NoVat", "@fe_Price_Vat", "@fe_Line_gross", "@fe_Line_Net_After_Discount", "@fe_Line_total"}
                insert.Parameters.AddWithValue(name, DBNull.Value)
            Next
            FormLauncher.SaveEntryLine(insert, lookup, line)
            Assert.Equal(248D, CDec(insert.Parameters("@fe_Line_total").Value))
            Assert.Equal(200D, CDec(insert.Parameters("@fe_Line_Net_After_Discount").Value))
        End Using
    End Sub

    <Fact>
    Public Sub GridEditorForm5StaysOpenWhenTheSaveOnClosingFails()
        ' The database refuses any change of the users listed.
        Run("CREATE TABLE x_openquery (Id INTEGER, x_nama_pengguna TEXT, x_kata_laluan_pengguna TEXT, x_peringkat TEXT)",
            "CREATE TRIGGER openquery_locked BEFORE UPDATE ON x_openquery BEGIN SELECT RAISE(ABORT, 'locked'); END",
            "INSERT INTO x_openquery VALUES (1, 'ana', 'secret', '1')")
        Dim form As New GridEditorForm5()
        Try
            AnsweringMessageBoxes(Sub() Open(form))
            ' The form's query is joined from resource names, so the test gives the grid its rows.
            Dim rows As New DataTable
            rows.Columns.Add("Id", GetType(Integer))
            For Each name In {"x_nama_pengguna", "x_kata_laluan_pengguna", "x_peringkat"}
                rows.Columns.Add(name, GetType(String))
            Next
            rows.Rows.Add(1, "ana", "secret", "1")
            rows.AcceptChanges()
            form.GridControl.DataSource = rows
            Application.DoEvents()
            AnsweringYes(Sub() BarButton(form, form.DeleteItem.Caption).PerformClick())
            AssertClosingWaitsForTheSave(form, "openquery_locked")
        Finally
            AnsweringMessageBoxes(Sub() form.Dispose())
        End Try
    End Sub

    <Fact>
    Public Sub GridForm5StaysOpenWhenTheSaveOnClosingFails()
        ' The database refuses any change of the rows listed.
        Run("CREATE TABLE VW_GONGNGENGXINSHIJIANML (Id INTEGER, Name TEXT)",
            "CREATE TRIGGER gongneng_locked BEFORE UPDATE ON VW_GONGNGENGXINSHIJIANML BEGIN SELECT RAISE(ABORT, 'locked'); END",
            "INSERT INTO VW_GONGNGENGXINSHIJIANML VALUES (1, 'First')")
        Dim form As New GridForm5()
        Try
            AnsweringMessageBoxes(Sub() Open(form))
            ' The form's query is made of hidden strings, so the test gives the grid its rows.
            Dim rows As New DataTable
            rows.Columns.Add("Id", GetType(Integer))
            rows.Columns.Add("Name", GetType(String))
            rows.Rows.Add(1, "First")
            rows.AcceptChanges()
            form.GridControl.DataSource = rows
            Application.DoEvents()
            AnsweringYes(Sub() BarButton(form, form.DeleteItem.Caption).PerformClick())
            AssertClosingWaitsForTheSave(form, "gongneng_locked")
        Finally
            AnsweringMessageBoxes(Sub() form.Dispose())
        End Try
    End Sub

    <Fact>
    Public Sub NewRowCodeFollowsTheHighestCodeWhenAnotherRowHasNone()
        ' The forms number a new row as the highest code plus one; a row without a code must not
        ' turn that into 1 again.
        Dim table As New DataTable
        table.Columns.Add("Id", GetType(String))
        table.Rows.Add("0003")
        table.Rows.Add(DBNull.Value)
        table.Rows.Add("0007")
        Using grid As New DevExpress.XtraGrid.GridControl With {.DataSource = table}
            Assert.Equal(7, GridHelper.GetMaxColumnValue(CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView), "Id"))
        End Using
    End Sub

    <Fact>
    Public Sub GridListForm3StaysOpenWhenTheSaveOnClosingFails()
        ' The database refuses any change of the rows listed.
        Run("CREATE TABLE SolbetorDb (Id INTEGER, fMaloc TEXT, pos TEXT)",
            "CREATE TRIGGER solbetordb_locked BEFORE UPDATE ON SolbetorDb BEGIN SELECT RAISE(ABORT, 'locked'); END",
            "INSERT INTO SolbetorDb VALUES (1, 'Hall', 'P1')")
        Dim form As New GridListForm3()
        Try
            AnsweringMessageBoxes(Sub() Open(form))
            ' The form's query stands for a hidden string, so the test gives the grid its rows.
            Dim rows As New DataTable
            rows.Columns.Add("Id", GetType(Integer))
            rows.Columns.Add("fMaloc", GetType(String))
            rows.Columns.Add("pos", GetType(String))
            rows.Rows.Add(1, "Hall", "P1")
            rows.AcceptChanges()
            form.DataGrid.DataSource = rows
            Application.DoEvents()
            AnsweringYes(Sub() BarButton(form, form.DeleteItem.Caption).PerformClick())
            AssertClosingWaitsForTheSave(form, "solbetordb_locked")
        Finally
            AnsweringMessageBoxes(Sub() form.Dispose())
        End Try
    End Sub

    <Fact>
    Public Sub GridListForm2RunningTotalFollowsTheRowsAFilterLeaves()
        Run("CREATE TABLE prima1 (Record INTEGER, Categoria INTEGER, Mastro TEXT, Stato TEXT, Adv_lab INTEGER, Imponibile DECIMAL, Imposta DECIMAL, Valore DECIMAL)",
            "INSERT INTO prima1 VALUES (1, 1, 'a', 'a', 0, 0, 0, 10)",
            "INSERT INTO prima1 VALUES (2, 1, 'b', 'b', 0, 0, 0, 5)")
        Using form As New GridListForm2("SELECT * FROM prima1 ORDER BY Record", "Prima nota")
            AnsweringMessageBoxes(Sub() Open(form))
            Assert.Equal(15D, CDec(form.MainGridView.GetRowCellValue(1, "MY_TOTALE")))
            ' The user filters the second record alone, so its running total is its own amount.
            form.MainGridView.ActiveFilterString = "[Record] = 2"
            Application.DoEvents()
            Assert.Equal(5D, CDec(form.MainGridView.GetRowCellValue(0, "MY_TOTALE")))
        End Using
    End Sub

    <Fact>
    Public Sub ItemGridFormStaysOpenWhenTheSaveOnClosingFails()
        ' The database refuses any change of the balances listed.
        Run("CREATE TABLE dtb_v_AkuSisasal (Id INTEGER, Id_Brg INTEGER, Satuan TEXT, Kredit REAL, Debet REAL, Jml_Ori REAL, Nominal REAL, Keterangan TEXT)",
            "CREATE TRIGGER balances_locked BEFORE UPDATE ON dtb_v_AkuSisasal BEGIN SELECT RAISE(ABORT, 'locked'); END",
            "INSERT INTO dtb_v_AkuSisasal VALUES (1, 5, 'Box', 0, 2, 2, 2, 'Opening')")
        Dim form As New ItemGridForm()
        Try
            AnsweringMessageBoxes(Sub() Open(form))
            ' The form's query is ordered with a hidden string, so the test gives the grid its rows.
            Dim rows As New DataTable
            rows.Columns.Add("Id", GetType(Integer))
            rows.Columns.Add("Satuan", GetType(String))
            rows.Rows.Add(1, "Box")
            rows.AcceptChanges()
            form.DataGrid.DataSource = rows
            Application.DoEvents()
            AnsweringYes(Sub() BarButton(form, form.DeleteItem.Caption).PerformClick())
            AssertClosingWaitsForTheSave(form, "balances_locked")
        Finally
            AnsweringMessageBoxes(Sub() form.Dispose())
        End Try
    End Sub

    <Fact>
    Public Sub ListingReport13PrintsThePaymentAmountsAndTheirTotalAsNumbers()
        Dim payments As New DataTable("tbl_so_pymt")
        For Each column In {"acccode", "memo", "compname", "remark"}
            payments.Columns.Add(column, GetType(String))
        Next
        For Each column In {"amt", "payamount", "beforetax", "afterdisc"}
            payments.Columns.Add(column, GetType(Decimal))
        Next
        payments.Rows.Add("1100", "Deposit", "Acme", "", 1000.25D, 0D, 0D, 0D)
        payments.Rows.Add("1100", "Balance", "Acme", "", 2000.5D, 0D, 0D, 0D)
        Dim pdf = _path & ".pdf"
        Using report As New ListingReport13()
            report.DataSource = payments
            report.ExportToPdf(pdf)
        End Using
        Dim text = PdfText(pdf)
        Assert.Contains(String.Format("{0:n2}", 1000.25D), text)
        Assert.Contains(String.Format("{0:n2}", 3000.75D), text)
    End Sub

    <Fact>
    Public Sub InvoiceBuyerFormSaveKeepsTheStoredBuyer()
        Run("CREATE TABLE tblHadFieldTable (FieldName INTEGER, FieldValue TEXT)",
            "INSERT INTO tblHadFieldTable VALUES (7, '{""buyerReference"":""R-12"",""buyerIdentifier"":""B-34"",""Parastatiko"":null}')")
        Using form As New InvoiceBuyerForm(7)
            AnsweringMessageBoxes(Sub() Open(form))
            Assert.Equal("B-34", form.BuyerIdentifierEdit.Text)
            AnsweringMessageBoxes(Sub() form.PreviewButton.PerformClick())
            Dim saved = Newtonsoft.Json.JsonConvert.DeserializeObject(Of InvoiceModels.BuyerInfo)(DataAccess2.ExecuteScalarString("SELECT FieldValue FROM tblHadFieldTable WHERE FieldName = 7"))
            Assert.Equal("B-34", saved.buyerIdentifier)
            Assert.Equal("R-12", saved.buyerReference)
        End Using
    End Sub

    <Fact>
    Public Sub ItemEditForm3KeepsThePriceTextWhenTheAmountIsNoNumber()
        Dim saved = ProcessingState.Current
        ProcessingState.Current.NotSelected = False
        ProcessingState.Current.PriceText = "Tea"
        ProcessingState.Current.Quantity = 2
        Try
            Using form As New ItemEditForm3(0, 0, 0, False, String.Empty, String.Empty, String.Empty, "Item")
                Open(form)
                form.TitleEdit.Text = "Coffee"
                form.AmountEdit.Text = "two"
                AnsweringMessageBoxes(Sub() form.OkButton.PerformClick())
                Assert.Equal("Tea", ProcessingState.Current.PriceText)
                Assert.Equal(2, ProcessingState.Current.Quantity)
            End Using
        Finally
            ProcessingState.Current = saved
        End Try
    End Sub

    <Fact>
    Public Sub MainForm7KeepsTheSingleCellSelectionItsCallerAskedFor()
        Run("CREATE TABLE Visits (Id INTEGER, Name TEXT)", "INSERT INTO Visits VALUES (1, 'Dana')")
        Using form As New MainForm7(Caption_SQL:="Visits", GridSelectionMultiSelect:=False, MultiSelectMode:=False)
            AnsweringMessageBoxes(Sub() Open(form))
            Assert.False(form.SchedulerGridView1.OptionsSelection.MultiSelect)
            Assert.Equal(DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect, form.SchedulerGridView1.OptionsSelection.MultiSelectMode)
        End Using
    End Sub

    <Fact>
    Public Sub MainForm2SubcategoryButtonListsTheProductsOfItsCategory()
        Run("CREATE TABLE itemproduct (ProductID INTEGER, ProductName TEXT, Price REAL, ItemType INTEGER, ItemPics TEXT, CategoryID TEXT, UrutanID INTEGER)",
            "INSERT INTO itemproduct VALUES (7, 'Coffee', 12.5, 0, '', '3', 1)",
            "INSERT INTO itemproduct VALUES (8, 'Tea', 9, 0, '', '4', 2)")
        Using form As New MainForm2("Store")
            form.ItemTextSize = 10
            form.ItemImageKey = String.Empty
            form.ItemPrimaryLabel = String.Empty
            form.ItemSecondaryLabel = String.Empty
            Dim subcategory As New DevExpress.XtraEditors.SimpleButton With {.Text = "Drinks", .Tag = "3"}
            Dim click = GetType(MainForm2).GetMethod("LoadSubcategoryButtons", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            AnsweringMessageBoxes(Sub() click.Invoke(form, {subcategory, EventArgs.Empty}))
            Assert.Equal({"7"}, form.SidePanel.Controls.Cast(Of Control)().Select(Function(button) CStr(button.Tag)).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub MainForm2AppendRowsCountsTheLastPickedItemInTheTotal()
        Dim saved = ProcessingState.PrimaryRecord
        Try
            Using form As New MainForm2(String.Empty)
                ' The receipt lines, their columns named by the hidden strings' numbers; a line's
                ' amount is its quantity times 5.
                Dim lines As New DataTable
                lines.Columns.Add("-1144315611", GetType(Integer))
                lines.Columns.Add("-1144126548", GetType(Decimal))
                lines.Columns.Add("-1143016827", GetType(String))
                lines.Columns.Add("-1144397672", GetType(String))
                lines.Columns.Add("-1144010416", GetType(Decimal), "ISNULL([-1144126548], 0) * 5")
                form.ItemsGrid.DataSource = lines
                ' What the item picker hands over: two items, 2 and 3 pieces.
                Dim picked As New DataTable
                picked.Columns.Add("-1144212385", GetType(Integer))
                picked.Columns.Add("-1144234618", GetType(Decimal))
                picked.Columns.Add("-1144310788", GetType(String))
                picked.Columns.Add("-1144310804", GetType(String))
                picked.Rows.Add(11, 2D, "Tea", "A")
                picked.Rows.Add(12, 3D, "Coffee", "B")
                AnsweringMessageBoxes(Sub() form.AppendRows(picked))
                Assert.Equal(2, form.ItemsGridView.DataRowCount)
                Assert.Equal(25D, CDec(form.NameEdit.EditValue))
            End Using
        Finally
            ProcessingState.PrimaryRecord = saved
        End Try
    End Sub

    <Fact>
    Public Sub MainForm9WithoutAnInvoicingCompanyWarnsOnceAndCloses()
        ' The form's settings table is there, but no invoicing company gives it key columns.
        Run("CREATE TABLE ""-1144329556"" (Id INTEGER, Name TEXT)")
        Dim form As New MainForm9()
        Assert.Equal(1, AnsweringMessageBoxes(Sub() Open(form)))
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub LookupGridForm3StaysOpenWhenTheSaveOnClosingFails()
        ' The database refuses any change of the lookup rows listed.
        Run("CREATE TABLE LookupTable (Id INTEGER, Plat INTEGER, rrncd INTEGER, rrnpm INTEGER, rrnrcn INTEGER, NOMORAJU INTEGER)",
            "CREATE TRIGGER lookuptable_locked BEFORE UPDATE ON LookupTable BEGIN SELECT RAISE(ABORT, 'locked'); END",
            "INSERT INTO LookupTable VALUES (1, 5, 1, 0, 0, 5)")
        Dim form As New LookupGridForm3()
        Try
            AnsweringMessageBoxes(Sub() Open(form))
            ' The form's query has no valid source, so the test gives the grid its rows.
            Dim rows As New DataTable
            For Each name In {"Id", "Plat", "rrncd", "rrnpm", "rrnrcn", "NOMORAJU"}
                rows.Columns.Add(name, GetType(Integer))
            Next
            rows.Rows.Add(1, 5, 1, 0, 0, 5)
            rows.AcceptChanges()
            form.DataGrid.DataSource = rows
            Application.DoEvents()
            AnsweringYes(Sub() BarButton(form, form.DeleteItem.Caption).PerformClick())
            AssertClosingWaitsForTheSave(form, "lookuptable_locked")
        Finally
            AnsweringMessageBoxes(Sub() form.Dispose())
        End Try
    End Sub

    <Fact>
    Public Sub ManufacturerGridFormStaysOpenWhenTheSaveOnClosingFails()
        ' The form reads its columns from the table that a hidden string names. No statement of its
        ' save can name that table here, so Yes on closing meets a failed save, and the pending
        ' deletion must keep the form open.
        Run("CREATE TABLE [-1144257107] (manufacturer_id INTEGER, name TEXT)")
        Dim form As New ManufacturerGridForm()
        Try
            AnsweringMessageBoxes(Sub() Open(form))
            ' The form's query is made of hidden strings, so the test gives the grid its rows.
            Dim rows As New DataTable
            rows.Columns.Add("manufacturer_id", GetType(Integer))
            rows.Columns.Add("name", GetType(String))
            rows.Rows.Add(1, "Acme")
            rows.AcceptChanges()
            form.DataGrid.DataSource = rows
            Application.DoEvents()
            AnsweringYes(Sub() BarButton(form, form.RefreshItem.Caption).PerformClick())
            AnsweringYes(Sub() form.Close())
            Application.DoEvents()
            Assert.False(form.IsDisposed)
        Finally
            AnsweringMessageBoxes(Sub() form.Dispose())
        End Try
    End Sub

    <Fact>
    Public Sub PageListFormStaysOpenWhenTheSaveOnClosingFails()
        ' The table the form saves to takes no change, so the deletion can't be saved.
        Run("CREATE TABLE [63468820] (Id INTEGER, SedeId INTEGER, Descrizione TEXT)",
            "CREATE TRIGGER sedi_locked BEFORE UPDATE ON [63468820] BEGIN SELECT RAISE(ABORT, 'locked'); END",
            "INSERT INTO [63468820] VALUES (1, 1, 'Roma')")
        Dim form As New PageListForm()
        Try
            AnsweringMessageBoxes(Sub() Open(form))
            ' The form reads its rows from another table than the one it saves to, so the test
            ' gives the grid its rows.
            Dim rows As New DataTable
            rows.Columns.Add("Id", GetType(Integer))
            rows.Columns.Add("SedeId", GetType(Integer))
            rows.Columns.Add("Descrizione", GetType(String))
            rows.Rows.Add(1, 1, "Roma")
            rows.AcceptChanges()
            form.GetPagesGrid.DataSource = rows
            Application.DoEvents()
            AnsweringYes(Sub() BarButton(form, form.GetDeleteItem.Caption).PerformClick())
            AnsweringYes(Sub() form.Close())
            Application.DoEvents()
            Assert.False(form.IsDisposed)
            Assert.Equal(0, form.GetPagesView.DataRowCount)
        Finally
            AnsweringMessageBoxes(Sub() form.Dispose())
        End Try
    End Sub

    <Fact>
    Public Sub BankCodePromptPostsTheEnteredCodeAndReturnsTheId()
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim url = "http://127.0.0.1:" & CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Dim saved = PaymentGateway2.CachedConfig
        Using listener As New Net.HttpListener()
            listener.Prefixes.Add(url & "/")
            listener.Start()
            Dim received As String = Nothing
            Threading.Tasks.Task.Run(Sub()
                                         Dim context = listener.GetContext()
                                         received = New StreamReader(context.Request.InputStream).ReadToEnd()
                                         Dim body = Text.Encoding.UTF8.GetBytes("{""Id"":""7""}")
                                         context.Response.OutputStream.Write(body, 0, body.Length)
                                         context.Response.Close()
                                     End Sub)
            PaymentGateway2.CachedConfig = New PaymentGateway2.PosConfig With {.Mellon = New PaymentGateway2.PosSettings With {.POS_Endpoint = url, .Version = "/v1", .POS_TokenAccessCustomer = "token"}}
            Try
                Dim id As Threading.Tasks.Task(Of String)
                ' The user types the bank code 123 into the prompt and presses OK.
                Using timer As New Timer With {.Interval = 100}
                    AddHandler timer.Tick, Sub()
                                               For Each prompt In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Controls.OfType(Of TextBox)().Any()).ToList()
                                                   prompt.Controls.OfType(Of TextBox)().First().Text = "123"
                                                   prompt.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                                               Next
                                           End Sub
                    timer.Start()
                    id = PaymentGateway2.ReadMemoByIdAsync(Nothing)
                    Dim waited = Stopwatch.StartNew()
                    While Not id.IsCompleted AndAlso waited.Elapsed.TotalSeconds < 20
                        Application.DoEvents()
                    End While
                End Using
                Assert.Equal("7", id.Result)
                Assert.Contains("123", received)
            Finally
                PaymentGateway2.CachedConfig = saved
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub RecordDetailFormSaveWritesTheNotesToItsOwnService()
        Run("CREATE TABLE tb_mstr_jasa (id_jasa INTEGER, nm_jasa TEXT, harga_jasa TEXT, no_jasa TEXT, keterangan TEXT)",
            "INSERT INTO tb_mstr_jasa VALUES (4, 'Screen repair', '50', 'J-4', 'cracked')",
            "CREATE TABLE tb_trx_jasa (idTrxJasa INTEGER, id_jasa INTEGER, stat INTEGER, tglKembali_skrg TEXT, ket_jasa TEXT, tgl_janji TEXT)",
            "INSERT INTO tb_trx_jasa VALUES (1, 4, 0, NULL, NULL, NULL)",
            "INSERT INTO tb_trx_jasa VALUES (2, 5, 0, NULL, NULL, NULL)")
        Using form As New RecordDetailForm(4, 1)
            Open(form)
            Assert.Equal("Screen repair", form.nm_jasa.Text)
            form.gara_Date.EditValue = New Date(2025, 3, 14)
            form.HargaJasaText.Text = "50 agreed"
            ' Yes to "is the data right?".
            AnsweringYes(Sub() form.SimpleButton1.PerformClick())
            Assert.Equal("50 agreed", DataAccess2.ExecuteScalarString("SELECT ket_jasa FROM tb_trx_jasa WHERE id_jasa = 4"))
            Assert.Equal("3", DataAccess2.ExecuteScalarString("SELECT stat FROM tb_trx_jasa WHERE id_jasa = 4"))
            Assert.Equal("0", DataAccess2.ExecuteScalarString("SELECT stat FROM tb_trx_jasa WHERE id_jasa = 5"))
        End Using
    End Sub

    <Fact>
    Public Sub PriceListFormRecalculatesThePriceEditedAfterAMarginOnARowWithoutCost()
        Using form As New PriceListForm("(1,2)")
            AnsweringMessageBoxes(Sub() Open(form))
            ' The form's query names SQL Server tables, so the test gives the grid its rows.
            Dim rows As New DataTable
            For Each name In {"ID", "GiaVon", "GiaVonBinhQuan", "VAT", "GiaBan1", "GiaBan1SauThue", "NgayBanHang"}
                rows.Columns.Add(name, GetType(Decimal))
            Next
            rows.Rows.Add(1, 0, 0, 10, 100, 110, 0)
            rows.Rows.Add(2, 100, 100, 10, 100, 110, 0)
            form.Grid.DataSource = rows
            Application.DoEvents()
            ' No price follows from a margin on a row without cost; the next edit still counts.
            form.MainView.SetRowCellValue(0, form.MainView.Columns("NgayBanHang"), 20)
            form.MainView.SetRowCellValue(1, form.MainView.Columns("GiaBan1"), 120)
            Assert.Equal(132D, CDec(rows.Rows(1)("GiaBan1SauThue")))
            Assert.Equal(20D, CDec(rows.Rows(1)("NgayBanHang")))
        End Using
    End Sub

    <Fact>
    Public Sub ProductDiscountFormStaysOpenWhenTheSaveOnClosingFails()
        ' The database refuses any change of the discounts listed.
        Run("CREATE TABLE product_discount (product_discount_id INTEGER, product_catalogue_id INTEGER, product_id INTEGER, action INTEGER, qty INTEGER, value REAL, retail REAL, date_from TEXT, date_to TEXT)",
            "CREATE TRIGGER discounts_locked BEFORE UPDATE ON product_discount BEGIN SELECT RAISE(ABORT, 'locked'); END",
            "INSERT INTO product_discount VALUES (1, 1, 5, 1, 0, 10, 0, '2026-01-01', '2026-12-31')")
        Dim form As New ProductDiscountForm()
        Try
            AnsweringMessageBoxes(Sub() Open(form))
            ' The form's query is ordered with a hidden string, so the test gives the grid its rows.
            Dim rows As New DataTable
            rows.Columns.Add("product_discount_id", GetType(Integer))
            rows.Columns.Add("product_id", GetType(Integer))
            rows.Rows.Add(1, 5)
            rows.AcceptChanges()
            form.DataGrid.DataSource = rows
            Application.DoEvents()
            AnsweringYes(Sub() BarButton(form, form.DeleteItem.Caption).PerformClick())
            AssertClosingWaitsForTheSave(form, "discounts_locked")
        Finally
            AnsweringMessageBoxes(Sub() form.Dispose())
        End Try
    End Sub

    <Fact>
    Public Sub KeepLatestFileKeepsTheNewestVersionOfAStatement()
        Dim saved = MainMenuHelper.LastQuery
        Dim folder = _path & ".statements"
        Directory.CreateDirectory(folder)
        Try
            MainMenuHelper.LastQuery = folder
            File.WriteAllText(Path.Combine(folder, "ON-0007-000001250-1.xml"), "old")
            File.WriteAllText(Path.Combine(folder, "ON-0007-000001300-2.xml"), "new")
            ' The version the folder lists first is the older one, written a day earlier.
            Dim listed = New DirectoryInfo(folder).GetFiles("ON-0007*.xml")
            File.SetLastWriteTimeUtc(listed(0).FullName, DateTime.UtcNow.AddDays(-1))
            ' The name handed back is the file that the statement is read from and written to.
            Assert.Equal(listed(1).Name, ProcessingState.KeepLatestFile(7))
        Finally
            MainMenuHelper.LastQuery = saved
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub RecordEditForm3ListsTheDocumentsOfThePartyFoundByItsVatNumber()
        Run("CREATE TABLE SM_Soggetti (id INTEGER, COD TEXT, partita TEXT)",
            "INSERT INTO SM_Soggetti VALUES (5, 'C005', 'IT123')",
            "CREATE TABLE EBC_DocumentiTestate (id INTEGER, D1 TEXT, DTD TEXT, n1 INTEGER, cli INTEGER)",
            "CREATE TABLE EBC_DocumentiDettagli (idtes INTEGER, um TEXT, qta REAL, imp REAL, tipo INTEGER)",
            "INSERT INTO EBC_DocumentiTestate VALUES (9, 'Fattura', '2024-01-02', 12, 5)",
            "INSERT INTO EBC_DocumentiDettagli VALUES (9, 'pz', 2, 30, 3)")
        ' The record's own code is not linked to a party yet; its VAT number is the party's.
        Dim record As New DataTable
        record.Columns.Add("COD", GetType(String))
        record.Columns.Add("sog", GetType(String))
        record.Columns.Add("pvi", GetType(String))
        record.Rows.Add("NEW01", "Rossi", "IT123")
        Using form As New RecordEditForm3(record.Rows(0), Nothing)
            AnsweringMessageBoxes(Sub() Open(form))
            Assert.Equal("C005", form.txtcodice.Text)
            Assert.Equal(1, form.Filtro.DataRowCount)
        End Using
    End Sub

    <Fact>
    Public Sub RecordEditForm5RowSwapMovesTheDetailsOfBothRows()
        Dim saved = TableLoader.DetailTable
        Try
            ' The details of two lines, their line column named by the hidden string's number.
            Dim details As New DataTable
            details.Columns.Add("-1144312971", GetType(Integer))
            details.Rows.Add(1)
            details.Rows.Add(2)
            TableLoader.DetailTable = details
            Using form As New RecordEditForm5(False)
                Dim swap = GetType(RecordEditForm5).GetMethod("ReplaceValue", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Assert.True(CBool(swap.Invoke(form, {1, 2})))
            End Using
            Assert.Equal({2, 1}, details.Rows.Cast(Of DataRow)().Select(Function(row) CInt(row(0))).ToArray())
        Finally
            TableLoader.DetailTable = saved
        End Try
    End Sub

    <Fact>
    Public Sub RecordEditForm5CopiedHeaderKeepsItsComment()
        ' A copied header: every entry empty but the comment.
        Dim copied = Enumerable.Repeat(String.Empty, 45).ToList()
        copied(36) = "Fragile"
        Using form As New RecordEditForm5(False, DepolarForQuery:=copied)
            Dim apply = GetType(RecordEditForm5).GetMethod("ApplySavedValues", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            AnsweringMessageBoxes(Sub() apply.Invoke(form, Nothing))
            Assert.Equal("Fragile", CStr(form.CommentMemoEdit.EditValue))
        End Using
    End Sub

    <Fact>
    Public Sub RecordEditorForm3StaysOpenWhenTheSaveOnClosingFails()
        ' The database refuses any change of the units listed.
        Run("CREATE TABLE Unit_ID (Id INTEGER, image TEXT, Name TEXT, ""Desc"" TEXT)",
            "CREATE TRIGGER units_locked BEFORE UPDATE ON Unit_ID BEGIN SELECT RAISE(ABORT, 'locked'); END",
            "INSERT INTO Unit_ID VALUES (1, 'a.png', 'Box', 'Carton box')")
        Dim form As New RecordEditorForm3()
        Try
            AnsweringMessageBoxes(Sub() Open(form))
            ' The form's query is joined with hidden strings, so the test gives the grid its rows.
            Dim rows As New DataTable
            rows.Columns.Add("Id", GetType(Integer))
            rows.Columns.Add("Name", GetType(String))
            rows.Rows.Add(1, "Box")
            rows.AcceptChanges()
            form.DataGrid.DataSource = rows
            Application.DoEvents()
            AnsweringYes(Sub() BarButton(form, form.DeleteItem.Caption).PerformClick())
            AssertClosingWaitsForTheSave(form, "units_locked")
        Finally
            AnsweringMessageBoxes(Sub() form.Dispose())
        End Try
    End Sub

    <Fact>
    Public Sub RecordEditForm8StaysOpenWhenTheSaveOnClosingFails()
        ' The database refuses any change of the items listed.
        Run("CREATE TABLE KITM_B (Id INTEGER, Name TEXT)",
            "CREATE TRIGGER items_locked BEFORE UPDATE ON KITM_B BEGIN SELECT RAISE(ABORT, 'locked'); END",
            "INSERT INTO KITM_B VALUES (1, 'Kit')")
        Dim form As New RecordEditForm8()
        Try
            AnsweringMessageBoxes(Sub() Open(form))
            ' The form's query is made of hidden strings, so the test gives the grid its rows.
            Dim rows As New DataTable
            rows.Columns.Add("Id", GetType(Integer))
            rows.Columns.Add("Name", GetType(String))
            rows.Rows.Add(1, "Kit")
            rows.AcceptChanges()
            form.grd.DataSource = rows
            Application.DoEvents()
            AnsweringYes(Sub() BarButton(form, form.deleteBarSubItems.Caption).PerformClick())
            AssertClosingWaitsForTheSave(form, "items_locked")
        Finally
            AnsweringMessageBoxes(Sub() form.Dispose())
        End Try
    End Sub

    <Fact>
    Public Sub RecordEditorForm17StaysOpenWhenTheSaveOnClosingFails()
        ' The database refuses any change of the item groups.
        Run("CREATE TABLE barang_group (Id INTEGER, GroupName TEXT, SupplierGroupRef INTEGER)",
            "CREATE TRIGGER barang_group_locked BEFORE UPDATE ON barang_group BEGIN SELECT RAISE(ABORT, 'locked'); END",
            "INSERT INTO barang_group VALUES (1, 'Tools', 2)")
        Dim form As New RecordEditorForm17()
        Try
            AnsweringMessageBoxes(Sub() Open(form))
            ' The form's query is joined with hidden strings, so the test gives the grid its rows.
            Dim rows As New DataTable
            rows.Columns.Add("Id", GetType(Integer))
            rows.Columns.Add("GroupName", GetType(String))
            rows.Columns.Add("SupplierGroupRef", GetType(Integer))
            rows.Rows.Add(1, "Tools", 2)
            rows.AcceptChanges()
            form.DataGrid.DataSource = rows
            Application.DoEvents()
            AnsweringYes(Sub() BarButton(form, form.DeleteButton.Caption).PerformClick())
            AssertClosingWaitsForTheSave(form, "barang_group_locked")
        Finally
            AnsweringMessageBoxes(Sub() form.Dispose())
        End Try
    End Sub

    <Fact>
    Public Sub RecordEditorForm12RecalculatesTheRowWhoseLengthIsEdited()
        Run("CREATE TABLE calc (calculator_item_id INTEGER, circleMobda5 REAL, arzO REAL, arzY REAL, arzX REAL, arzF REAL, coloumOneAtarb REAL)")
        Dim form As New RecordEditorForm12("calc", "calculator_item_id", String.Empty, "1")
        Try
            AnsweringMessageBoxes(Sub() Open(form))
            ' The form reads a view the test database lacks, so the test gives the grid its rows.
            Dim rows As New DataTable
            rows.Columns.Add("calculator_item_id", GetType(Integer))
            For Each name In {"circleMobda5", "arzO", "arzY", "arzX", "arzF", "coloumOneAtarb"}
                rows.Columns.Add(name, GetType(Decimal))
            Next
            rows.Rows.Add(1, 120D, 20D, 1D, 10D, DBNull.Value, DBNull.Value)
            rows.AcceptChanges()
            form.Grid.DataSource = rows
            Application.DoEvents()
            form.GridView.SetRowCellValue(0, "arzY", 1.5D)
            Assert.Equal(150D, CDec(form.GridView.GetRowCellValue(0, "arzF")))
            Assert.Equal(165D, CDec(form.GridView.GetRowCellValue(0, "coloumOneAtarb")))
        Finally
            AnsweringMessageBoxes(Sub() form.Dispose())
        End Try
    End Sub

    <Fact>
    Public Sub RecordGridForm10StaysOpenWhenTheSaveOnClosingFails()
        ' The database refuses any change of the rows listed.
        Run("CREATE TABLE righe (Id INTEGER, IdArticolo INTEGER, Visualizza TEXT)",
            "CREATE TRIGGER righe_locked BEFORE UPDATE ON righe BEGIN SELECT RAISE(ABORT, 'locked'); END",
            "INSERT INTO righe VALUES (1, 5, 'A')")
        Dim form As New RecordGridForm10("righe")
        Try
            AnsweringMessageBoxes(Sub() Open(form))
            ' The form's select text is empty, so the test gives the grid its rows.
            Dim rows As New DataTable
            rows.Columns.Add("Id", GetType(Integer))
            rows.Columns.Add("IdArticolo", GetType(Integer))
            rows.Columns.Add("Visualizza", GetType(String))
            rows.Rows.Add(1, 5, "A")
            rows.AcceptChanges()
            form.griglia.DataSource = rows
            Application.DoEvents()
            AnsweringYes(Sub() BarButton(form, form.bbDelete.Caption).PerformClick())
            AssertClosingWaitsForTheSave(form, "righe_locked")
        Finally
            AnsweringMessageBoxes(Sub() form.Dispose())
        End Try
    End Sub

    <Fact>
    Public Sub RecordGridForm19StaysOpenWhenTheSaveOnClosingFails()
        ' The database refuses any change of the records listed.
        Run("CREATE TABLE Unit (Id INTEGER, Name TEXT)",
            "CREATE TRIGGER units_locked BEFORE UPDATE ON Unit BEGIN SELECT RAISE(ABORT, 'locked'); END",
            "INSERT INTO Unit VALUES (1, 'Box')")
        Dim form As New RecordGridForm19("Unit")
        Try
            AnsweringMessageBoxes(Sub() Open(form))
            ' The form's query is built from empty texts, so the test gives the grid its rows.
            Dim rows As New DataTable
            rows.Columns.Add("Id", GetType(Integer))
            rows.Columns.Add("Name", GetType(String))
            rows.Rows.Add(1, "Box")
            rows.AcceptChanges()
            form.DataGrid.DataSource = rows
            Application.DoEvents()
            AnsweringYes(Sub() BarButton(form, form.DeleteItem.Caption).PerformClick())
            AssertClosingWaitsForTheSave(form, "units_locked")
        Finally
            AnsweringMessageBoxes(Sub() form.Dispose())
        End Try
    End Sub

    <Fact>
    Public Sub DataLookupFormLoadsNoTableTheTableLookupDoesNotOffer()
        Dim savedSql = DataAccess.ControlTypeName
        Dim tables As New DataTable
        tables.Columns.Add("Name", GetType(String))
        tables.Rows.Add("Customers")
        Dim form As New DataLookupForm()
        Try
            AnsweringMessageBoxes(Sub() Open(form))
            AnsweringMessageBoxes(Sub() form.FilterCombo.Text = "Shop")
            form.TableLookup.Properties.DataSource = tables
            form.TableLookup.Properties.ValueMember = "Name"
            form.TableLookup.Properties.DisplayMember = "Name"
            ' A name typed into the lookup that it does not list reaches no query.
            form.TableLookup.Text = "Orders"
            DataAccess.ControlTypeName = String.Empty
            AnsweringMessageBoxes(Sub() form.LoadButton.PerformClick())
            Assert.DoesNotContain("Orders", DataAccess.ControlTypeName)
            ' A table it lists still does.
            form.TableLookup.Text = "Customers"
            AnsweringMessageBoxes(Sub() form.LoadButton.PerformClick())
            Assert.Contains("Customers", DataAccess.ControlTypeName)
        Finally
            DataAccess.ControlTypeName = savedSql
            For Each owned In form.OwnedForms
                AnsweringMessageBoxes(Sub() owned.Dispose())
            Next
            AnsweringMessageBoxes(Sub() form.Dispose())
        End Try
    End Sub

    <Fact>
    Public Sub AmountKeypadFormShortcutDoesNothingWhileTheConfirmButtonIsDisabled()
        Dim saved = ServiceRegistry.GetMainForm2()
        Try
            Using main As New MainForm2(String.Empty), form As New AmountKeypadForm(10D)
                main.SeparatorChar = "P"c
                ServiceRegistry.SetMainForm2(main)
                AnsweringMessageBoxes(Sub() Open(form))
                form.KeypadEdit.Text = String.Empty
                ' The first press of the shortcut disabled the button while its save is awaited.
                form.ConfirmButton.Enabled = False
                Dim keyDown = GetType(AmountKeypadForm).GetMethod("AmountKeypadForm_KeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Dim boxes = AnsweringMessageBoxes(Sub() keyDown.Invoke(form, {form, New KeyEventArgs(Keys.Control Or Keys.P)}))
                Assert.Equal(0, boxes)
                Assert.False(form.ConfirmButton.Enabled)
            End Using
        Finally
            ServiceRegistry.SetMainForm2(saved)
        End Try
    End Sub

    <Fact>
    Public Sub AssignmentDialogLooksUpTheCentresOfTheSelectedCentresType()
        Run("CREATE TABLE ccocostos (codcco INTEGER, tipocco INTEGER)",
            "INSERT INTO ccocostos VALUES (5, 2)",
            "CREATE TABLE vstabasdtrreg (codigo INTEGER, nombre TEXT, tipocco INTEGER)",
            "INSERT INTO vstabasdtrreg VALUES (1, 'North', 2)",
            "INSERT INTO vstabasdtrreg VALUES (2, 'Main office', 1)")
        Dim saved = ServiceRegistry.GetRecordEditForm2()
        Try
            Using editor As New RecordEditForm2(False), dialog As New AssignmentDialog()
                ServiceRegistry.SetRecordEditForm2(editor)
                ' A worker row in the grid, and cost centre 5 (a region) chosen.
                Dim workers As New DataTable
                workers.Columns.Add(Rrh.cod_Trab, GetType(String))
                workers.Columns.Add(Rrh.cod_Dto, GetType(String))
                workers.Columns.Add(Rrh.cod_CCo, GetType(String))
                workers.Rows.Add("W1", "D1", "C1")
                editor._grid1.DataSource = workers
                Dim centres As New DataTable
                centres.Columns.Add("codcco", GetType(Integer))
                centres.Rows.Add(5)
                editor.experiencia_laboral.Properties.DataSource = centres
                editor.experiencia_laboral.Properties.ValueMember = "codcco"
                editor.experiencia_laboral.EditValue = 5
                AnsweringMessageBoxes(Sub() Open(dialog))
                ' The query the lookup keeps lists the region rows.
                Dim names As New List(Of String)
                Using connection As New OleDbConnection(DataAccess2.ConnectionString)
                    connection.Open()
                    Using command As New OleDbCommand(CStr(dialog.LookupEdit.Tag), connection), reader = command.ExecuteReader()
                        While reader.Read()
                            names.Add(reader.GetString(1))
                        End While
                    End Using
                End Using
                Assert.Equal({"North"}, names.ToArray())
            End Using
        Finally
            ServiceRegistry.SetRecordEditForm2(saved)
        End Try
    End Sub

    <Fact>
    Public Sub DataEntryForm2SaveDeletesTheDetailRowsDeletedInTheSecondGrid()
        Using form As New DataEntryForm2(False)
            ' Detail row 7 deleted in the second grid; no master row deleted.
            Dim field = Function(name As String) GetType(DataEntryForm2).GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            CType(field("DeletedKeys").GetValue(form), List(Of String)).Add("7")
            GetType(DataEntryForm2).GetMethod("BuildChildStatements", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, Nothing)
            ' One delete statement, on the detail table (a hidden name: its number), for key 7.
            Dim statement = Assert.Single(CType(field("SaveParameters").GetValue(form), List(Of String)))
            Assert.Contains("-1142040745", statement)
            Assert.EndsWith("7", statement)
        End Using
    End Sub

    <Fact>
    Public Sub DataEntryForm2CountsADetailRowDeletionAsAPendingChange()
        Using form As New DataEntryForm2(False)
            ' Only detail row 7 deleted in the second grid: nothing typed, no master row touched.
            Dim keys = GetType(DataEntryForm2).GetField("DeletedKeys", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            CType(keys.GetValue(form), List(Of String)).Add("7")
            Dim pending = GetType(DataEntryForm2).GetMethod("HasPendingChanges", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Assert.True(CBool(pending.Invoke(form, Nothing)))
        End Using
    End Sub

    <Fact>
    Public Sub DataEntryForm2StaysOpenWhenTheSaveOnClosingFails()
        ' The form's field layout and its two grids' tables (hidden names: their numbers).
        Run("CREATE TABLE ""-1144242247"" (Id INTEGER)", "CREATE TABLE ""-1144405830"" (Id INTEGER)", "CREATE TABLE ""-1142040745"" (Id INTEGER)")
        Dim form As New DataEntryForm2(False, 5)
        Try
            AnsweringMessageBoxes(Sub() Open(form))
            Assert.False(form.IsDisposed)
            form.OpeningDateEdit.EditValue = Date.Today
            form._descriptionTextEdit.Text = "Cheque book"
            form.TextEdit4.Text = "12"
            For Each lookUp In {form.LookUpBox, form._secondLookUp}
                lookUp.Properties.DataSource = New Integer() {1}
                lookUp.EditValue = 1
            Next
            ' Detail row 7 deleted; the record's update is made of hidden strings, which no
            ' database can run, so the save fails.
            Dim keys = GetType(DataEntryForm2).GetField("DeletedKeys", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            CType(keys.GetValue(form), List(Of String)).Add("7")
            AnsweringYes(Sub() form.Close())
            Application.DoEvents()
            Assert.False(form.IsDisposed)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub BatchEntryFormClosingDoesNotRunItsLoadAgain()
        ' With an empty database the load warns once and stops.
        Dim form As New BatchEntryForm()
        Assert.Equal(1, AnsweringMessageBoxes(Sub() Open(form)))
        Assert.Equal(0, AnsweringMessageBoxes(Sub() form.Close()))
    End Sub

    <Fact>
    Public Sub BatchPostingFormSetsUpItsListsWhenNoLevelIsStoredYet()
        Using form As New BatchPostingForm(String.Empty, New DataSet())
            AnsweringMessageBoxes(Sub() Open(form))
            ' The theme list, set up after the level, got its source.
            Assert.NotNull(form.ThemeChoice.Tag)
        End Using
    End Sub

    <Fact>
    Public Sub AppointmentEditFormReloadsOnceForEachCloseUpOfTheCustomerEditor()
        Run("CREATE TABLE ""-1144212402"" (Id INTEGER, Name TEXT)")
        Dim saved = ServiceRegistry.GetComponent76()
        Try
            Using scheduler As New Component76(), form As New AppointmentEditForm()
                ServiceRegistry.SetComponent76(scheduler)
                AnsweringMessageBoxes(Sub() Open(form))
                ' The grid's customer editor closing its list, as after a pick; each reload
                ' warns once here.
                Dim editor = GetType(AppointmentEditForm).GetField("_customerEditor", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form)
                Dim closeUp = GetType(DevExpress.XtraEditors.Repository.RepositoryItemPopupBase).GetMethod("RaiseCloseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Dim args = New DevExpress.XtraEditors.Controls.CloseUpEventArgs(Nothing, True)
                Assert.Equal(1, AnsweringMessageBoxes(Sub() closeUp.Invoke(editor, {editor, args})))
                Assert.Equal(1, AnsweringMessageBoxes(Sub() closeUp.Invoke(editor, {editor, args})))
            End Using
        Finally
            ServiceRegistry.SetComponent76(saved)
        End Try
    End Sub

    <Fact>
    Public Sub DataImportFormReadsTheTableLinesOfItsMappingFile()
        ' Table name, the key columns between the two "//" and the target between the percent
        ' signs, with a note after the pipe; then a line whose single percent sign names no target.
        Dim mappingFile = _path & ".map"
        File.WriteAllText(mappingFile, "Items//Code,Name//%Id%|note" & vbCrLf & "Prices // Code // 50% share" & vbCrLf)
        Using form As New DataImportForm()
            Dim read = GetType(DataImportForm).GetMethod("ImportFile", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Assert.True(CBool(read.Invoke(form, {mappingFile})))
            Dim tables = CType(GetType(DataImportForm).GetField("SourceTables", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form), IList)
            Dim field = Function(mapping As Object, name As String) mapping.GetType().GetField(name).GetValue(mapping)
            Assert.Equal(AppHelper.EnsureWrapped("Items"), field(tables(0), "JobId"))
            Assert.Equal("Code,Name", field(tables(0), "Comment"))
            Assert.Equal("Id", field(tables(0), "TargetName"))
            Assert.Equal("insert_manual", field(tables(1), "TargetName"))
        End Using
    End Sub

    <Fact>
    Public Sub DataGridForm31StaysOpenWhenTheRowInEditIsRejectedAsItCloses()
        Run("CREATE TABLE entries (Id INTEGER, DE INTEGER)")
        Dim form As New DataGridForm31("entries")
        Try
            AnsweringMessageBoxes(Sub() Open(form))
            ' The form's query is blank in its code, so the test gives the grid its rows.
            Dim rows As New DataTable
            rows.Columns.Add("Id", GetType(Integer))
            rows.Columns.Add("DE", GetType(Integer))
            rows.Rows.Add(1, 4)
            rows.Rows.Add(2, 5)
            rows.AcceptChanges()
            form.DataGrid.DataSource = rows
            Application.DoEvents()
            ' One entry changed, then the first row's DE cell cleared and still in edit.
            rows.Rows(1)("DE") = 6
            form.MainView.FocusedRowHandle = 0
            Dim edited = CType(form.MainView.GetRow(0), DataRowView)
            edited.BeginEdit()
            edited("DE") = DBNull.Value
            ' Yes to "save the changes?": the row in edit fails validation, so nothing is saved.
            AnsweringYes(Sub() form.Close())
            Application.DoEvents()
            Assert.False(form.IsDisposed)
            Assert.Equal(6, form.MainView.GetRowCellValue(1, "DE"))
        Finally
            AnsweringMessageBoxes(Sub() form.Dispose())
        End Try
    End Sub

    <Fact>
    Public Sub DataGridForm31StaysOpenWhenTheSaveOnClosingFails()
        ' The database refuses any change of the entries listed.
        Run("CREATE TABLE entries (Id INTEGER, DE INTEGER)",
            "CREATE TRIGGER entries_locked BEFORE UPDATE ON entries BEGIN SELECT RAISE(ABORT, 'locked'); END",
            "INSERT INTO entries VALUES (1, 4)")
        Dim form As New DataGridForm31("entries")
        Try
            AnsweringMessageBoxes(Sub() Open(form))
            ' The form's query is blank in its code, so the test gives the grid its rows.
            Dim rows As New DataTable
            rows.Columns.Add("Id", GetType(Integer))
            rows.Columns.Add("DE", GetType(Integer))
            rows.Rows.Add(1, 4)
            rows.AcceptChanges()
            form.DataGrid.DataSource = rows
            Application.DoEvents()
            AnsweringYes(Sub() BarButton(form, form.LoadItem.Caption).PerformClick())
            AssertClosingWaitsForTheSave(form, "entries_locked")
        Finally
            AnsweringMessageBoxes(Sub() form.Dispose())
        End Try
    End Sub

    <Fact>
    Public Sub DataEntryForm6ReadsUnicodeFilesInTheByteOrderTheirMarkGives()
        Dim file_ = _path & ".txt"
        For Each order In {Text.Encoding.BigEndianUnicode, Text.Encoding.Unicode, New Text.UTF32Encoding(True, True)}
            Dim mark = order.GetPreamble()
            File.WriteAllBytes(file_, mark.Concat(order.GetBytes("Name;Price")).ToArray())
            Assert.Equal("Name;Price", DataEntryForm6.DetectFileEncoding(file_).GetString(File.ReadAllBytes(file_).Skip(mark.Length).ToArray()))
        Next
    End Sub

    <Fact>
    Public Sub DataEntryForm6NumberAllNumbersItsOrderFieldsAfterItOpens()
        Using form As New DataEntryForm6()
            AnsweringMessageBoxes(Sub() Open(form))
            Dim numberAll = GetType(DataEntryForm6).GetMethod("OnNumberAllClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            numberAll.Invoke(form, {Nothing, EventArgs.Empty})
            ' The last of the 59 order fields.
            Assert.Equal(59, CInt(form.OrderEdit32.EditValue))
        End Using
    End Sub
End Class
