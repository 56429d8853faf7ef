<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ExportForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExportForm))
        Me.ItemManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.HiddenBar = New DevExpress.XtraBars.Bar()
        Me.MenuBar = New DevExpress.XtraBars.Bar()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.ExportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CloseItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.ExportPage = New DevExpress.XtraTab.XtraTabPage()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.Cell6Row4 = New DevExpress.XtraEditors.TextEdit()
        Me.Cell5Row4 = New DevExpress.XtraEditors.TextEdit()
        Me.Cell4Row4 = New DevExpress.XtraEditors.TextEdit()
        Me.Cell6Row3 = New DevExpress.XtraEditors.TextEdit()
        Me.Cell5Row3 = New DevExpress.XtraEditors.TextEdit()
        Me.Cell4Row3 = New DevExpress.XtraEditors.TextEdit()
        Me.Cell6Row2 = New DevExpress.XtraEditors.TextEdit()
        Me.Cell5Row2 = New DevExpress.XtraEditors.TextEdit()
        Me.HeaderCol6 = New DevExpress.XtraEditors.LabelControl()
        Me.HeaderCol56 = New DevExpress.XtraEditors.LabelControl()
        Me.HeaderCol5 = New DevExpress.XtraEditors.LabelControl()
        Me.Cell4Row2 = New DevExpress.XtraEditors.TextEdit()
        Me.Cell3Row4 = New DevExpress.XtraEditors.TextEdit()
        Me.Cell2Row4 = New DevExpress.XtraEditors.TextEdit()
        Me.Cell1Row4 = New DevExpress.XtraEditors.TextEdit()
        Me.Cell3Row3 = New DevExpress.XtraEditors.TextEdit()
        Me.Cell2Row3 = New DevExpress.XtraEditors.TextEdit()
        Me.Cell1Row3 = New DevExpress.XtraEditors.TextEdit()
        Me.Cell3Row2 = New DevExpress.XtraEditors.TextEdit()
        Me.Cell2Row2 = New DevExpress.XtraEditors.TextEdit()
        Me.NotesLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.HeaderCol3 = New DevExpress.XtraEditors.LabelControl()
        Me.HeaderCol2 = New DevExpress.XtraEditors.LabelControl()
        Me.HeaderCol1 = New DevExpress.XtraEditors.LabelControl()
        Me.FileLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PageLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TitleRight = New DevExpress.XtraEditors.LabelControl()
        Me.TitleLeft = New DevExpress.XtraEditors.LabelControl()
        Me.PathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.Cell7Row4 = New DevExpress.XtraEditors.TextEdit()
        Me.Cell7Row3 = New DevExpress.XtraEditors.TextEdit()
        Me.Cell7Row2 = New DevExpress.XtraEditors.TextEdit()
        Me.CaptionLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.ItemManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabs.SuspendLayout()
        Me.ExportPage.SuspendLayout()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.Cell6Row4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cell5Row4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cell4Row4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cell6Row3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cell5Row3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cell4Row3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cell6Row2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cell5Row2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cell4Row2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cell3Row4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cell2Row4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cell1Row4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cell3Row3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cell2Row3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cell1Row3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cell3Row2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cell2Row2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cell7Row4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cell7Row3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cell7Row2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ItemManager
        '
        Me.ItemManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.HiddenBar, Me.MenuBar, Me.StatusBar})
        Me.ItemManager.DockControls.Add(Me.TopDock)
        Me.ItemManager.DockControls.Add(Me.BottomDock)
        Me.ItemManager.DockControls.Add(Me.LeftDock)
        Me.ItemManager.DockControls.Add(Me.RightDock)
        Me.ItemManager.Form = Me
        Me.ItemManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ExportItem, Me.CloseItem})
        Me.ItemManager.MainMenu = Me.MenuBar
        Me.ItemManager.MaxItemId = 6
        Me.ItemManager.StatusBar = Me.StatusBar
        '
        'HiddenBar
        '
        Me.HiddenBar.BarName = "Araçlar"
        Me.HiddenBar.DockCol = 0
        Me.HiddenBar.DockRow = 1
        Me.HiddenBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.HiddenBar.OptionsBar.AllowQuickCustomization = False
        Me.HiddenBar.OptionsBar.DrawDragBorder = False
        Me.HiddenBar.Text = "Araçlar"
        Me.HiddenBar.Visible = False
        '
        'MenuBar
        '
        Me.MenuBar.BarName = "Ana menü"
        Me.MenuBar.DockCol = 0
        Me.MenuBar.DockRow = 0
        Me.MenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MenuBar.OptionsBar.DrawDragBorder = False
        Me.MenuBar.OptionsBar.MultiLine = True
        Me.MenuBar.OptionsBar.UseWholeRow = True
        Me.MenuBar.Text = "Ana menü"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Durum çubuğu"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ExportItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CloseItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Durum çubuğu"
        '
        'ExportItem
        '
        Me.ExportItem.Caption = "Restore"
        Me.ExportItem.Id = 0
        Me.ExportItem.ImageOptions.Image = ImageResources.BitmapResource011
        Me.ExportItem.Name = "ExportItem"
        Me.ExportItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CloseItem
        '
        Me.CloseItem.Caption = "Çıkış"
        Me.CloseItem.Id = 5
        Me.CloseItem.ImageOptions.Image = ImageResources.GetBitmap0142()
        Me.CloseItem.Name = "CloseItem"
        Me.CloseItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.ItemManager
        Me.TopDock.Size = New System.Drawing.Size(530, 41)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 442)
        Me.BottomDock.Manager = Me.ItemManager
        Me.BottomDock.Size = New System.Drawing.Size(530, 26)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 41)
        Me.LeftDock.Manager = Me.ItemManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 401)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(530, 41)
        Me.RightDock.Manager = Me.ItemManager
        Me.RightDock.Size = New System.Drawing.Size(0, 401)
        '
        'MainTabs
        '
        Me.MainTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabs.Location = New System.Drawing.Point(0, 41)
        Me.MainTabs.Name = "MainTabs"
        Me.MainTabs.SelectedTabPage = Me.ExportPage
        Me.MainTabs.Size = New System.Drawing.Size(530, 401)
        Me.MainTabs.TabIndex = 4
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.ExportPage})
        '
        'ExportPage
        '
        Me.ExportPage.Controls.Add(Me.OptionsGroup)
        Me.ExportPage.Name = "ExportPage"
        Me.ExportPage.Size = New System.Drawing.Size(528, 376)
        Me.ExportPage.Text = "Geri Yüklenecek Dosya Bulunuyor..."
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionsGroup.Controls.Add(Me.CaptionLabel)
        Me.OptionsGroup.Controls.Add(Me.Cell7Row4)
        Me.OptionsGroup.Controls.Add(Me.Cell7Row3)
        Me.OptionsGroup.Controls.Add(Me.Cell7Row2)
        Me.OptionsGroup.Controls.Add(Me.Cell6Row4)
        Me.OptionsGroup.Controls.Add(Me.Cell5Row4)
        Me.OptionsGroup.Controls.Add(Me.Cell4Row4)
        Me.OptionsGroup.Controls.Add(Me.Cell6Row3)
        Me.OptionsGroup.Controls.Add(Me.Cell5Row3)
        Me.OptionsGroup.Controls.Add(Me.Cell4Row3)
        Me.OptionsGroup.Controls.Add(Me.Cell6Row2)
        Me.OptionsGroup.Controls.Add(Me.Cell5Row2)
        Me.OptionsGroup.Controls.Add(Me.HeaderCol6)
        Me.OptionsGroup.Controls.Add(Me.HeaderCol56)
        Me.OptionsGroup.Controls.Add(Me.HeaderCol5)
        Me.OptionsGroup.Controls.Add(Me.Cell4Row2)
        Me.OptionsGroup.Controls.Add(Me.Cell3Row4)
        Me.OptionsGroup.Controls.Add(Me.Cell2Row4)
        Me.OptionsGroup.Controls.Add(Me.Cell1Row4)
        Me.OptionsGroup.Controls.Add(Me.Cell3Row3)
        Me.OptionsGroup.Controls.Add(Me.Cell2Row3)
        Me.OptionsGroup.Controls.Add(Me.Cell1Row3)
        Me.OptionsGroup.Controls.Add(Me.Cell3Row2)
        Me.OptionsGroup.Controls.Add(Me.Cell2Row2)
        Me.OptionsGroup.Controls.Add(Me.NotesLabel)
        Me.OptionsGroup.Controls.Add(Me.NotesMemo)
        Me.OptionsGroup.Controls.Add(Me.HeaderCol3)
        Me.OptionsGroup.Controls.Add(Me.HeaderCol2)
        Me.OptionsGroup.Controls.Add(Me.HeaderCol1)
        Me.OptionsGroup.Controls.Add(Me.FileLabel)
        Me.OptionsGroup.Controls.Add(Me.PageLabel)
        Me.OptionsGroup.Controls.Add(Me.TitleRight)
        Me.OptionsGroup.Controls.Add(Me.TitleLeft)
        Me.OptionsGroup.Controls.Add(Me.PathLabel)
        Me.OptionsGroup.Controls.Add(Me.PathEdit)
        Me.OptionsGroup.Location = New System.Drawing.Point(3, 3)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(522, 368)
        Me.OptionsGroup.TabIndex = 304
        Me.OptionsGroup.Text = "Restore"
        '
        'Cell6Row4
        '
        Me.Cell6Row4.EditValue = ""
        Me.Cell6Row4.Location = New System.Drawing.Point(399, 157)
        Me.Cell6Row4.MenuManager = Me.ItemManager
        Me.Cell6Row4.Name = "Cell6Row4"
        Me.Cell6Row4.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Cell6Row4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Cell6Row4.Properties.Appearance.Options.UseFont = True
        Me.Cell6Row4.Properties.Appearance.Options.UseTextOptions = True
        Me.Cell6Row4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Cell6Row4.Properties.BeepOnError = True
        Me.Cell6Row4.Properties.Mask.BeepOnError = True
        Me.Cell6Row4.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.Cell6Row4.Properties.MaskSettings.Set("MaskManagerType", "Kullanıcı düzenlenmiş")
        Me.Cell6Row4.Properties.MaskSettings.Set("MaskManagerSignature", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.Cell6Row4.Properties.NullText = "Etiket"
        Me.Cell6Row4.Properties.ValidateOnEnterKey = True
        Me.Cell6Row4.Size = New System.Drawing.Size(54, 22)
        Me.Cell6Row4.TabIndex = 317
        '
        'Cell5Row4
        '
        Me.Cell5Row4.EditValue = ""
        Me.Cell5Row4.Location = New System.Drawing.Point(334, 157)
        Me.Cell5Row4.MenuManager = Me.ItemManager
        Me.Cell5Row4.Name = "Cell5Row4"
        Me.Cell5Row4.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Cell5Row4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Cell5Row4.Properties.Appearance.Options.UseFont = True
        Me.Cell5Row4.Properties.Appearance.Options.UseTextOptions = True
        Me.Cell5Row4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Cell5Row4.Properties.BeepOnError = True
        Me.Cell5Row4.Properties.Mask.BeepOnError = True
        Me.Cell5Row4.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.Cell5Row4.Properties.MaskSettings.Set("MaskManagerType", "Kullanıcı düzenlenmiş")
        Me.Cell5Row4.Properties.MaskSettings.Set("MaskManagerSignature", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.Cell5Row4.Properties.NullText = "Etiket"
        Me.Cell5Row4.Properties.ValidateOnEnterKey = True
        Me.Cell5Row4.Size = New System.Drawing.Size(54, 22)
        Me.Cell5Row4.TabIndex = 316
        '
        'Cell4Row4
        '
        Me.Cell4Row4.EditValue = ""
        Me.Cell4Row4.Location = New System.Drawing.Point(269, 157)
        Me.Cell4Row4.MenuManager = Me.ItemManager
        Me.Cell4Row4.Name = "Cell4Row4"
        Me.Cell4Row4.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Cell4Row4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Cell4Row4.Properties.Appearance.Options.UseFont = True
        Me.Cell4Row4.Properties.Appearance.Options.UseTextOptions = True
        Me.Cell4Row4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Cell4Row4.Properties.BeepOnError = True
        Me.Cell4Row4.Properties.Mask.BeepOnError = True
        Me.Cell4Row4.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.Cell4Row4.Properties.MaskSettings.Set("MaskManagerType", "Kullanıcı düzenlenmiş")
        Me.Cell4Row4.Properties.MaskSettings.Set("MaskManagerSignature", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.Cell4Row4.Properties.NullText = "Etiket"
        Me.Cell4Row4.Properties.ValidateOnEnterKey = True
        Me.Cell4Row4.Size = New System.Drawing.Size(54, 22)
        Me.Cell4Row4.TabIndex = 315
        '
        'Cell6Row3
        '
        Me.Cell6Row3.EditValue = ""
        Me.Cell6Row3.Location = New System.Drawing.Point(399, 129)
        Me.Cell6Row3.MenuManager = Me.ItemManager
        Me.Cell6Row3.Name = "Cell6Row3"
        Me.Cell6Row3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Cell6Row3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Cell6Row3.Properties.Appearance.Options.UseFont = True
        Me.Cell6Row3.Properties.Appearance.Options.UseTextOptions = True
        Me.Cell6Row3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Cell6Row3.Properties.BeepOnError = True
        Me.Cell6Row3.Properties.Mask.BeepOnError = True
        Me.Cell6Row3.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.Cell6Row3.Properties.MaskSettings.Set("MaskManagerType", "Kullanıcı düzenlenmiş")
        Me.Cell6Row3.Properties.MaskSettings.Set("MaskManagerSignature", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.Cell6Row3.Properties.NullText = "Etiket"
        Me.Cell6Row3.Properties.ValidateOnEnterKey = True
        Me.Cell6Row3.Size = New System.Drawing.Size(54, 22)
        Me.Cell6Row3.TabIndex = 314
        '
        'Cell5Row3
        '
        Me.Cell5Row3.EditValue = ""
        Me.Cell5Row3.Location = New System.Drawing.Point(334, 129)
        Me.Cell5Row3.MenuManager = Me.ItemManager
        Me.Cell5Row3.Name = "Cell5Row3"
        Me.Cell5Row3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Cell5Row3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Cell5Row3.Properties.Appearance.Options.UseFont = True
        Me.Cell5Row3.Properties.Appearance.Options.UseTextOptions = True
        Me.Cell5Row3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Cell5Row3.Properties.BeepOnError = True
        Me.Cell5Row3.Properties.Mask.BeepOnError = True
        Me.Cell5Row3.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.Cell5Row3.Properties.MaskSettings.Set("MaskManagerType", "Kullanıcı düzenlenmiş")
        Me.Cell5Row3.Properties.MaskSettings.Set("MaskManagerSignature", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.Cell5Row3.Properties.NullText = "Etiket"
        Me.Cell5Row3.Properties.ValidateOnEnterKey = True
        Me.Cell5Row3.Size = New System.Drawing.Size(54, 22)
        Me.Cell5Row3.TabIndex = 313
        '
        'Cell4Row3
        '
        Me.Cell4Row3.EditValue = ""
        Me.Cell4Row3.Location = New System.Drawing.Point(269, 129)
        Me.Cell4Row3.MenuManager = Me.ItemManager
        Me.Cell4Row3.Name = "Cell4Row3"
        Me.Cell4Row3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Cell4Row3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Cell4Row3.Properties.Appearance.Options.UseFont = True
        Me.Cell4Row3.Properties.Appearance.Options.UseTextOptions = True
        Me.Cell4Row3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Cell4Row3.Properties.BeepOnError = True
        Me.Cell4Row3.Properties.Mask.BeepOnError = True
        Me.Cell4Row3.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.Cell4Row3.Properties.MaskSettings.Set("MaskManagerType", "Kullanıcı düzenlenmiş")
        Me.Cell4Row3.Properties.MaskSettings.Set("MaskManagerSignature", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.Cell4Row3.Properties.NullText = "Etiket"
        Me.Cell4Row3.Properties.ValidateOnEnterKey = True
        Me.Cell4Row3.Size = New System.Drawing.Size(54, 22)
        Me.Cell4Row3.TabIndex = 312
        '
        'Cell6Row2
        '
        Me.Cell6Row2.EditValue = ""
        Me.Cell6Row2.Location = New System.Drawing.Point(399, 101)
        Me.Cell6Row2.MenuManager = Me.ItemManager
        Me.Cell6Row2.Name = "Cell6Row2"
        Me.Cell6Row2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Cell6Row2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Cell6Row2.Properties.Appearance.Options.UseFont = True
        Me.Cell6Row2.Properties.Appearance.Options.UseTextOptions = True
        Me.Cell6Row2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Cell6Row2.Properties.BeepOnError = True
        Me.Cell6Row2.Properties.Mask.BeepOnError = True
        Me.Cell6Row2.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.Cell6Row2.Properties.MaskSettings.Set("MaskManagerType", "Kullanıcı düzenlenmiş")
        Me.Cell6Row2.Properties.MaskSettings.Set("MaskManagerSignature", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.Cell6Row2.Properties.NullText = "Etiket"
        Me.Cell6Row2.Properties.ValidateOnEnterKey = True
        Me.Cell6Row2.Size = New System.Drawing.Size(54, 22)
        Me.Cell6Row2.TabIndex = 311
        '
        'Cell5Row2
        '
        Me.Cell5Row2.EditValue = ""
        Me.Cell5Row2.Location = New System.Drawing.Point(334, 101)
        Me.Cell5Row2.MenuManager = Me.ItemManager
        Me.Cell5Row2.Name = "Cell5Row2"
        Me.Cell5Row2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Cell5Row2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Cell5Row2.Properties.Appearance.Options.UseFont = True
        Me.Cell5Row2.Properties.Appearance.Options.UseTextOptions = True
        Me.Cell5Row2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Cell5Row2.Properties.BeepOnError = True
        Me.Cell5Row2.Properties.Mask.BeepOnError = True
        Me.Cell5Row2.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.Cell5Row2.Properties.MaskSettings.Set("MaskManagerType", "Kullanıcı düzenlenmiş")
        Me.Cell5Row2.Properties.MaskSettings.Set("MaskManagerSignature", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.Cell5Row2.Properties.NullText = "Etiket"
        Me.Cell5Row2.Properties.ValidateOnEnterKey = True
        Me.Cell5Row2.Size = New System.Drawing.Size(54, 22)
        Me.Cell5Row2.TabIndex = 310
        '
        'HeaderCol6
        '
        Me.HeaderCol6.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HeaderCol6.Appearance.ForeColor = System.Drawing.Color.Red
        Me.HeaderCol6.Appearance.Options.UseFont = True
        Me.HeaderCol6.Appearance.Options.UseForeColor = True
        Me.HeaderCol6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.HeaderCol6.Location = New System.Drawing.Point(399, 76)
        Me.HeaderCol6.Name = "HeaderCol6"
        Me.HeaderCol6.Size = New System.Drawing.Size(29, 19)
        Me.HeaderCol6.TabIndex = 309
        Me.HeaderCol6.Text = "(*)"
        '
        'HeaderCol56
        '
        Me.HeaderCol56.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HeaderCol56.Appearance.ForeColor = System.Drawing.Color.Red
        Me.HeaderCol56.Appearance.Options.UseFont = True
        Me.HeaderCol56.Appearance.Options.UseForeColor = True
        Me.HeaderCol56.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.HeaderCol56.Location = New System.Drawing.Point(350, 76)
        Me.HeaderCol56.Name = "HeaderCol56"
        Me.HeaderCol56.Size = New System.Drawing.Size(28, 19)
        Me.HeaderCol56.TabIndex = 308
        Me.HeaderCol56.Text = "(*)"
        '
        'HeaderCol5
        '
        Me.HeaderCol5.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HeaderCol5.Appearance.ForeColor = System.Drawing.Color.Red
        Me.HeaderCol5.Appearance.Options.UseFont = True
        Me.HeaderCol5.Appearance.Options.UseForeColor = True
        Me.HeaderCol5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.HeaderCol5.Location = New System.Drawing.Point(288, 76)
        Me.HeaderCol5.Name = "HeaderCol5"
        Me.HeaderCol5.Size = New System.Drawing.Size(29, 19)
        Me.HeaderCol5.TabIndex = 307
        Me.HeaderCol5.Text = "(*)"
        '
        'Cell4Row2
        '
        Me.Cell4Row2.EditValue = ""
        Me.Cell4Row2.Location = New System.Drawing.Point(269, 101)
        Me.Cell4Row2.MenuManager = Me.ItemManager
        Me.Cell4Row2.Name = "Cell4Row2"
        Me.Cell4Row2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Cell4Row2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Cell4Row2.Properties.Appearance.Options.UseFont = True
        Me.Cell4Row2.Properties.Appearance.Options.UseTextOptions = True
        Me.Cell4Row2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Cell4Row2.Properties.BeepOnError = True
        Me.Cell4Row2.Properties.Mask.BeepOnError = True
        Me.Cell4Row2.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.Cell4Row2.Properties.MaskSettings.Set("MaskManagerType", "Kullanıcı düzenlenmiş")
        Me.Cell4Row2.Properties.MaskSettings.Set("MaskManagerSignature", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.Cell4Row2.Properties.NullText = "Etiket"
        Me.Cell4Row2.Properties.ValidateOnEnterKey = True
        Me.Cell4Row2.Size = New System.Drawing.Size(54, 22)
        Me.Cell4Row2.TabIndex = 306
        '
        'Cell3Row4
        '
        Me.Cell3Row4.EditValue = ""
        Me.Cell3Row4.Location = New System.Drawing.Point(205, 157)
        Me.Cell3Row4.MenuManager = Me.ItemManager
        Me.Cell3Row4.Name = "Cell3Row4"
        Me.Cell3Row4.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Cell3Row4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Cell3Row4.Properties.Appearance.Options.UseFont = True
        Me.Cell3Row4.Properties.Appearance.Options.UseTextOptions = True
        Me.Cell3Row4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Cell3Row4.Properties.BeepOnError = True
        Me.Cell3Row4.Properties.Mask.BeepOnError = True
        Me.Cell3Row4.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.Cell3Row4.Properties.MaskSettings.Set("MaskManagerType", "Kullanıcı düzenlenmiş")
        Me.Cell3Row4.Properties.MaskSettings.Set("MaskManagerSignature", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.Cell3Row4.Properties.NullText = "Etiket"
        Me.Cell3Row4.Properties.ValidateOnEnterKey = True
        Me.Cell3Row4.Size = New System.Drawing.Size(54, 22)
        Me.Cell3Row4.TabIndex = 305
        '
        'Cell2Row4
        '
        Me.Cell2Row4.EditValue = ""
        Me.Cell2Row4.Location = New System.Drawing.Point(140, 157)
        Me.Cell2Row4.MenuManager = Me.ItemManager
        Me.Cell2Row4.Name = "Cell2Row4"
        Me.Cell2Row4.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Cell2Row4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Cell2Row4.Properties.Appearance.Options.UseFont = True
        Me.Cell2Row4.Properties.Appearance.Options.UseTextOptions = True
        Me.Cell2Row4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Cell2Row4.Properties.BeepOnError = True
        Me.Cell2Row4.Properties.Mask.BeepOnError = True
        Me.Cell2Row4.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.Cell2Row4.Properties.MaskSettings.Set("MaskManagerType", "Kullanıcı düzenlenmiş")
        Me.Cell2Row4.Properties.MaskSettings.Set("MaskManagerSignature", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.Cell2Row4.Properties.NullText = "Etiket"
        Me.Cell2Row4.Properties.ValidateOnEnterKey = True
        Me.Cell2Row4.Size = New System.Drawing.Size(54, 22)
        Me.Cell2Row4.TabIndex = 304
        '
        'Cell1Row4
        '
        Me.Cell1Row4.EditValue = ""
        Me.Cell1Row4.Location = New System.Drawing.Point(75, 157)
        Me.Cell1Row4.MenuManager = Me.ItemManager
        Me.Cell1Row4.Name = "Cell1Row4"
        Me.Cell1Row4.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Cell1Row4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Cell1Row4.Properties.Appearance.Options.UseFont = True
        Me.Cell1Row4.Properties.Appearance.Options.UseTextOptions = True
        Me.Cell1Row4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Cell1Row4.Properties.BeepOnError = True
        Me.Cell1Row4.Properties.Mask.BeepOnError = True
        Me.Cell1Row4.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.Cell1Row4.Properties.MaskSettings.Set("MaskManagerType", "Kullanıcı düzenlenmiş")
        Me.Cell1Row4.Properties.MaskSettings.Set("MaskManagerSignature", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.Cell1Row4.Properties.NullText = "Etiket"
        Me.Cell1Row4.Properties.ValidateOnEnterKey = True
        Me.Cell1Row4.Size = New System.Drawing.Size(54, 22)
        Me.Cell1Row4.TabIndex = 303
        '
        'Cell3Row3
        '
        Me.Cell3Row3.EditValue = ""
        Me.Cell3Row3.Location = New System.Drawing.Point(205, 129)
        Me.Cell3Row3.MenuManager = Me.ItemManager
        Me.Cell3Row3.Name = "Cell3Row3"
        Me.Cell3Row3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Cell3Row3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Cell3Row3.Properties.Appearance.Options.UseFont = True
        Me.Cell3Row3.Properties.Appearance.Options.UseTextOptions = True
        Me.Cell3Row3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Cell3Row3.Properties.BeepOnError = True
        Me.Cell3Row3.Properties.Mask.BeepOnError = True
        Me.Cell3Row3.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.Cell3Row3.Properties.MaskSettings.Set("MaskManagerType", "Kullanıcı düzenlenmiş")
        Me.Cell3Row3.Properties.MaskSettings.Set("MaskManagerSignature", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.Cell3Row3.Properties.NullText = "Etiket"
        Me.Cell3Row3.Properties.ValidateOnEnterKey = True
        Me.Cell3Row3.Size = New System.Drawing.Size(54, 22)
        Me.Cell3Row3.TabIndex = 302
        '
        'Cell2Row3
        '
        Me.Cell2Row3.EditValue = ""
        Me.Cell2Row3.Location = New System.Drawing.Point(140, 129)
        Me.Cell2Row3.MenuManager = Me.ItemManager
        Me.Cell2Row3.Name = "Cell2Row3"
        Me.Cell2Row3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Cell2Row3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Cell2Row3.Properties.Appearance.Options.UseFont = True
        Me.Cell2Row3.Properties.Appearance.Options.UseTextOptions = True
        Me.Cell2Row3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Cell2Row3.Properties.BeepOnError = True
        Me.Cell2Row3.Properties.Mask.BeepOnError = True
        Me.Cell2Row3.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.Cell2Row3.Properties.MaskSettings.Set("MaskManagerType", "Kullanıcı düzenlenmiş")
        Me.Cell2Row3.Properties.MaskSettings.Set("MaskManagerSignature", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.Cell2Row3.Properties.NullText = "Etiket"
        Me.Cell2Row3.Properties.ValidateOnEnterKey = True
        Me.Cell2Row3.Size = New System.Drawing.Size(54, 22)
        Me.Cell2Row3.TabIndex = 301
        '
        'Cell1Row3
        '
        Me.Cell1Row3.EditValue = ""
        Me.Cell1Row3.Location = New System.Drawing.Point(75, 129)
        Me.Cell1Row3.MenuManager = Me.ItemManager
        Me.Cell1Row3.Name = "Cell1Row3"
        Me.Cell1Row3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Cell1Row3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Cell1Row3.Properties.Appearance.Options.UseFont = True
        Me.Cell1Row3.Properties.Appearance.Options.UseTextOptions = True
        Me.Cell1Row3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Cell1Row3.Properties.BeepOnError = True
        Me.Cell1Row3.Properties.Mask.BeepOnError = True
        Me.Cell1Row3.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.Cell1Row3.Properties.MaskSettings.Set("MaskManagerType", "Kullanıcı düzenlenmiş")
        Me.Cell1Row3.Properties.MaskSettings.Set("MaskManagerSignature", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.Cell1Row3.Properties.NullText = "Etiket"
        Me.Cell1Row3.Properties.ValidateOnEnterKey = True
        Me.Cell1Row3.Size = New System.Drawing.Size(54, 22)
        Me.Cell1Row3.TabIndex = 300
        '
        'Cell3Row2
        '
        Me.Cell3Row2.EditValue = ""
        Me.Cell3Row2.Location = New System.Drawing.Point(205, 101)
        Me.Cell3Row2.MenuManager = Me.ItemManager
        Me.Cell3Row2.Name = "Cell3Row2"
        Me.Cell3Row2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Cell3Row2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Cell3Row2.Properties.Appearance.Options.UseFont = True
        Me.Cell3Row2.Properties.Appearance.Options.UseTextOptions = True
        Me.Cell3Row2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Cell3Row2.Properties.BeepOnError = True
        Me.Cell3Row2.Properties.Mask.BeepOnError = True
        Me.Cell3Row2.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.Cell3Row2.Properties.MaskSettings.Set("MaskManagerType", "Kullanıcı düzenlenmiş")
        Me.Cell3Row2.Properties.MaskSettings.Set("MaskManagerSignature", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.Cell3Row2.Properties.NullText = "Etiket"
        Me.Cell3Row2.Properties.ValidateOnEnterKey = True
        Me.Cell3Row2.Size = New System.Drawing.Size(54, 22)
        Me.Cell3Row2.TabIndex = 299
        '
        'Cell2Row2
        '
        Me.Cell2Row2.EditValue = ""
        Me.Cell2Row2.Location = New System.Drawing.Point(140, 101)
        Me.Cell2Row2.MenuManager = Me.ItemManager
        Me.Cell2Row2.Name = "Cell2Row2"
        Me.Cell2Row2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Cell2Row2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Cell2Row2.Properties.Appearance.Options.UseFont = True
        Me.Cell2Row2.Properties.Appearance.Options.UseTextOptions = True
        Me.Cell2Row2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Cell2Row2.Properties.BeepOnError = True
        Me.Cell2Row2.Properties.Mask.BeepOnError = True
        Me.Cell2Row2.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.Cell2Row2.Properties.MaskSettings.Set("MaskManagerType", "Kullanıcı düzenlenmiş")
        Me.Cell2Row2.Properties.MaskSettings.Set("MaskManagerSignature", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.Cell2Row2.Properties.NullText = "Etiket"
        Me.Cell2Row2.Properties.ValidateOnEnterKey = True
        Me.Cell2Row2.Size = New System.Drawing.Size(54, 22)
        Me.Cell2Row2.TabIndex = 298
        '
        'NotesLabel
        '
        Me.NotesLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.NotesLabel.Location = New System.Drawing.Point(8, 189)
        Me.NotesLabel.Name = "NotesLabel"
        Me.NotesLabel.Size = New System.Drawing.Size(32, 13)
        Me.NotesLabel.TabIndex = 297
        Me.NotesLabel.Text = "Açıklama :"
        '
        'NotesMemo
        '
        Me.NotesMemo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NotesMemo.Location = New System.Drawing.Point(8, 208)
        Me.NotesMemo.Name = "NotesMemo"
        Me.NotesMemo.Size = New System.Drawing.Size(505, 149)
        Me.NotesMemo.TabIndex = 296
        '
        'HeaderCol3
        '
        Me.HeaderCol3.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HeaderCol3.Appearance.ForeColor = System.Drawing.Color.Red
        Me.HeaderCol3.Appearance.Options.UseFont = True
        Me.HeaderCol3.Appearance.Options.UseForeColor = True
        Me.HeaderCol3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.HeaderCol3.Location = New System.Drawing.Point(205, 76)
        Me.HeaderCol3.Name = "HeaderCol3"
        Me.HeaderCol3.Size = New System.Drawing.Size(29, 19)
        Me.HeaderCol3.TabIndex = 295
        Me.HeaderCol3.Text = "(*)"
        '
        'HeaderCol2
        '
        Me.HeaderCol2.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HeaderCol2.Appearance.ForeColor = System.Drawing.Color.Red
        Me.HeaderCol2.Appearance.Options.UseFont = True
        Me.HeaderCol2.Appearance.Options.UseForeColor = True
        Me.HeaderCol2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.HeaderCol2.Location = New System.Drawing.Point(156, 76)
        Me.HeaderCol2.Name = "HeaderCol2"
        Me.HeaderCol2.Size = New System.Drawing.Size(28, 19)
        Me.HeaderCol2.TabIndex = 294
        Me.HeaderCol2.Text = "(*)"
        '
        'HeaderCol1
        '
        Me.HeaderCol1.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HeaderCol1.Appearance.ForeColor = System.Drawing.Color.Red
        Me.HeaderCol1.Appearance.Options.UseFont = True
        Me.HeaderCol1.Appearance.Options.UseForeColor = True
        Me.HeaderCol1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.HeaderCol1.Location = New System.Drawing.Point(94, 76)
        Me.HeaderCol1.Name = "HeaderCol1"
        Me.HeaderCol1.Size = New System.Drawing.Size(29, 19)
        Me.HeaderCol1.TabIndex = 293
        Me.HeaderCol1.Text = "(*)"
        '
        'FileLabel
        '
        Me.FileLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FileLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.FileLabel.Appearance.Options.UseFont = True
        Me.FileLabel.Appearance.Options.UseForeColor = True
        Me.FileLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FileLabel.Location = New System.Drawing.Point(8, 129)
        Me.FileLabel.Name = "FileLabel"
        Me.FileLabel.Size = New System.Drawing.Size(50, 19)
        Me.FileLabel.TabIndex = 291
        Me.FileLabel.Text = "Veritabanı"
        '
        'PageLabel
        '
        Me.PageLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PageLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.PageLabel.Appearance.Options.UseFont = True
        Me.PageLabel.Appearance.Options.UseForeColor = True
        Me.PageLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.PageLabel.Location = New System.Drawing.Point(8, 160)
        Me.PageLabel.Name = "PageLabel"
        Me.PageLabel.Size = New System.Drawing.Size(43, 19)
        Me.PageLabel.TabIndex = 290
        Me.PageLabel.Text = "Modeli :"
        '
        'TitleRight
        '
        Me.TitleRight.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TitleRight.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TitleRight.Appearance.Options.UseFont = True
        Me.TitleRight.Appearance.Options.UseForeColor = True
        Me.TitleRight.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TitleRight.Location = New System.Drawing.Point(334, 36)
        Me.TitleRight.Name = "TitleRight"
        Me.TitleRight.Size = New System.Drawing.Size(75, 23)
        Me.TitleRight.TabIndex = 289
        Me.TitleRight.Text = "YEDEK CİHAZ"
        '
        'TitleLeft
        '
        Me.TitleLeft.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TitleLeft.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TitleLeft.Appearance.Options.UseFont = True
        Me.TitleLeft.Appearance.Options.UseForeColor = True
        Me.TitleLeft.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TitleLeft.Location = New System.Drawing.Point(150, 36)
        Me.TitleLeft.Name = "TitleLeft"
        Me.TitleLeft.Size = New System.Drawing.Size(44, 23)
        Me.TitleLeft.TabIndex = 288
        Me.TitleLeft.Text = "KAYNAK"
        '
        'PathLabel
        '
        Me.PathLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PathLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.PathLabel.Appearance.Options.UseFont = True
        Me.PathLabel.Appearance.Options.UseForeColor = True
        Me.PathLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.PathLabel.Location = New System.Drawing.Point(8, 101)
        Me.PathLabel.Name = "PathLabel"
        Me.PathLabel.Size = New System.Drawing.Size(51, 19)
        Me.PathLabel.TabIndex = 287
        Me.PathLabel.Text = "Veri Yolu"
        '
        'PathEdit
        '
        Me.PathEdit.EditValue = ""
        Me.PathEdit.Location = New System.Drawing.Point(75, 101)
        Me.PathEdit.MenuManager = Me.ItemManager
        Me.PathEdit.Name = "PathEdit"
        Me.PathEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PathEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PathEdit.Properties.Appearance.Options.UseFont = True
        Me.PathEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.PathEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.PathEdit.Properties.BeepOnError = True
        Me.PathEdit.Properties.Mask.BeepOnError = True
        Me.PathEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.PathEdit.Properties.MaskSettings.Set("MaskManagerType", "Kullanıcı düzenlenmiş")
        Me.PathEdit.Properties.MaskSettings.Set("MaskManagerSignature", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.PathEdit.Properties.NullText = "Etiket"
        Me.PathEdit.Properties.ValidateOnEnterKey = True
        Me.PathEdit.Size = New System.Drawing.Size(54, 22)
        Me.PathEdit.TabIndex = 292
        '
        'FileDialog
        '
        Me.FileDialog.RestoreDirectory = True
        '
        'Cell7Row4
        '
        Me.Cell7Row4.EditValue = ""
        Me.Cell7Row4.Location = New System.Drawing.Point(459, 157)
        Me.Cell7Row4.MenuManager = Me.ItemManager
        Me.Cell7Row4.Name = "Cell7Row4"
        Me.Cell7Row4.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Cell7Row4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Cell7Row4.Properties.Appearance.Options.UseFont = True
        Me.Cell7Row4.Properties.Appearance.Options.UseTextOptions = True
        Me.Cell7Row4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Cell7Row4.Properties.BeepOnError = True
        Me.Cell7Row4.Properties.Mask.BeepOnError = True
        Me.Cell7Row4.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.Cell7Row4.Properties.MaskSettings.Set("MaskManagerType", "Kullanıcı düzenlenmiş")
        Me.Cell7Row4.Properties.MaskSettings.Set("MaskManagerSignature", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.Cell7Row4.Properties.NullText = "Etiket"
        Me.Cell7Row4.Properties.ValidateOnEnterKey = True
        Me.Cell7Row4.Size = New System.Drawing.Size(54, 22)
        Me.Cell7Row4.TabIndex = 320
        '
        'Cell7Row3
        '
        Me.Cell7Row3.EditValue = ""
        Me.Cell7Row3.Location = New System.Drawing.Point(459, 129)
        Me.Cell7Row3.MenuManager = Me.ItemManager
        Me.Cell7Row3.Name = "Cell7Row3"
        Me.Cell7Row3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Cell7Row3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Cell7Row3.Properties.Appearance.Options.UseFont = True
        Me.Cell7Row3.Properties.Appearance.Options.UseTextOptions = True
        Me.Cell7Row3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Cell7Row3.Properties.BeepOnError = True
        Me.Cell7Row3.Properties.Mask.BeepOnError = True
        Me.Cell7Row3.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.Cell7Row3.Properties.MaskSettings.Set("MaskManagerType", "Kullanıcı düzenlenmiş")
        Me.Cell7Row3.Properties.MaskSettings.Set("MaskManagerSignature", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.Cell7Row3.Properties.NullText = "Etiket"
        Me.Cell7Row3.Properties.ValidateOnEnterKey = True
        Me.Cell7Row3.Size = New System.Drawing.Size(54, 22)
        Me.Cell7Row3.TabIndex = 319
        '
        'Cell7Row2
        '
        Me.Cell7Row2.EditValue = ""
        Me.Cell7Row2.Location = New System.Drawing.Point(459, 101)
        Me.Cell7Row2.MenuManager = Me.ItemManager
        Me.Cell7Row2.Name = "Cell7Row2"
        Me.Cell7Row2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Cell7Row2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Cell7Row2.Properties.Appearance.Options.UseFont = True
        Me.Cell7Row2.Properties.Appearance.Options.UseTextOptions = True
        Me.Cell7Row2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Cell7Row2.Properties.BeepOnError = True
        Me.Cell7Row2.Properties.Mask.BeepOnError = True
        Me.Cell7Row2.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.Cell7Row2.Properties.MaskSettings.Set("MaskManagerType", "Kullanıcı düzenlenmiş")
        Me.Cell7Row2.Properties.MaskSettings.Set("MaskManagerSignature", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.Cell7Row2.Properties.NullText = "Etiket"
        Me.Cell7Row2.Properties.ValidateOnEnterKey = True
        Me.Cell7Row2.Size = New System.Drawing.Size(54, 22)
        Me.Cell7Row2.TabIndex = 318
        '
        'CaptionLabel
        '
        Me.CaptionLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CaptionLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.CaptionLabel.Appearance.Options.UseFont = True
        Me.CaptionLabel.Appearance.Options.UseForeColor = True
        Me.CaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.CaptionLabel.Location = New System.Drawing.Point(459, 76)
        Me.CaptionLabel.Name = "CaptionLabel"
        Me.CaptionLabel.Size = New System.Drawing.Size(37, 19)
        Me.CaptionLabel.TabIndex = 321
        Me.CaptionLabel.Text = "Ayarlar"
        '
        'ExportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(530, 468)
        Me.Controls.Add(Me.MainTabs)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject("$this.IconOptions.Icon"), System.Drawing.Icon)
        Me.IconOptions.Image = ImageResources.BitmapResource053
        Me.KeyPreview = True
        Me.Name = "ExportForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ayarlar"
        CType(Me.ItemManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabs.ResumeLayout(False)
        Me.ExportPage.ResumeLayout(False)
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.Cell6Row4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cell5Row4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cell4Row4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cell6Row3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cell5Row3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cell4Row3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cell6Row2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cell5Row2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cell4Row2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cell3Row4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cell2Row4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cell1Row4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cell3Row3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cell2Row3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cell1Row3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cell3Row2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cell2Row2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cell7Row4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cell7Row3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cell7Row2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ItemManager As DevExpress.XtraBars.BarManager
    Friend WithEvents HiddenBar As DevExpress.XtraBars.Bar
    Friend WithEvents MenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents ExportItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CloseItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents FileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ExportPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FileLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PageLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleRight As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleLeft As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HeaderCol3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HeaderCol2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HeaderCol1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NotesMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents NotesLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cell6Row4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Cell5Row4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Cell4Row4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Cell6Row3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Cell5Row3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Cell4Row3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Cell6Row2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Cell5Row2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HeaderCol6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HeaderCol56 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HeaderCol5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cell4Row2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Cell3Row4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Cell2Row4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Cell1Row4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Cell3Row3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Cell2Row3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Cell1Row3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Cell3Row2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Cell2Row2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Cell7Row4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Cell7Row3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Cell7Row2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl

End Class
