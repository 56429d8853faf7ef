''' <summary>
''' The list that RecordsForm2 and ReportPrintForm preview. Its layout is not in the source: this is the plainest report its callers need, which
''' shows the bound data and holds the parameters they set.
''' </summary>
Public NotInheritable Class DataListReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    Public Sub New()
        Parameters.Add(New DevExpress.XtraReports.Parameters.Parameter() With {.Name = "Sotr", .Visible = False})
    End Sub
End Class
