Imports DevExpress.XtraBars

Partial Class AppHost
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents Button012 As BarButtonItem
    Friend WithEvents Button022 As BarButtonItem
    Friend WithEvents Button03 As BarButtonItem
    Friend WithEvents Button04 As BarButtonItem
    Friend WithEvents Button052 As BarButtonItem
    Friend WithEvents SubMenu01 As BarSubItem
    Friend WithEvents Button06 As BarButtonItem
    Friend WithEvents Button072 As BarButtonItem
    Friend WithEvents Button08 As BarButtonItem
    Friend WithEvents Button092 As BarButtonItem
    Friend WithEvents SubMenu022 As BarSubItem
    Friend WithEvents Button10 As BarButtonItem
    Friend WithEvents Button112 As BarButtonItem
    Friend WithEvents Button122 As BarButtonItem
    Friend WithEvents SubMenu03 As BarSubItem
    Friend WithEvents Button13 As BarButtonItem
    Friend WithEvents Button14 As BarButtonItem
    Friend WithEvents SubMenu04 As BarSubItem
    Friend WithEvents Button152 As BarButtonItem
    Friend WithEvents Button16 As BarButtonItem
    Friend WithEvents Button17 As BarButtonItem
    Friend WithEvents Button182 As BarButtonItem
    Friend WithEvents SubMenu05 As BarSubItem
    Friend WithEvents Button19 As BarButtonItem
    Friend WithEvents Button21 As BarButtonItem
    Friend WithEvents Button22 As BarButtonItem
    Friend WithEvents Button23 As BarButtonItem
    Friend WithEvents Button242 As BarButtonItem
    Friend WithEvents Button25 As BarButtonItem
    Friend WithEvents Button26 As BarButtonItem
    Friend WithEvents Button28 As BarButtonItem
    Friend WithEvents StaticItem01 As BarStaticItem
    Friend WithEvents StaticItem02 As BarStaticItem
    Friend WithEvents Button29 As BarButtonItem
    Friend WithEvents SubMenu06 As BarSubItem
    Friend WithEvents Button302 As BarButtonItem
    Friend WithEvents Button312 As BarButtonItem
    Friend WithEvents Button322 As BarButtonItem
    Friend WithEvents SubMenu07 As BarSubItem
    Friend WithEvents Button33 As BarButtonItem
    Friend WithEvents Button34 As BarButtonItem
End Class
