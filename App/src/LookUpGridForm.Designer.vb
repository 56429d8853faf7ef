<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LookUpGridForm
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
        Dim ToolTipItem33 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LookUpGridForm))
        Dim ToolTipSeparatorItem12 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem34 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem35 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem36 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem37 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem38 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem39 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.excel_xlsx = New DevExpress.XtraBars.BarCheckItem()
        Me.BarCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.pdf = New DevExpress.XtraBars.BarButtonItem()
        Me.clock = New DevExpress.XtraBars.BarStaticItem()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.masterprice = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.ket = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.find_checkbar = New DevExpress.XtraBars.BarCheckItem()
        Me.bar_tambah = New DevExpress.XtraBars.BarButtonItem()
        Me.version = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem3 = New DevExpress.XtraBars.BarStaticItem()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.DxPopupMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TambahRecordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HapusRecyleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.CroscekToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SemuaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DxPopupMenu.SuspendLayout()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.BarDockControl1)
        Me.BarManager1.DockControls.Add(Me.BarDockControl3)
        Me.BarManager1.DockControls.Add(Me.BarDockControl4)
        Me.BarManager1.DockControls.Add(Me.BarDockControl2)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.find_checkbar, Me.ket, Me.excel_xlsx, Me.bar_tambah, Me.BarButtonItem1, Me.BarCheckItem1, Me.clock, Me.BarButtonItem2, Me.pdf, Me.masterprice})
        Me.BarManager1.MainMenu = Me.Bar1
        Me.BarManager1.MaxItemId = 18
        Me.BarManager1.StatusBar = Me.Bar2
        '
        'Bar1
        '
        Me.Bar1.BarName = "Main menu"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.excel_xlsx), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.pdf), New DevExpress.XtraBars.LinkPersistInfo(Me.clock)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.MultiLine = True
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Main menu"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Tambah"
        Me.BarButtonItem1.Id = 7
        Me.BarButtonItem1.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.BarButtonItem1.Name = "BarButtonItem1"
        Me.BarButtonItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'excel_xlsx
        '
        Me.excel_xlsx.AllowRightClickInMenu = False
        Me.excel_xlsx.Caption = "Print"
        Me.excel_xlsx.Id = 5
        Me.excel_xlsx.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.excel_xlsx.Name = "excel_xlsx"
        Me.excel_xlsx.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCheckItem1
        '
        Me.BarCheckItem1.Caption = "Cari.."
        Me.BarCheckItem1.Id = 8
        Me.BarCheckItem1.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.BarCheckItem1.Name = "BarCheckItem1"
        Me.BarCheckItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'pdf
        '
        Me.pdf.Caption = "Perbaharui"
        Me.pdf.Id = 12
        Me.pdf.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.pdf.Name = "pdf"
        Me.pdf.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'clock
        '
        Me.clock.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.clock.Id = 9
        Me.clock.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.clock.Name = "clock"
        Me.clock.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "Penampilan Waktu Server"
        ToolTipItem33.LeftIndent = 6
        ToolTipItem33.Text = resources.GetString("ToolTipItem33.Text")
        ToolTipTitleItem13.LeftIndent = 6
        ToolTipTitleItem13.Text = "Menampilkan waktu server"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem33)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem12)
        SuperToolTip1.Items.Add(ToolTipTitleItem13)
        Me.clock.SuperTip = SuperToolTip1
        '
        'Bar2
        '
        Me.Bar2.BarName = "Status bar"
        Me.Bar2.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.masterprice), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.ket)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Status bar"
        '
        'masterprice
        '
        Me.masterprice.Caption = "Simpan"
        Me.masterprice.Id = 14
        Me.masterprice.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.masterprice.Name = "masterprice"
        Me.masterprice.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem14.Text = "Simpan"
        ToolTipItem34.LeftIndent = 6
        ToolTipItem34.Text = "Simpan" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Simpan data"
        SuperToolTip2.Items.Add(ToolTipTitleItem14)
        SuperToolTip2.Items.Add(ToolTipItem34)
        Me.masterprice.SuperTip = SuperToolTip2
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Hapus recyle"
        Me.BarButtonItem2.Id = 11
        Me.BarButtonItem2.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.BarButtonItem2.Name = "BarButtonItem2"
        Me.BarButtonItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem15.Text = "Tutup"
        ToolTipItem35.LeftIndent = 6
        ToolTipItem35.Text = "Tutup" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tutup halaman ini"
        SuperToolTip4.Items.Add(ToolTipTitleItem15)
        SuperToolTip4.Items.Add(ToolTipItem35)
        Me.BarButtonItem2.SuperTip = SuperToolTip4
        '
        'ket
        '
        Me.ket.Caption = "Tambah record"
        Me.ket.Id = 4
        Me.ket.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.ket.Name = "ket"
        Me.ket.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem16.Text = "Keterangan"
        ToolTipItem36.LeftIndent = 6
        ToolTipItem36.Text = "Menampilkan keterangan tombol"
        SuperToolTip5.Items.Add(ToolTipTitleItem16)
        SuperToolTip5.Items.Add(ToolTipItem36)
        Me.ket.SuperTip = SuperToolTip5
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Manager = Me.BarManager1
        Me.BarDockControl1.Size = New System.Drawing.Size(525, 24)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 494)
        Me.BarDockControl3.Manager = Me.BarManager1
        Me.BarDockControl3.Size = New System.Drawing.Size(525, 26)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl4.Location = New System.Drawing.Point(0, 24)
        Me.BarDockControl4.Manager = Me.BarManager1
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 470)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl2.Location = New System.Drawing.Point(525, 24)
        Me.BarDockControl2.Manager = Me.BarManager1
        Me.BarDockControl2.Size = New System.Drawing.Size(0, 470)
        '
        'find_checkbar
        '
        Me.find_checkbar.Caption = "Cari"
        Me.find_checkbar.Id = 1
        Me.find_checkbar.Name = "find_checkbar"
        '
        'bar_tambah
        '
        Me.bar_tambah.Caption = "Perbaharui"
        Me.bar_tambah.Id = 6
        Me.bar_tambah.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.bar_tambah.Name = "bar_tambah"
        Me.bar_tambah.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'version
        '
        Me.version.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.version.Id = 9
        Me.version.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.version.Name = "version"
        Me.version.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem17.Text = "Time Server"
        ToolTipItem37.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem37.Appearance.Options.UseImage = True
        ToolTipItem37.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem37.LeftIndent = 6
        ToolTipItem37.Text = resources.GetString("ToolTipItem37.Text")
        ToolTipTitleItem3.LeftIndent = 6
        ToolTipTitleItem3.Text = "Menampilkan waktu server"
        SuperToolTip6.Items.Add(ToolTipTitleItem17)
        SuperToolTip6.Items.Add(ToolTipItem37)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip6.Items.Add(ToolTipTitleItem3)
        Me.version.SuperTip = SuperToolTip6
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem1.Id = 9
        Me.BarStaticItem1.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem18.Text = "Time Server"
        ToolTipItem38.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem38.Appearance.Options.UseImage = True
        ToolTipItem38.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem38.LeftIndent = 6
        ToolTipItem38.Text = resources.GetString("ToolTipItem38.Text")
        ToolTipTitleItem21.LeftIndent = 6
        ToolTipTitleItem21.Text = "Menampilkan waktu server"
        SuperToolTip3.Items.Add(ToolTipTitleItem18)
        SuperToolTip3.Items.Add(ToolTipItem38)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem21)
        Me.BarStaticItem1.SuperTip = SuperToolTip3
        '
        'BarStaticItem3
        '
        Me.BarStaticItem3.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem3.Id = 9
        Me.BarStaticItem3.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.BarStaticItem3.Name = "BarStaticItem3"
        Me.BarStaticItem3.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem19.Text = "Time Server"
        ToolTipItem39.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem39.Appearance.Options.UseImage = True
        ToolTipItem39.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem39.LeftIndent = 6
        ToolTipItem39.Text = resources.GetString("ToolTipItem39.Text")
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Menampilkan waktu server"
        SuperToolTip8.Items.Add(ToolTipTitleItem19)
        SuperToolTip8.Items.Add(ToolTipItem39)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip8.Items.Add(ToolTipTitleItem2)
        Me.BarStaticItem3.SuperTip = SuperToolTip8
        '
        'GridControl1
        '
        Me.GridControl1.ContextMenuStrip = Me.DxPopupMenu
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl1.Location = New System.Drawing.Point(0, 24)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(525, 470)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.UseEmbeddedNavigator = True
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'DxPopupMenu
        '
        Me.DxPopupMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TambahRecordToolStripMenuItem, Me.ToolStripMenuItem7, Me.HapusRecyleToolStripMenuItem, Me.ToolStripSeparator5, Me.CroscekToolStripMenuItem, Me.SemuaToolStripMenuItem})
        Me.DxPopupMenu.Name = "DxPopupMenu"
        Me.DxPopupMenu.Size = New System.Drawing.Size(173, 120)
        '
        'TambahRecordToolStripMenuItem
        '
        Me.TambahRecordToolStripMenuItem.Image = ImageResources.GetBitmap303()
        Me.TambahRecordToolStripMenuItem.Name = "TambahRecordToolStripMenuItem"
        Me.TambahRecordToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.TambahRecordToolStripMenuItem.Text = "Simpan"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Image = ImageResources.BitmapResource008()
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItem7.Text = "Tambah record"
        '
        'HapusRecyleToolStripMenuItem
        '
        Me.HapusRecyleToolStripMenuItem.Image = ImageResources.LoadBitmap094()
        Me.HapusRecyleToolStripMenuItem.Name = "HapusRecyleToolStripMenuItem"
        Me.HapusRecyleToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.HapusRecyleToolStripMenuItem.Text = "Hapus recyle"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(169, 6)
        '
        'CroscekToolStripMenuItem
        '
        Me.CroscekToolStripMenuItem.Image = ImageResources.GetBitmap085()
        Me.CroscekToolStripMenuItem.Name = "CroscekToolStripMenuItem"
        Me.CroscekToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.CroscekToolStripMenuItem.Text = "Croscek"
        '
        'SemuaToolStripMenuItem
        '
        Me.SemuaToolStripMenuItem.Image = ImageResources.GetBitmap091()
        Me.SemuaToolStripMenuItem.Name = "SemuaToolStripMenuItem"
        Me.SemuaToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.SemuaToolStripMenuItem.Text = "Semua"
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView1.ColumnPanelRowHeight = 45
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'LookUpGridForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 520)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Name = "LookUpGridForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LookUpGridForm"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DxPopupMenu.ResumeLayout(False)
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents find_checkbar As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents masterprice As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents excel_xlsx As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents pdf As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ket As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents clock As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DxPopupMenu As ContextMenuStrip
    Friend WithEvents TambahRecordToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As ToolStripMenuItem
    Friend WithEvents HapusRecyleToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents CroscekToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SemuaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents bar_tambah As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents version As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem3 As DevExpress.XtraBars.BarStaticItem
End Class
