<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class CodeEntryForm2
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        ToolTipItem1 = New DevExpress.Utils.ToolTipItem()
        SuperToolTip2 = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        ToolTipItem2 = New DevExpress.Utils.ToolTipItem()
        ToolTipTitleItem3 = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CodeEntryForm2))
        Me.MainPanel = New DevExpress.XtraEditors.PanelControl()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ClearButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MainGroup = New DevExpress.XtraEditors.GroupControl()
        Me.RememberCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.CollectButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ItemGrid = New DevExpress.XtraGrid.GridControl()
        Me.ItemGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ImageButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ThumbnailPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.ExpiryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StartLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.PriceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PriceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.QuantityLabel = New DevExpress.XtraEditors.LabelControl()
        Me.QuantityEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ItemEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ActionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LookupEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LookupLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ValueEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NoteEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ExtraEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PrimaryEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondaryEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AddressEdit = New DevExpress.XtraEditors.TextEdit()
        Me.KeyEdit = New DevExpress.XtraEditors.TextEdit()
        Me.KeyLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LoadButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StatusPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.MainPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.SuspendLayout()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainGroup.SuspendLayout()
        CType(Me.RememberCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThumbnailPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantityEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookupEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoteEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExtraEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrimaryEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondaryEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainPanel.Controls.Add(Me.CancelButton)
        Me.MainPanel.Controls.Add(Me.ClearButton)
        Me.MainPanel.Controls.Add(Me.SaveButton)
        Me.MainPanel.Location = New System.Drawing.Point(3, 565)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(644, 69)
        Me.MainPanel.TabIndex = 6
        '
        'CancelButton
        '
        Me.CancelButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CancelButton.Appearance.Options.UseFont = True
        Me.CancelButton.ImageOptions.Image = ImageResources.GetBitmap223()
        Me.CancelButton.Location = New System.Drawing.Point(187, 7)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(145, 57)
        Me.CancelButton.TabIndex = 98
        Me.CancelButton.Text = "Keresés"
        '
        'ClearButton
        '
        Me.ClearButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ClearButton.Appearance.Options.UseFont = True
        Me.ClearButton.ImageOptions.Image = ImageResources.GetBitmap1144()
        Me.ClearButton.Location = New System.Drawing.Point(338, 7)
        Me.ClearButton.Name = "ClearButton"
        Me.ClearButton.Size = New System.Drawing.Size(145, 57)
        Me.ClearButton.TabIndex = 96
        Me.ClearButton.Text = "Kilép"
        '
        'SaveButton
        '
        Me.SaveButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SaveButton.Appearance.Options.UseFont = True
        Me.SaveButton.ImageOptions.Image = ImageResources.GetBitmap40()
        Me.SaveButton.Location = New System.Drawing.Point(5, 7)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(176, 57)
        Me.SaveButton.TabIndex = 0
        Me.SaveButton.Text = "Kiválaszt"
        '
        'MainGroup
        '
        Me.MainGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainGroup.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MainGroup.Appearance.Options.UseFont = True
        Me.MainGroup.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MainGroup.AppearanceCaption.Options.UseFont = True
        Me.MainGroup.CaptionImageOptions.Image = ImageResources.CompanyImage()
        Me.MainGroup.Controls.Add(Me.RememberCheck)
        Me.MainGroup.Controls.Add(Me.CollectButton)
        Me.MainGroup.Controls.Add(Me.ItemGrid)
        Me.MainGroup.Controls.Add(Me.ImageButton)
        Me.MainGroup.Controls.Add(Me.ThumbnailPicture)
        Me.MainGroup.Controls.Add(Me.ExpiryLabel)
        Me.MainGroup.Controls.Add(Me.StartLabel)
        Me.MainGroup.Controls.Add(Me.EndDateEdit)
        Me.MainGroup.Controls.Add(Me.StartDateEdit)
        Me.MainGroup.Controls.Add(Me.PriceLabel)
        Me.MainGroup.Controls.Add(Me.PriceEdit)
        Me.MainGroup.Controls.Add(Me.QuantityLabel)
        Me.MainGroup.Controls.Add(Me.QuantityEdit)
        Me.MainGroup.Controls.Add(Me.ItemEdit)
        Me.MainGroup.Controls.Add(Me.ActionLabel)
        Me.MainGroup.Controls.Add(Me.LookupEdit)
        Me.MainGroup.Controls.Add(Me.LookupLabel)
        Me.MainGroup.Controls.Add(Me.ValueEdit)
        Me.MainGroup.Controls.Add(Me.NoteEdit)
        Me.MainGroup.Controls.Add(Me.TitleEdit)
        Me.MainGroup.Controls.Add(Me.NoteLabel)
        Me.MainGroup.Controls.Add(Me.ExtraEdit)
        Me.MainGroup.Controls.Add(Me.TitleLabel)
        Me.MainGroup.Controls.Add(Me.PrimaryEdit)
        Me.MainGroup.Controls.Add(Me.CaptionLabel)
        Me.MainGroup.Controls.Add(Me.SecondaryEdit)
        Me.MainGroup.Controls.Add(Me.AddressEdit)
        Me.MainGroup.Controls.Add(Me.KeyEdit)
        Me.MainGroup.Controls.Add(Me.KeyLabel)
        Me.MainGroup.Controls.Add(Me.LoadButton)
        Me.MainGroup.Controls.Add(Me.StatusPicture)
        Me.MainGroup.Controls.Add(Me.CodeEdit)
        Me.MainGroup.Controls.Add(Me.CodeLabel)
        Me.MainGroup.Location = New System.Drawing.Point(3, 4)
        Me.MainGroup.Name = "MainGroup"
        Me.MainGroup.Size = New System.Drawing.Size(644, 555)
        Me.MainGroup.TabIndex = 7
        Me.MainGroup.Text = "Adatok"
        '
        'RememberCheck
        '
        Me.RememberCheck.EditValue = True
        Me.RememberCheck.Location = New System.Drawing.Point(549, 177)
        Me.RememberCheck.Name = "RememberCheck"
        Me.RememberCheck.Properties.Caption = "Bolttulaj"
        Me.RememberCheck.Size = New System.Drawing.Size(84, 20)
        ToolTipTitleItem1.Text = "Információ"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Ha ez be van kapcsolva, akkor előre keres."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.RememberCheck.SuperTip = SuperToolTip1
        Me.RememberCheck.TabIndex = 514
        '
        'CollectButton
        '
        Me.CollectButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CollectButton.ImageOptions.Image = ImageResources.BitmapResource024()
        Me.CollectButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.CollectButton.Location = New System.Drawing.Point(604, 323)
        Me.CollectButton.Name = "CollectButton"
        Me.CollectButton.Size = New System.Drawing.Size(35, 30)
        ToolTipTitleItem2.Text = "Információ"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Kliens megnyitása. <b>(F3)</b>"
        ToolTipTitleItem3.LeftIndent = 6
        ToolTipTitleItem3.Text = "Kliens megnyitása a partnerek közül.<br>van ismert adóügyi azonosító, úgy azt felh" &
    "asználva, ha van ilyen kliens, akkor a kiválaszt gomb megnyomása nélkül kiválasz" &
    "tásra kerül."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        Me.CollectButton.SuperTip = SuperToolTip2
        Me.CollectButton.TabIndex = 513
        Me.CollectButton.TabStop = False
        Me.CollectButton.Text = "SimpleButton1"
        '
        'ItemGrid
        '
        Me.ItemGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ItemGrid.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.ItemGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.ItemGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.ItemGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.ItemGrid.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.ItemGrid.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.ItemGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.ItemGrid.Location = New System.Drawing.Point(0, 356)
        Me.ItemGrid.MainView = Me.ItemGridView
        Me.ItemGrid.Name = "ItemGrid"
        Me.ItemGrid.Size = New System.Drawing.Size(644, 194)
        Me.ItemGrid.TabIndex = 512
        Me.ItemGrid.UseEmbeddedNavigator = True
        Me.ItemGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ItemGridView})
        '
        'ItemGridView
        '
        Me.ItemGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.ItemGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ItemGridView.ColumnPanelRowHeight = 40
        Me.ItemGridView.GridControl = Me.ItemGrid
        Me.ItemGridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        Me.ItemGridView.IndicatorWidth = 30
        Me.ItemGridView.Name = "ItemGridView"
        Me.ItemGridView.OptionsBehavior.AllowIncrementalSearch = True
        Me.ItemGridView.OptionsBehavior.AutoUpdateTotalSummary = False
        Me.ItemGridView.OptionsBehavior.Editable = False
        Me.ItemGridView.OptionsBehavior.ReadOnly = True
        Me.ItemGridView.OptionsCustomization.AllowRowSizing = True
        Me.ItemGridView.OptionsPrint.PrintDetails = True
        Me.ItemGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.ItemGridView.OptionsView.ColumnAutoWidth = False
        Me.ItemGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.ItemGridView.OptionsView.EnableAppearanceOddRow = True
        Me.ItemGridView.OptionsView.RowAutoHeight = True
        Me.ItemGridView.OptionsView.ShowGroupPanel = False
        '
        'ImageButton
        '
        Me.ImageButton.ImageOptions.Image = ImageResources.BitmapResource024()
        Me.ImageButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.ImageButton.Location = New System.Drawing.Point(551, 110)
        Me.ImageButton.Name = "ImageButton"
        Me.ImageButton.Size = New System.Drawing.Size(35, 30)
        Me.ImageButton.TabIndex = 509
        Me.ImageButton.TabStop = False
        Me.ImageButton.Text = "SimpleButton1"
        Me.ImageButton.ToolTip = "Bankszámla hozzáadása"
        '
        'ThumbnailPicture
        '
        Me.ThumbnailPicture.EditValue = ImageResources.BitmapResource004()
        Me.ThumbnailPicture.Location = New System.Drawing.Point(551, 80)
        Me.ThumbnailPicture.Name = "ThumbnailPicture"
        Me.ThumbnailPicture.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.ThumbnailPicture.Size = New System.Drawing.Size(35, 30)
        Me.ThumbnailPicture.TabIndex = 508
        '
        'ExpiryLabel
        '
        Me.ExpiryLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ExpiryLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.ExpiryLabel.Appearance.Options.UseFont = True
        Me.ExpiryLabel.Appearance.Options.UseForeColor = True
        Me.ExpiryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ExpiryLabel.Location = New System.Drawing.Point(353, 261)
        Me.ExpiryLabel.Name = "ExpiryLabel"
        Me.ExpiryLabel.Size = New System.Drawing.Size(68, 23)
        Me.ExpiryLabel.TabIndex = 507
        Me.ExpiryLabel.Text = "Ügyfél típusa"
        '
        'StartLabel
        '
        Me.StartLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.StartLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.StartLabel.Appearance.Options.UseFont = True
        Me.StartLabel.Appearance.Options.UseForeColor = True
        Me.StartLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.StartLabel.Location = New System.Drawing.Point(5, 263)
        Me.StartLabel.Name = "StartLabel"
        Me.StartLabel.Size = New System.Drawing.Size(62, 23)
        Me.StartLabel.TabIndex = 506
        Me.StartLabel.Text = "Bolt száma"
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(433, 260)
        Me.EndDateEdit.Name = "EndDateEdit"
        Me.EndDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDateEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.EndDateEdit.Properties.Appearance.Options.UseFont = True
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDateEdit.Properties.ShowWeekNumbers = True
        Me.EndDateEdit.Size = New System.Drawing.Size(112, 30)
        Me.EndDateEdit.TabIndex = 505
        Me.EndDateEdit.TabStop = False
        '
        'StartDateEdit
        '
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(97, 260)
        Me.StartDateEdit.Name = "StartDateEdit"
        Me.StartDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDateEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.StartDateEdit.Properties.Appearance.Options.UseFont = True
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDateEdit.Properties.ShowWeekNumbers = True
        Me.StartDateEdit.Size = New System.Drawing.Size(124, 30)
        Me.StartDateEdit.TabIndex = 504
        Me.StartDateEdit.TabStop = False
        '
        'PriceLabel
        '
        Me.PriceLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PriceLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.PriceLabel.Appearance.Options.UseFont = True
        Me.PriceLabel.Appearance.Options.UseForeColor = True
        Me.PriceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.PriceLabel.Location = New System.Drawing.Point(433, 323)
        Me.PriceLabel.Name = "PriceLabel"
        Me.PriceLabel.Size = New System.Drawing.Size(29, 23)
        Me.PriceLabel.TabIndex = 503
        Me.PriceLabel.Text = "Hvk"
        '
        'PriceEdit
        '
        Me.PriceEdit.Location = New System.Drawing.Point(475, 320)
        Me.PriceEdit.Name = "PriceEdit"
        Me.PriceEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PriceEdit.Properties.Appearance.Options.UseFont = True
        Me.PriceEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.PriceEdit.Size = New System.Drawing.Size(70, 30)
        Me.PriceEdit.TabIndex = 502
        '
        'QuantityLabel
        '
        Me.QuantityLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.QuantityLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.QuantityLabel.Appearance.Options.UseFont = True
        Me.QuantityLabel.Appearance.Options.UseForeColor = True
        Me.QuantityLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.QuantityLabel.Location = New System.Drawing.Point(433, 293)
        Me.QuantityLabel.Name = "QuantityLabel"
        Me.QuantityLabel.Size = New System.Drawing.Size(32, 23)
        Me.QuantityLabel.TabIndex = 499
        Me.QuantityLabel.Text = "Bszám"
        '
        'QuantityEdit
        '
        Me.QuantityEdit.Location = New System.Drawing.Point(475, 290)
        Me.QuantityEdit.Name = "QuantityEdit"
        Me.QuantityEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.QuantityEdit.Properties.Appearance.Options.UseFont = True
        Me.QuantityEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.QuantityEdit.Size = New System.Drawing.Size(70, 30)
        Me.QuantityEdit.TabIndex = 496
        '
        'ItemEdit
        '
        Me.ItemEdit.Location = New System.Drawing.Point(97, 200)
        Me.ItemEdit.Name = "ItemEdit"
        Me.ItemEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ItemEdit.Properties.Appearance.Options.UseFont = True
        Me.ItemEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ItemEdit.Size = New System.Drawing.Size(192, 30)
        Me.ItemEdit.TabIndex = 495
        '
        'ActionLabel
        '
        Me.ActionLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ActionLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.ActionLabel.Appearance.Options.UseFont = True
        Me.ActionLabel.Appearance.Options.UseForeColor = True
        Me.ActionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ActionLabel.Location = New System.Drawing.Point(5, 321)
        Me.ActionLabel.Name = "ActionLabel"
        Me.ActionLabel.Size = New System.Drawing.Size(66, 23)
        Me.ActionLabel.TabIndex = 494
        Me.ActionLabel.Text = "Tulajdonos"
        '
        'LookupEdit
        '
        Me.LookupEdit.Location = New System.Drawing.Point(97, 320)
        Me.LookupEdit.Name = "LookupEdit"
        Me.LookupEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LookupEdit.Properties.Appearance.Options.UseFont = True
        Me.LookupEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.LookupEdit.Size = New System.Drawing.Size(324, 30)
        Me.LookupEdit.TabIndex = 493
        '
        'LookupLabel
        '
        Me.LookupLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LookupLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LookupLabel.Appearance.Options.UseFont = True
        Me.LookupLabel.Appearance.Options.UseForeColor = True
        Me.LookupLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LookupLabel.Location = New System.Drawing.Point(5, 292)
        Me.LookupLabel.Name = "LookupLabel"
        Me.LookupLabel.Size = New System.Drawing.Size(42, 23)
        Me.LookupLabel.TabIndex = 492
        Me.LookupLabel.Text = CallerVerifier.GetString2(-1142862421)
        '
        'ValueEdit
        '
        Me.ValueEdit.Location = New System.Drawing.Point(97, 290)
        Me.ValueEdit.Name = "ValueEdit"
        Me.ValueEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ValueEdit.Properties.Appearance.Options.UseFont = True
        Me.ValueEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ValueEdit.Size = New System.Drawing.Size(324, 30)
        Me.ValueEdit.TabIndex = 491
        '
        'NoteEdit
        '
        Me.NoteEdit.Location = New System.Drawing.Point(97, 230)
        Me.NoteEdit.Name = "NoteEdit"
        Me.NoteEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.NoteEdit.Properties.Appearance.Options.UseFont = True
        Me.NoteEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.NoteEdit.Size = New System.Drawing.Size(448, 30)
        Me.NoteEdit.TabIndex = 489
        '
        'TitleEdit
        '
        Me.TitleEdit.Location = New System.Drawing.Point(97, 80)
        Me.TitleEdit.Name = "TitleEdit"
        Me.TitleEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TitleEdit.Properties.Appearance.Options.UseFont = True
        Me.TitleEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TitleEdit.Size = New System.Drawing.Size(448, 30)
        Me.TitleEdit.TabIndex = 487
        '
        'NoteLabel
        '
        Me.NoteLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.NoteLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.NoteLabel.Appearance.Options.UseFont = True
        Me.NoteLabel.Appearance.Options.UseForeColor = True
        Me.NoteLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.NoteLabel.Location = New System.Drawing.Point(5, 201)
        Me.NoteLabel.Name = "NoteLabel"
        Me.NoteLabel.Size = New System.Drawing.Size(59, 23)
        Me.NoteLabel.TabIndex = 486
        Me.NoteLabel.Text = CallerVerifier.GetString2(-1142862478)
        '
        'ExtraEdit
        '
        Me.ExtraEdit.Location = New System.Drawing.Point(295, 200)
        Me.ExtraEdit.Name = "ExtraEdit"
        Me.ExtraEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ExtraEdit.Properties.Appearance.Options.UseFont = True
        Me.ExtraEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ExtraEdit.Size = New System.Drawing.Size(250, 30)
        Me.ExtraEdit.TabIndex = 485
        '
        'TitleLabel
        '
        Me.TitleLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TitleLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.TitleLabel.Appearance.Options.UseFont = True
        Me.TitleLabel.Appearance.Options.UseForeColor = True
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TitleLabel.Location = New System.Drawing.Point(5, 172)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(52, 23)
        Me.TitleLabel.TabIndex = 484
        Me.TitleLabel.Text = "Bolttulaj"
        '
        'PrimaryEdit
        '
        Me.PrimaryEdit.Location = New System.Drawing.Point(97, 170)
        Me.PrimaryEdit.Name = "PrimaryEdit"
        Me.PrimaryEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PrimaryEdit.Properties.Appearance.Options.UseFont = True
        Me.PrimaryEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.PrimaryEdit.Size = New System.Drawing.Size(448, 30)
        Me.PrimaryEdit.TabIndex = 483
        '
        'CaptionLabel
        '
        Me.CaptionLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CaptionLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.CaptionLabel.Appearance.Options.UseFont = True
        Me.CaptionLabel.Appearance.Options.UseForeColor = True
        Me.CaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CaptionLabel.Location = New System.Drawing.Point(5, 143)
        Me.CaptionLabel.Name = "CaptionLabel"
        Me.CaptionLabel.Size = New System.Drawing.Size(82, 23)
        Me.CaptionLabel.TabIndex = 482
        Me.CaptionLabel.Text = CallerVerifier.GetString2(-1144105735)
        '
        'SecondaryEdit
        '
        Me.SecondaryEdit.Location = New System.Drawing.Point(97, 140)
        Me.SecondaryEdit.Name = "SecondaryEdit"
        Me.SecondaryEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SecondaryEdit.Properties.Appearance.Options.UseFont = True
        Me.SecondaryEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SecondaryEdit.Size = New System.Drawing.Size(448, 30)
        Me.SecondaryEdit.TabIndex = 481
        '
        'AddressEdit
        '
        Me.AddressEdit.Location = New System.Drawing.Point(200, 110)
        Me.AddressEdit.Name = "AddressEdit"
        Me.AddressEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AddressEdit.Properties.Appearance.Options.UseFont = True
        Me.AddressEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.AddressEdit.Size = New System.Drawing.Size(345, 30)
        Me.AddressEdit.TabIndex = 480
        '
        'KeyEdit
        '
        Me.KeyEdit.Location = New System.Drawing.Point(97, 110)
        Me.KeyEdit.Name = "KeyEdit"
        Me.KeyEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyEdit.Properties.Appearance.Options.UseFont = True
        Me.KeyEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.KeyEdit.Size = New System.Drawing.Size(97, 30)
        Me.KeyEdit.TabIndex = 478
        '
        'KeyLabel
        '
        Me.KeyLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.KeyLabel.Appearance.Options.UseFont = True
        Me.KeyLabel.Appearance.Options.UseForeColor = True
        Me.KeyLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.KeyLabel.Location = New System.Drawing.Point(5, 113)
        Me.KeyLabel.Name = "KeyLabel"
        Me.KeyLabel.Size = New System.Drawing.Size(49, 23)
        Me.KeyLabel.TabIndex = 479
        Me.KeyLabel.Text = "Telefon"
        '
        'LoadButton
        '
        Me.LoadButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LoadButton.Appearance.Options.UseFont = True
        Me.LoadButton.ImageOptions.Image = ImageResources.BitmapResource059()
        Me.LoadButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.LoadButton.Location = New System.Drawing.Point(353, 32)
        Me.LoadButton.Name = "LoadButton"
        Me.LoadButton.Size = New System.Drawing.Size(192, 42)
        Me.LoadButton.TabIndex = 477
        Me.LoadButton.TabStop = False
        Me.LoadButton.Text = "Beküldés"
        Me.LoadButton.ToolTip = "Felugró kérés zárása Beküldve"
        '
        'StatusPicture
        '
        Me.StatusPicture.EditValue = ImageResources.BitmapResource004()
        Me.StatusPicture.Location = New System.Drawing.Point(309, 32)
        Me.StatusPicture.Name = "StatusPicture"
        Me.StatusPicture.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.StatusPicture.Size = New System.Drawing.Size(38, 31)
        Me.StatusPicture.TabIndex = 462
        '
        'CodeEdit
        '
        Me.CodeEdit.Location = New System.Drawing.Point(97, 32)
        Me.CodeEdit.Name = "CodeEdit"
        Me.CodeEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CodeEdit.Properties.Appearance.Options.UseFont = True
        Me.CodeEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CodeEdit.Properties.MaxLength = 12
        Me.CodeEdit.Size = New System.Drawing.Size(206, 30)
        Me.CodeEdit.TabIndex = 7
        '
        'CodeLabel
        '
        Me.CodeLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CodeLabel.Appearance.Options.UseFont = True
        Me.CodeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CodeLabel.Location = New System.Drawing.Point(47, 35)
        Me.CodeLabel.Name = "CodeLabel"
        Me.CodeLabel.Size = New System.Drawing.Size(40, 23)
        Me.CodeLabel.TabIndex = 101
        Me.CodeLabel.Text = CallerVerifier.GetString2(-1144106143)
        '
        'RefreshTimer
        '
        Me.RefreshTimer.Enabled = True
        '
        'CodeEntryForm2
        '
        Me.AcceptButton = Me.SaveButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(648, 636)
        Me.Controls.Add(Me.MainGroup)
        Me.Controls.Add(Me.MainPanel)
        Me.IconOptions.Icon = CType(resources.GetObject("CodeEntryForm2.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "CodeEntryForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dolgozó választása a törzsből"
        CType(Me.MainPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ResumeLayout(False)
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainGroup.ResumeLayout(False)
        Me.MainGroup.PerformLayout()
        CType(Me.RememberCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThumbnailPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantityEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookupEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoteEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExtraEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrimaryEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondaryEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ClearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusPicture As DevExpress.XtraEditors.PictureEdit
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LoadButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrimaryEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondaryEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AddressEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents KeyEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents KeyLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ActionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookupEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LookupLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ValueEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NoteEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExtraEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ItemEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents QuantityEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents QuantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PriceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PriceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExpiryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StartLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ThumbnailPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ImageButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ItemGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ItemGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CollectButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RememberCheck As DevExpress.XtraEditors.CheckEdit
End Class
