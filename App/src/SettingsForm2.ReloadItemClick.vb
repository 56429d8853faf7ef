' Handles a bar item click on this form by calling LoadConfigFile with False, and does nothing
' else.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.UserSkins
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Imaging
Imports DevExpress.XtraReports
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.XtraScheduler.Reporting
Imports DevExpress.XtraCharts

Partial Public NotInheritable Class SettingsForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The signature matches a DevExpress XtraBars ItemClick handler. Neither sender nor e is read,
    ''' so every item that routes here does the same thing.
    ''' </summary>
    Private Sub HandleItemClick2(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ' LoadConfigFile decides what False changes; this handler only passes it on.
        LoadConfigFile(False)
    End Sub
End Class
