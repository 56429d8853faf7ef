' Defines a report type that cannot be inherited from, built on the DevExpress XtraReport class,
' whose shown behavior is limited to construction.
Imports DevExpress.Snap
Imports DevExpress.Snap.Core.API
Imports DevExpress.XtraCharts
Imports DevExpress.XtraPrinting.BarCode
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports System.Data.SqlClient
Imports System.Data.Common
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Spreadsheet
Imports DevExpress.Office

Partial Public NotInheritable Class ListingReport12
    Inherits DevExpress.XtraReports.UI.XtraReport

	''' <summary>
	''' Runs InitializeComponent on every construction, so its setup is done before the caller gets
	''' the instance.
	''' </summary>
	Public Sub New()
		InitializeComponent()
	End Sub

End Class
