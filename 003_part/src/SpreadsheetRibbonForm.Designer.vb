<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial NotInheritable Class SpreadsheetRibbonForm
    Inherits DevExpress.XtraEditors.XtraForm

    Private _components As System.ComponentModel.IContainer





























































































































































































































































    Friend WithEvents _button141 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem


    Friend WithEvents _button142 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem



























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

































































































End Class
