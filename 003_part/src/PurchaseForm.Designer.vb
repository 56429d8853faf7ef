Partial Class PurchaseForm
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents BuyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BuyProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BuyCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ItemsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ItemsGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RowContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RowMenuEditItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RowMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RowMenuDeleteItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RowMenuRefreshItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DetailTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents DetailPageGeneral As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents DetailPageNotes As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptionsApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsHintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SummaryGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SummaryTotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SummaryExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FilterHintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilterApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterActiveCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ReportGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ReportTitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReportPrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ReportTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ReportNoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReportSaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ReportSendButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExtraButtonOne As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExtraButtonTwo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExtraButtonThree As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExtraButtonFour As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExtraButtonFive As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExtraButtonSix As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExtraCheckOne As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ExtraGroupOne As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ExtraLabelOne As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExtraButtonSeven As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExtraGroupTwo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ExtraLabelTwo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExtraButtonEight As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExtraTextOne As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExtraLabelThree As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExtraTextTwo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExtraLabelFour As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExtraTextThree As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExtraLabelFive As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExtraCheckTwo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ExtraButtonNine As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExtraButtonTen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExtraCheckThree As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ExtraButtonEleven As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExtraCheckFour As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ExtraCheckFive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ExtraButtonTwelve As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExtraGroupThree As DevExpress.XtraEditors.GroupControl
    Friend WithEvents rbFilterByItemSales As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents StockFlagCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MinimumBalanceEdit As DevExpress.XtraEditors.SpinEdit

    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    ' No piece holds the designer's layout of this form: these are its declared controls, the
    ' three pages in the tab control, the row menu on the grid and the rest in one scrolling panel.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BuyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BuyProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BuyCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.ItemsGrid = New DevExpress.XtraGrid.GridControl()
        Me.ItemsGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RowContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RowMenuEditItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RowMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.RowMenuDeleteItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RowMenuRefreshItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DetailTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.DetailPageGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.DetailPageNotes = New DevExpress.XtraTab.XtraTabPage()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.OptionsApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsHintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SummaryGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SummaryTotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SummaryExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FilterHintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FilterApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilterActiveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ReportGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ReportTitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ReportPrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ReportTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ReportNoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ReportSaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ReportSendButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExtraButtonOne = New DevExpress.XtraEditors.SimpleButton()
        Me.ExtraButtonTwo = New DevExpress.XtraEditors.SimpleButton()
        Me.ExtraButtonThree = New DevExpress.XtraEditors.SimpleButton()
        Me.ExtraButtonFour = New DevExpress.XtraEditors.SimpleButton()
        Me.ExtraButtonFive = New DevExpress.XtraEditors.SimpleButton()
        Me.ExtraButtonSix = New DevExpress.XtraEditors.SimpleButton()
        Me.ExtraCheckOne = New DevExpress.XtraEditors.CheckEdit()
        Me.ExtraGroupOne = New DevExpress.XtraEditors.GroupControl()
        Me.ExtraLabelOne = New DevExpress.XtraEditors.LabelControl()
        Me.ExtraButtonSeven = New DevExpress.XtraEditors.SimpleButton()
        Me.ExtraGroupTwo = New DevExpress.XtraEditors.GroupControl()
        Me.ExtraLabelTwo = New DevExpress.XtraEditors.LabelControl()
        Me.ExtraButtonEight = New DevExpress.XtraEditors.SimpleButton()
        Me.ExtraTextOne = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraLabelThree = New DevExpress.XtraEditors.LabelControl()
        Me.ExtraTextTwo = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraLabelFour = New DevExpress.XtraEditors.LabelControl()
        Me.ExtraTextThree = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraLabelFive = New DevExpress.XtraEditors.LabelControl()
        Me.ExtraCheckTwo = New DevExpress.XtraEditors.CheckEdit()
        Me.ExtraButtonNine = New DevExpress.XtraEditors.SimpleButton()
        Me.ExtraButtonTen = New DevExpress.XtraEditors.SimpleButton()
        Me.ExtraCheckThree = New DevExpress.XtraEditors.CheckEdit()
        Me.ExtraButtonEleven = New DevExpress.XtraEditors.SimpleButton()
        Me.ExtraCheckFour = New DevExpress.XtraEditors.CheckEdit()
        Me.ExtraCheckFive = New DevExpress.XtraEditors.CheckEdit()
        Me.ExtraButtonTwelve = New DevExpress.XtraEditors.SimpleButton()
        Me.ExtraGroupThree = New DevExpress.XtraEditors.GroupControl()
        Me.rbFilterByItemSales = New DevExpress.XtraEditors.CheckEdit()
        Me.StockFlagCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.MinimumBalanceEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.InfoLabel = New Label()
        Me.PageSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.ItemsGrid.MainView = Me.ItemsGridView
        Me.RowContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RowMenuEditItem, Me.RowMenuSeparator, Me.RowMenuDeleteItem, Me.RowMenuRefreshItem})
        Me.ItemsGrid.ContextMenuStrip = Me.RowContextMenu
        Me.DetailTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.DetailPageGeneral, Me.DetailPageNotes, Me.ReportTabPage})
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.AutoScroll = True
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.BuyButton, Me.BuyProgressBar, Me.CancelButton, Me.BuyCheckEdit, Me.ItemsGrid, Me.RefreshButton,
            Me.CloseButton, Me.TotalLabel, Me.DetailTabs, Me.OptionsGroup, Me.OptionsApplyButton, Me.OptionsHintLabel,
            Me.SummaryGroup, Me.SummaryTotalLabel, Me.SummaryExportButton, Me.FilterGroup, Me.FilterHintLabel, Me.FilterApplyButton,
            Me.FilterActiveCheck, Me.ReportGroup, Me.ReportTitleLabel, Me.ReportPrintButton, Me.ReportNoteLabel, Me.ReportSaveButton,
            Me.ReportSendButton, Me.ExtraButtonOne, Me.ExtraButtonTwo, Me.ExtraButtonThree, Me.ExtraButtonFour, Me.ExtraButtonFive,
            Me.ExtraButtonSix, Me.ExtraCheckOne, Me.ExtraGroupOne, Me.ExtraLabelOne, Me.ExtraButtonSeven, Me.ExtraGroupTwo,
            Me.ExtraLabelTwo, Me.ExtraButtonEight, Me.ExtraTextOne, Me.ExtraLabelThree, Me.ExtraTextTwo, Me.ExtraLabelFour,
            Me.ExtraTextThree, Me.ExtraLabelFive, Me.ExtraCheckTwo, Me.ExtraButtonNine, Me.ExtraButtonTen, Me.ExtraCheckThree,
            Me.ExtraButtonEleven, Me.ExtraCheckFour, Me.ExtraCheckFive, Me.ExtraButtonTwelve, Me.ExtraGroupThree, Me.rbFilterByItemSales,
            Me.StockFlagCheck, Me.MinimumBalanceEdit, Me.InfoLabel, Me.PageSpinEdit})
        Me.Controls.Add(layout)
        AddHandler Me.ItemsGridView.CustomDrawRowIndicator, AddressOf Me.DrawRowNumber
        AddHandler Me.ExtraCheckOne.CheckedChanged, AddressOf Me.ToggleCheckCaption
    End Sub
End Class
