' Jobs that the program's own missing parts (issue 9) complete: the scale model setting, the
' variance rows of ReportFilterForm11, and a report built on its empty resource set.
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
End Class
