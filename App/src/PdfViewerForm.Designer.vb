<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PdfViewerForm
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents pdfViewer As DevExpress.XtraPdfViewer.PdfViewer
    Friend WithEvents ribbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents pdfFileOpenBarItem As DevExpress.XtraPdfViewer.Bars.PdfFileOpenBarItem
    Friend WithEvents pdfFileSaveAsBarItem As DevExpress.XtraPdfViewer.Bars.PdfFileSaveAsBarItem
    Friend WithEvents pdfFilePrintBarItem As DevExpress.XtraPdfViewer.Bars.PdfFilePrintBarItem
    Friend WithEvents pdfFindTextBarItem As DevExpress.XtraPdfViewer.Bars.PdfFindTextBarItem
    Friend WithEvents pdfPreviousPageBarItem As DevExpress.XtraPdfViewer.Bars.PdfPreviousPageBarItem
    Friend WithEvents pdfNextPageBarItem As DevExpress.XtraPdfViewer.Bars.PdfNextPageBarItem
    Friend WithEvents pdfSetPageNumberBarItem As DevExpress.XtraPdfViewer.Bars.PdfSetPageNumberBarItem
    Friend WithEvents pageNumberRepositoryItem As DevExpress.XtraEditors.Repository.RepositoryItemPageNumberEdit
    Friend WithEvents pdfZoomOutBarItem As DevExpress.XtraPdfViewer.Bars.PdfZoomOutBarItem
    Friend WithEvents pdfZoomInBarItem As DevExpress.XtraPdfViewer.Bars.PdfZoomInBarItem
    Friend WithEvents pdfExactZoomListBarSubItem As DevExpress.XtraPdfViewer.Bars.PdfExactZoomListBarSubItem
    Friend WithEvents pdfZoom10CheckItem As DevExpress.XtraPdfViewer.Bars.PdfZoom10CheckItem
    Friend WithEvents pdfZoom25CheckItem As DevExpress.XtraPdfViewer.Bars.PdfZoom25CheckItem
    Friend WithEvents pdfZoom50CheckItem As DevExpress.XtraPdfViewer.Bars.PdfZoom50CheckItem
    Friend WithEvents pdfZoom75CheckItem As DevExpress.XtraPdfViewer.Bars.PdfZoom75CheckItem
    Friend WithEvents pdfZoom100CheckItem As DevExpress.XtraPdfViewer.Bars.PdfZoom100CheckItem
    Friend WithEvents pdfZoom125CheckItem As DevExpress.XtraPdfViewer.Bars.PdfZoom125CheckItem
    Friend WithEvents pdfZoom150CheckItem As DevExpress.XtraPdfViewer.Bars.PdfZoom150CheckItem
    Friend WithEvents pdfZoom200CheckItem As DevExpress.XtraPdfViewer.Bars.PdfZoom200CheckItem
    Friend WithEvents pdfZoom400CheckItem As DevExpress.XtraPdfViewer.Bars.PdfZoom400CheckItem
    Friend WithEvents pdfZoom500CheckItem As DevExpress.XtraPdfViewer.Bars.PdfZoom500CheckItem
    Friend WithEvents pdfSetActualSizeZoomModeCheckItem As DevExpress.XtraPdfViewer.Bars.PdfSetActualSizeZoomModeCheckItem
    Friend WithEvents pdfSetPageLevelZoomModeCheckItem As DevExpress.XtraPdfViewer.Bars.PdfSetPageLevelZoomModeCheckItem
    Friend WithEvents pdfSetFitWidthZoomModeCheckItem As DevExpress.XtraPdfViewer.Bars.PdfSetFitWidthZoomModeCheckItem
    Friend WithEvents pdfSetFitVisibleZoomModeCheckItem As DevExpress.XtraPdfViewer.Bars.PdfSetFitVisibleZoomModeCheckItem
    Friend WithEvents pdfTextHighlightBarItem As DevExpress.XtraPdfViewer.Bars.PdfTextHighlightBarItem
    Friend WithEvents pdfTextStrikethroughBarItem As DevExpress.XtraPdfViewer.Bars.PdfTextStrikethroughBarItem
    Friend WithEvents pdfTextUnderlineBarItem As DevExpress.XtraPdfViewer.Bars.PdfTextUnderlineBarItem
    Friend WithEvents pdfExportFormDataBarItem As DevExpress.XtraPdfViewer.Bars.PdfExportFormDataBarItem
    Friend WithEvents pdfImportFormDataBarItem As DevExpress.XtraPdfViewer.Bars.PdfImportFormDataBarItem
    Friend WithEvents pdfRibbonPage As DevExpress.XtraPdfViewer.Bars.PdfRibbonPage
    Friend WithEvents pdfFileRibbonPageGroup As DevExpress.XtraPdfViewer.Bars.PdfFileRibbonPageGroup
    Friend WithEvents pdfFindRibbonPageGroup As DevExpress.XtraPdfViewer.Bars.PdfFindRibbonPageGroup
    Friend WithEvents pdfNavigationRibbonPageGroup As DevExpress.XtraPdfViewer.Bars.PdfNavigationRibbonPageGroup
    Friend WithEvents pdfZoomRibbonPageGroup As DevExpress.XtraPdfViewer.Bars.PdfZoomRibbonPageGroup
    Friend WithEvents pdfCommentRibbonPage As DevExpress.XtraPdfViewer.Bars.PdfCommentRibbonPage
    Friend WithEvents pdfTextCommentPageGroup As DevExpress.XtraPdfViewer.Bars.PdfTextCommentPageGroup
    Friend WithEvents pdfFormDataRibbonPage As DevExpress.XtraPdfViewer.Bars.PdfFormDataRibbonPage
    Friend WithEvents pdfFormDataBarPageGroup As DevExpress.XtraPdfViewer.Bars.PdfFormDataBarPageGroup
    Friend WithEvents PdfBarController1 As DevExpress.XtraPdfViewer.Bars.PdfBarController

    'Űrlap overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pdfViewer = New DevExpress.XtraPdfViewer.PdfViewer()
        Me.ribbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.pdfFileOpenBarItem = New DevExpress.XtraPdfViewer.Bars.PdfFileOpenBarItem()
        Me.pdfFileSaveAsBarItem = New DevExpress.XtraPdfViewer.Bars.PdfFileSaveAsBarItem()
        Me.pdfFilePrintBarItem = New DevExpress.XtraPdfViewer.Bars.PdfFilePrintBarItem()
        Me.pdfFindTextBarItem = New DevExpress.XtraPdfViewer.Bars.PdfFindTextBarItem()
        Me.pdfPreviousPageBarItem = New DevExpress.XtraPdfViewer.Bars.PdfPreviousPageBarItem()
        Me.pdfNextPageBarItem = New DevExpress.XtraPdfViewer.Bars.PdfNextPageBarItem()
        Me.pdfSetPageNumberBarItem = New DevExpress.XtraPdfViewer.Bars.PdfSetPageNumberBarItem()
        Me.pageNumberRepositoryItem = New DevExpress.XtraEditors.Repository.RepositoryItemPageNumberEdit()
        Me.pdfZoomOutBarItem = New DevExpress.XtraPdfViewer.Bars.PdfZoomOutBarItem()
        Me.pdfZoomInBarItem = New DevExpress.XtraPdfViewer.Bars.PdfZoomInBarItem()
        Me.pdfExactZoomListBarSubItem = New DevExpress.XtraPdfViewer.Bars.PdfExactZoomListBarSubItem()
        Me.pdfZoom10CheckItem = New DevExpress.XtraPdfViewer.Bars.PdfZoom10CheckItem()
        Me.pdfZoom25CheckItem = New DevExpress.XtraPdfViewer.Bars.PdfZoom25CheckItem()
        Me.pdfZoom50CheckItem = New DevExpress.XtraPdfViewer.Bars.PdfZoom50CheckItem()
        Me.pdfZoom75CheckItem = New DevExpress.XtraPdfViewer.Bars.PdfZoom75CheckItem()
        Me.pdfZoom100CheckItem = New DevExpress.XtraPdfViewer.Bars.PdfZoom100CheckItem()
        Me.pdfZoom125CheckItem = New DevExpress.XtraPdfViewer.Bars.PdfZoom125CheckItem()
        Me.pdfZoom150CheckItem = New DevExpress.XtraPdfViewer.Bars.PdfZoom150CheckItem()
        Me.pdfZoom200CheckItem = New DevExpress.XtraPdfViewer.Bars.PdfZoom200CheckItem()
        Me.pdfZoom400CheckItem = New DevExpress.XtraPdfViewer.Bars.PdfZoom400CheckItem()
        Me.pdfZoom500CheckItem = New DevExpress.XtraPdfViewer.Bars.PdfZoom500CheckItem()
        Me.pdfSetActualSizeZoomModeCheckItem = New DevExpress.XtraPdfViewer.Bars.PdfSetActualSizeZoomModeCheckItem()
        Me.pdfSetPageLevelZoomModeCheckItem = New DevExpress.XtraPdfViewer.Bars.PdfSetPageLevelZoomModeCheckItem()
        Me.pdfSetFitWidthZoomModeCheckItem = New DevExpress.XtraPdfViewer.Bars.PdfSetFitWidthZoomModeCheckItem()
        Me.pdfSetFitVisibleZoomModeCheckItem = New DevExpress.XtraPdfViewer.Bars.PdfSetFitVisibleZoomModeCheckItem()
        Me.pdfTextHighlightBarItem = New DevExpress.XtraPdfViewer.Bars.PdfTextHighlightBarItem()
        Me.pdfTextStrikethroughBarItem = New DevExpress.XtraPdfViewer.Bars.PdfTextStrikethroughBarItem()
        Me.pdfTextUnderlineBarItem = New DevExpress.XtraPdfViewer.Bars.PdfTextUnderlineBarItem()
        Me.pdfExportFormDataBarItem = New DevExpress.XtraPdfViewer.Bars.PdfExportFormDataBarItem()
        Me.pdfImportFormDataBarItem = New DevExpress.XtraPdfViewer.Bars.PdfImportFormDataBarItem()
        Me.pdfRibbonPage = New DevExpress.XtraPdfViewer.Bars.PdfRibbonPage()
        Me.pdfFileRibbonPageGroup = New DevExpress.XtraPdfViewer.Bars.PdfFileRibbonPageGroup()
        Me.pdfFindRibbonPageGroup = New DevExpress.XtraPdfViewer.Bars.PdfFindRibbonPageGroup()
        Me.pdfNavigationRibbonPageGroup = New DevExpress.XtraPdfViewer.Bars.PdfNavigationRibbonPageGroup()
        Me.pdfZoomRibbonPageGroup = New DevExpress.XtraPdfViewer.Bars.PdfZoomRibbonPageGroup()
        Me.pdfCommentRibbonPage = New DevExpress.XtraPdfViewer.Bars.PdfCommentRibbonPage()
        Me.pdfTextCommentPageGroup = New DevExpress.XtraPdfViewer.Bars.PdfTextCommentPageGroup()
        Me.pdfFormDataRibbonPage = New DevExpress.XtraPdfViewer.Bars.PdfFormDataRibbonPage()
        Me.pdfFormDataBarPageGroup = New DevExpress.XtraPdfViewer.Bars.PdfFormDataBarPageGroup()
        Me.PdfBarController1 = New DevExpress.XtraPdfViewer.Bars.PdfBarController(Me.components)
        CType(Me.ribbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pageNumberRepositoryItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PdfBarController1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pdfViewer
        '
        Me.pdfViewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pdfViewer.Location = New System.Drawing.Point(0, 150)
        Me.pdfViewer.MenuManager = Me.ribbonControl
        Me.pdfViewer.Name = "pdfViewer"
        Me.pdfViewer.Size = New System.Drawing.Size(903, 502)
        Me.pdfViewer.TabIndex = 0
        '
        'ribbonControl
        '
        Me.ribbonControl.ExpandCollapseItem.Id = 0
        Me.ribbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ribbonControl.ExpandCollapseItem, Me.ribbonControl.SearchEditItem, Me.pdfFileOpenBarItem, Me.pdfFileSaveAsBarItem, Me.pdfFilePrintBarItem, Me.pdfFindTextBarItem, Me.pdfPreviousPageBarItem, Me.pdfNextPageBarItem, Me.pdfSetPageNumberBarItem, Me.pdfZoomOutBarItem, Me.pdfZoomInBarItem, Me.pdfExactZoomListBarSubItem, Me.pdfZoom10CheckItem, Me.pdfZoom25CheckItem, Me.pdfZoom50CheckItem, Me.pdfZoom75CheckItem, Me.pdfZoom100CheckItem, Me.pdfZoom125CheckItem, Me.pdfZoom150CheckItem, Me.pdfZoom200CheckItem, Me.pdfZoom400CheckItem, Me.pdfZoom500CheckItem, Me.pdfSetActualSizeZoomModeCheckItem, Me.pdfSetPageLevelZoomModeCheckItem, Me.pdfSetFitWidthZoomModeCheckItem, Me.pdfSetFitVisibleZoomModeCheckItem, Me.pdfTextHighlightBarItem, Me.pdfTextStrikethroughBarItem, Me.pdfTextUnderlineBarItem, Me.pdfExportFormDataBarItem, Me.pdfImportFormDataBarItem})
        Me.ribbonControl.Location = New System.Drawing.Point(0, 0)
        Me.ribbonControl.MaxItemId = 30
        Me.ribbonControl.Name = "ribbonControl"
        Me.ribbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.pdfRibbonPage, Me.pdfCommentRibbonPage, Me.pdfFormDataRibbonPage})
        Me.ribbonControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.pageNumberRepositoryItem})
        Me.ribbonControl.Size = New System.Drawing.Size(903, 150)
        '
        'pdfFileOpenBarItem
        '
        Me.pdfFileOpenBarItem.Id = 1
        Me.pdfFileOpenBarItem.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O))
        Me.pdfFileOpenBarItem.Name = "pdfFileOpenBarItem"
        '
        'pdfFileSaveAsBarItem
        '
        Me.pdfFileSaveAsBarItem.Id = 2
        Me.pdfFileSaveAsBarItem.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S))
        Me.pdfFileSaveAsBarItem.Name = "pdfFileSaveAsBarItem"
        '
        'pdfFilePrintBarItem
        '
        Me.pdfFilePrintBarItem.Id = 3
        Me.pdfFilePrintBarItem.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P))
        Me.pdfFilePrintBarItem.Name = "pdfFilePrintBarItem"
        '
        'pdfFindTextBarItem
        '
        Me.pdfFindTextBarItem.Id = 4
        Me.pdfFindTextBarItem.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F))
        Me.pdfFindTextBarItem.Name = "pdfFindTextBarItem"
        '
        'pdfPreviousPageBarItem
        '
        Me.pdfPreviousPageBarItem.Id = 5
        Me.pdfPreviousPageBarItem.Name = "pdfPreviousPageBarItem"
        '
        'pdfNextPageBarItem
        '
        Me.pdfNextPageBarItem.Id = 6
        Me.pdfNextPageBarItem.Name = "pdfNextPageBarItem"
        '
        'pdfSetPageNumberBarItem
        '
        Me.pdfSetPageNumberBarItem.Edit = Me.pageNumberRepositoryItem
        Me.pdfSetPageNumberBarItem.EditValue = 0
        Me.pdfSetPageNumberBarItem.Id = 7
        Me.pdfSetPageNumberBarItem.Name = "pdfSetPageNumberBarItem"
        '
        'pageNumberRepositoryItem
        '
        Me.pageNumberRepositoryItem.AutoHeight = False
        Me.pageNumberRepositoryItem.Mask.EditMask = "n0"
        Me.pageNumberRepositoryItem.Name = "pageNumberRepositoryItem"
        '
        'pdfZoomOutBarItem
        '
        Me.pdfZoomOutBarItem.Id = 8
        Me.pdfZoomOutBarItem.Name = "pdfZoomOutBarItem"
        '
        'pdfZoomInBarItem
        '
        Me.pdfZoomInBarItem.Id = 9
        Me.pdfZoomInBarItem.Name = "pdfZoomInBarItem"
        '
        'pdfExactZoomListBarSubItem
        '
        Me.pdfExactZoomListBarSubItem.Id = 10
        Me.pdfExactZoomListBarSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.pdfZoom10CheckItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.pdfZoom25CheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.pdfZoom50CheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.pdfZoom75CheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.pdfZoom100CheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.pdfZoom125CheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.pdfZoom150CheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.pdfZoom200CheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.pdfZoom400CheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.pdfZoom500CheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.pdfSetActualSizeZoomModeCheckItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.pdfSetPageLevelZoomModeCheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.pdfSetFitWidthZoomModeCheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.pdfSetFitVisibleZoomModeCheckItem)})
        Me.pdfExactZoomListBarSubItem.Name = "pdfExactZoomListBarSubItem"
        Me.pdfExactZoomListBarSubItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'pdfZoom10CheckItem
        '
        Me.pdfZoom10CheckItem.Id = 11
        Me.pdfZoom10CheckItem.Name = "pdfZoom10CheckItem"
        '
        'pdfZoom25CheckItem
        '
        Me.pdfZoom25CheckItem.Id = 12
        Me.pdfZoom25CheckItem.Name = "pdfZoom25CheckItem"
        '
        'pdfZoom50CheckItem
        '
        Me.pdfZoom50CheckItem.Id = 13
        Me.pdfZoom50CheckItem.Name = "pdfZoom50CheckItem"
        '
        'pdfZoom75CheckItem
        '
        Me.pdfZoom75CheckItem.Id = 14
        Me.pdfZoom75CheckItem.Name = "pdfZoom75CheckItem"
        '
        'pdfZoom100CheckItem
        '
        Me.pdfZoom100CheckItem.Id = 15
        Me.pdfZoom100CheckItem.Name = "pdfZoom100CheckItem"
        '
        'pdfZoom125CheckItem
        '
        Me.pdfZoom125CheckItem.Id = 16
        Me.pdfZoom125CheckItem.Name = "pdfZoom125CheckItem"
        '
        'pdfZoom150CheckItem
        '
        Me.pdfZoom150CheckItem.Id = 17
        Me.pdfZoom150CheckItem.Name = "pdfZoom150CheckItem"
        '
        'pdfZoom200CheckItem
        '
        Me.pdfZoom200CheckItem.Id = 18
        Me.pdfZoom200CheckItem.Name = "pdfZoom200CheckItem"
        '
        'pdfZoom400CheckItem
        '
        Me.pdfZoom400CheckItem.Id = 19
        Me.pdfZoom400CheckItem.Name = "pdfZoom400CheckItem"
        '
        'pdfZoom500CheckItem
        '
        Me.pdfZoom500CheckItem.Id = 20
        Me.pdfZoom500CheckItem.Name = "pdfZoom500CheckItem"
        '
        'pdfSetActualSizeZoomModeCheckItem
        '
        Me.pdfSetActualSizeZoomModeCheckItem.Id = 21
        Me.pdfSetActualSizeZoomModeCheckItem.Name = "pdfSetActualSizeZoomModeCheckItem"
        '
        'pdfSetPageLevelZoomModeCheckItem
        '
        Me.pdfSetPageLevelZoomModeCheckItem.Id = 22
        Me.pdfSetPageLevelZoomModeCheckItem.Name = "pdfSetPageLevelZoomModeCheckItem"
        '
        'pdfSetFitWidthZoomModeCheckItem
        '
        Me.pdfSetFitWidthZoomModeCheckItem.Id = 23
        Me.pdfSetFitWidthZoomModeCheckItem.Name = "pdfSetFitWidthZoomModeCheckItem"
        '
        'pdfSetFitVisibleZoomModeCheckItem
        '
        Me.pdfSetFitVisibleZoomModeCheckItem.Id = 24
        Me.pdfSetFitVisibleZoomModeCheckItem.Name = "pdfSetFitVisibleZoomModeCheckItem"
        '
        'pdfTextHighlightBarItem
        '
        Me.pdfTextHighlightBarItem.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.CheckDropDown
        Me.pdfTextHighlightBarItem.Id = 25
        Me.pdfTextHighlightBarItem.Name = "pdfTextHighlightBarItem"
        '
        'pdfTextStrikethroughBarItem
        '
        Me.pdfTextStrikethroughBarItem.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.CheckDropDown
        Me.pdfTextStrikethroughBarItem.Id = 26
        Me.pdfTextStrikethroughBarItem.Name = "pdfTextStrikethroughBarItem"
        '
        'pdfTextUnderlineBarItem
        '
        Me.pdfTextUnderlineBarItem.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.CheckDropDown
        Me.pdfTextUnderlineBarItem.Id = 27
        Me.pdfTextUnderlineBarItem.Name = "pdfTextUnderlineBarItem"
        '
        'pdfExportFormDataBarItem
        '
        Me.pdfExportFormDataBarItem.Id = 28
        Me.pdfExportFormDataBarItem.Name = "pdfExportFormDataBarItem"
        '
        'pdfImportFormDataBarItem
        '
        Me.pdfImportFormDataBarItem.Id = 29
        Me.pdfImportFormDataBarItem.Name = "pdfImportFormDataBarItem"
        '
        'pdfRibbonPage
        '
        Me.pdfRibbonPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.pdfFileRibbonPageGroup, Me.pdfFindRibbonPageGroup, Me.pdfNavigationRibbonPageGroup, Me.pdfZoomRibbonPageGroup})
        Me.pdfRibbonPage.Name = "pdfRibbonPage"
        '
        'pdfFileRibbonPageGroup
        '
        Me.pdfFileRibbonPageGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.pdfFileRibbonPageGroup.ItemLinks.Add(Me.pdfFileOpenBarItem)
        Me.pdfFileRibbonPageGroup.ItemLinks.Add(Me.pdfFileSaveAsBarItem)
        Me.pdfFileRibbonPageGroup.ItemLinks.Add(Me.pdfFilePrintBarItem)
        Me.pdfFileRibbonPageGroup.Name = "pdfFileRibbonPageGroup"
        '
        'pdfFindRibbonPageGroup
        '
        Me.pdfFindRibbonPageGroup.AllowTextClipping = False
        Me.pdfFindRibbonPageGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.pdfFindRibbonPageGroup.ItemLinks.Add(Me.pdfFindTextBarItem)
        Me.pdfFindRibbonPageGroup.Name = "pdfFindRibbonPageGroup"
        '
        'pdfNavigationRibbonPageGroup
        '
        Me.pdfNavigationRibbonPageGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.pdfNavigationRibbonPageGroup.ItemLinks.Add(Me.pdfPreviousPageBarItem)
        Me.pdfNavigationRibbonPageGroup.ItemLinks.Add(Me.pdfNextPageBarItem)
        Me.pdfNavigationRibbonPageGroup.ItemLinks.Add(Me.pdfSetPageNumberBarItem)
        Me.pdfNavigationRibbonPageGroup.Name = "pdfNavigationRibbonPageGroup"
        '
        'pdfZoomRibbonPageGroup
        '
        Me.pdfZoomRibbonPageGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.pdfZoomRibbonPageGroup.ItemLinks.Add(Me.pdfZoomOutBarItem)
        Me.pdfZoomRibbonPageGroup.ItemLinks.Add(Me.pdfZoomInBarItem)
        Me.pdfZoomRibbonPageGroup.ItemLinks.Add(Me.pdfExactZoomListBarSubItem)
        Me.pdfZoomRibbonPageGroup.Name = "pdfZoomRibbonPageGroup"
        '
        'pdfCommentRibbonPage
        '
        Me.pdfCommentRibbonPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.pdfTextCommentPageGroup})
        Me.pdfCommentRibbonPage.Name = "pdfCommentRibbonPage"
        '
        'pdfTextCommentPageGroup
        '
        Me.pdfTextCommentPageGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.pdfTextCommentPageGroup.ItemLinks.Add(Me.pdfTextHighlightBarItem)
        Me.pdfTextCommentPageGroup.ItemLinks.Add(Me.pdfTextStrikethroughBarItem)
        Me.pdfTextCommentPageGroup.ItemLinks.Add(Me.pdfTextUnderlineBarItem)
        Me.pdfTextCommentPageGroup.Name = "pdfTextCommentPageGroup"
        '
        'pdfFormDataRibbonPage
        '
        Me.pdfFormDataRibbonPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.pdfFormDataBarPageGroup})
        Me.pdfFormDataRibbonPage.Name = "pdfFormDataRibbonPage"
        '
        'pdfFormDataBarPageGroup
        '
        Me.pdfFormDataBarPageGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.pdfFormDataBarPageGroup.ItemLinks.Add(Me.pdfExportFormDataBarItem)
        Me.pdfFormDataBarPageGroup.ItemLinks.Add(Me.pdfImportFormDataBarItem)
        Me.pdfFormDataBarPageGroup.Name = "pdfFormDataBarPageGroup"
        '
        'PdfBarController1
        '
        Me.PdfBarController1.BarItems.Add(Me.pdfFileOpenBarItem)
        Me.PdfBarController1.BarItems.Add(Me.pdfFileSaveAsBarItem)
        Me.PdfBarController1.BarItems.Add(Me.pdfFilePrintBarItem)
        Me.PdfBarController1.BarItems.Add(Me.pdfFindTextBarItem)
        Me.PdfBarController1.BarItems.Add(Me.pdfPreviousPageBarItem)
        Me.PdfBarController1.BarItems.Add(Me.pdfNextPageBarItem)
        Me.PdfBarController1.BarItems.Add(Me.pdfSetPageNumberBarItem)
        Me.PdfBarController1.BarItems.Add(Me.pdfZoomOutBarItem)
        Me.PdfBarController1.BarItems.Add(Me.pdfZoomInBarItem)
        Me.PdfBarController1.BarItems.Add(Me.pdfZoom10CheckItem)
        Me.PdfBarController1.BarItems.Add(Me.pdfZoom25CheckItem)
        Me.PdfBarController1.BarItems.Add(Me.pdfZoom50CheckItem)
        Me.PdfBarController1.BarItems.Add(Me.pdfZoom75CheckItem)
        Me.PdfBarController1.BarItems.Add(Me.pdfZoom100CheckItem)
        Me.PdfBarController1.BarItems.Add(Me.pdfZoom125CheckItem)
        Me.PdfBarController1.BarItems.Add(Me.pdfZoom150CheckItem)
        Me.PdfBarController1.BarItems.Add(Me.pdfZoom200CheckItem)
        Me.PdfBarController1.BarItems.Add(Me.pdfZoom400CheckItem)
        Me.PdfBarController1.BarItems.Add(Me.pdfZoom500CheckItem)
        Me.PdfBarController1.BarItems.Add(Me.pdfSetActualSizeZoomModeCheckItem)
        Me.PdfBarController1.BarItems.Add(Me.pdfSetPageLevelZoomModeCheckItem)
        Me.PdfBarController1.BarItems.Add(Me.pdfSetFitWidthZoomModeCheckItem)
        Me.PdfBarController1.BarItems.Add(Me.pdfSetFitVisibleZoomModeCheckItem)
        Me.PdfBarController1.BarItems.Add(Me.pdfExactZoomListBarSubItem)
        Me.PdfBarController1.BarItems.Add(Me.pdfTextHighlightBarItem)
        Me.PdfBarController1.BarItems.Add(Me.pdfTextStrikethroughBarItem)
        Me.PdfBarController1.BarItems.Add(Me.pdfTextUnderlineBarItem)
        Me.PdfBarController1.BarItems.Add(Me.pdfExportFormDataBarItem)
        Me.PdfBarController1.BarItems.Add(Me.pdfImportFormDataBarItem)
        Me.PdfBarController1.Control = Me.pdfViewer
        '
        'PdfViewerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(903, 652)
        Me.Controls.Add(Me.pdfViewer)
        Me.Controls.Add(Me.ribbonControl)
        Me.Name = "bah"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Létező fájlok"
        CType(Me.ribbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pageNumberRepositoryItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PdfBarController1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
