<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class CallerIdForm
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
        Me.Label1 = New DevExpress.XtraEditors.LabelControl()
        Me.GetApplyFilterButton = New DevExpress.XtraEditors.SimpleButton()
        Me.plugininput = New DevExpress.XtraEditors.TextEdit()
        Me.GetSplitContainer = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GetEntryPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.ClearAllButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GetRemoveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GetMainMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.GetOpenMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetRemoveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.GetClearMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetCheckMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.GetEditMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetNewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetCheckSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.GetDeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetDeleteSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.GetClearAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetDetailsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetDetailsButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.plugininput.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetSplitContainer.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.GetMainMenu.SuspendLayout()
        Me.GetCheckMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 13)
        Me.Label1.TabIndex = 1
        '
        'GetApplyFilterButton
        '
        Me.GetApplyFilterButton.Location = New System.Drawing.Point(115, 278)
        Me.GetApplyFilterButton.Name = "GetApplyFilterButton"
        Me.GetApplyFilterButton.Size = New System.Drawing.Size(54, 23)
        Me.GetApplyFilterButton.TabIndex = 2
        Me.GetApplyFilterButton.Text = "GetMsgedi"
        Me.GetApplyFilterButton.Visible = False
        '
        'plugininput
        '
        Me.plugininput.EditValue = "85"
        Me.plugininput.Location = New System.Drawing.Point(36, 281)
        Me.plugininput.Name = "plugininput"
        Me.plugininput.Size = New System.Drawing.Size(73, 20)
        Me.plugininput.TabIndex = 3
        Me.plugininput.Visible = False
        '
        'GetSplitContainer
        '
        Me.GetSplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GetSplitContainer.Location = New System.Drawing.Point(0, 0)
        Me.GetSplitContainer.Name = "SplitContainerControl1"
        '
        'GetSplitContainer.Panel1
        '
        Me.GetSplitContainer.Panel1.Controls.Add(Me.GetEntryPanel)
        Me.GetSplitContainer.Panel1.Text = "Panel1"
        '
        'GetSplitContainer.Panel2
        '
        Me.GetSplitContainer.Panel2.Controls.Add(Me.GetApplyFilterButton)
        Me.GetSplitContainer.Panel2.Controls.Add(Me.GroupControl1)
        Me.GetSplitContainer.Panel2.Controls.Add(Me.plugininput)
        Me.GetSplitContainer.Panel2.Text = "Panel2"
        Me.GetSplitContainer.Size = New System.Drawing.Size(657, 303)
        Me.GetSplitContainer.SplitterPosition = 455
        Me.GetSplitContainer.TabIndex = 6
        Me.GetSplitContainer.Text = "SplitContainerControl1"
        '
        'GetEntryPanel
        '
        Me.GetEntryPanel.AutoScroll = True
        Me.GetEntryPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GetEntryPanel.Location = New System.Drawing.Point(0, 0)
        Me.GetEntryPanel.Name = "GetEntryPanel"
        Me.GetEntryPanel.Size = New System.Drawing.Size(455, 303)
        Me.GetEntryPanel.TabIndex = 3
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GroupControl1.Appearance.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.GetDetailsButton)
        Me.GroupControl1.Controls.Add(Me.ClearAllButton)
        Me.GroupControl1.Controls.Add(Me.GetRemoveButton)
        Me.GroupControl1.Controls.Add(Me.OpenButton)
        Me.GroupControl1.Location = New System.Drawing.Point(6, 3)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(188, 213)
        Me.GroupControl1.TabIndex = 9
        Me.GroupControl1.Text = "İşlemler"
        '
        'ClearAllButton
        '
        Me.ClearAllButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ClearAllButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ClearAllButton.Appearance.Options.UseFont = True
        Me.ClearAllButton.Appearance.Options.UseTextOptions = True
        Me.ClearAllButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ClearAllButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ClearAllButton.Image = ImageResources.GetBitmap1144()
        Me.ClearAllButton.Location = New System.Drawing.Point(5, 164)
        Me.ClearAllButton.Name = "ClearAllButton"
        Me.ClearAllButton.Size = New System.Drawing.Size(178, 41)
        Me.ClearAllButton.TabIndex = 4
        Me.ClearAllButton.Text = "&Tüm Nesneleri Temizle"
        '
        'GetRemoveButton
        '
        Me.GetRemoveButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetRemoveButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GetRemoveButton.Appearance.Options.UseFont = True
        Me.GetRemoveButton.Appearance.Options.UseTextOptions = True
        Me.GetRemoveButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GetRemoveButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.GetRemoveButton.Image = ImageResources.BitmapResource009()
        Me.GetRemoveButton.Location = New System.Drawing.Point(5, 117)
        Me.GetRemoveButton.Name = "GetRemoveButton"
        Me.GetRemoveButton.Size = New System.Drawing.Size(178, 41)
        Me.GetRemoveButton.TabIndex = 3
        Me.GetRemoveButton.Text = "Nesneyi Sil"
        '
        'OpenButton
        '
        Me.OpenButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OpenButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.OpenButton.Appearance.Options.UseFont = True
        Me.OpenButton.Appearance.Options.UseTextOptions = True
        Me.OpenButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.OpenButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.OpenButton.Image = ImageResources.ClearFilter()
        Me.OpenButton.Location = New System.Drawing.Point(5, 24)
        Me.OpenButton.Name = "OpenButton"
        Me.OpenButton.Size = New System.Drawing.Size(178, 41)
        Me.OpenButton.TabIndex = 2
        Me.OpenButton.Text = "&Kaydı Aç"
        '
        'GetMainMenu
        '
        Me.GetMainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GetOpenMenuItem, Me.GetDetailsMenuItem, Me.GetRemoveMenuItem, Me.MainMenuSeparator, Me.GetClearMenuItem})
        Me.GetMainMenu.Name = "contextMenuStrip2"
        Me.GetMainMenu.Size = New System.Drawing.Size(172, 98)
        '
        'GetOpenMenuItem
        '
        Me.GetOpenMenuItem.Image = ImageResources.ClearFilter()
        Me.GetOpenMenuItem.Name = "GetOpenMenuItem"
        Me.GetOpenMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.GetOpenMenuItem.Text = "Tanışma Kartı"
        '
        'GetRemoveMenuItem
        '
        Me.GetRemoveMenuItem.Image = ImageResources.BitmapResource008()
        Me.GetRemoveMenuItem.Name = "GetRemoveMenuItem"
        Me.GetRemoveMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.GetRemoveMenuItem.Text = "Nesneyi Sil"
        '
        'MainMenuSeparator
        '
        Me.MainMenuSeparator.Name = "MainMenuSeparator"
        Me.MainMenuSeparator.Size = New System.Drawing.Size(168, 6)
        '
        'GetClearMenuItem
        '
        Me.GetClearMenuItem.Image = ImageResources.GetBitmap1124()
        Me.GetClearMenuItem.Name = "GetClearMenuItem"
        Me.GetClearMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.GetClearMenuItem.Text = "Tüm Nesneleri Temizle"
        '
        'GetCheckMenu
        '
        Me.GetCheckMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GetEditMenuItem, Me.GetNewMenuItem, Me.GetCheckSeparator, Me.GetDeleteMenuItem, Me.GetDeleteSeparator, Me.GetClearAllMenuItem})
        Me.GetCheckMenu.Name = "contextMenuStrip2"
        Me.GetCheckMenu.Size = New System.Drawing.Size(168, 104)
        '
        'GetEditMenuItem
        '
        Me.GetEditMenuItem.Image = ImageResources.GetBitmap32()
        Me.GetEditMenuItem.Name = "GetEditMenuItem"
        Me.GetEditMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.GetEditMenuItem.Text = "Tanıma Kartı Ekle"
        '
        'GetNewMenuItem
        '
        Me.GetNewMenuItem.Image = ImageResources.GetBitmap0862()
        Me.GetNewMenuItem.Name = "GetNewMenuItem"
        Me.GetNewMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.GetNewMenuItem.Text = "Etiket Ekle"
        '
        'GetCheckSeparator
        '
        Me.GetCheckSeparator.Name = "GetCheckSeparator"
        Me.GetCheckSeparator.Size = New System.Drawing.Size(164, 6)
        '
        'GetDeleteMenuItem
        '
        Me.GetDeleteMenuItem.Image = ImageResources.BitmapResource008()
        Me.GetDeleteMenuItem.Name = "GetDeleteMenuItem"
        Me.GetDeleteMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.GetDeleteMenuItem.Text = "Nesneyi Sil"
        '
        'GetDeleteSeparator
        '
        Me.GetDeleteSeparator.Name = "GetDeleteSeparator"
        Me.GetDeleteSeparator.Size = New System.Drawing.Size(164, 6)
        '
        'GetClearAllMenuItem
        '
        Me.GetClearAllMenuItem.Image = ImageResources.GetBitmap1124()
        Me.GetClearAllMenuItem.Name = "GetClearAllMenuItem"
        Me.GetClearAllMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.GetClearAllMenuItem.Text = "Tüm Nesneleri Temizle"
        '
        'GetDetailsMenuItem
        '
        Me.GetDetailsMenuItem.Image = ImageResources.LoadBitmap006()
        Me.GetDetailsMenuItem.Name = "GetDetailsMenuItem"
        Me.GetDetailsMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.GetDetailsMenuItem.Text = "Mesaj Gönder"
        '
        'GetDetailsButton
        '
        Me.GetDetailsButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetDetailsButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GetDetailsButton.Appearance.Options.UseFont = True
        Me.GetDetailsButton.Appearance.Options.UseTextOptions = True
        Me.GetDetailsButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GetDetailsButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.GetDetailsButton.Image = ImageResources.LoadBitmap008()
        Me.GetDetailsButton.Location = New System.Drawing.Point(5, 71)
        Me.GetDetailsButton.Name = "GetDetailsButton"
        Me.GetDetailsButton.Size = New System.Drawing.Size(178, 41)
        Me.GetDetailsButton.TabIndex = 5
        Me.GetDetailsButton.Text = "Mesaj Gönder"
        '
        'CallerIdForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(657, 303)
        Me.Controls.Add(Me.GetSplitContainer)
        Me.Controls.Add(Me.Label1)
        Me.KeyPreview = True
        Me.Name = "CallerIdForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EditDocument"
        CType(Me.plugininput.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetSplitContainer.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GetMainMenu.ResumeLayout(False)
        Me.GetCheckMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetApplyFilterButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents plugininput As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetSplitContainer As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OpenButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetEntryPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents ClearAllButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetRemoveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GetMainMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents GetOpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetRemoveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GetClearMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetCheckMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents GetEditMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetNewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetCheckSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GetDeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetDeleteSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GetClearAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetDetailsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetDetailsButton As DevExpress.XtraEditors.SimpleButton
End Class
