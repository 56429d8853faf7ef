<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RecordDetailForm2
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
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PhoneEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PhoneLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FaxEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FaxLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EmailEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EmailLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PostalCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PostalCodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CityEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CityLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StreetEdit = New DevExpress.XtraEditors.TextEdit()
        Me.StreetLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.EditButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ReportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DismissButton = New DevExpress.XtraEditors.SimpleButton()
        Me.HistoryButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GridGroup = New DevExpress.XtraEditors.GroupControl()
        Me.RecordsGrid = New DevExpress.XtraGrid.GridControl()
        Me.RecordsView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PhoneEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FaxEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PostalCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CityEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StreetEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsGroup.SuspendLayout()
        CType(Me.GridGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridGroup.SuspendLayout()
        CType(Me.RecordsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RecordsView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CodeEdit
        '
        Me.CodeEdit.Location = New System.Drawing.Point(97, 8)
        Me.CodeEdit.Name = "IDYonetimBelge"
        Me.CodeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CodeEdit.Properties.Mask.BeepOnError = True
        Me.CodeEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CodeEdit.Properties.MaxLength = 12
        Me.CodeEdit.Properties.ReadOnly = True
        Me.CodeEdit.Properties.ValidateOnEnterKey = True
        Me.CodeEdit.Size = New System.Drawing.Size(105, 20)
        Me.CodeEdit.TabIndex = 8
        '
        'CodeLabel
        '
        Me.CodeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CodeLabel.Location = New System.Drawing.Point(6, 31)
        Me.CodeLabel.Name = "LabelControl2"
        Me.CodeLabel.Size = New System.Drawing.Size(46, 13)
        Me.CodeLabel.TabIndex = 9
        Me.CodeLabel.Text = "Modül ID :"
        '
        'NameEdit
        '
        Me.NameEdit.Location = New System.Drawing.Point(97, 28)
        Me.NameEdit.Name = "Modul"
        Me.NameEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NameEdit.Properties.MaxLength = 50
        Me.NameEdit.Properties.ReadOnly = True
        Me.NameEdit.Size = New System.Drawing.Size(217, 20)
        Me.NameEdit.TabIndex = 10
        '
        'NameLabel
        '
        Me.NameLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.NameLabel.Location = New System.Drawing.Point(6, 51)
        Me.NameLabel.Name = "LabelControl3"
        Me.NameLabel.Size = New System.Drawing.Size(56, 13)
        Me.NameLabel.TabIndex = 11
        Me.NameLabel.Text = "Modül Adı :"
        '
        'TitleEdit
        '
        Me.TitleEdit.Location = New System.Drawing.Point(97, 48)
        Me.TitleEdit.Name = "BelgeAdi"
        Me.TitleEdit.Properties.MaxLength = 50
        Me.TitleEdit.Properties.ReadOnly = True
        Me.TitleEdit.Size = New System.Drawing.Size(217, 20)
        Me.TitleEdit.TabIndex = 12
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TitleLabel.Location = New System.Drawing.Point(6, 11)
        Me.TitleLabel.Name = "LabelControl1"
        Me.TitleLabel.Size = New System.Drawing.Size(39, 13)
        Me.TitleLabel.TabIndex = 7
        Me.TitleLabel.Text = "Kayıt ID"
        '
        'PhoneEdit
        '
        Me.PhoneEdit.Location = New System.Drawing.Point(97, 128)
        Me.PhoneEdit.Name = "Duzenleyen"
        Me.PhoneEdit.Properties.MaxLength = 20
        Me.PhoneEdit.Properties.ReadOnly = True
        Me.PhoneEdit.Size = New System.Drawing.Size(179, 20)
        Me.PhoneEdit.TabIndex = 20
        '
        'PhoneLabel
        '
        Me.PhoneLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.PhoneLabel.Location = New System.Drawing.Point(5, 131)
        Me.PhoneLabel.Name = "LabelControl4"
        Me.PhoneLabel.Size = New System.Drawing.Size(77, 13)
        Me.PhoneLabel.TabIndex = 19
        Me.PhoneLabel.Text = "Düzenleyen Adı :"
        '
        'FaxEdit
        '
        Me.FaxEdit.Location = New System.Drawing.Point(97, 108)
        Me.FaxEdit.Name = "Onaylayan"
        Me.FaxEdit.Properties.MaxLength = 20
        Me.FaxEdit.Properties.ReadOnly = True
        Me.FaxEdit.Size = New System.Drawing.Size(179, 20)
        Me.FaxEdit.TabIndex = 18
        '
        'FaxLabel
        '
        Me.FaxLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FaxLabel.Location = New System.Drawing.Point(5, 111)
        Me.FaxLabel.Name = "LabelControl5"
        Me.FaxLabel.Size = New System.Drawing.Size(77, 13)
        Me.FaxLabel.TabIndex = 17
        Me.FaxLabel.Text = "Onaylayan Adı :"
        '
        'EmailEdit
        '
        Me.EmailEdit.Location = New System.Drawing.Point(97, 168)
        Me.EmailEdit.Name = "Gorev"
        Me.EmailEdit.Properties.MaxLength = 60
        Me.EmailEdit.Properties.ReadOnly = True
        Me.EmailEdit.Size = New System.Drawing.Size(179, 20)
        Me.EmailEdit.TabIndex = 24
        '
        'EmailLabel
        '
        Me.EmailLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.EmailLabel.Location = New System.Drawing.Point(3, 171)
        Me.EmailLabel.Name = "LabelControl6"
        Me.EmailLabel.Size = New System.Drawing.Size(79, 13)
        Me.EmailLabel.TabIndex = 23
        Me.EmailLabel.Text = "Açıklama Adı :"
        '
        'PostalCodeEdit
        '
        Me.PostalCodeEdit.Location = New System.Drawing.Point(97, 148)
        Me.PostalCodeEdit.Name = "PolitikaAdi"
        Me.PostalCodeEdit.Properties.MaxLength = 15
        Me.PostalCodeEdit.Properties.ReadOnly = True
        Me.PostalCodeEdit.Size = New System.Drawing.Size(179, 20)
        Me.PostalCodeEdit.TabIndex = 22
        '
        'PostalCodeLabel
        '
        Me.PostalCodeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.PostalCodeLabel.Location = New System.Drawing.Point(5, 151)
        Me.PostalCodeLabel.Name = "LabelControl8"
        Me.PostalCodeLabel.Size = New System.Drawing.Size(31, 13)
        Me.PostalCodeLabel.TabIndex = 21
        Me.PostalCodeLabel.Text = "Tür Adı :"
        '
        'CityEdit
        '
        Me.CityEdit.Location = New System.Drawing.Point(97, 88)
        Me.CityEdit.Name = "Onayla"
        Me.CityEdit.Properties.MaxLength = 20
        Me.CityEdit.Properties.ReadOnly = True
        Me.CityEdit.Size = New System.Drawing.Size(179, 20)
        Me.CityEdit.TabIndex = 16
        '
        'CityLabel
        '
        Me.CityLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CityLabel.Location = New System.Drawing.Point(5, 91)
        Me.CityLabel.Name = "LabelControl7"
        Me.CityLabel.Size = New System.Drawing.Size(68, 13)
        Me.CityLabel.TabIndex = 15
        Me.CityLabel.Text = "Onayla Tarihi :"
        '
        'StreetEdit
        '
        Me.StreetEdit.Location = New System.Drawing.Point(97, 68)
        Me.StreetEdit.Name = "IslemTipi"
        Me.StreetEdit.Properties.MaxLength = 20
        Me.StreetEdit.Properties.ReadOnly = True
        Me.StreetEdit.Size = New System.Drawing.Size(179, 20)
        Me.StreetEdit.TabIndex = 14
        '
        'StreetLabel
        '
        Me.StreetLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.StreetLabel.Location = New System.Drawing.Point(5, 71)
        Me.StreetLabel.Name = "LabelControl9"
        Me.StreetLabel.Size = New System.Drawing.Size(54, 13)
        Me.StreetLabel.TabIndex = 13
        Me.StreetLabel.Text = "Düzenle No:"
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DetailsGroup.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DetailsGroup.Appearance.Options.UseFont = True
        Me.DetailsGroup.Controls.Add(Me.PreviewButton)
        Me.DetailsGroup.Controls.Add(Me.EditButton)
        Me.DetailsGroup.Controls.Add(Me.ReportButton)
        Me.DetailsGroup.Controls.Add(Me.DismissButton)
        Me.DetailsGroup.Controls.Add(Me.HistoryButton)
        Me.DetailsGroup.Location = New System.Drawing.Point(320, 0)
        Me.DetailsGroup.Name = "GroupControl1"
        Me.DetailsGroup.Size = New System.Drawing.Size(162, 197)
        Me.DetailsGroup.TabIndex = 25
        Me.DetailsGroup.Text = "İşlemler"
        '
        'EditButton
        '
        Me.EditButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EditButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.EditButton.Appearance.Options.UseFont = True
        Me.EditButton.Appearance.Options.UseTextOptions = True
        Me.EditButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.EditButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.EditButton.Image = ImageResources.LoadBitmap011()
        Me.EditButton.Location = New System.Drawing.Point(8, 96)
        Me.EditButton.Name = "CmdKayit"
        Me.EditButton.Size = New System.Drawing.Size(152, 29)
        Me.EditButton.TabIndex = 291
        Me.EditButton.Text = "Düzenleme"
        '
        'ReportButton
        '
        Me.ReportButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReportButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ReportButton.Appearance.Options.UseFont = True
        Me.ReportButton.Appearance.Options.UseTextOptions = True
        Me.ReportButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ReportButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ReportButton.Image = ImageResources.GetBitmap2()
        Me.ReportButton.Location = New System.Drawing.Point(8, 132)
        Me.ReportButton.Name = "CmdYeni"
        Me.ReportButton.Size = New System.Drawing.Size(152, 29)
        Me.ReportButton.TabIndex = 290
        Me.ReportButton.Text = "Yeni Kayıt"
        '
        'DismissButton
        '
        Me.DismissButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DismissButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DismissButton.Appearance.Options.UseFont = True
        Me.DismissButton.Appearance.Options.UseTextOptions = True
        Me.DismissButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.DismissButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.DismissButton.Image = ImageResources.GetBitmap1124()
        Me.DismissButton.Location = New System.Drawing.Point(8, 60)
        Me.DismissButton.Name = "CmdSil"
        Me.DismissButton.Size = New System.Drawing.Size(152, 29)
        Me.DismissButton.TabIndex = 289
        Me.DismissButton.Text = "Sil"
        '
        'HistoryButton
        '
        Me.HistoryButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HistoryButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HistoryButton.Appearance.Options.UseFont = True
        Me.HistoryButton.Appearance.Options.UseTextOptions = True
        Me.HistoryButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.HistoryButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.HistoryButton.Image = ImageResources.GetExcelBitmap()
        Me.HistoryButton.Location = New System.Drawing.Point(8, 24)
        Me.HistoryButton.Name = "CmdExcel"
        Me.HistoryButton.Size = New System.Drawing.Size(152, 29)
        Me.HistoryButton.TabIndex = 2
        Me.HistoryButton.Text = "Excele Aktar"
        '
        'GridGroup
        '
        Me.GridGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridGroup.Controls.Add(Me.RecordsGrid)
        Me.GridGroup.Location = New System.Drawing.Point(3, 203)
        Me.GridGroup.Name = "GroupControl2"
        Me.GridGroup.Size = New System.Drawing.Size(479, 140)
        Me.GridGroup.TabIndex = 285
        Me.GridGroup.Text = "Yeni Kayıt"
        '
        'RecordsGrid
        '
        Me.RecordsGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RecordsGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.RecordsGrid.Location = New System.Drawing.Point(2, 21)
        Me.RecordsGrid.MainView = Me.RecordsView
        Me.RecordsGrid.Name = "GridControl1"
        Me.RecordsGrid.Size = New System.Drawing.Size(475, 117)
        Me.RecordsGrid.TabIndex = 14
        Me.RecordsGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.RecordsView})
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
        Me.RecordsView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.RecordsView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RecordsView.Appearance.Row.Options.UseFont = True
        Me.RecordsView.ColumnPanelRowHeight = 25
        Me.RecordsView.GridControl = Me.RecordsGrid
        Me.RecordsView.Name = "GridView1"
        Me.RecordsView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.RecordsView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.RecordsView.OptionsBehavior.Editable = False
        Me.RecordsView.OptionsNavigation.EnterMoveNextColumn = True
        Me.RecordsView.OptionsSelection.MultiSelect = True
        Me.RecordsView.OptionsView.RowAutoHeight = True
        Me.RecordsView.OptionsView.ShowGroupPanel = False
        '
        'PreviewButton
        '
        Me.PreviewButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PreviewButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PreviewButton.Appearance.Options.UseFont = True
        Me.PreviewButton.Appearance.Options.UseTextOptions = True
        Me.PreviewButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.PreviewButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PreviewButton.Image = ImageResources.LoadBitmap102()
        Me.PreviewButton.Location = New System.Drawing.Point(8, 168)
        Me.PreviewButton.Name = "CmdKonrol"
        Me.PreviewButton.Size = New System.Drawing.Size(152, 29)
        Me.PreviewButton.TabIndex = 292
        Me.PreviewButton.Text = "Kontrol Et"
        '
        'RecordDetailForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(483, 345)
        Me.Controls.Add(Me.GridGroup)
        Me.Controls.Add(Me.DetailsGroup)
        Me.Controls.Add(Me.PhoneEdit)
        Me.Controls.Add(Me.PhoneLabel)
        Me.Controls.Add(Me.FaxEdit)
        Me.Controls.Add(Me.FaxLabel)
        Me.Controls.Add(Me.EmailEdit)
        Me.Controls.Add(Me.EmailLabel)
        Me.Controls.Add(Me.PostalCodeEdit)
        Me.Controls.Add(Me.PostalCodeLabel)
        Me.Controls.Add(Me.CityEdit)
        Me.Controls.Add(Me.CityLabel)
        Me.Controls.Add(Me.StreetEdit)
        Me.Controls.Add(Me.StreetLabel)
        Me.Controls.Add(Me.CodeEdit)
        Me.Controls.Add(Me.CodeLabel)
        Me.Controls.Add(Me.NameEdit)
        Me.Controls.Add(Me.NameLabel)
        Me.Controls.Add(Me.TitleEdit)
        Me.Controls.Add(Me.TitleLabel)
        Me.Name = "RecordDetailForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = TranslationModule.Translate("Belge Düzenleme Formu")
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PhoneEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FaxEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PostalCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CityEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StreetEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsGroup.ResumeLayout(False)
        CType(Me.GridGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridGroup.ResumeLayout(False)
        CType(Me.RecordsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RecordsView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PhoneEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhoneLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FaxEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FaxLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EmailEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EmailLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PostalCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PostalCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CityEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StreetEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StreetLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents HistoryButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RecordsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents RecordsView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents EditButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ReportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DismissButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
End Class
