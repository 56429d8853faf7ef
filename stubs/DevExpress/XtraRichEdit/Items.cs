// Stand-in for DevExpress rich text (not served here): the designer-only ribbon and command items, plain classes on
// the bar, ribbon and editor base types, with only what the designer code sets.
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;
using DevExpress.XtraBars;
using DevExpress.XtraBars.Ribbon;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraRichEdit.UI
{
    /// <summary>
    /// Designer-generated code can create the rich-edit ribbon pages, groups, categories, command
    /// items and repository items declared here, and every one of them is an empty subclass that
    /// adds nothing to its bar, ribbon or editor base type. Unlike the DevExpress classes, where
    /// each command item carries the rich-edit command it runs, here an item does only what its
    /// base type does. RichEditBarController merely stores the items and the control the designer
    /// assigns to it.
    /// </summary>
    public class AddParagraphsToTableOfContentItem : BarButtonItem { }
    public class AddSpacingAfterParagraphItem : BarButtonItem { }
    public class AddSpacingBeforeParagraphItem : BarButtonItem { }
    public class CapitalizeEachWordCaseItem : BarButtonItem { }
    public class CaptionsRibbonPageGroup : RibbonPageGroup { }
    public class ChangeFloatingObjectAlignmentItem : BarSubItem { }
    public class ChangeFloatingObjectFillColorItem : BarButtonItem { }
    public class ChangeFloatingObjectOutlineColorItem : BarButtonItem { }
    public class ChangeFloatingObjectOutlineWeightItem : BarEditItem { }
    public class ChangeFloatingObjectTextWrapTypeItem : BarSubItem { }
    public class ChangeFontColorItem : BarButtonItem { }
    public class ChangeFontHighlightColorItem : BarButtonItem { }
    public class ChangeFontNameItem : BarEditItem { }
    public class ChangeFontSizeItem : BarEditItem { }
    public class ChangeHyphenationOptionsItem : BarSubItem { }
    public class ChangeLanguageItem : BarButtonItem { }
    public class ChangePageColorItem : BarButtonItem { }
    public class ChangeParagraphBackColorItem : BarButtonItem { }
    public class ChangeParagraphLineSpacingItem : BarSubItem { }
    public class ChangeSectionColumnsItem : BarSubItem { }
    public class ChangeSectionLineNumberingItem : BarSubItem { }
    public class ChangeSectionPageMarginsItem : BarSubItem { }
    public class ChangeSectionPageOrientationItem : BarSubItem { }
    public class ChangeSectionPaperKindItem : BarEditItem { }
    public class ChangeTableBorderColorItem : BarButtonItem { }
    public class ChangeTableBorderLineStyleItem : BarEditItem { }
    public class ChangeTableBorderLineWeightItem : BarEditItem { }
    public class ChangeTableBordersItem : BarSubItem { }
    public class ChangeTableCellsShadingItem : BarButtonItem { }
    public class ChangeTextCaseItem : BarSubItem { }
    public class CheckSpellingItem : BarButtonItem { }
    public class ClearFormattingItem : BarButtonItem { }
    public class ClipboardRibbonPageGroup : RibbonPageGroup { }
    public class ClosePageHeaderFooterItem : BarButtonItem { }
    public class CommonRibbonPageGroup : RibbonPageGroup { }
    public class CopyItem : BarButtonItem { }
    public class CutItem : BarButtonItem { }
    public class DecreaseIndentItem : BarButtonItem { }
    public class DeleteTableColumnsItem : BarButtonItem { }
    public class DeleteTableElementsItem : BarSubItem { }
    public class DeleteTableItem : BarButtonItem { }
    public class DeleteTableRowsItem : BarButtonItem { }
    public class DocumentProofingRibbonPageGroup : RibbonPageGroup { }
    public class DocumentViewsRibbonPageGroup : RibbonPageGroup { }
    public class EditPageFooterItem : BarButtonItem { }
    public class EditPageHeaderItem : BarButtonItem { }
    public class EditingRibbonPageGroup : RibbonPageGroup { }
    public class EncryptDocumentItem : BarButtonItem { }
    public class FileNewItem : BarButtonItem { }
    public class FileOpenItem : BarButtonItem { }
    public class FileRibbonPage : RibbonPage { }
    public class FileSaveAsItem : BarButtonItem { }
    public class FileSaveItem : BarButtonItem { }
    public class FindItem : BarButtonItem { }
    public class FloatingObjectBringForwardItem : BarButtonItem { }
    public class FloatingObjectBringForwardSubItem : BarSubItem { }
    public class FloatingObjectBringInFrontOfTextItem : BarButtonItem { }
    public class FloatingObjectBringToFrontItem : BarButtonItem { }
    public class FloatingObjectSendBackwardItem : BarButtonItem { }
    public class FloatingObjectSendBackwardSubItem : BarSubItem { }
    public class FloatingObjectSendBehindTextItem : BarButtonItem { }
    public class FloatingObjectSendToBackItem : BarButtonItem { }
    public class FloatingPictureToolsArrangePageGroup : RibbonPageGroup { }
    public class FloatingPictureToolsFormatPage : RibbonPage { }
    public class FloatingPictureToolsRibbonPageCategory : RibbonPageCategory { public Control Control { get; set; } }
    public class FloatingPictureToolsShapeStylesPageGroup : RibbonPageGroup { }
    public class FontRibbonPageGroup : RibbonPageGroup { }
    public class FontSizeDecreaseItem : BarButtonItem { }
    public class FontSizeIncreaseItem : BarButtonItem { }
    public class GalleryChangeStyleItem : RibbonGalleryBarItem { }
    public class GalleryChangeTableStyleItem : RibbonGalleryBarItem { public object CurrentItem { get; set; } public object DeleteItemLink { get; set; } public object ModifyItemLink { get; set; } public object NewItemLink { get; set; } public object PopupGallery { get; set; } }
    public class GoToNextHeaderFooterItem : BarButtonItem { }
    public class GoToPageFooterItem : BarButtonItem { }
    public class GoToPageHeaderItem : BarButtonItem { }
    public class GoToPreviousHeaderFooterItem : BarButtonItem { }
    public class HeaderFooterRibbonPageGroup : RibbonPageGroup { }
    public class HeaderFooterToolsDesignCloseRibbonPageGroup : RibbonPageGroup { }
    public class HeaderFooterToolsDesignNavigationRibbonPageGroup : RibbonPageGroup { }
    public class HeaderFooterToolsDesignOptionsRibbonPageGroup : RibbonPageGroup { }
    public class HeaderFooterToolsDesignRibbonPage : RibbonPage { }
    public class HeaderFooterToolsRibbonPageCategory : RibbonPageCategory { public Control Control { get; set; } }
    public class HomeRibbonPage : RibbonPage { }
    public class IllustrationsRibbonPageGroup : RibbonPageGroup { }
    public class IncreaseIndentItem : BarButtonItem { }
    public class InfoRibbonPageGroup : RibbonPageGroup { }
    public class InsertBookmarkItem : BarButtonItem { }
    public class InsertBreakItem : BarSubItem { }
    public class InsertCaptionPlaceholderItem : BarButtonItem { }
    public class InsertColumnBreakItem : BarButtonItem { }
    public class InsertEquationsCaptionItems : BarButtonItem { }
    public class InsertFiguresCaptionItems : BarButtonItem { }
    public class InsertFloatingPictureItem : BarButtonItem { }
    public class InsertHyperlinkItem : BarButtonItem { }
    public class InsertPageBreakItem : BarButtonItem { }
    public class InsertPageBreakItem2 : BarButtonItem { }
    public class InsertPageCountItem : BarButtonItem { }
    public class InsertPageNumberItem : BarButtonItem { }
    public class InsertRibbonPage : RibbonPage { }
    public class InsertSectionBreakContinuousItem : BarButtonItem { }
    public class InsertSectionBreakEvenPageItem : BarButtonItem { }
    public class InsertSectionBreakNextPageItem : BarButtonItem { }
    public class InsertSectionBreakOddPageItem : BarButtonItem { }
    public class InsertSymbolItem : BarButtonItem { }
    public class InsertTableColumnToLeftItem : BarButtonItem { }
    public class InsertTableColumnToRightItem : BarButtonItem { }
    public class InsertTableItem : BarButtonItem { }
    public class InsertTableOfContentsItem : BarButtonItem { }
    public class InsertTableOfEquationsItems : BarButtonItem { }
    public class InsertTableOfFiguresItems : BarButtonItem { }
    public class InsertTableOfFiguresPlaceholderItem : BarButtonItem { }
    public class InsertTableOfTablesItems : BarButtonItem { }
    public class InsertTableRowAboveItem : BarButtonItem { }
    public class InsertTableRowBelowItem : BarButtonItem { }
    public class InsertTablesCaptionItems : BarButtonItem { }
    public class InsertTextBoxItem : BarButtonItem { }
    public class LinksRibbonPageGroup : RibbonPageGroup { }
    public class MakeTextLowerCaseItem : BarButtonItem { }
    public class MakeTextUpperCaseItem : BarButtonItem { }
    public class MergeTableCellsItem : BarButtonItem { }
    public class PageBackgroundRibbonPageGroup : RibbonPageGroup { }
    public class PageLayoutRibbonPage : RibbonPage { }
    public class PageSetupRibbonPageGroup : RibbonPageGroup { }
    public class PagesRibbonPageGroup : RibbonPageGroup { }
    public class ParagraphRibbonPageGroup : RibbonPageGroup { }
    public class PasteItem : BarButtonItem { }
    public class PasteSpecialItem : BarButtonItem { }
    public class PrintItem : BarButtonItem { }
    public class PrintPreviewItem : BarButtonItem { }
    public class QuickPrintItem : BarButtonItem { }
    public class RedoItem : BarButtonItem { }
    public class ReferencesRibbonPage : RibbonPage { }
    public class RemoveSpacingAfterParagraphItem : BarButtonItem { }
    public class RemoveSpacingBeforeParagraphItem : BarButtonItem { }
    public class ReplaceItem : BarButtonItem { }
    public class ResetTableCellsAllBordersItem : BarButtonItem { }
    public class ReviewRibbonPage : RibbonPage { }
    // Links the command items to the control they act on.
    public class RichEditBarController : Component, ISupportInitialize
    {
        public RichEditBarController() { }
        public RichEditBarController(IContainer container) { container?.Add(this); }
        /// <summary>
        /// A plain list that nothing here reads, so adding items to it links them to no control and
        /// runs no command, unlike the DevExpress controller, which drives its items against the
        /// bound editor.
        /// </summary>
        public List<BarItem> BarItems { get; } = new List<BarItem>();
        public Control Control { get; set; }
        /// <summary>
        /// BeginInit and EndInit have empty bodies here, so the designer's ISupportInitialize calls
        /// around setup change nothing and defer no work.
        /// </summary>
        public void BeginInit() { }
        public void EndInit() { }
    }
    public class RtlDecreaseIndentItem : BarButtonItem { }
    public class RtlIncreaseIndentItem : BarButtonItem { }
    public class RtlToggleBulletedListItem : BarButtonItem { }
    public class RtlToggleMultiLevelListItem : BarButtonItem { }
    public class RtlToggleNumberingListItem : BarButtonItem { }
    public class SelectTableCellItem : BarButtonItem { }
    public class SelectTableColumnItem : BarButtonItem { }
    public class SelectTableElementsItem : BarSubItem { }
    public class SelectTableItem : BarButtonItem { }
    public class SelectTableRowItem : BarButtonItem { }
    public class SetDoubleParagraphSpacingItem : BarButtonItem { }
    public class SetFloatingObjectBehindTextWrapTypeItem : BarButtonItem { }
    public class SetFloatingObjectBottomCenterAlignmentItem : BarButtonItem { }
    public class SetFloatingObjectBottomLeftAlignmentItem : BarButtonItem { }
    public class SetFloatingObjectBottomRightAlignmentItem : BarButtonItem { }
    public class SetFloatingObjectInFrontOfTextWrapTypeItem : BarButtonItem { }
    public class SetFloatingObjectInlineTextWrapTypeItem : BarButtonItem { }
    public class SetFloatingObjectMiddleCenterAlignmentItem : BarButtonItem { }
    public class SetFloatingObjectMiddleLeftAlignmentItem : BarButtonItem { }
    public class SetFloatingObjectMiddleRightAlignmentItem : BarButtonItem { }
    public class SetFloatingObjectSquareTextWrapTypeItem : BarButtonItem { }
    public class SetFloatingObjectThroughTextWrapTypeItem : BarButtonItem { }
    public class SetFloatingObjectTightTextWrapTypeItem : BarButtonItem { }
    public class SetFloatingObjectTopAndBottomTextWrapTypeItem : BarButtonItem { }
    public class SetFloatingObjectTopCenterAlignmentItem : BarButtonItem { }
    public class SetFloatingObjectTopLeftAlignmentItem : BarButtonItem { }
    public class SetFloatingObjectTopRightAlignmentItem : BarButtonItem { }
    public class SetHyphenateDocumentAutomaticItem : BarButtonItem { }
    public class SetHyphenateDocumentNoneItem : BarButtonItem { }
    public class SetLandscapePageOrientationItem : BarButtonItem { }
    public class SetModerateSectionPageMarginsItem : BarButtonItem { }
    public class SetNarrowSectionPageMarginsItem : BarButtonItem { }
    public class SetNormalSectionPageMarginsItem : BarButtonItem { }
    public class SetParagraphHeadingLevelItem : BarButtonItem { }
    public class SetPortraitPageOrientationItem : BarButtonItem { }
    public class SetSectionLineNumberingContinuousItem : BarButtonItem { }
    public class SetSectionLineNumberingNoneItem : BarButtonItem { }
    public class SetSectionLineNumberingRestartNewPageItem : BarButtonItem { }
    public class SetSectionLineNumberingRestartNewSectionItem : BarButtonItem { }
    public class SetSectionOneColumnItem : BarButtonItem { }
    public class SetSectionThreeColumnsItem : BarButtonItem { }
    public class SetSectionTwoColumnsItem : BarButtonItem { }
    public class SetSesquialteralParagraphSpacingItem : BarButtonItem { }
    public class SetSingleParagraphSpacingItem : BarButtonItem { }
    public class SetWideSectionPageMarginsItem : BarButtonItem { }
    public class ShowAllFieldCodesItem : BarButtonItem { }
    public class ShowAllFieldResultsItem : BarButtonItem { }
    public class ShowColumnsSetupFormItem : BarButtonItem { }
    public class ShowDeleteTableCellsFormItem : BarButtonItem { }
    public class ShowDocumentPropertiesFormItem : BarButtonItem { }
    public class ShowHyphenationOptionsFormItem : BarButtonItem { }
    public class ShowLineNumberingFormItem : BarButtonItem { }
    public class ShowLineSpacingFormItem : BarButtonItem { }
    public class ShowPageMarginsSetupFormItem : BarButtonItem { }
    public class ShowRibbonPageGroup : RibbonPageGroup { }
    public class ShowSplitTableCellsForm : BarButtonItem { }
    public class ShowTableOptionsFormItem : BarButtonItem { }
    public class ShowTablePropertiesFormItem : BarButtonItem { }
    public class SplitTableItem : BarButtonItem { }
    public class StylesRibbonPageGroup : RibbonPageGroup { }
    public class SwitchToDraftViewItem : BarButtonItem { }
    public class SwitchToPrintLayoutViewItem : BarButtonItem { }
    public class SwitchToSimpleViewItem : BarButtonItem { }
    public class SymbolsRibbonPageGroup : RibbonPageGroup { }
    public class TableAlignmentRibbonPageGroup : RibbonPageGroup { }
    public class TableCellSizeRibbonPageGroup : RibbonPageGroup { }
    public class TableDesignRibbonPage : RibbonPage { }
    public class TableDrawBordersRibbonPageGroup : RibbonPageGroup { }
    public class TableLayoutRibbonPage : RibbonPage { }
    public class TableMergeRibbonPageGroup : RibbonPageGroup { }
    public class TableOfContentsRibbonPageGroup : RibbonPageGroup { }
    public class TableRowsAndColumnsRibbonPageGroup : RibbonPageGroup { }
    public class TableStyleOptionsRibbonPageGroup : RibbonPageGroup { }
    public class TableStylesRibbonPageGroup : RibbonPageGroup { }
    public class TableTableRibbonPageGroup : RibbonPageGroup { }
    public class TableToolsRibbonPageCategory : RibbonPageCategory { public Control Control { get; set; } }
    public class TablesRibbonPageGroup : RibbonPageGroup { }
    public class TextRibbonPageGroup : RibbonPageGroup { }
    public class ToggleBandedColumnsItem : BarCheckItem { }
    public class ToggleBandedRowsItem : BarCheckItem { }
    public class ToggleBulletedListItem : BarCheckItem { }
    public class ToggleDifferentFirstPageItem : BarCheckItem { }
    public class ToggleDifferentOddAndEvenPagesItem : BarCheckItem { }
    public class ToggleFirstColumnItem : BarCheckItem { }
    public class ToggleFirstRowItem : BarCheckItem { }
    public class ToggleFontBoldItem : BarCheckItem { }
    public class ToggleFontDoubleStrikeoutItem : BarCheckItem { }
    public class ToggleFontDoubleUnderlineItem : BarCheckItem { }
    public class ToggleFontItalicItem : BarCheckItem { }
    public class ToggleFontStrikeoutItem : BarCheckItem { }
    public class ToggleFontSubscriptItem : BarCheckItem { }
    public class ToggleFontSuperscriptItem : BarCheckItem { }
    public class ToggleFontUnderlineItem : BarCheckItem { }
    public class ToggleLastColumnItem : BarCheckItem { }
    public class ToggleLastRowItem : BarCheckItem { }
    public class ToggleLinkToPreviousItem : BarCheckItem { }
    public class ToggleMultiLevelListItem : BarCheckItem { }
    public class ToggleNumberingListItem : BarCheckItem { }
    public class ToggleParagraphAlignmentArabicJustifyGroupItem : BarSubItem { }
    public class ToggleParagraphAlignmentArabicJustifyItem : BarCheckItem { }
    public class ToggleParagraphAlignmentCenterItem : BarCheckItem { }
    public class ToggleParagraphAlignmentDistributeItem : BarCheckItem { }
    public class ToggleParagraphAlignmentJustifyHighItem : BarCheckItem { }
    public class ToggleParagraphAlignmentJustifyItem : BarCheckItem { }
    public class ToggleParagraphAlignmentJustifyLowItem : BarCheckItem { }
    public class ToggleParagraphAlignmentJustifyMediumItem : BarCheckItem { }
    public class ToggleParagraphAlignmentLeftItem : BarCheckItem { }
    public class ToggleParagraphAlignmentRightItem : BarCheckItem { }
    public class ToggleParagraphAlignmentThaiDistributeItem : BarCheckItem { }
    public class ToggleParagraphLeftToRightItem : BarCheckItem { }
    public class ToggleParagraphRightToLeftItem : BarCheckItem { }
    public class ToggleParagraphSuppressLineNumbersItem : BarCheckItem { }
    public class ToggleShowHorizontalRulerItem : BarCheckItem { }
    public class ToggleShowTableGridLinesItem : BarCheckItem { }
    public class ToggleShowVerticalRulerItem : BarCheckItem { }
    public class ToggleShowWhitespaceItem : BarCheckItem { }
    public class ToggleTableAutoFitContentsItem : BarCheckItem { }
    public class ToggleTableAutoFitItem : BarSubItem { }
    public class ToggleTableAutoFitWindowItem : BarCheckItem { }
    public class ToggleTableCellsAllBordersItem : BarCheckItem { }
    public class ToggleTableCellsBottomBorderItem : BarCheckItem { }
    public class ToggleTableCellsBottomCenterAlignmentItem : BarCheckItem { }
    public class ToggleTableCellsBottomLeftAlignmentItem : BarCheckItem { }
    public class ToggleTableCellsBottomRightAlignmentItem : BarCheckItem { }
    public class ToggleTableCellsInsideBorderItem : BarCheckItem { }
    public class ToggleTableCellsInsideHorizontalBorderItem : BarCheckItem { }
    public class ToggleTableCellsInsideVerticalBorderItem : BarCheckItem { }
    public class ToggleTableCellsLeftBorderItem : BarCheckItem { }
    public class ToggleTableCellsMiddleCenterAlignmentItem : BarCheckItem { }
    public class ToggleTableCellsMiddleLeftAlignmentItem : BarCheckItem { }
    public class ToggleTableCellsMiddleRightAlignmentItem : BarCheckItem { }
    public class ToggleTableCellsOutsideBorderItem : BarCheckItem { }
    public class ToggleTableCellsRightBorderItem : BarCheckItem { }
    public class ToggleTableCellsTopBorderItem : BarCheckItem { }
    public class ToggleTableCellsTopCenterAlignmentItem : BarCheckItem { }
    public class ToggleTableCellsTopLeftAlignmentItem : BarCheckItem { }
    public class ToggleTableCellsTopRightAlignmentItem : BarCheckItem { }
    public class ToggleTableFixedColumnWidthItem : BarCheckItem { }
    public class ToggleTextCaseItem : BarCheckItem { }
    public class UndoItem : BarButtonItem { }
    public class UpdateTableOfContentsItem : BarButtonItem { }
    public class UpdateTableOfFiguresItem : BarButtonItem { }
    public class ViewRibbonPage : RibbonPage { }
    public class ZoomInItem : BarButtonItem { }
    public class ZoomOutItem : BarButtonItem { }
    public class ZoomRibbonPageGroup : RibbonPageGroup { }
}

namespace DevExpress.XtraRichEdit.Forms.Design
{
    public class RepositoryItemBorderLineStyle : RepositoryItemComboBox { public Control Control { get; set; } }
    public class RepositoryItemBorderLineWeight : RepositoryItemComboBox { public Control Control { get; set; } }
    public class RepositoryItemFloatingObjectOutlineWeight : RepositoryItemComboBox { public Control Control { get; set; } }
}

namespace DevExpress.XtraRichEdit.Design
{
    public class RepositoryItemRichEditFontSizeEdit : RepositoryItemComboBox { public Control Control { get; set; } }
}
