Partial NotInheritable Class AppHost
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents Button516 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button517 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Timer6 As Timer
    Friend WithEvents AlertControl8 As DevExpress.XtraBars.Alerter.AlertControl
    Friend WithEvents Button518 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SubItem131 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Button519 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button520 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents EditItem1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents HyperLinkEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents HyperLinkEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents Button521 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SplashManager As DevExpress.XtraSplashScreen.SplashScreenManager
    Friend WithEvents AlertControl9 As DevExpress.XtraBars.Alerter.AlertControl
    Friend WithEvents SubItem132 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents SubItem133 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents SubItem134 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents SubItem135 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Button522 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button523 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button524 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button525 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button526 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button527 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button528 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button529 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button530 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button531 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button532 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button533 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button534 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button535 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button536 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button537 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button538 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button539 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button540 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button541 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SubItem136 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Button542 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button543 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button544 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button545 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Button546 As DevExpress.XtraBars.BarButtonItem
End Class
