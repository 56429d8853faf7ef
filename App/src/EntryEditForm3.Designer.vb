<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EntryEditForm3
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
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EntryEditForm3))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.HiddenBar = New DevExpress.XtraBars.Bar()
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CloseItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.SearchGroup = New DevExpress.XtraEditors.GroupControl()
        Me.OpenHostButton = New DevExpress.XtraEditors.SimpleButton()
        Me.UpperEdit = New DevExpress.XtraEditors.TextEdit()
        Me.UpperLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TrimUpperButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LowerEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LowerLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TrimLowerButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RecordLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FillDetailButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DetailEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EditDetailsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DetailLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NotesEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FooterLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SearchGroup.SuspendLayout()
        CType(Me.UpperEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LowerEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RecordLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsGroup.SuspendLayout()
        CType(Me.DetailEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotesEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainBarManager
        '
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.HiddenBar, Me.MainMenuBar, Me.StatusBar})
        Me.MainBarManager.DockControls.Add(Me.TopDock)
        Me.MainBarManager.DockControls.Add(Me.BottomDock)
        Me.MainBarManager.DockControls.Add(Me.LeftDock)
        Me.MainBarManager.DockControls.Add(Me.RightDock)
        Me.MainBarManager.Form = Me
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.SaveItem, Me.CloseItem})
        Me.MainBarManager.MainMenu = Me.MainMenuBar
        Me.MainBarManager.MaxItemId = 2
        Me.MainBarManager.StatusBar = Me.StatusBar
        '
        'HiddenBar
        '
        Me.HiddenBar.BarName = "Custom 3"
        Me.HiddenBar.DockCol = 0
        Me.HiddenBar.DockRow = 1
        Me.HiddenBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.HiddenBar.Text = "Custom 3"
        Me.HiddenBar.Visible = False
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Main menu"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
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
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CloseItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status bar"
        '
        'SaveItem
        '
        Me.SaveItem.Caption = "Cari Pelanggan"
        Me.SaveItem.Id = 0
        Me.SaveItem.ImageOptions.Image = ImageResources.BitmapResource011()
        Me.SaveItem.Name = "SaveItem"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CloseItem
        '
        Me.CloseItem.Caption = "Baru"
        Me.CloseItem.Id = 1
        Me.CloseItem.ImageOptions.Image = ImageResources.GetBitmap0142()
        Me.CloseItem.Name = "CloseItem"
        Me.CloseItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.MainBarManager
        Me.TopDock.Size = New System.Drawing.Size(524, 41)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 420)
        Me.BottomDock.Manager = Me.MainBarManager
        Me.BottomDock.Size = New System.Drawing.Size(524, 26)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 41)
        Me.LeftDock.Manager = Me.MainBarManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 379)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(524, 41)
        Me.RightDock.Manager = Me.MainBarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 379)
        '
        'SearchGroup
        '
        Me.SearchGroup.Controls.Add(Me.OpenHostButton)
        Me.SearchGroup.Controls.Add(Me.UpperEdit)
        Me.SearchGroup.Controls.Add(Me.UpperLabel)
        Me.SearchGroup.Controls.Add(Me.TrimUpperButton)
        Me.SearchGroup.Controls.Add(Me.LowerEdit)
        Me.SearchGroup.Controls.Add(Me.LowerLabel)
        Me.SearchGroup.Controls.Add(Me.TrimLowerButton)
        Me.SearchGroup.Location = New System.Drawing.Point(12, 57)
        Me.SearchGroup.Name = "SearchGroup"
        Me.SearchGroup.Size = New System.Drawing.Size(496, 110)
        Me.SearchGroup.TabIndex = 291
        Me.SearchGroup.Text = "Detail Pelanggan"
        '
        'OpenHostButton
        '
        Me.OpenHostButton.ImageOptions.Image = ImageResources.BitmapResource078()
        Me.OpenHostButton.Location = New System.Drawing.Point(141, 74)
        Me.OpenHostButton.Name = "OpenHostButton"
        Me.OpenHostButton.Size = New System.Drawing.Size(145, 31)
        Me.OpenHostButton.TabIndex = 293
        Me.OpenHostButton.Text = "Kelompok Referensi"
        '
        'UpperEdit
        '
        Me.UpperEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpperEdit.Location = New System.Drawing.Point(141, 50)
        Me.UpperEdit.MenuManager = Me.MainBarManager
        Me.UpperEdit.Name = "UpperEdit"
        Me.UpperEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.UpperEdit.Size = New System.Drawing.Size(327, 20)
        Me.UpperEdit.TabIndex = 290
        '
        'UpperLabel
        '
        Me.UpperLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.UpperLabel.Appearance.Options.UseForeColor = True
        Me.UpperLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.UpperLabel.Location = New System.Drawing.Point(10, 53)
        Me.UpperLabel.Name = "UpperLabel"
        Me.UpperLabel.Size = New System.Drawing.Size(121, 13)
        Me.UpperLabel.TabIndex = 292
        Me.UpperLabel.Text = "Kelompok Referensi :"
        '
        'TrimUpperButton
        '
        Me.TrimUpperButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrimUpperButton.Location = New System.Drawing.Point(468, 50)
        Me.TrimUpperButton.Name = "TrimUpperButton"
        Me.TrimUpperButton.Size = New System.Drawing.Size(23, 19)
        Me.TrimUpperButton.TabIndex = 291
        Me.TrimUpperButton.Text = "*"
        '
        'LowerEdit
        '
        Me.LowerEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LowerEdit.Location = New System.Drawing.Point(141, 24)
        Me.LowerEdit.MenuManager = Me.MainBarManager
        Me.LowerEdit.Name = "LowerEdit"
        Me.LowerEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.LowerEdit.Size = New System.Drawing.Size(327, 20)
        Me.LowerEdit.TabIndex = 287
        '
        'LowerLabel
        '
        Me.LowerLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LowerLabel.Appearance.Options.UseForeColor = True
        Me.LowerLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LowerLabel.Location = New System.Drawing.Point(10, 27)
        Me.LowerLabel.Name = "LowerLabel"
        Me.LowerLabel.Size = New System.Drawing.Size(124, 13)
        Me.LowerLabel.TabIndex = 289
        Me.LowerLabel.Text = "Nama Pelanggan :"
        '
        'TrimLowerButton
        '
        Me.TrimLowerButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrimLowerButton.Location = New System.Drawing.Point(468, 24)
        Me.TrimLowerButton.Name = "TrimLowerButton"
        Me.TrimLowerButton.Size = New System.Drawing.Size(23, 19)
        Me.TrimLowerButton.TabIndex = 288
        Me.TrimLowerButton.Text = "*"
        '
        'RecordLookUp
        '
        Me.RecordLookUp.Location = New System.Drawing.Point(153, 173)
        Me.RecordLookUp.MenuManager = Me.MainBarManager
        Me.RecordLookUp.Name = "RecordLookUp"
        Me.RecordLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RecordLookUp.Properties.DropDownRows = 10
        Me.RecordLookUp.Properties.NullText = String.Empty
        Me.RecordLookUp.Size = New System.Drawing.Size(228, 20)
        Me.RecordLookUp.TabIndex = 296
        '
        'LookUpLabel
        '
        Me.LookUpLabel.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LookUpLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LookUpLabel.Appearance.Options.UseFont = True
        Me.LookUpLabel.Appearance.Options.UseForeColor = True
        Me.LookUpLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LookUpLabel.Location = New System.Drawing.Point(24, 176)
        Me.LookUpLabel.Name = "LookUpLabel"
        Me.LookUpLabel.Size = New System.Drawing.Size(41, 13)
        Me.LookUpLabel.TabIndex = 295
        Me.LookUpLabel.Text = "Cabang"
        '
        'ApplyButton
        '
        Me.ApplyButton.ImageOptions.Image = ImageResources.GetBitmap1215()
        Me.ApplyButton.Location = New System.Drawing.Point(387, 173)
        Me.ApplyButton.Name = "ApplyButton"
        Me.ApplyButton.Size = New System.Drawing.Size(122, 20)
        Me.ApplyButton.TabIndex = 294
        Me.ApplyButton.Text = "Lihat Semua"
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Controls.Add(Me.FillDetailButton)
        Me.DetailsGroup.Controls.Add(Me.BrowseButton)
        Me.DetailsGroup.Controls.Add(Me.DetailEdit)
        Me.DetailsGroup.Controls.Add(Me.EditDetailsButton)
        Me.DetailsGroup.Controls.Add(Me.DetailLabel)
        Me.DetailsGroup.Location = New System.Drawing.Point(12, 199)
        Me.DetailsGroup.Name = "DetailsGroup"
        Me.DetailsGroup.Size = New System.Drawing.Size(369, 146)
        Me.DetailsGroup.TabIndex = 298
        Me.DetailsGroup.Text = "Pusat Pengiriman Pembelian"
        '
        'FillDetailButton
        '
        Me.FillDetailButton.ImageOptions.Image = ImageResources.FillDetailImage()
        Me.FillDetailButton.Location = New System.Drawing.Point(340, 45)
        Me.FillDetailButton.Name = "FillDetailButton"
        Me.FillDetailButton.Size = New System.Drawing.Size(24, 20)
        Me.FillDetailButton.TabIndex = 298
        Me.FillDetailButton.Text = "..."
        Me.FillDetailButton.ToolTip = "Masukkan alamat yang ingin dicari di google maps"
        '
        'BrowseButton
        '
        Me.BrowseButton.ImageOptions.Image = ImageResources.BitmapResource102()
        Me.BrowseButton.Location = New System.Drawing.Point(10, 108)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(197, 31)
        Me.BrowseButton.TabIndex = 297
        Me.BrowseButton.Text = "Cari Geolokasi"
        '
        'DetailEdit
        '
        Me.DetailEdit.Location = New System.Drawing.Point(10, 45)
        Me.DetailEdit.MenuManager = Me.MainBarManager
        Me.DetailEdit.Name = "DetailEdit"
        Me.DetailEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DetailEdit.Size = New System.Drawing.Size(329, 20)
        ToolTipTitleItem1.Text = "Masukkan Geolokasi"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Masukkan Geolokasi"
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Format: lintang, bujur"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.DetailEdit.SuperTip = SuperToolTip1
        Me.DetailEdit.TabIndex = 295
        '
        'EditDetailsButton
        '
        Me.EditDetailsButton.ImageOptions.Image = ImageResources.BitmapResource102()
        Me.EditDetailsButton.Location = New System.Drawing.Point(10, 71)
        Me.EditDetailsButton.Name = "EditDetailsButton"
        Me.EditDetailsButton.Size = New System.Drawing.Size(197, 31)
        ToolTipTitleItem3.Text = "Pilih Dari Google Maps"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("ToolTipItem2.Text")
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.EditDetailsButton.SuperTip = SuperToolTip2
        Me.EditDetailsButton.TabIndex = 294
        Me.EditDetailsButton.Text = "Pilih Geolokasi"
        '
        'DetailLabel
        '
        Me.DetailLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.DetailLabel.Appearance.Options.UseForeColor = True
        Me.DetailLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.DetailLabel.Location = New System.Drawing.Point(10, 26)
        Me.DetailLabel.Name = "DetailLabel"
        Me.DetailLabel.Size = New System.Drawing.Size(329, 13)
        Me.DetailLabel.TabIndex = 296
        Me.DetailLabel.Text = "Geolokasi"
        '
        'NotesEdit
        '
        Me.NotesEdit.Location = New System.Drawing.Point(22, 387)
        Me.NotesEdit.MenuManager = Me.MainBarManager
        Me.NotesEdit.Name = "NotesEdit"
        Me.NotesEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NotesEdit.Size = New System.Drawing.Size(329, 20)
        ToolTipTitleItem4.Text = "Pilih Dari Google Maps"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Masukkan Geolokasi"
        ToolTipTitleItem5.LeftIndent = 6
        ToolTipTitleItem5.Text = "Format: lintang, bujur"
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        Me.NotesEdit.SuperTip = SuperToolTip3
        Me.NotesEdit.TabIndex = 303
        '
        'FooterLabel
        '
        Me.FooterLabel.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FooterLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.FooterLabel.Appearance.Options.UseFont = True
        Me.FooterLabel.Appearance.Options.UseForeColor = True
        Me.FooterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FooterLabel.Location = New System.Drawing.Point(24, 368)
        Me.FooterLabel.Name = "FooterLabel"
        Me.FooterLabel.Size = New System.Drawing.Size(232, 13)
        Me.FooterLabel.TabIndex = 304
        Me.FooterLabel.Text = "Kode Google Map :"
        '
        'EntryEditForm3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(524, 446)
        Me.Controls.Add(Me.FooterLabel)
        Me.Controls.Add(Me.NotesEdit)
        Me.Controls.Add(Me.DetailsGroup)
        Me.Controls.Add(Me.RecordLookUp)
        Me.Controls.Add(Me.LookUpLabel)
        Me.Controls.Add(Me.ApplyButton)
        Me.Controls.Add(Me.SearchGroup)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject("EntryEditForm3.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EntryEditForm3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lihat Daftar Pelanggan"
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SearchGroup.ResumeLayout(False)
        Me.SearchGroup.PerformLayout()
        CType(Me.UpperEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LowerEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RecordLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsGroup.ResumeLayout(False)
        Me.DetailsGroup.PerformLayout()
        CType(Me.DetailEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotesEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents HiddenBar As DevExpress.XtraBars.Bar
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CloseItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DetailsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FillDetailButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DetailEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EditDetailsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DetailLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RecordLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUpLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SearchGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OpenHostButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UpperEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UpperLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TrimUpperButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LowerEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LowerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TrimLowerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FooterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NotesEdit As DevExpress.XtraEditors.TextEdit
End Class
