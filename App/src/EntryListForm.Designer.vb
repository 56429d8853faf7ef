<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EntryListForm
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EntryListForm))
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.HeaderGroup = New DevExpress.XtraEditors.GroupControl()
        Me.NotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.StatusEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResultEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MainSplitter = New DevExpress.XtraEditors.SplitContainerControl()
        Me.EditButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.InfoLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ClosingEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OpeningEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AddButton = New DevExpress.XtraEditors.SimpleButton()
        Me.WarningLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LeftSplitter = New DevExpress.XtraEditors.SplitContainerControl()
        Me.ListGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ListPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.RightSplitter = New DevExpress.XtraEditors.SplitContainerControl()
        Me.DetailGroup = New DevExpress.XtraEditors.GroupControl()
        Me.EntryPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.RemoveButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.HeaderGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HeaderGroup.SuspendLayout()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResultEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainSplitter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainSplitter.SuspendLayout()
        CType(Me.ClosingEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OpeningEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftSplitter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LeftSplitter.SuspendLayout()
        CType(Me.ListGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ListGroup.SuspendLayout()
        CType(Me.RightSplitter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RightSplitter.SuspendLayout()
        CType(Me.DetailGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailGroup.SuspendLayout()
        Me.SuspendLayout()
        'CancelButton
        Me.CancelButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CancelButton.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CancelButton.Appearance.Options.UseFont = True
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.BitmapResource004()
        Me.CancelButton.Location = New System.Drawing.Point(10, 62)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(227, 53)
        Me.CancelButton.TabIndex = 1
        Me.CancelButton.Text = "ปิดหน้าจอ"
        'HeaderGroup
        Me.HeaderGroup.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HeaderGroup.AppearanceCaption.Options.UseFont = True
        Me.HeaderGroup.AppearanceCaption.Options.UseTextOptions = True
        Me.HeaderGroup.AppearanceCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.HeaderGroup.CaptionImage = ImageResources.HeaderBitmap()
        Me.HeaderGroup.Controls.Add(Me.NotesMemo)
        Me.HeaderGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HeaderGroup.Location = New System.Drawing.Point(0, 0)
        Me.HeaderGroup.Name = "HeaderGroup"
        Me.HeaderGroup.Size = New System.Drawing.Size(635, 112)
        Me.HeaderGroup.TabIndex = 7
        Me.HeaderGroup.Text = "ทะเบียนลูกค้า/ผู้ติดต่อ"
        'NotesMemo
        Me.NotesMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NotesMemo.Location = New System.Drawing.Point(2, 26)
        Me.NotesMemo.Name = "NotesMemo"
        Me.NotesMemo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.NotesMemo.Properties.Appearance.Options.UseFont = True
        Me.NotesMemo.Properties.NullValuePrompt = "( เลือก / สแกน รหัสสินค้า ม่าน/กระจก )"
        Me.NotesMemo.Properties.NullValuePromptShowForEmptyValue = True
        Me.NotesMemo.Size = New System.Drawing.Size(631, 84)
        Me.NotesMemo.TabIndex = 94
        Me.NotesMemo.TabStop = False
        'StatusEdit
        Me.StatusEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StatusEdit.Location = New System.Drawing.Point(93, 628)
        Me.StatusEdit.Name = "StatusEdit"
        Me.StatusEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.StatusEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.StatusEdit.Properties.Appearance.Options.UseFont = True
        Me.StatusEdit.Properties.Appearance.Options.UseForeColor = True
        Me.StatusEdit.Properties.ReadOnly = True
        Me.StatusEdit.Size = New System.Drawing.Size(793, 26)
        Me.StatusEdit.TabIndex = 19
        'SaveButton
        Me.SaveButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SaveButton.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SaveButton.Appearance.Options.UseFont = True
        Me.SaveButton.Image = ImageResources.LoadBitmap095()
        Me.SaveButton.Location = New System.Drawing.Point(10, 121)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(227, 53)
        Me.SaveButton.TabIndex = 10
        Me.SaveButton.Text = TranslationModule.Translate("ผู้ขาย")
        'OkButton
        Me.OkButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OkButton.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.OkButton.Appearance.Options.UseFont = True
        Me.OkButton.Image = ImageResources.GetBitmap313()
        Me.OkButton.Location = New System.Drawing.Point(10, 3)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(227, 53)
        Me.OkButton.TabIndex = 1
        Me.OkButton.Text = "ทะเบียนลูกค้า/ผู้ติดต่อ"
        'ResultEdit
        Me.ResultEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ResultEdit.Location = New System.Drawing.Point(6, 628)
        Me.ResultEdit.Name = "ResultEdit"
        Me.ResultEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ResultEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.ResultEdit.Properties.Appearance.Options.UseFont = True
        Me.ResultEdit.Properties.Appearance.Options.UseForeColor = True
        Me.ResultEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ResultEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ResultEdit.Properties.ReadOnly = True
        Me.ResultEdit.Size = New System.Drawing.Size(81, 26)
        Me.ResultEdit.TabIndex = 12
        'MainSplitter
        Me.MainSplitter.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainSplitter.Location = New System.Drawing.Point(2, 2)
        Me.MainSplitter.Name = "MainSplitter"
        Me.MainSplitter.Panel1.Controls.Add(Me.RemoveButton)
        Me.MainSplitter.Panel1.Controls.Add(Me.EditButton)
        Me.MainSplitter.Panel1.Controls.Add(Me.NewButton)
        Me.MainSplitter.Panel1.Controls.Add(Me.InfoLabel)
        Me.MainSplitter.Panel1.Controls.Add(Me.ClosingEdit)
        Me.MainSplitter.Panel1.Controls.Add(Me.DateLabel)
        Me.MainSplitter.Panel1.Controls.Add(Me.OpeningEdit)
        Me.MainSplitter.Panel1.Controls.Add(Me.AddButton)
        Me.MainSplitter.Panel1.Controls.Add(Me.WarningLabel)
        Me.MainSplitter.Panel1.Controls.Add(Me.AmountEdit)
        Me.MainSplitter.Panel1.Controls.Add(Me.OkButton)
        Me.MainSplitter.Panel1.Controls.Add(Me.CancelButton)
        Me.MainSplitter.Panel1.Controls.Add(Me.SaveButton)
        Me.MainSplitter.Panel1.Text = "Panel1"
        Me.MainSplitter.Panel2.Controls.Add(Me.LeftSplitter)
        Me.MainSplitter.Panel2.Text = "Panel2"
        Me.MainSplitter.Size = New System.Drawing.Size(884, 620)
        Me.MainSplitter.SplitterPosition = 244
        Me.MainSplitter.TabIndex = 14
        Me.MainSplitter.Text = "MainSplitter"
        'EditButton
        Me.EditButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EditButton.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.EditButton.Appearance.Options.UseFont = True
        Me.EditButton.Image = ImageResources.BitmapResource025()
        Me.EditButton.Location = New System.Drawing.Point(10, 357)
        Me.EditButton.Name = "EditButton"
        Me.EditButton.Size = New System.Drawing.Size(227, 53)
        Me.EditButton.TabIndex = 115
        Me.EditButton.Text = "ประวัติ ลูกค้า/ผู้ติดต่อ"
        'NewButton
        Me.NewButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NewButton.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.NewButton.Appearance.Options.UseFont = True
        Me.NewButton.Image = ImageResources.GetBitmap313()
        Me.NewButton.Location = New System.Drawing.Point(10, 298)
        Me.NewButton.Name = "NewButton"
        Me.NewButton.Size = New System.Drawing.Size(227, 53)
        Me.NewButton.TabIndex = 114
        Me.NewButton.Text = "ทะเบียนลูกค้า/ผู้ติดต่อ ( กลุ่ม )"
        'InfoLabel
        Me.InfoLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InfoLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.InfoLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.InfoLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.InfoLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.InfoLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.InfoLabel.Location = New System.Drawing.Point(11, 492)
        Me.InfoLabel.Name = "InfoLabel"
        Me.InfoLabel.Size = New System.Drawing.Size(225, 30)
        Me.InfoLabel.TabIndex = 113
        Me.InfoLabel.Text = "บัญชี ลูกค้า/ผู้ติดต่อ"
        'ClosingEdit
        Me.ClosingEdit.EditValue = "0.00"
        Me.ClosingEdit.Location = New System.Drawing.Point(58, 522)
        Me.ClosingEdit.Name = "ClosingEdit"
        Me.ClosingEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ClosingEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.ClosingEdit.Properties.Appearance.Options.UseFont = True
        Me.ClosingEdit.Properties.Appearance.Options.UseForeColor = True
        Me.ClosingEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ClosingEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ClosingEdit.Properties.Mask.EditMask = "n2"
        Me.ClosingEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ClosingEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ClosingEdit.Properties.ReadOnly = True
        Me.ClosingEdit.Size = New System.Drawing.Size(127, 30)
        Me.ClosingEdit.TabIndex = 112
        Me.ClosingEdit.TabStop = False
        'DateLabel
        Me.DateLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DateLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.DateLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DateLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.DateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.DateLabel.Location = New System.Drawing.Point(13, 422)
        Me.DateLabel.Name = "DateLabel"
        Me.DateLabel.Size = New System.Drawing.Size(225, 28)
        Me.DateLabel.TabIndex = 111
        Me.DateLabel.Text = "รายรับ"
        'OpeningEdit
        Me.OpeningEdit.EditValue = "0.00"
        Me.OpeningEdit.Location = New System.Drawing.Point(56, 456)
        Me.OpeningEdit.Name = "OpeningEdit"
        Me.OpeningEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.OpeningEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.OpeningEdit.Properties.Appearance.Options.UseFont = True
        Me.OpeningEdit.Properties.Appearance.Options.UseForeColor = True
        Me.OpeningEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.OpeningEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.OpeningEdit.Properties.Mask.EditMask = "n2"
        Me.OpeningEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.OpeningEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.OpeningEdit.Properties.ReadOnly = True
        Me.OpeningEdit.Size = New System.Drawing.Size(127, 30)
        Me.OpeningEdit.TabIndex = 110
        Me.OpeningEdit.TabStop = False
        'AddButton
        Me.AddButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AddButton.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AddButton.Appearance.Options.UseFont = True
        Me.AddButton.Image = ImageResources.GetBitmap272()
        Me.AddButton.Location = New System.Drawing.Point(10, 180)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.Size = New System.Drawing.Size(227, 53)
        Me.AddButton.TabIndex = 109
        Me.AddButton.Text = "ฐานข้อมูลทะเบียนรถ"
        'WarningLabel
        Me.WarningLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WarningLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.WarningLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.WarningLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.WarningLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.WarningLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.WarningLabel.Location = New System.Drawing.Point(10, 558)
        Me.WarningLabel.Name = "WarningLabel"
        Me.WarningLabel.Size = New System.Drawing.Size(225, 23)
        Me.WarningLabel.TabIndex = 108
        Me.WarningLabel.Text = "ช่างซ่อมประจำ"
        'AmountEdit
        Me.AmountEdit.EditValue = "0.00"
        Me.AmountEdit.Location = New System.Drawing.Point(56, 587)
        Me.AmountEdit.Name = "AmountEdit"
        Me.AmountEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AmountEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.AmountEdit.Properties.Appearance.Options.UseFont = True
        Me.AmountEdit.Properties.Appearance.Options.UseForeColor = True
        Me.AmountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.AmountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.AmountEdit.Properties.Mask.EditMask = "n2"
        Me.AmountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.AmountEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.AmountEdit.Properties.ReadOnly = True
        Me.AmountEdit.Size = New System.Drawing.Size(127, 30)
        Me.AmountEdit.TabIndex = 107
        Me.AmountEdit.TabStop = False
        'LeftSplitter
        Me.LeftSplitter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LeftSplitter.Horizontal = False
        Me.LeftSplitter.Location = New System.Drawing.Point(0, 0)
        Me.LeftSplitter.Name = "LeftSplitter"
        Me.LeftSplitter.Panel1.Controls.Add(Me.ListGroup)
        Me.LeftSplitter.Panel1.Text = "Panel1"
        Me.LeftSplitter.Panel2.Controls.Add(Me.RightSplitter)
        Me.LeftSplitter.Panel2.Text = "Panel2"
        Me.LeftSplitter.Size = New System.Drawing.Size(635, 620)
        Me.LeftSplitter.SplitterPosition = 128
        Me.LeftSplitter.TabIndex = 8
        Me.LeftSplitter.Text = "SplitContainerControl2"
        'ListGroup
        Me.ListGroup.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ListGroup.AppearanceCaption.Options.UseFont = True
        Me.ListGroup.AppearanceCaption.Options.UseTextOptions = True
        Me.ListGroup.AppearanceCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.ListGroup.CaptionImage = ImageResources.BitmapResource087()
        Me.ListGroup.Controls.Add(Me.ListPanel)
        Me.ListGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListGroup.Location = New System.Drawing.Point(0, 0)
        Me.ListGroup.Name = "ListGroup"
        Me.ListGroup.Size = New System.Drawing.Size(635, 128)
        Me.ListGroup.TabIndex = 9
        Me.ListGroup.Text = "บันทึกช่วยจำ"
        'ListPanel
        Me.ListPanel.AutoScroll = True
        Me.ListPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListPanel.Location = New System.Drawing.Point(2, 26)
        Me.ListPanel.Name = "ListPanel"
        Me.ListPanel.Size = New System.Drawing.Size(631, 100)
        Me.ListPanel.TabIndex = 2
        'RightSplitter
        Me.RightSplitter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RightSplitter.Horizontal = False
        Me.RightSplitter.Location = New System.Drawing.Point(0, 0)
        Me.RightSplitter.Name = "RightSplitter"
        Me.RightSplitter.Panel1.Controls.Add(Me.DetailGroup)
        Me.RightSplitter.Panel1.Text = "Panel1"
        Me.RightSplitter.Panel2.Controls.Add(Me.HeaderGroup)
        Me.RightSplitter.Panel2.Text = "Panel2"
        Me.RightSplitter.Size = New System.Drawing.Size(635, 487)
        Me.RightSplitter.SplitterPosition = 370
        Me.RightSplitter.TabIndex = 0
        Me.RightSplitter.Text = "SplitContainerControl2"
        'DetailGroup
        Me.DetailGroup.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DetailGroup.AppearanceCaption.Options.UseFont = True
        Me.DetailGroup.AppearanceCaption.Options.UseTextOptions = True
        Me.DetailGroup.AppearanceCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.DetailGroup.CaptionImage = ImageResources.GetBitmap292()
        Me.DetailGroup.Controls.Add(Me.EntryPanel)
        Me.DetailGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailGroup.Location = New System.Drawing.Point(0, 0)
        Me.DetailGroup.Name = "DetailGroup"
        Me.DetailGroup.Size = New System.Drawing.Size(635, 370)
        Me.DetailGroup.TabIndex = 8
        Me.DetailGroup.Text = "ความจำลับ"
        'EntryPanel
        Me.EntryPanel.AutoScroll = True
        Me.EntryPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EntryPanel.Location = New System.Drawing.Point(2, 26)
        Me.EntryPanel.Name = "EntryPanel"
        Me.EntryPanel.Size = New System.Drawing.Size(631, 342)
        Me.EntryPanel.TabIndex = 2
        'RemoveButton
        Me.RemoveButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RemoveButton.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RemoveButton.Appearance.Options.UseFont = True
        Me.RemoveButton.Image = ImageResources.BitmapResource009()
        Me.RemoveButton.Location = New System.Drawing.Point(10, 239)
        Me.RemoveButton.Name = "RemoveButton"
        Me.RemoveButton.Size = New System.Drawing.Size(227, 53)
        ToolTipTitleItem1.Text = "พิเศษ !!!"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "โดย กด F10 + Alt + Shift "
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.RemoveButton.SuperTip = SuperToolTip1
        Me.RemoveButton.TabIndex = 116
        Me.RemoveButton.Text = "มิลิตรี้"
        'EntryListForm
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        MyBase.CancelButton = Me.CancelButton
        Me.ClientSize = New System.Drawing.Size(887, 654)
        Me.Controls.Add(Me.MainSplitter)
        Me.Controls.Add(Me.ResultEdit)
        Me.Controls.Add(Me.StatusEdit)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EntryListForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "หน้าจอ ทะเบียนลูกค้า/ผู้ติดต่อ"
        CType(Me.HeaderGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HeaderGroup.ResumeLayout(False)
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResultEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainSplitter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainSplitter.ResumeLayout(False)
        CType(Me.ClosingEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OpeningEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftSplitter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LeftSplitter.ResumeLayout(False)
        CType(Me.ListGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ListGroup.ResumeLayout(False)
        CType(Me.RightSplitter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RightSplitter.ResumeLayout(False)
        CType(Me.DetailGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailGroup.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HeaderGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents StatusEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResultEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MainSplitter As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents LeftSplitter As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents DetailGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents EntryPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents ListGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ListPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents RightSplitter As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents WarningLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NotesMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents AddButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents InfoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ClosingEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OpeningEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EditButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RemoveButton As DevExpress.XtraEditors.SimpleButton
End Class
