<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FileScanForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MainGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SubfoldersCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PatternLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PatternEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ResultsGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RefreshMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResultsView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ScanButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FolderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FolderPathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SaveFilesButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SavePagesButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ReferenceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ReferenceCountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PageLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PageCountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SaveLinksButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LinkLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LinkCountEdit = New DevExpress.XtraEditors.TextEdit()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainGroup.SuspendLayout()
        CType(Me.SubfoldersCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PatternEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResultsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.ResultsView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FolderPathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferenceCountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PageCountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinkCountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainGroup
        '
        Me.MainGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainGroup.Controls.Add(Me.SubfoldersCheck)
        Me.MainGroup.Controls.Add(Me.PatternLabel)
        Me.MainGroup.Controls.Add(Me.PatternEdit)
        Me.MainGroup.Controls.Add(Me.ResultsGrid)
        Me.MainGroup.Controls.Add(Me.ScanButton)
        Me.MainGroup.Controls.Add(Me.FolderLabel)
        Me.MainGroup.Controls.Add(Me.FolderPathEdit)
        Me.MainGroup.Controls.Add(Me.BrowseButton)
        Me.MainGroup.Location = New System.Drawing.Point(7, 12)
        Me.MainGroup.Name = "MainGroup"
        Me.MainGroup.Size = New System.Drawing.Size(778, 504)
        Me.MainGroup.TabIndex = 1
        Me.MainGroup.Text = "Directory"
        '
        'SubfoldersCheck
        '
        Me.SubfoldersCheck.EditValue = True
        Me.SubfoldersCheck.Location = New System.Drawing.Point(437, 50)
        Me.SubfoldersCheck.Name = "SubfoldersCheck"
        Me.SubfoldersCheck.Properties.Caption = "Subdirectories"
        Me.SubfoldersCheck.Size = New System.Drawing.Size(120, 19)
        Me.SubfoldersCheck.TabIndex = 578
        '
        'PatternLabel
        '
        Me.PatternLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.PatternLabel.Location = New System.Drawing.Point(340, 53)
        Me.PatternLabel.Name = "PatternLabel"
        Me.PatternLabel.Size = New System.Drawing.Size(24, 13)
        Me.PatternLabel.TabIndex = 576
        Me.PatternLabel.Text = "Filter"
        '
        'PatternEdit
        '
        Me.PatternEdit.EditValue = "*.*"
        Me.PatternEdit.Location = New System.Drawing.Point(385, 50)
        Me.PatternEdit.Name = "PatternEdit"
        Me.PatternEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PatternEdit.Size = New System.Drawing.Size(46, 20)
        Me.PatternEdit.TabIndex = 575
        '
        'ResultsGrid
        '
        Me.ResultsGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ResultsGrid.ContextMenuStrip = Me.GridContextMenu
        Me.ResultsGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.ResultsGrid.Location = New System.Drawing.Point(5, 82)
        Me.ResultsGrid.MainView = Me.ResultsView
        Me.ResultsGrid.Name = "ResultsGrid"
        Me.ResultsGrid.Size = New System.Drawing.Size(768, 417)
        Me.ResultsGrid.TabIndex = 574
        Me.ResultsGrid.UseEmbeddedNavigator = True
        Me.ResultsGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ResultsView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RefreshMenuItem, Me.ClearMenuItem})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(243, 48)
        '
        'RefreshMenuItem
        '
        Me.RefreshMenuItem.Image = ImageResources.GetBitmap0542()
        Me.RefreshMenuItem.Name = "RefreshMenuItem"
        Me.RefreshMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.RefreshMenuItem.Text = "Refresh Directory"
        '
        'ClearMenuItem
        '
        Me.ClearMenuItem.Image = ImageResources.GetBitmap084()
        Me.ClearMenuItem.Name = "ClearMenuItem"
        Me.ClearMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.ClearMenuItem.Text = "Remove all from List!"
        '
        'ResultsView
        '
        Me.ResultsView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ResultsView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.ResultsView.Appearance.GroupRow.Options.UseFont = True
        Me.ResultsView.Appearance.GroupRow.Options.UseForeColor = True
        Me.ResultsView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ResultsView.Appearance.HeaderPanel.Options.UseFont = True
        Me.ResultsView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.ResultsView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ResultsView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ResultsView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ResultsView.Appearance.Row.Options.UseFont = True
        Me.ResultsView.ColumnPanelRowHeight = 23
        Me.ResultsView.GridControl = Me.ResultsGrid
        Me.ResultsView.IndicatorWidth = 43
        Me.ResultsView.Name = "ResultsView"
        Me.ResultsView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.ResultsView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.ResultsView.OptionsBehavior.Editable = False
        Me.ResultsView.OptionsBehavior.ReadOnly = True
        Me.ResultsView.OptionsNavigation.EnterMoveNextColumn = True
        Me.ResultsView.OptionsSelection.MultiSelect = True
        Me.ResultsView.OptionsView.EnableAppearanceEvenRow = True
        Me.ResultsView.OptionsView.EnableAppearanceOddRow = True
        Me.ResultsView.OptionsView.RowAutoHeight = True
        Me.ResultsView.OptionsView.ShowGroupPanel = False
        '
        'ScanButton
        '
        Me.ScanButton.Image = ImageResources.GetBitmap1034()
        Me.ScanButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopRight
        Me.ScanButton.Location = New System.Drawing.Point(579, 49)
        Me.ScanButton.Name = "ScanButton"
        Me.ScanButton.Size = New System.Drawing.Size(131, 27)
        Me.ScanButton.TabIndex = 285
        Me.ScanButton.TabStop = False
        Me.ScanButton.Text = "Get"
        '
        'FolderLabel
        '
        Me.FolderLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FolderLabel.Location = New System.Drawing.Point(12, 27)
        Me.FolderLabel.Name = "FolderLabel"
        Me.FolderLabel.Size = New System.Drawing.Size(56, 13)
        Me.FolderLabel.TabIndex = 265
        Me.FolderLabel.Text = "Directory :"
        '
        'FolderPathEdit
        '
        Me.FolderPathEdit.Location = New System.Drawing.Point(74, 24)
        Me.FolderPathEdit.Name = "FolderPathEdit"
        Me.FolderPathEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FolderPathEdit.Size = New System.Drawing.Size(636, 20)
        Me.FolderPathEdit.TabIndex = 263
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(710, 24)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseButton.TabIndex = 264
        Me.BrowseButton.Text = CallerVerifier.GetString2(-1144056449)
        '
        'SaveFilesButton
        '
        Me.SaveFilesButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SaveFilesButton.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SaveFilesButton.Appearance.Options.UseFont = True
        Me.SaveFilesButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SaveFilesButton.Image = ImageResources.LoadBitmap094()
        Me.SaveFilesButton.Location = New System.Drawing.Point(586, 564)
        Me.SaveFilesButton.Name = "SaveFilesButton"
        Me.SaveFilesButton.Size = New System.Drawing.Size(193, 44)
        Me.SaveFilesButton.TabIndex = 285
        Me.SaveFilesButton.Text = "Clear LIST"
        '
        'SavePagesButton
        '
        Me.SavePagesButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SavePagesButton.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SavePagesButton.Appearance.Options.UseFont = True
        Me.SavePagesButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SavePagesButton.Image = ImageResources.LoadBitmap094()
        Me.SavePagesButton.Location = New System.Drawing.Point(207, 564)
        Me.SavePagesButton.Name = "SavePagesButton"
        Me.SavePagesButton.Size = New System.Drawing.Size(150, 44)
        Me.SavePagesButton.TabIndex = 286
        Me.SavePagesButton.Text = "Clear Categories"
        '
        'ReferenceLabel
        '
        Me.ReferenceLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ReferenceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ReferenceLabel.Location = New System.Drawing.Point(14, 525)
        Me.ReferenceLabel.Name = "ReferenceLabel"
        Me.ReferenceLabel.Size = New System.Drawing.Size(60, 13)
        Me.ReferenceLabel.TabIndex = 288
        Me.ReferenceLabel.Text = "File Counter"
        '
        'ReferenceCountEdit
        '
        Me.ReferenceCountEdit.EditValue = "0"
        Me.ReferenceCountEdit.Location = New System.Drawing.Point(93, 522)
        Me.ReferenceCountEdit.Name = "ReferenceCountEdit"
        Me.ReferenceCountEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ReferenceCountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ReferenceCountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ReferenceCountEdit.Size = New System.Drawing.Size(74, 20)
        Me.ReferenceCountEdit.TabIndex = 287
        '
        'PageLabel
        '
        Me.PageLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PageLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.PageLabel.Location = New System.Drawing.Point(14, 551)
        Me.PageLabel.Name = "PageLabel"
        Me.PageLabel.Size = New System.Drawing.Size(63, 13)
        Me.PageLabel.TabIndex = 290
        Me.PageLabel.Text = "Folder Counter"
        '
        'PageCountEdit
        '
        Me.PageCountEdit.EditValue = "0"
        Me.PageCountEdit.Location = New System.Drawing.Point(93, 548)
        Me.PageCountEdit.Name = "PageCountEdit"
        Me.PageCountEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PageCountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.PageCountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.PageCountEdit.Size = New System.Drawing.Size(74, 20)
        Me.PageCountEdit.TabIndex = 289
        '
        'SaveLinksButton
        '
        Me.SaveLinksButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SaveLinksButton.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SaveLinksButton.Appearance.Options.UseFont = True
        Me.SaveLinksButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SaveLinksButton.Image = ImageResources.LoadBitmap094()
        Me.SaveLinksButton.Location = New System.Drawing.Point(387, 564)
        Me.SaveLinksButton.Name = "SaveLinksButton"
        Me.SaveLinksButton.Size = New System.Drawing.Size(193, 44)
        Me.SaveLinksButton.TabIndex = 291
        Me.SaveLinksButton.Text = "Clear Tags"
        '
        'LinkLabel
        '
        Me.LinkLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LinkLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LinkLabel.Location = New System.Drawing.Point(14, 577)
        Me.LinkLabel.Name = "LinkLabel"
        Me.LinkLabel.Size = New System.Drawing.Size(67, 13)
        Me.LinkLabel.TabIndex = 293
        Me.LinkLabel.Text = "Tags Counter"
        '
        'LinkCountEdit
        '
        Me.LinkCountEdit.EditValue = "0"
        Me.LinkCountEdit.Location = New System.Drawing.Point(93, 574)
        Me.LinkCountEdit.Name = "LinkCountEdit"
        Me.LinkCountEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.LinkCountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.LinkCountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LinkCountEdit.Size = New System.Drawing.Size(74, 20)
        Me.LinkCountEdit.TabIndex = 292
        '
        'FileScanForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(791, 611)
        Me.Controls.Add(Me.LinkLabel)
        Me.Controls.Add(Me.LinkCountEdit)
        Me.Controls.Add(Me.SaveLinksButton)
        Me.Controls.Add(Me.PageLabel)
        Me.Controls.Add(Me.PageCountEdit)
        Me.Controls.Add(Me.ReferenceLabel)
        Me.Controls.Add(Me.ReferenceCountEdit)
        Me.Controls.Add(Me.SavePagesButton)
        Me.Controls.Add(Me.SaveFilesButton)
        Me.Controls.Add(Me.MainGroup)
        Me.Name = "FileScanForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Directory Robber"
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainGroup.ResumeLayout(False)
        Me.MainGroup.PerformLayout()
        CType(Me.SubfoldersCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PatternEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResultsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.ResultsView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FolderPathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferenceCountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PageCountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinkCountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FolderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FolderPathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ScanButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResultsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ResultsView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PatternLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PatternEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SubfoldersCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RefreshMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFilesButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SavePagesButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ReferenceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReferenceCountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PageLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PageCountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SaveLinksButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LinkLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LinkCountEdit As DevExpress.XtraEditors.TextEdit
End Class
