<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TreeRecordForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TreeRecordForm))
        Me.TreeGroup = New DevExpress.XtraEditors.GroupControl()
        Me.CategoryTree = New DevExpress.XtraTreeList.TreeList()
        Me.Icons = New DevExpress.Utils.ImageCollection(Me.components)
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GridGroup = New DevExpress.XtraEditors.GroupControl()
        Me.RecordsGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CaptionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecordsView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CollapseItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExpandItem = New DevExpress.XtraBars.BarButtonItem()
        Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ShowRootItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.DetailGroup = New DevExpress.XtraEditors.GroupControl()
        Me.EditButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DeleteButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EditGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AddButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LevelSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.LevelLabel = New System.Windows.Forms.Label()
        Me.DefaultCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.VisibleCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OrderSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.OrderLabel = New System.Windows.Forms.Label()
        Me.CodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FormatButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RemoveButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.TreeGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TreeGroup.SuspendLayout()
        CType(Me.CategoryTree, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Icons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridGroup.SuspendLayout()
        CType(Me.RecordsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridMenu.SuspendLayout()
        CType(Me.RecordsView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailGroup.SuspendLayout()
        CType(Me.EditGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.EditGroup.SuspendLayout()
        CType(Me.LevelSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DefaultCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VisibleCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OrderSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TreeGroup
        '
        Me.TreeGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TreeGroup.Controls.Add(Me.CategoryTree)
        Me.TreeGroup.Location = New System.Drawing.Point(2, 29)
        Me.TreeGroup.Name = "TreeGroup"
        Me.TreeGroup.Size = New System.Drawing.Size(427, 518)
        Me.TreeGroup.TabIndex = 2
        Me.TreeGroup.Text = "الإعدادات الرئيسية"
        '
        'CategoryTree
        '
        Me.CategoryTree.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.CategoryTree.Appearance.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.CategoryTree.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.CategoryTree.ColumnPanelRowHeight = 35
        Me.CategoryTree.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CategoryTree.KeyFieldName = "Id_tree"
        Me.CategoryTree.Location = New System.Drawing.Point(2, 23)
        Me.CategoryTree.Name = "CategoryTree"
        Me.CategoryTree.OptionsBehavior.Editable = False
        Me.CategoryTree.OptionsView.AutoCalcPreviewLineCount = True
        Me.CategoryTree.OptionsView.EnableAppearanceEvenRow = True
        Me.CategoryTree.OptionsView.EnableAppearanceOddRow = True
        Me.CategoryTree.OptionsView.ShowHorzLines = False
        Me.CategoryTree.OptionsView.ShowSummaryFooter = True
        Me.CategoryTree.OptionsView.TreeLineStyle = CType(23, DevExpress.XtraTreeList.LineStyle)
        Me.CategoryTree.ParentFieldName = String.Empty
        Me.CategoryTree.SelectImageList = Me.Icons
        Me.CategoryTree.Size = New System.Drawing.Size(423, 493)
        Me.CategoryTree.TabIndex = 1
        Me.CategoryTree.TreeLevelWidth = 30
        '
        'Icons
        '
        Me.Icons.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.Icons.InsertImage(ImageResources.GetBitmap410(), "checkAll", GetType(ImageResources), 0)
        Me.Icons.Images.SetKeyName(0, "checkAll")
        Me.Icons.InsertImage(ImageResources.GetBitmap973(), "check", GetType(ImageResources), 1)
        Me.Icons.Images.SetKeyName(1, "check")
        Me.Icons.InsertImage(ImageResources.GetBitmap113(), "unCheck", GetType(ImageResources), 2)
        Me.Icons.Images.SetKeyName(2, "unCheck")
        Me.Icons.InsertImage(ImageResources.GetBitmap473(), "info", GetType(ImageResources), 3)
        Me.Icons.Images.SetKeyName(3, "info")
        '
        'RefreshButton
        '
        Me.RefreshButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RefreshButton.Appearance.Options.UseFont = True
        Me.RefreshButton.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.RefreshButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.RefreshButton.Location = New System.Drawing.Point(95, 64)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Size = New System.Drawing.Size(109, 33)
        Me.RefreshButton.TabIndex = 40
        Me.RefreshButton.TabStop = False
        Me.RefreshButton.Text = "تحديث"
        '
        'GridGroup
        '
        Me.GridGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridGroup.Controls.Add(Me.RecordsGrid)
        Me.GridGroup.Location = New System.Drawing.Point(433, 29)
        Me.GridGroup.Name = "GridGroup"
        Me.GridGroup.Size = New System.Drawing.Size(520, 260)
        Me.GridGroup.TabIndex = 284
        Me.GridGroup.Text = "تفاصيل البرنامج"
        '
        'RecordsGrid
        '
        Me.RecordsGrid.ContextMenuStrip = Me.GridMenu
        Me.RecordsGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RecordsGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.RecordsGrid.Location = New System.Drawing.Point(2, 23)
        Me.RecordsGrid.MainView = Me.RecordsView
        Me.RecordsGrid.Name = "RecordsGrid"
        Me.RecordsGrid.Size = New System.Drawing.Size(516, 235)
        Me.RecordsGrid.TabIndex = 14
        Me.RecordsGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.RecordsView})
        '
        'GridMenu
        '
        Me.GridMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CaptionMenuItem, Me.DeleteMenuItem})
        Me.GridMenu.Name = "GridMenu"
        Me.GridMenu.Size = New System.Drawing.Size(224, 48)
        '
        'CaptionMenuItem
        '
        Me.CaptionMenuItem.Image = ImageResources.GetBitmap410()
        Me.CaptionMenuItem.Name = "CaptionMenuItem"
        Me.CaptionMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.CaptionMenuItem.Text = "تحديد /ازالة تحديد للجميع"
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Image = ImageResources.BitmapResource008()
        Me.DeleteMenuItem.Name = "DeleteMenuItem"
        Me.DeleteMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.DeleteMenuItem.Text = "الرجوع لكافة الصلاحيات"
        '
        'RecordsView
        '
        Me.RecordsView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RecordsView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.RecordsView.Appearance.GroupRow.Options.UseFont = True
        Me.RecordsView.Appearance.GroupRow.Options.UseForeColor = True
        Me.RecordsView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RecordsView.Appearance.HeaderPanel.Options.UseFont = True
        Me.RecordsView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.RecordsView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RecordsView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.RecordsView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RecordsView.Appearance.Row.Options.UseFont = True
        Me.RecordsView.ColumnPanelRowHeight = 40
        Me.RecordsView.GridControl = Me.RecordsGrid
        Me.RecordsView.Name = "RecordsView"
        Me.RecordsView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.RecordsView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.RecordsView.OptionsBehavior.Editable = False
        Me.RecordsView.OptionsNavigation.EnterMoveNextColumn = True
        Me.RecordsView.OptionsSelection.MultiSelect = True
        Me.RecordsView.OptionsView.RowAutoHeight = True
        Me.RecordsView.OptionsView.ShowGroupPanel = False
        '
        'MainBarManager
        '
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar})
        Me.MainBarManager.DockControls.Add(Me.TopDock)
        Me.MainBarManager.DockControls.Add(Me.BottomDock)
        Me.MainBarManager.DockControls.Add(Me.LeftDock)
        Me.MainBarManager.DockControls.Add(Me.RightDock)
        Me.MainBarManager.Form = Me
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.CollapseItem, Me.ExpandItem, Me.PrintItem, Me.RefreshItem, Me.ShowRootItem})
        Me.MainBarManager.MaxItemId = 5
        '
        'MainBar
        '
        Me.MainBar.BarName = "Tools"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CollapseItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowRootItem)})
        Me.MainBar.Text = "Tools"
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = "توسيع القائمة"
        Me.RefreshItem.Id = 3
        Me.RefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshItem.Name = "RefreshItem"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CollapseItem
        '
        Me.CollapseItem.Caption = "تقليص القائمة"
        Me.CollapseItem.Id = 0
        Me.CollapseItem.ImageOptions.Image = ImageResources.GetBitmap0652()
        Me.CollapseItem.Name = "CollapseItem"
        Me.CollapseItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ExpandItem
        '
        Me.ExpandItem.Caption = "تحديث"
        Me.ExpandItem.Id = 1
        Me.ExpandItem.ImageOptions.Image = ImageResources.BitmapResource037()
        Me.ExpandItem.Name = "ExpandItem"
        Me.ExpandItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintItem
        '
        Me.PrintItem.Caption = "معاينة للطباعة"
        Me.PrintItem.Id = 2
        Me.PrintItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintItem.Name = "PrintItem"
        Me.PrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ShowRootItem
        '
        Me.ShowRootItem.Caption = "اغلاق الجدول"
        Me.ShowRootItem.Id = 4
        Me.ShowRootItem.Name = "ShowRootItem"
        Me.ShowRootItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.MainBarManager
        Me.TopDock.Size = New System.Drawing.Size(958, 24)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 550)
        Me.BottomDock.Manager = Me.MainBarManager
        Me.BottomDock.Size = New System.Drawing.Size(958, 0)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 24)
        Me.LeftDock.Manager = Me.MainBarManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 526)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(958, 24)
        Me.RightDock.Manager = Me.MainBarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 526)
        '
        'DetailGroup
        '
        Me.DetailGroup.Controls.Add(Me.EditButton)
        Me.DetailGroup.Controls.Add(Me.RefreshButton)
        Me.DetailGroup.Location = New System.Drawing.Point(435, 293)
        Me.DetailGroup.Name = "DetailGroup"
        Me.DetailGroup.Size = New System.Drawing.Size(208, 102)
        Me.DetailGroup.TabIndex = 289
        Me.DetailGroup.Text = "تسجيل جديد"
        '
        'EditButton
        '
        Me.EditButton.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.EditButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.EditButton.Location = New System.Drawing.Point(5, 24)
        Me.EditButton.Name = "EditButton"
        Me.EditButton.Size = New System.Drawing.Size(199, 34)
        Me.EditButton.TabIndex = 100
        Me.EditButton.TabStop = False
        Me.EditButton.Text = "تسجيل بيانات جديدة"
        '
        'DeleteButton
        '
        Me.DeleteButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.DeleteButton.Appearance.Options.UseFont = True
        Me.DeleteButton.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.DeleteButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.DeleteButton.Location = New System.Drawing.Point(649, 293)
        Me.DeleteButton.Name = "DeleteButton"
        Me.DeleteButton.Size = New System.Drawing.Size(305, 33)
        Me.DeleteButton.TabIndex = 290
        Me.DeleteButton.TabStop = False
        Me.DeleteButton.Text = "العودة"
        '
        'EditGroup
        '
        Me.EditGroup.Controls.Add(Me.SaveButton)
        Me.EditGroup.Controls.Add(Me.AddButton)
        Me.EditGroup.Controls.Add(Me.LevelSpin)
        Me.EditGroup.Controls.Add(Me.LevelLabel)
        Me.EditGroup.Controls.Add(Me.DefaultCheck)
        Me.EditGroup.Controls.Add(Me.VisibleCheck)
        Me.EditGroup.Controls.Add(Me.OrderSpin)
        Me.EditGroup.Controls.Add(Me.OrderLabel)
        Me.EditGroup.Controls.Add(Me.CodeLabel)
        Me.EditGroup.Controls.Add(Me.CodeEdit)
        Me.EditGroup.Controls.Add(Me.FormatButton)
        Me.EditGroup.Controls.Add(Me.NameLabel)
        Me.EditGroup.Controls.Add(Me.NameEdit)
        Me.EditGroup.Location = New System.Drawing.Point(435, 401)
        Me.EditGroup.Name = "EditGroup"
        Me.EditGroup.Size = New System.Drawing.Size(518, 146)
        Me.EditGroup.TabIndex = 295
        Me.EditGroup.Text = "بيانات"
        '
        'SaveButton
        '
        Me.SaveButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SaveButton.Appearance.Options.UseFont = True
        Me.SaveButton.ImageOptions.Image = ImageResources.BitmapResource024()
        Me.SaveButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.SaveButton.Location = New System.Drawing.Point(75, 104)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(109, 33)
        Me.SaveButton.TabIndex = 554
        Me.SaveButton.TabStop = False
        Me.SaveButton.Text = "تحديث"
        '
        'AddButton
        '
        Me.AddButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.AddButton.Appearance.Options.UseFont = True
        Me.AddButton.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.AddButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.AddButton.Location = New System.Drawing.Point(381, 103)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.Size = New System.Drawing.Size(109, 33)
        Me.AddButton.TabIndex = 553
        Me.AddButton.TabStop = False
        Me.AddButton.Text = "تحديث"
        '
        'LevelSpin
        '
        Me.LevelSpin.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.LevelSpin.Location = New System.Drawing.Point(188, 77)
        Me.LevelSpin.MenuManager = Me.MainBarManager
        Me.LevelSpin.Name = "LevelSpin"
        Me.LevelSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.LevelSpin.Properties.Mask.EditMask = "#,###"
        Me.LevelSpin.Size = New System.Drawing.Size(44, 20)
        Me.LevelSpin.TabIndex = 552
        Me.LevelSpin.ToolTip = "مستوى العرض في القائمة"
        '
        'LevelLabel
        '
        Me.LevelLabel.AutoSize = True
        Me.LevelLabel.Location = New System.Drawing.Point(133, 80)
        Me.LevelLabel.Name = "LevelLabel"
        Me.LevelLabel.Size = New System.Drawing.Size(40, 13)
        Me.LevelLabel.TabIndex = 551
        Me.LevelLabel.Text = "التصنيف"
        '
        'DefaultCheck
        '
        Me.DefaultCheck.EditValue = True
        Me.DefaultCheck.Location = New System.Drawing.Point(379, 78)
        Me.DefaultCheck.Name = "DefaultCheck"
        Me.DefaultCheck.Properties.Caption = "عرض في قائمة البرامج"
        Me.DefaultCheck.Size = New System.Drawing.Size(102, 20)
        Me.DefaultCheck.TabIndex = 550
        '
        'VisibleCheck
        '
        Me.VisibleCheck.Location = New System.Drawing.Point(261, 77)
        Me.VisibleCheck.Name = "VisibleCheck"
        Me.VisibleCheck.Properties.Caption = "قائمة رئيسية"
        Me.VisibleCheck.Size = New System.Drawing.Size(102, 20)
        Me.VisibleCheck.TabIndex = 549
        Me.VisibleCheck.ToolTip = "هذه الخاصية في حال  اردت  عدم اختيار الحقل يمكنك  يساعدك على تقسيم  الصلاحيات  ا" &
    "لى لائحة رئيسية و لائحة تابعة لها "
        '
        'OrderSpin
        '
        Me.OrderSpin.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.OrderSpin.Location = New System.Drawing.Point(75, 76)
        Me.OrderSpin.MenuManager = Me.MainBarManager
        Me.OrderSpin.Name = "OrderSpin"
        Me.OrderSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.OrderSpin.Properties.Mask.EditMask = "#,###"
        Me.OrderSpin.Size = New System.Drawing.Size(44, 20)
        Me.OrderSpin.TabIndex = 548
        '
        'OrderLabel
        '
        Me.OrderLabel.AutoSize = True
        Me.OrderLabel.Location = New System.Drawing.Point(7, 79)
        Me.OrderLabel.Name = "OrderLabel"
        Me.OrderLabel.Size = New System.Drawing.Size(62, 13)
        Me.OrderLabel.TabIndex = 547
        Me.OrderLabel.Text = "ترتيب الظهور"
        '
        'CodeLabel
        '
        Me.CodeLabel.Location = New System.Drawing.Point(37, 53)
        Me.CodeLabel.Name = "CodeLabel"
        Me.CodeLabel.Size = New System.Drawing.Size(32, 13)
        Me.CodeLabel.TabIndex = 29
        Me.CodeLabel.Text = "الوصف"
        '
        'CodeEdit
        '
        Me.CodeEdit.Location = New System.Drawing.Point(75, 50)
        Me.CodeEdit.MenuManager = Me.MainBarManager
        Me.CodeEdit.Name = "CodeEdit"
        Me.CodeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CodeEdit.Size = New System.Drawing.Size(415, 20)
        Me.CodeEdit.TabIndex = 27
        '
        'FormatButton
        '
        Me.FormatButton.Location = New System.Drawing.Point(490, 50)
        Me.FormatButton.Name = "FormatButton"
        Me.FormatButton.Size = New System.Drawing.Size(23, 19)
        Me.FormatButton.TabIndex = 28
        Me.FormatButton.Text = "..."
        '
        'NameLabel
        '
        Me.NameLabel.Location = New System.Drawing.Point(17, 27)
        Me.NameLabel.Name = "NameLabel"
        Me.NameLabel.Size = New System.Drawing.Size(52, 13)
        Me.NameLabel.TabIndex = 1
        Me.NameLabel.Text = "اسم المجموعة"
        '
        'NameEdit
        '
        Me.NameEdit.Location = New System.Drawing.Point(75, 24)
        Me.NameEdit.MenuManager = Me.MainBarManager
        Me.NameEdit.Name = "NameEdit"
        Me.NameEdit.Size = New System.Drawing.Size(415, 20)
        Me.NameEdit.TabIndex = 0
        '
        'RemoveButton
        '
        Me.RemoveButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RemoveButton.Appearance.Options.UseFont = True
        Me.RemoveButton.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.RemoveButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.RemoveButton.Location = New System.Drawing.Point(649, 357)
        Me.RemoveButton.Name = "RemoveButton"
        Me.RemoveButton.Size = New System.Drawing.Size(304, 33)
        Me.RemoveButton.TabIndex = 554
        Me.RemoveButton.TabStop = False
        Me.RemoveButton.Text = "استرجاع الاصلي"
        '
        'TreeRecordForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(958, 550)
        Me.Controls.Add(Me.RemoveButton)
        Me.Controls.Add(Me.EditGroup)
        Me.Controls.Add(Me.DeleteButton)
        Me.Controls.Add(Me.DetailGroup)
        Me.Controls.Add(Me.GridGroup)
        Me.Controls.Add(Me.TreeGroup)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "TreeRecordForm"
        Me.Text = "صلاحيات البرامج - عرض تفصيلي"
        CType(Me.TreeGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TreeGroup.ResumeLayout(False)
        CType(Me.CategoryTree, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Icons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridGroup.ResumeLayout(False)
        CType(Me.RecordsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridMenu.ResumeLayout(False)
        CType(Me.RecordsView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailGroup.ResumeLayout(False)
        CType(Me.EditGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EditGroup.ResumeLayout(False)
        Me.EditGroup.PerformLayout()
        CType(Me.LevelSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DefaultCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VisibleCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OrderSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TreeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CategoryTree As DevExpress.XtraTreeList.TreeList
    Friend WithEvents Icons As DevExpress.Utils.ImageCollection
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RecordsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents RecordsView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CaptionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CollapseItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExpandItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ShowRootItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DetailGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents EditButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EditGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents NameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FormatButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OrderSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents OrderLabel As System.Windows.Forms.Label
    Friend WithEvents VisibleCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DefaultCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LevelSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LevelLabel As System.Windows.Forms.Label
    Friend WithEvents AddButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RemoveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
End Class
