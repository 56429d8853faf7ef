<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GeneratorForm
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
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GeneratorForm))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.HiddenBar = New DevExpress.XtraBars.Bar()
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.GenerateItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExitItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.FileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.MainTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ExportCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FlagCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.UnitLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LimitLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LimitEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.FullRunCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.RangeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PageCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PageCountEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.TabControl = New DevExpress.XtraTab.XtraTabControl()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabPage.SuspendLayout()
        CType(Me.ExportCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FlagCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LimitEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FullRunCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PageCountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.HiddenBar, Me.MainMenuBar, Me.StatusBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.GenerateItem, Me.ExitItem})
        Me.BarManager.MainMenu = Me.MainMenuBar
        Me.BarManager.MaxItemId = 6
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'HiddenBar
        '
        Me.HiddenBar.BarName = "Custom 3"
        Me.HiddenBar.DockCol = 0
        Me.HiddenBar.DockRow = 1
        Me.HiddenBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.HiddenBar.OptionsBar.AllowQuickCustomization = False
        Me.HiddenBar.OptionsBar.DrawDragBorder = False
        Me.HiddenBar.Text = "Custom 3"
        Me.HiddenBar.Visible = False
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Main menu"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Main menu"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Status bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.GenerateItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExitItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status bar"
        '
        'GenerateItem
        '
        Me.GenerateItem.Caption = "&SALVA"
        Me.GenerateItem.Glyph = ImageResources.BitmapResource011()
        Me.GenerateItem.Id = 0
        Me.GenerateItem.Name = "BarButtonSAVE"
        Me.GenerateItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ExitItem
        '
        Me.ExitItem.Caption = "&Chiudi"
        Me.ExitItem.Glyph = ImageResources.GetBitmap0142()
        Me.ExitItem.Id = 5
        Me.ExitItem.Name = "BarButtonCHIUDI"
        Me.ExitItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(657, 51)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 358)
        Me.BottomDock.Size = New System.Drawing.Size(657, 27)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 51)
        Me.LeftDock.Size = New System.Drawing.Size(0, 307)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(657, 51)
        Me.RightDock.Size = New System.Drawing.Size(0, 307)
        '
        'FileDialog
        '
        Me.FileDialog.RestoreDirectory = True
        '
        'MainTabPage
        '
        Me.MainTabPage.Controls.Add(Me.ExportCheck)
        Me.MainTabPage.Controls.Add(Me.FlagCheck)
        Me.MainTabPage.Controls.Add(Me.UnitLabel)
        Me.MainTabPage.Controls.Add(Me.LimitLabel)
        Me.MainTabPage.Controls.Add(Me.LimitEdit)
        Me.MainTabPage.Controls.Add(Me.FullRunCheck)
        Me.MainTabPage.Controls.Add(Me.RangeLabel)
        Me.MainTabPage.Controls.Add(Me.PageCountLabel)
        Me.MainTabPage.Controls.Add(Me.PageCountEdit)
        Me.MainTabPage.Name = "XtraTabPage2"
        Me.MainTabPage.Size = New System.Drawing.Size(651, 279)
        Me.MainTabPage.Text = "Generale"
        '
        'ExportCheck
        '
        Me.ExportCheck.Location = New System.Drawing.Point(21, 115)
        Me.ExportCheck.MenuManager = Me.BarManager
        Me.ExportCheck.Name = "cbSoqVouE"
        Me.ExportCheck.Properties.Caption = "Consente la registrazione degli eventi con data di validità successiva alla data " &
    "dell'evento voucher (es. partite con voucher riferito ad abbonamento stagionale)" &
    ""
        Me.ExportCheck.Size = New System.Drawing.Size(273, 19)
        ToolTipTitleItem2.Text = "Inserimento"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("ToolTipItem2.Text")
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.ExportCheck.SuperTip = SuperToolTip2
        Me.ExportCheck.TabIndex = 86
        '
        'FlagCheck
        '
        Me.FlagCheck.Location = New System.Drawing.Point(21, 90)
        Me.FlagCheck.MenuManager = Me.BarManager
        Me.FlagCheck.Name = "cbPrzVouE"
        Me.FlagCheck.Properties.Caption = "Durata dell'evento derivato rispetto all'evento voucher"
        Me.FlagCheck.Size = New System.Drawing.Size(511, 19)
        ToolTipTitleItem3.Text = "Inserimento"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Durata degli eventi con precedenza rispetto all'evento voucher in maniera possibi" &
    "le durata diversa"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.FlagCheck.SuperTip = SuperToolTip3
        Me.FlagCheck.TabIndex = 85
        '
        'UnitLabel
        '
        Me.UnitLabel.Location = New System.Drawing.Point(290, 67)
        Me.UnitLabel.Name = "LabelControl25"
        Me.UnitLabel.Size = New System.Drawing.Size(57, 13)
        Me.UnitLabel.TabIndex = 84
        Me.UnitLabel.Text = "Min da E'V"
        '
        'LimitLabel
        '
        Me.LimitLabel.Location = New System.Drawing.Point(23, 67)
        Me.LimitLabel.Name = "LabelControl27"
        Me.LimitLabel.Size = New System.Drawing.Size(189, 13)
        Me.LimitLabel.TabIndex = 83
        Me.LimitLabel.Text = "Quantita' Emissione/Vendita E'V"
        '
        'LimitEdit
        '
        Me.LimitEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.LimitEdit.Location = New System.Drawing.Point(226, 64)
        Me.LimitEdit.Name = "spinEvQtaEm"
        Me.LimitEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.LimitEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.LimitEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.LimitEdit.Size = New System.Drawing.Size(49, 20)
        ToolTipTitleItem5.Text = "Inserimento"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "QUANTITA EVENTO ESISTENTE"
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Esempio: prevendita aperta per i primi 10 minuti dall'avvio dell'evento"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipTitleItem4)
        Me.LimitEdit.SuperTip = SuperToolTip5
        Me.LimitEdit.TabIndex = 82
        '
        'FullRunCheck
        '
        Me.FullRunCheck.Location = New System.Drawing.Point(21, 39)
        Me.FullRunCheck.MenuManager = Me.BarManager
        Me.FullRunCheck.Name = "cbPrmVouE"
        Me.FullRunCheck.Properties.Caption = "Consente di aprire la prevendita in mod. VOUCHER anche se questo risulta gia' eme" &
    "sso da codice esterno"
        Me.FullRunCheck.Size = New System.Drawing.Size(304, 19)
        Me.FullRunCheck.TabIndex = 78
        '
        'RangeLabel
        '
        Me.RangeLabel.Location = New System.Drawing.Point(251, 16)
        Me.RangeLabel.Name = "LabelControl26"
        Me.RangeLabel.Size = New System.Drawing.Size(67, 13)
        Me.RangeLabel.TabIndex = 77
        Me.RangeLabel.Text = "Minuti prima"
        '
        'PageCountLabel
        '
        Me.PageCountLabel.Location = New System.Drawing.Point(23, 16)
        Me.PageCountLabel.Name = "LabelControl28"
        Me.PageCountLabel.Size = New System.Drawing.Size(142, 13)
        Me.PageCountLabel.TabIndex = 76
        Me.PageCountLabel.Text = "Quantita' Apertura E'V MAX"
        '
        'PageCountEdit
        '
        Me.PageCountEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.PageCountEdit.Location = New System.Drawing.Point(183, 13)
        Me.PageCountEdit.Name = "spinEvQtaAp"
        Me.PageCountEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.PageCountEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.PageCountEdit.Properties.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.PageCountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.PageCountEdit.Size = New System.Drawing.Size(62, 20)
        ToolTipTitleItem6.Text = "Inserimento"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "QUANTITA EVENTO ESISTENTE"
        ToolTipTitleItem1.LeftIndent = 6
        ToolTipTitleItem1.Text = "Limite massimo di ln. segnaposto aperte per tipo biglietto abbinato all'evento vo" &
    "ucher"
        SuperToolTip1.Items.Add(ToolTipTitleItem6)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        Me.PageCountEdit.SuperTip = SuperToolTip1
        Me.PageCountEdit.TabIndex = 75
        '
        'TabControl
        '
        Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl.Location = New System.Drawing.Point(0, 51)
        Me.TabControl.Name = "TabControl1"
        Me.TabControl.SelectedTabPage = Me.MainTabPage
        Me.TabControl.Size = New System.Drawing.Size(657, 307)
        Me.TabControl.TabIndex = 4
        Me.TabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.MainTabPage})
        '
        'GeneratorForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(657, 385)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "GeneratorForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configurazione modalita voucher di sistema"
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabPage.ResumeLayout(False)
        Me.MainTabPage.PerformLayout()
        CType(Me.ExportCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FlagCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LimitEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FullRunCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PageCountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents HiddenBar As DevExpress.XtraBars.Bar
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents GenerateItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExitItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents FileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents MainTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents RangeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PageCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PageCountEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents FullRunCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LimitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LimitEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents FlagCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ExportCheck As DevExpress.XtraEditors.CheckEdit
End Class
