Partial Class AppHost
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents Button01 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SubMenu012 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Button02 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button032 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button05 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SubMenu02 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Button07 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button082 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button09 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SubItem122 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Button11 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button12 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button142 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button15 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button162 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button18 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button192 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button464 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button222 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshTimer2 As System.Windows.Forms.Timer
    Friend WithEvents StaticItem013 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents Button24 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button469 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button262 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button471 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button282 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button292 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button30 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SubMenu062 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Button31 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button32 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button342 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button35 As DevExpress.XtraBars.BarButtonItem
End Class
