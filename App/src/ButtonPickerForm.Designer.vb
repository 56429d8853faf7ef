<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ButtonPickerForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ButtonPickerForm))
        Me.ButtonGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ButtonPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.sbPovrat = New DevExpress.XtraEditors.SimpleButton()
        Me.SearchEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SpareButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ReloadButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ClearButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.ButtonGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonGroup.SuspendLayout()
        CType(Me.SearchEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonGroup
        '
        Me.ButtonGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ButtonGroup.CaptionImageOptions.Image = ImageResources.BitmapResource076()
        Me.ButtonGroup.Controls.Add(Me.ButtonPanel)
        Me.ButtonGroup.Location = New System.Drawing.Point(2, 1)
        Me.ButtonGroup.Name = "GroupControl1"
        Me.ButtonGroup.Size = New System.Drawing.Size(723, 275)
        Me.ButtonGroup.TabIndex = 8
        Me.ButtonGroup.Text = "Избери"
        '
        'ButtonPanel
        '
        Me.ButtonPanel.AutoScroll = True
        Me.ButtonPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonPanel.Location = New System.Drawing.Point(2, 23)
        Me.ButtonPanel.Name = "FlowLayoutPanel1"
        Me.ButtonPanel.Size = New System.Drawing.Size(719, 250)
        Me.ButtonPanel.TabIndex = 2
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CloseButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CloseButton.Appearance.Options.UseFont = True
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.ImageOptions.Image = ImageResources.BitmapResource005()
        Me.CloseButton.Location = New System.Drawing.Point(157, 282)
        Me.CloseButton.Name = "sbPrih"
        Me.CloseButton.Size = New System.Drawing.Size(141, 57)
        Me.CloseButton.TabIndex = 10
        Me.CloseButton.Text = "ОТКАЖИ"
        '
        'sbPovrat
        '
        Me.sbPovrat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.sbPovrat.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.sbPovrat.Appearance.Options.UseFont = True
        Me.sbPovrat.ImageOptions.Image = ImageResources.GetBitmap1143()
        Me.sbPovrat.Location = New System.Drawing.Point(4, 282)
        Me.sbPovrat.Name = "sbPovrat"
        Me.sbPovrat.Size = New System.Drawing.Size(140, 57)
        Me.sbPovrat.TabIndex = 9
        Me.sbPovrat.Text = "ПОВРАТ"
        '
        'SearchEdit
        '
        Me.SearchEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SearchEdit.Location = New System.Drawing.Point(313, 299)
        Me.SearchEdit.Name = "SearchControl1"
        Me.SearchEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SearchEdit.Properties.Appearance.Options.UseFont = True
        Me.SearchEdit.Properties.NullValuePrompt = "Пребарај"
        Me.SearchEdit.Size = New System.Drawing.Size(172, 30)
        Me.SearchEdit.TabIndex = 106
        '
        'SaveButton
        '
        Me.SaveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SaveButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SaveButton.Appearance.Options.UseFont = True
        Me.SaveButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SaveButton.ImageOptions.Image = ImageResources.LoadBitmap095()
        Me.SaveButton.Location = New System.Drawing.Point(502, 334)
        Me.SaveButton.Name = "sbNext"
        Me.SaveButton.Size = New System.Drawing.Size(224, 47)
        Me.SaveButton.TabIndex = 107
        Me.SaveButton.Text = "ДАЛЕЧНО ..."
        Me.SaveButton.Visible = False
        '
        'SpareButton
        '
        Me.SpareButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SpareButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SpareButton.Appearance.Options.UseFont = True
        Me.SpareButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SpareButton.ImageOptions.Image = ImageResources.GetBitmap092()
        Me.SpareButton.Location = New System.Drawing.Point(362, 345)
        Me.SpareButton.Name = "sbVraboten"
        Me.SpareButton.Size = New System.Drawing.Size(123, 37)
        Me.SpareButton.TabIndex = 108
        Me.SpareButton.Text = "АНГА..."
        Me.SpareButton.Visible = False
        '
        'ReloadButton
        '
        Me.ReloadButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ReloadButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ReloadButton.Appearance.Options.UseFont = True
        Me.ReloadButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ReloadButton.ImageOptions.Image = ImageResources.BitmapResource011()
        Me.ReloadButton.Location = New System.Drawing.Point(157, 345)
        Me.ReloadButton.Name = "sbPartner"
        Me.ReloadButton.Size = New System.Drawing.Size(140, 37)
        Me.ReloadButton.TabIndex = 109
        Me.ReloadButton.Text = "ПАРТНЕР"
        Me.ReloadButton.Visible = False
        '
        'ClearButton
        '
        Me.ClearButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ClearButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ClearButton.Appearance.Options.UseFont = True
        Me.ClearButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ClearButton.ImageOptions.Image = ImageResources.BitmapResource082()
        Me.ClearButton.Location = New System.Drawing.Point(4, 344)
        Me.ClearButton.Name = "sbNarackaNaProizvodstvo"
        Me.ClearButton.Size = New System.Drawing.Size(140, 37)
        Me.ClearButton.TabIndex = 110
        Me.ClearButton.Text = "*** ..."
        Me.ClearButton.Visible = False
        '
        'OpenButton
        '
        Me.OpenButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.OpenButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.OpenButton.Appearance.Options.UseFont = True
        Me.OpenButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.OpenButton.ImageOptions.Image = ImageResources.BitmapResource025()
        Me.OpenButton.Location = New System.Drawing.Point(502, 285)
        Me.OpenButton.Name = "sbOpen"
        Me.OpenButton.Size = New System.Drawing.Size(224, 43)
        Me.OpenButton.TabIndex = 111
        Me.OpenButton.Text = "ОТВОРИ ЛИСТА"
        '
        'ButtonPickerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(726, 383)
        Me.Controls.Add(Me.OpenButton)
        Me.Controls.Add(Me.ClearButton)
        Me.Controls.Add(Me.ReloadButton)
        Me.Controls.Add(Me.SpareButton)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.SearchEdit)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.sbPovrat)
        Me.Controls.Add(Me.ButtonGroup)
        Me.IconOptions.Icon = CType(resources.GetObject("$this.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "aeq"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Отвори .... "
        CType(Me.ButtonGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonGroup.ResumeLayout(False)
        CType(Me.SearchEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ButtonGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ButtonPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbPovrat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SearchEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SpareButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ReloadButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ClearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenButton As DevExpress.XtraEditors.SimpleButton
End Class
