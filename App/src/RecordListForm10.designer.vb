<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordListForm10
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordListForm10))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarBtnRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItem4 = New DevExpress.XtraBars.BarCheckItem()
        Me.BGA = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusKonten = New DevExpress.XtraBars.BarStaticItem()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.BarBtnTambah = New DevExpress.XtraBars.BarButtonItem()
        Me.btnBaru = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnHapusRecord = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BtnCariGanti = New DevExpress.XtraBars.BarCheckItem()
        Me.BarBtnPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.LabelInfo = New DevExpress.XtraBars.BarStaticItem()
        Me.LabelBaris = New DevExpress.XtraBars.BarStaticItem()
        Me.LabelKolom = New DevExpress.XtraBars.BarStaticItem()
        Me.GridRF = New DevExpress.XtraGrid.GridControl()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuBaru = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuHapus = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSimpan = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuPilihSemua = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuBatalPilih = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewReporting = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridRF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.ViewReporting, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar2})
        Me.BarManager.DockControls.Add(Me.BarDockControlTop)
        Me.BarManager.DockControls.Add(Me.BarDockControlBottom)
        Me.BarManager.DockControls.Add(Me.BarDockControlLeft)
        Me.BarManager.DockControls.Add(Me.BarDockControlRight)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BtnCariGanti, Me.BtnHapusRecord, Me.BarCheckItem4, Me.BarBtnPrint, Me.BarBtnRefresh, Me.BGA, Me.StatusKonten, Me.btnBaru, Me.BarButtonItem2, Me.BarBtnTambah})
        Me.BarManager.MainMenu = Me.Bar1
        Me.BarManager.MaxItemId = 15
        Me.BarManager.StatusBar = Me.Bar2
        '
        'Bar1
        '
        Me.Bar1.BarName = "Custom 4"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarBtnRefresh), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.BGA), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.StatusKonten)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.MultiLine = True
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Custom 4"
        '
        'BarBtnRefresh
        '
        Me.BarBtnRefresh.Caption = "Refresh"
        Me.BarBtnRefresh.Id = 7
        Me.BarBtnRefresh.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.BarBtnRefresh.Name = "BarBtnRefresh"
        Me.BarBtnRefresh.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCheckItem4
        '
        Me.BarCheckItem4.AllowRightClickInMenu = False
        Me.BarCheckItem4.Caption = "Cari"
        Me.BarCheckItem4.Id = 5
        Me.BarCheckItem4.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.BarCheckItem4.Name = "BarCheckItem4"
        Me.BarCheckItem4.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BGA
        '
        Me.BGA.Caption = "Autofilter"
        Me.BGA.Id = 8
        Me.BGA.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.BGA.Name = "BGA"
        Me.BGA.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Print"
        Me.BarButtonItem2.Id = 12
        Me.BarButtonItem2.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.BarButtonItem2.Name = "BarButtonItem2"
        Me.BarButtonItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'StatusKonten
        '
        Me.StatusKonten.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusKonten.Id = 9
        Me.StatusKonten.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusKonten.Name = "StatusKonten"
        Me.StatusKonten.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "Info :"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = ""
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.StatusKonten.SuperTip = SuperToolTip1
        '
        'Bar2
        '
        Me.Bar2.BarName = "Custom 3"
        Me.Bar2.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarBtnTambah), New DevExpress.XtraBars.LinkPersistInfo(Me.btnBaru), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnHapusRecord)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Custom 3"
        '
        'BarBtnTambah
        '
        Me.BarBtnTambah.Caption = "Baru"
        Me.BarBtnTambah.Id = 14
        Me.BarBtnTambah.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.BarBtnTambah.Name = "BarBtnTambah"
        Me.BarBtnTambah.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = "Baru"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "F5"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.BarBtnTambah.SuperTip = SuperToolTip2
        '
        'btnBaru
        '
        Me.btnBaru.Caption = "Simpan"
        Me.btnBaru.Id = 11
        Me.btnBaru.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.btnBaru.Name = "btnBaru"
        Me.btnBaru.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem4.Text = "Simpan"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "F6"
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.btnBaru.SuperTip = SuperToolTip3
        '
        'BtnHapusRecord
        '
        Me.BtnHapusRecord.Caption = "Hapus"
        Me.BtnHapusRecord.Id = 4
        Me.BtnHapusRecord.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.BtnHapusRecord.Name = "BtnHapusRecord"
        Me.BtnHapusRecord.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = "Hapus"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "F7"
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.BtnHapusRecord.SuperTip = SuperToolTip4
        '
        'BarDockControlTop
        '
        Me.BarDockControlTop.CausesValidation = False
        Me.BarDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControlTop.Manager = Me.BarManager
        Me.BarDockControlTop.Size = New System.Drawing.Size(606, 24)
        '
        'BarDockControlBottom
        '
        Me.BarDockControlBottom.CausesValidation = False
        Me.BarDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControlBottom.Location = New System.Drawing.Point(0, 494)
        Me.BarDockControlBottom.Manager = Me.BarManager
        Me.BarDockControlBottom.Size = New System.Drawing.Size(606, 26)
        '
        'BarDockControlLeft
        '
        Me.BarDockControlLeft.CausesValidation = False
        Me.BarDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.BarDockControlLeft.Manager = Me.BarManager
        Me.BarDockControlLeft.Size = New System.Drawing.Size(0, 470)
        '
        'BarDockControlRight
        '
        Me.BarDockControlRight.CausesValidation = False
        Me.BarDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControlRight.Location = New System.Drawing.Point(606, 24)
        Me.BarDockControlRight.Manager = Me.BarManager
        Me.BarDockControlRight.Size = New System.Drawing.Size(0, 470)
        '
        'BtnCariGanti
        '
        Me.BtnCariGanti.Caption = "Tampilkan Tombol Cari"
        Me.BtnCariGanti.Id = 1
        Me.BtnCariGanti.Name = "BtnCariGanti"
        '
        'BarBtnPrint
        '
        Me.BarBtnPrint.Caption = "Print"
        Me.BarBtnPrint.Id = 6
        Me.BarBtnPrint.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.BarBtnPrint.Name = "BarBtnPrint"
        Me.BarBtnPrint.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'LabelInfo
        '
        Me.LabelInfo.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.LabelInfo.Id = 9
        Me.LabelInfo.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.LabelInfo.Name = "LabelInfo"
        Me.LabelInfo.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem6.Text = ""
        ToolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem5.Appearance.Options.UseImage = True
        ToolTipItem5.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString("ToolTipItem5.Text")
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = ""
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        Me.LabelInfo.SuperTip = SuperToolTip5
        '
        'LabelBaris
        '
        Me.LabelBaris.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.LabelBaris.Id = 9
        Me.LabelBaris.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.LabelBaris.Name = "LabelBaris"
        Me.LabelBaris.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem8.Text = ""
        ToolTipItem6.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem6.Appearance.Options.UseImage = True
        ToolTipItem6.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString("ToolTipItem6.Text")
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = ""
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip6.Items.Add(ToolTipTitleItem9)
        Me.LabelBaris.SuperTip = SuperToolTip6
        '
        'LabelKolom
        '
        Me.LabelKolom.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.LabelKolom.Id = 9
        Me.LabelKolom.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.LabelKolom.Name = "LabelKolom"
        Me.LabelKolom.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem10.Text = ""
        ToolTipItem7.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem7.Appearance.Options.UseImage = True
        ToolTipItem7.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = resources.GetString("ToolTipItem7.Text")
        ToolTipTitleItem11.LeftIndent = 6
        ToolTipTitleItem11.Text = ""
        SuperToolTip7.Items.Add(ToolTipTitleItem10)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip7.Items.Add(ToolTipTitleItem11)
        Me.LabelKolom.SuperTip = SuperToolTip7
        '
        'GridRF
        '
        Me.GridRF.ContextMenuStrip = Me.ContextMenuStrip1
        Me.GridRF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridRF.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridRF.Location = New System.Drawing.Point(0, 24)
        Me.GridRF.MainView = Me.ViewReporting
        Me.GridRF.Name = "GridRF"
        Me.GridRF.Size = New System.Drawing.Size(606, 470)
        Me.GridRF.TabIndex = 4
        Me.GridRF.UseEmbeddedNavigator = True
        Me.GridRF.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ViewReporting})
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuBaru, Me.MenuHapus, Me.MenuSimpan, Me.ToolStripSeparator1, Me.MenuPilihSemua, Me.MenuBatalPilih})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(173, 120)
        '
        'MenuBaru
        '
        Me.MenuBaru.Image = ImageResources.GetBitmap303()
        Me.MenuBaru.Name = "MenuBaru"
        Me.MenuBaru.Size = New System.Drawing.Size(172, 22)
        Me.MenuBaru.Text = "Baru"
        '
        'MenuHapus
        '
        Me.MenuHapus.Image = ImageResources.BitmapResource008()
        Me.MenuHapus.Name = "MenuHapus"
        Me.MenuHapus.Size = New System.Drawing.Size(172, 22)
        Me.MenuHapus.Text = "Hapus"
        '
        'MenuSimpan
        '
        Me.MenuSimpan.Image = ImageResources.LoadBitmap094()
        Me.MenuSimpan.Name = "MenuSimpan"
        Me.MenuSimpan.Size = New System.Drawing.Size(172, 22)
        Me.MenuSimpan.Text = "Simpan"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(169, 6)
        '
        'MenuPilihSemua
        '
        Me.MenuPilihSemua.Image = ImageResources.GetBitmap085()
        Me.MenuPilihSemua.Name = "MenuPilihSemua"
        Me.MenuPilihSemua.Size = New System.Drawing.Size(172, 22)
        Me.MenuPilihSemua.Text = "Pilih Semua"
        '
        'MenuBatalPilih
        '
        Me.MenuBatalPilih.Image = ImageResources.GetBitmap091()
        Me.MenuBatalPilih.Name = "MenuBatalPilih"
        Me.MenuBatalPilih.Size = New System.Drawing.Size(172, 22)
        Me.MenuBatalPilih.Text = "Batal Pilih"
        '
        'ViewReporting
        '
        Me.ViewReporting.Appearance.HeaderPanel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ViewReporting.Appearance.HeaderPanel.Options.UseFont = True
        Me.ViewReporting.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.ViewReporting.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ViewReporting.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ViewReporting.ColumnPanelRowHeight = 65
        Me.ViewReporting.GridControl = Me.GridRF
        Me.ViewReporting.Name = "ViewReporting"
        Me.ViewReporting.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.ViewReporting.OptionsSelection.MultiSelect = True
        Me.ViewReporting.OptionsView.EnableAppearanceEvenRow = True
        Me.ViewReporting.OptionsView.EnableAppearanceOddRow = True
        Me.ViewReporting.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.ViewReporting.OptionsView.RowAutoHeight = True
        Me.ViewReporting.OptionsView.ShowGroupPanel = False
        '
        'XtraFormKir
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(606, 520)
        Me.Controls.Add(Me.GridRF)
        Me.Controls.Add(Me.BarDockControlLeft)
        Me.Controls.Add(Me.BarDockControlRight)
        Me.Controls.Add(Me.BarDockControlBottom)
        Me.Controls.Add(Me.BarDockControlTop)
        Me.Name = "XtraFormKir"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nota"
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridRF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.ViewReporting, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents BarDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BtnCariGanti As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BtnHapusRecord As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItem4 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarBtnPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BGA As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents LabelInfo As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusKonten As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents LabelBaris As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents LabelKolom As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GridRF As DevExpress.XtraGrid.GridControl
    Friend WithEvents ViewReporting As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnBaru As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuSimpan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuHapus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuBaru As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuPilihSemua As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuBatalPilih As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BarBtnTambah As DevExpress.XtraBars.BarButtonItem
End Class
