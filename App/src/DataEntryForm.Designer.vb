<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DataEntryForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataEntryForm))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.DetailGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ItemLookup = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.ItemView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TypeLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.TypeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NameLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton14 = New DevExpress.XtraEditors.SimpleButton()
        Me.BrowseLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.DataView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.DetailGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailGroup.SuspendLayout()
        CType(Me.ItemLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl2
        '
        Me.GroupControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl2.Controls.Add(Me.DetailGroup)
        Me.GroupControl2.Controls.Add(Me.PrintButton)
        Me.GroupControl2.Controls.Add(Me.SaveButton)
        Me.GroupControl2.Controls.Add(Me.CaptionLabel)
        Me.GroupControl2.Controls.Add(Me.SimpleButton14)
        Me.GroupControl2.Controls.Add(Me.BrowseLabel)
        Me.GroupControl2.Controls.Add(Me.PreviewButton)
        Me.GroupControl2.Location = New System.Drawing.Point(6, 7)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(731, 168)
        Me.GroupControl2.TabIndex = 0
        Me.GroupControl2.Text = "Parametreler"
        '
        'DetailGroup
        '
        Me.DetailGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DetailGroup.Controls.Add(Me.ConfirmButton)
        Me.DetailGroup.Controls.Add(Me.ItemLookup)
        Me.DetailGroup.Controls.Add(Me.Label7)
        Me.DetailGroup.Controls.Add(Me.TypeLookup)
        Me.DetailGroup.Controls.Add(Me.TypeLabel)
        Me.DetailGroup.Controls.Add(Me.NameLabel)
        Me.DetailGroup.Controls.Add(Me.NameLookup)
        Me.DetailGroup.Location = New System.Drawing.Point(248, 28)
        Me.DetailGroup.Name = "GroupControl3"
        Me.DetailGroup.Size = New System.Drawing.Size(478, 132)
        Me.DetailGroup.TabIndex = 309
        Me.DetailGroup.Text = "Bağlantı Şablonu"
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ConfirmButton.Appearance.Options.UseFont = True
        Me.ConfirmButton.ImageOptions.Image = CType(resources.GetObject("SimpleButton9.ImageOptions.Image"), System.Drawing.Image)
        Me.ConfirmButton.Location = New System.Drawing.Point(274, 89)
        Me.ConfirmButton.Name = "SimpleButton9"
        Me.ConfirmButton.Size = New System.Drawing.Size(192, 38)
        Me.ConfirmButton.TabIndex = 310
        Me.ConfirmButton.Text = "BAĞLANTI TEKSİR"
        '
        'ItemLookup
        '
        Me.ItemLookup.EditValue = String.Empty
        Me.ItemLookup.Location = New System.Drawing.Point(14, 98)
        Me.ItemLookup.Name = "sertproductlookup"
        Me.ItemLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.ItemLookup.Properties.NullText = String.Empty
        Me.ItemLookup.Properties.PopupView = Me.ItemView
        Me.ItemLookup.Size = New System.Drawing.Size(248, 20)
        Me.ItemLookup.TabIndex = 309
        '
        'ItemView
        '
        Me.ItemView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.ItemView.Name = "sertlookview"
        Me.ItemView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.ItemView.OptionsView.ShowGroupPanel = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(274, 27)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 13)
        Me.Label7.TabIndex = 308
        Me.Label7.Text = "Bağlantı Türü"
        '
        'TypeLookup
        '
        Me.TypeLookup.Location = New System.Drawing.Point(274, 44)
        Me.TypeLookup.Name = "akardemand"
        Me.TypeLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.TypeLookup.Properties.NullText = String.Empty
        Me.TypeLookup.Size = New System.Drawing.Size(192, 20)
        Me.TypeLookup.TabIndex = 307
        '
        'TypeLabel
        '
        Me.TypeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TypeLabel.Location = New System.Drawing.Point(14, 79)
        Me.TypeLabel.Name = "LabelControl8"
        Me.TypeLabel.Size = New System.Drawing.Size(40, 13)
        Me.TypeLabel.TabIndex = 305
        Me.TypeLabel.Text = "Malzeme"
        '
        'NameLabel
        '
        Me.NameLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.NameLabel.Location = New System.Drawing.Point(14, 24)
        Me.NameLabel.Name = "LabelControl9"
        Me.NameLabel.Size = New System.Drawing.Size(94, 13)
        Me.NameLabel.TabIndex = 303
        Me.NameLabel.Text = "Ürün Kodu veya Adı"
        '
        'NameLookup
        '
        Me.NameLookup.Location = New System.Drawing.Point(14, 44)
        Me.NameLookup.Name = "lookbaycord"
        Me.NameLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.NameLookup.Properties.DropDownRows = 10
        Me.NameLookup.Properties.NullText = String.Empty
        Me.NameLookup.Size = New System.Drawing.Size(248, 20)
        Me.NameLookup.TabIndex = 302
        Me.NameLookup.ToolTip = "Bu alana malzeme depolar arasında transfer edilecektir."
        '
        'PrintButton
        '
        Me.PrintButton.ImageOptions.Image = CType(resources.GetObject("Simplebul2.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintButton.Location = New System.Drawing.Point(129, 129)
        Me.PrintButton.Name = "Simplebul2"
        Me.PrintButton.Size = New System.Drawing.Size(103, 31)
        Me.PrintButton.TabIndex = 308
        Me.PrintButton.Text = "Bul"
        '
        'SaveButton
        '
        Me.SaveButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SaveButton.Appearance.Options.UseFont = True
        Me.SaveButton.ImageOptions.Image = CType(resources.GetObject("LabelControl7.ImageOptions.Image"), System.Drawing.Image)
        Me.SaveButton.Location = New System.Drawing.Point(20, 129)
        Me.SaveButton.Name = "LabelControl7"
        Me.SaveButton.Size = New System.Drawing.Size(103, 31)
        Me.SaveButton.TabIndex = 307
        Me.SaveButton.Text = "Listele"
        '
        'CaptionLabel
        '
        Me.CaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.CaptionLabel.Location = New System.Drawing.Point(20, 79)
        Me.CaptionLabel.Name = "LabelControl11"
        Me.CaptionLabel.Size = New System.Drawing.Size(111, 13)
        Me.CaptionLabel.TabIndex = 306
        Me.CaptionLabel.Text = "Izgara Malzeme Kodu"
        '
        'SimpleButton14
        '
        Me.SimpleButton14.ImageOptions.Image = CType(resources.GetObject("LabelControl1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton14.Location = New System.Drawing.Point(20, 98)
        Me.SimpleButton14.Name = "LabelControl1"
        Me.SimpleButton14.Size = New System.Drawing.Size(212, 25)
        ToolTipTitleItem1.Text = "Malzeme Çıkış"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Çıkartılacak Malzemenin Adı veya Kodu"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.SimpleButton14.SuperTip = SuperToolTip1
        Me.SimpleButton14.TabIndex = 305
        Me.SimpleButton14.TabStop = False
        '
        'BrowseLabel
        '
        Me.BrowseLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.BrowseLabel.Location = New System.Drawing.Point(20, 28)
        Me.BrowseLabel.Name = "LabelControl13"
        Me.BrowseLabel.Size = New System.Drawing.Size(114, 13)
        Me.BrowseLabel.TabIndex = 304
        Me.BrowseLabel.Text = "Izgara Malzeme Adı"
        '
        'PreviewButton
        '
        Me.PreviewButton.ImageOptions.Image = CType(resources.GetObject("LabelControl3.ImageOptions.Image"), System.Drawing.Image)
        Me.PreviewButton.Location = New System.Drawing.Point(20, 47)
        Me.PreviewButton.Name = "LabelControl3"
        Me.PreviewButton.Size = New System.Drawing.Size(212, 25)
        ToolTipTitleItem2.Text = "Malzeme Çıkış"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Çıkartılacak Malzemenin Adı veya Kodu"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.PreviewButton.SuperTip = SuperToolTip2
        Me.PreviewButton.TabIndex = 302
        Me.PreviewButton.TabStop = False
        '
        'DataGrid
        '
        Me.DataGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(6, 181)
        Me.DataGrid.MainView = Me.DataView
        Me.DataGrid.Name = "GridControl1"
        Me.DataGrid.Size = New System.Drawing.Size(731, 434)
        Me.DataGrid.TabIndex = 535
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DataView})
        '
        'DataView
        '
        Me.DataView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DataView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.DataView.Appearance.GroupRow.Options.UseFont = True
        Me.DataView.Appearance.GroupRow.Options.UseForeColor = True
        Me.DataView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DataView.Appearance.HeaderPanel.Options.UseFont = True
        Me.DataView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.DataView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DataView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.DataView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DataView.Appearance.Row.Options.UseFont = True
        Me.DataView.ColumnPanelRowHeight = 45
        Me.DataView.GridControl = Me.DataGrid
        Me.DataView.IndicatorWidth = 56
        Me.DataView.Name = "GridView1"
        Me.DataView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.DataView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.DataView.OptionsNavigation.EnterMoveNextColumn = True
        Me.DataView.OptionsSelection.MultiSelect = True
        Me.DataView.OptionsView.EnableAppearanceEvenRow = True
        Me.DataView.OptionsView.EnableAppearanceOddRow = True
        Me.DataView.OptionsView.RowAutoHeight = True
        Me.DataView.OptionsView.ShowAutoFilterRow = True
        Me.DataView.OptionsView.ShowGroupPanel = False
        '
        'DataEntryForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(741, 617)
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.GroupControl2)
        Me.IconOptions.Icon = CType(resources.GetObject("AdvSalesPlan.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "AdvSalesPlan"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sarf Malzeme İstek"
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.DetailGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailGroup.ResumeLayout(False)
        Me.DetailGroup.PerformLayout()
        CType(Me.ItemLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DataView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BrowseLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DetailGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TypeLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TypeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ItemLookup As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents ItemView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ConfirmButton As DevExpress.XtraEditors.SimpleButton
End Class
