<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class BulkInsertForm
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BulkInsertForm))
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.SourceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SourceLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.SourceGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RefreshMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ClearMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.IncludeCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.RangeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DashLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StartNumberEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PrefixLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DigitsLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DigitsEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GenerateButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PrefixEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GeneratedCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SecondLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SecondLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.FirstLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RunButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TotalLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourceLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourceGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.IncludeCheckBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartNumberEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DigitsEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrefixEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeneratedCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(1, 459)
        Me.ProgressBar.Name = CallerVerifier.GetString2(-1144059274)
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(732, 25)
        Me.ProgressBar.TabIndex = 116
        '
        'SourceLabel
        '
        Me.SourceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SourceLabel.Location = New System.Drawing.Point(29, 27)
        Me.SourceLabel.Name = CallerVerifier.GetString2(-1144230599)
        Me.SourceLabel.Size = New System.Drawing.Size(65, 13)
        Me.SourceLabel.TabIndex = 577
        Me.SourceLabel.Text = CallerVerifier.GetString2(-1144230644)
        '
        'BrowseButton
        '
        Me.BrowseButton.Image = ImageResources.GetBitmap410()
        Me.BrowseButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BrowseButton.Location = New System.Drawing.Point(385, 24)
        Me.BrowseButton.Name = CallerVerifier.GetString2(-1144230173)
        Me.BrowseButton.Size = New System.Drawing.Size(25, 20)
        Me.BrowseButton.TabIndex = 576
        Me.BrowseButton.TabStop = False
        Me.BrowseButton.Text = CallerVerifier.GetString2(-1144230173)
        Me.BrowseButton.ToolTip = CallerVerifier.GetString2(-1144230154)
        '
        'SourceLookUp
        '
        Me.SourceLookUp.EditValue = ""
        Me.SourceLookUp.Location = New System.Drawing.Point(100, 24)
        Me.SourceLookUp.Name = CallerVerifier.GetString2(-1144230215)
        Me.SourceLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SourceLookUp.Properties.NullText = ""
        Me.SourceLookUp.Properties.View = Me.SourceGridView
        Me.SourceLookUp.Size = New System.Drawing.Size(283, 20)
        Me.SourceLookUp.TabIndex = 575
        '
        'SourceGridView
        '
        Me.SourceGridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.SourceGridView.Name = CallerVerifier.GetString2(-1144057057)
        Me.SourceGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.SourceGridView.OptionsView.ShowGroupPanel = False
        '
        'DataGrid
        '
        Me.DataGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGrid.ContextMenuStrip = Me.GridContextMenu
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(1, 145)
        Me.DataGrid.MainView = Me.DataGridView
        Me.DataGrid.Name = CallerVerifier.GetString2(-1143201031)
        Me.DataGrid.Size = New System.Drawing.Size(725, 308)
        Me.DataGrid.TabIndex = 578
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DataGridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RefreshMenuItem, Me.MenuSeparator, Me.ClearMenuItem})
        Me.GridContextMenu.Name = CallerVerifier.GetString2(-1144102331)
        Me.GridContextMenu.Size = New System.Drawing.Size(243, 54)
        '
        'RefreshMenuItem
        '
        Me.RefreshMenuItem.Image = ImageResources.GetBitmap0542()
        Me.RefreshMenuItem.Name = CallerVerifier.GetString2(-1144057474)
        Me.RefreshMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.RefreshMenuItem.Text = CallerVerifier.GetString2(-1143997802)
        '
        'MenuSeparator
        '
        Me.MenuSeparator.Name = CallerVerifier.GetString2(-1144057722)
        Me.MenuSeparator.Size = New System.Drawing.Size(239, 6)
        '
        'ClearMenuItem
        '
        Me.ClearMenuItem.Image = ImageResources.GetBitmap084()
        Me.ClearMenuItem.Name = CallerVerifier.GetString2(-1143997920)
        Me.ClearMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.ClearMenuItem.Text = CallerVerifier.GetString2(-1143997937)
        '
        'DataGridView
        '
        Me.DataGridView.Appearance.GroupRow.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DataGridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.DataGridView.Appearance.GroupRow.Options.UseFont = True
        Me.DataGridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.DataGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DataGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.DataGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.DataGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DataGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.DataGridView.Appearance.Row.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DataGridView.Appearance.Row.Options.UseFont = True
        Me.DataGridView.ColumnPanelRowHeight = 23
        Me.DataGridView.GridControl = Me.DataGrid
        Me.DataGridView.IndicatorWidth = 43
        Me.DataGridView.Name = CallerVerifier.GetString2(-1143201036)
        Me.DataGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.DataGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.DataGridView.OptionsBehavior.Editable = False
        Me.DataGridView.OptionsBehavior.[ReadOnly] = True
        Me.DataGridView.OptionsNavigation.EnterMoveNextColumn = True
        Me.DataGridView.OptionsSelection.MultiSelect = True
        Me.DataGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.DataGridView.OptionsView.EnableAppearanceOddRow = True
        Me.DataGridView.OptionsView.RowAutoHeight = True
        Me.DataGridView.OptionsView.ShowGroupPanel = False
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionsGroup.Controls.Add(Me.IncludeCheckBox)
        Me.OptionsGroup.Controls.Add(Me.RangeLabel)
        Me.OptionsGroup.Controls.Add(Me.DashLabel)
        Me.OptionsGroup.Controls.Add(Me.CodeLabel)
        Me.OptionsGroup.Controls.Add(Me.StartNumberEdit)
        Me.OptionsGroup.Controls.Add(Me.PrefixLabel)
        Me.OptionsGroup.Controls.Add(Me.DigitsLabel)
        Me.OptionsGroup.Controls.Add(Me.DigitsEdit)
        Me.OptionsGroup.Controls.Add(Me.GenerateButton)
        Me.OptionsGroup.Controls.Add(Me.PrefixEdit)
        Me.OptionsGroup.Controls.Add(Me.GeneratedCodeEdit)
        Me.OptionsGroup.Controls.Add(Me.SecondLookUp)
        Me.OptionsGroup.Controls.Add(Me.SecondLabel)
        Me.OptionsGroup.Controls.Add(Me.FirstLookUp)
        Me.OptionsGroup.Controls.Add(Me.FirstLabel)
        Me.OptionsGroup.Controls.Add(Me.RunButton)
        Me.OptionsGroup.Controls.Add(Me.TotalLabel)
        Me.OptionsGroup.Controls.Add(Me.SourceLookUp)
        Me.OptionsGroup.Controls.Add(Me.BrowseButton)
        Me.OptionsGroup.Controls.Add(Me.SourceLabel)
        Me.OptionsGroup.Location = New System.Drawing.Point(1, 3)
        Me.OptionsGroup.Name = CallerVerifier.GetString2(-1144102805)
        Me.OptionsGroup.Size = New System.Drawing.Size(725, 136)
        Me.OptionsGroup.TabIndex = 579
        Me.OptionsGroup.Text = CallerVerifier.GetString2(-1144204401)
        '
        'IncludeCheckBox
        '
        Me.IncludeCheckBox.EditValue = True
        Me.IncludeCheckBox.Location = New System.Drawing.Point(261, 50)
        Me.IncludeCheckBox.Name = CallerVerifier.GetString2(-1143508690)
        Me.IncludeCheckBox.Properties.Caption = CallerVerifier.GetString2(-1142901486)
        Me.IncludeCheckBox.Size = New System.Drawing.Size(122, 19)
        Me.IncludeCheckBox.TabIndex = 595
        '
        'RangeLabel
        '
        Me.RangeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.RangeLabel.Location = New System.Drawing.Point(52, 105)
        Me.RangeLabel.Name = CallerVerifier.GetString2(-1144058806)
        Me.RangeLabel.Size = New System.Drawing.Size(22, 13)
        Me.RangeLabel.TabIndex = 594
        Me.RangeLabel.Text = CallerVerifier.GetString2(-1144163599)
        '
        'DashLabel
        '
        Me.DashLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DashLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.DashLabel.Location = New System.Drawing.Point(153, 80)
        Me.DashLabel.Name = CallerVerifier.GetString2(-1144102857)
        Me.DashLabel.Size = New System.Drawing.Size(8, 13)
        Me.DashLabel.TabIndex = 593
        Me.DashLabel.Text = CallerVerifier.GetString2(-1144828889)
        '
        'CodeLabel
        '
        Me.CodeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.CodeLabel.Location = New System.Drawing.Point(52, 78)
        Me.CodeLabel.Name = CallerVerifier.GetString2(-1144102443)
        Me.CodeLabel.Size = New System.Drawing.Size(42, 13)
        Me.CodeLabel.TabIndex = 592
        Me.CodeLabel.Text = CallerVerifier.GetString2(-1143616191)
        '
        'StartNumberEdit
        '
        Me.StartNumberEdit.Location = New System.Drawing.Point(100, 50)
        Me.StartNumberEdit.Name = CallerVerifier.GetString2(-1142901045)
        Me.StartNumberEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartNumberEdit.Properties.Mask.BeepOnError = True
        Me.StartNumberEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartNumberEdit.Properties.MaxLength = 30
        Me.StartNumberEdit.Size = New System.Drawing.Size(97, 20)
        Me.StartNumberEdit.TabIndex = 591
        '
        'PrefixLabel
        '
        Me.PrefixLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PrefixLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.PrefixLabel.Location = New System.Drawing.Point(52, 53)
        Me.PrefixLabel.Name = CallerVerifier.GetString2(-1144102510)
        Me.PrefixLabel.Size = New System.Drawing.Size(32, 13)
        Me.PrefixLabel.TabIndex = 590
        Me.PrefixLabel.Text = CallerVerifier.GetString2(-1142901050)
        '
        'DigitsLabel
        '
        Me.DigitsLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DigitsLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.DigitsLabel.Location = New System.Drawing.Point(203, 78)
        Me.DigitsLabel.Name = CallerVerifier.GetString2(-1144232071)
        Me.DigitsLabel.Size = New System.Drawing.Size(30, 13)
        Me.DigitsLabel.TabIndex = 589
        Me.DigitsLabel.Text = CallerVerifier.GetString2(-1143171430)
        '
        'DigitsEdit
        '
        Me.DigitsEdit.EditValue = CallerVerifier.GetString2(-1144033896)
        Me.DigitsEdit.Location = New System.Drawing.Point(169, 75)
        Me.DigitsEdit.Name = CallerVerifier.GetString2(-1143171479)
        Me.DigitsEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DigitsEdit.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DigitsEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.DigitsEdit.Properties.Appearance.Options.UseFont = True
        Me.DigitsEdit.Properties.Appearance.Options.UseForeColor = True
        Me.DigitsEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.DigitsEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DigitsEdit.Size = New System.Drawing.Size(28, 22)
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString(CallerVerifier.GetString2(-1144205110))
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.DigitsEdit.SuperTip = SuperToolTip1
        Me.DigitsEdit.TabIndex = 588
        '
        'GenerateButton
        '
        Me.GenerateButton.Image = ImageResources.GetBitmap273()
        Me.GenerateButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.GenerateButton.Location = New System.Drawing.Point(203, 93)
        Me.GenerateButton.Name = CallerVerifier.GetString2(-1144102403)
        Me.GenerateButton.Size = New System.Drawing.Size(113, 34)
        Me.GenerateButton.TabIndex = 587
        Me.GenerateButton.TabStop = False
        Me.GenerateButton.Text = CallerVerifier.GetString2(-1143344639)
        Me.GenerateButton.ToolTip = CallerVerifier.GetString2(-1143344639)
        '
        'PrefixEdit
        '
        Me.PrefixEdit.Location = New System.Drawing.Point(100, 76)
        Me.PrefixEdit.Name = CallerVerifier.GetString2(-1142901035)
        Me.PrefixEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PrefixEdit.Properties.Mask.BeepOnError = True
        Me.PrefixEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.PrefixEdit.Properties.MaxLength = 30
        Me.PrefixEdit.Size = New System.Drawing.Size(47, 20)
        Me.PrefixEdit.TabIndex = 586
        '
        'GeneratedCodeEdit
        '
        Me.GeneratedCodeEdit.Location = New System.Drawing.Point(100, 102)
        Me.GeneratedCodeEdit.Name = CallerVerifier.GetString2(-1144124964)
        Me.GeneratedCodeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GeneratedCodeEdit.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GeneratedCodeEdit.Properties.Appearance.Options.UseFont = True
        Me.GeneratedCodeEdit.Properties.Mask.BeepOnError = True
        Me.GeneratedCodeEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.GeneratedCodeEdit.Properties.MaxLength = 30
        Me.GeneratedCodeEdit.Size = New System.Drawing.Size(97, 20)
        Me.GeneratedCodeEdit.TabIndex = 585
        '
        'SecondLookUp
        '
        Me.SecondLookUp.Location = New System.Drawing.Point(546, 50)
        Me.SecondLookUp.Name = CallerVerifier.GetString2(-1144230762)
        Me.SecondLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondLookUp.Properties.DropDownRows = 10
        Me.SecondLookUp.Properties.NullText = ""
        Me.SecondLookUp.Size = New System.Drawing.Size(128, 20)
        Me.SecondLookUp.TabIndex = 584
        '
        'SecondLabel
        '
        Me.SecondLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SecondLabel.Location = New System.Drawing.Point(424, 53)
        Me.SecondLabel.Name = CallerVerifier.GetString2(-1142901088)
        Me.SecondLabel.Size = New System.Drawing.Size(89, 13)
        Me.SecondLabel.TabIndex = 583
        Me.SecondLabel.Text = CallerVerifier.GetString2(-1144230819)
        '
        'FirstLookUp
        '
        Me.FirstLookUp.Location = New System.Drawing.Point(546, 24)
        Me.FirstLookUp.Name = CallerVerifier.GetString2(-1144230860)
        Me.FirstLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FirstLookUp.Properties.DropDownRows = 10
        Me.FirstLookUp.Properties.NullText = ""
        Me.FirstLookUp.Size = New System.Drawing.Size(128, 20)
        Me.FirstLookUp.TabIndex = 582
        '
        'FirstLabel
        '
        Me.FirstLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FirstLabel.Location = New System.Drawing.Point(424, 27)
        Me.FirstLabel.Name = CallerVerifier.GetString2(-1142901071)
        Me.FirstLabel.Size = New System.Drawing.Size(89, 13)
        Me.FirstLabel.TabIndex = 581
        Me.FirstLabel.Text = CallerVerifier.GetString2(-1144230413)
        '
        'RunButton
        '
        Me.RunButton.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RunButton.Appearance.Options.UseFont = True
        Me.RunButton.Image = ImageResources.GetBitmap1155()
        Me.RunButton.Location = New System.Drawing.Point(424, 93)
        Me.RunButton.Name = CallerVerifier.GetString2(-1144242045)
        Me.RunButton.Size = New System.Drawing.Size(250, 34)
        Me.RunButton.TabIndex = 580
        Me.RunButton.Text = CallerVerifier.GetString2(-1142901118)
        Me.RunButton.ToolTipTitle = CallerVerifier.GetString2(-1143546245)
        '
        'TotalLabel
        '
        Me.TotalLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TotalLabel.Location = New System.Drawing.Point(546, 74)
        Me.TotalLabel.Name = CallerVerifier.GetString2(-1142901131)
        Me.TotalLabel.Size = New System.Drawing.Size(86, 13)
        Me.TotalLabel.TabIndex = 579
        Me.TotalLabel.Text = CallerVerifier.GetString2(-1142901153)
        '
        'BulkInsertForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(734, 485)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.ProgressBar)
        Me.MaximizeBox = False
        Me.Name = CallerVerifier.GetString2(-1142901200)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1142901220)
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourceLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourceGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.IncludeCheckBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartNumberEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DigitsEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrefixEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeneratedCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents SourceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SourceLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents SourceGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DataGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RunButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RefreshMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ClearMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SecondLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FirstLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GeneratedCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrefixEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GenerateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DigitsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DigitsEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrefixLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StartNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RangeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DashLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents IncludeCheckBox As DevExpress.XtraEditors.CheckEdit
End Class
