Partial Public Class OptionsForm4
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OptionsForm4))
        Me.TabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.TabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.FourthGroup = New DevExpress.XtraEditors.GroupControl()
        Me.TextEdit13 = New DevExpress.XtraEditors.TextEdit()
        Me.WinLabel9 = New System.Windows.Forms.Label()
        Me.WinLabel8 = New System.Windows.Forms.Label()
        Me.ThirdCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar = New DevExpress.XtraBars.Bar()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.ThirdSpinner = New DevExpress.XtraEditors.SpinEdit()
        Me.TextEdit12 = New DevExpress.XtraEditors.TextEdit()
        Me.ThirdButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.FifthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.SpinEdit4 = New DevExpress.XtraEditors.SpinEdit()
        Me.EleventhLabel = New System.Windows.Forms.Label()
        Me.SpinEdit3 = New DevExpress.XtraEditors.SpinEdit()
        Me.CheckEdit3 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit4 = New DevExpress.XtraEditors.CheckEdit()
        Me.SixthCaption = New DevExpress.XtraEditors.LabelControl()
        Me.FourthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.Group7 = New DevExpress.XtraEditors.GroupControl()
        Me.TextEdit9 = New DevExpress.XtraEditors.TextEdit()
        Me.Label11 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit10 = New DevExpress.XtraEditors.TextEdit()
        Me.Label12 = New DevExpress.XtraEditors.LabelControl()
        Me.ColorEdit4 = New DevExpress.XtraEditors.ColorEdit()
        Me.WinLabel6 = New System.Windows.Forms.Label()
        Me.CheckEdit2 = New DevExpress.XtraEditors.CheckEdit()
        Me.SpinEdit2 = New DevExpress.XtraEditors.SpinEdit()
        Me.WinLabel7 = New System.Windows.Forms.Label()
        Me.TextEdit11 = New DevExpress.XtraEditors.TextEdit()
        Me.Label13 = New DevExpress.XtraEditors.LabelControl()
        Me.Group5 = New DevExpress.XtraEditors.GroupControl()
        Me.SecondButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ThirdGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SixthLabel = New System.Windows.Forms.Label()
        Me.SecondLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.FourthColorPicker = New DevExpress.XtraEditors.ColorEdit()
        Me.SeventhLabel = New System.Windows.Forms.Label()
        Me.SecondCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.FifthColorPicker = New DevExpress.XtraEditors.ColorEdit()
        Me.EighthLabel = New System.Windows.Forms.Label()
        Me.SixthColorPicker = New DevExpress.XtraEditors.ColorEdit()
        Me.NinthLabel = New System.Windows.Forms.Label()
        Me.SecondSpinner = New DevExpress.XtraEditors.SpinEdit()
        Me.TenthLabel = New System.Windows.Forms.Label()
        Me.ThirdTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ThirdCaption = New DevExpress.XtraEditors.LabelControl()
        Me.FourthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.FourthCaption = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.Group6 = New DevExpress.XtraEditors.GroupControl()
        Me.WinLabel = New System.Windows.Forms.Label()
        Me.LookUpEdit2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.ColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.WinLabel2 = New System.Windows.Forms.Label()
        Me.CheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.ColorEdit2 = New DevExpress.XtraEditors.ColorEdit()
        Me.WinLabel3 = New System.Windows.Forms.Label()
        Me.ColorEdit3 = New DevExpress.XtraEditors.ColorEdit()
        Me.WinLabel4 = New System.Windows.Forms.Label()
        Me.SpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.WinLabel5 = New System.Windows.Forms.Label()
        Me.TextEdit7 = New DevExpress.XtraEditors.TextEdit()
        Me.Label9 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit8 = New DevExpress.XtraEditors.TextEdit()
        Me.Label10 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label = New DevExpress.XtraEditors.LabelControl()
        Me.Label2 = New DevExpress.XtraEditors.LabelControl()
        Me.SearchLookUpEdit = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.Group = New DevExpress.XtraEditors.GroupControl()
        Me.TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Label3 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.Label4 = New DevExpress.XtraEditors.LabelControl()
        Me.Group2 = New DevExpress.XtraEditors.GroupControl()
        Me.Group3 = New DevExpress.XtraEditors.GroupControl()
        Me.Label5 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.Group4 = New DevExpress.XtraEditors.GroupControl()
        Me.Label6 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit4 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me.Label7 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit6 = New DevExpress.XtraEditors.TextEdit()
        Me.Label8 = New DevExpress.XtraEditors.LabelControl()
        Me.TabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.FirstGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FirstLabel = New System.Windows.Forms.Label()
        Me.FirstLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.FirstColorPicker = New DevExpress.XtraEditors.ColorEdit()
        Me.SecondLabel = New System.Windows.Forms.Label()
        Me.FirstCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondColorPicker = New DevExpress.XtraEditors.ColorEdit()
        Me.ThirdLabel = New System.Windows.Forms.Label()
        Me.ThirdColorPicker = New DevExpress.XtraEditors.ColorEdit()
        Me.FourthLabel = New System.Windows.Forms.Label()
        Me.FirstSpinner = New DevExpress.XtraEditors.SpinEdit()
        Me.FifthLabel = New System.Windows.Forms.Label()
        Me.FirstTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.FirstCaption = New DevExpress.XtraEditors.LabelControl()
        Me.SecondTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.SecondCaption = New DevExpress.XtraEditors.LabelControl()
        Me.SecondGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FifthCaption = New DevExpress.XtraEditors.LabelControl()
        Me.ThirdLookUp = New DevExpress.XtraEditors.LookUpEdit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.TabPage.SuspendLayout()
        CType(Me.FourthGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FourthGroup.SuspendLayout()
        CType(Me.TextEdit13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdCheckBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdSpinner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FifthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FourthLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Group7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group7.SuspendLayout()
        CType(Me.TextEdit9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Group5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group5.SuspendLayout()
        CType(Me.ThirdGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ThirdGroup.SuspendLayout()
        CType(Me.SecondLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FourthColorPicker.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondCheckBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FifthColorPicker.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SixthColorPicker.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondSpinner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FourthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Group6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group6.SuspendLayout()
        CType(Me.LookUpEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.Group, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group.SuspendLayout()
        CType(Me.TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Group2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group2.SuspendLayout()
        CType(Me.Group3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group3.SuspendLayout()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Group4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group4.SuspendLayout()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.FirstGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FirstGroup.SuspendLayout()
        CType(Me.FirstLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstColorPicker.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstCheckBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondColorPicker.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdColorPicker.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstSpinner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondGroup.SuspendLayout()
        CType(Me.ThirdLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl
        '
        Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl.Location = New System.Drawing.Point(0, 51)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedTabPage = Me.TabPage
        Me.TabControl.Size = New System.Drawing.Size(699, 579)
        Me.TabControl.TabIndex = 256
        Me.TabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPage, Me.TabPage2, Me.TabPage3})
        '
        'TabPage
        '
        Me.TabPage.Controls.Add(Me.FourthGroup)
        Me.TabPage.Controls.Add(Me.SixthCaption)
        Me.TabPage.Controls.Add(Me.FourthLookUp)
        Me.TabPage.Controls.Add(Me.Group7)
        Me.TabPage.Controls.Add(Me.Group5)
        Me.TabPage.Controls.Add(Me.LookUpEdit)
        Me.TabPage.Controls.Add(Me.Label)
        Me.TabPage.Controls.Add(Me.Label2)
        Me.TabPage.Controls.Add(Me.SearchLookUpEdit)
        Me.TabPage.Name = "TabPage"
        Me.TabPage.Size = New System.Drawing.Size(693, 551)
        Me.TabPage.Text = "General"
        '
        'FourthGroup
        '
        Me.FourthGroup.Controls.Add(Me.TextEdit13)
        Me.FourthGroup.Controls.Add(Me.WinLabel9)
        Me.FourthGroup.Controls.Add(Me.WinLabel8)
        Me.FourthGroup.Controls.Add(Me.ThirdCheckBox)
        Me.FourthGroup.Controls.Add(Me.SimpleButton3)
        Me.FourthGroup.Controls.Add(Me.ThirdSpinner)
        Me.FourthGroup.Controls.Add(Me.TextEdit12)
        Me.FourthGroup.Controls.Add(Me.ThirdButton)
        Me.FourthGroup.Controls.Add(Me.SimpleButton2)
        Me.FourthGroup.Controls.Add(Me.FifthTextBox)
        Me.FourthGroup.Controls.Add(Me.SpinEdit4)
        Me.FourthGroup.Controls.Add(Me.EleventhLabel)
        Me.FourthGroup.Controls.Add(Me.SpinEdit3)
        Me.FourthGroup.Controls.Add(Me.CheckEdit3)
        Me.FourthGroup.Controls.Add(Me.CheckEdit4)
        Me.FourthGroup.Location = New System.Drawing.Point(11, 436)
        Me.FourthGroup.Name = "FourthGroup"
        Me.FourthGroup.Size = New System.Drawing.Size(666, 108)
        Me.FourthGroup.TabIndex = 381
        Me.FourthGroup.Text = "Satuan"
        '
        'TextEdit13
        '
        Me.TextEdit13.AllowDrop = True
        Me.TextEdit13.Location = New System.Drawing.Point(154, 24)
        Me.TextEdit13.Name = "TextEdit13"
        Me.TextEdit13.Size = New System.Drawing.Size(296, 20)
        Me.TextEdit13.TabIndex = 366
        '
        'WinLabel9
        '
        Me.WinLabel9.AutoSize = True
        Me.WinLabel9.Location = New System.Drawing.Point(8, 27)
        Me.WinLabel9.Name = "WinLabel9"
        Me.WinLabel9.Size = New System.Drawing.Size(68, 13)
        Me.WinLabel9.TabIndex = 364
        Me.WinLabel9.Text = "Kode Barang"
        '
        'WinLabel8
        '
        Me.WinLabel8.AutoSize = True
        Me.WinLabel8.Location = New System.Drawing.Point(8, 50)
        Me.WinLabel8.Name = "WinLabel8"
        Me.WinLabel8.Size = New System.Drawing.Size(47, 13)
        Me.WinLabel8.TabIndex = 365
        Me.WinLabel8.Text = "Nama 5"
        '
        'ThirdCheckBox
        '
        Me.ThirdCheckBox.Location = New System.Drawing.Point(483, 75)
        Me.ThirdCheckBox.MenuManager = Me.BarManager
        Me.ThirdCheckBox.Name = "ThirdCheckBox"
        Me.ThirdCheckBox.Properties.Caption = "Aktif"
        Me.ThirdCheckBox.Size = New System.Drawing.Size(175, 19)
        Me.ThirdCheckBox.TabIndex = 378
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar, Me.Bar2, Me.Bar3})
        Me.BarManager.DockControls.Add(Me.BarDockControl1)
        Me.BarManager.DockControls.Add(Me.BarDockControl2)
        Me.BarManager.DockControls.Add(Me.BarDockControl3)
        Me.BarManager.DockControls.Add(Me.BarDockControl4)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4})
        Me.BarManager.MainMenu = Me.Bar2
        Me.BarManager.MaxItemId = 9
        Me.BarManager.StatusBar = Me.Bar3
        '
        'Bar
        '
        Me.Bar.BarName = "Custom 1"
        Me.Bar.DockCol = 0
        Me.Bar.DockRow = 1
        Me.Bar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar.OptionsBar.AllowQuickCustomization = False
        Me.Bar.OptionsBar.DrawDragBorder = False
        Me.Bar.Text = "Custom 1"
        Me.Bar.Visible = False
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Main menu"
        '
        'Bar3
        '
        Me.Bar3.BarName = "Status bar"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2)})
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Status bar"
        '
        'BarButtonItem
        '
        Me.BarButtonItem.Caption = TranslationModule.Translate("Simpan Baru")
        Me.BarButtonItem.Glyph = ImageResources.LoadBitmap095()
        Me.BarButtonItem.Id = 0
        Me.BarButtonItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BarButtonItem.ItemAppearance.Normal.Options.UseFont = True
        Me.BarButtonItem.Name = "BarButtonItem"
        Me.BarButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Tutup"
        Me.BarButtonItem3.Glyph = ImageResources.BitmapResource082()
        Me.BarButtonItem3.Id = 7
        Me.BarButtonItem3.ItemAppearance.Normal.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BarButtonItem3.ItemAppearance.Normal.Options.UseFont = True
        Me.BarButtonItem3.Name = "BarButtonItem3"
        Me.BarButtonItem3.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Hapus Record"
        Me.BarButtonItem4.Glyph = ImageResources.GetBitmap313()
        Me.BarButtonItem4.Id = 8
        Me.BarButtonItem4.ItemAppearance.Normal.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BarButtonItem4.ItemAppearance.Normal.Options.UseFont = True
        Me.BarButtonItem4.Name = "BarButtonItem4"
        Me.BarButtonItem4.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Simpan"
        Me.BarButtonItem2.Glyph = ImageResources.BitmapResource004()
        Me.BarButtonItem2.Id = 5
        Me.BarButtonItem2.ItemAppearance.Normal.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BarButtonItem2.ItemAppearance.Normal.Options.UseFont = True
        Me.BarButtonItem2.Name = "BarButtonItem2"
        Me.BarButtonItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(699, 51)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 630)
        Me.BarDockControl2.Size = New System.Drawing.Size(699, 43)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 51)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 579)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(699, 51)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 579)
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Location = New System.Drawing.Point(450, 24)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(23, 19)
        Me.SimpleButton3.TabIndex = 367
        Me.SimpleButton3.Text = "..."
        '
        'ThirdSpinner
        '
        Me.ThirdSpinner.EditValue = New Decimal(New Integer() {3, 0, 0, 0})
        Me.ThirdSpinner.Location = New System.Drawing.Point(114, 76)
        Me.ThirdSpinner.MenuManager = Me.BarManager
        Me.ThirdSpinner.Name = "ThirdSpinner"
        Me.ThirdSpinner.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ThirdSpinner.Properties.Mask.EditMask = "P"
        Me.ThirdSpinner.Size = New System.Drawing.Size(34, 20)
        Me.ThirdSpinner.TabIndex = 377
        '
        'TextEdit12
        '
        Me.TextEdit12.AllowDrop = True
        Me.TextEdit12.Location = New System.Drawing.Point(154, 49)
        Me.TextEdit12.Name = "TextEdit12"
        Me.TextEdit12.Size = New System.Drawing.Size(296, 20)
        Me.TextEdit12.TabIndex = 368
        '
        'ThirdButton
        '
        Me.ThirdButton.Location = New System.Drawing.Point(450, 75)
        Me.ThirdButton.Name = "ThirdButton"
        Me.ThirdButton.Size = New System.Drawing.Size(23, 19)
        Me.ThirdButton.TabIndex = 376
        Me.ThirdButton.Text = "..."
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Location = New System.Drawing.Point(450, 49)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(23, 19)
        Me.SimpleButton2.TabIndex = 369
        Me.SimpleButton2.Text = "..."
        '
        'FifthTextBox
        '
        Me.FifthTextBox.AllowDrop = True
        Me.FifthTextBox.Location = New System.Drawing.Point(154, 75)
        Me.FifthTextBox.Name = "FifthTextBox"
        Me.FifthTextBox.Size = New System.Drawing.Size(296, 20)
        Me.FifthTextBox.TabIndex = 375
        '
        'SpinEdit4
        '
        Me.SpinEdit4.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinEdit4.Location = New System.Drawing.Point(114, 24)
        Me.SpinEdit4.MenuManager = Me.BarManager
        Me.SpinEdit4.Name = "SpinEdit4"
        Me.SpinEdit4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit4.Properties.Mask.EditMask = "P"
        Me.SpinEdit4.Size = New System.Drawing.Size(34, 20)
        Me.SpinEdit4.TabIndex = 370
        '
        'EleventhLabel
        '
        Me.EleventhLabel.AutoSize = True
        Me.EleventhLabel.Location = New System.Drawing.Point(8, 76)
        Me.EleventhLabel.Name = "EleventhLabel"
        Me.EleventhLabel.Size = New System.Drawing.Size(50, 13)
        Me.EleventhLabel.TabIndex = 374
        Me.EleventhLabel.Text = "Sub Kode"
        '
        'SpinEdit3
        '
        Me.SpinEdit3.EditValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.SpinEdit3.Location = New System.Drawing.Point(114, 50)
        Me.SpinEdit3.MenuManager = Me.BarManager
        Me.SpinEdit3.Name = "SpinEdit3"
        Me.SpinEdit3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit3.Properties.Mask.EditMask = "P"
        Me.SpinEdit3.Size = New System.Drawing.Size(34, 20)
        Me.SpinEdit3.TabIndex = 371
        '
        'CheckEdit3
        '
        Me.CheckEdit3.Location = New System.Drawing.Point(483, 49)
        Me.CheckEdit3.MenuManager = Me.BarManager
        Me.CheckEdit3.Name = "CheckEdit3"
        Me.CheckEdit3.Properties.Caption = "Aktif"
        Me.CheckEdit3.Size = New System.Drawing.Size(175, 19)
        Me.CheckEdit3.TabIndex = 373
        '
        'CheckEdit4
        '
        Me.CheckEdit4.Location = New System.Drawing.Point(483, 25)
        Me.CheckEdit4.MenuManager = Me.BarManager
        Me.CheckEdit4.Name = "CheckEdit4"
        Me.CheckEdit4.Properties.Caption = "Aktif"
        Me.CheckEdit4.Size = New System.Drawing.Size(175, 19)
        Me.CheckEdit4.TabIndex = 372
        '
        'SixthCaption
        '
        Me.SixthCaption.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SixthCaption.Location = New System.Drawing.Point(421, 15)
        Me.SixthCaption.Name = "SixthCaption"
        Me.SixthCaption.Size = New System.Drawing.Size(43, 13)
        Me.SixthCaption.TabIndex = 379
        Me.SixthCaption.Text = "Sub Kode"
        '
        'FourthLookUp
        '
        Me.FourthLookUp.Location = New System.Drawing.Point(479, 12)
        Me.FourthLookUp.MenuManager = Me.BarManager
        Me.FourthLookUp.Name = "FourthLookUp"
        Me.FourthLookUp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FourthLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FourthLookUp.Properties.MaxLength = 12
        Me.FourthLookUp.Properties.NullText = ""
        Me.FourthLookUp.Size = New System.Drawing.Size(208, 20)
        Me.FourthLookUp.TabIndex = 380
        '
        'Group7
        '
        Me.Group7.Controls.Add(Me.TextEdit9)
        Me.Group7.Controls.Add(Me.Label11)
        Me.Group7.Controls.Add(Me.TextEdit10)
        Me.Group7.Controls.Add(Me.Label12)
        Me.Group7.Controls.Add(Me.ColorEdit4)
        Me.Group7.Controls.Add(Me.WinLabel6)
        Me.Group7.Controls.Add(Me.CheckEdit2)
        Me.Group7.Controls.Add(Me.SpinEdit2)
        Me.Group7.Controls.Add(Me.WinLabel7)
        Me.Group7.Controls.Add(Me.TextEdit11)
        Me.Group7.Controls.Add(Me.Label13)
        Me.Group7.Location = New System.Drawing.Point(12, 292)
        Me.Group7.Name = "Group7"
        Me.Group7.Size = New System.Drawing.Size(273, 135)
        Me.Group7.TabIndex = 298
        Me.Group7.Text = "Dimensi"
        '
        'TextEdit9
        '
        Me.TextEdit9.EditValue = "Roll / Panjang"
        Me.TextEdit9.Location = New System.Drawing.Point(141, 24)
        Me.TextEdit9.Name = "TextEdit9"
        Me.TextEdit9.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit9.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit9.Properties.Mask.EditMask = "P"
        Me.TextEdit9.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit9.Size = New System.Drawing.Size(44, 20)
        Me.TextEdit9.TabIndex = 293
        '
        'Label11
        '
        Me.Label11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label11.Location = New System.Drawing.Point(108, 27)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(27, 13)
        Me.Label11.TabIndex = 292
        Me.Label11.Text = "Berat"
        '
        'TextEdit10
        '
        Me.TextEdit10.EditValue = "Yard"
        Me.TextEdit10.Location = New System.Drawing.Point(54, 24)
        Me.TextEdit10.Name = "TextEdit10"
        Me.TextEdit10.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit10.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit10.Properties.Mask.EditMask = "P"
        Me.TextEdit10.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit10.Size = New System.Drawing.Size(40, 20)
        Me.TextEdit10.TabIndex = 291
        '
        'Label12
        '
        Me.Label12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label12.Location = New System.Drawing.Point(13, 27)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 13)
        Me.Label12.TabIndex = 290
        Me.Label12.Text = "Lebar"
        '
        'ColorEdit4
        '
        Me.ColorEdit4.EditValue = System.Drawing.Color.Transparent
        Me.ColorEdit4.Location = New System.Drawing.Point(137, 107)
        Me.ColorEdit4.Name = "ColorEdit4"
        Me.ColorEdit4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ColorEdit4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColorEdit4.Size = New System.Drawing.Size(113, 18)
        Me.ColorEdit4.TabIndex = 288
        '
        'WinLabel6
        '
        Me.WinLabel6.AutoSize = True
        Me.WinLabel6.Location = New System.Drawing.Point(12, 109)
        Me.WinLabel6.Name = "WinLabel6"
        Me.WinLabel6.Size = New System.Drawing.Size(119, 13)
        Me.WinLabel6.TabIndex = 289
        Me.WinLabel6.Text = "Deskripsi Nama Produk"
        '
        'CheckEdit2
        '
        Me.CheckEdit2.Location = New System.Drawing.Point(13, 52)
        Me.CheckEdit2.MenuManager = Me.BarManager
        Me.CheckEdit2.Name = "CheckEdit2"
        Me.CheckEdit2.Properties.Caption = "Satuan"
        Me.CheckEdit2.Size = New System.Drawing.Size(57, 19)
        Me.CheckEdit2.TabIndex = 287
        '
        'SpinEdit2
        '
        Me.SpinEdit2.EditValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.SpinEdit2.Location = New System.Drawing.Point(206, 81)
        Me.SpinEdit2.MenuManager = Me.BarManager
        Me.SpinEdit2.Name = "SpinEdit2"
        Me.SpinEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit2.Properties.Mask.EditMask = "P"
        Me.SpinEdit2.Size = New System.Drawing.Size(44, 20)
        Me.SpinEdit2.TabIndex = 282
        '
        'WinLabel7
        '
        Me.WinLabel7.AutoSize = True
        Me.WinLabel7.Location = New System.Drawing.Point(12, 84)
        Me.WinLabel7.Name = "WinLabel7"
        Me.WinLabel7.Size = New System.Drawing.Size(128, 13)
        Me.WinLabel7.TabIndex = 281
        Me.WinLabel7.Text = "Ukuran (Roll / Cm / Yard)"
        '
        'TextEdit11
        '
        Me.TextEdit11.EditValue = "cm"
        Me.TextEdit11.Location = New System.Drawing.Point(206, 51)
        Me.TextEdit11.Name = "TextEdit11"
        Me.TextEdit11.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit11.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit11.Properties.Mask.EditMask = "P"
        Me.TextEdit11.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit11.Size = New System.Drawing.Size(44, 20)
        Me.TextEdit11.TabIndex = 90
        '
        'Label13
        '
        Me.Label13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label13.Location = New System.Drawing.Point(129, 54)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(71, 13)
        Me.Label13.TabIndex = 89
        Me.Label13.Text = "Meter Kubik"
        '
        'Group5
        '
        Me.Group5.Controls.Add(Me.SecondButton)
        Me.Group5.Controls.Add(Me.ThirdGroup)
        Me.Group5.Controls.Add(Me.SimpleButton)
        Me.Group5.Controls.Add(Me.Group6)
        Me.Group5.Location = New System.Drawing.Point(11, 64)
        Me.Group5.Name = "Group5"
        Me.Group5.Size = New System.Drawing.Size(628, 222)
        Me.Group5.TabIndex = 297
        Me.Group5.Text = "Produk"
        '
        'SecondButton
        '
        Me.SecondButton.Image = ImageResources.GetBitmap410()
        Me.SecondButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SecondButton.Location = New System.Drawing.Point(594, 195)
        Me.SecondButton.Name = "SecondButton"
        Me.SecondButton.Size = New System.Drawing.Size(25, 20)
        Me.SecondButton.TabIndex = 290
        Me.SecondButton.TabStop = False
        Me.SecondButton.Text = "SecondButton"
        '
        'ThirdGroup
        '
        Me.ThirdGroup.Controls.Add(Me.SixthLabel)
        Me.ThirdGroup.Controls.Add(Me.SecondLookUp)
        Me.ThirdGroup.Controls.Add(Me.FourthColorPicker)
        Me.ThirdGroup.Controls.Add(Me.SeventhLabel)
        Me.ThirdGroup.Controls.Add(Me.SecondCheckBox)
        Me.ThirdGroup.Controls.Add(Me.FifthColorPicker)
        Me.ThirdGroup.Controls.Add(Me.EighthLabel)
        Me.ThirdGroup.Controls.Add(Me.SixthColorPicker)
        Me.ThirdGroup.Controls.Add(Me.NinthLabel)
        Me.ThirdGroup.Controls.Add(Me.SecondSpinner)
        Me.ThirdGroup.Controls.Add(Me.TenthLabel)
        Me.ThirdGroup.Controls.Add(Me.ThirdTextBox)
        Me.ThirdGroup.Controls.Add(Me.ThirdCaption)
        Me.ThirdGroup.Controls.Add(Me.FourthTextBox)
        Me.ThirdGroup.Controls.Add(Me.FourthCaption)
        Me.ThirdGroup.Location = New System.Drawing.Point(315, 24)
        Me.ThirdGroup.Name = "ThirdGroup"
        Me.ThirdGroup.Size = New System.Drawing.Size(273, 191)
        Me.ThirdGroup.TabIndex = 289
        Me.ThirdGroup.Text = "Harga"
        '
        'SixthLabel
        '
        Me.SixthLabel.AutoSize = True
        Me.SixthLabel.Location = New System.Drawing.Point(12, 165)
        Me.SixthLabel.Name = "SixthLabel"
        Me.SixthLabel.Size = New System.Drawing.Size(97, 13)
        Me.SixthLabel.TabIndex = 301
        Me.SixthLabel.Text = "Berat di Timbangan"
        '
        'SecondLookUp
        '
        Me.SecondLookUp.Location = New System.Drawing.Point(113, 162)
        Me.SecondLookUp.Name = "SecondLookUp"
        Me.SecondLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondLookUp.Properties.NullText = ""
        Me.SecondLookUp.Size = New System.Drawing.Size(142, 20)
        Me.SecondLookUp.TabIndex = 300
        '
        'FourthColorPicker
        '
        Me.FourthColorPicker.EditValue = System.Drawing.Color.Transparent
        Me.FourthColorPicker.Location = New System.Drawing.Point(142, 90)
        Me.FourthColorPicker.Name = "FourthColorPicker"
        Me.FourthColorPicker.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.FourthColorPicker.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FourthColorPicker.Size = New System.Drawing.Size(113, 18)
        Me.FourthColorPicker.TabIndex = 288
        '
        'SeventhLabel
        '
        Me.SeventhLabel.AutoSize = True
        Me.SeventhLabel.Location = New System.Drawing.Point(12, 92)
        Me.SeventhLabel.Name = "SeventhLabel"
        Me.SeventhLabel.Size = New System.Drawing.Size(119, 13)
        Me.SeventhLabel.TabIndex = 289
        Me.SeventhLabel.Text = "Deskripsi Nama Produk"
        '
        'SecondCheckBox
        '
        Me.SecondCheckBox.Location = New System.Drawing.Point(12, 35)
        Me.SecondCheckBox.MenuManager = Me.BarManager
        Me.SecondCheckBox.Name = "SecondCheckBox"
        Me.SecondCheckBox.Properties.Caption = "Satuan"
        Me.SecondCheckBox.Size = New System.Drawing.Size(57, 19)
        Me.SecondCheckBox.TabIndex = 287
        '
        'FifthColorPicker
        '
        Me.FifthColorPicker.EditValue = System.Drawing.Color.Transparent
        Me.FifthColorPicker.Location = New System.Drawing.Point(115, 138)
        Me.FifthColorPicker.Name = "FifthColorPicker"
        Me.FifthColorPicker.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.FifthColorPicker.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FifthColorPicker.Size = New System.Drawing.Size(140, 18)
        Me.FifthColorPicker.TabIndex = 285
        '
        'EighthLabel
        '
        Me.EighthLabel.AutoSize = True
        Me.EighthLabel.Location = New System.Drawing.Point(12, 140)
        Me.EighthLabel.Name = "EighthLabel"
        Me.EighthLabel.Size = New System.Drawing.Size(94, 13)
        Me.EighthLabel.TabIndex = 286
        Me.EighthLabel.Text = "Teks 1"
        '
        'SixthColorPicker
        '
        Me.SixthColorPicker.EditValue = System.Drawing.Color.Transparent
        Me.SixthColorPicker.Location = New System.Drawing.Point(115, 114)
        Me.SixthColorPicker.Name = "SixthColorPicker"
        Me.SixthColorPicker.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SixthColorPicker.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SixthColorPicker.Size = New System.Drawing.Size(140, 18)
        Me.SixthColorPicker.TabIndex = 283
        '
        'NinthLabel
        '
        Me.NinthLabel.AutoSize = True
        Me.NinthLabel.Location = New System.Drawing.Point(12, 116)
        Me.NinthLabel.Name = "NinthLabel"
        Me.NinthLabel.Size = New System.Drawing.Size(94, 13)
        Me.NinthLabel.TabIndex = 284
        Me.NinthLabel.Text = "Teks 2"
        '
        'SecondSpinner
        '
        Me.SecondSpinner.EditValue = New Decimal(New Integer() {8, 0, 0, 0})
        Me.SecondSpinner.Location = New System.Drawing.Point(211, 64)
        Me.SecondSpinner.MenuManager = Me.BarManager
        Me.SecondSpinner.Name = "SecondSpinner"
        Me.SecondSpinner.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SecondSpinner.Properties.Mask.EditMask = "P"
        Me.SecondSpinner.Size = New System.Drawing.Size(44, 20)
        Me.SecondSpinner.TabIndex = 282
        '
        'TenthLabel
        '
        Me.TenthLabel.AutoSize = True
        Me.TenthLabel.Location = New System.Drawing.Point(12, 67)
        Me.TenthLabel.Name = "TenthLabel"
        Me.TenthLabel.Size = New System.Drawing.Size(128, 13)
        Me.TenthLabel.TabIndex = 281
        Me.TenthLabel.Text = "Ukuran (Roll / Cm / Yard)"
        '
        'ThirdTextBox
        '
        Me.ThirdTextBox.EditValue = "Yard"
        Me.ThirdTextBox.Location = New System.Drawing.Point(211, 34)
        Me.ThirdTextBox.Name = "ThirdTextBox"
        Me.ThirdTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.ThirdTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ThirdTextBox.Properties.Mask.EditMask = "P"
        Me.ThirdTextBox.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ThirdTextBox.Size = New System.Drawing.Size(44, 20)
        Me.ThirdTextBox.TabIndex = 90
        '
        'ThirdCaption
        '
        Me.ThirdCaption.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ThirdCaption.Location = New System.Drawing.Point(178, 37)
        Me.ThirdCaption.Name = "ThirdCaption"
        Me.ThirdCaption.Size = New System.Drawing.Size(27, 13)
        Me.ThirdCaption.TabIndex = 89
        Me.ThirdCaption.Text = "Berat"
        '
        'FourthTextBox
        '
        Me.FourthTextBox.EditValue = "Roll / Panjang"
        Me.FourthTextBox.Location = New System.Drawing.Point(124, 34)
        Me.FourthTextBox.Name = "FourthTextBox"
        Me.FourthTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.FourthTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FourthTextBox.Properties.Mask.EditMask = "P"
        Me.FourthTextBox.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.FourthTextBox.Size = New System.Drawing.Size(40, 20)
        Me.FourthTextBox.TabIndex = 88
        '
        'FourthCaption
        '
        Me.FourthCaption.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FourthCaption.Location = New System.Drawing.Point(83, 37)
        Me.FourthCaption.Name = "FourthCaption"
        Me.FourthCaption.Size = New System.Drawing.Size(35, 13)
        Me.FourthCaption.TabIndex = 87
        Me.FourthCaption.Text = "Lebar"
        '
        'SimpleButton
        '
        Me.SimpleButton.Image = ImageResources.GetBitmap410()
        Me.SimpleButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton.Location = New System.Drawing.Point(284, 195)
        Me.SimpleButton.Name = "SimpleButton"
        Me.SimpleButton.Size = New System.Drawing.Size(25, 20)
        Me.SimpleButton.TabIndex = 288
        Me.SimpleButton.TabStop = False
        Me.SimpleButton.Text = "SimpleButton"
        '
        'Group6
        '
        Me.Group6.Controls.Add(Me.WinLabel)
        Me.Group6.Controls.Add(Me.LookUpEdit2)
        Me.Group6.Controls.Add(Me.ColorEdit)
        Me.Group6.Controls.Add(Me.WinLabel2)
        Me.Group6.Controls.Add(Me.CheckEdit)
        Me.Group6.Controls.Add(Me.ColorEdit2)
        Me.Group6.Controls.Add(Me.WinLabel3)
        Me.Group6.Controls.Add(Me.ColorEdit3)
        Me.Group6.Controls.Add(Me.WinLabel4)
        Me.Group6.Controls.Add(Me.SpinEdit)
        Me.Group6.Controls.Add(Me.WinLabel5)
        Me.Group6.Controls.Add(Me.TextEdit7)
        Me.Group6.Controls.Add(Me.Label9)
        Me.Group6.Controls.Add(Me.TextEdit8)
        Me.Group6.Controls.Add(Me.Label10)
        Me.Group6.Location = New System.Drawing.Point(5, 24)
        Me.Group6.Name = "Group6"
        Me.Group6.Size = New System.Drawing.Size(273, 191)
        Me.Group6.TabIndex = 287
        Me.Group6.Text = "Panjang"
        '
        'WinLabel
        '
        Me.WinLabel.AutoSize = True
        Me.WinLabel.Location = New System.Drawing.Point(12, 165)
        Me.WinLabel.Name = "WinLabel"
        Me.WinLabel.Size = New System.Drawing.Size(97, 13)
        Me.WinLabel.TabIndex = 301
        Me.WinLabel.Text = "Berat di Timbangan"
        '
        'LookUpEdit2
        '
        Me.LookUpEdit2.Location = New System.Drawing.Point(113, 162)
        Me.LookUpEdit2.Name = "LookUpEdit2"
        Me.LookUpEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit2.Properties.NullText = ""
        Me.LookUpEdit2.Size = New System.Drawing.Size(142, 20)
        Me.LookUpEdit2.TabIndex = 300
        '
        'ColorEdit
        '
        Me.ColorEdit.EditValue = System.Drawing.Color.Transparent
        Me.ColorEdit.Location = New System.Drawing.Point(142, 90)
        Me.ColorEdit.Name = "ColorEdit"
        Me.ColorEdit.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColorEdit.Size = New System.Drawing.Size(113, 18)
        Me.ColorEdit.TabIndex = 288
        '
        'WinLabel2
        '
        Me.WinLabel2.AutoSize = True
        Me.WinLabel2.Location = New System.Drawing.Point(12, 92)
        Me.WinLabel2.Name = "WinLabel2"
        Me.WinLabel2.Size = New System.Drawing.Size(119, 13)
        Me.WinLabel2.TabIndex = 289
        Me.WinLabel2.Text = "Deskripsi Nama Produk"
        '
        'CheckEdit
        '
        Me.CheckEdit.Location = New System.Drawing.Point(12, 35)
        Me.CheckEdit.MenuManager = Me.BarManager
        Me.CheckEdit.Name = "CheckEdit"
        Me.CheckEdit.Properties.Caption = "Satuan"
        Me.CheckEdit.Size = New System.Drawing.Size(57, 19)
        Me.CheckEdit.TabIndex = 287
        '
        'ColorEdit2
        '
        Me.ColorEdit2.EditValue = System.Drawing.Color.Transparent
        Me.ColorEdit2.Location = New System.Drawing.Point(115, 138)
        Me.ColorEdit2.Name = "ColorEdit2"
        Me.ColorEdit2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ColorEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColorEdit2.Size = New System.Drawing.Size(140, 18)
        Me.ColorEdit2.TabIndex = 285
        '
        'WinLabel3
        '
        Me.WinLabel3.AutoSize = True
        Me.WinLabel3.Location = New System.Drawing.Point(12, 140)
        Me.WinLabel3.Name = "WinLabel3"
        Me.WinLabel3.Size = New System.Drawing.Size(94, 13)
        Me.WinLabel3.TabIndex = 286
        Me.WinLabel3.Text = "Teks 1"
        '
        'ColorEdit3
        '
        Me.ColorEdit3.EditValue = System.Drawing.Color.Transparent
        Me.ColorEdit3.Location = New System.Drawing.Point(115, 114)
        Me.ColorEdit3.Name = "ColorEdit3"
        Me.ColorEdit3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ColorEdit3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColorEdit3.Size = New System.Drawing.Size(140, 18)
        Me.ColorEdit3.TabIndex = 283
        '
        'WinLabel4
        '
        Me.WinLabel4.AutoSize = True
        Me.WinLabel4.Location = New System.Drawing.Point(12, 116)
        Me.WinLabel4.Name = "WinLabel4"
        Me.WinLabel4.Size = New System.Drawing.Size(94, 13)
        Me.WinLabel4.TabIndex = 284
        Me.WinLabel4.Text = "Teks 2"
        '
        'SpinEdit
        '
        Me.SpinEdit.EditValue = New Decimal(New Integer() {8, 0, 0, 0})
        Me.SpinEdit.Location = New System.Drawing.Point(211, 64)
        Me.SpinEdit.MenuManager = Me.BarManager
        Me.SpinEdit.Name = "SpinEdit"
        Me.SpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit.Properties.Mask.EditMask = "P"
        Me.SpinEdit.Size = New System.Drawing.Size(44, 20)
        Me.SpinEdit.TabIndex = 282
        '
        'WinLabel5
        '
        Me.WinLabel5.AutoSize = True
        Me.WinLabel5.Location = New System.Drawing.Point(12, 67)
        Me.WinLabel5.Name = "WinLabel5"
        Me.WinLabel5.Size = New System.Drawing.Size(128, 13)
        Me.WinLabel5.TabIndex = 281
        Me.WinLabel5.Text = "Ukuran (Roll / Cm / Yard)"
        '
        'TextEdit7
        '
        Me.TextEdit7.EditValue = "Yard"
        Me.TextEdit7.Location = New System.Drawing.Point(211, 34)
        Me.TextEdit7.Name = "TextEdit7"
        Me.TextEdit7.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit7.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit7.Properties.Mask.EditMask = "P"
        Me.TextEdit7.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit7.Size = New System.Drawing.Size(44, 20)
        Me.TextEdit7.TabIndex = 90
        '
        'Label9
        '
        Me.Label9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label9.Location = New System.Drawing.Point(178, 37)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(27, 13)
        Me.Label9.TabIndex = 89
        Me.Label9.Text = "Berat"
        '
        'TextEdit8
        '
        Me.TextEdit8.EditValue = "Roll / Panjang"
        Me.TextEdit8.Location = New System.Drawing.Point(124, 34)
        Me.TextEdit8.Name = "TextEdit8"
        Me.TextEdit8.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit8.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit8.Properties.Mask.EditMask = "P"
        Me.TextEdit8.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit8.Size = New System.Drawing.Size(40, 20)
        Me.TextEdit8.TabIndex = 88
        '
        'Label10
        '
        Me.Label10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label10.Location = New System.Drawing.Point(83, 37)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 13)
        Me.Label10.TabIndex = 87
        Me.Label10.Text = "Lebar"
        '
        'LookUpEdit
        '
        Me.LookUpEdit.Location = New System.Drawing.Point(149, 12)
        Me.LookUpEdit.MenuManager = Me.BarManager
        Me.LookUpEdit.Name = "LookUpEdit"
        Me.LookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit.Properties.DropDownRows = 10
        Me.LookUpEdit.Properties.NullText = ""
        Me.LookUpEdit.Size = New System.Drawing.Size(262, 20)
        Me.LookUpEdit.TabIndex = 296
        '
        'Label
        '
        Me.Label.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label.Location = New System.Drawing.Point(12, 15)
        Me.Label.Name = "Label"
        Me.Label.Size = New System.Drawing.Size(111, 13)
        Me.Label.TabIndex = 293
        Me.Label.Text = "Pajak Penerimaan"
        '
        'Label2
        '
        Me.Label2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 294
        Me.Label2.Text = "Nama 5"
        '
        'SearchLookUpEdit
        '
        Me.SearchLookUpEdit.EditValue = ""
        Me.SearchLookUpEdit.Location = New System.Drawing.Point(149, 38)
        Me.SearchLookUpEdit.Name = "SearchLookUpEdit"
        Me.SearchLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SearchLookUpEdit.Properties.NullText = ""
        Me.SearchLookUpEdit.Properties.View = Me.GridView
        Me.SearchLookUpEdit.Size = New System.Drawing.Size(262, 20)
        Me.SearchLookUpEdit.TabIndex = 295
        '
        'GridView
        '
        Me.GridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Group)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(693, 551)
        Me.TabPage2.Text = "Satuan"
        '
        'Group
        '
        Me.Group.Controls.Add(Me.TextEdit)
        Me.Group.Controls.Add(Me.Label3)
        Me.Group.Controls.Add(Me.TextEdit2)
        Me.Group.Controls.Add(Me.Label4)
        Me.Group.Controls.Add(Me.Group2)
        Me.Group.Controls.Add(Me.TextEdit5)
        Me.Group.Controls.Add(Me.Label7)
        Me.Group.Controls.Add(Me.TextEdit6)
        Me.Group.Controls.Add(Me.Label8)
        Me.Group.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Group.Location = New System.Drawing.Point(0, 0)
        Me.Group.Name = "Group"
        Me.Group.Size = New System.Drawing.Size(693, 551)
        Me.Group.TabIndex = 102
        Me.Group.Text = "Detail"
        '
        'TextEdit
        '
        Me.TextEdit.EditValue = "0"
        Me.TextEdit.Location = New System.Drawing.Point(367, 33)
        Me.TextEdit.Name = "TextEdit"
        Me.TextEdit.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit.Properties.Appearance.Options.UseFont = True
        Me.TextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit.Properties.Mask.EditMask = "P"
        Me.TextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit.Size = New System.Drawing.Size(51, 26)
        Me.TextEdit.TabIndex = 113
        '
        'Label3
        '
        Me.Label3.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label3.Location = New System.Drawing.Point(353, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(8, 16)
        Me.Label3.TabIndex = 112
        Me.Label3.Text = "x"
        '
        'TextEdit2
        '
        Me.TextEdit2.EditValue = "0"
        Me.TextEdit2.Location = New System.Drawing.Point(286, 33)
        Me.TextEdit2.Name = "TextEdit2"
        Me.TextEdit2.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit2.Properties.Appearance.Options.UseFont = True
        Me.TextEdit2.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit2.Properties.Mask.EditMask = "P"
        Me.TextEdit2.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit2.Size = New System.Drawing.Size(40, 26)
        Me.TextEdit2.TabIndex = 111
        '
        'Label4
        '
        Me.Label4.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label4.Location = New System.Drawing.Point(272, 39)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(8, 16)
        Me.Label4.TabIndex = 110
        Me.Label4.Text = "/"
        '
        'Group2
        '
        Me.Group2.Controls.Add(Me.Group3)
        Me.Group2.Controls.Add(Me.Group4)
        Me.Group2.Location = New System.Drawing.Point(12, 65)
        Me.Group2.Name = "Group2"
        Me.Group2.Size = New System.Drawing.Size(237, 169)
        Me.Group2.TabIndex = 108
        Me.Group2.Text = "Catatan"
        '
        'Group3
        '
        Me.Group3.Controls.Add(Me.Label5)
        Me.Group3.Controls.Add(Me.TextEdit3)
        Me.Group3.Location = New System.Drawing.Point(15, 92)
        Me.Group3.Name = "Group3"
        Me.Group3.Size = New System.Drawing.Size(213, 68)
        Me.Group3.TabIndex = 109
        Me.Group3.Text = "Pemasok"
        '
        'Label5
        '
        Me.Label5.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label5.Location = New System.Drawing.Point(10, 36)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 16)
        Me.Label5.TabIndex = 114
        Me.Label5.Text = "Jalan"
        '
        'TextEdit3
        '
        Me.TextEdit3.EditValue = ""
        Me.TextEdit3.Location = New System.Drawing.Point(127, 33)
        Me.TextEdit3.Name = "TextEdit3"
        Me.TextEdit3.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit3.Properties.Appearance.Options.UseFont = True
        Me.TextEdit3.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit3.Properties.Mask.EditMask = "P"
        Me.TextEdit3.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit3.Size = New System.Drawing.Size(56, 26)
        Me.TextEdit3.TabIndex = 115
        '
        'Group4
        '
        Me.Group4.Controls.Add(Me.Label6)
        Me.Group4.Controls.Add(Me.TextEdit4)
        Me.Group4.Location = New System.Drawing.Point(14, 27)
        Me.Group4.Name = "Group4"
        Me.Group4.Size = New System.Drawing.Size(214, 59)
        Me.Group4.TabIndex = 108
        Me.Group4.Text = "Pajak Penerimaan"
        '
        'Label6
        '
        Me.Label6.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label6.Location = New System.Drawing.Point(11, 30)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 16)
        Me.Label6.TabIndex = 110
        Me.Label6.Text = "Jalan"
        '
        'TextEdit4
        '
        Me.TextEdit4.EditValue = "0"
        Me.TextEdit4.Location = New System.Drawing.Point(128, 27)
        Me.TextEdit4.Name = "TextEdit4"
        Me.TextEdit4.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit4.Properties.Appearance.Options.UseFont = True
        Me.TextEdit4.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit4.Properties.Mask.EditMask = "P"
        Me.TextEdit4.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit4.Size = New System.Drawing.Size(55, 26)
        Me.TextEdit4.TabIndex = 111
        '
        'TextEdit5
        '
        Me.TextEdit5.EditValue = "0"
        Me.TextEdit5.Location = New System.Drawing.Point(184, 33)
        Me.TextEdit5.Name = "TextEdit5"
        Me.TextEdit5.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit5.Properties.Appearance.Options.UseFont = True
        Me.TextEdit5.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit5.Properties.Mask.EditMask = "P"
        Me.TextEdit5.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit5.Size = New System.Drawing.Size(56, 26)
        Me.TextEdit5.TabIndex = 94
        '
        'Label7
        '
        Me.Label7.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label7.Location = New System.Drawing.Point(141, 36)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 16)
        Me.Label7.TabIndex = 93
        Me.Label7.Text = "Berat"
        '
        'TextEdit6
        '
        Me.TextEdit6.EditValue = "0"
        Me.TextEdit6.Location = New System.Drawing.Point(68, 33)
        Me.TextEdit6.Name = "TextEdit6"
        Me.TextEdit6.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextEdit6.Properties.Appearance.Options.UseFont = True
        Me.TextEdit6.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit6.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEdit6.Properties.Mask.EditMask = "P"
        Me.TextEdit6.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit6.Size = New System.Drawing.Size(56, 26)
        Me.TextEdit6.TabIndex = 92
        '
        'Label8
        '
        Me.Label8.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label8.Location = New System.Drawing.Point(12, 36)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 16)
        Me.Label8.TabIndex = 91
        Me.Label8.Text = "Lebar"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.SimpleButton4)
        Me.TabPage3.Controls.Add(Me.FirstGroup)
        Me.TabPage3.Controls.Add(Me.SecondGroup)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(693, 551)
        Me.TabPage3.Text = "Pemasok"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Image = ImageResources.GetBitmap410()
        Me.SimpleButton4.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton4.Location = New System.Drawing.Point(282, 168)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(25, 20)
        Me.SimpleButton4.TabIndex = 289
        Me.SimpleButton4.TabStop = False
        Me.SimpleButton4.Text = "SimpleButton4"
        '
        'FirstGroup
        '
        Me.FirstGroup.Controls.Add(Me.FirstLabel)
        Me.FirstGroup.Controls.Add(Me.FirstLookUp)
        Me.FirstGroup.Controls.Add(Me.FirstColorPicker)
        Me.FirstGroup.Controls.Add(Me.SecondLabel)
        Me.FirstGroup.Controls.Add(Me.FirstCheckBox)
        Me.FirstGroup.Controls.Add(Me.SecondColorPicker)
        Me.FirstGroup.Controls.Add(Me.ThirdLabel)
        Me.FirstGroup.Controls.Add(Me.ThirdColorPicker)
        Me.FirstGroup.Controls.Add(Me.FourthLabel)
        Me.FirstGroup.Controls.Add(Me.FirstSpinner)
        Me.FirstGroup.Controls.Add(Me.FifthLabel)
        Me.FirstGroup.Controls.Add(Me.FirstTextBox)
        Me.FirstGroup.Controls.Add(Me.FirstCaption)
        Me.FirstGroup.Controls.Add(Me.SecondTextBox)
        Me.FirstGroup.Controls.Add(Me.SecondCaption)
        Me.FirstGroup.Location = New System.Drawing.Point(3, 3)
        Me.FirstGroup.Name = "FirstGroup"
        Me.FirstGroup.Size = New System.Drawing.Size(273, 191)
        Me.FirstGroup.TabIndex = 288
        Me.FirstGroup.Text = "Pengaturan"
        '
        'FirstLabel
        '
        Me.FirstLabel.AutoSize = True
        Me.FirstLabel.Location = New System.Drawing.Point(12, 165)
        Me.FirstLabel.Name = "FirstLabel"
        Me.FirstLabel.Size = New System.Drawing.Size(97, 13)
        Me.FirstLabel.TabIndex = 301
        Me.FirstLabel.Text = "Berat di Timbangan"
        '
        'FirstLookUp
        '
        Me.FirstLookUp.Location = New System.Drawing.Point(113, 162)
        Me.FirstLookUp.Name = "FirstLookUp"
        Me.FirstLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FirstLookUp.Properties.NullText = ""
        Me.FirstLookUp.Size = New System.Drawing.Size(142, 20)
        Me.FirstLookUp.TabIndex = 300
        '
        'FirstColorPicker
        '
        Me.FirstColorPicker.EditValue = System.Drawing.Color.Transparent
        Me.FirstColorPicker.Location = New System.Drawing.Point(142, 90)
        Me.FirstColorPicker.Name = "FirstColorPicker"
        Me.FirstColorPicker.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.FirstColorPicker.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FirstColorPicker.Size = New System.Drawing.Size(113, 18)
        Me.FirstColorPicker.TabIndex = 288
        '
        'SecondLabel
        '
        Me.SecondLabel.AutoSize = True
        Me.SecondLabel.Location = New System.Drawing.Point(12, 92)
        Me.SecondLabel.Name = "SecondLabel"
        Me.SecondLabel.Size = New System.Drawing.Size(119, 13)
        Me.SecondLabel.TabIndex = 289
        Me.SecondLabel.Text = "Deskripsi Nama Produk"
        '
        'FirstCheckBox
        '
        Me.FirstCheckBox.Location = New System.Drawing.Point(12, 35)
        Me.FirstCheckBox.MenuManager = Me.BarManager
        Me.FirstCheckBox.Name = "FirstCheckBox"
        Me.FirstCheckBox.Properties.Caption = "Satuan"
        Me.FirstCheckBox.Size = New System.Drawing.Size(57, 19)
        Me.FirstCheckBox.TabIndex = 287
        '
        'SecondColorPicker
        '
        Me.SecondColorPicker.EditValue = System.Drawing.Color.Transparent
        Me.SecondColorPicker.Location = New System.Drawing.Point(115, 138)
        Me.SecondColorPicker.Name = "SecondColorPicker"
        Me.SecondColorPicker.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SecondColorPicker.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondColorPicker.Size = New System.Drawing.Size(140, 18)
        Me.SecondColorPicker.TabIndex = 285
        '
        'ThirdLabel
        '
        Me.ThirdLabel.AutoSize = True
        Me.ThirdLabel.Location = New System.Drawing.Point(12, 140)
        Me.ThirdLabel.Name = "ThirdLabel"
        Me.ThirdLabel.Size = New System.Drawing.Size(94, 13)
        Me.ThirdLabel.TabIndex = 286
        Me.ThirdLabel.Text = "Teks 1"
        '
        'ThirdColorPicker
        '
        Me.ThirdColorPicker.EditValue = System.Drawing.Color.Transparent
        Me.ThirdColorPicker.Location = New System.Drawing.Point(115, 114)
        Me.ThirdColorPicker.Name = "ThirdColorPicker"
        Me.ThirdColorPicker.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ThirdColorPicker.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ThirdColorPicker.Size = New System.Drawing.Size(140, 18)
        Me.ThirdColorPicker.TabIndex = 283
        '
        'FourthLabel
        '
        Me.FourthLabel.AutoSize = True
        Me.FourthLabel.Location = New System.Drawing.Point(12, 116)
        Me.FourthLabel.Name = "FourthLabel"
        Me.FourthLabel.Size = New System.Drawing.Size(94, 13)
        Me.FourthLabel.TabIndex = 284
        Me.FourthLabel.Text = "Teks 2"
        '
        'FirstSpinner
        '
        Me.FirstSpinner.EditValue = New Decimal(New Integer() {8, 0, 0, 0})
        Me.FirstSpinner.Location = New System.Drawing.Point(211, 64)
        Me.FirstSpinner.MenuManager = Me.BarManager
        Me.FirstSpinner.Name = "FirstSpinner"
        Me.FirstSpinner.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.FirstSpinner.Properties.Mask.EditMask = "P"
        Me.FirstSpinner.Size = New System.Drawing.Size(44, 20)
        Me.FirstSpinner.TabIndex = 282
        '
        'FifthLabel
        '
        Me.FifthLabel.AutoSize = True
        Me.FifthLabel.Location = New System.Drawing.Point(12, 67)
        Me.FifthLabel.Name = "FifthLabel"
        Me.FifthLabel.Size = New System.Drawing.Size(128, 13)
        Me.FifthLabel.TabIndex = 281
        Me.FifthLabel.Text = "Ukuran (Roll / Cm / Yard)"
        '
        'FirstTextBox
        '
        Me.FirstTextBox.EditValue = "Yard"
        Me.FirstTextBox.Location = New System.Drawing.Point(211, 34)
        Me.FirstTextBox.Name = "FirstTextBox"
        Me.FirstTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.FirstTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FirstTextBox.Properties.Mask.EditMask = "P"
        Me.FirstTextBox.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.FirstTextBox.Size = New System.Drawing.Size(44, 20)
        Me.FirstTextBox.TabIndex = 90
        '
        'FirstCaption
        '
        Me.FirstCaption.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FirstCaption.Location = New System.Drawing.Point(178, 37)
        Me.FirstCaption.Name = "FirstCaption"
        Me.FirstCaption.Size = New System.Drawing.Size(27, 13)
        Me.FirstCaption.TabIndex = 89
        Me.FirstCaption.Text = "Berat"
        '
        'SecondTextBox
        '
        Me.SecondTextBox.EditValue = "Roll / Panjang"
        Me.SecondTextBox.Location = New System.Drawing.Point(124, 34)
        Me.SecondTextBox.Name = "SecondTextBox"
        Me.SecondTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.SecondTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SecondTextBox.Properties.Mask.EditMask = "P"
        Me.SecondTextBox.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.SecondTextBox.Size = New System.Drawing.Size(40, 20)
        Me.SecondTextBox.TabIndex = 88
        '
        'SecondCaption
        '
        Me.SecondCaption.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SecondCaption.Location = New System.Drawing.Point(83, 37)
        Me.SecondCaption.Name = "SecondCaption"
        Me.SecondCaption.Size = New System.Drawing.Size(35, 13)
        Me.SecondCaption.TabIndex = 87
        Me.SecondCaption.Text = "Lebar"
        '
        'SecondGroup
        '
        Me.SecondGroup.Controls.Add(Me.FifthCaption)
        Me.SecondGroup.Controls.Add(Me.ThirdLookUp)
        Me.SecondGroup.Location = New System.Drawing.Point(3, 200)
        Me.SecondGroup.Name = "SecondGroup"
        Me.SecondGroup.Size = New System.Drawing.Size(346, 63)
        Me.SecondGroup.TabIndex = 0
        Me.SecondGroup.Text = "Pilihan"
        '
        'FifthCaption
        '
        Me.FifthCaption.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FifthCaption.Location = New System.Drawing.Point(15, 36)
        Me.FifthCaption.Name = "FifthCaption"
        Me.FifthCaption.Size = New System.Drawing.Size(85, 13)
        Me.FifthCaption.TabIndex = 569
        Me.FifthCaption.Text = "Keterangan"
        '
        'ThirdLookUp
        '
        Me.ThirdLookUp.EnterMoveNextControl = True
        Me.ThirdLookUp.Location = New System.Drawing.Point(142, 33)
        Me.ThirdLookUp.Name = "ThirdLookUp"
        Me.ThirdLookUp.Properties.BestFitRowCount = 100
        Me.ThirdLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ThirdLookUp.Properties.DropDownRows = 9
        Me.ThirdLookUp.Properties.NullText = ""
        Me.ThirdLookUp.Properties.ValidateOnEnterKey = True
        Me.ThirdLookUp.Size = New System.Drawing.Size(187, 20)
        Me.ThirdLookUp.TabIndex = 568
        '
        'OptionsForm4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(699, 673)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "OptionsForm4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form Produk"
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.TabPage.ResumeLayout(False)
        Me.TabPage.PerformLayout()
        CType(Me.FourthGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FourthGroup.ResumeLayout(False)
        Me.FourthGroup.PerformLayout()
        CType(Me.TextEdit13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdCheckBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdSpinner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FifthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FourthLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Group7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group7.ResumeLayout(False)
        Me.Group7.PerformLayout()
        CType(Me.TextEdit9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Group5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group5.ResumeLayout(False)
        CType(Me.ThirdGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ThirdGroup.ResumeLayout(False)
        Me.ThirdGroup.PerformLayout()
        CType(Me.SecondLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FourthColorPicker.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondCheckBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FifthColorPicker.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SixthColorPicker.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondSpinner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FourthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Group6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group6.ResumeLayout(False)
        Me.Group6.PerformLayout()
        CType(Me.LookUpEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.Group, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group.ResumeLayout(False)
        Me.Group.PerformLayout()
        CType(Me.TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Group2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group2.ResumeLayout(False)
        CType(Me.Group3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group3.ResumeLayout(False)
        Me.Group3.PerformLayout()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Group4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group4.ResumeLayout(False)
        Me.Group4.PerformLayout()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.FirstGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FirstGroup.ResumeLayout(False)
        Me.FirstGroup.PerformLayout()
        CType(Me.FirstLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstColorPicker.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstCheckBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondColorPicker.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdColorPicker.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstSpinner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondGroup.ResumeLayout(False)
        Me.SecondGroup.PerformLayout()
        CType(Me.ThirdLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents TabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TextEdit13 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WinLabel9 As System.Windows.Forms.Label
    Friend WithEvents WinLabel8 As System.Windows.Forms.Label
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar As DevExpress.XtraBars.Bar
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEdit12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SpinEdit4 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SpinEdit3 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents CheckEdit3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Group7 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TextEdit9 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ColorEdit4 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents WinLabel6 As System.Windows.Forms.Label
    Friend WithEvents CheckEdit2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SpinEdit2 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents WinLabel7 As System.Windows.Forms.Label
    Friend WithEvents TextEdit11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Group5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Group6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents WinLabel As System.Windows.Forms.Label
    Friend WithEvents LookUpEdit2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ColorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents WinLabel2 As System.Windows.Forms.Label
    Friend WithEvents CheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColorEdit2 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents WinLabel3 As System.Windows.Forms.Label
    Friend WithEvents ColorEdit3 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents WinLabel4 As System.Windows.Forms.Label
    Friend WithEvents SpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents WinLabel5 As System.Windows.Forms.Label
    Friend WithEvents TextEdit7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit8 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchLookUpEdit As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Group As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Group2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Group3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Group4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
End Class
