Partial Public NotInheritable Class DocumentEditorForm
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim GalleryItemGroup1 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim GalleryItemGroup2 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim Resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DocumentEditorForm))
        Dim ReduceOperation1 As DevExpress.XtraBars.Ribbon.ReduceOperation = New DevExpress.XtraBars.Ribbon.ReduceOperation()
        Me.TabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.FirstTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.DocumentEditor = New DevExpress.XtraRichEdit.RichEditControl()
        Me.Ribbon = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.UndoItem = New DevExpress.XtraRichEdit.UI.UndoItem()
        Me.RedoItem = New DevExpress.XtraRichEdit.UI.RedoItem()
        Me.FileNewItem = New DevExpress.XtraRichEdit.UI.FileNewItem()
        Me.FileOpenItem = New DevExpress.XtraRichEdit.UI.FileOpenItem()
        Me.FileSaveItem = New DevExpress.XtraRichEdit.UI.FileSaveItem()
        Me.FileSaveAsItem = New DevExpress.XtraRichEdit.UI.FileSaveAsItem()
        Me.QuickPrintItem = New DevExpress.XtraRichEdit.UI.QuickPrintItem()
        Me.PrintItem = New DevExpress.XtraRichEdit.UI.PrintItem()
        Me.PrintPreviewItem = New DevExpress.XtraRichEdit.UI.PrintPreviewItem()
        Me.EncryptDocumentItem = New DevExpress.XtraRichEdit.UI.EncryptDocumentItem()
        Me.ShowDocumentPropertiesFormItem = New DevExpress.XtraRichEdit.UI.ShowDocumentPropertiesFormItem()
        Me.PasteItem = New DevExpress.XtraRichEdit.UI.PasteItem()
        Me.CutItem = New DevExpress.XtraRichEdit.UI.CutItem()
        Me.CopyItem = New DevExpress.XtraRichEdit.UI.CopyItem()
        Me.PasteSpecialItem = New DevExpress.XtraRichEdit.UI.PasteSpecialItem()
        Me.ClipboardButtonGroup = New DevExpress.XtraBars.BarButtonGroup()
        Me.ChangeFontNameItem = New DevExpress.XtraRichEdit.UI.ChangeFontNameItem()
        Me.RepositoryItemFontEdit = New DevExpress.XtraEditors.Repository.RepositoryItemFontEdit()
        Me.ChangeFontSizeItem = New DevExpress.XtraRichEdit.UI.ChangeFontSizeItem()
        Me.RepositoryItemRichEditFontSizeEdit = New DevExpress.XtraRichEdit.Design.RepositoryItemRichEditFontSizeEdit()
        Me.FontSizeIncreaseItem = New DevExpress.XtraRichEdit.UI.FontSizeIncreaseItem()
        Me.FontSizeDecreaseItem = New DevExpress.XtraRichEdit.UI.FontSizeDecreaseItem()
        Me.FontStyleButtonGroup = New DevExpress.XtraBars.BarButtonGroup()
        Me.ToggleFontBoldItem = New DevExpress.XtraRichEdit.UI.ToggleFontBoldItem()
        Me.ToggleFontItalicItem = New DevExpress.XtraRichEdit.UI.ToggleFontItalicItem()
        Me.ToggleFontUnderlineItem = New DevExpress.XtraRichEdit.UI.ToggleFontUnderlineItem()
        Me.ToggleFontDoubleUnderlineItem = New DevExpress.XtraRichEdit.UI.ToggleFontDoubleUnderlineItem()
        Me.ToggleFontStrikeoutItem = New DevExpress.XtraRichEdit.UI.ToggleFontStrikeoutItem()
        Me.ToggleFontDoubleStrikeoutItem = New DevExpress.XtraRichEdit.UI.ToggleFontDoubleStrikeoutItem()
        Me.ToggleFontSuperscriptItem = New DevExpress.XtraRichEdit.UI.ToggleFontSuperscriptItem()
        Me.ToggleFontSubscriptItem = New DevExpress.XtraRichEdit.UI.ToggleFontSubscriptItem()
        Me.FontColorButtonGroup = New DevExpress.XtraBars.BarButtonGroup()
        Me.ChangeFontColorItem = New DevExpress.XtraRichEdit.UI.ChangeFontColorItem()
        Me.ChangeFontHighlightColorItem = New DevExpress.XtraRichEdit.UI.ChangeFontHighlightColorItem()
        Me.ChangeTextCaseItem = New DevExpress.XtraRichEdit.UI.ChangeTextCaseItem()
        Me.MakeTextUpperCaseItem = New DevExpress.XtraRichEdit.UI.MakeTextUpperCaseItem()
        Me.MakeTextLowerCaseItem = New DevExpress.XtraRichEdit.UI.MakeTextLowerCaseItem()
        Me.CapitalizeEachWordCaseItem = New DevExpress.XtraRichEdit.UI.CapitalizeEachWordCaseItem()
        Me.ToggleTextCaseItem = New DevExpress.XtraRichEdit.UI.ToggleTextCaseItem()
        Me.ClearFormattingItem = New DevExpress.XtraRichEdit.UI.ClearFormattingItem()
        Me.ParagraphButtonGroup = New DevExpress.XtraBars.BarButtonGroup()
        Me.ToggleBulletedListItem = New DevExpress.XtraRichEdit.UI.ToggleBulletedListItem()
        Me.ToggleNumberingListItem = New DevExpress.XtraRichEdit.UI.ToggleNumberingListItem()
        Me.ToggleMultiLevelListItem = New DevExpress.XtraRichEdit.UI.ToggleMultiLevelListItem()
        Me.RtlToggleBulletedListItem = New DevExpress.XtraRichEdit.UI.RtlToggleBulletedListItem()
        Me.RtlToggleNumberingListItem = New DevExpress.XtraRichEdit.UI.RtlToggleNumberingListItem()
        Me.RtlToggleMultiLevelListItem = New DevExpress.XtraRichEdit.UI.RtlToggleMultiLevelListItem()
        Me.IndentButtonGroup = New DevExpress.XtraBars.BarButtonGroup()
        Me.DecreaseIndentItem = New DevExpress.XtraRichEdit.UI.DecreaseIndentItem()
        Me.IncreaseIndentItem = New DevExpress.XtraRichEdit.UI.IncreaseIndentItem()
        Me.RtlDecreaseIndentItem = New DevExpress.XtraRichEdit.UI.RtlDecreaseIndentItem()
        Me.RtlIncreaseIndentItem = New DevExpress.XtraRichEdit.UI.RtlIncreaseIndentItem()
        Me.ToggleParagraphLeftToRightItem = New DevExpress.XtraRichEdit.UI.ToggleParagraphLeftToRightItem()
        Me.ToggleParagraphRightToLeftItem = New DevExpress.XtraRichEdit.UI.ToggleParagraphRightToLeftItem()
        Me.ToggleShowWhitespaceItem = New DevExpress.XtraRichEdit.UI.ToggleShowWhitespaceItem()
        Me.AlignmentButtonGroup = New DevExpress.XtraBars.BarButtonGroup()
        Me.ToggleParagraphAlignmentLeftItem = New DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentLeftItem()
        Me.ToggleParagraphAlignmentCenterItem = New DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentCenterItem()
        Me.ToggleParagraphAlignmentRightItem = New DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentRightItem()
        Me.ToggleParagraphAlignmentJustifyItem = New DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentJustifyItem()
        Me.ToggleParagraphAlignmentArabicJustifyGroupItem = New DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentArabicJustifyGroupItem()
        Me.ToggleParagraphAlignmentArabicJustifyItem = New DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentArabicJustifyItem()
        Me.ToggleParagraphAlignmentJustifyLowItem = New DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentJustifyLowItem()
        Me.ToggleParagraphAlignmentJustifyMediumItem = New DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentJustifyMediumItem()
        Me.ToggleParagraphAlignmentJustifyHighItem = New DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentJustifyHighItem()
        Me.ToggleParagraphAlignmentDistributeItem = New DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentDistributeItem()
        Me.ToggleParagraphAlignmentThaiDistributeItem = New DevExpress.XtraRichEdit.UI.ToggleParagraphAlignmentThaiDistributeItem()
        Me.LastButtonGroup = New DevExpress.XtraBars.BarButtonGroup()
        Me.ChangeParagraphLineSpacingItem = New DevExpress.XtraRichEdit.UI.ChangeParagraphLineSpacingItem()
        Me.SetSingleParagraphSpacingItem = New DevExpress.XtraRichEdit.UI.SetSingleParagraphSpacingItem()
        Me.SetSesquialteralParagraphSpacingItem = New DevExpress.XtraRichEdit.UI.SetSesquialteralParagraphSpacingItem()
        Me.SetDoubleParagraphSpacingItem = New DevExpress.XtraRichEdit.UI.SetDoubleParagraphSpacingItem()
        Me.ShowLineSpacingFormItem = New DevExpress.XtraRichEdit.UI.ShowLineSpacingFormItem()
        Me.AddSpacingBeforeParagraphItem = New DevExpress.XtraRichEdit.UI.AddSpacingBeforeParagraphItem()
        Me.RemoveSpacingBeforeParagraphItem = New DevExpress.XtraRichEdit.UI.RemoveSpacingBeforeParagraphItem()
        Me.AddSpacingAfterParagraphItem = New DevExpress.XtraRichEdit.UI.AddSpacingAfterParagraphItem()
        Me.RemoveSpacingAfterParagraphItem = New DevExpress.XtraRichEdit.UI.RemoveSpacingAfterParagraphItem()
        Me.ChangeParagraphBackColorItem = New DevExpress.XtraRichEdit.UI.ChangeParagraphBackColorItem()
        Me.GalleryChangeStyleItem = New DevExpress.XtraRichEdit.UI.GalleryChangeStyleItem()
        Me.FindItem = New DevExpress.XtraRichEdit.UI.FindItem()
        Me.ReplaceItem = New DevExpress.XtraRichEdit.UI.ReplaceItem()
        Me.InsertPageBreakItem2 = New DevExpress.XtraRichEdit.UI.InsertPageBreakItem2()
        Me.InsertTableItem = New DevExpress.XtraRichEdit.UI.InsertTableItem()
        Me.InsertFloatingPictureItem = New DevExpress.XtraRichEdit.UI.InsertFloatingPictureItem()
        Me.InsertBookmarkItem = New DevExpress.XtraRichEdit.UI.InsertBookmarkItem()
        Me.InsertHyperlinkItem = New DevExpress.XtraRichEdit.UI.InsertHyperlinkItem()
        Me.EditPageHeaderItem = New DevExpress.XtraRichEdit.UI.EditPageHeaderItem()
        Me.EditPageFooterItem = New DevExpress.XtraRichEdit.UI.EditPageFooterItem()
        Me.InsertPageNumberItem = New DevExpress.XtraRichEdit.UI.InsertPageNumberItem()
        Me.InsertPageCountItem = New DevExpress.XtraRichEdit.UI.InsertPageCountItem()
        Me.InsertTextBoxItem = New DevExpress.XtraRichEdit.UI.InsertTextBoxItem()
        Me.InsertSymbolItem = New DevExpress.XtraRichEdit.UI.InsertSymbolItem()
        Me.SwitchToSimpleViewItem = New DevExpress.XtraRichEdit.UI.SwitchToSimpleViewItem()
        Me.SwitchToDraftViewItem = New DevExpress.XtraRichEdit.UI.SwitchToDraftViewItem()
        Me.SwitchToPrintLayoutViewItem = New DevExpress.XtraRichEdit.UI.SwitchToPrintLayoutViewItem()
        Me.ToggleShowHorizontalRulerItem = New DevExpress.XtraRichEdit.UI.ToggleShowHorizontalRulerItem()
        Me.ToggleShowVerticalRulerItem = New DevExpress.XtraRichEdit.UI.ToggleShowVerticalRulerItem()
        Me.ZoomOutItem = New DevExpress.XtraRichEdit.UI.ZoomOutItem()
        Me.ZoomInItem = New DevExpress.XtraRichEdit.UI.ZoomInItem()
        Me.ToggleFirstRowItem = New DevExpress.XtraRichEdit.UI.ToggleFirstRowItem()
        Me.ToggleLastRowItem = New DevExpress.XtraRichEdit.UI.ToggleLastRowItem()
        Me.ToggleBandedRowsItem = New DevExpress.XtraRichEdit.UI.ToggleBandedRowsItem()
        Me.ToggleFirstColumnItem = New DevExpress.XtraRichEdit.UI.ToggleFirstColumnItem()
        Me.ToggleLastColumnItem = New DevExpress.XtraRichEdit.UI.ToggleLastColumnItem()
        Me.ToggleBandedColumnsItem = New DevExpress.XtraRichEdit.UI.ToggleBandedColumnsItem()
        Me.GalleryChangeTableStyleItem = New DevExpress.XtraRichEdit.UI.GalleryChangeTableStyleItem()
        Me.ChangeTableBorderLineStyleItem = New DevExpress.XtraRichEdit.UI.ChangeTableBorderLineStyleItem()
        Me.RepositoryItemBorderLineStyle = New DevExpress.XtraRichEdit.Forms.Design.RepositoryItemBorderLineStyle()
        Me.ChangeTableBorderLineWeightItem = New DevExpress.XtraRichEdit.UI.ChangeTableBorderLineWeightItem()
        Me.RepositoryItemBorderLineWeight = New DevExpress.XtraRichEdit.Forms.Design.RepositoryItemBorderLineWeight()
        Me.ChangeTableBorderColorItem = New DevExpress.XtraRichEdit.UI.ChangeTableBorderColorItem()
        Me.ChangeTableBordersItem = New DevExpress.XtraRichEdit.UI.ChangeTableBordersItem()
        Me.ToggleTableCellsBottomBorderItem = New DevExpress.XtraRichEdit.UI.ToggleTableCellsBottomBorderItem()
        Me.ToggleTableCellsTopBorderItem = New DevExpress.XtraRichEdit.UI.ToggleTableCellsTopBorderItem()
        Me.ToggleTableCellsLeftBorderItem = New DevExpress.XtraRichEdit.UI.ToggleTableCellsLeftBorderItem()
        Me.ToggleTableCellsRightBorderItem = New DevExpress.XtraRichEdit.UI.ToggleTableCellsRightBorderItem()
        Me.ResetTableCellsAllBordersItem = New DevExpress.XtraRichEdit.UI.ResetTableCellsAllBordersItem()
        Me.ToggleTableCellsAllBordersItem = New DevExpress.XtraRichEdit.UI.ToggleTableCellsAllBordersItem()
        Me.ToggleTableCellsOutsideBorderItem = New DevExpress.XtraRichEdit.UI.ToggleTableCellsOutsideBorderItem()
        Me.ToggleTableCellsInsideBorderItem = New DevExpress.XtraRichEdit.UI.ToggleTableCellsInsideBorderItem()
        Me.ToggleTableCellsInsideHorizontalBorderItem = New DevExpress.XtraRichEdit.UI.ToggleTableCellsInsideHorizontalBorderItem()
        Me.ToggleTableCellsInsideVerticalBorderItem = New DevExpress.XtraRichEdit.UI.ToggleTableCellsInsideVerticalBorderItem()
        Me.ToggleShowTableGridLinesItem = New DevExpress.XtraRichEdit.UI.ToggleShowTableGridLinesItem()
        Me.ChangeTableCellsShadingItem = New DevExpress.XtraRichEdit.UI.ChangeTableCellsShadingItem()
        Me.SelectTableElementsItem = New DevExpress.XtraRichEdit.UI.SelectTableElementsItem()
        Me.SelectTableCellItem = New DevExpress.XtraRichEdit.UI.SelectTableCellItem()
        Me.SelectTableColumnItem = New DevExpress.XtraRichEdit.UI.SelectTableColumnItem()
        Me.SelectTableRowItem = New DevExpress.XtraRichEdit.UI.SelectTableRowItem()
        Me.SelectTableItem = New DevExpress.XtraRichEdit.UI.SelectTableItem()
        Me.ShowTablePropertiesFormItem = New DevExpress.XtraRichEdit.UI.ShowTablePropertiesFormItem()
        Me.DeleteTableElementsItem = New DevExpress.XtraRichEdit.UI.DeleteTableElementsItem()
        Me.ShowDeleteTableCellsFormItem = New DevExpress.XtraRichEdit.UI.ShowDeleteTableCellsFormItem()
        Me.DeleteTableColumnsItem = New DevExpress.XtraRichEdit.UI.DeleteTableColumnsItem()
        Me.DeleteTableRowsItem = New DevExpress.XtraRichEdit.UI.DeleteTableRowsItem()
        Me.DeleteTableItem = New DevExpress.XtraRichEdit.UI.DeleteTableItem()
        Me.InsertTableRowAboveItem = New DevExpress.XtraRichEdit.UI.InsertTableRowAboveItem()
        Me.InsertTableRowBelowItem = New DevExpress.XtraRichEdit.UI.InsertTableRowBelowItem()
        Me.InsertTableColumnToLeftItem = New DevExpress.XtraRichEdit.UI.InsertTableColumnToLeftItem()
        Me.InsertTableColumnToRightItem = New DevExpress.XtraRichEdit.UI.InsertTableColumnToRightItem()
        Me.MergeTableCellsItem = New DevExpress.XtraRichEdit.UI.MergeTableCellsItem()
        Me.ShowSplitTableCellsForm = New DevExpress.XtraRichEdit.UI.ShowSplitTableCellsForm()
        Me.SplitTableItem = New DevExpress.XtraRichEdit.UI.SplitTableItem()
        Me.ToggleTableAutoFitItem = New DevExpress.XtraRichEdit.UI.ToggleTableAutoFitItem()
        Me.ToggleTableAutoFitContentsItem = New DevExpress.XtraRichEdit.UI.ToggleTableAutoFitContentsItem()
        Me.ToggleTableAutoFitWindowItem = New DevExpress.XtraRichEdit.UI.ToggleTableAutoFitWindowItem()
        Me.ToggleTableFixedColumnWidthItem = New DevExpress.XtraRichEdit.UI.ToggleTableFixedColumnWidthItem()
        Me.ToggleTableCellsTopLeftAlignmentItem = New DevExpress.XtraRichEdit.UI.ToggleTableCellsTopLeftAlignmentItem()
        Me.ToggleTableCellsMiddleLeftAlignmentItem = New DevExpress.XtraRichEdit.UI.ToggleTableCellsMiddleLeftAlignmentItem()
        Me.ToggleTableCellsBottomLeftAlignmentItem = New DevExpress.XtraRichEdit.UI.ToggleTableCellsBottomLeftAlignmentItem()
        Me.ToggleTableCellsTopCenterAlignmentItem = New DevExpress.XtraRichEdit.UI.ToggleTableCellsTopCenterAlignmentItem()
        Me.ToggleTableCellsMiddleCenterAlignmentItem = New DevExpress.XtraRichEdit.UI.ToggleTableCellsMiddleCenterAlignmentItem()
        Me.ToggleTableCellsBottomCenterAlignmentItem = New DevExpress.XtraRichEdit.UI.ToggleTableCellsBottomCenterAlignmentItem()
        Me.ToggleTableCellsTopRightAlignmentItem = New DevExpress.XtraRichEdit.UI.ToggleTableCellsTopRightAlignmentItem()
        Me.ToggleTableCellsMiddleRightAlignmentItem = New DevExpress.XtraRichEdit.UI.ToggleTableCellsMiddleRightAlignmentItem()
        Me.ToggleTableCellsBottomRightAlignmentItem = New DevExpress.XtraRichEdit.UI.ToggleTableCellsBottomRightAlignmentItem()
        Me.ShowTableOptionsFormItem = New DevExpress.XtraRichEdit.UI.ShowTableOptionsFormItem()
        Me.TableToolsRibbonPageCategory = New DevExpress.XtraRichEdit.UI.TableToolsRibbonPageCategory()
        Me.TableDesignRibbonPage = New DevExpress.XtraRichEdit.UI.TableDesignRibbonPage()
        Me.TableStyleOptionsRibbonPageGroup = New DevExpress.XtraRichEdit.UI.TableStyleOptionsRibbonPageGroup()
        Me.TableStylesRibbonPageGroup = New DevExpress.XtraRichEdit.UI.TableStylesRibbonPageGroup()
        Me.TableDrawBordersRibbonPageGroup = New DevExpress.XtraRichEdit.UI.TableDrawBordersRibbonPageGroup()
        Me.TableLayoutRibbonPage = New DevExpress.XtraRichEdit.UI.TableLayoutRibbonPage()
        Me.TableTableRibbonPageGroup = New DevExpress.XtraRichEdit.UI.TableTableRibbonPageGroup()
        Me.TableRowsAndColumnsRibbonPageGroup = New DevExpress.XtraRichEdit.UI.TableRowsAndColumnsRibbonPageGroup()
        Me.TableMergeRibbonPageGroup = New DevExpress.XtraRichEdit.UI.TableMergeRibbonPageGroup()
        Me.TableCellSizeRibbonPageGroup = New DevExpress.XtraRichEdit.UI.TableCellSizeRibbonPageGroup()
        Me.TableAlignmentRibbonPageGroup = New DevExpress.XtraRichEdit.UI.TableAlignmentRibbonPageGroup()
        Me.FileRibbonPage = New DevExpress.XtraRichEdit.UI.FileRibbonPage()
        Me.CommonRibbonPageGroup = New DevExpress.XtraRichEdit.UI.CommonRibbonPageGroup()
        Me.InfoRibbonPageGroup = New DevExpress.XtraRichEdit.UI.InfoRibbonPageGroup()
        Me.HomeRibbonPage = New DevExpress.XtraRichEdit.UI.HomeRibbonPage()
        Me.ClipboardRibbonPageGroup = New DevExpress.XtraRichEdit.UI.ClipboardRibbonPageGroup()
        Me.FontRibbonPageGroup = New DevExpress.XtraRichEdit.UI.FontRibbonPageGroup()
        Me.ParagraphRibbonPageGroup = New DevExpress.XtraRichEdit.UI.ParagraphRibbonPageGroup()
        Me.StylesRibbonPageGroup = New DevExpress.XtraRichEdit.UI.StylesRibbonPageGroup()
        Me.EditingRibbonPageGroup = New DevExpress.XtraRichEdit.UI.EditingRibbonPageGroup()
        Me.InsertRibbonPage = New DevExpress.XtraRichEdit.UI.InsertRibbonPage()
        Me.PagesRibbonPageGroup = New DevExpress.XtraRichEdit.UI.PagesRibbonPageGroup()
        Me.TablesRibbonPageGroup = New DevExpress.XtraRichEdit.UI.TablesRibbonPageGroup()
        Me.IllustrationsRibbonPageGroup = New DevExpress.XtraRichEdit.UI.IllustrationsRibbonPageGroup()
        Me.LinksRibbonPageGroup = New DevExpress.XtraRichEdit.UI.LinksRibbonPageGroup()
        Me.HeaderFooterRibbonPageGroup = New DevExpress.XtraRichEdit.UI.HeaderFooterRibbonPageGroup()
        Me.TextRibbonPageGroup = New DevExpress.XtraRichEdit.UI.TextRibbonPageGroup()
        Me.SymbolsRibbonPageGroup = New DevExpress.XtraRichEdit.UI.SymbolsRibbonPageGroup()
        Me.ViewRibbonPage = New DevExpress.XtraRichEdit.UI.ViewRibbonPage()
        Me.DocumentViewsRibbonPageGroup = New DevExpress.XtraRichEdit.UI.DocumentViewsRibbonPageGroup()
        Me.ShowRibbonPageGroup = New DevExpress.XtraRichEdit.UI.ShowRibbonPageGroup()
        Me.ZoomRibbonPageGroup = New DevExpress.XtraRichEdit.UI.ZoomRibbonPageGroup()
        Me.SecondTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.PreviewBrowser = New System.Windows.Forms.WebBrowser()
        Me.ContentTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.notesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.RichEditBarController = New DevExpress.XtraRichEdit.UI.RichEditBarController(Me._components)
        Me.SubmitButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.FirstTabPage.SuspendLayout()
        CType(Me.Ribbon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemFontEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemRichEditFontSizeEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemBorderLineStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemBorderLineWeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondTabPage.SuspendLayout()
        Me.ContentTabPage.SuspendLayout()
        CType(Me.notesMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RichEditBarController, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl
        '
        Me.TabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl.Location = New System.Drawing.Point(0, 156)
        Me.TabControl.Name = "TabNav"
        Me.TabControl.SelectedTabPage = Me.FirstTabPage
        Me.TabControl.Size = New System.Drawing.Size(898, 497)
        Me.TabControl.TabIndex = 0
        Me.TabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.FirstTabPage, Me.SecondTabPage, Me.ContentTabPage})
        '
        'FirstTabPage
        '
        Me.FirstTabPage.Controls.Add(Me.DocumentEditor)
        Me.FirstTabPage.ImageOptions.Image = ImageResources.GetDocumentTabBitmap()
        Me.FirstTabPage.Name = "ViewPage"
        Me.FirstTabPage.Size = New System.Drawing.Size(896, 469)
        Me.FirstTabPage.Text = "Document.docx"
        '
        'DocumentEditor
        '
        Me.DocumentEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocumentEditor.Location = New System.Drawing.Point(0, 0)
        Me.DocumentEditor.MenuManager = Me.Ribbon
        Me.DocumentEditor.Name = "RichEdit"
        Me.DocumentEditor.Size = New System.Drawing.Size(896, 469)
        Me.DocumentEditor.TabIndex = 0
        '
        'Ribbon
        '
        Me.Ribbon.ExpandCollapseItem.Id = 0
        Me.Ribbon.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.Ribbon.ExpandCollapseItem, Me.Ribbon.SearchEditItem, Me.UndoItem, Me.RedoItem, Me.FileNewItem, Me.FileOpenItem, Me.FileSaveItem, Me.FileSaveAsItem, Me.QuickPrintItem, Me.PrintItem, Me.PrintPreviewItem, Me.EncryptDocumentItem, Me.ShowDocumentPropertiesFormItem, Me.PasteItem, Me.CutItem, Me.CopyItem, Me.PasteSpecialItem, Me.ClipboardButtonGroup, Me.ChangeFontNameItem, Me.ChangeFontSizeItem, Me.FontSizeIncreaseItem, Me.FontSizeDecreaseItem, Me.FontStyleButtonGroup, Me.ToggleFontBoldItem, Me.ToggleFontItalicItem, Me.ToggleFontUnderlineItem, Me.ToggleFontDoubleUnderlineItem, Me.ToggleFontStrikeoutItem, Me.ToggleFontDoubleStrikeoutItem, Me.ToggleFontSuperscriptItem, Me.ToggleFontSubscriptItem, Me.FontColorButtonGroup, Me.ChangeFontColorItem, Me.ChangeFontHighlightColorItem, Me.ChangeTextCaseItem, Me.MakeTextUpperCaseItem, Me.MakeTextLowerCaseItem, Me.CapitalizeEachWordCaseItem, Me.ToggleTextCaseItem, Me.ClearFormattingItem, Me.ParagraphButtonGroup, Me.ToggleBulletedListItem, Me.ToggleNumberingListItem, Me.ToggleMultiLevelListItem, Me.IndentButtonGroup, Me.DecreaseIndentItem, Me.IncreaseIndentItem, Me.RtlToggleBulletedListItem, Me.RtlToggleNumberingListItem, Me.RtlToggleMultiLevelListItem, Me.RtlDecreaseIndentItem, Me.RtlIncreaseIndentItem, Me.ToggleParagraphLeftToRightItem, Me.ToggleParagraphRightToLeftItem, Me.AlignmentButtonGroup, Me.ToggleParagraphAlignmentLeftItem, Me.ToggleParagraphAlignmentCenterItem, Me.ToggleParagraphAlignmentRightItem, Me.ToggleParagraphAlignmentJustifyItem, Me.ToggleParagraphAlignmentArabicJustifyGroupItem, Me.ToggleParagraphAlignmentArabicJustifyItem, Me.ToggleParagraphAlignmentJustifyLowItem, Me.ToggleParagraphAlignmentJustifyMediumItem, Me.ToggleParagraphAlignmentJustifyHighItem, Me.ToggleParagraphAlignmentDistributeItem, Me.ToggleParagraphAlignmentThaiDistributeItem, Me.ToggleShowWhitespaceItem, Me.LastButtonGroup, Me.ChangeParagraphLineSpacingItem, Me.SetSingleParagraphSpacingItem, Me.SetSesquialteralParagraphSpacingItem, Me.SetDoubleParagraphSpacingItem, Me.ShowLineSpacingFormItem, Me.AddSpacingBeforeParagraphItem, Me.RemoveSpacingBeforeParagraphItem, Me.AddSpacingAfterParagraphItem, Me.RemoveSpacingAfterParagraphItem, Me.ChangeParagraphBackColorItem, Me.GalleryChangeStyleItem, Me.FindItem, Me.ReplaceItem, Me.InsertPageBreakItem2, Me.InsertTableItem, Me.InsertFloatingPictureItem, Me.InsertBookmarkItem, Me.InsertHyperlinkItem, Me.EditPageHeaderItem, Me.EditPageFooterItem, Me.InsertPageNumberItem, Me.InsertPageCountItem, Me.InsertTextBoxItem, Me.InsertSymbolItem, Me.SwitchToSimpleViewItem, Me.SwitchToDraftViewItem, Me.SwitchToPrintLayoutViewItem, Me.ToggleShowHorizontalRulerItem, Me.ToggleShowVerticalRulerItem, Me.ZoomOutItem, Me.ZoomInItem, Me.ToggleFirstRowItem, Me.ToggleLastRowItem, Me.ToggleBandedRowsItem, Me.ToggleFirstColumnItem, Me.ToggleLastColumnItem, Me.ToggleBandedColumnsItem, Me.GalleryChangeTableStyleItem, Me.ChangeTableBorderLineStyleItem, Me.ChangeTableBorderLineWeightItem, Me.ChangeTableBorderColorItem, Me.ChangeTableBordersItem, Me.ToggleTableCellsBottomBorderItem, Me.ToggleTableCellsTopBorderItem, Me.ToggleTableCellsLeftBorderItem, Me.ToggleTableCellsRightBorderItem, Me.ResetTableCellsAllBordersItem, Me.ToggleTableCellsAllBordersItem, Me.ToggleTableCellsOutsideBorderItem, Me.ToggleTableCellsInsideBorderItem, Me.ToggleTableCellsInsideHorizontalBorderItem, Me.ToggleTableCellsInsideVerticalBorderItem, Me.ToggleShowTableGridLinesItem, Me.ChangeTableCellsShadingItem, Me.SelectTableElementsItem, Me.SelectTableCellItem, Me.SelectTableColumnItem, Me.SelectTableRowItem, Me.SelectTableItem, Me.ShowTablePropertiesFormItem, Me.DeleteTableElementsItem, Me.ShowDeleteTableCellsFormItem, Me.DeleteTableColumnsItem, Me.DeleteTableRowsItem, Me.DeleteTableItem, Me.InsertTableRowAboveItem, Me.InsertTableRowBelowItem, Me.InsertTableColumnToLeftItem, Me.InsertTableColumnToRightItem, Me.MergeTableCellsItem, Me.ShowSplitTableCellsForm, Me.SplitTableItem, Me.ToggleTableAutoFitItem, Me.ToggleTableAutoFitContentsItem, Me.ToggleTableAutoFitWindowItem, Me.ToggleTableFixedColumnWidthItem, Me.ToggleTableCellsTopLeftAlignmentItem, Me.ToggleTableCellsMiddleLeftAlignmentItem, Me.ToggleTableCellsBottomLeftAlignmentItem, Me.ToggleTableCellsTopCenterAlignmentItem, Me.ToggleTableCellsMiddleCenterAlignmentItem, Me.ToggleTableCellsBottomCenterAlignmentItem, Me.ToggleTableCellsTopRightAlignmentItem, Me.ToggleTableCellsMiddleRightAlignmentItem, Me.ToggleTableCellsBottomRightAlignmentItem, Me.ShowTableOptionsFormItem})
        Me.Ribbon.Location = New System.Drawing.Point(0, 0)
        Me.Ribbon.MaxItemId = 153
        Me.Ribbon.Name = "RibbonControl"
        Me.Ribbon.PageCategories.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageCategory() {Me.TableToolsRibbonPageCategory})
        Me.Ribbon.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.FileRibbonPage, Me.HomeRibbonPage, Me.InsertRibbonPage, Me.ViewRibbonPage})
        Me.Ribbon.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemFontEdit, Me.RepositoryItemRichEditFontSizeEdit, Me.RepositoryItemBorderLineStyle, Me.RepositoryItemBorderLineWeight})
        Me.Ribbon.Size = New System.Drawing.Size(898, 150)
        '
        'UndoItem
        '
        Me.UndoItem.Id = 1
        Me.UndoItem.Name = "UndoItem1"
        '
        'RedoItem
        '
        Me.RedoItem.Id = 2
        Me.RedoItem.Name = "RedoItem2"
        '
        'FileNewItem
        '
        Me.FileNewItem.Id = 3
        Me.FileNewItem.Name = "FileNewItem1"
        '
        'FileOpenItem
        '
        Me.FileOpenItem.Id = 4
        Me.FileOpenItem.Name = "FileOpenItem1"
        '
        'FileSaveItem
        '
        Me.FileSaveItem.Id = 5
        Me.FileSaveItem.Name = "FileSaveItem1"
        '
        'FileSaveAsItem
        '
        Me.FileSaveAsItem.Id = 6
        Me.FileSaveAsItem.Name = "FileSaveAsItem1"
        '
        'QuickPrintItem
        '
        Me.QuickPrintItem.Id = 7
        Me.QuickPrintItem.Name = "QuickPrintItem1"
        '
        'PrintItem
        '
        Me.PrintItem.Id = 8
        Me.PrintItem.Name = "PrintItem1"
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Id = 9
        Me.PrintPreviewItem.Name = "PrintPreviewItem1"
        '
        'EncryptDocumentItem
        '
        Me.EncryptDocumentItem.Id = 10
        Me.EncryptDocumentItem.Name = "EncryptDocumentItem"
        '
        'ShowDocumentPropertiesFormItem
        '
        Me.ShowDocumentPropertiesFormItem.Id = 11
        Me.ShowDocumentPropertiesFormItem.Name = "ShowDocumentPropertiesFormItem"
        '
        'PasteItem
        '
        Me.PasteItem.Id = 19
        Me.PasteItem.Name = "PasteItem1"
        '
        'CutItem
        '
        Me.CutItem.Id = 20
        Me.CutItem.Name = "CutItem1"
        '
        'CopyItem
        '
        Me.CopyItem.Id = 21
        Me.CopyItem.Name = "CopyItem1"
        '
        'PasteSpecialItem
        '
        Me.PasteSpecialItem.Id = 22
        Me.PasteSpecialItem.Name = "PasteSpecialItem1"
        '
        'ClipboardButtonGroup
        '
        Me.ClipboardButtonGroup.Id = 12
        Me.ClipboardButtonGroup.ItemLinks.Add(Me.ChangeFontNameItem, CallerVerifier.GetString2(-1143572210))
        Me.ClipboardButtonGroup.ItemLinks.Add(Me.ChangeFontSizeItem)
        Me.ClipboardButtonGroup.ItemLinks.Add(Me.FontSizeIncreaseItem, CallerVerifier.GetString2(-1143572219))
        Me.ClipboardButtonGroup.ItemLinks.Add(Me.FontSizeDecreaseItem, CallerVerifier.GetString2(-1143572196))
        Me.ClipboardButtonGroup.Name = "BarButtonGroup1"
        Me.ClipboardButtonGroup.Tag = "Clipboard"
        '
        'ChangeFontNameItem
        '
        Me.ChangeFontNameItem.Edit = Me.RepositoryItemFontEdit
        Me.ChangeFontNameItem.Id = 23
        Me.ChangeFontNameItem.Name = "ChangeFontNameItem1"
        '
        'RepositoryItemFontEdit
        '
        Me.RepositoryItemFontEdit.AutoHeight = False
        Me.RepositoryItemFontEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemFontEdit.Name = "RepositoryItemFontEdit1"
        '
        'ChangeFontSizeItem
        '
        Me.ChangeFontSizeItem.Edit = Me.RepositoryItemRichEditFontSizeEdit
        Me.ChangeFontSizeItem.Id = 24
        Me.ChangeFontSizeItem.Name = "ChangeFontSizeItem1"
        '
        'RepositoryItemRichEditFontSizeEdit
        '
        Me.RepositoryItemRichEditFontSizeEdit.AutoHeight = False
        Me.RepositoryItemRichEditFontSizeEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemRichEditFontSizeEdit.Control = Me.DocumentEditor
        Me.RepositoryItemRichEditFontSizeEdit.Name = "RepositoryItemRichEditFontSizeEdit1"
        '
        'FontSizeIncreaseItem
        '
        Me.FontSizeIncreaseItem.Id = 25
        Me.FontSizeIncreaseItem.Name = "FontSizeIncreaseItem1"
        '
        'FontSizeDecreaseItem
        '
        Me.FontSizeDecreaseItem.Id = 26
        Me.FontSizeDecreaseItem.Name = "FontSizeDecreaseItem1"
        '
        'FontStyleButtonGroup
        '
        Me.FontStyleButtonGroup.Id = 13
        Me.FontStyleButtonGroup.ItemLinks.Add(Me.ToggleFontBoldItem)
        Me.FontStyleButtonGroup.ItemLinks.Add(Me.ToggleFontItalicItem)
        Me.FontStyleButtonGroup.ItemLinks.Add(Me.ToggleFontUnderlineItem)
        Me.FontStyleButtonGroup.ItemLinks.Add(Me.ToggleFontDoubleUnderlineItem)
        Me.FontStyleButtonGroup.ItemLinks.Add(Me.ToggleFontStrikeoutItem)
        Me.FontStyleButtonGroup.ItemLinks.Add(Me.ToggleFontDoubleStrikeoutItem)
        Me.FontStyleButtonGroup.ItemLinks.Add(Me.ToggleFontSuperscriptItem)
        Me.FontStyleButtonGroup.ItemLinks.Add(Me.ToggleFontSubscriptItem)
        Me.FontStyleButtonGroup.Name = "BarButtonGroup2"
        Me.FontStyleButtonGroup.Tag = "Font"
        '
        'ToggleFontBoldItem
        '
        Me.ToggleFontBoldItem.Id = 27
        Me.ToggleFontBoldItem.Name = "ToggleFontBoldItem1"
        '
        'ToggleFontItalicItem
        '
        Me.ToggleFontItalicItem.Id = 28
        Me.ToggleFontItalicItem.Name = "ToggleFontItalicItem1"
        '
        'ToggleFontUnderlineItem
        '
        Me.ToggleFontUnderlineItem.Id = 29
        Me.ToggleFontUnderlineItem.Name = "ToggleFontUnderlineItem1"
        '
        'ToggleFontDoubleUnderlineItem
        '
        Me.ToggleFontDoubleUnderlineItem.Id = 30
        Me.ToggleFontDoubleUnderlineItem.Name = "ToggleFontDoubleUnderlineItem1"
        '
        'ToggleFontStrikeoutItem
        '
        Me.ToggleFontStrikeoutItem.Id = 31
        Me.ToggleFontStrikeoutItem.Name = "ToggleFontStrikeoutItem1"
        '
        'ToggleFontDoubleStrikeoutItem
        '
        Me.ToggleFontDoubleStrikeoutItem.Id = 32
        Me.ToggleFontDoubleStrikeoutItem.Name = "ToggleFontDoubleStrikeoutItem1"
        '
        'ToggleFontSuperscriptItem
        '
        Me.ToggleFontSuperscriptItem.Id = 33
        Me.ToggleFontSuperscriptItem.Name = "ToggleFontSuperscriptItem1"
        '
        'ToggleFontSubscriptItem
        '
        Me.ToggleFontSubscriptItem.Id = 34
        Me.ToggleFontSubscriptItem.Name = "ToggleFontSubscriptItem1"
        '
        'FontColorButtonGroup
        '
        Me.FontColorButtonGroup.Id = 14
        Me.FontColorButtonGroup.ItemLinks.Add(Me.ChangeFontColorItem, CallerVerifier.GetString2(-1143571631))
        Me.FontColorButtonGroup.ItemLinks.Add(Me.ChangeFontHighlightColorItem, CallerVerifier.GetString2(-1144186524))
        Me.FontColorButtonGroup.Name = "BarButtonGroup3"
        Me.FontColorButtonGroup.Tag = "Font2"
        '
        'ChangeFontColorItem
        '
        Me.ChangeFontColorItem.Id = 35
        Me.ChangeFontColorItem.Name = "ChangeFontColorItem1"
        '
        'ChangeFontHighlightColorItem
        '
        Me.ChangeFontHighlightColorItem.Id = 36
        Me.ChangeFontHighlightColorItem.Name = "ChangeFontHighlightColorItem1"
        '
        'ChangeTextCaseItem
        '
        Me.ChangeTextCaseItem.Id = 37
        Me.ChangeTextCaseItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.MakeTextUpperCaseItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MakeTextLowerCaseItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CapitalizeEachWordCaseItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTextCaseItem)})
        Me.ChangeTextCaseItem.Name = "ChangeTextCaseItem1"
        '
        'MakeTextUpperCaseItem
        '
        Me.MakeTextUpperCaseItem.Id = 38
        Me.MakeTextUpperCaseItem.Name = "MakeTextUpperCaseItem1"
        '
        'MakeTextLowerCaseItem
        '
        Me.MakeTextLowerCaseItem.Id = 39
        Me.MakeTextLowerCaseItem.Name = "MakeTextLowerCaseItem1"
        '
        'CapitalizeEachWordCaseItem
        '
        Me.CapitalizeEachWordCaseItem.Id = 40
        Me.CapitalizeEachWordCaseItem.Name = "CapitalizeEachWordCaseItem1"
        '
        'ToggleTextCaseItem
        '
        Me.ToggleTextCaseItem.Id = 41
        Me.ToggleTextCaseItem.Name = "ToggleTextCaseItem1"
        '
        'ClearFormattingItem
        '
        Me.ClearFormattingItem.Id = 42
        Me.ClearFormattingItem.Name = "ClearFormattingItem1"
        '
        'ParagraphButtonGroup
        '
        Me.ParagraphButtonGroup.Id = 15
        Me.ParagraphButtonGroup.ItemLinks.Add(Me.ToggleBulletedListItem, "Bullets")
        Me.ParagraphButtonGroup.ItemLinks.Add(Me.ToggleNumberingListItem, CallerVerifier.GetString2(-1144251394))
        Me.ParagraphButtonGroup.ItemLinks.Add(Me.ToggleMultiLevelListItem, CallerVerifier.GetString2(-1144188684))
        Me.ParagraphButtonGroup.ItemLinks.Add(Me.RtlToggleBulletedListItem, "Bullets")
        Me.ParagraphButtonGroup.ItemLinks.Add(Me.RtlToggleNumberingListItem, CallerVerifier.GetString2(-1144251394))
        Me.ParagraphButtonGroup.ItemLinks.Add(Me.RtlToggleMultiLevelListItem, CallerVerifier.GetString2(-1144188684))
        Me.ParagraphButtonGroup.Name = "BarButtonGroup4"
        Me.ParagraphButtonGroup.Tag = "List"
        '
        'ToggleBulletedListItem
        '
        Me.ToggleBulletedListItem.Id = 43
        Me.ToggleBulletedListItem.Name = "ToggleBulletedListItem1"
        '
        'ToggleNumberingListItem
        '
        Me.ToggleNumberingListItem.Id = 44
        Me.ToggleNumberingListItem.Name = "ToggleNumberingListItem1"
        '
        'ToggleMultiLevelListItem
        '
        Me.ToggleMultiLevelListItem.Id = 45
        Me.ToggleMultiLevelListItem.Name = "ToggleMultiLevelListItem1"
        '
        'RtlToggleBulletedListItem
        '
        Me.RtlToggleBulletedListItem.Id = 48
        Me.RtlToggleBulletedListItem.Name = "RtlToggleBulletedListItem1"
        '
        'RtlToggleNumberingListItem
        '
        Me.RtlToggleNumberingListItem.Id = 49
        Me.RtlToggleNumberingListItem.Name = "RtlToggleNumberingListItem1"
        '
        'RtlToggleMultiLevelListItem
        '
        Me.RtlToggleMultiLevelListItem.Id = 50
        Me.RtlToggleMultiLevelListItem.Name = "RtlToggleMultiLevelListItem1"
        '
        'IndentButtonGroup
        '
        Me.IndentButtonGroup.Id = 16
        Me.IndentButtonGroup.ItemLinks.Add(Me.DecreaseIndentItem, CallerVerifier.GetString2(-1143571095))
        Me.IndentButtonGroup.ItemLinks.Add(Me.IncreaseIndentItem, CallerVerifier.GetString2(-1143571104))
        Me.IndentButtonGroup.ItemLinks.Add(Me.RtlDecreaseIndentItem, CallerVerifier.GetString2(-1143571095))
        Me.IndentButtonGroup.ItemLinks.Add(Me.RtlIncreaseIndentItem, CallerVerifier.GetString2(-1143571104))
        Me.IndentButtonGroup.ItemLinks.Add(Me.ToggleParagraphLeftToRightItem)
        Me.IndentButtonGroup.ItemLinks.Add(Me.ToggleParagraphRightToLeftItem)
        Me.IndentButtonGroup.ItemLinks.Add(Me.ToggleShowWhitespaceItem)
        Me.IndentButtonGroup.Name = "BarButtonGroup5"
        Me.IndentButtonGroup.Tag = "Paragraph"
        '
        'DecreaseIndentItem
        '
        Me.DecreaseIndentItem.Id = 46
        Me.DecreaseIndentItem.Name = "DecreaseIndentItem1"
        '
        'IncreaseIndentItem
        '
        Me.IncreaseIndentItem.Id = 47
        Me.IncreaseIndentItem.Name = "IncreaseIndentItem1"
        '
        'RtlDecreaseIndentItem
        '
        Me.RtlDecreaseIndentItem.Id = 51
        Me.RtlDecreaseIndentItem.Name = "RtlDecreaseIndentItem1"
        '
        'RtlIncreaseIndentItem
        '
        Me.RtlIncreaseIndentItem.Id = 52
        Me.RtlIncreaseIndentItem.Name = "RtlIncreaseIndentItem1"
        '
        'ToggleParagraphLeftToRightItem
        '
        Me.ToggleParagraphLeftToRightItem.Id = 53
        Me.ToggleParagraphLeftToRightItem.Name = "ToggleParagraphLeftToRightItem1"
        '
        'ToggleParagraphRightToLeftItem
        '
        Me.ToggleParagraphRightToLeftItem.Id = 54
        Me.ToggleParagraphRightToLeftItem.Name = "ToggleParagraphRightToLeftItem1"
        '
        'ToggleShowWhitespaceItem
        '
        Me.ToggleShowWhitespaceItem.Id = 66
        Me.ToggleShowWhitespaceItem.Name = "ToggleShowWhitespaceItem1"
        '
        'AlignmentButtonGroup
        '
        Me.AlignmentButtonGroup.Id = 17
        Me.AlignmentButtonGroup.ItemLinks.Add(Me.ToggleParagraphAlignmentLeftItem, CallerVerifier.GetString2(-1143570832))
        Me.AlignmentButtonGroup.ItemLinks.Add(Me.ToggleParagraphAlignmentCenterItem, CallerVerifier.GetString2(-1143570865))
        Me.AlignmentButtonGroup.ItemLinks.Add(Me.ToggleParagraphAlignmentRightItem, CallerVerifier.GetString2(-1143570874))
        Me.AlignmentButtonGroup.ItemLinks.Add(Me.ToggleParagraphAlignmentJustifyItem, CallerVerifier.GetString2(-1143570851))
        Me.AlignmentButtonGroup.ItemLinks.Add(Me.ToggleParagraphAlignmentArabicJustifyGroupItem)
        Me.AlignmentButtonGroup.ItemLinks.Add(Me.ToggleParagraphAlignmentDistributeItem)
        Me.AlignmentButtonGroup.ItemLinks.Add(Me.ToggleParagraphAlignmentThaiDistributeItem)
        Me.AlignmentButtonGroup.Name = "BarButtonGroup6"
        Me.AlignmentButtonGroup.Tag = "Alignment"
        '
        'ToggleParagraphAlignmentLeftItem
        '
        Me.ToggleParagraphAlignmentLeftItem.Id = 55
        Me.ToggleParagraphAlignmentLeftItem.Name = "ToggleParagraphAlignmentLeftItem1"
        '
        'ToggleParagraphAlignmentCenterItem
        '
        Me.ToggleParagraphAlignmentCenterItem.Id = 56
        Me.ToggleParagraphAlignmentCenterItem.Name = "ToggleParagraphAlignmentCenterItem1"
        '
        'ToggleParagraphAlignmentRightItem
        '
        Me.ToggleParagraphAlignmentRightItem.Id = 57
        Me.ToggleParagraphAlignmentRightItem.Name = "ToggleParagraphAlignmentRightItem1"
        '
        'ToggleParagraphAlignmentJustifyItem
        '
        Me.ToggleParagraphAlignmentJustifyItem.Id = 58
        Me.ToggleParagraphAlignmentJustifyItem.Name = "ToggleParagraphAlignmentJustifyItem1"
        '
        'ToggleParagraphAlignmentArabicJustifyGroupItem
        '
        Me.ToggleParagraphAlignmentArabicJustifyGroupItem.Id = 59
        Me.ToggleParagraphAlignmentArabicJustifyGroupItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.KeyTip, Me.ToggleParagraphAlignmentArabicJustifyItem, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, CallerVerifier.GetString2(-1143570851), ""), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleParagraphAlignmentJustifyLowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleParagraphAlignmentJustifyMediumItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleParagraphAlignmentJustifyHighItem)})
        Me.ToggleParagraphAlignmentArabicJustifyGroupItem.Name = "ToggleParagraphAlignmentArabicJustifyGroupItem1"
        '
        'ToggleParagraphAlignmentArabicJustifyItem
        '
        Me.ToggleParagraphAlignmentArabicJustifyItem.Id = 60
        Me.ToggleParagraphAlignmentArabicJustifyItem.Name = "ToggleParagraphAlignmentArabicJustifyItem1"
        '
        'ToggleParagraphAlignmentJustifyLowItem
        '
        Me.ToggleParagraphAlignmentJustifyLowItem.Id = 61
        Me.ToggleParagraphAlignmentJustifyLowItem.Name = "ToggleParagraphAlignmentJustifyLowItem1"
        '
        'ToggleParagraphAlignmentJustifyMediumItem
        '
        Me.ToggleParagraphAlignmentJustifyMediumItem.Id = 62
        Me.ToggleParagraphAlignmentJustifyMediumItem.Name = "ToggleParagraphAlignmentJustifyMediumItem1"
        '
        'ToggleParagraphAlignmentJustifyHighItem
        '
        Me.ToggleParagraphAlignmentJustifyHighItem.Id = 63
        Me.ToggleParagraphAlignmentJustifyHighItem.Name = "ToggleParagraphAlignmentJustifyHighItem1"
        '
        'ToggleParagraphAlignmentDistributeItem
        '
        Me.ToggleParagraphAlignmentDistributeItem.Id = 64
        Me.ToggleParagraphAlignmentDistributeItem.Name = "ToggleParagraphAlignmentDistributeItem1"
        '
        'ToggleParagraphAlignmentThaiDistributeItem
        '
        Me.ToggleParagraphAlignmentThaiDistributeItem.Id = 65
        Me.ToggleParagraphAlignmentThaiDistributeItem.Name = "ToggleParagraphAlignmentThaiDistributeItem1"
        '
        'LastButtonGroup
        '
        Me.LastButtonGroup.Id = 18
        Me.LastButtonGroup.ItemLinks.Add(Me.ChangeParagraphLineSpacingItem, CallerVerifier.GetString2(-1144188676))
        Me.LastButtonGroup.ItemLinks.Add(Me.ChangeParagraphBackColorItem, CallerVerifier.GetString2(-1144188692))
        Me.LastButtonGroup.Name = "BarButtonGroup7"
        Me.LastButtonGroup.Tag = "Spacing"
        '
        'ChangeParagraphLineSpacingItem
        '
        Me.ChangeParagraphLineSpacingItem.Id = 67
        Me.ChangeParagraphLineSpacingItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SetSingleParagraphSpacingItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SetSesquialteralParagraphSpacingItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SetDoubleParagraphSpacingItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowLineSpacingFormItem), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.KeyTip, Me.AddSpacingBeforeParagraphItem, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, CallerVerifier.GetString2(-1144189132), ""), New DevExpress.XtraBars.LinkPersistInfo(Me.RemoveSpacingBeforeParagraphItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AddSpacingAfterParagraphItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RemoveSpacingAfterParagraphItem)})
        Me.ChangeParagraphLineSpacingItem.Name = "ChangeParagraphLineSpacingItem1"
        '
        'SetSingleParagraphSpacingItem
        '
        Me.SetSingleParagraphSpacingItem.Id = 68
        Me.SetSingleParagraphSpacingItem.Name = "SetSingleParagraphSpacingItem1"
        '
        'SetSesquialteralParagraphSpacingItem
        '
        Me.SetSesquialteralParagraphSpacingItem.Id = 69
        Me.SetSesquialteralParagraphSpacingItem.Name = "SetSesquialteralParagraphSpacingItem1"
        '
        'SetDoubleParagraphSpacingItem
        '
        Me.SetDoubleParagraphSpacingItem.Id = 70
        Me.SetDoubleParagraphSpacingItem.Name = "SetDoubleParagraphSpacingItem1"
        '
        'ShowLineSpacingFormItem
        '
        Me.ShowLineSpacingFormItem.Id = 71
        Me.ShowLineSpacingFormItem.Name = "ShowLineSpacingFormItem1"
        '
        'AddSpacingBeforeParagraphItem
        '
        Me.AddSpacingBeforeParagraphItem.Id = 72
        Me.AddSpacingBeforeParagraphItem.Name = "AddSpacingBeforeParagraphItem1"
        '
        'RemoveSpacingBeforeParagraphItem
        '
        Me.RemoveSpacingBeforeParagraphItem.Id = 73
        Me.RemoveSpacingBeforeParagraphItem.Name = "RemoveSpacingBeforeParagraphItem1"
        '
        'AddSpacingAfterParagraphItem
        '
        Me.AddSpacingAfterParagraphItem.Id = 74
        Me.AddSpacingAfterParagraphItem.Name = "AddSpacingAfterParagraphItem1"
        '
        'RemoveSpacingAfterParagraphItem
        '
        Me.RemoveSpacingAfterParagraphItem.Id = 75
        Me.RemoveSpacingAfterParagraphItem.Name = "RemoveSpacingAfterParagraphItem1"
        '
        'ChangeParagraphBackColorItem
        '
        Me.ChangeParagraphBackColorItem.Id = 76
        Me.ChangeParagraphBackColorItem.Name = "ChangeParagraphBackColorItem1"
        '
        'GalleryChangeStyleItem
        '
        Me.GalleryChangeStyleItem.Gallery.ColumnCount = 10
        Me.GalleryChangeStyleItem.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup1})
        Me.GalleryChangeStyleItem.Gallery.ImageSize = New System.Drawing.Size(65, 46)
        Me.GalleryChangeStyleItem.Id = 77
        Me.GalleryChangeStyleItem.Name = "GalleryChangeStyleItem1"
        '
        'FindItem
        '
        Me.FindItem.Id = 78
        Me.FindItem.Name = "FindItem1"
        '
        'ReplaceItem
        '
        Me.ReplaceItem.Id = 79
        Me.ReplaceItem.Name = "ReplaceItem1"
        '
        'InsertPageBreakItem2
        '
        Me.InsertPageBreakItem2.Id = 80
        Me.InsertPageBreakItem2.Name = "InsertPageBreakItem2"
        '
        'InsertTableItem
        '
        Me.InsertTableItem.Id = 81
        Me.InsertTableItem.Name = "InsertTableItem1"
        '
        'InsertFloatingPictureItem
        '
        Me.InsertFloatingPictureItem.Id = 82
        Me.InsertFloatingPictureItem.Name = "InsertFloatingPictureItem1"
        '
        'InsertBookmarkItem
        '
        Me.InsertBookmarkItem.Id = 83
        Me.InsertBookmarkItem.Name = "InsertBookmarkItem1"
        '
        'InsertHyperlinkItem
        '
        Me.InsertHyperlinkItem.Id = 84
        Me.InsertHyperlinkItem.Name = "InsertHyperlinkItem1"
        '
        'EditPageHeaderItem
        '
        Me.EditPageHeaderItem.Id = 85
        Me.EditPageHeaderItem.Name = "EditPageHeaderItem1"
        '
        'EditPageFooterItem
        '
        Me.EditPageFooterItem.Id = 86
        Me.EditPageFooterItem.Name = "EditPageFooterItem1"
        '
        'InsertPageNumberItem
        '
        Me.InsertPageNumberItem.Id = 87
        Me.InsertPageNumberItem.Name = "InsertPageNumberItem1"
        '
        'InsertPageCountItem
        '
        Me.InsertPageCountItem.Id = 88
        Me.InsertPageCountItem.Name = "InsertPageCountItem1"
        '
        'InsertTextBoxItem
        '
        Me.InsertTextBoxItem.Id = 89
        Me.InsertTextBoxItem.Name = "InsertTextBoxItem1"
        '
        'InsertSymbolItem
        '
        Me.InsertSymbolItem.Id = 90
        Me.InsertSymbolItem.Name = "InsertSymbolItem1"
        '
        'SwitchToSimpleViewItem
        '
        Me.SwitchToSimpleViewItem.Id = 91
        Me.SwitchToSimpleViewItem.Name = "SwitchToSimpleViewItem1"
        '
        'SwitchToDraftViewItem
        '
        Me.SwitchToDraftViewItem.Id = 92
        Me.SwitchToDraftViewItem.Name = "SwitchToDraftViewItem1"
        '
        'SwitchToPrintLayoutViewItem
        '
        Me.SwitchToPrintLayoutViewItem.Id = 93
        Me.SwitchToPrintLayoutViewItem.Name = "SwitchToPrintLayoutViewItem1"
        '
        'ToggleShowHorizontalRulerItem
        '
        Me.ToggleShowHorizontalRulerItem.Id = 94
        Me.ToggleShowHorizontalRulerItem.Name = "ToggleShowHorizontalRulerItem1"
        '
        'ToggleShowVerticalRulerItem
        '
        Me.ToggleShowVerticalRulerItem.Id = 95
        Me.ToggleShowVerticalRulerItem.Name = "ToggleShowVerticalRulerItem1"
        '
        'ZoomOutItem
        '
        Me.ZoomOutItem.Id = 96
        Me.ZoomOutItem.Name = "ZoomOutItem1"
        '
        'ZoomInItem
        '
        Me.ZoomInItem.Id = 97
        Me.ZoomInItem.Name = "ZoomInItem1"
        '
        'ToggleFirstRowItem
        '
        Me.ToggleFirstRowItem.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.ToggleFirstRowItem.Id = 98
        Me.ToggleFirstRowItem.Name = "ToggleFirstRowItem1"
        '
        'ToggleLastRowItem
        '
        Me.ToggleLastRowItem.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.ToggleLastRowItem.Id = 99
        Me.ToggleLastRowItem.Name = "ToggleLastRowItem1"
        '
        'ToggleBandedRowsItem
        '
        Me.ToggleBandedRowsItem.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.ToggleBandedRowsItem.Id = 100
        Me.ToggleBandedRowsItem.Name = "ToggleBandedRowsItem1"
        '
        'ToggleFirstColumnItem
        '
        Me.ToggleFirstColumnItem.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.ToggleFirstColumnItem.Id = 101
        Me.ToggleFirstColumnItem.Name = "ToggleFirstColumnItem1"
        '
        'ToggleLastColumnItem
        '
        Me.ToggleLastColumnItem.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.ToggleLastColumnItem.Id = 102
        Me.ToggleLastColumnItem.Name = "ToggleLastColumnItem1"
        '
        'ToggleBandedColumnsItem
        '
        Me.ToggleBandedColumnsItem.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.ToggleBandedColumnsItem.Id = 103
        Me.ToggleBandedColumnsItem.Name = "ToggleBandedColumnsItem1"
        '
        'GalleryChangeTableStyleItem
        '
        Me.GalleryChangeTableStyleItem.CurrentItem = Nothing
        Me.GalleryChangeTableStyleItem.DeleteItemLink = Nothing
        Me.GalleryChangeTableStyleItem.Gallery.ColumnCount = 3
        Me.GalleryChangeTableStyleItem.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup2})
        Me.GalleryChangeTableStyleItem.Gallery.ImageSize = New System.Drawing.Size(65, 46)
        Me.GalleryChangeTableStyleItem.Id = 104
        Me.GalleryChangeTableStyleItem.ModifyItemLink = Nothing
        Me.GalleryChangeTableStyleItem.Name = "GalleryChangeTableStyleItem1"
        Me.GalleryChangeTableStyleItem.NewItemLink = Nothing
        Me.GalleryChangeTableStyleItem.PopupGallery = Nothing
        '
        'ChangeTableBorderLineStyleItem
        '
        Me.ChangeTableBorderLineStyleItem.Edit = Me.RepositoryItemBorderLineStyle
        Me.ChangeTableBorderLineStyleItem.EditWidth = 130
        Me.ChangeTableBorderLineStyleItem.Id = 105
        Me.ChangeTableBorderLineStyleItem.Name = "ChangeTableBorderLineStyleItem1"
        '
        'RepositoryItemBorderLineStyle
        '
        Me.RepositoryItemBorderLineStyle.AutoHeight = False
        Me.RepositoryItemBorderLineStyle.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemBorderLineStyle.Control = Me.DocumentEditor
        Me.RepositoryItemBorderLineStyle.Name = "RepositoryItemBorderLineStyle1"
        '
        'ChangeTableBorderLineWeightItem
        '
        Me.ChangeTableBorderLineWeightItem.Edit = Me.RepositoryItemBorderLineWeight
        Me.ChangeTableBorderLineWeightItem.EditValue = 20
        Me.ChangeTableBorderLineWeightItem.EditWidth = 130
        Me.ChangeTableBorderLineWeightItem.Id = 106
        Me.ChangeTableBorderLineWeightItem.Name = "ChangeTableBorderLineWeightItem1"
        '
        'RepositoryItemBorderLineWeight
        '
        Me.RepositoryItemBorderLineWeight.AutoHeight = False
        Me.RepositoryItemBorderLineWeight.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemBorderLineWeight.Control = Me.DocumentEditor
        Me.RepositoryItemBorderLineWeight.Name = "RepositoryItemBorderLineWeight1"
        '
        'ChangeTableBorderColorItem
        '
        Me.ChangeTableBorderColorItem.Id = 107
        Me.ChangeTableBorderColorItem.Name = "ChangeTableBorderColorItem1"
        '
        'ChangeTableBordersItem
        '
        Me.ChangeTableBordersItem.Id = 108
        Me.ChangeTableBordersItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsBottomBorderItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsTopBorderItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsLeftBorderItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsRightBorderItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ResetTableCellsAllBordersItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsAllBordersItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsOutsideBorderItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsInsideBorderItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsInsideHorizontalBorderItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableCellsInsideVerticalBorderItem), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.KeyTip, Me.ToggleShowTableGridLinesItem, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, CallerVerifier.GetString2(-1143585079), "")})
        Me.ChangeTableBordersItem.Name = "ChangeTableBordersItem1"
        '
        'ToggleTableCellsBottomBorderItem
        '
        Me.ToggleTableCellsBottomBorderItem.Id = 109
        Me.ToggleTableCellsBottomBorderItem.Name = "ToggleTableCellsBottomBorderItem1"
        '
        'ToggleTableCellsTopBorderItem
        '
        Me.ToggleTableCellsTopBorderItem.Id = 110
        Me.ToggleTableCellsTopBorderItem.Name = "ToggleTableCellsTopBorderItem1"
        '
        'ToggleTableCellsLeftBorderItem
        '
        Me.ToggleTableCellsLeftBorderItem.Id = 111
        Me.ToggleTableCellsLeftBorderItem.Name = "ToggleTableCellsLeftBorderItem1"
        '
        'ToggleTableCellsRightBorderItem
        '
        Me.ToggleTableCellsRightBorderItem.Id = 112
        Me.ToggleTableCellsRightBorderItem.Name = "ToggleTableCellsRightBorderItem1"
        '
        'ResetTableCellsAllBordersItem
        '
        Me.ResetTableCellsAllBordersItem.Id = 113
        Me.ResetTableCellsAllBordersItem.Name = "ResetTableCellsAllBordersItem1"
        '
        'ToggleTableCellsAllBordersItem
        '
        Me.ToggleTableCellsAllBordersItem.Id = 114
        Me.ToggleTableCellsAllBordersItem.Name = "ToggleTableCellsAllBordersItem1"
        '
        'ToggleTableCellsOutsideBorderItem
        '
        Me.ToggleTableCellsOutsideBorderItem.Id = 115
        Me.ToggleTableCellsOutsideBorderItem.Name = "ToggleTableCellsOutsideBorderItem1"
        '
        'ToggleTableCellsInsideBorderItem
        '
        Me.ToggleTableCellsInsideBorderItem.Id = 116
        Me.ToggleTableCellsInsideBorderItem.Name = "ToggleTableCellsInsideBorderItem1"
        '
        'ToggleTableCellsInsideHorizontalBorderItem
        '
        Me.ToggleTableCellsInsideHorizontalBorderItem.Id = 117
        Me.ToggleTableCellsInsideHorizontalBorderItem.Name = "ToggleTableCellsInsideHorizontalBorderItem1"
        '
        'ToggleTableCellsInsideVerticalBorderItem
        '
        Me.ToggleTableCellsInsideVerticalBorderItem.Id = 118
        Me.ToggleTableCellsInsideVerticalBorderItem.Name = "ToggleTableCellsInsideVerticalBorderItem1"
        '
        'ToggleShowTableGridLinesItem
        '
        Me.ToggleShowTableGridLinesItem.Id = 119
        Me.ToggleShowTableGridLinesItem.Name = "ToggleShowTableGridLinesItem1"
        '
        'ChangeTableCellsShadingItem
        '
        Me.ChangeTableCellsShadingItem.Id = 120
        Me.ChangeTableCellsShadingItem.Name = "ChangeTableCellsShadingItem1"
        '
        'SelectTableElementsItem
        '
        Me.SelectTableElementsItem.Id = 121
        Me.SelectTableElementsItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SelectTableCellItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SelectTableColumnItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SelectTableRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SelectTableItem)})
        Me.SelectTableElementsItem.Name = "SelectTableElementsItem1"
        '
        'SelectTableCellItem
        '
        Me.SelectTableCellItem.Id = 122
        Me.SelectTableCellItem.Name = "SelectTableCellItem1"
        '
        'SelectTableColumnItem
        '
        Me.SelectTableColumnItem.Id = 123
        Me.SelectTableColumnItem.Name = "SelectTableColumnItem1"
        '
        'SelectTableRowItem
        '
        Me.SelectTableRowItem.Id = 124
        Me.SelectTableRowItem.Name = "SelectTableRowItem1"
        '
        'SelectTableItem
        '
        Me.SelectTableItem.Id = 125
        Me.SelectTableItem.Name = "SelectTableItem1"
        '
        'ShowTablePropertiesFormItem
        '
        Me.ShowTablePropertiesFormItem.Id = 126
        Me.ShowTablePropertiesFormItem.Name = "ShowTablePropertiesFormItem1"
        '
        'DeleteTableElementsItem
        '
        Me.DeleteTableElementsItem.Id = 127
        Me.DeleteTableElementsItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ShowDeleteTableCellsFormItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteTableColumnsItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteTableRowsItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteTableItem)})
        Me.DeleteTableElementsItem.Name = "DeleteTableElementsItem1"
        '
        'ShowDeleteTableCellsFormItem
        '
        Me.ShowDeleteTableCellsFormItem.Id = 128
        Me.ShowDeleteTableCellsFormItem.Name = "ShowDeleteTableCellsFormItem1"
        '
        'DeleteTableColumnsItem
        '
        Me.DeleteTableColumnsItem.Id = 129
        Me.DeleteTableColumnsItem.Name = "DeleteTableColumnsItem1"
        '
        'DeleteTableRowsItem
        '
        Me.DeleteTableRowsItem.Id = 130
        Me.DeleteTableRowsItem.Name = "DeleteTableRowsItem1"
        '
        'DeleteTableItem
        '
        Me.DeleteTableItem.Id = 131
        Me.DeleteTableItem.Name = "DeleteTableItem1"
        '
        'InsertTableRowAboveItem
        '
        Me.InsertTableRowAboveItem.Id = 132
        Me.InsertTableRowAboveItem.Name = "InsertTableRowAboveItem1"
        '
        'InsertTableRowBelowItem
        '
        Me.InsertTableRowBelowItem.Id = 133
        Me.InsertTableRowBelowItem.Name = "InsertTableRowBelowItem1"
        '
        'InsertTableColumnToLeftItem
        '
        Me.InsertTableColumnToLeftItem.Id = 134
        Me.InsertTableColumnToLeftItem.Name = "InsertTableColumnToLeftItem1"
        '
        'InsertTableColumnToRightItem
        '
        Me.InsertTableColumnToRightItem.Id = 135
        Me.InsertTableColumnToRightItem.Name = "InsertTableColumnToRightItem1"
        '
        'MergeTableCellsItem
        '
        Me.MergeTableCellsItem.Id = 136
        Me.MergeTableCellsItem.Name = "MergeTableCellsItem1"
        '
        'ShowSplitTableCellsForm
        '
        Me.ShowSplitTableCellsForm.Id = 137
        Me.ShowSplitTableCellsForm.Name = "ShowSplitTableCellsForm1"
        '
        'SplitTableItem
        '
        Me.SplitTableItem.Id = 138
        Me.SplitTableItem.Name = "SplitTableItem1"
        '
        'ToggleTableAutoFitItem
        '
        Me.ToggleTableAutoFitItem.Id = 139
        Me.ToggleTableAutoFitItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableAutoFitContentsItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableAutoFitWindowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleTableFixedColumnWidthItem)})
        Me.ToggleTableAutoFitItem.Name = "ToggleTableAutoFitItem1"
        '
        'ToggleTableAutoFitContentsItem
        '
        Me.ToggleTableAutoFitContentsItem.Id = 140
        Me.ToggleTableAutoFitContentsItem.Name = "ToggleTableAutoFitContentsItem1"
        '
        'ToggleTableAutoFitWindowItem
        '
        Me.ToggleTableAutoFitWindowItem.Id = 141
        Me.ToggleTableAutoFitWindowItem.Name = "ToggleTableAutoFitWindowItem1"
        '
        'ToggleTableFixedColumnWidthItem
        '
        Me.ToggleTableFixedColumnWidthItem.Id = 142
        Me.ToggleTableFixedColumnWidthItem.Name = "ToggleTableFixedColumnWidthItem1"
        '
        'ToggleTableCellsTopLeftAlignmentItem
        '
        Me.ToggleTableCellsTopLeftAlignmentItem.Id = 143
        Me.ToggleTableCellsTopLeftAlignmentItem.Name = "ToggleTableCellsTopLeftAlignmentItem1"
        '
        'ToggleTableCellsMiddleLeftAlignmentItem
        '
        Me.ToggleTableCellsMiddleLeftAlignmentItem.Id = 144
        Me.ToggleTableCellsMiddleLeftAlignmentItem.Name = "ToggleTableCellsMiddleLeftAlignmentItem1"
        '
        'ToggleTableCellsBottomLeftAlignmentItem
        '
        Me.ToggleTableCellsBottomLeftAlignmentItem.Id = 145
        Me.ToggleTableCellsBottomLeftAlignmentItem.Name = "ToggleTableCellsBottomLeftAlignmentItem1"
        '
        'ToggleTableCellsTopCenterAlignmentItem
        '
        Me.ToggleTableCellsTopCenterAlignmentItem.Id = 146
        Me.ToggleTableCellsTopCenterAlignmentItem.Name = "ToggleTableCellsTopCenterAlignmentItem1"
        '
        'ToggleTableCellsMiddleCenterAlignmentItem
        '
        Me.ToggleTableCellsMiddleCenterAlignmentItem.Id = 147
        Me.ToggleTableCellsMiddleCenterAlignmentItem.Name = "ToggleTableCellsMiddleCenterAlignmentItem1"
        '
        'ToggleTableCellsBottomCenterAlignmentItem
        '
        Me.ToggleTableCellsBottomCenterAlignmentItem.Id = 148
        Me.ToggleTableCellsBottomCenterAlignmentItem.Name = "ToggleTableCellsBottomCenterAlignmentItem1"
        '
        'ToggleTableCellsTopRightAlignmentItem
        '
        Me.ToggleTableCellsTopRightAlignmentItem.Id = 149
        Me.ToggleTableCellsTopRightAlignmentItem.Name = "ToggleTableCellsTopRightAlignmentItem1"
        '
        'ToggleTableCellsMiddleRightAlignmentItem
        '
        Me.ToggleTableCellsMiddleRightAlignmentItem.Id = 150
        Me.ToggleTableCellsMiddleRightAlignmentItem.Name = "ToggleTableCellsMiddleRightAlignmentItem1"
        '
        'ToggleTableCellsBottomRightAlignmentItem
        '
        Me.ToggleTableCellsBottomRightAlignmentItem.Id = 151
        Me.ToggleTableCellsBottomRightAlignmentItem.Name = "ToggleTableCellsBottomRightAlignmentItem1"
        '
        'ShowTableOptionsFormItem
        '
        Me.ShowTableOptionsFormItem.Id = 152
        Me.ShowTableOptionsFormItem.Name = "ShowTableOptionsFormItem1"
        '
        'TableToolsRibbonPageCategory
        '
        Me.TableToolsRibbonPageCategory.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.TableToolsRibbonPageCategory.Appearance.Options.UseBackColor = True
        Me.TableToolsRibbonPageCategory.Control = Me.DocumentEditor
        Me.TableToolsRibbonPageCategory.Name = "TableToolsRibbonPageCategory1"
        Me.TableToolsRibbonPageCategory.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.TableDesignRibbonPage, Me.TableLayoutRibbonPage})
        '
        'TableDesignRibbonPage
        '
        Me.TableDesignRibbonPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.TableStyleOptionsRibbonPageGroup, Me.TableStylesRibbonPageGroup, Me.TableDrawBordersRibbonPageGroup})
        Me.TableDesignRibbonPage.Name = "TableDesignRibbonPage1"
        '
        'TableStyleOptionsRibbonPageGroup
        '
        Me.TableStyleOptionsRibbonPageGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.TableStyleOptionsRibbonPageGroup.ItemLinks.Add(Me.ToggleFirstRowItem)
        Me.TableStyleOptionsRibbonPageGroup.ItemLinks.Add(Me.ToggleLastRowItem)
        Me.TableStyleOptionsRibbonPageGroup.ItemLinks.Add(Me.ToggleBandedRowsItem)
        Me.TableStyleOptionsRibbonPageGroup.ItemLinks.Add(Me.ToggleFirstColumnItem)
        Me.TableStyleOptionsRibbonPageGroup.ItemLinks.Add(Me.ToggleLastColumnItem)
        Me.TableStyleOptionsRibbonPageGroup.ItemLinks.Add(Me.ToggleBandedColumnsItem)
        Me.TableStyleOptionsRibbonPageGroup.Name = "TableStyleOptionsRibbonPageGroup1"
        '
        'TableStylesRibbonPageGroup
        '
        Me.TableStylesRibbonPageGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.TableStylesRibbonPageGroup.ItemLinks.Add(Me.GalleryChangeTableStyleItem)
        Me.TableStylesRibbonPageGroup.Name = "TableStylesRibbonPageGroup1"
        '
        'TableDrawBordersRibbonPageGroup
        '
        Me.TableDrawBordersRibbonPageGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[True]
        Me.TableDrawBordersRibbonPageGroup.ItemLinks.Add(Me.ChangeTableBorderLineStyleItem)
        Me.TableDrawBordersRibbonPageGroup.ItemLinks.Add(Me.ChangeTableBorderLineWeightItem)
        Me.TableDrawBordersRibbonPageGroup.ItemLinks.Add(Me.ChangeTableBorderColorItem, CallerVerifier.GetString2(-1144189172))
        Me.TableDrawBordersRibbonPageGroup.ItemLinks.Add(Me.ChangeTableBordersItem, CallerVerifier.GetString2(-1144189132))
        Me.TableDrawBordersRibbonPageGroup.ItemLinks.Add(Me.ChangeTableCellsShadingItem, CallerVerifier.GetString2(-1144188692))
        Me.TableDrawBordersRibbonPageGroup.Name = "TableDrawBordersRibbonPageGroup1"
        '
        'TableLayoutRibbonPage
        '
        Me.TableLayoutRibbonPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.TableTableRibbonPageGroup, Me.TableRowsAndColumnsRibbonPageGroup, Me.TableMergeRibbonPageGroup, Me.TableCellSizeRibbonPageGroup, Me.TableAlignmentRibbonPageGroup})
        Me.TableLayoutRibbonPage.Name = "TableLayoutRibbonPage1"
        '
        'TableTableRibbonPageGroup
        '
        Me.TableTableRibbonPageGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.TableTableRibbonPageGroup.ItemLinks.Add(Me.SelectTableElementsItem, CallerVerifier.GetString2(-1144188676))
        Me.TableTableRibbonPageGroup.ItemLinks.Add(Me.ToggleShowTableGridLinesItem, CallerVerifier.GetString2(-1143585079))
        Me.TableTableRibbonPageGroup.ItemLinks.Add(Me.ShowTablePropertiesFormItem, CallerVerifier.GetString2(-1144186500))
        Me.TableTableRibbonPageGroup.Name = "TableTableRibbonPageGroup1"
        '
        'TableRowsAndColumnsRibbonPageGroup
        '
        Me.TableRowsAndColumnsRibbonPageGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[True]
        Me.TableRowsAndColumnsRibbonPageGroup.ItemLinks.Add(Me.DeleteTableElementsItem, CallerVerifier.GetString2(-1144189180))
        Me.TableRowsAndColumnsRibbonPageGroup.ItemLinks.Add(Me.InsertTableRowAboveItem, CallerVerifier.GetString2(-1144186476))
        Me.TableRowsAndColumnsRibbonPageGroup.ItemLinks.Add(Me.InsertTableRowBelowItem, CallerVerifier.GetString2(-1144122051))
        Me.TableRowsAndColumnsRibbonPageGroup.ItemLinks.Add(Me.InsertTableColumnToLeftItem, CallerVerifier.GetString2(-1144251095))
        Me.TableRowsAndColumnsRibbonPageGroup.ItemLinks.Add(Me.InsertTableColumnToRightItem, CallerVerifier.GetString2(-1144188708))
        Me.TableRowsAndColumnsRibbonPageGroup.Name = "TableRowsAndColumnsRibbonPageGroup1"
        '
        'TableMergeRibbonPageGroup
        '
        Me.TableMergeRibbonPageGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.TableMergeRibbonPageGroup.ItemLinks.Add(Me.MergeTableCellsItem, CallerVerifier.GetString2(-1144188684))
        Me.TableMergeRibbonPageGroup.ItemLinks.Add(Me.ShowSplitTableCellsForm, CallerVerifier.GetString2(-1144188724))
        Me.TableMergeRibbonPageGroup.ItemLinks.Add(Me.SplitTableItem, CallerVerifier.GetString2(-1144188732))
        Me.TableMergeRibbonPageGroup.Name = "TableMergeRibbonPageGroup1"
        '
        'TableCellSizeRibbonPageGroup
        '
        Me.TableCellSizeRibbonPageGroup.AllowTextClipping = False
        Me.TableCellSizeRibbonPageGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[True]
        Me.TableCellSizeRibbonPageGroup.ItemLinks.Add(Me.ToggleTableAutoFitItem, CallerVerifier.GetString2(-1144189156))
        Me.TableCellSizeRibbonPageGroup.Name = "TableCellSizeRibbonPageGroup1"
        '
        'TableAlignmentRibbonPageGroup
        '
        Me.TableAlignmentRibbonPageGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.TableAlignmentRibbonPageGroup.ImageOptions.Image = CType(Resources.GetObject(CallerVerifier.GetString2(-1143583383)), System.Drawing.Image)
        Me.TableAlignmentRibbonPageGroup.ItemLinks.Add(Me.ToggleTableCellsTopLeftAlignmentItem, CallerVerifier.GetString2(-1143583407))
        Me.TableAlignmentRibbonPageGroup.ItemLinks.Add(Me.ToggleTableCellsMiddleLeftAlignmentItem, CallerVerifier.GetString2(-1143583448))
        Me.TableAlignmentRibbonPageGroup.ItemLinks.Add(Me.ToggleTableCellsBottomLeftAlignmentItem, CallerVerifier.GetString2(-1143583449))
        Me.TableAlignmentRibbonPageGroup.ItemLinks.Add(Me.ToggleTableCellsTopCenterAlignmentItem, CallerVerifier.GetString2(-1143583426))
        Me.TableAlignmentRibbonPageGroup.ItemLinks.Add(Me.ToggleTableCellsMiddleCenterAlignmentItem, CallerVerifier.GetString2(-1143583435))
        Me.TableAlignmentRibbonPageGroup.ItemLinks.Add(Me.ToggleTableCellsBottomCenterAlignmentItem, CallerVerifier.GetString2(-1143583476))
        Me.TableAlignmentRibbonPageGroup.ItemLinks.Add(Me.ToggleTableCellsTopRightAlignmentItem, CallerVerifier.GetString2(-1143583461))
        Me.TableAlignmentRibbonPageGroup.ItemLinks.Add(Me.ToggleTableCellsMiddleRightAlignmentItem, CallerVerifier.GetString2(-1143583470))
        Me.TableAlignmentRibbonPageGroup.ItemLinks.Add(Me.ToggleTableCellsBottomRightAlignmentItem, CallerVerifier.GetString2(-1143582999))
        Me.TableAlignmentRibbonPageGroup.ItemLinks.Add(Me.ShowTableOptionsFormItem, CallerVerifier.GetString2(-1144251394))
        Me.TableAlignmentRibbonPageGroup.Name = "TableAlignmentRibbonPageGroup1"
        '
        'FileRibbonPage
        '
        Me.FileRibbonPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.CommonRibbonPageGroup, Me.InfoRibbonPageGroup})
        Me.FileRibbonPage.Name = "FileRibbonPage1"
        '
        'CommonRibbonPageGroup
        '
        Me.CommonRibbonPageGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.CommonRibbonPageGroup.ItemLinks.Add(Me.UndoItem)
        Me.CommonRibbonPageGroup.ItemLinks.Add(Me.RedoItem)
        Me.CommonRibbonPageGroup.ItemLinks.Add(Me.FileNewItem, CallerVerifier.GetString2(-1144251394))
        Me.CommonRibbonPageGroup.ItemLinks.Add(Me.FileOpenItem, CallerVerifier.GetString2(-1144186500))
        Me.CommonRibbonPageGroup.ItemLinks.Add(Me.FileSaveItem, CallerVerifier.GetString2(-1144186508))
        Me.CommonRibbonPageGroup.ItemLinks.Add(Me.FileSaveAsItem, CallerVerifier.GetString2(-1144186476))
        Me.CommonRibbonPageGroup.ItemLinks.Add(Me.QuickPrintItem)
        Me.CommonRibbonPageGroup.ItemLinks.Add(Me.PrintItem, CallerVerifier.GetString2(-1144188724))
        Me.CommonRibbonPageGroup.ItemLinks.Add(Me.PrintPreviewItem)
        Me.CommonRibbonPageGroup.Name = "CommonRibbonPageGroup1"
        '
        'InfoRibbonPageGroup
        '
        Me.InfoRibbonPageGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.InfoRibbonPageGroup.ItemLinks.Add(Me.EncryptDocumentItem)
        Me.InfoRibbonPageGroup.ItemLinks.Add(Me.ShowDocumentPropertiesFormItem)
        Me.InfoRibbonPageGroup.Name = "InfoRibbonPageGroup1"
        '
        'HomeRibbonPage
        '
        Me.HomeRibbonPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.ClipboardRibbonPageGroup, Me.FontRibbonPageGroup, Me.ParagraphRibbonPageGroup, Me.StylesRibbonPageGroup, Me.EditingRibbonPageGroup})
        Me.HomeRibbonPage.Name = "HomeRibbonPage1"
        ReduceOperation1.Behavior = DevExpress.XtraBars.Ribbon.ReduceOperationBehavior.UntilAvailable
        ReduceOperation1.GroupName = Nothing
        ReduceOperation1.ItemLinkIndex = 0
        ReduceOperation1.ItemLinksCount = 0
        ReduceOperation1.Operation = DevExpress.XtraBars.Ribbon.ReduceOperationType.LargeButtons
        Me.HomeRibbonPage.ReduceOperations.Add(ReduceOperation1)
        '
        'ClipboardRibbonPageGroup
        '
        Me.ClipboardRibbonPageGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.ClipboardRibbonPageGroup.ItemLinks.Add(Me.PasteItem, CallerVerifier.GetString2(-1144188756))
        Me.ClipboardRibbonPageGroup.ItemLinks.Add(Me.CutItem, CallerVerifier.GetString2(-1144188740))
        Me.ClipboardRibbonPageGroup.ItemLinks.Add(Me.CopyItem, CallerVerifier.GetString2(-1144189172))
        Me.ClipboardRibbonPageGroup.ItemLinks.Add(Me.PasteSpecialItem)
        Me.ClipboardRibbonPageGroup.Name = "ClipboardRibbonPageGroup1"
        '
        'FontRibbonPageGroup
        '
        Me.FontRibbonPageGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[True]
        Me.FontRibbonPageGroup.ItemLinks.Add(Me.ClipboardButtonGroup)
        Me.FontRibbonPageGroup.ItemLinks.Add(Me.FontStyleButtonGroup)
        Me.FontRibbonPageGroup.ItemLinks.Add(Me.FontColorButtonGroup)
        Me.FontRibbonPageGroup.ItemLinks.Add(Me.ChangeTextCaseItem)
        Me.FontRibbonPageGroup.ItemLinks.Add(Me.ClearFormattingItem, CallerVerifier.GetString2(-1144122051))
        Me.FontRibbonPageGroup.Name = "FontRibbonPageGroup1"
        '
        'ParagraphRibbonPageGroup
        '
        Me.ParagraphRibbonPageGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[True]
        Me.ParagraphRibbonPageGroup.ItemLinks.Add(Me.ParagraphButtonGroup)
        Me.ParagraphRibbonPageGroup.ItemLinks.Add(Me.IndentButtonGroup)
        Me.ParagraphRibbonPageGroup.ItemLinks.Add(Me.AlignmentButtonGroup)
        Me.ParagraphRibbonPageGroup.ItemLinks.Add(Me.LastButtonGroup)
        Me.ParagraphRibbonPageGroup.Name = "ParagraphRibbonPageGroup1"
        '
        'StylesRibbonPageGroup
        '
        Me.StylesRibbonPageGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[True]
        Me.StylesRibbonPageGroup.ImageOptions.Image = CType(Resources.GetObject(CallerVerifier.GetString2(-1143583045)), System.Drawing.Image)
        Me.StylesRibbonPageGroup.ItemLinks.Add(Me.GalleryChangeStyleItem)
        Me.StylesRibbonPageGroup.Name = "StylesRibbonPageGroup1"
        '
        'EditingRibbonPageGroup
        '
        Me.EditingRibbonPageGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.EditingRibbonPageGroup.ItemLinks.Add(Me.FindItem, CallerVerifier.GetString2(-1143583125))
        Me.EditingRibbonPageGroup.ItemLinks.Add(Me.ReplaceItem, CallerVerifier.GetString2(-1144188708))
        Me.EditingRibbonPageGroup.Name = "EditingRibbonPageGroup1"
        '
        'InsertRibbonPage
        '
        Me.InsertRibbonPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.PagesRibbonPageGroup, Me.TablesRibbonPageGroup, Me.IllustrationsRibbonPageGroup, Me.LinksRibbonPageGroup, Me.HeaderFooterRibbonPageGroup, Me.TextRibbonPageGroup, Me.SymbolsRibbonPageGroup})
        Me.InsertRibbonPage.Name = "InsertRibbonPage1"
        '
        'PagesRibbonPageGroup
        '
        Me.PagesRibbonPageGroup.AllowTextClipping = False
        Me.PagesRibbonPageGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.PagesRibbonPageGroup.ItemLinks.Add(Me.InsertPageBreakItem2, CallerVerifier.GetString2(-1144189132))
        Me.PagesRibbonPageGroup.Name = "PagesRibbonPageGroup1"
        '
        'TablesRibbonPageGroup
        '
        Me.TablesRibbonPageGroup.AllowTextClipping = False
        Me.TablesRibbonPageGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.TablesRibbonPageGroup.ItemLinks.Add(Me.InsertTableItem, CallerVerifier.GetString2(-1144188716))
        Me.TablesRibbonPageGroup.Name = "TablesRibbonPageGroup1"
        '
        'IllustrationsRibbonPageGroup
        '
        Me.IllustrationsRibbonPageGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.IllustrationsRibbonPageGroup.ItemLinks.Add(Me.InsertFloatingPictureItem)
        Me.IllustrationsRibbonPageGroup.Name = "IllustrationsRibbonPageGroup1"
        '
        'LinksRibbonPageGroup
        '
        Me.LinksRibbonPageGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.LinksRibbonPageGroup.ItemLinks.Add(Me.InsertBookmarkItem, CallerVerifier.GetString2(-1144188676))
        Me.LinksRibbonPageGroup.ItemLinks.Add(Me.InsertHyperlinkItem, CallerVerifier.GetString2(-1144186524))
        Me.LinksRibbonPageGroup.Name = "LinksRibbonPageGroup1"
        '
        'HeaderFooterRibbonPageGroup
        '
        Me.HeaderFooterRibbonPageGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.HeaderFooterRibbonPageGroup.ItemLinks.Add(Me.EditPageHeaderItem, CallerVerifier.GetString2(-1144188692))
        Me.HeaderFooterRibbonPageGroup.ItemLinks.Add(Me.EditPageFooterItem, CallerVerifier.GetString2(-1144186500))
        Me.HeaderFooterRibbonPageGroup.ItemLinks.Add(Me.InsertPageNumberItem, CallerVerifier.GetString2(-1143583154))
        Me.HeaderFooterRibbonPageGroup.ItemLinks.Add(Me.InsertPageCountItem)
        Me.HeaderFooterRibbonPageGroup.Name = "HeaderFooterRibbonPageGroup1"
        '
        'TextRibbonPageGroup
        '
        Me.TextRibbonPageGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextRibbonPageGroup.ImageOptions.Image = CType(Resources.GetObject(CallerVerifier.GetString2(-1143583174)), System.Drawing.Image)
        Me.TextRibbonPageGroup.ItemLinks.Add(Me.InsertTextBoxItem, CallerVerifier.GetString2(-1144188740))
        Me.TextRibbonPageGroup.Name = "TextRibbonPageGroup1"
        '
        'SymbolsRibbonPageGroup
        '
        Me.SymbolsRibbonPageGroup.AllowTextClipping = False
        Me.SymbolsRibbonPageGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.SymbolsRibbonPageGroup.ItemLinks.Add(Me.InsertSymbolItem, CallerVerifier.GetString2(-1144186516))
        Me.SymbolsRibbonPageGroup.Name = "SymbolsRibbonPageGroup1"
        '
        'ViewRibbonPage
        '
        Me.ViewRibbonPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.DocumentViewsRibbonPageGroup, Me.ShowRibbonPageGroup, Me.ZoomRibbonPageGroup})
        Me.ViewRibbonPage.Name = "ViewRibbonPage1"
        '
        'DocumentViewsRibbonPageGroup
        '
        Me.DocumentViewsRibbonPageGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.DocumentViewsRibbonPageGroup.ItemLinks.Add(Me.SwitchToSimpleViewItem, CallerVerifier.GetString2(-1144251095))
        Me.DocumentViewsRibbonPageGroup.ItemLinks.Add(Me.SwitchToDraftViewItem, CallerVerifier.GetString2(-1144122051))
        Me.DocumentViewsRibbonPageGroup.ItemLinks.Add(Me.SwitchToPrintLayoutViewItem, CallerVerifier.GetString2(-1144188724))
        Me.DocumentViewsRibbonPageGroup.Name = "DocumentViewsRibbonPageGroup1"
        '
        'ShowRibbonPageGroup
        '
        Me.ShowRibbonPageGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.ShowRibbonPageGroup.ItemLinks.Add(Me.ToggleShowHorizontalRulerItem)
        Me.ShowRibbonPageGroup.ItemLinks.Add(Me.ToggleShowVerticalRulerItem)
        Me.ShowRibbonPageGroup.Name = "ShowRibbonPageGroup1"
        '
        'ZoomRibbonPageGroup
        '
        Me.ZoomRibbonPageGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.ZoomRibbonPageGroup.ItemLinks.Add(Me.ZoomOutItem)
        Me.ZoomRibbonPageGroup.ItemLinks.Add(Me.ZoomInItem)
        Me.ZoomRibbonPageGroup.Name = "ZoomRibbonPageGroup1"
        '
        'SecondTabPage
        '
        Me.SecondTabPage.Controls.Add(Me.PreviewBrowser)
        Me.SecondTabPage.ImageOptions.Image = ImageResources.GetBitmap76()
        Me.SecondTabPage.Name = "PrintPage"
        Me.SecondTabPage.Size = New System.Drawing.Size(896, 472)
        Me.SecondTabPage.Text = "Document.docx"
        '
        'PreviewBrowser
        '
        Me.PreviewBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PreviewBrowser.Location = New System.Drawing.Point(0, 0)
        Me.PreviewBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.PreviewBrowser.Name = "WebBrowser1"
        Me.PreviewBrowser.Size = New System.Drawing.Size(896, 472)
        Me.PreviewBrowser.TabIndex = 2
        '
        'ContentTabPage
        '
        Me.ContentTabPage.Controls.Add(Me.notesMemo)
        Me.ContentTabPage.ImageOptions.Image = ImageResources.GetBitmap22()
        Me.ContentTabPage.Name = "Page2"
        Me.ContentTabPage.Size = New System.Drawing.Size(896, 472)
        Me.ContentTabPage.Text = "View 1"
        '
        'MemoEdit
        '
        Me.notesMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.notesMemo.Location = New System.Drawing.Point(0, 0)
        Me.notesMemo.Name = "MemoEdit1"
        Me.notesMemo.Size = New System.Drawing.Size(896, 472)
        Me.notesMemo.TabIndex = 1
        '
        'RichEditBarController
        '
        Me.RichEditBarController.BarItems.Add(Me.UndoItem)
        Me.RichEditBarController.BarItems.Add(Me.RedoItem)
        Me.RichEditBarController.BarItems.Add(Me.FileNewItem)
        Me.RichEditBarController.BarItems.Add(Me.FileOpenItem)
        Me.RichEditBarController.BarItems.Add(Me.FileSaveItem)
        Me.RichEditBarController.BarItems.Add(Me.FileSaveAsItem)
        Me.RichEditBarController.BarItems.Add(Me.QuickPrintItem)
        Me.RichEditBarController.BarItems.Add(Me.PrintItem)
        Me.RichEditBarController.BarItems.Add(Me.PrintPreviewItem)
        Me.RichEditBarController.BarItems.Add(Me.EncryptDocumentItem)
        Me.RichEditBarController.BarItems.Add(Me.ShowDocumentPropertiesFormItem)
        Me.RichEditBarController.BarItems.Add(Me.PasteItem)
        Me.RichEditBarController.BarItems.Add(Me.CutItem)
        Me.RichEditBarController.BarItems.Add(Me.CopyItem)
        Me.RichEditBarController.BarItems.Add(Me.PasteSpecialItem)
        Me.RichEditBarController.BarItems.Add(Me.ChangeFontNameItem)
        Me.RichEditBarController.BarItems.Add(Me.ChangeFontSizeItem)
        Me.RichEditBarController.BarItems.Add(Me.FontSizeIncreaseItem)
        Me.RichEditBarController.BarItems.Add(Me.FontSizeDecreaseItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleFontBoldItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleFontItalicItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleFontUnderlineItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleFontDoubleUnderlineItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleFontStrikeoutItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleFontDoubleStrikeoutItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleFontSuperscriptItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleFontSubscriptItem)
        Me.RichEditBarController.BarItems.Add(Me.ChangeFontColorItem)
        Me.RichEditBarController.BarItems.Add(Me.ChangeFontHighlightColorItem)
        Me.RichEditBarController.BarItems.Add(Me.MakeTextUpperCaseItem)
        Me.RichEditBarController.BarItems.Add(Me.MakeTextLowerCaseItem)
        Me.RichEditBarController.BarItems.Add(Me.CapitalizeEachWordCaseItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleTextCaseItem)
        Me.RichEditBarController.BarItems.Add(Me.ChangeTextCaseItem)
        Me.RichEditBarController.BarItems.Add(Me.ClearFormattingItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleBulletedListItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleNumberingListItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleMultiLevelListItem)
        Me.RichEditBarController.BarItems.Add(Me.DecreaseIndentItem)
        Me.RichEditBarController.BarItems.Add(Me.IncreaseIndentItem)
        Me.RichEditBarController.BarItems.Add(Me.RtlToggleBulletedListItem)
        Me.RichEditBarController.BarItems.Add(Me.RtlToggleNumberingListItem)
        Me.RichEditBarController.BarItems.Add(Me.RtlToggleMultiLevelListItem)
        Me.RichEditBarController.BarItems.Add(Me.RtlDecreaseIndentItem)
        Me.RichEditBarController.BarItems.Add(Me.RtlIncreaseIndentItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleParagraphLeftToRightItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleParagraphRightToLeftItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleParagraphAlignmentLeftItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleParagraphAlignmentCenterItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleParagraphAlignmentRightItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleParagraphAlignmentJustifyItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleParagraphAlignmentArabicJustifyItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleParagraphAlignmentJustifyLowItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleParagraphAlignmentJustifyMediumItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleParagraphAlignmentJustifyHighItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleParagraphAlignmentArabicJustifyGroupItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleParagraphAlignmentDistributeItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleParagraphAlignmentThaiDistributeItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleShowWhitespaceItem)
        Me.RichEditBarController.BarItems.Add(Me.SetSingleParagraphSpacingItem)
        Me.RichEditBarController.BarItems.Add(Me.SetSesquialteralParagraphSpacingItem)
        Me.RichEditBarController.BarItems.Add(Me.SetDoubleParagraphSpacingItem)
        Me.RichEditBarController.BarItems.Add(Me.ShowLineSpacingFormItem)
        Me.RichEditBarController.BarItems.Add(Me.AddSpacingBeforeParagraphItem)
        Me.RichEditBarController.BarItems.Add(Me.RemoveSpacingBeforeParagraphItem)
        Me.RichEditBarController.BarItems.Add(Me.AddSpacingAfterParagraphItem)
        Me.RichEditBarController.BarItems.Add(Me.RemoveSpacingAfterParagraphItem)
        Me.RichEditBarController.BarItems.Add(Me.ChangeParagraphLineSpacingItem)
        Me.RichEditBarController.BarItems.Add(Me.ChangeParagraphBackColorItem)
        Me.RichEditBarController.BarItems.Add(Me.GalleryChangeStyleItem)
        Me.RichEditBarController.BarItems.Add(Me.FindItem)
        Me.RichEditBarController.BarItems.Add(Me.ReplaceItem)
        Me.RichEditBarController.BarItems.Add(Me.InsertPageBreakItem2)
        Me.RichEditBarController.BarItems.Add(Me.InsertTableItem)
        Me.RichEditBarController.BarItems.Add(Me.InsertFloatingPictureItem)
        Me.RichEditBarController.BarItems.Add(Me.InsertBookmarkItem)
        Me.RichEditBarController.BarItems.Add(Me.InsertHyperlinkItem)
        Me.RichEditBarController.BarItems.Add(Me.EditPageHeaderItem)
        Me.RichEditBarController.BarItems.Add(Me.EditPageFooterItem)
        Me.RichEditBarController.BarItems.Add(Me.InsertPageNumberItem)
        Me.RichEditBarController.BarItems.Add(Me.InsertPageCountItem)
        Me.RichEditBarController.BarItems.Add(Me.InsertTextBoxItem)
        Me.RichEditBarController.BarItems.Add(Me.InsertSymbolItem)
        Me.RichEditBarController.BarItems.Add(Me.SwitchToSimpleViewItem)
        Me.RichEditBarController.BarItems.Add(Me.SwitchToDraftViewItem)
        Me.RichEditBarController.BarItems.Add(Me.SwitchToPrintLayoutViewItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleShowHorizontalRulerItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleShowVerticalRulerItem)
        Me.RichEditBarController.BarItems.Add(Me.ZoomOutItem)
        Me.RichEditBarController.BarItems.Add(Me.ZoomInItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleFirstRowItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleLastRowItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleBandedRowsItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleFirstColumnItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleLastColumnItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleBandedColumnsItem)
        Me.RichEditBarController.BarItems.Add(Me.GalleryChangeTableStyleItem)
        Me.RichEditBarController.BarItems.Add(Me.ChangeTableBorderLineStyleItem)
        Me.RichEditBarController.BarItems.Add(Me.ChangeTableBorderLineWeightItem)
        Me.RichEditBarController.BarItems.Add(Me.ChangeTableBorderColorItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleTableCellsBottomBorderItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleTableCellsTopBorderItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleTableCellsLeftBorderItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleTableCellsRightBorderItem)
        Me.RichEditBarController.BarItems.Add(Me.ResetTableCellsAllBordersItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleTableCellsAllBordersItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleTableCellsOutsideBorderItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleTableCellsInsideBorderItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleTableCellsInsideHorizontalBorderItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleTableCellsInsideVerticalBorderItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleShowTableGridLinesItem)
        Me.RichEditBarController.BarItems.Add(Me.ChangeTableBordersItem)
        Me.RichEditBarController.BarItems.Add(Me.ChangeTableCellsShadingItem)
        Me.RichEditBarController.BarItems.Add(Me.SelectTableCellItem)
        Me.RichEditBarController.BarItems.Add(Me.SelectTableColumnItem)
        Me.RichEditBarController.BarItems.Add(Me.SelectTableRowItem)
        Me.RichEditBarController.BarItems.Add(Me.SelectTableItem)
        Me.RichEditBarController.BarItems.Add(Me.SelectTableElementsItem)
        Me.RichEditBarController.BarItems.Add(Me.ShowTablePropertiesFormItem)
        Me.RichEditBarController.BarItems.Add(Me.ShowDeleteTableCellsFormItem)
        Me.RichEditBarController.BarItems.Add(Me.DeleteTableColumnsItem)
        Me.RichEditBarController.BarItems.Add(Me.DeleteTableRowsItem)
        Me.RichEditBarController.BarItems.Add(Me.DeleteTableItem)
        Me.RichEditBarController.BarItems.Add(Me.DeleteTableElementsItem)
        Me.RichEditBarController.BarItems.Add(Me.InsertTableRowAboveItem)
        Me.RichEditBarController.BarItems.Add(Me.InsertTableRowBelowItem)
        Me.RichEditBarController.BarItems.Add(Me.InsertTableColumnToLeftItem)
        Me.RichEditBarController.BarItems.Add(Me.InsertTableColumnToRightItem)
        Me.RichEditBarController.BarItems.Add(Me.MergeTableCellsItem)
        Me.RichEditBarController.BarItems.Add(Me.ShowSplitTableCellsForm)
        Me.RichEditBarController.BarItems.Add(Me.SplitTableItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleTableAutoFitContentsItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleTableAutoFitWindowItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleTableFixedColumnWidthItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleTableAutoFitItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleTableCellsTopLeftAlignmentItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleTableCellsMiddleLeftAlignmentItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleTableCellsBottomLeftAlignmentItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleTableCellsTopCenterAlignmentItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleTableCellsMiddleCenterAlignmentItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleTableCellsBottomCenterAlignmentItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleTableCellsTopRightAlignmentItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleTableCellsMiddleRightAlignmentItem)
        Me.RichEditBarController.BarItems.Add(Me.ToggleTableCellsBottomRightAlignmentItem)
        Me.RichEditBarController.BarItems.Add(Me.ShowTableOptionsFormItem)
        Me.RichEditBarController.Control = Me.DocumentEditor
        '
        'SubmitButton
        '
        Me.SubmitButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SubmitButton.ImageOptions.Image = ImageResources.LoadBitmap096()
        Me.SubmitButton.Location = New System.Drawing.Point(1, 658)
        Me.SubmitButton.Name = "SimpleButton1"
        Me.SubmitButton.Size = New System.Drawing.Size(171, 25)
        Me.SubmitButton.TabIndex = 2
        Me.SubmitButton.Text = "View 1"
        '
        'CancelButton
        '
        Me.CancelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CancelButton.ImageOptions.Image = ImageResources.GetBitmap0152()
        Me.CancelButton.Location = New System.Drawing.Point(178, 658)
        Me.CancelButton.Name = "SimpleButton2"
        Me.CancelButton.Size = New System.Drawing.Size(190, 25)
        Me.CancelButton.TabIndex = 3
        Me.CancelButton.Text = "Document.docx"
        '
        'RefreshButton
        '
        Me.RefreshButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RefreshButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.RefreshButton.Location = New System.Drawing.Point(374, 658)
        Me.RefreshButton.Name = "SimpleButton3"
        Me.RefreshButton.Size = New System.Drawing.Size(95, 25)
        Me.RefreshButton.TabIndex = 4
        Me.RefreshButton.Text = "Save Word"
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CloseButton.ImageOptions.Image = ImageResources.GetBitmap1182()
        Me.CloseButton.Location = New System.Drawing.Point(475, 658)
        Me.CloseButton.Name = "SimpleButton4"
        Me.CloseButton.Size = New System.Drawing.Size(105, 25)
        Me.CloseButton.TabIndex = 6
        Me.CloseButton.Text = "Refresh Word"
        '
        'DocumentEditorForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(898, 686)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.RefreshButton)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.SubmitButton)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.Ribbon)
        Me.Name = "DocumentEditorForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SOLBETOR-DOC"
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.FirstTabPage.ResumeLayout(False)
        CType(Me.Ribbon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemFontEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemRichEditFontSizeEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemBorderLineStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemBorderLineWeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondTabPage.ResumeLayout(False)
        Me.ContentTabPage.ResumeLayout(False)
        CType(Me.notesMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RichEditBarController, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
