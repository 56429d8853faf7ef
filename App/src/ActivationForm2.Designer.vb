<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ActivationForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.MainTabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.DetailsTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SubtitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UserLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.DataGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.WebsiteLink = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.FirstPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.SecondPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.TitleLink = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.LeftGroup = New DevExpress.XtraEditors.GroupControl()
        Me.LeftTitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LeftValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LeftCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LeftDetailLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LeftTagLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LeftSuffixLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RightGroup = New DevExpress.XtraEditors.GroupControl()
        Me.RightCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RightDetailLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RightTagLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RightValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TopPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.HeaderPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.SideIcon = New DevExpress.XtraEditors.PictureEdit()
        Me.VersionLink = New DevExpress.XtraEditors.HyperLinkEdit()
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabControl.SuspendLayout()
        Me.DetailsTabPage.SuspendLayout()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WebsiteLink.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleLink.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LeftGroup.SuspendLayout()
        CType(Me.RightGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RightGroup.SuspendLayout()
        CType(Me.TopPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SideIcon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VersionLink.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainTabControl
        '
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.Location = New System.Drawing.Point(0, 0)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedTabPage = Me.DetailsTabPage
        Me.MainTabControl.Size = New System.Drawing.Size(939, 594)
        Me.MainTabControl.TabIndex = 21
        Me.MainTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.DetailsTabPage})
        '
        'DetailsTabPage
        '
        Me.DetailsTabPage.Controls.Add(Me.CancelButton)
        Me.DetailsTabPage.Controls.Add(Me.CloseButton)
        Me.DetailsTabPage.Controls.Add(Me.SubtitleLabel)
        Me.DetailsTabPage.Controls.Add(Me.UserLabel)
        Me.DetailsTabPage.Controls.Add(Me.TitleLabel)
        Me.DetailsTabPage.Controls.Add(Me.NotesMemo)
        Me.DetailsTabPage.Controls.Add(Me.SaveButton)
        Me.DetailsTabPage.Controls.Add(Me.DataGrid)
        Me.DetailsTabPage.Controls.Add(Me.WebsiteLink)
        Me.DetailsTabPage.Controls.Add(Me.FirstPicture)
        Me.DetailsTabPage.Controls.Add(Me.SecondPicture)
        Me.DetailsTabPage.Controls.Add(Me.TitleLink)
        Me.DetailsTabPage.Controls.Add(Me.LeftGroup)
        Me.DetailsTabPage.Controls.Add(Me.RightGroup)
        Me.DetailsTabPage.Controls.Add(Me.TopPicture)
        Me.DetailsTabPage.Controls.Add(Me.HeaderPicture)
        Me.DetailsTabPage.Controls.Add(Me.SideIcon)
        Me.DetailsTabPage.Controls.Add(Me.VersionLink)
        Me.DetailsTabPage.Name = "DetailsTabPage"
        Me.DetailsTabPage.Size = New System.Drawing.Size(937, 569)
        Me.DetailsTabPage.Text = "XtraTabPage1"
        '
        'CancelButton
        '
        Me.CancelButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CancelButton.Appearance.Options.UseFont = True
        Me.CancelButton.ImageOptions.Image = ImageResources.GetBitmap443()
        Me.CancelButton.Location = New System.Drawing.Point(323, 500)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(291, 57)
        Me.CancelButton.TabIndex = 698
        Me.CancelButton.Text = "Сохранить измения"
        '
        'CloseButton
        '
        Me.CloseButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CloseButton.Appearance.Options.UseFont = True
        Me.CloseButton.ImageOptions.Image = ImageResources.GetBitmap233()
        Me.CloseButton.Location = New System.Drawing.Point(5, 500)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(312, 57)
        Me.CloseButton.TabIndex = 697
        Me.CloseButton.Text = "Закрыть без сохранения"
        '
        'SubtitleLabel
        '
        Me.SubtitleLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SubtitleLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SubtitleLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.SubtitleLabel.Appearance.Options.UseFont = True
        Me.SubtitleLabel.Appearance.Options.UseForeColor = True
        Me.SubtitleLabel.Appearance.Options.UseTextOptions = True
        Me.SubtitleLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SubtitleLabel.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.SubtitleLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.SubtitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SubtitleLabel.Location = New System.Drawing.Point(322, 38)
        Me.SubtitleLabel.Name = "SubtitleLabel"
        Me.SubtitleLabel.Size = New System.Drawing.Size(611, 32)
        Me.SubtitleLabel.TabIndex = 696
        Me.SubtitleLabel.Text = "В случае отсутствия -----------------------------"
        '
        'UserLabel
        '
        Me.UserLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UserLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.UserLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.UserLabel.Appearance.Options.UseFont = True
        Me.UserLabel.Appearance.Options.UseForeColor = True
        Me.UserLabel.Appearance.Options.UseTextOptions = True
        Me.UserLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.UserLabel.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.UserLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.UserLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.UserLabel.Location = New System.Drawing.Point(323, 348)
        Me.UserLabel.Name = "UserLabel"
        Me.UserLabel.Size = New System.Drawing.Size(610, 32)
        Me.UserLabel.TabIndex = 695
        Me.UserLabel.Text = "-------------------------------------------------------"
        '
        'TitleLabel
        '
        Me.TitleLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TitleLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TitleLabel.Appearance.ForeColor = System.Drawing.Color.ForestGreen
        Me.TitleLabel.Appearance.Options.UseFont = True
        Me.TitleLabel.Appearance.Options.UseForeColor = True
        Me.TitleLabel.Appearance.Options.UseTextOptions = True
        Me.TitleLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TitleLabel.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TitleLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TitleLabel.Location = New System.Drawing.Point(323, 0)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(611, 32)
        Me.TitleLabel.TabIndex = 694
        Me.TitleLabel.Text = "ПРОЕКТ ДОГОВОРА"
        '
        'NotesMemo
        '
        Me.NotesMemo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NotesMemo.Location = New System.Drawing.Point(323, 386)
        Me.NotesMemo.Name = "NotesMemo"
        Me.NotesMemo.Size = New System.Drawing.Size(610, 108)
        Me.NotesMemo.TabIndex = 693
        '
        'SaveButton
        '
        Me.SaveButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SaveButton.Appearance.Options.UseFont = True
        Me.SaveButton.ImageOptions.Image = ImageResources.LoadBitmap122()
        Me.SaveButton.Location = New System.Drawing.Point(620, 500)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(313, 57)
        Me.SaveButton.TabIndex = 692
        Me.SaveButton.Text = "Собрать все данные и сохранить как дубль договора"
        '
        'DataGrid
        '
        Me.DataGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(323, 76)
        Me.DataGrid.MainView = Me.DataGridView
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.Size = New System.Drawing.Size(610, 266)
        Me.DataGrid.TabIndex = 691
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DataGridView})
        '
        'DataGridView
        '
        Me.DataGridView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DataGridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.DataGridView.Appearance.GroupRow.Options.UseFont = True
        Me.DataGridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.DataGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DataGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.DataGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.DataGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DataGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.DataGridView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DataGridView.Appearance.Row.Options.UseFont = True
        Me.DataGridView.ColumnPanelRowHeight = 20
        Me.DataGridView.GridControl = Me.DataGrid
        Me.DataGridView.IndicatorWidth = 43
        Me.DataGridView.Name = "DataGridView"
        Me.DataGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.DataGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.DataGridView.OptionsNavigation.EnterMoveNextColumn = True
        Me.DataGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.DataGridView.OptionsView.EnableAppearanceOddRow = True
        Me.DataGridView.OptionsView.RowAutoHeight = True
        Me.DataGridView.OptionsView.ShowGroupPanel = False
        '
        'WebsiteLink
        '
        Me.WebsiteLink.EditValue = "https://www.company.example/"
        Me.WebsiteLink.Location = New System.Drawing.Point(51, 282)
        Me.WebsiteLink.Name = "WebsiteLink"
        Me.WebsiteLink.Properties.Appearance.Options.UseTextOptions = True
        Me.WebsiteLink.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.WebsiteLink.Properties.ReadOnly = True
        Me.WebsiteLink.Size = New System.Drawing.Size(266, 20)
        Me.WebsiteLink.TabIndex = 690
        '
        'FirstPicture
        '
        Me.FirstPicture.EditValue = ImageResources.GetLogoBitmap3()
        Me.FirstPicture.Location = New System.Drawing.Point(5, 274)
        Me.FirstPicture.Name = "FirstPicture"
        Me.FirstPicture.Size = New System.Drawing.Size(40, 37)
        Me.FirstPicture.TabIndex = 689
        Me.FirstPicture.TabStop = True
        '
        'SecondPicture
        '
        Me.SecondPicture.EditValue = ImageResources.BitmapResource054()
        Me.SecondPicture.Location = New System.Drawing.Point(5, 221)
        Me.SecondPicture.Name = "SecondPicture"
        Me.SecondPicture.Size = New System.Drawing.Size(40, 37)
        Me.SecondPicture.TabIndex = 688
        Me.SecondPicture.TabStop = True
        '
        'TitleLink
        '
        Me.TitleLink.EditValue = "info@company.example"
        Me.TitleLink.Location = New System.Drawing.Point(51, 228)
        Me.TitleLink.Name = "TitleLink"
        Me.TitleLink.Properties.Appearance.Options.UseTextOptions = True
        Me.TitleLink.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TitleLink.Properties.ReadOnly = True
        Me.TitleLink.Size = New System.Drawing.Size(266, 20)
        Me.TitleLink.TabIndex = 28
        '
        'LeftGroup
        '
        Me.LeftGroup.Controls.Add(Me.LeftTitleLabel)
        Me.LeftGroup.Controls.Add(Me.LeftValueLabel)
        Me.LeftGroup.Controls.Add(Me.LeftCaptionLabel)
        Me.LeftGroup.Controls.Add(Me.LeftDetailLabel)
        Me.LeftGroup.Controls.Add(Me.LeftTagLabel)
        Me.LeftGroup.Controls.Add(Me.LeftSuffixLabel)
        Me.LeftGroup.Location = New System.Drawing.Point(5, 391)
        Me.LeftGroup.Name = "LeftGroup"
        Me.LeftGroup.Size = New System.Drawing.Size(312, 69)
        Me.LeftGroup.TabIndex = 26
        Me.LeftGroup.Text = "Информация из системы учета:"
        '
        'LeftTitleLabel
        '
        Me.LeftTitleLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LeftTitleLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LeftTitleLabel.Appearance.Options.UseFont = True
        Me.LeftTitleLabel.Appearance.Options.UseForeColor = True
        Me.LeftTitleLabel.Appearance.Options.UseTextOptions = True
        Me.LeftTitleLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LeftTitleLabel.Location = New System.Drawing.Point(62, 44)
        Me.LeftTitleLabel.Name = "LeftTitleLabel"
        Me.LeftTitleLabel.Size = New System.Drawing.Size(0, 0)
        Me.LeftTitleLabel.TabIndex = 28
        '
        'LeftValueLabel
        '
        Me.LeftValueLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LeftValueLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LeftValueLabel.Appearance.Options.UseFont = True
        Me.LeftValueLabel.Appearance.Options.UseForeColor = True
        Me.LeftValueLabel.Location = New System.Drawing.Point(55, 24)
        Me.LeftValueLabel.Name = "LeftValueLabel"
        Me.LeftValueLabel.Size = New System.Drawing.Size(0, 13)
        Me.LeftValueLabel.TabIndex = 27
        '
        'LeftCaptionLabel
        '
        Me.LeftCaptionLabel.Location = New System.Drawing.Point(5, 43)
        Me.LeftCaptionLabel.Name = "LeftCaptionLabel"
        Me.LeftCaptionLabel.Size = New System.Drawing.Size(50, 13)
        Me.LeftCaptionLabel.TabIndex = 26
        Me.LeftCaptionLabel.Text = "___________"
        '
        'LeftDetailLabel
        '
        Me.LeftDetailLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LeftDetailLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LeftDetailLabel.Appearance.Options.UseFont = True
        Me.LeftDetailLabel.Appearance.Options.UseForeColor = True
        Me.LeftDetailLabel.Appearance.Options.UseTextOptions = True
        Me.LeftDetailLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LeftDetailLabel.Location = New System.Drawing.Point(61, 43)
        Me.LeftDetailLabel.Name = "LeftDetailLabel"
        Me.LeftDetailLabel.Size = New System.Drawing.Size(0, 0)
        Me.LeftDetailLabel.TabIndex = 25
        '
        'LeftTagLabel
        '
        Me.LeftTagLabel.Location = New System.Drawing.Point(5, 24)
        Me.LeftTagLabel.Name = "LeftTagLabel"
        Me.LeftTagLabel.Size = New System.Drawing.Size(43, 13)
        Me.LeftTagLabel.TabIndex = 24
        Me.LeftTagLabel.Text = "Договор"
        '
        'LeftSuffixLabel
        '
        Me.LeftSuffixLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LeftSuffixLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LeftSuffixLabel.Appearance.Options.UseFont = True
        Me.LeftSuffixLabel.Appearance.Options.UseForeColor = True
        Me.LeftSuffixLabel.Location = New System.Drawing.Point(54, 24)
        Me.LeftSuffixLabel.Name = "LeftSuffixLabel"
        Me.LeftSuffixLabel.Size = New System.Drawing.Size(0, 13)
        Me.LeftSuffixLabel.TabIndex = 23
        '
        'RightGroup
        '
        Me.RightGroup.Controls.Add(Me.RightCaptionLabel)
        Me.RightGroup.Controls.Add(Me.RightDetailLabel)
        Me.RightGroup.Controls.Add(Me.RightTagLabel)
        Me.RightGroup.Controls.Add(Me.RightValueLabel)
        Me.RightGroup.Location = New System.Drawing.Point(5, 317)
        Me.RightGroup.Name = "RightGroup"
        Me.RightGroup.Size = New System.Drawing.Size(312, 69)
        Me.RightGroup.TabIndex = 24
        Me.RightGroup.Text = "Информация для заполнения:"
        '
        'RightCaptionLabel
        '
        Me.RightCaptionLabel.Location = New System.Drawing.Point(5, 43)
        Me.RightCaptionLabel.Name = "RightCaptionLabel"
        Me.RightCaptionLabel.Size = New System.Drawing.Size(50, 13)
        Me.RightCaptionLabel.TabIndex = 26
        Me.RightCaptionLabel.Text = "___________"
        '
        'RightDetailLabel
        '
        Me.RightDetailLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RightDetailLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.RightDetailLabel.Appearance.Options.UseFont = True
        Me.RightDetailLabel.Appearance.Options.UseForeColor = True
        Me.RightDetailLabel.Appearance.Options.UseTextOptions = True
        Me.RightDetailLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.RightDetailLabel.Location = New System.Drawing.Point(61, 43)
        Me.RightDetailLabel.Name = "RightDetailLabel"
        Me.RightDetailLabel.Size = New System.Drawing.Size(0, 0)
        Me.RightDetailLabel.TabIndex = 25
        '
        'RightTagLabel
        '
        Me.RightTagLabel.Location = New System.Drawing.Point(5, 24)
        Me.RightTagLabel.Name = "RightTagLabel"
        Me.RightTagLabel.Size = New System.Drawing.Size(43, 13)
        Me.RightTagLabel.TabIndex = 24
        Me.RightTagLabel.Text = "Договор"
        '
        'RightValueLabel
        '
        Me.RightValueLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RightValueLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.RightValueLabel.Appearance.Options.UseFont = True
        Me.RightValueLabel.Appearance.Options.UseForeColor = True
        Me.RightValueLabel.Location = New System.Drawing.Point(54, 24)
        Me.RightValueLabel.Name = "RightValueLabel"
        Me.RightValueLabel.Size = New System.Drawing.Size(0, 13)
        Me.RightValueLabel.TabIndex = 23
        '
        'TopPicture
        '
        Me.TopPicture.EditValue = ImageResources.GetBitmap402()
        Me.TopPicture.Location = New System.Drawing.Point(3, 80)
        Me.TopPicture.Name = "TopPicture"
        Me.TopPicture.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.TopPicture.Size = New System.Drawing.Size(314, 79)
        Me.TopPicture.TabIndex = 21
        Me.TopPicture.TabStop = True
        '
        'HeaderPicture
        '
        Me.HeaderPicture.EditValue = ImageResources.GetLogoBitmap4()
        Me.HeaderPicture.Location = New System.Drawing.Point(3, 3)
        Me.HeaderPicture.Name = "HeaderPicture"
        Me.HeaderPicture.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.HeaderPicture.Size = New System.Drawing.Size(314, 72)
        Me.HeaderPicture.TabIndex = 15
        Me.HeaderPicture.TabStop = True
        '
        'SideIcon
        '
        Me.SideIcon.EditValue = ImageResources.GetBitmap0762()
        Me.SideIcon.Location = New System.Drawing.Point(5, 165)
        Me.SideIcon.Name = "SideIcon"
        Me.SideIcon.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.SideIcon.Size = New System.Drawing.Size(40, 37)
        Me.SideIcon.TabIndex = 0
        Me.SideIcon.TabStop = True
        '
        'VersionLink
        '
        Me.VersionLink.EditValue = "ООО ""Пример"""
        Me.VersionLink.Location = New System.Drawing.Point(51, 180)
        Me.VersionLink.Name = "VersionLink"
        Me.VersionLink.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.VersionLink.Properties.Appearance.Options.UseFont = True
        Me.VersionLink.Properties.Appearance.Options.UseTextOptions = True
        Me.VersionLink.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.VersionLink.Properties.ReadOnly = True
        Me.VersionLink.Size = New System.Drawing.Size(266, 22)
        Me.VersionLink.TabIndex = 12
        '
        'ActivationForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(939, 594)
        Me.Controls.Add(Me.MainTabControl)
        Me.IconOptions.Image = ImageResources.GetBitmap70()
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ActivationForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Сформировать дубль договора"
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabControl.ResumeLayout(False)
        Me.DetailsTabPage.ResumeLayout(False)
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WebsiteLink.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleLink.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LeftGroup.ResumeLayout(False)
        Me.LeftGroup.PerformLayout()
        CType(Me.RightGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RightGroup.ResumeLayout(False)
        Me.RightGroup.PerformLayout()
        CType(Me.TopPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SideIcon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VersionLink.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents DetailsTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents WebsiteLink As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents FirstPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents SecondPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents TitleLink As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents LeftGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LeftTitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LeftValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LeftCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LeftDetailLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LeftTagLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LeftSuffixLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RightGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RightCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RightDetailLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RightTagLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RightValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TopPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents HeaderPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents SideIcon As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents VersionLink As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DataGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NotesMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents UserLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SubtitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
End Class
