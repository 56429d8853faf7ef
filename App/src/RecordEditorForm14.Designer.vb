<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordEditorForm14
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
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordEditorForm14))
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.NewItemButton = New DevExpress.XtraBars.BarButtonItem()
        Me.PreviousItemButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ExportItemButton = New DevExpress.XtraBars.BarButtonItem()
        Me.LastItemButton = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.SaveItemButton = New DevExpress.XtraBars.BarButtonItem()
        Me.CloseItemButton = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.RightDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.CaptionStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.HelpItemButton = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.TabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.DataTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.IdLabel = New System.Windows.Forms.Label()
        Me.IdSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.LengthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LengthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LengthCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ClearButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.CodeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EnabledCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.RangeGroup = New DevExpress.XtraEditors.GroupControl()
        Me.MinimumLabel = New System.Windows.Forms.Label()
        Me.MinimumSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.MaximumLabel = New System.Windows.Forms.Label()
        Me.MaximumSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.StartLabel = New System.Windows.Forms.Label()
        Me.StartSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.OptionOneLabel = New System.Windows.Forms.Label()
        Me.OptionOneSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.OptionTwoLabel = New System.Windows.Forms.Label()
        Me.OptionTwoSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.ExtraGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ExtraLabel = New System.Windows.Forms.Label()
        Me.ExtraSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.ExtraTwoLabel = New System.Windows.Forms.Label()
        Me.ExtraTwoSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.DescriptionTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DescriptionLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.DataTabPage.SuspendLayout()
        CType(Me.IdSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LengthTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsGroup.SuspendLayout()
        CType(Me.CodeTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnabledCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RangeGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RangeGroup.SuspendLayout()
        CType(Me.MinimumSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaximumSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.OptionOneSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionTwoSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExtraGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExtraGroup.SuspendLayout()
        CType(Me.ExtraSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExtraTwoSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainBarManager
        '
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.StatusBar})
        Me.MainBarManager.DockControls.Add(Me.TopDockControl)
        Me.MainBarManager.DockControls.Add(Me.BottomDockControl)
        Me.MainBarManager.DockControls.Add(Me.LeftDockControl)
        Me.MainBarManager.DockControls.Add(Me.RightDockControl)
        Me.MainBarManager.Form = Me
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.SaveItemButton, Me.NewItemButton, Me.PreviousItemButton, Me.ExportItemButton, Me.LastItemButton, Me.CloseItemButton, Me.CaptionStaticItem})
        Me.MainBarManager.MainMenu = Me.MainBar
        Me.MainBarManager.MaxItemId = 11
        Me.MainBarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.RepositoryItemCheckEdit2})
        Me.MainBarManager.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "Menu principal"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.NewItemButton), New DevExpress.XtraBars.LinkPersistInfo(Me.PreviousItemButton), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportItemButton), New DevExpress.XtraBars.LinkPersistInfo(Me.LastItemButton)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.DrawDragBorder = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = "Menu principal"
        '
        'NewItemButton
        '
        Me.NewItemButton.Caption = "Grabar"
        Me.NewItemButton.Glyph = ImageResources.LoadBitmap089()
        Me.NewItemButton.Id = 1
        Me.NewItemButton.Name = "NewItemButton"
        '
        'PreviousItemButton
        '
        Me.PreviousItemButton.Caption = "Habilitado"
        Me.PreviousItemButton.Glyph = ImageResources.LoadBitmap092()
        Me.PreviousItemButton.Id = 2
        Me.PreviousItemButton.Name = "PreviousItemButton"
        '
        'ExportItemButton
        '
        Me.ExportItemButton.Caption = "Disabled"
        Me.ExportItemButton.Glyph = ImageResources.LoadBitmap091()
        Me.ExportItemButton.Id = 3
        Me.ExportItemButton.Name = "ExportItemButton"
        '
        'LastItemButton
        '
        Me.LastItemButton.Caption = "Deleted"
        Me.LastItemButton.Glyph = ImageResources.LoadBitmap090()
        Me.LastItemButton.Id = 4
        Me.LastItemButton.Name = "LastItemButton"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Barra de estado"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItemButton), New DevExpress.XtraBars.LinkPersistInfo(Me.CloseItemButton)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Barra de estado"
        '
        'SaveItemButton
        '
        Me.SaveItemButton.Caption = TranslationModule.Translate("bbiNew")
        Me.SaveItemButton.Glyph = ImageResources.BitmapResource011()
        Me.SaveItemButton.Id = 0
        Me.SaveItemButton.Name = "SaveItemButton"
        Me.SaveItemButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CloseItemButton
        '
        Me.CloseItemButton.Caption = "Limpiar"
        Me.CloseItemButton.Glyph = ImageResources.GetBitmap0142()
        Me.CloseItemButton.Id = 5
        Me.CloseItemButton.Name = "CloseItemButton"
        Me.CloseItemButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDockControl
        '
        Me.TopDockControl.CausesValidation = False
        Me.TopDockControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDockControl.Location = New System.Drawing.Point(0, 0)
        Me.TopDockControl.Size = New System.Drawing.Size(472, 24)
        '
        'BottomDockControl
        '
        Me.BottomDockControl.CausesValidation = False
        Me.BottomDockControl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDockControl.Location = New System.Drawing.Point(0, 578)
        Me.BottomDockControl.Size = New System.Drawing.Size(472, 27)
        '
        'LeftDockControl
        '
        Me.LeftDockControl.CausesValidation = False
        Me.LeftDockControl.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDockControl.Location = New System.Drawing.Point(0, 24)
        Me.LeftDockControl.Size = New System.Drawing.Size(0, 554)
        '
        'RightDockControl
        '
        Me.RightDockControl.CausesValidation = False
        Me.RightDockControl.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDockControl.Location = New System.Drawing.Point(472, 24)
        Me.RightDockControl.Size = New System.Drawing.Size(0, 554)
        '
        'CaptionStaticItem
        '
        Me.CaptionStaticItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.CaptionStaticItem.Glyph = ImageResources.GetBitmap49()
        Me.CaptionStaticItem.Id = 9
        Me.CaptionStaticItem.Name = "CaptionStaticItem"
        Me.CaptionStaticItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "&Encabezado"
        ToolTipItem13.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem13.Appearance.Options.UseImage = True
        ToolTipItem13.Image = ImageResources.GetBitmap48()
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = resources.GetString("ToolTipItem13.Text")
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Borrar disponibilidades"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem13)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.CaptionStaticItem.SuperTip = SuperToolTip1
        Me.CaptionStaticItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'HelpItemButton
        '
        Me.HelpItemButton.Caption = "Mostrar código"
        Me.HelpItemButton.Glyph = ImageResources.LoadBitmap089()
        Me.HelpItemButton.Id = 1
        Me.HelpItemButton.Name = "HelpItemButton"
        '
        'StatusStaticItem
        '
        Me.StatusStaticItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusStaticItem.Glyph = ImageResources.GetBitmap49()
        Me.StatusStaticItem.Id = 9
        Me.StatusStaticItem.Name = "StatusStaticItem"
        Me.StatusStaticItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = "&Encabezado"
        ToolTipItem14.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem14.Appearance.Options.UseImage = True
        ToolTipItem14.Image = ImageResources.GetBitmap48()
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = resources.GetString("ToolTipItem14.Text")
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Borrar disponibilidades"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem14)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.StatusStaticItem.SuperTip = SuperToolTip2
        Me.StatusStaticItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'TitleLabel
        '
        Me.TitleLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TitleLabel.Location = New System.Drawing.Point(11, 18)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(61, 13)
        Me.TitleLabel.TabIndex = 26
        Me.TitleLabel.Text = "Disponibilidad:"
        '
        'NameTextEdit
        '
        Me.NameTextEdit.Location = New System.Drawing.Point(88, 15)
        Me.NameTextEdit.MenuManager = Me.MainBarManager
        Me.NameTextEdit.Name = "NameTextEdit"
        Me.NameTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NameTextEdit.Properties.Mask.BeepOnError = True
        Me.NameTextEdit.Properties.Mask.EditMask = "[a-zA-Z0-9 ]*"
        Me.NameTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.NameTextEdit.Properties.MaxLength = 50
        Me.NameTextEdit.Properties.ValidateOnEnterKey = True
        Me.NameTextEdit.Size = New System.Drawing.Size(251, 20)
        Me.NameTextEdit.TabIndex = 5
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.RestoreDirectory = True
        '
        'TabControl
        '
        Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl.Location = New System.Drawing.Point(0, 24)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedTabPage = Me.DataTabPage
        Me.TabControl.Size = New System.Drawing.Size(472, 554)
        Me.TabControl.TabIndex = 111
        Me.TabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.DataTabPage})
        '
        'DataTabPage
        '
        Me.DataTabPage.Controls.Add(Me.IdLabel)
        Me.DataTabPage.Controls.Add(Me.IdSpinEdit)
        Me.DataTabPage.Controls.Add(Me.LengthLabel)
        Me.DataTabPage.Controls.Add(Me.LengthTextEdit)
        Me.DataTabPage.Controls.Add(Me.LengthCaptionLabel)
        Me.DataTabPage.Controls.Add(Me.ClearButton)
        Me.DataTabPage.Controls.Add(Me.BrowseButton)
        Me.DataTabPage.Controls.Add(Me.DetailsGroup)
        Me.DataTabPage.Controls.Add(Me.NameTextEdit)
        Me.DataTabPage.Controls.Add(Me.TitleLabel)
        Me.DataTabPage.Name = "DataTabPage"
        Me.DataTabPage.Size = New System.Drawing.Size(466, 526)
        Me.DataTabPage.Text = "General"
        '
        'IdLabel
        '
        Me.IdLabel.AutoSize = True
        Me.IdLabel.Location = New System.Drawing.Point(204, 42)
        Me.IdLabel.Name = "IdLabel"
        Me.IdLabel.Size = New System.Drawing.Size(75, 13)
        Me.IdLabel.TabIndex = 304
        Me.IdLabel.Text = "Tasa IVA, (%):"
        '
        'IdSpinEdit
        '
        Me.IdSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.IdSpinEdit.Location = New System.Drawing.Point(295, 39)
        Me.IdSpinEdit.MenuManager = Me.MainBarManager
        Me.IdSpinEdit.Name = "IdSpinEdit"
        Me.IdSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.IdSpinEdit.Properties.Mask.EditMask = "P2"
        Me.IdSpinEdit.Size = New System.Drawing.Size(44, 20)
        Me.IdSpinEdit.TabIndex = 305
        '
        'LengthLabel
        '
        Me.LengthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LengthLabel.Location = New System.Drawing.Point(298, 473)
        Me.LengthLabel.Name = "LengthLabel"
        Me.LengthLabel.Size = New System.Drawing.Size(6, 13)
        Me.LengthLabel.TabIndex = 303
        Me.LengthLabel.Text = "0"
        '
        'LengthTextEdit
        '
        Me.LengthTextEdit.Location = New System.Drawing.Point(152, 470)
        Me.LengthTextEdit.MenuManager = Me.MainBarManager
        Me.LengthTextEdit.Name = "LengthTextEdit"
        Me.LengthTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.LengthTextEdit.Size = New System.Drawing.Size(142, 20)
        Me.LengthTextEdit.TabIndex = 301
        '
        'LengthCaptionLabel
        '
        Me.LengthCaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LengthCaptionLabel.Location = New System.Drawing.Point(94, 473)
        Me.LengthCaptionLabel.Name = "LengthCaptionLabel"
        Me.LengthCaptionLabel.Size = New System.Drawing.Size(41, 13)
        Me.LengthCaptionLabel.TabIndex = 302
        Me.LengthCaptionLabel.Text = "Longitud:"
        '
        'ClearButton
        '
        Me.ClearButton.Image = ImageResources.GetBitmap1164()
        Me.ClearButton.Location = New System.Drawing.Point(215, 496)
        Me.ClearButton.Name = "ClearButton"
        Me.ClearButton.Size = New System.Drawing.Size(79, 23)
        Me.ClearButton.TabIndex = 300
        Me.ClearButton.Text = "Limpiar"
        '
        'BrowseButton
        '
        Me.BrowseButton.Image = ImageResources.GetBitmap49()
        Me.BrowseButton.Location = New System.Drawing.Point(403, 65)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(24, 20)
        Me.BrowseButton.TabIndex = 299
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Controls.Add(Me.CodeTextEdit)
        Me.DetailsGroup.Controls.Add(Me.CodeLabel)
        Me.DetailsGroup.Controls.Add(Me.EnabledCheckEdit)
        Me.DetailsGroup.Controls.Add(Me.RangeGroup)
        Me.DetailsGroup.Controls.Add(Me.OptionsGroup)
        Me.DetailsGroup.Controls.Add(Me.ExtraGroup)
        Me.DetailsGroup.Controls.Add(Me.DescriptionTextEdit)
        Me.DetailsGroup.Controls.Add(Me.DescriptionLabel)
        Me.DetailsGroup.Location = New System.Drawing.Point(76, 65)
        Me.DetailsGroup.Name = "DetailsGroup"
        Me.DetailsGroup.Size = New System.Drawing.Size(321, 399)
        Me.DetailsGroup.TabIndex = 286
        Me.DetailsGroup.Text = "Detalle"
        '
        'CodeTextEdit
        '
        Me.CodeTextEdit.EditValue = "0"
        Me.CodeTextEdit.Location = New System.Drawing.Point(131, 345)
        Me.CodeTextEdit.MenuManager = Me.MainBarManager
        Me.CodeTextEdit.Name = "CodeTextEdit"
        Me.CodeTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.CodeTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CodeTextEdit.Properties.Mask.EditMask = "n0"
        Me.CodeTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.CodeTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CodeTextEdit.Size = New System.Drawing.Size(87, 20)
        ToolTipTitleItem5.Text = "Información"
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = resources.GetString("ToolTipItem15.Text")
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Código"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem15)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.CodeTextEdit.SuperTip = SuperToolTip3
        Me.CodeTextEdit.TabIndex = 294
        '
        'CodeLabel
        '
        Me.CodeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CodeLabel.Location = New System.Drawing.Point(33, 348)
        Me.CodeLabel.Name = "CodeLabel"
        Me.CodeLabel.Size = New System.Drawing.Size(92, 13)
        Me.CodeLabel.TabIndex = 293
        Me.CodeLabel.Text = "Código:"
        '
        'EnabledCheckEdit
        '
        Me.EnabledCheckEdit.Location = New System.Drawing.Point(31, 371)
        Me.EnabledCheckEdit.MenuManager = Me.MainBarManager
        Me.EnabledCheckEdit.Name = "EnabledCheckEdit"
        Me.EnabledCheckEdit.Properties.Caption = "Habilitado"
        Me.EnabledCheckEdit.Size = New System.Drawing.Size(152, 19)
        ToolTipTitleItem7.Text = "Información"
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text = resources.GetString("ToolTipItem16.Text")
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem16)
        Me.EnabledCheckEdit.SuperTip = SuperToolTip4
        Me.EnabledCheckEdit.TabIndex = 292
        '
        'RangeGroup
        '
        Me.RangeGroup.Controls.Add(Me.MinimumLabel)
        Me.RangeGroup.Controls.Add(Me.MinimumSpinEdit)
        Me.RangeGroup.Controls.Add(Me.MaximumLabel)
        Me.RangeGroup.Controls.Add(Me.MaximumSpinEdit)
        Me.RangeGroup.Controls.Add(Me.StartLabel)
        Me.RangeGroup.Controls.Add(Me.StartSpinEdit)
        Me.RangeGroup.Location = New System.Drawing.Point(5, 231)
        Me.RangeGroup.Name = "RangeGroup"
        Me.RangeGroup.Size = New System.Drawing.Size(232, 108)
        Me.RangeGroup.TabIndex = 290
        Me.RangeGroup.Text = "Existencias"
        '
        'MinimumLabel
        '
        Me.MinimumLabel.AutoSize = True
        Me.MinimumLabel.Location = New System.Drawing.Point(24, 82)
        Me.MinimumLabel.Name = "MinimumLabel"
        Me.MinimumLabel.Size = New System.Drawing.Size(97, 13)
        Me.MinimumLabel.TabIndex = 285
        Me.MinimumLabel.Text = "Existencias cierre:"
        '
        'MinimumSpinEdit
        '
        Me.MinimumSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.MinimumSpinEdit.Location = New System.Drawing.Point(169, 79)
        Me.MinimumSpinEdit.MenuManager = Me.MainBarManager
        Me.MinimumSpinEdit.Name = "MinimumSpinEdit"
        Me.MinimumSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.MinimumSpinEdit.Properties.Mask.EditMask = "P2"
        Me.MinimumSpinEdit.Size = New System.Drawing.Size(44, 20)
        Me.MinimumSpinEdit.TabIndex = 286
        '
        'MaximumLabel
        '
        Me.MaximumLabel.AutoSize = True
        Me.MaximumLabel.Location = New System.Drawing.Point(24, 56)
        Me.MaximumLabel.Name = "MaximumLabel"
        Me.MaximumLabel.Size = New System.Drawing.Size(112, 13)
        Me.MaximumLabel.TabIndex = 283
        Me.MaximumLabel.Text = "Existencias traslado:"
        '
        'MaximumSpinEdit
        '
        Me.MaximumSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.MaximumSpinEdit.Location = New System.Drawing.Point(169, 53)
        Me.MaximumSpinEdit.MenuManager = Me.MainBarManager
        Me.MaximumSpinEdit.Name = "MaximumSpinEdit"
        Me.MaximumSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.MaximumSpinEdit.Properties.Mask.EditMask = "P2"
        Me.MaximumSpinEdit.Size = New System.Drawing.Size(44, 20)
        Me.MaximumSpinEdit.TabIndex = 284
        '
        'StartLabel
        '
        Me.StartLabel.AutoSize = True
        Me.StartLabel.Location = New System.Drawing.Point(24, 30)
        Me.StartLabel.Name = "StartLabel"
        Me.StartLabel.Size = New System.Drawing.Size(139, 13)
        Me.StartLabel.TabIndex = 281
        Me.StartLabel.Text = "Saldo inicial almacén, (%):"
        '
        'StartSpinEdit
        '
        Me.StartSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.StartSpinEdit.Location = New System.Drawing.Point(169, 27)
        Me.StartSpinEdit.MenuManager = Me.MainBarManager
        Me.StartSpinEdit.Name = "StartSpinEdit"
        Me.StartSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartSpinEdit.Properties.Mask.EditMask = "P2"
        Me.StartSpinEdit.Size = New System.Drawing.Size(44, 20)
        Me.StartSpinEdit.TabIndex = 282
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.OptionOneLabel)
        Me.OptionsGroup.Controls.Add(Me.OptionOneSpinEdit)
        Me.OptionsGroup.Controls.Add(Me.OptionTwoLabel)
        Me.OptionsGroup.Controls.Add(Me.OptionTwoSpinEdit)
        Me.OptionsGroup.Location = New System.Drawing.Point(5, 143)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(232, 83)
        Me.OptionsGroup.TabIndex = 289
        Me.OptionsGroup.Text = "Formas de pago"
        '
        'OptionOneLabel
        '
        Me.OptionOneLabel.AutoSize = True
        Me.OptionOneLabel.Location = New System.Drawing.Point(24, 56)
        Me.OptionOneLabel.Name = "OptionOneLabel"
        Me.OptionOneLabel.Size = New System.Drawing.Size(107, 13)
        Me.OptionOneLabel.TabIndex = 283
        Me.OptionOneLabel.Text = "Saldo inicial bancos:"
        '
        'OptionOneSpinEdit
        '
        Me.OptionOneSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.OptionOneSpinEdit.Location = New System.Drawing.Point(169, 53)
        Me.OptionOneSpinEdit.MenuManager = Me.MainBarManager
        Me.OptionOneSpinEdit.Name = "OptionOneSpinEdit"
        Me.OptionOneSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.OptionOneSpinEdit.Properties.Mask.EditMask = "P2"
        Me.OptionOneSpinEdit.Size = New System.Drawing.Size(44, 20)
        Me.OptionOneSpinEdit.TabIndex = 284
        '
        'OptionTwoLabel
        '
        Me.OptionTwoLabel.AutoSize = True
        Me.OptionTwoLabel.Location = New System.Drawing.Point(24, 30)
        Me.OptionTwoLabel.Name = "OptionTwoLabel"
        Me.OptionTwoLabel.Size = New System.Drawing.Size(139, 13)
        Me.OptionTwoLabel.TabIndex = 281
        Me.OptionTwoLabel.Text = "Saldo inicial almacén, (%):"
        '
        'OptionTwoSpinEdit
        '
        Me.OptionTwoSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.OptionTwoSpinEdit.Location = New System.Drawing.Point(169, 27)
        Me.OptionTwoSpinEdit.MenuManager = Me.MainBarManager
        Me.OptionTwoSpinEdit.Name = "OptionTwoSpinEdit"
        Me.OptionTwoSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.OptionTwoSpinEdit.Properties.Mask.EditMask = "P2"
        Me.OptionTwoSpinEdit.Size = New System.Drawing.Size(44, 20)
        Me.OptionTwoSpinEdit.TabIndex = 282
        '
        'ExtraGroup
        '
        Me.ExtraGroup.Controls.Add(Me.ExtraLabel)
        Me.ExtraGroup.Controls.Add(Me.ExtraSpinEdit)
        Me.ExtraGroup.Controls.Add(Me.ExtraTwoLabel)
        Me.ExtraGroup.Controls.Add(Me.ExtraTwoSpinEdit)
        Me.ExtraGroup.Location = New System.Drawing.Point(5, 54)
        Me.ExtraGroup.Name = "ExtraGroup"
        Me.ExtraGroup.Size = New System.Drawing.Size(232, 83)
        Me.ExtraGroup.TabIndex = 288
        Me.ExtraGroup.Text = "Cuentas por pagar"
        '
        'ExtraLabel
        '
        Me.ExtraLabel.AutoSize = True
        Me.ExtraLabel.Location = New System.Drawing.Point(24, 56)
        Me.ExtraLabel.Name = "ExtraLabel"
        Me.ExtraLabel.Size = New System.Drawing.Size(107, 13)
        Me.ExtraLabel.TabIndex = 283
        Me.ExtraLabel.Text = "Saldo inicial bancos:"
        '
        'ExtraSpinEdit
        '
        Me.ExtraSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ExtraSpinEdit.Location = New System.Drawing.Point(169, 53)
        Me.ExtraSpinEdit.MenuManager = Me.MainBarManager
        Me.ExtraSpinEdit.Name = "ExtraSpinEdit"
        Me.ExtraSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ExtraSpinEdit.Properties.Mask.EditMask = "P2"
        Me.ExtraSpinEdit.Size = New System.Drawing.Size(44, 20)
        Me.ExtraSpinEdit.TabIndex = 284
        '
        'ExtraTwoLabel
        '
        Me.ExtraTwoLabel.AutoSize = True
        Me.ExtraTwoLabel.Location = New System.Drawing.Point(24, 30)
        Me.ExtraTwoLabel.Name = "ExtraTwoLabel"
        Me.ExtraTwoLabel.Size = New System.Drawing.Size(139, 13)
        Me.ExtraTwoLabel.TabIndex = 281
        Me.ExtraTwoLabel.Text = "Saldo inicial almacén, (%):"
        '
        'ExtraTwoSpinEdit
        '
        Me.ExtraTwoSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ExtraTwoSpinEdit.Location = New System.Drawing.Point(169, 27)
        Me.ExtraTwoSpinEdit.MenuManager = Me.MainBarManager
        Me.ExtraTwoSpinEdit.Name = "ExtraTwoSpinEdit"
        Me.ExtraTwoSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ExtraTwoSpinEdit.Properties.Mask.EditMask = "P2"
        Me.ExtraTwoSpinEdit.Size = New System.Drawing.Size(44, 20)
        Me.ExtraTwoSpinEdit.TabIndex = 282
        '
        'DescriptionTextEdit
        '
        Me.DescriptionTextEdit.Location = New System.Drawing.Point(156, 28)
        Me.DescriptionTextEdit.MenuManager = Me.MainBarManager
        Me.DescriptionTextEdit.Name = "DescriptionTextEdit"
        Me.DescriptionTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DescriptionTextEdit.Properties.MaxLength = 150
        Me.DescriptionTextEdit.Size = New System.Drawing.Size(155, 20)
        ToolTipTitleItem8.Text = "Información"
        ToolTipItem17.LeftIndent = 6
        ToolTipItem17.Text = resources.GetString("ToolTipItem17.Text")
        SuperToolTip5.Items.Add(ToolTipTitleItem8)
        SuperToolTip5.Items.Add(ToolTipItem17)
        Me.DescriptionTextEdit.SuperTip = SuperToolTip5
        Me.DescriptionTextEdit.TabIndex = 286
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DescriptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.DescriptionLabel.Location = New System.Drawing.Point(12, 31)
        Me.DescriptionLabel.Name = "DescriptionLabel"
        Me.DescriptionLabel.Size = New System.Drawing.Size(129, 13)
        Me.DescriptionLabel.TabIndex = 287
        Me.DescriptionLabel.Text = "Cargar Saldos Iniciales"
        '
        'RecordEditorForm14
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(472, 605)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LeftDockControl)
        Me.Controls.Add(Me.RightDockControl)
        Me.Controls.Add(Me.BottomDockControl)
        Me.Controls.Add(Me.TopDockControl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "RecordEditorForm14"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RecordEditorForm14"
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.DataTabPage.ResumeLayout(False)
        Me.DataTabPage.PerformLayout()
        CType(Me.IdSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LengthTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsGroup.ResumeLayout(False)
        Me.DetailsGroup.PerformLayout()
        CType(Me.CodeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnabledCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RangeGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RangeGroup.ResumeLayout(False)
        Me.RangeGroup.PerformLayout()
        CType(Me.MinimumSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaximumSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.OptionOneSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionTwoSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExtraGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ExtraGroup.ResumeLayout(False)
        Me.ExtraGroup.PerformLayout()
        CType(Me.ExtraSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExtraTwoSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents NewItemButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents SaveItemButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TopDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents PreviousItemButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExportItemButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LastItemButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents HelpItemButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CloseItemButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents CaptionStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents DataTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents DetailsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CodeTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EnabledCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents RangeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MinimumLabel As System.Windows.Forms.Label
    Friend WithEvents MinimumSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents MaximumLabel As System.Windows.Forms.Label
    Friend WithEvents MaximumSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents StartLabel As System.Windows.Forms.Label
    Friend WithEvents StartSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptionOneLabel As System.Windows.Forms.Label
    Friend WithEvents OptionOneSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents OptionTwoLabel As System.Windows.Forms.Label
    Friend WithEvents OptionTwoSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents ExtraGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ExtraLabel As System.Windows.Forms.Label
    Friend WithEvents ExtraSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents ExtraTwoLabel As System.Windows.Forms.Label
    Friend WithEvents ExtraTwoSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents DescriptionTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DescriptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LengthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LengthTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LengthCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ClearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents IdLabel As System.Windows.Forms.Label
    Friend WithEvents IdSpinEdit As DevExpress.XtraEditors.SpinEdit
End Class
