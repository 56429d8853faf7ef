Partial Public NotInheritable Class SpreadsheetRibbonForm
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        InitializeComponent()
    End Sub

    'XtraForm overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer


    ' No piece holds the designer's layout of this form: these are the controls its code uses, the
    ' bar items on the first bar, and the other controls in one scrolling panel.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me._spreadsheetControl = New DevExpress.XtraSpreadsheet.SpreadsheetControl()
        Me._ribbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me._button01 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button02 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button03 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button04 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button05 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button06 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button07 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button08 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button09 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button10 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button11 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button12 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button13 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button14 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button15 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._group01 = New DevExpress.XtraBars.BarButtonGroup()
        Me._fontNameItem = New DevExpress.XtraSpreadsheet.UI.ChangeFontNameItem()
        Me._fontNameEdit = New DevExpress.XtraEditors.Repository.RepositoryItemFontEdit()
        Me._fontSizeItem = New DevExpress.XtraSpreadsheet.UI.ChangeFontSizeItem()
        Me._fontSizeEdit = New DevExpress.XtraSpreadsheet.Design.RepositoryItemSpreadsheetFontSizeEdit()
        Me._button16 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button17 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._group02 = New DevExpress.XtraBars.BarButtonGroup()
        Me._check01 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._check02 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._check03 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._check04 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._group03 = New DevExpress.XtraBars.BarButtonGroup()
        Me._subMenu01 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._button18 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button19 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button20 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button21 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button22 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button23 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button24 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button25 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button26 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button27 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button28 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button29 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button30 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._borderColorItem = New DevExpress.XtraSpreadsheet.UI.ChangeBorderLineColorItem()
        Me._borderStyleItem = New DevExpress.XtraSpreadsheet.UI.ChangeBorderLineStyleItem()
        Me._galleryDropDown01 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown()
        Me._group04 = New DevExpress.XtraBars.BarButtonGroup()
        Me._fillColorItem = New DevExpress.XtraSpreadsheet.UI.ChangeCellFillColorItem()
        Me._fontColorItem = New DevExpress.XtraSpreadsheet.UI.ChangeFontColorItem()
        Me._group05 = New DevExpress.XtraBars.BarButtonGroup()
        Me._check05 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._check06 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._check07 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._group06 = New DevExpress.XtraBars.BarButtonGroup()
        Me._check08 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._check09 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._check10 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._group07 = New DevExpress.XtraBars.BarButtonGroup()
        Me._button31 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button32 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._check11 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._subMenu02 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._check12 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._button33 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button34 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button35 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._group08 = New DevExpress.XtraBars.BarButtonGroup()
        Me._numberFormatItem = New DevExpress.XtraSpreadsheet.UI.ChangeNumberFormatItem()
        Me._popupGalleryEdit = New DevExpress.XtraEditors.Repository.RepositoryItemPopupGalleryEdit()
        Me._group09 = New DevExpress.XtraBars.BarButtonGroup()
        Me._subMenu03 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._button36 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button37 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button38 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button39 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button40 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button41 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button42 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button43 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._group10 = New DevExpress.XtraBars.BarButtonGroup()
        Me._button44 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button45 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._subMenu04 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._subMenu05 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._button46 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button47 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button48 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button49 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button50 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button51 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button52 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._subMenu06 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._button53 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button54 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button55 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button56 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button57 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button58 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._galleryButton01 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem()
        Me._galleryDropDown02 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown()
        Me._galleryButton02 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem()
        Me._galleryDropDown03 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown()
        Me._galleryButton03 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem()
        Me._galleryDropDown04 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown()
        Me._button59 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._subMenu07 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._button60 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button61 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button62 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._formatAsTableGallery = New DevExpress.XtraSpreadsheet.UI.GalleryFormatAsTableItem()
        Me._galleryDropDown05 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown()
        Me._changeStyleGallery = New DevExpress.XtraSpreadsheet.UI.GalleryChangeStyleItem()
        Me._subMenu08 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._button63 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button64 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button65 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button66 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button67 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button68 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button69 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button70 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._subMenu09 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._button71 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button72 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button73 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button74 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button75 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button76 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._subMenu10 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._button77 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button78 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button79 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button80 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button81 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._subMenu11 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._button82 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button83 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button84 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button85 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button86 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button87 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button88 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button89 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._sheetTabColorItem = New DevExpress.XtraSpreadsheet.UI.ChangeSheetTabColorItem()
        Me._button90 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._check13 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._button91 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._subMenu12 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._button92 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button93 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button94 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button95 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button96 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._subMenu13 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._button97 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button98 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button99 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button100 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._subMenu14 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._button101 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button102 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button103 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button104 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button105 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button106 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._subMenu15 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._button107 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button108 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._check14 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._button109 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button110 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._subMenu16 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._button111 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button112 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button113 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button114 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button115 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button116 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button117 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button118 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button119 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button120 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._galleryButton04 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem()
        Me._galleryDropDown06 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown()
        Me._galleryButton05 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem()
        Me._galleryDropDown07 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown()
        Me._galleryButton06 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem()
        Me._galleryDropDown08 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown()
        Me._galleryButton07 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem()
        Me._galleryDropDown09 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown()
        Me._galleryButton08 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem()
        Me._galleryDropDown10 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown()
        Me._galleryButton09 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem()
        Me._galleryDropDown11 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown()
        Me._galleryButton10 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem()
        Me._galleryDropDown12 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown()
        Me._button121 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button122 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._subMenu17 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._check15 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._check16 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._check17 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._button123 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._subMenu18 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._check18 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._check19 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._paperKindItem = New DevExpress.XtraSpreadsheet.UI.PageSetupPaperKindItem()
        Me._subMenu19 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._button124 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button125 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button126 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button127 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._check20 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._check21 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._check22 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._check23 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._subMenu20 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._button128 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button129 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._subMenu21 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._button130 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button131 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._subMenu22 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._financialFunctionsItem = New DevExpress.XtraSpreadsheet.UI.FunctionsFinancialItem()
        Me._logicalFunctionsItem = New DevExpress.XtraSpreadsheet.UI.FunctionsLogicalItem()
        Me._textFunctionsItem = New DevExpress.XtraSpreadsheet.UI.FunctionsTextItem()
        Me._dateTimeFunctionsItem = New DevExpress.XtraSpreadsheet.UI.FunctionsDateAndTimeItem()
        Me._lookupFunctionsItem = New DevExpress.XtraSpreadsheet.UI.FunctionsLookupAndReferenceItem()
        Me._mathFunctionsItem = New DevExpress.XtraSpreadsheet.UI.FunctionsMathAndTrigonometryItem()
        Me._subMenu23 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._statisticalFunctionsItem = New DevExpress.XtraSpreadsheet.UI.FunctionsStatisticalItem()
        Me._engineeringFunctionsItem = New DevExpress.XtraSpreadsheet.UI.FunctionsEngineeringItem()
        Me._informationFunctionsItem = New DevExpress.XtraSpreadsheet.UI.FunctionsInformationItem()
        Me._compatibilityFunctionsItem = New DevExpress.XtraSpreadsheet.UI.FunctionsCompatibilityItem()
        Me._webFunctionsItem = New DevExpress.XtraSpreadsheet.UI.FunctionsWebItem()
        Me._button132 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button133 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._definedNameList = New DevExpress.XtraSpreadsheet.UI.DefinedNameListItem()
        Me._button134 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._check24 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._subMenu24 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._check25 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._check26 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._button135 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button136 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._subMenu25 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._button137 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button138 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button139 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._subMenu26 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._button140 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button141 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._subMenu27 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._button142 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button143 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button144 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button145 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button146 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button147 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button148 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button149 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button150 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button151 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button152 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button153 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button154 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button155 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button156 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button157 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button158 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._subMenu28 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._button159 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button160 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button161 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button162 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button163 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button164 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button165 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._chartLayoutGallery = New DevExpress.XtraSpreadsheet.UI.GalleryChartLayoutItem()
        Me._chartStyleGallery = New DevExpress.XtraSpreadsheet.UI.GalleryChartStyleItem()
        Me._button166 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._subMenu29 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._galleryButton11 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem()
        Me._galleryDropDown13 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown()
        Me._galleryButton12 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem()
        Me._galleryDropDown14 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown()
        Me._subMenu30 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._galleryButton13 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem()
        Me._galleryDropDown15 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown()
        Me._galleryButton14 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem()
        Me._galleryDropDown16 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown()
        Me._galleryButton15 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem()
        Me._galleryDropDown17 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown()
        Me._subMenu31 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._galleryButton16 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem()
        Me._galleryDropDown18 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown()
        Me._galleryButton17 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem()
        Me._galleryDropDown19 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown()
        Me._galleryButton18 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem()
        Me._galleryDropDown20 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown()
        Me._galleryButton19 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem()
        Me._galleryDropDown21 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown()
        Me._galleryButton20 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem()
        Me._galleryDropDown22 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown()
        Me._galleryButton21 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem()
        Me._galleryDropDown23 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown()
        Me._galleryButton22 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonGalleryDropDownItem()
        Me._galleryDropDown24 = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown()
        Me._renameTableCaptionItem = New DevExpress.XtraSpreadsheet.UI.RenameTableItemCaption()
        Me._renameTableItem = New DevExpress.XtraSpreadsheet.UI.RenameTableItem()
        Me._textEdit = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me._check27 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._check28 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._check29 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._check30 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._check31 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._check32 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._check33 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._tableStylesGallery = New DevExpress.XtraSpreadsheet.UI.GalleryTableStylesItem()
        Me._button167 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button168 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button169 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button170 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button171 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button172 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button173 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._subMenu32 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._button174 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button175 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button176 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._subMenu33 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._button177 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button178 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._subMenu34 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._button179 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button180 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button181 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button182 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._subMenu35 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._button183 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button184 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button185 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button186 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._check34 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._check35 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._check36 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._subMenu36 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._button187 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button188 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button189 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._subMenu37 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._button190 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button191 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button192 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button193 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._subMenu38 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._button194 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button195 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button196 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button197 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button198 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._subMenu39 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me._button199 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._button200 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me._check37 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._check38 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._check39 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._check40 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me._pivotStylesGallery = New DevExpress.XtraSpreadsheet.UI.GalleryPivotStylesItem()
        Me._chartToolsCategory = New DevExpress.XtraSpreadsheet.UI.ChartToolsRibbonPageCategory()
        Me._chartsDesignPage = New DevExpress.XtraSpreadsheet.UI.ChartsDesignRibbonPage()
        Me._chartsDesignTypeGroup = New DevExpress.XtraSpreadsheet.UI.ChartsDesignTypeRibbonPageGroup()
        Me._chartsDesignDataGroup = New DevExpress.XtraSpreadsheet.UI.ChartsDesignDataRibbonPageGroup()
        Me._chartsDesignLayoutsGroup = New DevExpress.XtraSpreadsheet.UI.ChartsDesignLayoutsRibbonPageGroup()
        Me._chartsDesignStylesGroup = New DevExpress.XtraSpreadsheet.UI.ChartsDesignStylesRibbonPageGroup()
        Me._chartsDesignLocationGroup = New DevExpress.XtraSpreadsheet.UI.ChartsDesignLocationRibbonPageGroup()
        Me._chartsLayoutPage = New DevExpress.XtraSpreadsheet.UI.ChartsLayoutRibbonPage()
        Me._chartsLayoutAxesGroup = New DevExpress.XtraSpreadsheet.UI.ChartsLayoutAxesRibbonPageGroup()
        Me._chartsLayoutLabelsGroup = New DevExpress.XtraSpreadsheet.UI.ChartsLayoutLabelsRibbonPageGroup()
        Me._chartsLayoutAnalysisGroup = New DevExpress.XtraSpreadsheet.UI.ChartsLayoutAnalysisRibbonPageGroup()
        Me._chartsFormatPage = New DevExpress.XtraSpreadsheet.UI.ChartsFormatRibbonPage()
        Me._chartsFormatArrangeGroup = New DevExpress.XtraSpreadsheet.UI.ChartsFormatArrangeRibbonPageGroup()
        Me._tableToolsCategory = New DevExpress.XtraSpreadsheet.UI.TableToolsRibbonPageCategory()
        Me._tableToolsDesignPage = New DevExpress.XtraSpreadsheet.UI.TableToolsDesignRibbonPage()
        Me._tablePropertiesGroup = New DevExpress.XtraSpreadsheet.UI.TablePropertiesRibbonPageGroup()
        Me._tableToolsGroup = New DevExpress.XtraSpreadsheet.UI.TableToolsRibbonPageGroup()
        Me._tableStyleOptionsGroup = New DevExpress.XtraSpreadsheet.UI.TableStyleOptionsRibbonPageGroup()
        Me._tableStylesGroup = New DevExpress.XtraSpreadsheet.UI.TableStylesRibbonPageGroup()
        Me._drawingToolsCategory = New DevExpress.XtraSpreadsheet.UI.DrawingToolsRibbonPageCategory()
        Me._drawingFormatPage = New DevExpress.XtraSpreadsheet.UI.DrawingFormatRibbonPage()
        Me._drawingFormatArrangeGroup = New DevExpress.XtraSpreadsheet.UI.DrawingFormatArrangeRibbonPageGroup()
        Me._pictureToolsCategory = New DevExpress.XtraSpreadsheet.UI.PictureToolsRibbonPageCategory()
        Me._pictureFormatPage = New DevExpress.XtraSpreadsheet.UI.PictureFormatRibbonPage()
        Me._pictureFormatArrangeGroup = New DevExpress.XtraSpreadsheet.UI.PictureFormatArrangeRibbonPageGroup()
        Me._pivotTableToolsCategory = New DevExpress.XtraSpreadsheet.UI.PivotTableToolsRibbonPageCategory()
        Me._pivotTableAnalyzePage = New DevExpress.XtraSpreadsheet.UI.PivotTableAnalyzeRibbonPage()
        Me._pivotTableGroup = New DevExpress.XtraSpreadsheet.UI.PivotTableAnalyzePivotTableRibbonPageGroup()
        Me._pivotActiveFieldGroup = New DevExpress.XtraSpreadsheet.UI.PivotTableAnalyzeActiveFieldRibbonPageGroup()
        Me._pivotGroupingGroup = New DevExpress.XtraSpreadsheet.UI.PivotTableAnalyzeGroupRibbonPageGroup()
        Me._pivotDataGroup = New DevExpress.XtraSpreadsheet.UI.PivotTableAnalyzeDataRibbonPageGroup()
        Me._pivotActionsGroup = New DevExpress.XtraSpreadsheet.UI.PivotTableAnalyzeActionsRibbonPageGroup()
        Me._pivotCalculationsGroup = New DevExpress.XtraSpreadsheet.UI.PivotTableAnalyzeCalculationsRibbonPageGroup()
        Me._pivotShowGroup = New DevExpress.XtraSpreadsheet.UI.PivotTableAnalyzeShowRibbonPageGroup()
        Me._pivotTableDesignPage = New DevExpress.XtraSpreadsheet.UI.PivotTableDesignRibbonPage()
        Me._pivotLayoutGroup = New DevExpress.XtraSpreadsheet.UI.PivotTableDesignLayoutRibbonPageGroup()
        Me._pivotStyleOptionsGroup = New DevExpress.XtraSpreadsheet.UI.PivotTableDesignPivotTableStyleOptionsRibbonPageGroup()
        Me._pivotStylesGroup = New DevExpress.XtraSpreadsheet.UI.PivotTableDesignPivotTableStylesRibbonPageGroup()
        Me._filePage = New DevExpress.XtraSpreadsheet.UI.FileRibbonPage()
        Me._commonGroup = New DevExpress.XtraSpreadsheet.UI.CommonRibbonPageGroup()
        Me._infoGroup = New DevExpress.XtraSpreadsheet.UI.InfoRibbonPageGroup()
        Me._homePage = New DevExpress.XtraSpreadsheet.UI.HomeRibbonPage()
        Me._clipboardGroup = New DevExpress.XtraSpreadsheet.UI.ClipboardRibbonPageGroup()
        Me._fontGroup = New DevExpress.XtraSpreadsheet.UI.FontRibbonPageGroup()
        Me._alignmentGroup = New DevExpress.XtraSpreadsheet.UI.AlignmentRibbonPageGroup()
        Me._numberGroup = New DevExpress.XtraSpreadsheet.UI.NumberRibbonPageGroup()
        Me._stylesGroup = New DevExpress.XtraSpreadsheet.UI.StylesRibbonPageGroup()
        Me._cellsGroup = New DevExpress.XtraSpreadsheet.UI.CellsRibbonPageGroup()
        Me._editingGroup = New DevExpress.XtraSpreadsheet.UI.EditingRibbonPageGroup()
        Me._insertPage = New DevExpress.XtraSpreadsheet.UI.InsertRibbonPage()
        Me._tablesGroup = New DevExpress.XtraSpreadsheet.UI.TablesRibbonPageGroup()
        Me.illustrationsGroup = New DevExpress.XtraSpreadsheet.UI.IllustrationsRibbonPageGroup()
        Me.chartsGroup = New DevExpress.XtraSpreadsheet.UI.ChartsRibbonPageGroup()
        Me.linksGroup = New DevExpress.XtraSpreadsheet.UI.LinksRibbonPageGroup()
        Me.symbolsGroup = New DevExpress.XtraSpreadsheet.UI.SymbolsRibbonPageGroup()
        Me.pageLayoutPage = New DevExpress.XtraSpreadsheet.UI.PageLayoutRibbonPage()
        Me.pageSetupGroup = New DevExpress.XtraSpreadsheet.UI.PageSetupRibbonPageGroup()
        Me.pageSetupShowGroup = New DevExpress.XtraSpreadsheet.UI.PageSetupShowRibbonPageGroup()
        Me.pageSetupPrintGroup = New DevExpress.XtraSpreadsheet.UI.PageSetupPrintRibbonPageGroup()
        Me.arrangeGroup = New DevExpress.XtraSpreadsheet.UI.ArrangeRibbonPageGroup()
        Me.formulasPage = New DevExpress.XtraSpreadsheet.UI.FormulasRibbonPage()
        Me.functionLibraryGroup = New DevExpress.XtraSpreadsheet.UI.FunctionLibraryRibbonPageGroup()
        Me.definedNamesGroup = New DevExpress.XtraSpreadsheet.UI.FormulaDefinedNamesRibbonPageGroup()
        Me.formulaAuditingGroup = New DevExpress.XtraSpreadsheet.UI.FormulaAuditingRibbonPageGroup()
        Me.formulaCalculationGroup = New DevExpress.XtraSpreadsheet.UI.FormulaCalculationRibbonPageGroup()
        Me.dataPage = New DevExpress.XtraSpreadsheet.UI.DataRibbonPage()
        Me.sortAndFilterGroup = New DevExpress.XtraSpreadsheet.UI.SortAndFilterRibbonPageGroup()
        Me.dataToolsGroup = New DevExpress.XtraSpreadsheet.UI.DataToolsRibbonPageGroup()
        Me.outlineGroup = New DevExpress.XtraSpreadsheet.UI.OutlineRibbonPageGroup()
        Me.reviewPage = New DevExpress.XtraSpreadsheet.UI.ReviewRibbonPage()
        Me.commentsGroup = New DevExpress.XtraSpreadsheet.UI.CommentsRibbonPageGroup()
        Me.changesGroup = New DevExpress.XtraSpreadsheet.UI.ChangesRibbonPageGroup()
        Me.viewPage = New DevExpress.XtraSpreadsheet.UI.ViewRibbonPage()
        Me.showGroup = New DevExpress.XtraSpreadsheet.UI.ShowRibbonPageGroup()
        Me.zoomGroup = New DevExpress.XtraSpreadsheet.UI.ZoomRibbonPageGroup()
        Me.windowGroup = New DevExpress.XtraSpreadsheet.UI.WindowRibbonPageGroup()
        Me.barController = New DevExpress.XtraSpreadsheet.UI.SpreadsheetBarController()
        Me._ribbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me._button01, Me._button02, Me._button03, Me._button04, Me._button05, Me._button06,
            Me._button07, Me._button08, Me._button09, Me._button10, Me._button11, Me._button12,
            Me._button13, Me._button14, Me._button15, Me._group01, Me._fontNameItem, Me._fontSizeItem,
            Me._button16, Me._button17, Me._group02, Me._check01, Me._check02, Me._check03,
            Me._check04, Me._group03, Me._subMenu01, Me._button18, Me._button19, Me._button20,
            Me._button21, Me._button22, Me._button23, Me._button24, Me._button25, Me._button26,
            Me._button27, Me._button28, Me._button29, Me._button30, Me._borderColorItem, Me._borderStyleItem,
            Me._group04, Me._fillColorItem, Me._fontColorItem, Me._group05, Me._check05, Me._check06,
            Me._check07, Me._group06, Me._check08, Me._check09, Me._check10, Me._group07,
            Me._button31, Me._button32, Me._check11, Me._subMenu02, Me._check12, Me._button33,
            Me._button34, Me._button35, Me._group08, Me._numberFormatItem, Me._group09, Me._subMenu03,
            Me._button36, Me._button37, Me._button38, Me._button39, Me._button40, Me._button41,
            Me._button42, Me._button43, Me._group10, Me._button44, Me._button45, Me._subMenu04,
            Me._subMenu05, Me._button46, Me._button47, Me._button48, Me._button49, Me._button50,
            Me._button51, Me._button52, Me._subMenu06, Me._button53, Me._button54, Me._button55,
            Me._button56, Me._button57, Me._button58, Me._galleryButton01, Me._galleryButton02, Me._galleryButton03,
            Me._button59, Me._subMenu07, Me._button60, Me._button61, Me._button62, Me._formatAsTableGallery,
            Me._changeStyleGallery, Me._subMenu08, Me._button63, Me._button64, Me._button65, Me._button66,
            Me._button67, Me._button68, Me._button69, Me._button70, Me._subMenu09, Me._button71,
            Me._button72, Me._button73, Me._button74, Me._button75, Me._button76, Me._subMenu10,
            Me._button77, Me._button78, Me._button79, Me._button80, Me._button81, Me._subMenu11,
            Me._button82, Me._button83, Me._button84, Me._button85, Me._button86, Me._button87,
            Me._button88, Me._button89, Me._sheetTabColorItem, Me._button90, Me._check13, Me._button91,
            Me._subMenu12, Me._button92, Me._button93, Me._button94, Me._button95, Me._button96,
            Me._subMenu13, Me._button97, Me._button98, Me._button99, Me._button100, Me._subMenu14,
            Me._button101, Me._button102, Me._button103, Me._button104, Me._button105, Me._button106,
            Me._subMenu15, Me._button107, Me._button108, Me._check14, Me._button109, Me._button110,
            Me._subMenu16, Me._button111, Me._button112, Me._button113, Me._button114, Me._button115,
            Me._button116, Me._button117, Me._button118, Me._button119, Me._button120, Me._galleryButton04,
            Me._galleryButton05, Me._galleryButton06, Me._galleryButton07, Me._galleryButton08, Me._galleryButton09, Me._galleryButton10,
            Me._button121, Me._button122, Me._subMenu17, Me._check15, Me._check16, Me._check17,
            Me._button123, Me._subMenu18, Me._check18, Me._check19, Me._paperKindItem, Me._subMenu19,
            Me._button124, Me._button125, Me._button126, Me._button127, Me._check20, Me._check21,
            Me._check22, Me._check23, Me._subMenu20, Me._button128, Me._button129, Me._subMenu21,
            Me._button130, Me._button131, Me._subMenu22, Me._financialFunctionsItem, Me._logicalFunctionsItem, Me._textFunctionsItem,
            Me._dateTimeFunctionsItem, Me._lookupFunctionsItem, Me._mathFunctionsItem, Me._subMenu23, Me._statisticalFunctionsItem, Me._engineeringFunctionsItem,
            Me._informationFunctionsItem, Me._compatibilityFunctionsItem, Me._webFunctionsItem, Me._button132, Me._button133, Me._definedNameList,
            Me._button134, Me._check24, Me._subMenu24, Me._check25, Me._check26, Me._button135,
            Me._button136, Me._subMenu25, Me._button137, Me._button138, Me._button139, Me._subMenu26,
            Me._button140, Me._button141, Me._subMenu27, Me._button142, Me._button143, Me._button144,
            Me._button145, Me._button146, Me._button147, Me._button148, Me._button149, Me._button150,
            Me._button151, Me._button152, Me._button153, Me._button154, Me._button155, Me._button156,
            Me._button157, Me._button158, Me._subMenu28, Me._button159, Me._button160, Me._button161,
            Me._button162, Me._button163, Me._button164, Me._button165, Me._chartLayoutGallery, Me._chartStyleGallery,
            Me._button166, Me._subMenu29, Me._galleryButton11, Me._galleryButton12, Me._subMenu30, Me._galleryButton13,
            Me._galleryButton14, Me._galleryButton15, Me._subMenu31, Me._galleryButton16, Me._galleryButton17, Me._galleryButton18,
            Me._galleryButton19, Me._galleryButton20, Me._galleryButton21, Me._galleryButton22, Me._renameTableCaptionItem, Me._renameTableItem,
            Me._check27, Me._check28, Me._check29, Me._check30, Me._check31, Me._check32,
            Me._check33, Me._tableStylesGallery, Me._button167, Me._button168, Me._button169, Me._button170,
            Me._button171, Me._button172, Me._button173, Me._subMenu32, Me._button174, Me._button175,
            Me._button176, Me._subMenu33, Me._button177, Me._button178, Me._subMenu34, Me._button179,
            Me._button180, Me._button181, Me._button182, Me._subMenu35, Me._button183, Me._button184,
            Me._button185, Me._button186, Me._check34, Me._check35, Me._check36, Me._subMenu36,
            Me._button187, Me._button188, Me._button189, Me._subMenu37, Me._button190, Me._button191,
            Me._button192, Me._button193, Me._subMenu38, Me._button194, Me._button195, Me._button196,
            Me._button197, Me._button198, Me._subMenu39, Me._button199, Me._button200, Me._check37,
            Me._check38, Me._check39, Me._check40, Me._pivotStylesGallery})
        Me._chartsDesignTypeGroup.ItemLinks.AddRange(New DevExpress.XtraBars.BarItem() {Me._button01, Me._button02, Me._button03, Me._button04, Me._button05, Me._button06,
            Me._button07, Me._button08, Me._button09, Me._button10, Me._button11, Me._button12,
            Me._button13, Me._button14, Me._button15, Me._group01, Me._fontNameItem, Me._fontSizeItem,
            Me._button16, Me._button17, Me._group02, Me._check01, Me._check02, Me._check03,
            Me._check04, Me._group03, Me._subMenu01, Me._button18, Me._button19, Me._button20,
            Me._button21, Me._button22, Me._button23, Me._button24, Me._button25, Me._button26,
            Me._button27, Me._button28, Me._button29, Me._button30, Me._borderColorItem, Me._borderStyleItem,
            Me._group04, Me._fillColorItem, Me._fontColorItem, Me._group05, Me._check05, Me._check06,
            Me._check07, Me._group06, Me._check08, Me._check09, Me._check10, Me._group07,
            Me._button31, Me._button32, Me._check11, Me._subMenu02, Me._check12, Me._button33,
            Me._button34, Me._button35, Me._group08, Me._numberFormatItem, Me._group09, Me._subMenu03,
            Me._button36, Me._button37, Me._button38, Me._button39, Me._button40, Me._button41,
            Me._button42, Me._button43, Me._group10, Me._button44, Me._button45, Me._subMenu04,
            Me._subMenu05, Me._button46, Me._button47, Me._button48, Me._button49, Me._button50,
            Me._button51, Me._button52, Me._subMenu06, Me._button53, Me._button54, Me._button55,
            Me._button56, Me._button57, Me._button58, Me._galleryButton01, Me._galleryButton02, Me._galleryButton03,
            Me._button59, Me._subMenu07, Me._button60, Me._button61, Me._button62, Me._formatAsTableGallery,
            Me._changeStyleGallery, Me._subMenu08, Me._button63, Me._button64, Me._button65, Me._button66,
            Me._button67, Me._button68, Me._button69, Me._button70, Me._subMenu09, Me._button71,
            Me._button72, Me._button73, Me._button74, Me._button75, Me._button76, Me._subMenu10,
            Me._button77, Me._button78, Me._button79, Me._button80, Me._button81, Me._subMenu11,
            Me._button82, Me._button83, Me._button84, Me._button85, Me._button86, Me._button87,
            Me._button88, Me._button89, Me._sheetTabColorItem, Me._button90, Me._check13, Me._button91,
            Me._subMenu12, Me._button92, Me._button93, Me._button94, Me._button95, Me._button96,
            Me._subMenu13, Me._button97, Me._button98, Me._button99, Me._button100, Me._subMenu14,
            Me._button101, Me._button102, Me._button103, Me._button104, Me._button105, Me._button106,
            Me._subMenu15, Me._button107, Me._button108, Me._check14, Me._button109, Me._button110,
            Me._subMenu16, Me._button111, Me._button112, Me._button113, Me._button114, Me._button115,
            Me._button116, Me._button117, Me._button118, Me._button119, Me._button120, Me._galleryButton04,
            Me._galleryButton05, Me._galleryButton06, Me._galleryButton07, Me._galleryButton08, Me._galleryButton09, Me._galleryButton10,
            Me._button121, Me._button122, Me._subMenu17, Me._check15, Me._check16, Me._check17,
            Me._button123, Me._subMenu18, Me._check18, Me._check19, Me._paperKindItem, Me._subMenu19,
            Me._button124, Me._button125, Me._button126, Me._button127, Me._check20, Me._check21,
            Me._check22, Me._check23, Me._subMenu20, Me._button128, Me._button129, Me._subMenu21,
            Me._button130, Me._button131, Me._subMenu22, Me._financialFunctionsItem, Me._logicalFunctionsItem, Me._textFunctionsItem,
            Me._dateTimeFunctionsItem, Me._lookupFunctionsItem, Me._mathFunctionsItem, Me._subMenu23, Me._statisticalFunctionsItem, Me._engineeringFunctionsItem,
            Me._informationFunctionsItem, Me._compatibilityFunctionsItem, Me._webFunctionsItem, Me._button132, Me._button133, Me._definedNameList,
            Me._button134, Me._check24, Me._subMenu24, Me._check25, Me._check26, Me._button135,
            Me._button136, Me._subMenu25, Me._button137, Me._button138, Me._button139, Me._subMenu26,
            Me._button140, Me._button141, Me._subMenu27, Me._button142, Me._button143, Me._button144,
            Me._button145, Me._button146, Me._button147, Me._button148, Me._button149, Me._button150,
            Me._button151, Me._button152, Me._button153, Me._button154, Me._button155, Me._button156,
            Me._button157, Me._button158, Me._subMenu28, Me._button159, Me._button160, Me._button161,
            Me._button162, Me._button163, Me._button164, Me._button165, Me._chartLayoutGallery, Me._chartStyleGallery,
            Me._button166, Me._subMenu29, Me._galleryButton11, Me._galleryButton12, Me._subMenu30, Me._galleryButton13,
            Me._galleryButton14, Me._galleryButton15, Me._subMenu31, Me._galleryButton16, Me._galleryButton17, Me._galleryButton18,
            Me._galleryButton19, Me._galleryButton20, Me._galleryButton21, Me._galleryButton22, Me._renameTableCaptionItem, Me._renameTableItem,
            Me._check27, Me._check28, Me._check29, Me._check30, Me._check31, Me._check32,
            Me._check33, Me._tableStylesGallery, Me._button167, Me._button168, Me._button169, Me._button170,
            Me._button171, Me._button172, Me._button173, Me._subMenu32, Me._button174, Me._button175,
            Me._button176, Me._subMenu33, Me._button177, Me._button178, Me._subMenu34, Me._button179,
            Me._button180, Me._button181, Me._button182, Me._subMenu35, Me._button183, Me._button184,
            Me._button185, Me._button186, Me._check34, Me._check35, Me._check36, Me._subMenu36,
            Me._button187, Me._button188, Me._button189, Me._subMenu37, Me._button190, Me._button191,
            Me._button192, Me._button193, Me._subMenu38, Me._button194, Me._button195, Me._button196,
            Me._button197, Me._button198, Me._subMenu39, Me._button199, Me._button200, Me._check37,
            Me._check38, Me._check39, Me._check40, Me._pivotStylesGallery})
        Me._ribbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me._chartsDesignPage, Me._chartsLayoutPage, Me._chartsFormatPage, Me._tableToolsDesignPage, Me._drawingFormatPage, Me._pictureFormatPage,
            Me._pivotTableAnalyzePage, Me._pivotTableDesignPage, Me._filePage, Me._homePage, Me._insertPage, Me.pageLayoutPage,
            Me.formulasPage, Me.dataPage, Me.reviewPage, Me.viewPage})
        Me._chartsDesignPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me._chartsDesignTypeGroup, Me._chartsDesignDataGroup, Me._chartsDesignLayoutsGroup, Me._chartsDesignStylesGroup, Me._chartsDesignLocationGroup})
        Me._chartsLayoutPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me._chartsLayoutAxesGroup, Me._chartsLayoutLabelsGroup, Me._chartsLayoutAnalysisGroup})
        Me._chartsFormatPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me._chartsFormatArrangeGroup})
        Me._tableToolsDesignPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me._tablePropertiesGroup, Me._tableToolsGroup, Me._tableStyleOptionsGroup, Me._tableStylesGroup})
        Me._drawingFormatPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me._drawingFormatArrangeGroup})
        Me._pictureFormatPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me._pictureFormatArrangeGroup})
        Me._pivotTableAnalyzePage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me._pivotTableGroup, Me._pivotActiveFieldGroup, Me._pivotGroupingGroup, Me._pivotDataGroup, Me._pivotActionsGroup, Me._pivotCalculationsGroup,
            Me._pivotShowGroup})
        Me._pivotTableDesignPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me._pivotLayoutGroup, Me._pivotStyleOptionsGroup, Me._pivotStylesGroup})
        Me._filePage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me._commonGroup, Me._infoGroup})
        Me._homePage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me._clipboardGroup, Me._fontGroup, Me._alignmentGroup, Me._numberGroup, Me._stylesGroup, Me._cellsGroup,
            Me._editingGroup})
        Me._insertPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me._tablesGroup, Me.illustrationsGroup, Me.chartsGroup, Me.linksGroup, Me.symbolsGroup})
        Me.pageLayoutPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.pageSetupGroup, Me.pageSetupShowGroup, Me.pageSetupPrintGroup, Me.arrangeGroup})
        Me.formulasPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.functionLibraryGroup, Me.definedNamesGroup, Me.formulaAuditingGroup, Me.formulaCalculationGroup})
        Me.dataPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.sortAndFilterGroup, Me.dataToolsGroup, Me.outlineGroup})
        Me.reviewPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.commentsGroup, Me.changesGroup})
        Me.viewPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.showGroup, Me.zoomGroup, Me.windowGroup})
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.AutoScroll = True
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me._spreadsheetControl})
        Me.Controls.Add(layout)
        Me.Controls.Add(Me._ribbonControl)
        Me.ClientSize = New System.Drawing.Size(800, 600)
    End Sub
End Class
