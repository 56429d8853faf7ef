' Declares a report class whose constructor does nothing except call InitializeComponent.
Imports DevExpress.XtraReports.UI

Public Class ParameterizedReport

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
