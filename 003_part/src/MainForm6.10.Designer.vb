Partial Public NotInheritable Class AppHost

    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents StaticItem012 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SubItem90 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents SubItem91 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents GetBarStatic13 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ScheduleStatusItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents StaticItem022 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbtnLock As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetMenuButton14 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetBarStatic11 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetBarStatic12 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SubItem92 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents GetBarStatic10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button306 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button307 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button308 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button309 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button310 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button311 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button3122 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button3132 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button314 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SubItem93 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Button315 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button316 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button317 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button318 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button319 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button320 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button321 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button3222 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SubItem94 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Button3232 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CorvWindowButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button325 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SubItem95 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Button326 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button327 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button328 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button329 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SubItem96 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Button330 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button331 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button3322 As DevExpress.XtraBars.BarButtonItem
End Class
