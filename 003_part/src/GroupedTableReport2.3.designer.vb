Partial Public NotInheritable Class GroupedTableReport2
    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents DetailFirstRowFirstCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailFirstRowSecondCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailFirstRowThirdCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailFirstRowFourthCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailSecondRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents DetailSecondRowFirstCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailSecondRowSecondCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailSecondRowThirdCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailSecondRowFourthCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailThirdRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents DetailThirdRowFirstCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailThirdRowSecondCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailThirdRowThirdCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailThirdRowFourthCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailLabelOne As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabelTwo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabelThree As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabelFour As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabelFive As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabelSix As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabelSeven As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents BottomSeparatorLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents TopSeparatorLine As DevExpress.XtraReports.UI.XRLine
End Class
