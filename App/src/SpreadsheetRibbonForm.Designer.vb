<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial NotInheritable Class SpreadsheetRibbonForm
    Inherits DevExpress.XtraEditors.XtraForm

    Private _components As System.ComponentModel.IContainer

    Friend WithEvents _spreadsheetControl As DevExpress.XtraSpreadsheet.SpreadsheetControl

    Friend WithEvents _ribbonControl As DevExpress.XtraBars.Ribbon.RibbonControl

    Friend WithEvents _button01 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button02 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button03 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button04 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button05 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button06 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button07 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button08 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button09 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button10 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button11 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button12 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button13 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button14 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button15 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _group01 As DevExpress.XtraBars.BarButtonGroup

    Friend WithEvents _fontNameItem As DevExpress.XtraSpreadsheet.UI.ChangeFontNameItem

    Friend WithEvents _fontNameEdit As DevExpress.XtraEditors.Repository.RepositoryItemFontEdit

    Friend WithEvents _fontSizeItem As DevExpress.XtraSpreadsheet.UI.ChangeFontSizeItem

    Friend WithEvents _fontSizeEdit As DevExpress.XtraSpreadsheet.Design.RepositoryItemSpreadsheetFontSizeEdit

    Friend WithEvents _button16 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button17 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _group02 As DevExpress.XtraBars.BarButtonGroup

    Friend WithEvents _check01 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _check02 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _check03 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _check04 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _group03 As DevExpress.XtraBars.BarButtonGroup

    Friend WithEvents _subMenu01 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _button18 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button19 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button20 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button21 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button22 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button23 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button24 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button25 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button26 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button27 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button28 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button29 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button30 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _borderColorItem As DevExpress.XtraSpreadsheet.UI.ChangeBorderLineColorItem

    Friend WithEvents _borderStyleItem As DevExpress.XtraSpreadsheet.UI.ChangeBorderLineStyleItem

    Friend WithEvents _galleryDropDown01 As DevExpress.XtraBars.Commands.CommandBarGalleryDropDown

    Friend WithEvents _group04 As DevExpress.XtraBars.BarButtonGroup

    Friend WithEvents _fillColorItem As DevExpress.XtraSpreadsheet.UI.ChangeCellFillColorItem

    Friend WithEvents _fontColorItem As DevExpress.XtraSpreadsheet.UI.ChangeFontColorItem

    Friend WithEvents _group05 As DevExpress.XtraBars.BarButtonGroup

    Friend WithEvents _check05 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _check06 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _check07 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _group06 As DevExpress.XtraBars.BarButtonGroup

    Friend WithEvents _check08 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _check09 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _check10 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _group07 As DevExpress.XtraBars.BarButtonGroup

    Friend WithEvents _button31 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button32 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _check11 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _subMenu02 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _check12 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _button33 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button34 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button35 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _group08 As DevExpress.XtraBars.BarButtonGroup

    Friend WithEvents _numberFormatItem As DevExpress.XtraSpreadsheet.UI.ChangeNumberFormatItem

    Friend WithEvents _popupGalleryEdit As DevExpress.XtraEditors.Repository.RepositoryItemPopupGalleryEdit

    Friend WithEvents _group09 As DevExpress.XtraBars.BarButtonGroup

    Friend WithEvents _subMenu03 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _button36 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button37 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button38 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button39 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button40 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button41 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button42 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button43 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _group10 As DevExpress.XtraBars.BarButtonGroup

    Friend WithEvents _button44 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button45 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _subMenu04 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _subMenu05 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _button46 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button47 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button48 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button49 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button50 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button51 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button52 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _subMenu06 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _button53 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button54 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button55 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button56 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button57 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button58 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _galleryButton01 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem

    Friend WithEvents _galleryDropDown02 As DevExpress.XtraBars.Commands.CommandBarGalleryDropDown

    Friend WithEvents _galleryButton02 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem

    Friend WithEvents _galleryDropDown03 As DevExpress.XtraBars.Commands.CommandBarGalleryDropDown

    Friend WithEvents _galleryButton03 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem

    Friend WithEvents _galleryDropDown04 As DevExpress.XtraBars.Commands.CommandBarGalleryDropDown

    Friend WithEvents _button59 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _subMenu07 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _button60 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button61 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button62 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _formatAsTableGallery As DevExpress.XtraSpreadsheet.UI.GalleryFormatAsTableItem

    Friend WithEvents _galleryDropDown05 As DevExpress.XtraBars.Commands.CommandBarGalleryDropDown

    Friend WithEvents _changeStyleGallery As DevExpress.XtraSpreadsheet.UI.GalleryChangeStyleItem

    Friend WithEvents _subMenu08 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _button63 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button64 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button65 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button66 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button67 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button68 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button69 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button70 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _subMenu09 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _button71 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button72 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button73 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button74 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button75 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button76 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _subMenu10 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _button77 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button78 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button79 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button80 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button81 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _subMenu11 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _button82 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button83 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button84 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button85 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button86 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button87 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button88 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button89 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _sheetTabColorItem As DevExpress.XtraSpreadsheet.UI.ChangeSheetTabColorItem

    Friend WithEvents _button90 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _check13 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _button91 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _subMenu12 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _button92 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button93 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button94 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button95 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button96 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _subMenu13 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _button97 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button98 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button99 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button100 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _subMenu14 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _button101 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button102 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button103 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button104 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button105 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button106 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _subMenu15 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _button107 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button108 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _check14 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _button109 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button110 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _subMenu16 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _button111 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button112 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button113 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button114 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button115 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button116 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button117 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button118 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button119 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button120 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _galleryButton04 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem

    Friend WithEvents _galleryDropDown06 As DevExpress.XtraBars.Commands.CommandBarGalleryDropDown

    Friend WithEvents _galleryButton05 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem

    Friend WithEvents _galleryDropDown07 As DevExpress.XtraBars.Commands.CommandBarGalleryDropDown

    Friend WithEvents _galleryButton06 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem

    Friend WithEvents _galleryDropDown08 As DevExpress.XtraBars.Commands.CommandBarGalleryDropDown

    Friend WithEvents _galleryButton07 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem

    Friend WithEvents _galleryDropDown09 As DevExpress.XtraBars.Commands.CommandBarGalleryDropDown

    Friend WithEvents _galleryButton08 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem

    Friend WithEvents _galleryDropDown10 As DevExpress.XtraBars.Commands.CommandBarGalleryDropDown

    Friend WithEvents _galleryButton09 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem

    Friend WithEvents _galleryDropDown11 As DevExpress.XtraBars.Commands.CommandBarGalleryDropDown

    Friend WithEvents _galleryButton10 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem

    Friend WithEvents _galleryDropDown12 As DevExpress.XtraBars.Commands.CommandBarGalleryDropDown

    Friend WithEvents _button121 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button122 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _subMenu17 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _check15 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _check16 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _check17 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _button123 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _subMenu18 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _check18 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _check19 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _paperKindItem As DevExpress.XtraSpreadsheet.UI.PageSetupPaperKindItem

    Friend WithEvents _subMenu19 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _button124 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button125 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button126 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button127 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _check20 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _check21 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _check22 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _check23 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _subMenu20 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _button128 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button129 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _subMenu21 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _button130 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button131 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _subMenu22 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _financialFunctionsItem As DevExpress.XtraSpreadsheet.UI.FunctionsFinancialItem

    Friend WithEvents _logicalFunctionsItem As DevExpress.XtraSpreadsheet.UI.FunctionsLogicalItem

    Friend WithEvents _textFunctionsItem As DevExpress.XtraSpreadsheet.UI.FunctionsTextItem

    Friend WithEvents _dateTimeFunctionsItem As DevExpress.XtraSpreadsheet.UI.FunctionsDateAndTimeItem

    Friend WithEvents _lookupFunctionsItem As DevExpress.XtraSpreadsheet.UI.FunctionsLookupAndReferenceItem

    Friend WithEvents _mathFunctionsItem As DevExpress.XtraSpreadsheet.UI.FunctionsMathAndTrigonometryItem

    Friend WithEvents _subMenu23 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _statisticalFunctionsItem As DevExpress.XtraSpreadsheet.UI.FunctionsStatisticalItem

    Friend WithEvents _engineeringFunctionsItem As DevExpress.XtraSpreadsheet.UI.FunctionsEngineeringItem

    Friend WithEvents _informationFunctionsItem As DevExpress.XtraSpreadsheet.UI.FunctionsInformationItem

    Friend WithEvents _compatibilityFunctionsItem As DevExpress.XtraSpreadsheet.UI.FunctionsCompatibilityItem

    Friend WithEvents _webFunctionsItem As DevExpress.XtraSpreadsheet.UI.FunctionsWebItem

    Friend WithEvents _button132 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button133 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _definedNameList As DevExpress.XtraSpreadsheet.UI.DefinedNameListItem

    Friend WithEvents _button134 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _check24 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _subMenu24 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _check25 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _check26 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _button135 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button136 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _subMenu25 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _button137 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button138 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button139 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _subMenu26 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _button140 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button141 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _subMenu27 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _button142 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button143 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button144 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button145 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button146 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button147 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button148 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button149 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button150 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button151 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button152 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button153 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button154 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button155 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button156 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button157 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button158 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _subMenu28 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _button159 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button160 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button161 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button162 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button163 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button164 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button165 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _chartLayoutGallery As DevExpress.XtraSpreadsheet.UI.GalleryChartLayoutItem

    Friend WithEvents _chartStyleGallery As DevExpress.XtraSpreadsheet.UI.GalleryChartStyleItem

    Friend WithEvents _button166 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _subMenu29 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _galleryButton11 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem

    Friend WithEvents _galleryDropDown13 As DevExpress.XtraBars.Commands.CommandBarGalleryDropDown

    Friend WithEvents _galleryButton12 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem

    Friend WithEvents _galleryDropDown14 As DevExpress.XtraBars.Commands.CommandBarGalleryDropDown

    Friend WithEvents _subMenu30 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _galleryButton13 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem

    Friend WithEvents _galleryDropDown15 As DevExpress.XtraBars.Commands.CommandBarGalleryDropDown

    Friend WithEvents _galleryButton14 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem

    Friend WithEvents _galleryDropDown16 As DevExpress.XtraBars.Commands.CommandBarGalleryDropDown

    Friend WithEvents _galleryButton15 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem

    Friend WithEvents _galleryDropDown17 As DevExpress.XtraBars.Commands.CommandBarGalleryDropDown

    Friend WithEvents _subMenu31 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _galleryButton16 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem

    Friend WithEvents _galleryDropDown18 As DevExpress.XtraBars.Commands.CommandBarGalleryDropDown

    Friend WithEvents _galleryButton17 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem

    Friend WithEvents _galleryDropDown19 As DevExpress.XtraBars.Commands.CommandBarGalleryDropDown

    Friend WithEvents _galleryButton18 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem

    Friend WithEvents _galleryDropDown20 As DevExpress.XtraBars.Commands.CommandBarGalleryDropDown

    Friend WithEvents _galleryButton19 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem

    Friend WithEvents _galleryDropDown21 As DevExpress.XtraBars.Commands.CommandBarGalleryDropDown

    Friend WithEvents _galleryButton20 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem

    Friend WithEvents _galleryDropDown22 As DevExpress.XtraBars.Commands.CommandBarGalleryDropDown

    Friend WithEvents _galleryButton21 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem

    Friend WithEvents _galleryDropDown23 As DevExpress.XtraBars.Commands.CommandBarGalleryDropDown

    Friend WithEvents _galleryButton22 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem

    Friend WithEvents _galleryDropDown24 As DevExpress.XtraBars.Commands.CommandBarGalleryDropDown

    Friend WithEvents _renameTableCaptionItem As DevExpress.XtraSpreadsheet.UI.RenameTableItemCaption

    Friend WithEvents _renameTableItem As DevExpress.XtraSpreadsheet.UI.RenameTableItem

    Friend WithEvents _textEdit As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

    Friend WithEvents _check27 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _check28 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _check29 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _check30 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _check31 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _check32 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _check33 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _tableStylesGallery As DevExpress.XtraSpreadsheet.UI.GalleryTableStylesItem

    Friend WithEvents _button167 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button168 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button169 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button170 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button171 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button172 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button173 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _subMenu32 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _button174 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button175 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button176 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _subMenu33 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _button177 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button178 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _subMenu34 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _button179 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button180 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button181 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button182 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _subMenu35 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _button183 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button184 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button185 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button186 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _check34 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _check35 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _check36 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _subMenu36 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _button187 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button188 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button189 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _subMenu37 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _button190 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button191 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button192 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button193 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _subMenu38 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _button194 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button195 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button196 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button197 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button198 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _subMenu39 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem

    Friend WithEvents _button199 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _button200 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem

    Friend WithEvents _check37 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _check38 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _check39 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _check40 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem

    Friend WithEvents _pivotStylesGallery As DevExpress.XtraSpreadsheet.UI.GalleryPivotStylesItem

    Friend WithEvents _chartToolsCategory As DevExpress.XtraSpreadsheet.UI.ChartToolsRibbonPageCategory

    Friend WithEvents _chartsDesignPage As DevExpress.XtraSpreadsheet.UI.ChartsDesignRibbonPage

    Friend WithEvents _chartsDesignTypeGroup As DevExpress.XtraSpreadsheet.UI.ChartsDesignTypeRibbonPageGroup

    Friend WithEvents _chartsDesignDataGroup As DevExpress.XtraSpreadsheet.UI.ChartsDesignDataRibbonPageGroup

    Friend WithEvents _chartsDesignLayoutsGroup As DevExpress.XtraSpreadsheet.UI.ChartsDesignLayoutsRibbonPageGroup

    Friend WithEvents _chartsDesignStylesGroup As DevExpress.XtraSpreadsheet.UI.ChartsDesignStylesRibbonPageGroup

    Friend WithEvents _chartsDesignLocationGroup As DevExpress.XtraSpreadsheet.UI.ChartsDesignLocationRibbonPageGroup

    Friend WithEvents _chartsLayoutPage As DevExpress.XtraSpreadsheet.UI.ChartsLayoutRibbonPage

    Friend WithEvents _chartsLayoutAxesGroup As DevExpress.XtraSpreadsheet.UI.ChartsLayoutAxesRibbonPageGroup

    Friend WithEvents _chartsLayoutLabelsGroup As DevExpress.XtraSpreadsheet.UI.ChartsLayoutLabelsRibbonPageGroup

    Friend WithEvents _chartsLayoutAnalysisGroup As DevExpress.XtraSpreadsheet.UI.ChartsLayoutAnalysisRibbonPageGroup

    Friend WithEvents _chartsFormatPage As DevExpress.XtraSpreadsheet.UI.ChartsFormatRibbonPage

    Friend WithEvents _chartsFormatArrangeGroup As DevExpress.XtraSpreadsheet.UI.ChartsFormatArrangeRibbonPageGroup

    Friend WithEvents _tableToolsCategory As DevExpress.XtraSpreadsheet.UI.TableToolsRibbonPageCategory

    Friend WithEvents _tableToolsDesignPage As DevExpress.XtraSpreadsheet.UI.TableToolsDesignRibbonPage

    Friend WithEvents _tablePropertiesGroup As DevExpress.XtraSpreadsheet.UI.TablePropertiesRibbonPageGroup

    Friend WithEvents _tableToolsGroup As DevExpress.XtraSpreadsheet.UI.TableToolsRibbonPageGroup

    Friend WithEvents _tableStyleOptionsGroup As DevExpress.XtraSpreadsheet.UI.TableStyleOptionsRibbonPageGroup

    Friend WithEvents _tableStylesGroup As DevExpress.XtraSpreadsheet.UI.TableStylesRibbonPageGroup

    Friend WithEvents _drawingToolsCategory As DevExpress.XtraSpreadsheet.UI.DrawingToolsRibbonPageCategory

    Friend WithEvents _drawingFormatPage As DevExpress.XtraSpreadsheet.UI.DrawingFormatRibbonPage

    Friend WithEvents _drawingFormatArrangeGroup As DevExpress.XtraSpreadsheet.UI.DrawingFormatArrangeRibbonPageGroup

    Friend WithEvents _pictureToolsCategory As DevExpress.XtraSpreadsheet.UI.PictureToolsRibbonPageCategory

    Friend WithEvents _pictureFormatPage As DevExpress.XtraSpreadsheet.UI.PictureFormatRibbonPage

    Friend WithEvents _pictureFormatArrangeGroup As DevExpress.XtraSpreadsheet.UI.PictureFormatArrangeRibbonPageGroup

    Friend WithEvents _pivotTableToolsCategory As DevExpress.XtraSpreadsheet.UI.PivotTableToolsRibbonPageCategory

    Friend WithEvents _pivotTableAnalyzePage As DevExpress.XtraSpreadsheet.UI.PivotTableAnalyzeRibbonPage

    Friend WithEvents _pivotTableGroup As DevExpress.XtraSpreadsheet.UI.PivotTableAnalyzePivotTableRibbonPageGroup

    Friend WithEvents _pivotActiveFieldGroup As DevExpress.XtraSpreadsheet.UI.PivotTableAnalyzeActiveFieldRibbonPageGroup

    Friend WithEvents _pivotGroupingGroup As DevExpress.XtraSpreadsheet.UI.PivotTableAnalyzeGroupRibbonPageGroup

    Friend WithEvents _pivotDataGroup As DevExpress.XtraSpreadsheet.UI.PivotTableAnalyzeDataRibbonPageGroup

    Friend WithEvents _pivotActionsGroup As DevExpress.XtraSpreadsheet.UI.PivotTableAnalyzeActionsRibbonPageGroup

    Friend WithEvents _pivotCalculationsGroup As DevExpress.XtraSpreadsheet.UI.PivotTableAnalyzeCalculationsRibbonPageGroup

    Friend WithEvents _pivotShowGroup As DevExpress.XtraSpreadsheet.UI.PivotTableAnalyzeShowRibbonPageGroup

    Friend WithEvents _pivotTableDesignPage As DevExpress.XtraSpreadsheet.UI.PivotTableDesignRibbonPage

    Friend WithEvents _pivotLayoutGroup As DevExpress.XtraSpreadsheet.UI.PivotTableDesignLayoutRibbonPageGroup

    Friend WithEvents _pivotStyleOptionsGroup As DevExpress.XtraSpreadsheet.UI.PivotTableDesignPivotTableStyleOptionsRibbonPageGroup

    Friend WithEvents _pivotStylesGroup As DevExpress.XtraSpreadsheet.UI.PivotTableDesignPivotTableStylesRibbonPageGroup

    Friend WithEvents _filePage As DevExpress.XtraSpreadsheet.UI.FileRibbonPage

    Friend WithEvents _commonGroup As DevExpress.XtraSpreadsheet.UI.CommonRibbonPageGroup

    Friend WithEvents _infoGroup As DevExpress.XtraSpreadsheet.UI.InfoRibbonPageGroup

    Friend WithEvents _homePage As DevExpress.XtraSpreadsheet.UI.HomeRibbonPage

    Friend WithEvents _clipboardGroup As DevExpress.XtraSpreadsheet.UI.ClipboardRibbonPageGroup

    Friend WithEvents _fontGroup As DevExpress.XtraSpreadsheet.UI.FontRibbonPageGroup

    Friend WithEvents _alignmentGroup As DevExpress.XtraSpreadsheet.UI.AlignmentRibbonPageGroup

    Friend WithEvents _numberGroup As DevExpress.XtraSpreadsheet.UI.NumberRibbonPageGroup

    Friend WithEvents _stylesGroup As DevExpress.XtraSpreadsheet.UI.StylesRibbonPageGroup

    Friend WithEvents _cellsGroup As DevExpress.XtraSpreadsheet.UI.CellsRibbonPageGroup

    Friend WithEvents _editingGroup As DevExpress.XtraSpreadsheet.UI.EditingRibbonPageGroup

    Friend WithEvents _insertPage As DevExpress.XtraSpreadsheet.UI.InsertRibbonPage

    Friend WithEvents _tablesGroup As DevExpress.XtraSpreadsheet.UI.TablesRibbonPageGroup
End Class
