<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm15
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm15))
        Me.CriteriaGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PickSecondaryButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PickRightButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SearchLookup = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.SearchLookupView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.InputLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LeftLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LeftLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.RightTotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RightTotalLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.SecondaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondaryLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.RightLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RightLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.PrimaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PrimaryLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GridGroup = New DevExpress.XtraEditors.GroupControl()
        Me.MainGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CaptionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PrintFirstButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PrintSecondButton = New DevExpress.XtraEditors.SimpleButton()
        Me.InputEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PrintMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.CriteriaGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CriteriaGroup.SuspendLayout()
        CType(Me.SearchLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchLookupView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightTotalLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondaryLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrimaryLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridGroup.SuspendLayout()
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridMenu.SuspendLayout()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InputEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CriteriaGroup
        '
        Me.CriteriaGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CriteriaGroup.Controls.Add(Me.PickSecondaryButton)
        Me.CriteriaGroup.Controls.Add(Me.PickRightButton)
        Me.CriteriaGroup.Controls.Add(Me.SearchLookup)
        Me.CriteriaGroup.Controls.Add(Me.InputLabel)
        Me.CriteriaGroup.Controls.Add(Me.LeftLabel)
        Me.CriteriaGroup.Controls.Add(Me.LeftLookup)
        Me.CriteriaGroup.Controls.Add(Me.RightTotalLabel)
        Me.CriteriaGroup.Controls.Add(Me.RightTotalLookup)
        Me.CriteriaGroup.Controls.Add(Me.SecondaryLabel)
        Me.CriteriaGroup.Controls.Add(Me.SecondaryLookup)
        Me.CriteriaGroup.Controls.Add(Me.RightLabel)
        Me.CriteriaGroup.Controls.Add(Me.RightLookup)
        Me.CriteriaGroup.Controls.Add(Me.PrimaryLabel)
        Me.CriteriaGroup.Controls.Add(Me.PrimaryLookup)
        Me.CriteriaGroup.Location = New System.Drawing.Point(2, 3)
        Me.CriteriaGroup.Name = "GroupControl1"
        Me.CriteriaGroup.Size = New System.Drawing.Size(916, 114)
        Me.CriteriaGroup.TabIndex = 0
        Me.CriteriaGroup.Text = "Szűrők"
        '
        'PickSecondaryButton
        '
        Me.PickSecondaryButton.Image = ImageResources.GetBitmap410()
        Me.PickSecondaryButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.PickSecondaryButton.Location = New System.Drawing.Point(583, 24)
        Me.PickSecondaryButton.Name = "PictureEdit2"
        Me.PickSecondaryButton.Size = New System.Drawing.Size(25, 20)
        Me.PickSecondaryButton.TabIndex = 318
        Me.PickSecondaryButton.TabStop = False
        Me.PickSecondaryButton.Text = "PictureEdit2"
        '
        'PickRightButton
        '
        Me.PickRightButton.Image = ImageResources.GetBitmap410()
        Me.PickRightButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.PickRightButton.Location = New System.Drawing.Point(883, 24)
        Me.PickRightButton.Name = "PictureEdit1"
        Me.PickRightButton.Size = New System.Drawing.Size(25, 20)
        Me.PickRightButton.TabIndex = 317
        Me.PickRightButton.TabStop = False
        Me.PickRightButton.Text = "PictureEdit1"
        '
        'SearchLookup
        '
        Me.SearchLookup.EditValue = ""
        Me.SearchLookup.Location = New System.Drawing.Point(10, 89)
        Me.SearchLookup.Name = "SearchLookUpEdit1"
        Me.SearchLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SearchLookup.Properties.NullText = ""
        Me.SearchLookup.Properties.View = Me.SearchLookupView
        Me.SearchLookup.Size = New System.Drawing.Size(296, 20)
        Me.SearchLookup.TabIndex = 316
        '
        'SearchLookupView
        '
        Me.SearchLookupView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.SearchLookupView.Name = "GridView3"
        Me.SearchLookupView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.SearchLookupView.OptionsView.ShowGroupPanel = False
        '
        'InputLabel
        '
        Me.InputLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.InputLabel.Location = New System.Drawing.Point(10, 74)
        Me.InputLabel.Name = "LabelControl1"
        Me.InputLabel.Size = New System.Drawing.Size(167, 13)
        Me.InputLabel.TabIndex = 315
        Me.InputLabel.Text = "ÜGYFÉL/PARTNER keresés:"
        '
        'LeftLabel
        '
        Me.LeftLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LeftLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LeftLabel.Location = New System.Drawing.Point(347, 92)
        Me.LeftLabel.Name = "LabelControl13"
        Me.LeftLabel.Size = New System.Drawing.Size(93, 13)
        Me.LeftLabel.TabIndex = 313
        Me.LeftLabel.Text = "Pénznem szűrő:"
        '
        'LeftLookup
        '
        Me.LeftLookup.Location = New System.Drawing.Point(450, 89)
        Me.LeftLookup.Name = "TestEdit21"
        Me.LeftLookup.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.LeftLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LeftLookup.Properties.MaxLength = 12
        Me.LeftLookup.Properties.NullText = ""
        Me.LeftLookup.Size = New System.Drawing.Size(158, 20)
        Me.LeftLookup.TabIndex = 314
        '
        'RightTotalLabel
        '
        Me.RightTotalLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.RightTotalLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.RightTotalLabel.Location = New System.Drawing.Point(649, 92)
        Me.RightTotalLabel.Name = "LabelControl15"
        Me.RightTotalLabel.Size = New System.Drawing.Size(96, 13)
        Me.RightTotalLabel.TabIndex = 311
        Me.RightTotalLabel.Text = "Tételek pénznem:"
        '
        'RightTotalLookup
        '
        Me.RightTotalLookup.Location = New System.Drawing.Point(752, 89)
        Me.RightTotalLookup.Name = "LookUpEdit5"
        Me.RightTotalLookup.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RightTotalLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RightTotalLookup.Properties.MaxLength = 12
        Me.RightTotalLookup.Properties.NullText = ""
        Me.RightTotalLookup.Size = New System.Drawing.Size(158, 20)
        Me.RightTotalLookup.TabIndex = 312
        '
        'SecondaryLabel
        '
        Me.SecondaryLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.SecondaryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SecondaryLabel.Location = New System.Drawing.Point(312, 29)
        Me.SecondaryLabel.Name = "LabelControl18"
        Me.SecondaryLabel.Size = New System.Drawing.Size(222, 13)
        Me.SecondaryLabel.TabIndex = 275
        Me.SecondaryLabel.Text = "Visszavonásos tételek megjelenítése:"
        '
        'SecondaryLookup
        '
        Me.SecondaryLookup.Location = New System.Drawing.Point(312, 48)
        Me.SecondaryLookup.Name = "LookUpEdit6"
        Me.SecondaryLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondaryLookup.Properties.DropDownRows = 10
        Me.SecondaryLookup.Properties.NullText = ""
        Me.SecondaryLookup.Size = New System.Drawing.Size(296, 20)
        Me.SecondaryLookup.TabIndex = 274
        '
        'RightLabel
        '
        Me.RightLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.RightLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.RightLabel.Location = New System.Drawing.Point(614, 29)
        Me.RightLabel.Name = "LabelControl16"
        Me.RightLabel.Size = New System.Drawing.Size(225, 13)
        Me.RightLabel.TabIndex = 273
        Me.RightLabel.Text = "Adott időponthoz kapcsolódó Tételek:"
        '
        'RightLookup
        '
        Me.RightLookup.Location = New System.Drawing.Point(614, 48)
        Me.RightLookup.Name = "LookUpEdit7"
        Me.RightLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RightLookup.Properties.DropDownRows = 10
        Me.RightLookup.Properties.NullText = ""
        Me.RightLookup.Size = New System.Drawing.Size(296, 20)
        Me.RightLookup.TabIndex = 272
        '
        'PrimaryLabel
        '
        Me.PrimaryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.PrimaryLabel.Location = New System.Drawing.Point(10, 29)
        Me.PrimaryLabel.Name = "LabelControl17"
        Me.PrimaryLabel.Size = New System.Drawing.Size(127, 13)
        Me.PrimaryLabel.TabIndex = 270
        Me.PrimaryLabel.Text = "Intézményi/szervezeti:"
        '
        'PrimaryLookup
        '
        Me.PrimaryLookup.Location = New System.Drawing.Point(10, 48)
        Me.PrimaryLookup.Name = "LookUpEdit8"
        Me.PrimaryLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PrimaryLookup.Properties.DropDownRows = 10
        Me.PrimaryLookup.Properties.NullText = ""
        Me.PrimaryLookup.Size = New System.Drawing.Size(296, 20)
        Me.PrimaryLookup.TabIndex = 269
        '
        'SaveButton
        '
        Me.SaveButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SaveButton.Appearance.Options.UseFont = True
        Me.SaveButton.Image = ImageResources.GetBitmap029()
        Me.SaveButton.Location = New System.Drawing.Point(171, 123)
        Me.SaveButton.Name = "LabelControl2"
        Me.SaveButton.Size = New System.Drawing.Size(137, 25)
        Me.SaveButton.TabIndex = 2
        Me.SaveButton.Text = "Szűrési beállítások"
        '
        'GridGroup
        '
        Me.GridGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridGroup.AppearanceCaption.ForeColor = System.Drawing.Color.Red
        Me.GridGroup.AppearanceCaption.Options.UseForeColor = True
        Me.GridGroup.Controls.Add(Me.MainGrid)
        Me.GridGroup.Location = New System.Drawing.Point(2, 154)
        Me.GridGroup.Name = "GroupControl5"
        Me.GridGroup.Size = New System.Drawing.Size(917, 448)
        Me.GridGroup.TabIndex = 1
        Me.GridGroup.Text = "Eszköz Webshop Mintapéldányok"
        '
        'MainGrid
        '
        Me.MainGrid.ContextMenuStrip = Me.GridMenu
        Me.MainGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainGrid.EmbeddedNavigator.Buttons.[Remove].Visible = False
        Me.MainGrid.Location = New System.Drawing.Point(2, 21)
        Me.MainGrid.MainView = Me.MainView
        Me.MainGrid.Name = "GridControl1"
        Me.MainGrid.Size = New System.Drawing.Size(913, 425)
        Me.MainGrid.TabIndex = 14
        Me.MainGrid.UseEmbeddedNavigator = True
        Me.MainGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainView})
        '
        'GridMenu
        '
        Me.GridMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CaptionMenuItem, Me.DeleteMenuItem, Me.PrintMenuItem})
        Me.GridMenu.Name = "ContextMenuStrip1"
        Me.GridMenu.Size = New System.Drawing.Size(413, 70)
        '
        'CaptionMenuItem
        '
        Me.CaptionMenuItem.Image = ImageResources.GetBitmap410()
        Me.CaptionMenuItem.Name = "ToolStripMenuItem1"
        Me.CaptionMenuItem.Size = New System.Drawing.Size(412, 22)
        Me.CaptionMenuItem.Text = "Kijelölés feltöltése az alsó táblázatba"
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Image = ImageResources.BitmapResource008()
        Me.DeleteMenuItem.Name = "ToolStripMenuItem2"
        Me.DeleteMenuItem.Size = New System.Drawing.Size(412, 22)
        Me.DeleteMenuItem.Text = "Adatok exportálása Excel formátumban"
        '
        'MainView
        '
        Me.MainView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MainView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.MainView.Appearance.GroupRow.Options.UseFont = True
        Me.MainView.Appearance.GroupRow.Options.UseForeColor = True
        Me.MainView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MainView.Appearance.HeaderPanel.Options.UseFont = True
        Me.MainView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.MainView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.MainView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.MainView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MainView.Appearance.Row.Options.UseFont = True
        Me.MainView.ColumnPanelRowHeight = 50
        Me.MainView.GridControl = Me.MainGrid
        Me.MainView.Name = "GridView1"
        Me.MainView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.MainView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.MainView.OptionsNavigation.EnterMoveNextColumn = True
        Me.MainView.OptionsSelection.MultiSelect = True
        Me.MainView.OptionsView.RowAutoHeight = True
        Me.MainView.OptionsView.ShowGroupPanel = False
        '
        'PrintFirstButton
        '
        Me.PrintFirstButton.Image = ImageResources.GetBitmap410()
        Me.PrintFirstButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.PrintFirstButton.Location = New System.Drawing.Point(754, 123)
        Me.PrintFirstButton.Name = "SimpleButton4"
        Me.PrintFirstButton.Size = New System.Drawing.Size(160, 25)
        Me.PrintFirstButton.TabIndex = 3
        Me.PrintFirstButton.Text = "Törlési és érvényesítési folyamat"
        Me.PrintFirstButton.Visible = False
        '
        'PrintSecondButton
        '
        Me.PrintSecondButton.Image = ImageResources.GetBitmap410()
        Me.PrintSecondButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.PrintSecondButton.Location = New System.Drawing.Point(450, 123)
        Me.PrintSecondButton.Name = "SimpleButton5"
        Me.PrintSecondButton.Size = New System.Drawing.Size(160, 25)
        Me.PrintSecondButton.TabIndex = 4
        Me.PrintSecondButton.Text = "Folyamat törlése"
        Me.PrintSecondButton.Visible = False
        '
        'InputEdit
        '
        Me.InputEdit.EditValue = ""
        Me.InputEdit.Location = New System.Drawing.Point(12, 128)
        Me.InputEdit.Name = "TextEdit1"
        Me.InputEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.InputEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.InputEdit.Properties.Appearance.Options.UseFont = True
        Me.InputEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.InputEdit.Properties.NullText = "Rendszeradatok..."
        Me.InputEdit.Properties.NullValuePrompt = "Rendszeradatok..."
        Me.InputEdit.Properties.NullValuePromptShowForEmptyValue = True
        Me.InputEdit.Size = New System.Drawing.Size(126, 20)
        Me.InputEdit.TabIndex = 5
        '
        'PrintMenuItem
        '
        Me.PrintMenuItem.Image = ImageResources.GetBitmap0052()
        Me.PrintMenuItem.Name = "ToolStripMenuItem4"
        Me.PrintMenuItem.Size = New System.Drawing.Size(412, 22)
        Me.PrintMenuItem.Text = "Kijelölt mintapéldányok értékének lekérdezése"
        '
        'MainForm15
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(922, 603)
        Me.Controls.Add(Me.InputEdit)
        Me.Controls.Add(Me.GridGroup)
        Me.Controls.Add(Me.CriteriaGroup)
        Me.Controls.Add(Me.PrintFirstButton)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.PrintSecondButton)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MainForm15"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Szűrési beállítások"
        CType(Me.CriteriaGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CriteriaGroup.ResumeLayout(False)
        Me.CriteriaGroup.PerformLayout()
        CType(Me.SearchLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchLookupView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightTotalLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondaryLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrimaryLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridGroup.ResumeLayout(False)
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridMenu.ResumeLayout(False)
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InputEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CriteriaGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrimaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrimaryLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SecondaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondaryLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RightLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RightLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GridGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MainGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CaptionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintFirstButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintSecondButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LeftLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LeftLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RightTotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RightTotalLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InputEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InputLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchLookup As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents SearchLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PickSecondaryButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PickRightButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
