<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial NotInheritable Class ItemEditForm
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
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit
        Me.CodeLabel = New DevExpress.XtraEditors.LabelControl
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl
        Me.AddressEdit = New DevExpress.XtraEditors.TextEdit
        Me.AddressLabel = New DevExpress.XtraEditors.LabelControl
        Me.PostalCodeEdit = New DevExpress.XtraEditors.TextEdit
        Me.PostalCodeLabel = New DevExpress.XtraEditors.LabelControl
        Me.PhoneEdit = New DevExpress.XtraEditors.TextEdit
        Me.PhoneLabel = New DevExpress.XtraEditors.LabelControl
        Me.EmailEdit = New DevExpress.XtraEditors.TextEdit
        Me.EmailLabel = New DevExpress.XtraEditors.LabelControl
        Me.CityEdit = New DevExpress.XtraEditors.TextEdit
        Me.CityLabel = New DevExpress.XtraEditors.LabelControl
        Me.CountryEdit = New DevExpress.XtraEditors.TextEdit
        Me.CountryLabel = New DevExpress.XtraEditors.LabelControl
        Me.ReferenceEdit = New DevExpress.XtraEditors.TextEdit
        Me.ReferenceLabel = New DevExpress.XtraEditors.LabelControl
        Me.ButtonPanel = New DevExpress.XtraEditors.GroupControl
        Me.HistoryButton = New DevExpress.XtraEditors.SimpleButton
        Me.PickButton = New DevExpress.XtraEditors.SimpleButton
        Me.EditButton = New DevExpress.XtraEditors.SimpleButton
        Me.AddButton = New DevExpress.XtraEditors.SimpleButton
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton
        Me.SelectButton = New DevExpress.XtraEditors.SimpleButton
        Me.OpenButton = New DevExpress.XtraEditors.SimpleButton
        Me.GridGroup = New DevExpress.XtraEditors.GroupControl
        Me.GridControl = New DevExpress.XtraGrid.GridControl
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PostalCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PhoneEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CityEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CountryEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferenceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonPanel.SuspendLayout()
        CType(Me.GridGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridGroup.SuspendLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CodeEdit
        '
        Me.CodeEdit.Location = New System.Drawing.Point(98, 8)
        Me.CodeEdit.Name = "CodeEdit"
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
        Me.CodeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.CodeLabel.Location = New System.Drawing.Point(7, 31)
        Me.CodeLabel.Name = "CodeLabel"
        Me.CodeLabel.Size = New System.Drawing.Size(46, 13)
        Me.CodeLabel.TabIndex = 9
        Me.CodeLabel.Text = "Sistema"
        '
        'NameEdit
        '
        Me.NameEdit.Location = New System.Drawing.Point(98, 28)
        Me.NameEdit.Name = "NameEdit"
        Me.NameEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NameEdit.Properties.MaxLength = 50
        Me.NameEdit.Properties.ReadOnly = True
        Me.NameEdit.Size = New System.Drawing.Size(217, 20)
        Me.NameEdit.TabIndex = 10
        '
        'NameLabel
        '
        Me.NameLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NameLabel.Location = New System.Drawing.Point(7, 52)
        Me.NameLabel.Name = "NameLabel"
        Me.NameLabel.Size = New System.Drawing.Size(56, 13)
        Me.NameLabel.TabIndex = 11
        Me.NameLabel.Text = "Rag. sociale"
        '
        'AddressEdit
        '
        Me.AddressEdit.Location = New System.Drawing.Point(98, 48)
        Me.AddressEdit.Name = "AddressEdit"
        Me.AddressEdit.Properties.MaxLength = 50
        Me.AddressEdit.Properties.ReadOnly = True
        Me.AddressEdit.Size = New System.Drawing.Size(217, 20)
        Me.AddressEdit.TabIndex = 12
        '
        'AddressLabel
        '
        Me.AddressLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.AddressLabel.Location = New System.Drawing.Point(7, 11)
        Me.AddressLabel.Name = "AddressLabel"
        Me.AddressLabel.Size = New System.Drawing.Size(39, 13)
        Me.AddressLabel.TabIndex = 7
        Me.AddressLabel.Text = "Nominativo"
        '
        'PostalCodeEdit
        '
        Me.PostalCodeEdit.Location = New System.Drawing.Point(98, 128)
        Me.PostalCodeEdit.Name = "PostalCodeEdit"
        Me.PostalCodeEdit.Properties.MaxLength = 20
        Me.PostalCodeEdit.Properties.ReadOnly = True
        Me.PostalCodeEdit.Size = New System.Drawing.Size(179, 20)
        Me.PostalCodeEdit.TabIndex = 20
        '
        'PostalCodeLabel
        '
        Me.PostalCodeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PostalCodeLabel.Location = New System.Drawing.Point(7, 130)
        Me.PostalCodeLabel.Name = "PostalCodeLabel"
        Me.PostalCodeLabel.Size = New System.Drawing.Size(77, 13)
        Me.PostalCodeLabel.TabIndex = 19
        Me.PostalCodeLabel.Text = "Indirizzo"
        '
        'PhoneEdit
        '
        Me.PhoneEdit.Location = New System.Drawing.Point(98, 108)
        Me.PhoneEdit.Name = "PhoneEdit"
        Me.PhoneEdit.Properties.MaxLength = 20
        Me.PhoneEdit.Properties.ReadOnly = True
        Me.PhoneEdit.Size = New System.Drawing.Size(179, 20)
        Me.PhoneEdit.TabIndex = 18
        '
        'PhoneLabel
        '
        Me.PhoneLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PhoneLabel.Location = New System.Drawing.Point(7, 111)
        Me.PhoneLabel.Name = "PhoneLabel"
        Me.PhoneLabel.Size = New System.Drawing.Size(77, 13)
        Me.PhoneLabel.TabIndex = 17
        Me.PhoneLabel.Text = "Città"
        '
        'EmailEdit
        '
        Me.EmailEdit.Location = New System.Drawing.Point(98, 168)
        Me.EmailEdit.Name = "EmailEdit"
        Me.EmailEdit.Properties.MaxLength = 60
        Me.EmailEdit.Properties.ReadOnly = True
        Me.EmailEdit.Size = New System.Drawing.Size(179, 20)
        Me.EmailEdit.TabIndex = 24
        '
        'EmailLabel
        '
        Me.EmailLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.EmailLabel.Location = New System.Drawing.Point(7, 171)
        Me.EmailLabel.Name = "EmailLabel"
        Me.EmailLabel.Size = New System.Drawing.Size(79, 13)
        Me.EmailLabel.TabIndex = 23
        Me.EmailLabel.Text = "Provincia"
        '
        'CityEdit
        '
        Me.CityEdit.Location = New System.Drawing.Point(98, 148)
        Me.CityEdit.Name = "CityEdit"
        Me.CityEdit.Properties.MaxLength = 15
        Me.CityEdit.Properties.ReadOnly = True
        Me.CityEdit.Size = New System.Drawing.Size(179, 20)
        Me.CityEdit.TabIndex = 22
        '
        'CityLabel
        '
        Me.CityLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.CityLabel.Location = New System.Drawing.Point(7, 151)
        Me.CityLabel.Name = "CityLabel"
        Me.CityLabel.Size = New System.Drawing.Size(31, 13)
        Me.CityLabel.TabIndex = 21
        Me.CityLabel.Text = "CAP"
        '
        'CountryEdit
        '
        Me.CountryEdit.Location = New System.Drawing.Point(98, 88)
        Me.CountryEdit.Name = "CountryEdit"
        Me.CountryEdit.Properties.MaxLength = 20
        Me.CountryEdit.Properties.ReadOnly = True
        Me.CountryEdit.Size = New System.Drawing.Size(179, 20)
        Me.CountryEdit.TabIndex = 16
        '
        'CountryLabel
        '
        Me.CountryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.CountryLabel.Location = New System.Drawing.Point(7, 90)
        Me.CountryLabel.Name = "CountryLabel"
        Me.CountryLabel.Size = New System.Drawing.Size(68, 13)
        Me.CountryLabel.TabIndex = 15
        Me.CountryLabel.Text = "Rif. aziendale"
        '
        'ReferenceEdit
        '
        Me.ReferenceEdit.Location = New System.Drawing.Point(98, 68)
        Me.ReferenceEdit.Name = "ReferenceEdit"
        Me.ReferenceEdit.Properties.MaxLength = 20
        Me.ReferenceEdit.Properties.ReadOnly = True
        Me.ReferenceEdit.Size = New System.Drawing.Size(179, 20)
        Me.ReferenceEdit.TabIndex = 14
        '
        'ReferenceLabel
        '
        Me.ReferenceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ReferenceLabel.Location = New System.Drawing.Point(7, 71)
        Me.ReferenceLabel.Name = "ReferenceLabel"
        Me.ReferenceLabel.Size = New System.Drawing.Size(54, 13)
        Me.ReferenceLabel.TabIndex = 13
        Me.ReferenceLabel.Text = "Riferimento"
        '
        'ButtonPanel
        '
        Me.ButtonPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPanel.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ButtonPanel.Appearance.Options.UseFont = True
        Me.ButtonPanel.Controls.Add(Me.HistoryButton)
        Me.ButtonPanel.Controls.Add(Me.PickButton)
        Me.ButtonPanel.Controls.Add(Me.EditButton)
        Me.ButtonPanel.Controls.Add(Me.AddButton)
        Me.ButtonPanel.Controls.Add(Me.CloseButton)
        Me.ButtonPanel.Controls.Add(Me.SelectButton)
        Me.ButtonPanel.Controls.Add(Me.OpenButton)
        Me.ButtonPanel.Location = New System.Drawing.Point(327, 0)
        Me.ButtonPanel.Name = "ButtonPanel"
        Me.ButtonPanel.Size = New System.Drawing.Size(164, 203)
        Me.ButtonPanel.TabIndex = 25
        Me.ButtonPanel.Text = "Opzioni "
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
        Me.HistoryButton.Image = CType(ImageResources.LoadBitmap102(), System.Drawing.Image)
        Me.HistoryButton.Location = New System.Drawing.Point(5, 173)
        Me.HistoryButton.Name = "HistoryButton"
        Me.HistoryButton.Size = New System.Drawing.Size(155, 25)
        Me.HistoryButton.TabIndex = 290
        Me.HistoryButton.Text = "Ok, salva registrazione"
        '
        'PickButton
        '
        Me.PickButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PickButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PickButton.Appearance.Options.UseFont = True
        Me.PickButton.Appearance.Options.UseTextOptions = True
        Me.PickButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.PickButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PickButton.Image = CType(ImageResources.GetBitmap303(), System.Drawing.Image)
        Me.PickButton.Location = New System.Drawing.Point(5, 149)
        Me.PickButton.Name = "PickButton"
        Me.PickButton.Size = New System.Drawing.Size(155, 25)
        Me.PickButton.TabIndex = 289
        Me.PickButton.Text = "No, annulla registrazione"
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
        Me.EditButton.Image = CType(ImageResources.LoadBitmap011(), System.Drawing.Image)
        Me.EditButton.Location = New System.Drawing.Point(4, 99)
        Me.EditButton.Name = "EditButton"
        Me.EditButton.Size = New System.Drawing.Size(155, 25)
        Me.EditButton.TabIndex = 288
        Me.EditButton.Text = "Nuova registrazione"
        '
        'AddButton
        '
        Me.AddButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AddButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AddButton.Appearance.Options.UseFont = True
        Me.AddButton.Appearance.Options.UseTextOptions = True
        Me.AddButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.AddButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.AddButton.Image = CType(ImageResources.GetBitmap2(), System.Drawing.Image)
        Me.AddButton.Location = New System.Drawing.Point(5, 124)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.Size = New System.Drawing.Size(155, 25)
        Me.AddButton.TabIndex = 285
        Me.AddButton.Text = "Abbandona inserimento"
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CloseButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CloseButton.Appearance.Options.UseFont = True
        Me.CloseButton.Appearance.Options.UseTextOptions = True
        Me.CloseButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.Image = CType(ImageResources.GetBitmap1124(), System.Drawing.Image)
        Me.CloseButton.Location = New System.Drawing.Point(4, 74)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(155, 25)
        Me.CloseButton.TabIndex = 4
        Me.CloseButton.Text = "Visualizza registrazione"
        '
        'SelectButton
        '
        Me.SelectButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SelectButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SelectButton.Appearance.Options.UseFont = True
        Me.SelectButton.Appearance.Options.UseTextOptions = True
        Me.SelectButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.SelectButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SelectButton.Image = CType(ImageResources.GetBitmap029(), System.Drawing.Image)
        Me.SelectButton.Location = New System.Drawing.Point(4, 49)
        Me.SelectButton.Name = "SelectButton"
        Me.SelectButton.Size = New System.Drawing.Size(155, 25)
        Me.SelectButton.TabIndex = 3
        Me.SelectButton.Text = "Apri scheda Attrezzatura"
        '
        'OpenButton
        '
        Me.OpenButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OpenButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.OpenButton.Appearance.Options.UseFont = True
        Me.OpenButton.Appearance.Options.UseTextOptions = True
        Me.OpenButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.OpenButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.OpenButton.Image = CType(ImageResources.LoadBitmapOpen(), System.Drawing.Image)
        Me.OpenButton.Location = New System.Drawing.Point(4, 24)
        Me.OpenButton.Name = "OpenButton"
        Me.OpenButton.Size = New System.Drawing.Size(155, 25)
        Me.OpenButton.TabIndex = 2
        Me.OpenButton.Text = "Apri scheda Intervento"
        '
        'GridGroup
        '
        Me.GridGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridGroup.Controls.Add(Me.GridControl)
        Me.GridGroup.Location = New System.Drawing.Point(-1, 204)
        Me.GridGroup.Name = "GridGroup"
        Me.GridGroup.Size = New System.Drawing.Size(492, 139)
        Me.GridGroup.TabIndex = 284
        Me.GridGroup.Text = "Abbandona inserimento"
        '
        'GridControl
        '
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl.Location = New System.Drawing.Point(2, 21)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(488, 116)
        Me.GridControl.TabIndex = 14
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.GridView.Appearance.GroupRow.Options.UseFont = True
        Me.GridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView.Appearance.Row.Options.UseFont = True
        Me.GridView.ColumnPanelRowHeight = 25
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView.OptionsSelection.MultiSelect = True
        Me.GridView.OptionsView.RowAutoHeight = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'ItemEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(492, 345)
        Me.Controls.Add(Me.GridGroup)
        Me.Controls.Add(Me.ButtonPanel)
        Me.Controls.Add(Me.PostalCodeEdit)
        Me.Controls.Add(Me.PostalCodeLabel)
        Me.Controls.Add(Me.PhoneEdit)
        Me.Controls.Add(Me.PhoneLabel)
        Me.Controls.Add(Me.EmailEdit)
        Me.Controls.Add(Me.EmailLabel)
        Me.Controls.Add(Me.CityEdit)
        Me.Controls.Add(Me.CityLabel)
        Me.Controls.Add(Me.CountryEdit)
        Me.Controls.Add(Me.CountryLabel)
        Me.Controls.Add(Me.ReferenceEdit)
        Me.Controls.Add(Me.ReferenceLabel)
        Me.Controls.Add(Me.CodeEdit)
        Me.Controls.Add(Me.CodeLabel)
        Me.Controls.Add(Me.NameEdit)
        Me.Controls.Add(Me.NameLabel)
        Me.Controls.Add(Me.AddressEdit)
        Me.Controls.Add(Me.AddressLabel)
        Me.Name = "ItemEditForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Estendi registrazione"
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PostalCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PhoneEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CityEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CountryEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferenceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonPanel.ResumeLayout(False)
        CType(Me.GridGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridGroup.ResumeLayout(False)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AddressEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AddressLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PostalCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PostalCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PhoneEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhoneLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EmailEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EmailLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CityEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CountryEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CountryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReferenceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReferenceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ButtonPanel As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OpenButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AddButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EditButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PickButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HistoryButton As DevExpress.XtraEditors.SimpleButton
End Class
