Partial Public NotInheritable Class AppHost

    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents Button297 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SubItem90 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents SubItem91 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Button298 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button299 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button300 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BeFormButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button3022 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button3032 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button304 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SubItem92 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Button305 As DevExpress.XtraBars.BarButtonItem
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
