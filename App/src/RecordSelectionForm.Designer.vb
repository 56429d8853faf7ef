<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class RecordSelectionForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordSelectionForm))
        Me.LookupGroup = New DevExpress.XtraEditors.GroupControl()
        Me.LookupLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LookupEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.TagCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LoadButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TitleGroup = New DevExpress.XtraEditors.GroupControl()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparatorOne = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparatorTwo = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UncheckAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ReportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenSelectedButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SelectAllCheck = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.LookupGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LookupGroup.SuspendLayout()
        CType(Me.LookupEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TagCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TitleGroup.SuspendLayout()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProgressGroup.SuspendLayout()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelectAllCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LookupGroup
        '
        Me.LookupGroup.Controls.Add(Me.LookupLabel)
        Me.LookupGroup.Controls.Add(Me.LookupEdit)
        Me.LookupGroup.Controls.Add(Me.TagCheck)
        Me.LookupGroup.Controls.Add(Me.PreviewButton)
        Me.LookupGroup.Location = New System.Drawing.Point(1, 1)
        Me.LookupGroup.Name = "LookupGroup"
        Me.LookupGroup.Size = New System.Drawing.Size(287, 119)
        Me.LookupGroup.TabIndex = 0
        Me.LookupGroup.Text = "Owner"
        '
        'LookupLabel
        '
        Me.LookupLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LookupLabel.Location = New System.Drawing.Point(13, 32)
        Me.LookupLabel.Name = "LookupLabel"
        Me.LookupLabel.Size = New System.Drawing.Size(43, 13)
        Me.LookupLabel.TabIndex = 102
        Me.LookupLabel.Text = "Category"
        '
        'LookupEdit
        '
        Me.LookupEdit.Location = New System.Drawing.Point(73, 29)
        Me.LookupEdit.Name = "LookupEdit"
        Me.LookupEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.LookupEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookupEdit.Properties.MaxLength = 12
        Me.LookupEdit.Properties.NullText = ""
        Me.LookupEdit.Size = New System.Drawing.Size(198, 20)
        Me.LookupEdit.TabIndex = 103
        '
        'TagCheck
        '
        Me.TagCheck.Location = New System.Drawing.Point(9, 88)
        Me.TagCheck.Name = "TagCheck"
        Me.TagCheck.Properties.Caption = "Show Pukul"
        Me.TagCheck.Size = New System.Drawing.Size(267, 19)
        Me.TagCheck.TabIndex = 101
        '
        'PreviewButton
        '
        Me.PreviewButton.Image = ImageResources.GetBitmap42()
        Me.PreviewButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.PreviewButton.Location = New System.Drawing.Point(11, 55)
        Me.PreviewButton.Name = "PreviewButton"
        Me.PreviewButton.Size = New System.Drawing.Size(260, 27)
        ToolTipTitleItem1.Text = "Select Category"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.PreviewButton.SuperTip = SuperToolTip1
        Me.PreviewButton.TabIndex = 99
        Me.PreviewButton.TabStop = False
        Me.PreviewButton.Text = "Category"
        '
        'LoadButton
        '
        Me.LoadButton.Image = ImageResources.GetBitmap0062()
        Me.LoadButton.Location = New System.Drawing.Point(294, 89)
        Me.LoadButton.Name = "LoadButton"
        Me.LoadButton.Size = New System.Drawing.Size(101, 31)
        Me.LoadButton.TabIndex = 1
        Me.LoadButton.Text = "Generate"
        '
        'TitleGroup
        '
        Me.TitleGroup.Controls.Add(Me.TitleLabel)
        Me.TitleGroup.Controls.Add(Me.TitleEdit)
        Me.TitleGroup.Controls.Add(Me.BrowseButton)
        Me.TitleGroup.Location = New System.Drawing.Point(294, 1)
        Me.TitleGroup.Name = "TitleGroup"
        Me.TitleGroup.Size = New System.Drawing.Size(340, 82)
        Me.TitleGroup.TabIndex = 12
        Me.TitleGroup.Text = "Path Simpan PDF"
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TitleLabel.Location = New System.Drawing.Point(15, 25)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(124, 13)
        Me.TitleLabel.TabIndex = 269
        Me.TitleLabel.Text = "Folder Lokasi Simpan PDF"
        '
        'TitleEdit
        '
        Me.TitleEdit.Location = New System.Drawing.Point(15, 44)
        Me.TitleEdit.Name = "TitleEdit"
        Me.TitleEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TitleEdit.Size = New System.Drawing.Size(292, 20)
        Me.TitleEdit.TabIndex = 267
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(307, 44)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseButton.TabIndex = 268
        Me.BrowseButton.Text = " ..."
        '
        'ProgressGroup
        '
        Me.ProgressGroup.Controls.Add(Me.ProgressBar)
        Me.ProgressGroup.Location = New System.Drawing.Point(640, 1)
        Me.ProgressGroup.Name = "ProgressGroup"
        Me.ProgressGroup.Size = New System.Drawing.Size(349, 56)
        Me.ProgressGroup.TabIndex = 139
        Me.ProgressGroup.Text = "Proses Generate"
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(5, 25)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(340, 25)
        Me.ProgressBar.TabIndex = 115
        '
        'DataGrid
        '
        Me.DataGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGrid.ContextMenuStrip = Me.GridContextMenu
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(1, 126)
        Me.DataGrid.MainView = Me.DataView
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.Size = New System.Drawing.Size(986, 464)
        Me.DataGrid.TabIndex = 541
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DataView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenMenuItem, Me.MenuSeparatorOne, Me.SelectAllMenuItem, Me.ClearSelectionMenuItem, Me.DeleteMenuItem, Me.MenuSeparatorTwo, Me.CheckAllMenuItem, Me.UncheckAllMenuItem})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(183, 148)
        '
        'OpenMenuItem
        '
        Me.OpenMenuItem.Image = ImageResources.GetBitmap410()
        Me.OpenMenuItem.Name = "OpenMenuItem"
        Me.OpenMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.OpenMenuItem.Text = "Tambah"
        '
        'MenuSeparatorOne
        '
        Me.MenuSeparatorOne.Name = "MenuSeparatorOne"
        Me.MenuSeparatorOne.Size = New System.Drawing.Size(179, 6)
        '
        'SelectAllMenuItem
        '
        Me.SelectAllMenuItem.Image = ImageResources.GetBitmap085()
        Me.SelectAllMenuItem.Name = "SelectAllMenuItem"
        Me.SelectAllMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.SelectAllMenuItem.Text = "Pilih Semua"
        '
        'ClearSelectionMenuItem
        '
        Me.ClearSelectionMenuItem.Image = ImageResources.GetBitmap091()
        Me.ClearSelectionMenuItem.Name = "ClearSelectionMenuItem"
        Me.ClearSelectionMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.ClearSelectionMenuItem.Text = "Batal Pilih"
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Image = ImageResources.BitmapResource008()
        Me.DeleteMenuItem.Name = "DeleteMenuItem"
        Me.DeleteMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.DeleteMenuItem.Text = "Hapus"
        '
        'MenuSeparatorTwo
        '
        Me.MenuSeparatorTwo.Name = "MenuSeparatorTwo"
        Me.MenuSeparatorTwo.Size = New System.Drawing.Size(179, 6)
        '
        'CheckAllMenuItem
        '
        Me.CheckAllMenuItem.Image = ImageResources.GetBitmap133()
        Me.CheckAllMenuItem.Name = "CheckAllMenuItem"
        Me.CheckAllMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.CheckAllMenuItem.Text = "Pilih Semua"
        '
        'UncheckAllMenuItem
        '
        Me.UncheckAllMenuItem.Name = "UncheckAllMenuItem"
        Me.UncheckAllMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.UncheckAllMenuItem.Text = "Batal Pilih"
        '
        'DataView
        '
        Me.DataView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DataView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.DataView.Appearance.GroupRow.Options.UseFont = True
        Me.DataView.Appearance.GroupRow.Options.UseForeColor = True
        Me.DataView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DataView.Appearance.HeaderPanel.Options.UseFont = True
        Me.DataView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.DataView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DataView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.DataView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DataView.Appearance.Row.Options.UseFont = True
        Me.DataView.ColumnPanelRowHeight = 35
        Me.DataView.GridControl = Me.DataGrid
        Me.DataView.IndicatorWidth = 56
        Me.DataView.Name = "DataView"
        Me.DataView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.DataView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.DataView.OptionsNavigation.EnterMoveNextColumn = True
        Me.DataView.OptionsSelection.MultiSelect = True
        Me.DataView.OptionsView.ColumnAutoWidth = False
        Me.DataView.OptionsView.EnableAppearanceEvenRow = True
        Me.DataView.OptionsView.EnableAppearanceOddRow = True
        Me.DataView.OptionsView.RowAutoHeight = True
        Me.DataView.OptionsView.ShowAutoFilterRow = True
        '
        'ReportButton
        '
        Me.ReportButton.Image = ImageResources.LoadBitmap049()
        Me.ReportButton.Location = New System.Drawing.Point(524, 89)
        Me.ReportButton.Name = "ReportButton"
        Me.ReportButton.Size = New System.Drawing.Size(110, 31)
        Me.ReportButton.TabIndex = 542
        Me.ReportButton.Text = "Print"
        '
        'PrintButton
        '
        Me.PrintButton.Image = ImageResources.LoadBitmap058()
        Me.PrintButton.Location = New System.Drawing.Point(401, 89)
        Me.PrintButton.Name = "PrintButton"
        Me.PrintButton.Size = New System.Drawing.Size(121, 31)
        Me.PrintButton.TabIndex = 543
        Me.PrintButton.Text = "Select Owner"
        '
        'OpenSelectedButton
        '
        Me.OpenSelectedButton.Image = ImageResources.LoadBitmap094()
        Me.OpenSelectedButton.Location = New System.Drawing.Point(645, 89)
        Me.OpenSelectedButton.Name = "OpenSelectedButton"
        Me.OpenSelectedButton.Size = New System.Drawing.Size(164, 31)
        Me.OpenSelectedButton.TabIndex = 545
        Me.OpenSelectedButton.Text = "Pindahkan ke Folder DELETED"
        '
        'SelectAllCheck
        '
        Me.SelectAllCheck.EditValue = True
        Me.SelectAllCheck.Location = New System.Drawing.Point(643, 64)
        Me.SelectAllCheck.Name = "SelectAllCheck"
        Me.SelectAllCheck.Properties.Caption = "Delete Permanent"
        Me.SelectAllCheck.Size = New System.Drawing.Size(342, 19)
        Me.SelectAllCheck.TabIndex = 546
        '
        'RecordSelectionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(992, 593)
        Me.Controls.Add(Me.SelectAllCheck)
        Me.Controls.Add(Me.OpenSelectedButton)
        Me.Controls.Add(Me.PrintButton)
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.ReportButton)
        Me.Controls.Add(Me.ProgressGroup)
        Me.Controls.Add(Me.TitleGroup)
        Me.Controls.Add(Me.LoadButton)
        Me.Controls.Add(Me.LookupGroup)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "RecordSelectionForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TAMBAH OUTSTANDING AR"
        CType(Me.LookupGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LookupGroup.ResumeLayout(False)
        Me.LookupGroup.PerformLayout()
        CType(Me.LookupEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TagCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TitleGroup.ResumeLayout(False)
        Me.TitleGroup.PerformLayout()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProgressGroup.ResumeLayout(False)
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelectAllCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LookupGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LoadButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TagCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TitleGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DataView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ReportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LookupLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookupEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GridContextMenu As ContextMenuStrip
    Friend WithEvents OpenMenuItem As ToolStripMenuItem
    Friend WithEvents MenuSeparatorOne As ToolStripSeparator
    Friend WithEvents SelectAllMenuItem As ToolStripMenuItem
    Friend WithEvents ClearSelectionMenuItem As ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As ToolStripMenuItem
    Friend WithEvents CheckAllMenuItem As ToolStripMenuItem
    Friend WithEvents MenuSeparatorTwo As ToolStripSeparator
    Friend WithEvents UncheckAllMenuItem As ToolStripMenuItem
    Friend WithEvents OpenSelectedButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectAllCheck As DevExpress.XtraEditors.CheckEdit
End Class
