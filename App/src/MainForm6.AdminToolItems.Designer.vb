Imports DevExpress.XtraBars

Partial NotInheritable Class AppHost
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents Button547 As BarButtonItem
    Friend WithEvents Button548 As BarButtonItem
    Friend WithEvents Button549 As BarButtonItem
    Friend WithEvents Button550 As BarButtonItem
    Friend WithEvents Button551 As BarButtonItem
    Friend WithEvents Button552 As BarButtonItem
    Friend WithEvents Button553 As BarButtonItem
    Friend WithEvents Button554 As BarButtonItem
    Friend WithEvents Button555 As BarButtonItem
    Friend WithEvents Button556 As BarButtonItem
    Friend WithEvents Button557 As BarButtonItem
    Friend WithEvents Button558 As BarButtonItem
    Friend WithEvents Button559 As BarButtonItem
    Friend WithEvents Button560 As BarButtonItem
    Friend WithEvents Button561 As BarButtonItem
    Friend WithEvents Button562 As BarButtonItem
    Friend WithEvents SubItem137 As BarSubItem
    Friend WithEvents Button563 As BarButtonItem
    Friend WithEvents Button564 As BarButtonItem
    Friend WithEvents Button565 As BarButtonItem
    Friend WithEvents Button566 As BarButtonItem
    Friend WithEvents Button567 As BarButtonItem
    Friend WithEvents Button568 As BarButtonItem
    Friend WithEvents SubItem138 As BarSubItem
    Friend WithEvents Button569 As BarButtonItem
    Friend WithEvents SubItem139 As BarSubItem
    Friend WithEvents Button570 As BarButtonItem
    Friend WithEvents Button571 As BarButtonItem
    Friend WithEvents SubItem140 As BarSubItem
    Friend WithEvents SubItem141 As BarSubItem
    Friend WithEvents Button572 As BarButtonItem
    Friend WithEvents Button573 As BarButtonItem
    Friend WithEvents Button574 As BarButtonItem
    Friend WithEvents Button575 As BarButtonItem
    Friend WithEvents Button576 As BarButtonItem
    Friend WithEvents Button577 As BarButtonItem
    Friend WithEvents SubItem142 As BarSubItem
    Friend WithEvents Button578 As BarButtonItem
    Friend WithEvents Button579 As BarButtonItem
    Friend WithEvents Button580 As BarButtonItem
    Friend WithEvents Button581 As BarButtonItem
    Friend WithEvents Button582 As BarButtonItem
    Friend WithEvents Button583 As BarButtonItem
End Class
