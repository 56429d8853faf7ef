' Jobs that the program's own parts missing from the source complete: the scale model setting, the
' variance rows of ReportFilterForm11, a report built on its empty resource set, and the update
' choice that the data-file check opens (ModeChoiceForm's job, done by LaunchChooserForm).
Public Class OwnPartsTests

    <Fact>
    Public Sub ScaleModelSettingConfiguresThePort()
        ' MainForm2 turns the "modelid" setting into a ScaleMode: a known model talks at 4800 baud,
        ' -1 (no model) leaves the port as it is.
        Dim known As New WeighingScale(CType(0, ScaleMode))
        Assert.Equal(4800, known.GetPort().BaudRate)
        Dim none As New WeighingScale(CType(-1, ScaleMode))
        Assert.Equal(New System.IO.Ports.SerialPort().BaudRate, none.GetPort().BaudRate)
    End Sub

    <Fact>
    Public Sub VarianceFilterPicksTheTwoRowsOfAnId()
        ' The column names are the hidden strings that ReportFilterForm11 uses, shown as numbers.
        Dim table As New System.Data.DataTable()
        table.Columns.Add("-1142992954", GetType(Integer))
        table.Columns.Add("-1142960523", GetType(Integer))
        table.Rows.Add(8, 1)
        table.Rows.Add(7, 2)
        table.Rows.Add(7, 1)
        Dim filter As New RowMatchFilter(Nothing)
        filter.RowId = 7
        filter = New RowMatchFilter(filter)
        Dim title = table.Rows.Cast(Of System.Data.DataRow)().FirstOrDefault(AddressOf filter.MatchesIdAndTitle)
        Dim label = table.Rows.Cast(Of System.Data.DataRow)().FirstOrDefault(AddressOf filter.MatchesIdAndLabel)
        Assert.Same(table.Rows(2), title)
        Assert.Same(table.Rows(1), label)
    End Sub

    <Fact>
    Public Sub ReportBuildsOnItsEmptyResourceSet()
        ' AcknowledgementReport's designer reads its data source schema through a
        ' ComponentResourceManager; the empty set gives Nothing instead of a missing resource.
        Using report As New AcknowledgementReport()
            Assert.Null(report.DataSourceSchema)
        End Using
    End Sub

    <Fact>
    Public Sub DataFileCheckOffersBothUpdatesWithTheirVersions()
        ' With the server's and this computer's version files both there, the check opens the
        ' choice owned by the main window, each button showing its file's version. The check reads
        ' the paths under hidden names (their numbers here), the choice under msfolder1/msfolder2.
        Dim settings = DataAccess.SettingsKey
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "OwnPartsTests-" & Guid.NewGuid().ToString("N"))).FullName
        DataAccess.SettingsKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\App.Tests.Update")
        Try
            For Each entry In {({"-1144011262", "msfolder1", "2.1"}), ({"-1144172690", "msfolder2", "2.0"})}
                Dim file_ = Path.Combine(folder, entry(1) & ".xml")
                File.WriteAllText(file_, "<app><versionapp>" & entry(2) & "</versionapp></app>")
                DataAccess.SettingsKey.SetValue(entry(0), file_)
                DataAccess.SettingsKey.SetValue(entry(1), file_)
            Next
            ProcessingState.CheckDataFiles()
            Dim choice = AppHost.AppHost.OwnedForms.OfType(Of LaunchChooserForm)().Single()
            Assert.Equal({"2.1", "2.0"}, {choice.sbtan.Text, choice.sbtab.Text})
            choice.Close()
        Finally
            DataAccess.SettingsKey.Close()
            DataAccess.SettingsKey = settings
            Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\App.Tests.Update")
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub ScaleShowsItsWeightWithoutWaitingForTheWindowsThread()
        ' The scale's handler writes from the serial thread while the window's thread may be
        ' waiting for that thread (closing the port): the write must not wait in turn.
        Dim scale As New WeighingScale(CType(0, ScaleMode))
        Using box As New System.Windows.Forms.TextBox()
            box.CreateControl()
            Dim serial As New System.Threading.Thread(Sub() scale.SetControlText("1250", box))
            serial.Start()
            Assert.True(serial.Join(5000))
            System.Windows.Forms.Application.DoEvents()
            Assert.Equal("1250", box.Text)
        End Using
    End Sub
End Class
