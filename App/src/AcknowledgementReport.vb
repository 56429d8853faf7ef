' Constructing it runs base construction first, then InitializeComponent to set up the report.
Imports DevExpress.XtraReports.UI

Public NotInheritable Class AcknowledgementReport
    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub

End Class
