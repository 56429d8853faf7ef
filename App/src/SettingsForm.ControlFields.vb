' Holds the settings form's DevExpress controls as Friend WithEvents fields of a sealed XtraForm:
' a BarManager with three bars, two button items and four dock controls, a two-page tab control,
' grouped text, lookup and label editors, and many buttons. The fields are Nothing until assigned,
' and because they are WithEvents, any Handles clause on them is reattached to whatever instance
' each field later receives. CancelButton is declared Shadows, so on this class the name refers to
' the SimpleButton and hides the inherited Form.CancelButton property, which stays reachable only
' through MyBase.
Partial Public NotInheritable Class SettingsForm
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents TopBar As DevExpress.XtraBars.Bar
    Friend WithEvents BottomBar As DevExpress.XtraBars.Bar
    Friend WithEvents SideBar As DevExpress.XtraBars.Bar
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MainTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents FirstTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SecondTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HelpButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DescriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NotesEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StatusEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReferenceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DetailLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SummaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BalanceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ReasonLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PeriodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SearchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OwnerEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InfoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContactEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionsGroup2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PhoneEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhoneLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EmailEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AddressEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CityEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PostalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PostalGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AttachmentPathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondContactEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PostalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CountryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CountryEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RegionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RegionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents YearLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SummaryGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents YearEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents QuantityEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PriceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PriceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TaxLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NoteEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StartLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EndLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EndEdit As DevExpress.XtraEditors.TextEdit

End Class
