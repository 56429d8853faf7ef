Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class DocumentEditorForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Windows Form Designer tarafından gerekli
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents _changeParagraphLineSpacingItem As DevExpress.XtraRichEdit.UI.ChangeParagraphLineSpacingItem
    Friend WithEvents _setSingleParagraphSpacingItem As DevExpress.XtraRichEdit.UI.SetSingleParagraphSpacingItem
    Friend WithEvents _setSesquialteralParagraphSpacingItem As DevExpress.XtraRichEdit.UI.SetSesquialteralParagraphSpacingItem
    Friend WithEvents _setDoubleParagraphSpacingItem As DevExpress.XtraRichEdit.UI.SetDoubleParagraphSpacingItem
    Friend WithEvents _showLineSpacingFormItem As DevExpress.XtraRichEdit.UI.ShowLineSpacingFormItem
    Friend WithEvents _addSpacingBeforeParagraphItem As DevExpress.XtraRichEdit.UI.AddSpacingBeforeParagraphItem
    Friend WithEvents _removeSpacingBeforeParagraphItem As DevExpress.XtraRichEdit.UI.RemoveSpacingBeforeParagraphItem
    Friend WithEvents _addSpacingAfterParagraphItem As DevExpress.XtraRichEdit.UI.AddSpacingAfterParagraphItem
    Friend WithEvents _removeSpacingAfterParagraphItem As DevExpress.XtraRichEdit.UI.RemoveSpacingAfterParagraphItem
    Friend WithEvents _changeParagraphBackColorItem As DevExpress.XtraRichEdit.UI.ChangeParagraphBackColorItem
    Friend WithEvents _galleryChangeStyleItem As DevExpress.XtraRichEdit.UI.GalleryChangeStyleItem
    Friend WithEvents _findItem As DevExpress.XtraRichEdit.UI.FindItem
    Friend WithEvents _replaceItem As DevExpress.XtraRichEdit.UI.ReplaceItem
    Friend WithEvents _fileRibbonPage As DevExpress.XtraRichEdit.UI.FileRibbonPage
    Friend WithEvents _commonRibbonPageGroup As DevExpress.XtraRichEdit.UI.CommonRibbonPageGroup
    Friend WithEvents _infoRibbonPageGroup As DevExpress.XtraRichEdit.UI.InfoRibbonPageGroup
    Friend WithEvents _homeRibbonPage As DevExpress.XtraRichEdit.UI.HomeRibbonPage
    Friend WithEvents _clipboardRibbonPageGroup As DevExpress.XtraRichEdit.UI.ClipboardRibbonPageGroup
    Friend WithEvents _fontRibbonPageGroup As DevExpress.XtraRichEdit.UI.FontRibbonPageGroup
    Friend WithEvents _paragraphRibbonPageGroup As DevExpress.XtraRichEdit.UI.ParagraphRibbonPageGroup
    Friend WithEvents _stylesRibbonPageGroup As DevExpress.XtraRichEdit.UI.StylesRibbonPageGroup
    Friend WithEvents _editingRibbonPageGroup As DevExpress.XtraRichEdit.UI.EditingRibbonPageGroup
    ''' <summary>
    ''' The bar controller connects the ribbon's rich-edit command items to the editor control. A
    ''' command item that is not registered with the controller is not bound to the editor, so new
    ''' items need to be added to it as well as to the ribbon.
    ''' </summary>
    Friend WithEvents _richEditBarController As DevExpress.XtraRichEdit.UI.RichEditBarController
    Friend WithEvents _insertPageBreakItem2 As DevExpress.XtraRichEdit.UI.InsertPageBreakItem2
    Friend WithEvents _insertTableItem As DevExpress.XtraRichEdit.UI.InsertTableItem
    Friend WithEvents _insertFloatingPictureItem As DevExpress.XtraRichEdit.UI.InsertFloatingPictureItem
    Friend WithEvents _insertBookmarkItem As DevExpress.XtraRichEdit.UI.InsertBookmarkItem
    Friend WithEvents _insertHyperlinkItem As DevExpress.XtraRichEdit.UI.InsertHyperlinkItem
    Friend WithEvents _editPageHeaderItem As DevExpress.XtraRichEdit.UI.EditPageHeaderItem
    Friend WithEvents _editPageFooterItem As DevExpress.XtraRichEdit.UI.EditPageFooterItem
    Friend WithEvents _insertPageNumberItem As DevExpress.XtraRichEdit.UI.InsertPageNumberItem
    Friend WithEvents _insertPageCountItem As DevExpress.XtraRichEdit.UI.InsertPageCountItem
    Friend WithEvents _insertTextBoxItem As DevExpress.XtraRichEdit.UI.InsertTextBoxItem
    Friend WithEvents _insertSymbolItem As DevExpress.XtraRichEdit.UI.InsertSymbolItem
    Friend WithEvents _switchToSimpleViewItem As DevExpress.XtraRichEdit.UI.SwitchToSimpleViewItem
    Friend WithEvents _switchToDraftViewItem As DevExpress.XtraRichEdit.UI.SwitchToDraftViewItem
    Friend WithEvents _switchToPrintLayoutViewItem As DevExpress.XtraRichEdit.UI.SwitchToPrintLayoutViewItem
    Friend WithEvents _toggleShowHorizontalRulerItem As DevExpress.XtraRichEdit.UI.ToggleShowHorizontalRulerItem
    Friend WithEvents _toggleShowVerticalRulerItem As DevExpress.XtraRichEdit.UI.ToggleShowVerticalRulerItem
    Friend WithEvents _zoomOutItem As DevExpress.XtraRichEdit.UI.ZoomOutItem
    Friend WithEvents _zoomInItem As DevExpress.XtraRichEdit.UI.ZoomInItem
    Friend WithEvents _toggleFirstRowItem As DevExpress.XtraRichEdit.UI.ToggleFirstRowItem
    Friend WithEvents _toggleLastRowItem As DevExpress.XtraRichEdit.UI.ToggleLastRowItem
    Friend WithEvents _toggleBandedRowsItem As DevExpress.XtraRichEdit.UI.ToggleBandedRowsItem
    Friend WithEvents _toggleFirstColumnItem As DevExpress.XtraRichEdit.UI.ToggleFirstColumnItem
    Friend WithEvents _toggleLastColumnItem As DevExpress.XtraRichEdit.UI.ToggleLastColumnItem
    Friend WithEvents _toggleBandedColumnsItem As DevExpress.XtraRichEdit.UI.ToggleBandedColumnsItem
    Friend WithEvents _galleryChangeTableStyleItem As DevExpress.XtraRichEdit.UI.GalleryChangeTableStyleItem
    Friend WithEvents _changeTableBorderLineStyleItem As DevExpress.XtraRichEdit.UI.ChangeTableBorderLineStyleItem
    ''' <summary>
    ''' This is the in-place editor for the table border line style item. Removing it leaves that
    ''' bar edit item without an editor.
    ''' </summary>
    Friend WithEvents _borderLineStyleRepository As DevExpress.XtraRichEdit.Forms.Design.RepositoryItemBorderLineStyle
    Friend WithEvents _changeTableBorderLineWeightItem As DevExpress.XtraRichEdit.UI.ChangeTableBorderLineWeightItem
    ''' <summary>
    ''' This is the in-place editor for the table border line weight item, paired with the item
    ''' declared just above it.
    ''' </summary>
    Friend WithEvents _borderLineWeightRepository As DevExpress.XtraRichEdit.Forms.Design.RepositoryItemBorderLineWeight
    Friend WithEvents _changeTableBorderColorItem As DevExpress.XtraRichEdit.UI.ChangeTableBorderColorItem
    Friend WithEvents _changeTableBordersItem As DevExpress.XtraRichEdit.UI.ChangeTableBordersItem
    Friend WithEvents _toggleTableCellsBottomBorderItem As DevExpress.XtraRichEdit.UI.ToggleTableCellsBottomBorderItem
    Friend WithEvents _toggleTableCellsTopBorderItem As DevExpress.XtraRichEdit.UI.ToggleTableCellsTopBorderItem
    Friend WithEvents _toggleTableCellsLeftBorderItem As DevExpress.XtraRichEdit.UI.ToggleTableCellsLeftBorderItem
    Friend WithEvents _toggleTableCellsRightBorderItem As DevExpress.XtraRichEdit.UI.ToggleTableCellsRightBorderItem
    Friend WithEvents _resetTableCellsAllBordersItem As DevExpress.XtraRichEdit.UI.ResetTableCellsAllBordersItem
    Friend WithEvents _toggleTableCellsAllBordersItem As DevExpress.XtraRichEdit.UI.ToggleTableCellsAllBordersItem
    Friend WithEvents _toggleTableCellsOutsideBorderItem As DevExpress.XtraRichEdit.UI.ToggleTableCellsOutsideBorderItem
    Friend WithEvents _toggleTableCellsInsideBorderItem As DevExpress.XtraRichEdit.UI.ToggleTableCellsInsideBorderItem
    Friend WithEvents _toggleTableCellsInsideHorizontalBorderItem As DevExpress.XtraRichEdit.UI.ToggleTableCellsInsideHorizontalBorderItem
    Friend WithEvents _toggleTableCellsInsideVerticalBorderItem As DevExpress.XtraRichEdit.UI.ToggleTableCellsInsideVerticalBorderItem
    Friend WithEvents _toggleShowTableGridLinesItem As DevExpress.XtraRichEdit.UI.ToggleShowTableGridLinesItem
    Friend WithEvents _changeTableCellsShadingItem As DevExpress.XtraRichEdit.UI.ChangeTableCellsShadingItem
    Friend WithEvents _selectTableElementsItem As DevExpress.XtraRichEdit.UI.SelectTableElementsItem
    Friend WithEvents _selectTableCellItem As DevExpress.XtraRichEdit.UI.SelectTableCellItem
    Friend WithEvents _selectTableColumnItem As DevExpress.XtraRichEdit.UI.SelectTableColumnItem
    Friend WithEvents _selectTableRowItem As DevExpress.XtraRichEdit.UI.SelectTableRowItem
    Friend WithEvents _selectTableItem As DevExpress.XtraRichEdit.UI.SelectTableItem
    Friend WithEvents _showTablePropertiesFormItem As DevExpress.XtraRichEdit.UI.ShowTablePropertiesFormItem
    Friend WithEvents _deleteTableElementsItem As DevExpress.XtraRichEdit.UI.DeleteTableElementsItem
    Friend WithEvents _showDeleteTableCellsFormItem As DevExpress.XtraRichEdit.UI.ShowDeleteTableCellsFormItem
    Friend WithEvents _deleteTableColumnsItem As DevExpress.XtraRichEdit.UI.DeleteTableColumnsItem
    Friend WithEvents _deleteTableRowsItem As DevExpress.XtraRichEdit.UI.DeleteTableRowsItem
    Friend WithEvents _deleteTableItem As DevExpress.XtraRichEdit.UI.DeleteTableItem
    Friend WithEvents _insertTableRowAboveItem As DevExpress.XtraRichEdit.UI.InsertTableRowAboveItem
    Friend WithEvents _insertTableRowBelowItem As DevExpress.XtraRichEdit.UI.InsertTableRowBelowItem
    Friend WithEvents _insertTableColumnToLeftItem As DevExpress.XtraRichEdit.UI.InsertTableColumnToLeftItem
    Friend WithEvents _insertTableColumnToRightItem As DevExpress.XtraRichEdit.UI.InsertTableColumnToRightItem
    Friend WithEvents _mergeTableCellsItem As DevExpress.XtraRichEdit.UI.MergeTableCellsItem
    Friend WithEvents _showSplitTableCellsForm As DevExpress.XtraRichEdit.UI.ShowSplitTableCellsForm
    Friend WithEvents _splitTableItem As DevExpress.XtraRichEdit.UI.SplitTableItem
    Friend WithEvents _toggleTableAutoFitItem As DevExpress.XtraRichEdit.UI.ToggleTableAutoFitItem
    Friend WithEvents _toggleTableAutoFitContentsItem As DevExpress.XtraRichEdit.UI.ToggleTableAutoFitContentsItem
    Friend WithEvents _toggleTableAutoFitWindowItem As DevExpress.XtraRichEdit.UI.ToggleTableAutoFitWindowItem
    Friend WithEvents _toggleTableFixedColumnWidthItem As DevExpress.XtraRichEdit.UI.ToggleTableFixedColumnWidthItem
    Friend WithEvents _toggleTableCellsTopLeftAlignmentItem As DevExpress.XtraRichEdit.UI.ToggleTableCellsTopLeftAlignmentItem
    Friend WithEvents _toggleTableCellsMiddleLeftAlignmentItem As DevExpress.XtraRichEdit.UI.ToggleTableCellsMiddleLeftAlignmentItem
    Friend WithEvents _toggleTableCellsBottomLeftAlignmentItem As DevExpress.XtraRichEdit.UI.ToggleTableCellsBottomLeftAlignmentItem
    Friend WithEvents _toggleTableCellsTopCenterAlignmentItem As DevExpress.XtraRichEdit.UI.ToggleTableCellsTopCenterAlignmentItem
    Friend WithEvents _toggleTableCellsMiddleCenterAlignmentItem As DevExpress.XtraRichEdit.UI.ToggleTableCellsMiddleCenterAlignmentItem
    Friend WithEvents _toggleTableCellsBottomCenterAlignmentItem As DevExpress.XtraRichEdit.UI.ToggleTableCellsBottomCenterAlignmentItem
    Friend WithEvents _toggleTableCellsTopRightAlignmentItem As DevExpress.XtraRichEdit.UI.ToggleTableCellsTopRightAlignmentItem
    Friend WithEvents _toggleTableCellsMiddleRightAlignmentItem As DevExpress.XtraRichEdit.UI.ToggleTableCellsMiddleRightAlignmentItem
    Friend WithEvents _toggleTableCellsBottomRightAlignmentItem As DevExpress.XtraRichEdit.UI.ToggleTableCellsBottomRightAlignmentItem
    Friend WithEvents _showTableOptionsFormItem As DevExpress.XtraRichEdit.UI.ShowTableOptionsFormItem
    ''' <summary>
    ''' This is a contextual category. Its design and layout pages are meant to appear only while
    ''' the selection is inside a table, not as permanent tabs.
    ''' </summary>
    Friend WithEvents _tableToolsRibbonPageCategory As DevExpress.XtraRichEdit.UI.TableToolsRibbonPageCategory
    Friend WithEvents _tableDesignRibbonPage As DevExpress.XtraRichEdit.UI.TableDesignRibbonPage
    Friend WithEvents _tableStyleOptionsRibbonPageGroup As DevExpress.XtraRichEdit.UI.TableStyleOptionsRibbonPageGroup
    Friend WithEvents _tableStylesRibbonPageGroup As DevExpress.XtraRichEdit.UI.TableStylesRibbonPageGroup
    Friend WithEvents _tableDrawBordersRibbonPageGroup As DevExpress.XtraRichEdit.UI.TableDrawBordersRibbonPageGroup
    Friend WithEvents _tableLayoutRibbonPage As DevExpress.XtraRichEdit.UI.TableLayoutRibbonPage
    Friend WithEvents _tableTableRibbonPageGroup As DevExpress.XtraRichEdit.UI.TableTableRibbonPageGroup
    Friend WithEvents _tableRowsAndColumnsRibbonPageGroup As DevExpress.XtraRichEdit.UI.TableRowsAndColumnsRibbonPageGroup
    Friend WithEvents _tableMergeRibbonPageGroup As DevExpress.XtraRichEdit.UI.TableMergeRibbonPageGroup
    Friend WithEvents _tableCellSizeRibbonPageGroup As DevExpress.XtraRichEdit.UI.TableCellSizeRibbonPageGroup
    Friend WithEvents _tableAlignmentRibbonPageGroup As DevExpress.XtraRichEdit.UI.TableAlignmentRibbonPageGroup
    Friend WithEvents _insertRibbonPage As DevExpress.XtraRichEdit.UI.InsertRibbonPage
    Friend WithEvents _pagesRibbonPageGroup As DevExpress.XtraRichEdit.UI.PagesRibbonPageGroup
    Friend WithEvents _tablesRibbonPageGroup As DevExpress.XtraRichEdit.UI.TablesRibbonPageGroup
    Friend WithEvents _illustrationsRibbonPageGroup As DevExpress.XtraRichEdit.UI.IllustrationsRibbonPageGroup
    Friend WithEvents _linksRibbonPageGroup As DevExpress.XtraRichEdit.UI.LinksRibbonPageGroup
    Friend WithEvents _headerFooterRibbonPageGroup As DevExpress.XtraRichEdit.UI.HeaderFooterRibbonPageGroup
    Friend WithEvents _textRibbonPageGroup As DevExpress.XtraRichEdit.UI.TextRibbonPageGroup
    Friend WithEvents _symbolsRibbonPageGroup As DevExpress.XtraRichEdit.UI.SymbolsRibbonPageGroup
    Friend WithEvents _viewRibbonPage As DevExpress.XtraRichEdit.UI.ViewRibbonPage
    Friend WithEvents _documentViewsRibbonPageGroup As DevExpress.XtraRichEdit.UI.DocumentViewsRibbonPageGroup
    Friend WithEvents _showRibbonPageGroup As DevExpress.XtraRichEdit.UI.ShowRibbonPageGroup
    Friend WithEvents _zoomRibbonPageGroup As DevExpress.XtraRichEdit.UI.ZoomRibbonPageGroup
    ''' <summary>
    ''' The web page and its browser live on their own tab, separate from the rich editor, so they
    ''' hold no link to the document being edited.
    ''' </summary>
    Friend WithEvents _webTab As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' The WinForms WebBrowser is an ActiveX control. It must be created and used on a
    ''' single-threaded apartment thread, so it cannot be touched from a background thread.
    ''' </summary>
    Friend WithEvents _webBrowser As System.Windows.Forms.WebBrowser
    ''' <summary>
    ''' A MemoEdit holds multi-line plain text. It is separate from the rich editor's document, so
    ''' it is read and written through its own text.
    ''' </summary>
    Friend WithEvents _notesMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _firstActionButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _secondActionButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _thirdActionButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _fourthActionButton As DevExpress.XtraEditors.SimpleButton

    'Liste Sorgu
    Dim _commandText As String
    ''' <summary>
    ''' This field is not declared WithEvents, so Handles clauses cannot target it. Handlers must be
    ''' attached with AddHandler and detached with RemoveHandler. Until they are removed, the grid's
    ''' events keep a reference to this form alive.
    ''' </summary>
    Dim _gridView As GridView
    ''' <summary>
    ''' String fields start as Nothing, not as an empty string. Code that reads this before it is
    ''' assigned must allow for Nothing.
    ''' </summary>
    Dim _columnName As String
    ''' <summary>
    ''' A GridView row handle is a position in the view's current sort, filter and grouping order,
    ''' not an index into the data source. A stored handle can point at a different row once any of
    ''' those change. Negative handles belong to group rows or special rows. Because an Integer
    ''' field starts at 0, and 0 is the handle of the first data row, an unassigned value cannot be
    ''' told apart from "first row".
    ''' </summary>
    Dim _rowHandle As Integer
    ''' <summary>
    ''' Boolean fields start as False, so a search counts as inactive until something sets this
    ''' field.
    ''' </summary>
    Dim _isSearchActive As Boolean

    'Edit - New
    Dim _memoEdit As MemoEdit
    Dim _statusText As String
    Dim _fieldName As String
    Dim _fileFilter As String
    ''' <summary>
    ''' This field starts at 0 until assigned, so a 0 cannot be told apart from a value that was
    ''' never set.
    ''' </summary>
    Dim _keyHandle As Integer

End Class
