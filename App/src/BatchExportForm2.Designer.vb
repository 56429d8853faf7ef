<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BatchExportForm2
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
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BatchExportForm2))
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SuffixLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PrefixEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PadZerosCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FetchOnlineCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PaddedResultEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TemplateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PadWidthEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PadWidthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SelectedCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ItemsComboBox = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.SelectAllCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.GuideButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExportGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ResultEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RequiredCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NotesButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StripSpacesCheck = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.PrefixEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PadZerosCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FetchOnlineCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaddedResultEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PadWidthEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemsComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelectAllCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExportGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExportGroup.SuspendLayout()
        CType(Me.ResultEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StripSpacesCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.StripSpacesCheck)
        Me.OptionsGroup.Controls.Add(Me.TitleLabel)
        Me.OptionsGroup.Controls.Add(Me.SuffixLabel)
        Me.OptionsGroup.Controls.Add(Me.PrefixEdit)
        Me.OptionsGroup.Controls.Add(Me.PadZerosCheck)
        Me.OptionsGroup.Controls.Add(Me.FetchOnlineCheck)
        Me.OptionsGroup.Controls.Add(Me.PaddedResultEdit)
        Me.OptionsGroup.Controls.Add(Me.TemplateLabel)
        Me.OptionsGroup.Controls.Add(Me.PadWidthEdit)
        Me.OptionsGroup.Controls.Add(Me.PadWidthLabel)
        Me.OptionsGroup.Controls.Add(Me.RefreshButton)
        Me.OptionsGroup.Controls.Add(Me.SelectedCountLabel)
        Me.OptionsGroup.Controls.Add(Me.ItemsComboBox)
        Me.OptionsGroup.Controls.Add(Me.SelectAllCheck)
        Me.OptionsGroup.Location = New System.Drawing.Point(12, 12)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(485, 174)
        Me.OptionsGroup.TabIndex = 1
        Me.OptionsGroup.Text = "Kilent"
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TitleLabel.Location = New System.Drawing.Point(330, 124)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(42, 13)
        Me.TitleLabel.TabIndex = 553
        Me.TitleLabel.Text = "Total :"
        '
        'SuffixLabel
        '
        Me.SuffixLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SuffixLabel.Appearance.Options.UseFont = True
        Me.SuffixLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SuffixLabel.Location = New System.Drawing.Point(455, 124)
        Me.SuffixLabel.Name = "SuffixLabel"
        Me.SuffixLabel.Size = New System.Drawing.Size(8, 13)
        Me.SuffixLabel.TabIndex = 552
        Me.SuffixLabel.Text = ")"
        '
        'PrefixEdit
        '
        Me.PrefixEdit.Location = New System.Drawing.Point(414, 121)
        Me.PrefixEdit.Name = "PrefixEdit"
        Me.PrefixEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PrefixEdit.Size = New System.Drawing.Size(38, 20)
        ToolTipTitleItem3.Text = "Info"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Prefix Creditor :"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem1)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.PrefixEdit.SuperTip = SuperToolTip2
        Me.PrefixEdit.TabIndex = 551
        '
        'PadZerosCheck
        '
        Me.PadZerosCheck.EditValue = True
        Me.PadZerosCheck.Location = New System.Drawing.Point(18, 149)
        Me.PadZerosCheck.Name = "PadZerosCheck"
        Me.PadZerosCheck.Properties.Caption = "Completeaza cu "
        Me.PadZerosCheck.Size = New System.Drawing.Size(106, 20)
        ToolTipTitleItem1.Text = "Info"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("ToolTipItem2.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem2)
        Me.PadZerosCheck.SuperTip = SuperToolTip1
        Me.PadZerosCheck.TabIndex = 307
        '
        'FetchOnlineCheck
        '
        Me.FetchOnlineCheck.EditValue = True
        Me.FetchOnlineCheck.Location = New System.Drawing.Point(18, 96)
        Me.FetchOnlineCheck.Name = "FetchOnlineCheck"
        Me.FetchOnlineCheck.Properties.Caption = "Utilizare Cod Fiscal "
        Me.FetchOnlineCheck.Size = New System.Drawing.Size(125, 20)
        Me.FetchOnlineCheck.TabIndex = 306
        '
        'PaddedResultEdit
        '
        Me.PaddedResultEdit.Location = New System.Drawing.Point(330, 95)
        Me.PaddedResultEdit.Name = "PaddedResultEdit"
        Me.PaddedResultEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.PaddedResultEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.PaddedResultEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.PaddedResultEdit.Size = New System.Drawing.Size(122, 20)
        Me.PaddedResultEdit.TabIndex = 304
        '
        'TemplateLabel
        '
        Me.TemplateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TemplateLabel.Location = New System.Drawing.Point(158, 98)
        Me.TemplateLabel.Name = "TemplateLabel"
        Me.TemplateLabel.Size = New System.Drawing.Size(166, 13)
        Me.TemplateLabel.TabIndex = 305
        Me.TemplateLabel.Text = "2 litere, 2 cifre (Exp : RO12)"
        '
        'PadWidthEdit
        '
        Me.PadWidthEdit.EditValue = ""
        Me.PadWidthEdit.Location = New System.Drawing.Point(414, 69)
        Me.PadWidthEdit.Name = "PadWidthEdit"
        Me.PadWidthEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.PadWidthEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.PadWidthEdit.Properties.Mask.EditMask = "n2"
        Me.PadWidthEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.PadWidthEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.PadWidthEdit.Size = New System.Drawing.Size(38, 20)
        Me.PadWidthEdit.TabIndex = 302
        '
        'PadWidthLabel
        '
        Me.PadWidthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PadWidthLabel.Location = New System.Drawing.Point(330, 72)
        Me.PadWidthLabel.Name = "PadWidthLabel"
        Me.PadWidthLabel.Size = New System.Drawing.Size(77, 13)
        Me.PadWidthLabel.TabIndex = 303
        Me.PadWidthLabel.Text = "Utilizare Prefix :"
        '
        'RefreshButton
        '
        Me.RefreshButton.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.RefreshButton.Location = New System.Drawing.Point(453, 43)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Size = New System.Drawing.Size(26, 20)
        Me.RefreshButton.TabIndex = 301
        Me.RefreshButton.TabStop = False
        Me.RefreshButton.ToolTip = "Filtra Clientul in Excel"
        '
        'SelectedCountLabel
        '
        Me.SelectedCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SelectedCountLabel.Location = New System.Drawing.Point(20, 26)
        Me.SelectedCountLabel.Name = "SelectedCountLabel"
        Me.SelectedCountLabel.Size = New System.Drawing.Size(20, 13)
        Me.SelectedCountLabel.TabIndex = 300
        Me.SelectedCountLabel.Text = "Kilent"
        '
        'ItemsComboBox
        '
        Me.ItemsComboBox.EditValue = ""
        Me.ItemsComboBox.Location = New System.Drawing.Point(20, 43)
        Me.ItemsComboBox.Name = "ItemsComboBox"
        Me.ItemsComboBox.Properties.AllowMultiSelect = True
        Me.ItemsComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ItemsComboBox.Properties.DropDownRows = 9
        Me.ItemsComboBox.Properties.SelectAllItemCaption = "Toate"
        Me.ItemsComboBox.Size = New System.Drawing.Size(432, 20)
        Me.ItemsComboBox.TabIndex = 299
        '
        'SelectAllCheck
        '
        Me.SelectAllCheck.EditValue = True
        Me.SelectAllCheck.Location = New System.Drawing.Point(18, 69)
        Me.SelectAllCheck.Name = "SelectAllCheck"
        Me.SelectAllCheck.Properties.Caption = "Toti Cl.Sel."
        Me.SelectAllCheck.Size = New System.Drawing.Size(224, 20)
        Me.SelectAllCheck.TabIndex = 295
        '
        'GuideButton
        '
        Me.GuideButton.ImageOptions.Image = ImageResources.GetBitmap092()
        Me.GuideButton.Location = New System.Drawing.Point(12, 192)
        Me.GuideButton.Name = "GuideButton"
        Me.GuideButton.Size = New System.Drawing.Size(110, 31)
        Me.GuideButton.TabIndex = 139
        Me.GuideButton.Text = "Ajutor"
        '
        'ExportGroup
        '
        Me.ExportGroup.Controls.Add(Me.ResultEdit)
        Me.ExportGroup.Controls.Add(Me.RequiredCountLabel)
        Me.ExportGroup.Controls.Add(Me.ProgressBar)
        Me.ExportGroup.Location = New System.Drawing.Point(12, 238)
        Me.ExportGroup.Name = "ExportGroup"
        Me.ExportGroup.Size = New System.Drawing.Size(485, 84)
        Me.ExportGroup.TabIndex = 138
        Me.ExportGroup.Text = "GroupControl2"
        '
        'ResultEdit
        '
        Me.ResultEdit.EditValue = "0"
        Me.ResultEdit.Location = New System.Drawing.Point(421, 26)
        Me.ResultEdit.Name = "ResultEdit"
        Me.ResultEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.ResultEdit.Properties.Appearance.Options.UseForeColor = True
        Me.ResultEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ResultEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ResultEdit.Properties.Mask.EditMask = "n2"
        Me.ResultEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ResultEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ResultEdit.Properties.ReadOnly = True
        Me.ResultEdit.Properties.ValidateOnEnterKey = True
        Me.ResultEdit.Size = New System.Drawing.Size(51, 20)
        Me.ResultEdit.TabIndex = 511
        '
        'RequiredCountLabel
        '
        Me.RequiredCountLabel.Location = New System.Drawing.Point(310, 29)
        Me.RequiredCountLabel.Name = "RequiredCountLabel"
        Me.RequiredCountLabel.Size = New System.Drawing.Size(105, 13)
        Me.RequiredCountLabel.TabIndex = 116
        Me.RequiredCountLabel.Text = "Clienti necesari        : "
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(8, 52)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(464, 25)
        Me.ProgressBar.TabIndex = 115
        '
        'ExportButton
        '
        Me.ExportButton.ImageOptions.Image = ImageResources.GetBitmap1155()
        Me.ExportButton.Location = New System.Drawing.Point(394, 192)
        Me.ExportButton.Name = "ExportButton"
        Me.ExportButton.Size = New System.Drawing.Size(103, 31)
        Me.ExportButton.TabIndex = 137
        Me.ExportButton.Text = "Aplica"
        '
        'NotesButton
        '
        Me.NotesButton.ImageOptions.Image = ImageResources.GetBitmap903()
        Me.NotesButton.Location = New System.Drawing.Point(144, 192)
        Me.NotesButton.Name = "NotesButton"
        Me.NotesButton.Size = New System.Drawing.Size(133, 31)
        Me.NotesButton.TabIndex = 140
        Me.NotesButton.Text = "Actualizeaza Lista"
        '
        'StripSpacesCheck
        '
        Me.StripSpacesCheck.EditValue = True
        Me.StripSpacesCheck.Location = New System.Drawing.Point(18, 122)
        Me.StripSpacesCheck.Name = "StripSpacesCheck"
        Me.StripSpacesCheck.Properties.Caption = "Exclude litere cod fiscal"
        Me.StripSpacesCheck.Size = New System.Drawing.Size(247, 20)
        ToolTipTitleItem2.Text = "Info"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Exclude fiecare ulitmul caracter di codul fiscal, mai putin prima litera"
        SuperToolTip3.Items.Add(ToolTipTitleItem2)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.StripSpacesCheck.SuperTip = SuperToolTip3
        Me.StripSpacesCheck.TabIndex = 554
        '
        'BatchExportForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(507, 327)
        Me.Controls.Add(Me.NotesButton)
        Me.Controls.Add(Me.GuideButton)
        Me.Controls.Add(Me.ExportGroup)
        Me.Controls.Add(Me.ExportButton)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Name = "BatchExportForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Actualizeaza Date Clienti Partenere"
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.PrefixEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PadZerosCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FetchOnlineCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaddedResultEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PadWidthEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemsComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelectAllCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExportGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ExportGroup.ResumeLayout(False)
        Me.ExportGroup.PerformLayout()
        CType(Me.ResultEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StripSpacesCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectedCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemsComboBox As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents SelectAllCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GuideButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ResultEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RequiredCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PadWidthEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PadWidthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PaddedResultEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TemplateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FetchOnlineCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PadZerosCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SuffixLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrefixEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NotesButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StripSpacesCheck As DevExpress.XtraEditors.CheckEdit
End Class
