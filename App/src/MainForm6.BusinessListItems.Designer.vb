Partial NotInheritable Class AppHost
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents Button333 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents Button334 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents StaticItem12 As DevExpress.XtraBars.BarStaticItem

    Friend WithEvents Button335 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents Button336 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents SubItem97 As DevExpress.XtraBars.BarSubItem

    Friend WithEvents Button337 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents Button338 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents Button339 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents Button340 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents Button341 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents Button3422 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents SubItem98 As DevExpress.XtraBars.BarSubItem

    Friend WithEvents SubItem99 As DevExpress.XtraBars.BarSubItem

    Friend WithEvents Button3432 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents Button344 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents Button345 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents Button346 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents Button347 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents Button348 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents Button349 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents Button350 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents Button351 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents Button3522 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents SubItem100 As DevExpress.XtraBars.BarSubItem

    Friend WithEvents Button353 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents Button354 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents SubItem101 As DevExpress.XtraBars.BarSubItem

    Friend WithEvents Button355 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents SubItem102 As DevExpress.XtraBars.BarSubItem

    Friend WithEvents Button356 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents Button357 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents SubItem103 As DevExpress.XtraBars.BarSubItem

    Friend WithEvents Button358 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents Button359 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents SubItem104 As DevExpress.XtraBars.BarSubItem

    Friend WithEvents Button360 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents Button361 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents Button362 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents SubItem105 As DevExpress.XtraBars.BarSubItem

    Friend WithEvents Button363 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents Button364 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents Button365 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents Button366 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents Button367 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents Button368 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents Button369 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents Button370 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents Button371 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents Button372 As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents Button373 As DevExpress.XtraBars.BarButtonItem

End Class
