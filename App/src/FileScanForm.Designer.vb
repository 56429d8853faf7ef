<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FileScanForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FileScanForm))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.PathGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FileCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstRangeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondRangeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MinValueEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MaxValueEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RangeSeparatorLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.StartButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TotalFilesEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OfLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProcessedFilesEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CurrentFileLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProcessedSizeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TotalSizeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FileGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ReloadMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.StatusPrefixLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ErrorLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PathGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PathGroup.SuspendLayout()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MinValueEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaxValueEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalFilesEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProcessedFilesEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.FileGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PathGroup
        '
        Me.PathGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PathGroup.Controls.Add(Me.FileCountLabel)
        Me.PathGroup.Controls.Add(Me.FirstRangeLabel)
        Me.PathGroup.Controls.Add(Me.SecondRangeLabel)
        Me.PathGroup.Controls.Add(Me.PathEdit)
        Me.PathGroup.Controls.Add(Me.MinValueEdit)
        Me.PathGroup.Controls.Add(Me.MaxValueEdit)
        Me.PathGroup.Controls.Add(Me.PathLabel)
        Me.PathGroup.Controls.Add(Me.RangeSeparatorLabel)
        Me.PathGroup.Controls.Add(Me.RefreshButton)
        Me.PathGroup.Location = New System.Drawing.Point(3, 12)
        Me.PathGroup.Name = "PathGroup"
        Me.PathGroup.Size = New System.Drawing.Size(745, 91)
        Me.PathGroup.TabIndex = 291
        Me.PathGroup.Text = "GroupControl1"
        '
        'FileCountLabel
        '
        Me.FileCountLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FileCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FileCountLabel.Location = New System.Drawing.Point(625, 50)
        Me.FileCountLabel.Name = "FileCountLabel"
        Me.FileCountLabel.Size = New System.Drawing.Size(40, 13)
        Me.FileCountLabel.TabIndex = 585
        Me.FileCountLabel.Text = ":::::::::::::::::::"
        '
        'FirstRangeLabel
        '
        Me.FirstRangeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FirstRangeLabel.Location = New System.Drawing.Point(142, 69)
        Me.FirstRangeLabel.Name = "FirstRangeLabel"
        Me.FirstRangeLabel.Size = New System.Drawing.Size(38, 13)
        Me.FirstRangeLabel.TabIndex = 584
        Me.FirstRangeLabel.Text = ":::::::::::"
        '
        'SecondRangeLabel
        '
        Me.SecondRangeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SecondRangeLabel.Location = New System.Drawing.Point(250, 47)
        Me.SecondRangeLabel.Name = "SecondRangeLabel"
        Me.SecondRangeLabel.Size = New System.Drawing.Size(27, 13)
        Me.SecondRangeLabel.TabIndex = 583
        Me.SecondRangeLabel.Text = ":::::::"
        '
        'PathEdit
        '
        Me.PathEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PathEdit.Location = New System.Drawing.Point(141, 24)
        Me.PathEdit.Name = "PathEdit"
        Me.PathEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PathEdit.Size = New System.Drawing.Size(576, 20)
        Me.PathEdit.TabIndex = 287
        '
        'MinValueEdit
        '
        Me.MinValueEdit.EditValue = "MYAPP-2013-20191008"
        Me.MinValueEdit.Location = New System.Drawing.Point(186, 66)
        Me.MinValueEdit.Name = "MinValueEdit"
        Me.MinValueEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.MinValueEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.MinValueEdit.Properties.Mask.EditMask = "n"
        Me.MinValueEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.MinValueEdit.Size = New System.Drawing.Size(47, 20)
        Me.MinValueEdit.TabIndex = 582
        '
        'MaxValueEdit
        '
        Me.MaxValueEdit.EditValue = "8"
        Me.MaxValueEdit.Location = New System.Drawing.Point(239, 66)
        Me.MaxValueEdit.Name = "MaxValueEdit"
        Me.MaxValueEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.MaxValueEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.MaxValueEdit.Properties.Mask.EditMask = "n"
        Me.MaxValueEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.MaxValueEdit.Size = New System.Drawing.Size(45, 20)
        Me.MaxValueEdit.TabIndex = 580
        '
        'PathLabel
        '
        Me.PathLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.PathLabel.Location = New System.Drawing.Point(10, 27)
        Me.PathLabel.Name = "PathLabel"
        Me.PathLabel.Size = New System.Drawing.Size(124, 13)
        Me.PathLabel.TabIndex = 289
        Me.PathLabel.Text = "Direktori Sumber Translate"
        '
        'RangeSeparatorLabel
        '
        Me.RangeSeparatorLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.RangeSeparatorLabel.Location = New System.Drawing.Point(198, 47)
        Me.RangeSeparatorLabel.Name = "RangeSeparatorLabel"
        Me.RangeSeparatorLabel.Size = New System.Drawing.Size(35, 13)
        Me.RangeSeparatorLabel.TabIndex = 581
        Me.RangeSeparatorLabel.Text = ":::::::::"
        '
        'RefreshButton
        '
        Me.RefreshButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RefreshButton.Location = New System.Drawing.Point(717, 24)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Size = New System.Drawing.Size(23, 19)
        Me.RefreshButton.TabIndex = 288
        Me.RefreshButton.Text = ".."
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(3, 523)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.PercentView = False
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(746, 21)
        Me.ProgressBar.TabIndex = 574
        '
        'StartButton
        '
        Me.StartButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StartButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.StartButton.Appearance.Options.UseFont = True
        Me.StartButton.Image = CType(resources.GetObject("btnProses.Image"), System.Drawing.Image)
        Me.StartButton.Location = New System.Drawing.Point(641, 109)
        Me.StartButton.Name = "StartButton"
        Me.StartButton.Size = New System.Drawing.Size(107, 27)
        ToolTipTitleItem1.Text = "Proses Translasi"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.StartButton.SuperTip = SuperToolTip1
        Me.StartButton.TabIndex = 575
        Me.StartButton.Text = "Proses"
        '
        'TotalFilesEdit
        '
        Me.TotalFilesEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TotalFilesEdit.EditValue = "0"
        Me.TotalFilesEdit.Location = New System.Drawing.Point(692, 497)
        Me.TotalFilesEdit.Name = "TotalFilesEdit"
        Me.TotalFilesEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.TotalFilesEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TotalFilesEdit.Properties.Mask.EditMask = "n"
        Me.TotalFilesEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TotalFilesEdit.Size = New System.Drawing.Size(56, 20)
        Me.TotalFilesEdit.TabIndex = 576
        '
        'OfLabel
        '
        Me.OfLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OfLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.OfLabel.Location = New System.Drawing.Point(668, 500)
        Me.OfLabel.Name = "OfLabel"
        Me.OfLabel.Size = New System.Drawing.Size(18, 13)
        Me.OfLabel.TabIndex = 577
        Me.OfLabel.Text = "Size"
        '
        'ProcessedFilesEdit
        '
        Me.ProcessedFilesEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProcessedFilesEdit.EditValue = "0"
        Me.ProcessedFilesEdit.Location = New System.Drawing.Point(606, 497)
        Me.ProcessedFilesEdit.Name = "ProcessedFilesEdit"
        Me.ProcessedFilesEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ProcessedFilesEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ProcessedFilesEdit.Properties.Mask.EditMask = "n"
        Me.ProcessedFilesEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ProcessedFilesEdit.Size = New System.Drawing.Size(56, 20)
        Me.ProcessedFilesEdit.TabIndex = 578
        '
        'CurrentFileLabel
        '
        Me.CurrentFileLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.CurrentFileLabel.Location = New System.Drawing.Point(12, 229)
        Me.CurrentFileLabel.Name = "CurrentFileLabel"
        Me.CurrentFileLabel.Size = New System.Drawing.Size(0, 13)
        Me.CurrentFileLabel.TabIndex = 579
        '
        'ProcessedSizeLabel
        '
        Me.ProcessedSizeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ProcessedSizeLabel.Location = New System.Drawing.Point(188, 504)
        Me.ProcessedSizeLabel.Name = "ProcessedSizeLabel"
        Me.ProcessedSizeLabel.Size = New System.Drawing.Size(6, 13)
        Me.ProcessedSizeLabel.TabIndex = 580
        Me.ProcessedSizeLabel.Text = "0"
        '
        'TotalSizeLabel
        '
        Me.TotalSizeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TotalSizeLabel.Location = New System.Drawing.Point(96, 504)
        Me.TotalSizeLabel.Name = "TotalSizeLabel"
        Me.TotalSizeLabel.Size = New System.Drawing.Size(6, 13)
        Me.TotalSizeLabel.TabIndex = 581
        Me.TotalSizeLabel.Text = "0"
        '
        'FileGrid
        '
        Me.FileGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FileGrid.ContextMenuStrip = Me.GridContextMenu
        Me.FileGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.FileGrid.Location = New System.Drawing.Point(2, 142)
        Me.FileGrid.MainView = Me.FileGridView
        Me.FileGrid.Name = "FileGrid"
        Me.FileGrid.Size = New System.Drawing.Size(747, 349)
        Me.FileGrid.TabIndex = 582
        Me.FileGrid.UseEmbeddedNavigator = True
        Me.FileGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.FileGridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReloadMenuItem, Me.MenuSeparator, Me.CopyMenuItem})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(243, 54)
        '
        'ReloadMenuItem
        '
        Me.ReloadMenuItem.Image = CType(resources.GetObject("CopyToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ReloadMenuItem.Name = "ReloadMenuItem"
        Me.ReloadMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.ReloadMenuItem.Text = "Copy to Clipboard"
        '
        'MenuSeparator
        '
        Me.MenuSeparator.Name = "MenuSeparator"
        Me.MenuSeparator.Size = New System.Drawing.Size(239, 6)
        '
        'CopyMenuItem
        '
        Me.CopyMenuItem.Image = CType(resources.GetObject("RefreshDataToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyMenuItem.Name = "CopyMenuItem"
        Me.CopyMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.CopyMenuItem.Text = "Refresh Data"
        '
        'FileGridView
        '
        Me.FileGridView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FileGridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.FileGridView.Appearance.GroupRow.Options.UseFont = True
        Me.FileGridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.FileGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FileGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.FileGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.FileGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.FileGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.FileGridView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FileGridView.Appearance.Row.Options.UseFont = True
        Me.FileGridView.ColumnPanelRowHeight = 23
        Me.FileGridView.GridControl = Me.FileGrid
        Me.FileGridView.IndicatorWidth = 43
        Me.FileGridView.Name = "FileGridView"
        Me.FileGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.FileGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.FileGridView.OptionsBehavior.Editable = False
        Me.FileGridView.OptionsBehavior.ReadOnly = True
        Me.FileGridView.OptionsNavigation.EnterMoveNextColumn = True
        Me.FileGridView.OptionsSelection.MultiSelect = True
        Me.FileGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.FileGridView.OptionsView.EnableAppearanceOddRow = True
        Me.FileGridView.OptionsView.RowAutoHeight = True
        Me.FileGridView.OptionsView.ShowGroupPanel = False
        '
        'StatusPrefixLabel
        '
        Me.StatusPrefixLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.StatusPrefixLabel.Location = New System.Drawing.Point(5, 504)
        Me.StatusPrefixLabel.Name = "StatusPrefixLabel"
        Me.StatusPrefixLabel.Size = New System.Drawing.Size(85, 13)
        Me.StatusPrefixLabel.TabIndex = 583
        Me.StatusPrefixLabel.Text = "Jumlah File"
        '
        'ErrorLabel
        '
        Me.ErrorLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.ErrorLabel.Location = New System.Drawing.Point(253, 504)
        Me.ErrorLabel.Name = "ErrorLabel"
        Me.ErrorLabel.Size = New System.Drawing.Size(0, 13)
        Me.ErrorLabel.TabIndex = 585
        '
        'FileScanForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(753, 546)
        Me.Controls.Add(Me.ErrorLabel)
        Me.Controls.Add(Me.StatusPrefixLabel)
        Me.Controls.Add(Me.FileGrid)
        Me.Controls.Add(Me.TotalSizeLabel)
        Me.Controls.Add(Me.ProcessedSizeLabel)
        Me.Controls.Add(Me.CurrentFileLabel)
        Me.Controls.Add(Me.ProcessedFilesEdit)
        Me.Controls.Add(Me.TotalFilesEdit)
        Me.Controls.Add(Me.OfLabel)
        Me.Controls.Add(Me.StartButton)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.PathGroup)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FileScanForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sinkronisasi Translasi"
        CType(Me.PathGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PathGroup.ResumeLayout(False)
        Me.PathGroup.PerformLayout()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MinValueEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaxValueEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalFilesEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProcessedFilesEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.FileGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PathGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents StartButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TotalFilesEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OfLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProcessedFilesEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CurrentFileLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MaxValueEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RangeSeparatorLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProcessedSizeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TotalSizeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MinValueEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FileCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstRangeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondRangeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FileGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents FileGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StatusPrefixLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ReloadMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ErrorLabel As DevExpress.XtraEditors.LabelControl

End Class
