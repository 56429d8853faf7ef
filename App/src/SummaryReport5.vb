''' <summary>
''' The summary that ReportFilterForm17 and ReportParametersForm preview. Its layout is not in the source: this is the plainest report its callers need, which
''' shows the bound data and holds the parameters they set.
''' </summary>
Public NotInheritable Class SummaryReport5
    Inherits DevExpress.XtraReports.UI.XtraReport

    Public Sub New()
        Parameters.Add(New DevExpress.XtraReports.Parameters.Parameter() With {.Name = CallerVerifier.GetString2(-1144179718), .Visible = False})
        Parameters.Add(New DevExpress.XtraReports.Parameters.Parameter() With {.Name = CallerVerifier.GetString2(-1144180139), .Visible = False})
    End Sub
End Class
