' Partial, sealed DevExpress form that declares spreadsheet ribbon pages, page groups and a bar
' controller as event-capable fields, and attaches an empty handler to its own Load event.
Partial Public NotInheritable Class SpreadsheetRibbonForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each field is Friend WithEvents, so code in the same assembly can reach it and any method of
    ''' this class can attach to its events with a Handles clause; like any reference field, it
    ''' holds Nothing until something assigns it.
    ''' </summary>
    Friend WithEvents illustrationsGroup As DevExpress.XtraSpreadsheet.UI.IllustrationsRibbonPageGroup
    Friend WithEvents chartsGroup As DevExpress.XtraSpreadsheet.UI.ChartsRibbonPageGroup
    Friend WithEvents linksGroup As DevExpress.XtraSpreadsheet.UI.LinksRibbonPageGroup
    Friend WithEvents symbolsGroup As DevExpress.XtraSpreadsheet.UI.SymbolsRibbonPageGroup
    ''' <summary>
    ''' The fields appear in page order, with each ribbon page followed by the groups whose type
    ''' names match it; for example, the three page-setup groups and the arrange group follow the
    ''' page layout page.
    ''' </summary>
    Friend WithEvents pageLayoutPage As DevExpress.XtraSpreadsheet.UI.PageLayoutRibbonPage
    Friend WithEvents pageSetupGroup As DevExpress.XtraSpreadsheet.UI.PageSetupRibbonPageGroup
    Friend WithEvents pageSetupShowGroup As DevExpress.XtraSpreadsheet.UI.PageSetupShowRibbonPageGroup
    Friend WithEvents pageSetupPrintGroup As DevExpress.XtraSpreadsheet.UI.PageSetupPrintRibbonPageGroup
    Friend WithEvents arrangeGroup As DevExpress.XtraSpreadsheet.UI.ArrangeRibbonPageGroup
    Friend WithEvents formulasPage As DevExpress.XtraSpreadsheet.UI.FormulasRibbonPage
    Friend WithEvents functionLibraryGroup As DevExpress.XtraSpreadsheet.UI.FunctionLibraryRibbonPageGroup
    Friend WithEvents definedNamesGroup As DevExpress.XtraSpreadsheet.UI.FormulaDefinedNamesRibbonPageGroup
    Friend WithEvents formulaAuditingGroup As DevExpress.XtraSpreadsheet.UI.FormulaAuditingRibbonPageGroup
    Friend WithEvents formulaCalculationGroup As DevExpress.XtraSpreadsheet.UI.FormulaCalculationRibbonPageGroup
    Friend WithEvents dataPage As DevExpress.XtraSpreadsheet.UI.DataRibbonPage
    Friend WithEvents sortAndFilterGroup As DevExpress.XtraSpreadsheet.UI.SortAndFilterRibbonPageGroup
    Friend WithEvents dataToolsGroup As DevExpress.XtraSpreadsheet.UI.DataToolsRibbonPageGroup
    Friend WithEvents outlineGroup As DevExpress.XtraSpreadsheet.UI.OutlineRibbonPageGroup
    Friend WithEvents reviewPage As DevExpress.XtraSpreadsheet.UI.ReviewRibbonPage
    Friend WithEvents commentsGroup As DevExpress.XtraSpreadsheet.UI.CommentsRibbonPageGroup
    Friend WithEvents changesGroup As DevExpress.XtraSpreadsheet.UI.ChangesRibbonPageGroup
    Friend WithEvents viewPage As DevExpress.XtraSpreadsheet.UI.ViewRibbonPage
    Friend WithEvents showGroup As DevExpress.XtraSpreadsheet.UI.ShowRibbonPageGroup
    Friend WithEvents zoomGroup As DevExpress.XtraSpreadsheet.UI.ZoomRibbonPageGroup
    Friend WithEvents windowGroup As DevExpress.XtraSpreadsheet.UI.WindowRibbonPageGroup
    ''' <summary>
    ''' This DevExpress controller type ties ribbon bar items to a spreadsheet control's commands.
    ''' </summary>
    Friend WithEvents barController As DevExpress.XtraSpreadsheet.UI.SpreadsheetBarController

    ''' <summary>
    ''' Handles MyBase.Load runs this once, just before the form is first shown; the body is empty,
    ''' so loading does nothing beyond what the base form does.
    ''' </summary>
    Private Sub HandleFormEvent(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
End Class
