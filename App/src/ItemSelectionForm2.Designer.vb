<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemSelectionForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ItemSelectionForm2))
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TopGroup = New DevExpress.XtraEditors.GroupControl()
        Me.TopPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.CategoryGroup = New DevExpress.XtraEditors.GroupControl()
        Me.CategoryPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.StatusEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TotalEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ClearButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MainSplit = New DevExpress.XtraEditors.SplitContainerControl()
        Me.LeftSplit = New DevExpress.XtraEditors.SplitContainerControl()
        Me.NoteGroup = New DevExpress.XtraEditors.GroupControl()
        Me.NotePanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.LowerSplit = New DevExpress.XtraEditors.SplitContainerControl()
        Me.SideGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SidePanel = New System.Windows.Forms.FlowLayoutPanel()
        CType(Me.TopGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopGroup.SuspendLayout()
        CType(Me.CategoryGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CategoryGroup.SuspendLayout()
        CType(Me.StatusEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainSplit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainSplit.SuspendLayout()
        CType(Me.LeftSplit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LeftSplit.SuspendLayout()
        CType(Me.NoteGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NoteGroup.SuspendLayout()
        CType(Me.LowerSplit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LowerSplit.SuspendLayout()
        CType(Me.SideGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SideGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CloseButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CloseButton.Appearance.Options.UseFont = True
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.Image = ImageResources.BitmapResource004()
        Me.CloseButton.Location = New System.Drawing.Point(3, 391)
        Me.CloseButton.Name = "CmdChiudi"
        Me.CloseButton.Size = New System.Drawing.Size(168, 37)
        Me.CloseButton.TabIndex = 1
        Me.CloseButton.Text = "E&sci"
        '
        'TopGroup
        '
        Me.TopGroup.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TopGroup.AppearanceCaption.Options.UseFont = True
        Me.TopGroup.AppearanceCaption.Options.UseTextOptions = True
        Me.TopGroup.AppearanceCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.TopGroup.Controls.Add(Me.TopPanel)
        Me.TopGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TopGroup.Location = New System.Drawing.Point(0, 0)
        Me.TopGroup.Name = "GroupControl1"
        Me.TopGroup.Size = New System.Drawing.Size(526, 252)
        Me.TopGroup.TabIndex = 7
        Me.TopGroup.Text = "Elenco codici movimenti"
        '
        'TopPanel
        '
        Me.TopPanel.AutoScroll = True
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TopPanel.Location = New System.Drawing.Point(2, 26)
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(522, 224)
        Me.TopPanel.TabIndex = 2
        '
        'CategoryGroup
        '
        Me.CategoryGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CategoryGroup.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CategoryGroup.AppearanceCaption.Options.UseFont = True
        Me.CategoryGroup.AppearanceCaption.Options.UseTextOptions = True
        Me.CategoryGroup.AppearanceCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.CategoryGroup.Controls.Add(Me.CategoryPanel)
        Me.CategoryGroup.Location = New System.Drawing.Point(3, 0)
        Me.CategoryGroup.Name = "gcCoddpat"
        Me.CategoryGroup.Size = New System.Drawing.Size(170, 342)
        Me.CategoryGroup.TabIndex = 8
        Me.CategoryGroup.Text = "Inserisci codice di pagamento"
        '
        'CategoryPanel
        '
        Me.CategoryPanel.AutoScroll = True
        Me.CategoryPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CategoryPanel.Location = New System.Drawing.Point(2, 26)
        Me.CategoryPanel.Name = "FlowElencoCodpat"
        Me.CategoryPanel.Size = New System.Drawing.Size(166, 314)
        Me.CategoryPanel.TabIndex = 2
        '
        'StatusEdit
        '
        Me.StatusEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StatusEdit.Location = New System.Drawing.Point(93, 526)
        Me.StatusEdit.Name = "edTotpat"
        Me.StatusEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.StatusEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.StatusEdit.Properties.Appearance.Options.UseFont = True
        Me.StatusEdit.Properties.Appearance.Options.UseForeColor = True
        Me.StatusEdit.Size = New System.Drawing.Size(616, 26)
        Me.StatusEdit.TabIndex = 19
        '
        'ResetButton
        '
        Me.ResetButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ResetButton.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ResetButton.Appearance.Options.UseFont = True
        Me.ResetButton.Image = ImageResources.GetBitmap1144()
        Me.ResetButton.Location = New System.Drawing.Point(3, 434)
        Me.ResetButton.Name = "CmdCancella"
        Me.ResetButton.Size = New System.Drawing.Size(168, 37)
        Me.ResetButton.TabIndex = 10
        Me.ResetButton.Text = "Ca&ncella"
        '
        'OkButton
        '
        Me.OkButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OkButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.OkButton.Appearance.Options.UseFont = True
        Me.OkButton.Image = ImageResources.GetBitmap1133()
        Me.OkButton.Location = New System.Drawing.Point(5, 348)
        Me.OkButton.Name = "CmdAggiungi"
        Me.OkButton.Size = New System.Drawing.Size(168, 37)
        Me.OkButton.TabIndex = 1
        Me.OkButton.Text = "Agg. &Codice"
        '
        'TotalEdit
        '
        Me.TotalEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TotalEdit.Location = New System.Drawing.Point(6, 526)
        Me.TotalEdit.Name = "edTotIns"
        Me.TotalEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TotalEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.TotalEdit.Properties.Appearance.Options.UseFont = True
        Me.TotalEdit.Properties.Appearance.Options.UseForeColor = True
        Me.TotalEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.TotalEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TotalEdit.Properties.ReadOnly = True
        Me.TotalEdit.Size = New System.Drawing.Size(81, 26)
        Me.TotalEdit.TabIndex = 12
        '
        'ClearButton
        '
        Me.ClearButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ClearButton.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ClearButton.Appearance.Options.UseFont = True
        Me.ClearButton.Image = ImageResources.GetBitmap0542()
        Me.ClearButton.Location = New System.Drawing.Point(3, 477)
        Me.ClearButton.Name = "CmdDeseleziona"
        Me.ClearButton.Size = New System.Drawing.Size(168, 37)
        Me.ClearButton.TabIndex = 13
        Me.ClearButton.Text = "Deseleziona"
        '
        'MainSplit
        '
        Me.MainSplit.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainSplit.Location = New System.Drawing.Point(2, 2)
        Me.MainSplit.Name = "SplitContainerControl1"
        '
        'MainSplit.Panel1
        '
        Me.MainSplit.Panel1.Controls.Add(Me.CategoryGroup)
        Me.MainSplit.Panel1.Controls.Add(Me.ClearButton)
        Me.MainSplit.Panel1.Controls.Add(Me.OkButton)
        Me.MainSplit.Panel1.Controls.Add(Me.CloseButton)
        Me.MainSplit.Panel1.Controls.Add(Me.ResetButton)
        Me.MainSplit.Panel1.Text = "Panel1"
        '
        'MainSplit.Panel2
        '
        Me.MainSplit.Panel2.Controls.Add(Me.LeftSplit)
        Me.MainSplit.Panel2.Text = "Panel2"
        Me.MainSplit.Size = New System.Drawing.Size(707, 518)
        Me.MainSplit.SplitterPosition = 176
        Me.MainSplit.TabIndex = 14
        Me.MainSplit.Text = "SplitContainerControl1"
        '
        'LeftSplit
        '
        Me.LeftSplit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LeftSplit.Horizontal = False
        Me.LeftSplit.Location = New System.Drawing.Point(0, 0)
        Me.LeftSplit.Name = "scCentral"
        '
        'LeftSplit.Panel1
        '
        Me.LeftSplit.Panel1.Controls.Add(Me.NoteGroup)
        Me.LeftSplit.Panel1.Text = "Panel1"
        '
        'LeftSplit.Panel2
        '
        Me.LeftSplit.Panel2.Controls.Add(Me.LowerSplit)
        Me.LeftSplit.Panel2.Text = "Panel2"
        Me.LeftSplit.Size = New System.Drawing.Size(526, 518)
        Me.LeftSplit.SplitterPosition = 128
        Me.LeftSplit.TabIndex = 8
        Me.LeftSplit.Text = "SplitContainerControl2"
        '
        'NoteGroup
        '
        Me.NoteGroup.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.NoteGroup.AppearanceCaption.Options.UseFont = True
        Me.NoteGroup.AppearanceCaption.Options.UseTextOptions = True
        Me.NoteGroup.AppearanceCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.NoteGroup.Controls.Add(Me.NotePanel)
        Me.NoteGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NoteGroup.Location = New System.Drawing.Point(0, 0)
        Me.NoteGroup.Name = "gcSel"
        Me.NoteGroup.Size = New System.Drawing.Size(526, 128)
        Me.NoteGroup.TabIndex = 9
        Me.NoteGroup.Text = "Codici di pagamento selezionati"
        '
        'NotePanel
        '
        Me.NotePanel.AutoScroll = True
        Me.NotePanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NotePanel.Location = New System.Drawing.Point(2, 26)
        Me.NotePanel.Name = "FlowElencoCodpatSel"
        Me.NotePanel.Size = New System.Drawing.Size(522, 100)
        Me.NotePanel.TabIndex = 2
        '
        'LowerSplit
        '
        Me.LowerSplit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LowerSplit.Horizontal = False
        Me.LowerSplit.Location = New System.Drawing.Point(0, 0)
        Me.LowerSplit.Name = "scRight"
        '
        'LowerSplit.Panel1
        '
        Me.LowerSplit.Panel1.Controls.Add(Me.SideGroup)
        Me.LowerSplit.Panel1.Text = "Panel1"
        '
        'LowerSplit.Panel2
        '
        Me.LowerSplit.Panel2.Controls.Add(Me.TopGroup)
        Me.LowerSplit.Panel2.Text = "Panel2"
        Me.LowerSplit.Size = New System.Drawing.Size(526, 385)
        Me.LowerSplit.SplitterPosition = 128
        Me.LowerSplit.TabIndex = 0
        Me.LowerSplit.Text = "SplitContainerControl2"
        '
        'SideGroup
        '
        Me.SideGroup.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SideGroup.AppearanceCaption.Options.UseFont = True
        Me.SideGroup.AppearanceCaption.Options.UseTextOptions = True
        Me.SideGroup.AppearanceCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.SideGroup.Controls.Add(Me.SidePanel)
        Me.SideGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SideGroup.Location = New System.Drawing.Point(0, 0)
        Me.SideGroup.Name = "gcIns"
        Me.SideGroup.Size = New System.Drawing.Size(526, 128)
        Me.SideGroup.TabIndex = 8
        Me.SideGroup.Text = "Codici di pagamento disponibili"
        '
        'SidePanel
        '
        Me.SidePanel.AutoScroll = True
        Me.SidePanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SidePanel.Location = New System.Drawing.Point(2, 26)
        Me.SidePanel.Name = "FlowElencoCodpatDisp"
        Me.SidePanel.Size = New System.Drawing.Size(522, 100)
        Me.SidePanel.TabIndex = 2
        '
        'ItemSelectionForm2
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CloseButton
        Me.ClientSize = New System.Drawing.Size(710, 552)
        Me.Controls.Add(Me.MainSplit)
        Me.Controls.Add(Me.TotalEdit)
        Me.Controls.Add(Me.StatusEdit)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ItemSelectionForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Dati Codici di pagamento"
        CType(Me.TopGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopGroup.ResumeLayout(False)
        CType(Me.CategoryGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CategoryGroup.ResumeLayout(False)
        CType(Me.StatusEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainSplit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainSplit.ResumeLayout(False)
        CType(Me.LeftSplit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LeftSplit.ResumeLayout(False)
        CType(Me.NoteGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NoteGroup.ResumeLayout(False)
        CType(Me.LowerSplit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LowerSplit.ResumeLayout(False)
        CType(Me.SideGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SideGroup.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TopGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TopPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents CategoryGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CategoryPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents StatusEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ClearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MainSplit As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents LeftSplit As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents SideGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SidePanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents NoteGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents NotePanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents LowerSplit As DevExpress.XtraEditors.SplitContainerControl
End Class
