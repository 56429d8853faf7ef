<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PriceListForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PriceListForm))
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.TabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.GridPage = New DevExpress.XtraTab.XtraTabPage()
        Me.OptionFourCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionTwoCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionThreeCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionOneCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SelectAllCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.LoadButton = New DevExpress.XtraEditors.SimpleButton()
        Me.Grid = New DevExpress.XtraGrid.GridControl()
        Me.GridMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirstSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckAllItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UncheckAllItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecondSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearSelectionItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ProcessButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.MemoPage = New DevExpress.XtraTab.XtraTabPage()
        Me.InfoLabel = New DevExpress.XtraEditors.LabelControl()
        Me.Memo = New DevExpress.XtraEditors.MemoEdit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.GridPage.SuspendLayout()
        CType(Me.OptionFourCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionTwoCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionThreeCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionOneCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelectAllCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridMenu.SuspendLayout()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MemoPage.SuspendLayout()
        CType(Me.Memo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl
        '
        Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl.Location = New System.Drawing.Point(0, 0)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedTabPage = Me.GridPage
        Me.TabControl.Size = New System.Drawing.Size(1136, 642)
        Me.TabControl.TabIndex = 0
        Me.TabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.GridPage, Me.MemoPage})
        '
        'GridPage
        '
        Me.GridPage.Controls.Add(Me.OptionFourCheck)
        Me.GridPage.Controls.Add(Me.OptionTwoCheck)
        Me.GridPage.Controls.Add(Me.OptionThreeCheck)
        Me.GridPage.Controls.Add(Me.OptionOneCheck)
        Me.GridPage.Controls.Add(Me.SelectAllCheck)
        Me.GridPage.Controls.Add(Me.LoadButton)
        Me.GridPage.Controls.Add(Me.Grid)
        Me.GridPage.Controls.Add(Me.ProcessButton)
        Me.GridPage.Controls.Add(Me.ProgressBar)
        Me.GridPage.Name = "GridPage"
        Me.GridPage.Size = New System.Drawing.Size(1134, 617)
        Me.GridPage.Text = "Bán Hàng"
        '
        'OptionFourCheck
        '
        Me.OptionFourCheck.Location = New System.Drawing.Point(815, 52)
        Me.OptionFourCheck.Name = "OptionFourCheck"
        Me.OptionFourCheck.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.OptionFourCheck.Properties.Appearance.Options.UseForeColor = True
        Me.OptionFourCheck.Properties.Caption = "Chỉ Hiện Số Liệu In Đơn Thuốc"
        Me.OptionFourCheck.Size = New System.Drawing.Size(206, 20)
        ToolTipTitleItem1.Text = "Thông Tin"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.OptionFourCheck.SuperTip = SuperToolTip1
        Me.OptionFourCheck.TabIndex = 548
        '
        'OptionTwoCheck
        '
        Me.OptionTwoCheck.Location = New System.Drawing.Point(552, 53)
        Me.OptionTwoCheck.Name = "OptionTwoCheck"
        Me.OptionTwoCheck.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.OptionTwoCheck.Properties.Appearance.Options.UseForeColor = True
        Me.OptionTwoCheck.Properties.Caption = "Chỉ Hiện Số Liệu Bán Đơn Thuốc"
        Me.OptionTwoCheck.Size = New System.Drawing.Size(206, 20)
        ToolTipTitleItem2.Text = "Thông Tin"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("ToolTipItem2.Text")
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.OptionTwoCheck.SuperTip = SuperToolTip2
        Me.OptionTwoCheck.TabIndex = 547
        '
        'OptionThreeCheck
        '
        Me.OptionThreeCheck.Location = New System.Drawing.Point(552, 3)
        Me.OptionThreeCheck.Name = "OptionThreeCheck"
        Me.OptionThreeCheck.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.OptionThreeCheck.Properties.Appearance.Options.UseForeColor = True
        Me.OptionThreeCheck.Properties.Caption = "Chỉ Hiện Số Liệu Đơn Phẩm"
        Me.OptionThreeCheck.Size = New System.Drawing.Size(528, 20)
        ToolTipTitleItem3.Text = "Thông Tin"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Dạng Đơn Phẩm Tính Theo Mã Đơn Phẩm."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.OptionThreeCheck.SuperTip = SuperToolTip3
        Me.OptionThreeCheck.TabIndex = 546
        '
        'OptionOneCheck
        '
        Me.OptionOneCheck.Location = New System.Drawing.Point(552, 28)
        Me.OptionOneCheck.Name = "OptionOneCheck"
        Me.OptionOneCheck.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.OptionOneCheck.Properties.Appearance.Options.UseForeColor = True
        Me.OptionOneCheck.Properties.Caption = "Hiện Tất Cả Số Liệu"
        Me.OptionOneCheck.Size = New System.Drawing.Size(206, 20)
        ToolTipTitleItem4.Text = "Thông Tin"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = resources.GetString("ToolTipItem4.Text")
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.OptionOneCheck.SuperTip = SuperToolTip4
        Me.OptionOneCheck.TabIndex = 545
        '
        'SelectAllCheck
        '
        Me.SelectAllCheck.Location = New System.Drawing.Point(11, 11)
        Me.SelectAllCheck.Name = "SelectAllCheck"
        Me.SelectAllCheck.Properties.Caption = "Ẩn Giá Vốn, Chiết khấu"
        Me.SelectAllCheck.Size = New System.Drawing.Size(206, 20)
        ToolTipTitleItem5.Text = "Thông Tin"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Chỉ xử lý trong ba tháng. Command 3Gian."
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "(Để Ẩn cột không sửa thay đổi giá thành phẩm bằng cách nhấn Ctrl + Q)"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        Me.SelectAllCheck.SuperTip = SuperToolTip5
        Me.SelectAllCheck.TabIndex = 544
        '
        'LoadButton
        '
        Me.LoadButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LoadButton.Appearance.Options.UseFont = True
        Me.LoadButton.ImageOptions.Image = ImageResources.GetBitmap38()
        Me.LoadButton.Location = New System.Drawing.Point(13, 36)
        Me.LoadButton.Name = "LoadButton"
        Me.LoadButton.Size = New System.Drawing.Size(164, 31)
        Me.LoadButton.TabIndex = 543
        Me.LoadButton.Text = "Thực Hiện Tính Toán"
        '
        'Grid
        '
        Me.Grid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grid.ContextMenuStrip = Me.GridMenu
        Me.Grid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.Grid.Location = New System.Drawing.Point(3, 78)
        Me.Grid.MainView = Me.MainView
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(1124, 502)
        Me.Grid.TabIndex = 542
        Me.Grid.UseEmbeddedNavigator = True
        Me.Grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainView})
        '
        'GridMenu
        '
        Me.GridMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenItem, Me.FirstSeparator, Me.CheckAllItem, Me.UncheckAllItem, Me.ExportItem, Me.SecondSeparator, Me.SelectAllItem, Me.ClearSelectionItem})
        Me.GridMenu.Name = "GridMenu"
        Me.GridMenu.Size = New System.Drawing.Size(183, 148)
        '
        'OpenItem
        '
        Me.OpenItem.Image = ImageResources.GetBitmap410()
        Me.OpenItem.Name = "OpenItem"
        Me.OpenItem.Size = New System.Drawing.Size(182, 22)
        Me.OpenItem.Text = "Chọn Tất Cả (Ctrl+A)"
        '
        'FirstSeparator
        '
        Me.FirstSeparator.Name = "FirstSeparator"
        Me.FirstSeparator.Size = New System.Drawing.Size(179, 6)
        '
        'CheckAllItem
        '
        Me.CheckAllItem.Image = ImageResources.GetBitmap133()
        Me.CheckAllItem.Name = "CheckAllItem"
        Me.CheckAllItem.Size = New System.Drawing.Size(182, 22)
        Me.CheckAllItem.Text = "Bật Kết Hợp Lọc"
        '
        'UncheckAllItem
        '
        Me.UncheckAllItem.Name = "UncheckAllItem"
        Me.UncheckAllItem.Size = New System.Drawing.Size(182, 22)
        Me.UncheckAllItem.Text = "Tắt Kết Hợp Lọc"
        '
        'ExportItem
        '
        Me.ExportItem.Image = ImageResources.BitmapResource008()
        Me.ExportItem.Name = "ExportItem"
        Me.ExportItem.Size = New System.Drawing.Size(182, 22)
        Me.ExportItem.Text = "In Lưới"
        '
        'SecondSeparator
        '
        Me.SecondSeparator.Name = "SecondSeparator"
        Me.SecondSeparator.Size = New System.Drawing.Size(179, 6)
        '
        'SelectAllItem
        '
        Me.SelectAllItem.Image = ImageResources.GetBitmap085()
        Me.SelectAllItem.Name = "SelectAllItem"
        Me.SelectAllItem.Size = New System.Drawing.Size(182, 22)
        Me.SelectAllItem.Text = "Bật Kết Hợp Lọc"
        '
        'ClearSelectionItem
        '
        Me.ClearSelectionItem.Image = ImageResources.GetBitmap091()
        Me.ClearSelectionItem.Name = "ClearSelectionItem"
        Me.ClearSelectionItem.Size = New System.Drawing.Size(182, 22)
        Me.ClearSelectionItem.Text = "Tắt Kết Hợp Lọc"
        '
        'MainView
        '
        Me.MainView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MainView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.MainView.Appearance.GroupRow.Options.UseFont = True
        Me.MainView.Appearance.GroupRow.Options.UseForeColor = True
        Me.MainView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MainView.Appearance.HeaderPanel.Options.UseFont = True
        Me.MainView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.MainView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.MainView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MainView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MainView.Appearance.Row.Options.UseFont = True
        Me.MainView.ColumnPanelRowHeight = 70
        Me.MainView.GridControl = Me.Grid
        Me.MainView.IndicatorWidth = 25
        Me.MainView.Name = "MainView"
        Me.MainView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.MainView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.MainView.OptionsNavigation.EnterMoveNextColumn = True
        Me.MainView.OptionsSelection.MultiSelect = True
        Me.MainView.OptionsView.ColumnAutoWidth = False
        Me.MainView.OptionsView.EnableAppearanceEvenRow = True
        Me.MainView.OptionsView.EnableAppearanceOddRow = True
        Me.MainView.OptionsView.RowAutoHeight = True
        Me.MainView.OptionsView.ShowAutoFilterRow = True
        '
        'ProcessButton
        '
        Me.ProcessButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ProcessButton.Appearance.Options.UseFont = True
        Me.ProcessButton.ImageOptions.Image = ImageResources.GetViewImage()
        Me.ProcessButton.Location = New System.Drawing.Point(384, 36)
        Me.ProcessButton.Name = "ProcessButton"
        Me.ProcessButton.Size = New System.Drawing.Size(146, 31)
        Me.ProcessButton.TabIndex = 138
        Me.ProcessButton.Text = "Xem Giá Vốn"
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(3, 586)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(1124, 25)
        Me.ProgressBar.TabIndex = 115
        '
        'MemoPage
        '
        Me.MemoPage.Controls.Add(Me.InfoLabel)
        Me.MemoPage.Controls.Add(Me.Memo)
        Me.MemoPage.Name = "MemoPage"
        Me.MemoPage.Size = New System.Drawing.Size(1087, 617)
        Me.MemoPage.Text = "Kế Hoạch"
        '
        'InfoLabel
        '
        Me.InfoLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.InfoLabel.Location = New System.Drawing.Point(3, 3)
        Me.InfoLabel.Name = "InfoLabel"
        Me.InfoLabel.Size = New System.Drawing.Size(256, 13)
        Me.InfoLabel.TabIndex = 4
        Me.InfoLabel.Text = "Danh Sách Mã Sản Phẩm"
        '
        'Memo
        '
        Me.Memo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Memo.Location = New System.Drawing.Point(0, 22)
        Me.Memo.Name = "Memo"
        Me.Memo.Size = New System.Drawing.Size(409, 427)
        Me.Memo.TabIndex = 0
        '
        'PriceListForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1136, 642)
        Me.Controls.Add(Me.TabControl)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "PriceListForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bán Hàng"
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.GridPage.ResumeLayout(False)
        CType(Me.OptionFourCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionTwoCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionThreeCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionOneCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelectAllCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridMenu.ResumeLayout(False)
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MemoPage.ResumeLayout(False)
        Me.MemoPage.PerformLayout()
        CType(Me.Memo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents GridPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents MemoPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Memo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents InfoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProcessButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents Grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LoadButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FirstSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearSelectionItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckAllItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UncheckAllItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionOneCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionThreeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionTwoCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionFourCheck As DevExpress.XtraEditors.CheckEdit
End Class
