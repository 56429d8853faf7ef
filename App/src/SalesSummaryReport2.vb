' Declares a sealed class whose parameterless constructor calls InitializeComponent.
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.Parameters

Public NotInheritable Class SalesSummaryReport2

    Sub New()
        InitializeComponent()
    End Sub
End Class
