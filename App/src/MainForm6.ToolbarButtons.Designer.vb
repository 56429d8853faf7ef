Imports DevExpress.XtraBars

Partial Public NotInheritable Class AppHost
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ToolbarButton1 As BarButtonItem

    Friend WithEvents ToolbarButton2 As BarButtonItem

    Friend WithEvents ToolbarButton3 As BarButtonItem

    Friend WithEvents ToolbarMenu1 As BarSubItem

    Friend WithEvents ToolbarMenu2 As BarSubItem

    Friend WithEvents Button2322 As BarButtonItem

    Friend WithEvents ToolbarButton5 As BarButtonItem

    Friend WithEvents Button234 As BarButtonItem

    Friend WithEvents ToolbarButton7 As BarButtonItem

    Friend WithEvents NotificationAlerter As DevExpress.XtraBars.Alerter.AlertControl

    Friend WithEvents ToolbarButton8 As BarButtonItem

    Friend WithEvents ToolbarButton9 As BarButtonItem

    Friend WithEvents ToolbarMenu3 As BarSubItem

    Friend WithEvents ToolbarButton102 As BarButtonItem

    Friend WithEvents ToolbarButton112 As BarButtonItem

    Friend WithEvents ToolbarMenu4 As BarSubItem

    Friend WithEvents ToolbarButton122 As BarButtonItem

    Friend WithEvents ToolbarButton132 As BarButtonItem

    Friend WithEvents ToolbarButton142 As BarButtonItem

    Friend WithEvents ToolbarButton15 As BarButtonItem

    Friend WithEvents ToolbarMenu5 As BarSubItem

    Friend WithEvents ToolbarMenu6 As BarSubItem

    Friend WithEvents ToolbarButton162 As BarButtonItem

    Friend WithEvents ToolbarButton17 As BarButtonItem

    Friend WithEvents ToolbarButton18 As BarButtonItem

    Friend WithEvents ToolbarButton192 As BarButtonItem

    Friend WithEvents ToolbarButton202 As BarButtonItem

    Friend WithEvents ToolbarButton212 As BarButtonItem

    Friend WithEvents ToolbarButton22 As BarButtonItem

    Friend WithEvents ToolbarButton232 As BarButtonItem

    Friend WithEvents ToolbarButton24 As BarButtonItem

    Friend WithEvents ToolbarButton25 As BarButtonItem

    Friend WithEvents ToolbarButton262 As BarButtonItem

    Friend WithEvents ToolbarButton272 As BarButtonItem

    Friend WithEvents ToolbarButton282 As BarButtonItem

    Friend WithEvents ToolbarMenu7 As BarSubItem

    Friend WithEvents Button257 As BarButtonItem

    Friend WithEvents ToolbarButton30 As BarButtonItem

    Friend WithEvents Button259 As BarButtonItem

    Friend WithEvents ToolbarButton32 As BarButtonItem

    Friend WithEvents Button261 As BarButtonItem

    Friend WithEvents Button2622 As BarButtonItem

    Friend WithEvents ToolbarMenu8 As BarSubItem

    Friend WithEvents ToolbarButton35 As BarButtonItem

End Class
