<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemPickerForm3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ItemPickerForm3))
        Me.ItemsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ItemsPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.SecondaryBar = New DevExpress.XtraBars.Bar()
        Me.ExpandAllButton = New DevExpress.XtraBars.BarButtonItem()
        Me.CollapseAllButton = New DevExpress.XtraBars.BarButtonItem()
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.BottomBar = New DevExpress.XtraBars.Bar()
        Me.SelectButton = New DevExpress.XtraBars.BarButtonItem()
        Me.CancelBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        CType(Me.ItemsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ItemsGroup.SuspendLayout()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ItemsGroup
        '
        Me.ItemsGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ItemsGroup.Controls.Add(Me.ItemsPanel)
        Me.ItemsGroup.Location = New System.Drawing.Point(2, 53)
        Me.ItemsGroup.Name = "GroupControl1"
        Me.ItemsGroup.Size = New System.Drawing.Size(774, 383)
        Me.ItemsGroup.TabIndex = 8
        Me.ItemsGroup.Text = "Catégories"
        '
        'ItemsPanel
        '
        Me.ItemsPanel.AutoScroll = True
        Me.ItemsPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemsPanel.Location = New System.Drawing.Point(2, 21)
        Me.ItemsPanel.Name = "FlowLayoutPanel1"
        Me.ItemsPanel.Size = New System.Drawing.Size(770, 360)
        Me.ItemsPanel.TabIndex = 2
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.SecondaryBar, Me.MainMenuBar, Me.BottomBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.SelectButton, Me.CancelBarButton, Me.ExpandAllButton, Me.CollapseAllButton})
        Me.BarManager.MainMenu = Me.MainMenuBar
        Me.BarManager.MaxItemId = 4
        Me.BarManager.StatusBar = Me.BottomBar
        '
        'SecondaryBar
        '
        Me.SecondaryBar.BarName = "Barre d'outils 1"
        Me.SecondaryBar.DockCol = 0
        Me.SecondaryBar.DockRow = 1
        Me.SecondaryBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.SecondaryBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandAllButton), New DevExpress.XtraBars.LinkPersistInfo(Me.CollapseAllButton)})
        Me.SecondaryBar.Text = "Barre d'outils 1"
        '
        'ExpandAllButton
        '
        Me.ExpandAllButton.Caption = "Ajouter une catégorie"
        Me.ExpandAllButton.Id = 2
        Me.ExpandAllButton.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ExpandAllButton.ItemAppearance.Normal.Options.UseFont = True
        Me.ExpandAllButton.Name = "AddCategorieButtnItem"
        Me.ExpandAllButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CollapseAllButton
        '
        Me.CollapseAllButton.Caption = "Supprimer une catégorie"
        Me.CollapseAllButton.Id = 3
        Me.CollapseAllButton.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CollapseAllButton.ItemAppearance.Normal.Options.UseFont = True
        Me.CollapseAllButton.Name = "DelCategorieBtnItem"
        Me.CollapseAllButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Menu principal"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Menu principal"
        Me.MainMenuBar.Visible = False
        '
        'BottomBar
        '
        Me.BottomBar.BarName = "Barre de statut"
        Me.BottomBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.BottomBar.DockCol = 0
        Me.BottomBar.DockRow = 0
        Me.BottomBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.BottomBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SelectButton), New DevExpress.XtraBars.LinkPersistInfo(Me.CancelBarButton)})
        Me.BottomBar.OptionsBar.AllowQuickCustomization = False
        Me.BottomBar.OptionsBar.DrawDragBorder = False
        Me.BottomBar.OptionsBar.UseWholeRow = True
        Me.BottomBar.Text = "Barre de statut"
        '
        'SelectButton
        '
        Me.SelectButton.Caption = "MESURES"
        Me.SelectButton.Glyph = ImageResources.GetBitmap1143()
        Me.SelectButton.Id = 0
        Me.SelectButton.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SelectButton.ItemAppearance.Normal.Options.UseFont = True
        Me.SelectButton.Name = "mnubtnitem"
        Me.SelectButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CancelBarButton
        '
        Me.CancelBarButton.Caption = "SOUS CATEGORIES"
        Me.CancelBarButton.Glyph = ImageResources.BitmapResource005()
        Me.CancelBarButton.Id = 1
        Me.CancelBarButton.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CancelBarButton.ItemAppearance.Normal.Options.UseFont = True
        Me.CancelBarButton.Name = "AddSubCategorieItem"
        Me.CancelBarButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(777, 55)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 442)
        Me.BottomDock.Size = New System.Drawing.Size(777, 59)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 55)
        Me.LeftDock.Size = New System.Drawing.Size(0, 387)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(777, 55)
        Me.RightDock.Size = New System.Drawing.Size(0, 387)
        '
        'ItemPickerForm3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(777, 501)
        Me.Controls.Add(Me.ItemsGroup)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ItemPickerForm3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sélectionnez une catégorie"
        CType(Me.ItemsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ItemsGroup.ResumeLayout(False)
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ItemsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ItemsPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents SecondaryBar As DevExpress.XtraBars.Bar
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents BottomBar As DevExpress.XtraBars.Bar
    Friend WithEvents SelectButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents CancelBarButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExpandAllButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CollapseAllButton As DevExpress.XtraBars.BarButtonItem
End Class
