<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class RecordEntryForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordEntryForm))
        Me.InputGroup = New DevExpress.XtraEditors.GroupControl()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.FolderCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.RestoreButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FolderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StartDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FolderEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EndDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondaryCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PrimaryCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ShortCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ShortCodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NotesLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.OwnerLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OwnerLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ReportDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.ReportDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.InputGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InputGroup.SuspendLayout()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FolderCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FolderEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondaryCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrimaryCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShortCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OwnerLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'InputGroup
        '
        Me.InputGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.InputGroup.Controls.Add(Me.OptionsGroup)
        Me.InputGroup.Controls.Add(Me.SecondaryCheck)
        Me.InputGroup.Controls.Add(Me.PrimaryCheck)
        Me.InputGroup.Controls.Add(Me.ShortCodeEdit)
        Me.InputGroup.Controls.Add(Me.ShortCodeLabel)
        Me.InputGroup.Controls.Add(Me.TitleEdit)
        Me.InputGroup.Controls.Add(Me.TitleLabel)
        Me.InputGroup.Controls.Add(Me.NotesLabel)
        Me.InputGroup.Controls.Add(Me.NotesMemo)
        Me.InputGroup.Controls.Add(Me.OwnerLabel)
        Me.InputGroup.Controls.Add(Me.OwnerLookUp)
        Me.InputGroup.Controls.Add(Me.ReportDateEdit)
        Me.InputGroup.Controls.Add(Me.ReportDateLabel)
        Me.InputGroup.Location = New System.Drawing.Point(3, 2)
        Me.InputGroup.Name = "InputGroup"
        Me.InputGroup.Size = New System.Drawing.Size(825, 186)
        Me.InputGroup.TabIndex = 0
        Me.InputGroup.Text = "..:IT Calsalor document tasks and Company meeting. :.."
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.StartDateEdit)
        Me.OptionsGroup.Controls.Add(Me.FolderCheck)
        Me.OptionsGroup.Controls.Add(Me.RestoreButton)
        Me.OptionsGroup.Controls.Add(Me.FolderLabel)
        Me.OptionsGroup.Controls.Add(Me.StartDateLabel)
        Me.OptionsGroup.Controls.Add(Me.FolderEdit)
        Me.OptionsGroup.Controls.Add(Me.BrowseButton)
        Me.OptionsGroup.Controls.Add(Me.EndDateLabel)
        Me.OptionsGroup.Controls.Add(Me.EndDateEdit)
        Me.OptionsGroup.Controls.Add(Me.PreviewButton)
        Me.OptionsGroup.Location = New System.Drawing.Point(377, 29)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(445, 154)
        Me.OptionsGroup.TabIndex = 527
        Me.OptionsGroup.Text = "..:Recurring:.."
        '
        'StartDateEdit
        '
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(57, 31)
        Me.StartDateEdit.Name = "StartDateEdit"
        Me.StartDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDateEdit.Properties.DisplayFormat.FormatString = "d"
        Me.StartDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.EditFormat.FormatString = "d"
        Me.StartDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.Mask.EditMask = "d"
        Me.StartDateEdit.Properties.ShowWeekNumbers = True
        Me.StartDateEdit.Size = New System.Drawing.Size(166, 20)
        Me.StartDateEdit.TabIndex = 320
        Me.StartDateEdit.TabStop = False
        '
        'FolderCheck
        '
        Me.FolderCheck.Location = New System.Drawing.Point(270, 97)
        Me.FolderCheck.Name = "FolderCheck"
        Me.FolderCheck.Properties.Caption = "Show"
        Me.FolderCheck.Size = New System.Drawing.Size(100, 20)
        Me.FolderCheck.TabIndex = 525
        '
        'RestoreButton
        '
        Me.RestoreButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RestoreButton.Appearance.Options.UseFont = True
        Me.RestoreButton.ImageOptions.Image = CType(resources.GetObject("RestoreButton.ImageOptions.Image"), System.Drawing.Image)
        Me.RestoreButton.Location = New System.Drawing.Point(271, 57)
        Me.RestoreButton.Name = "RestoreButton"
        Me.RestoreButton.Size = New System.Drawing.Size(166, 28)
        Me.RestoreButton.TabIndex = 526
        Me.RestoreButton.Text = "Save"
        Me.RestoreButton.Visible = False
        '
        'FolderLabel
        '
        Me.FolderLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FolderLabel.Location = New System.Drawing.Point(9, 104)
        Me.FolderLabel.Name = "FolderLabel"
        Me.FolderLabel.Size = New System.Drawing.Size(102, 13)
        Me.FolderLabel.TabIndex = 524
        Me.FolderLabel.Text = "Until/End"
        Me.FolderLabel.Visible = False
        '
        'StartDateLabel
        '
        Me.StartDateLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.StartDateLabel.Appearance.Options.UseFont = True
        Me.StartDateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.StartDateLabel.Location = New System.Drawing.Point(9, 34)
        Me.StartDateLabel.Name = "StartDateLabel"
        Me.StartDateLabel.Size = New System.Drawing.Size(42, 13)
        Me.StartDateLabel.TabIndex = 321
        Me.StartDateLabel.Text = "Docs date"
        Me.StartDateLabel.Visible = False
        '
        'FolderEdit
        '
        Me.FolderEdit.Location = New System.Drawing.Point(9, 123)
        Me.FolderEdit.Name = "FolderEdit"
        Me.FolderEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.FolderEdit.Size = New System.Drawing.Size(404, 20)
        Me.FolderEdit.TabIndex = 522
        Me.FolderEdit.Visible = False
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(413, 123)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseButton.TabIndex = 523
        Me.BrowseButton.Text = "..."
        Me.BrowseButton.Visible = False
        '
        'EndDateLabel
        '
        Me.EndDateLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.EndDateLabel.Appearance.Options.UseFont = True
        Me.EndDateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.EndDateLabel.Location = New System.Drawing.Point(229, 34)
        Me.EndDateLabel.Name = "EndDateLabel"
        Me.EndDateLabel.Size = New System.Drawing.Size(24, 13)
        Me.EndDateLabel.TabIndex = 323
        Me.EndDateLabel.Text = "Save"
        Me.EndDateLabel.Visible = False
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(270, 31)
        Me.EndDateEdit.Name = "EndDateEdit"
        Me.EndDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDateEdit.Properties.DisplayFormat.FormatString = "d"
        Me.EndDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.EditFormat.FormatString = "d"
        Me.EndDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.MaskSettings.Set("mask", "d")
        Me.EndDateEdit.Properties.ShowWeekNumbers = True
        Me.EndDateEdit.Size = New System.Drawing.Size(167, 20)
        Me.EndDateEdit.TabIndex = 322
        Me.EndDateEdit.TabStop = False
        '
        'PreviewButton
        '
        Me.PreviewButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PreviewButton.Appearance.Options.UseFont = True
        Me.PreviewButton.ImageOptions.Image = CType(resources.GetObject("PreviewButton.ImageOptions.Image"), System.Drawing.Image)
        Me.PreviewButton.Location = New System.Drawing.Point(56, 58)
        Me.PreviewButton.Name = "PreviewButton"
        Me.PreviewButton.Size = New System.Drawing.Size(166, 28)
        Me.PreviewButton.TabIndex = 521
        Me.PreviewButton.Text = "Docs date"
        Me.PreviewButton.Visible = False
        '
        'SecondaryCheck
        '
        Me.SecondaryCheck.Location = New System.Drawing.Point(317, 26)
        Me.SecondaryCheck.Name = "SecondaryCheck"
        Me.SecondaryCheck.Properties.Caption = "Save and add new."
        Me.SecondaryCheck.Size = New System.Drawing.Size(76, 20)
        Me.SecondaryCheck.TabIndex = 319
        '
        'PrimaryCheck
        '
        Me.PrimaryCheck.Location = New System.Drawing.Point(235, 26)
        Me.PrimaryCheck.Name = "PrimaryCheck"
        Me.PrimaryCheck.Properties.Caption = "Recurring"
        Me.PrimaryCheck.Size = New System.Drawing.Size(76, 20)
        Me.PrimaryCheck.TabIndex = 318
        '
        'ShortCodeEdit
        '
        Me.ShortCodeEdit.Location = New System.Drawing.Point(84, 104)
        Me.ShortCodeEdit.Name = "ShortCodeEdit"
        Me.ShortCodeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.ShortCodeEdit.Properties.MaxLength = 50
        Me.ShortCodeEdit.Size = New System.Drawing.Size(179, 20)
        Me.ShortCodeEdit.TabIndex = 317
        '
        'ShortCodeLabel
        '
        Me.ShortCodeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ShortCodeLabel.Location = New System.Drawing.Point(9, 107)
        Me.ShortCodeLabel.Name = "ShortCodeLabel"
        Me.ShortCodeLabel.Size = New System.Drawing.Size(51, 13)
        Me.ShortCodeLabel.TabIndex = 316
        Me.ShortCodeLabel.Text = "Delay day"
        '
        'TitleEdit
        '
        Me.TitleEdit.Location = New System.Drawing.Point(84, 78)
        Me.TitleEdit.Name = "TitleEdit"
        Me.TitleEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.TitleEdit.Properties.MaxLength = 50
        Me.TitleEdit.Size = New System.Drawing.Size(287, 20)
        Me.TitleEdit.TabIndex = 315
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TitleLabel.Location = New System.Drawing.Point(9, 81)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(25, 13)
        Me.TitleLabel.TabIndex = 314
        Me.TitleLabel.Text = "CSV"
        '
        'NotesLabel
        '
        Me.NotesLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.NotesLabel.Location = New System.Drawing.Point(9, 131)
        Me.NotesLabel.Name = "NotesLabel"
        Me.NotesLabel.Size = New System.Drawing.Size(32, 13)
        Me.NotesLabel.TabIndex = 313
        Me.NotesLabel.Text = "Note"
        '
        'NotesMemo
        '
        Me.NotesMemo.Location = New System.Drawing.Point(84, 130)
        Me.NotesMemo.Name = "NotesMemo"
        Me.NotesMemo.Size = New System.Drawing.Size(287, 51)
        Me.NotesMemo.TabIndex = 312
        '
        'OwnerLabel
        '
        Me.OwnerLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.OwnerLabel.Location = New System.Drawing.Point(9, 55)
        Me.OwnerLabel.Name = "OwnerLabel"
        Me.OwnerLabel.Size = New System.Drawing.Size(29, 13)
        Me.OwnerLabel.TabIndex = 311
        Me.OwnerLabel.Text = "Calsalor."
        '
        'OwnerLookUp
        '
        Me.OwnerLookUp.Location = New System.Drawing.Point(84, 52)
        Me.OwnerLookUp.Name = "OwnerLookUp"
        Me.OwnerLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.OwnerLookUp.Properties.DropDownRows = 10
        Me.OwnerLookUp.Properties.NullText = ""
        Me.OwnerLookUp.Size = New System.Drawing.Size(287, 20)
        Me.OwnerLookUp.TabIndex = 310
        Me.OwnerLookUp.ToolTip = "Select Calsalor worker"
        '
        'ReportDateEdit
        '
        Me.ReportDateEdit.EditValue = Nothing
        Me.ReportDateEdit.Location = New System.Drawing.Point(84, 26)
        Me.ReportDateEdit.Name = "ReportDateEdit"
        Me.ReportDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.ReportDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ReportDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ReportDateEdit.Properties.ShowWeekNumbers = True
        Me.ReportDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.ReportDateEdit.TabIndex = 308
        Me.ReportDateEdit.TabStop = False
        '
        'ReportDateLabel
        '
        Me.ReportDateLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ReportDateLabel.Appearance.Options.UseFont = True
        Me.ReportDateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ReportDateLabel.Location = New System.Drawing.Point(9, 29)
        Me.ReportDateLabel.Name = "ReportDateLabel"
        Me.ReportDateLabel.Size = New System.Drawing.Size(38, 13)
        Me.ReportDateLabel.TabIndex = 309
        Me.ReportDateLabel.Text = "End date"
        '
        'SaveButton
        '
        Me.SaveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SaveButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SaveButton.Appearance.Options.UseFont = True
        Me.SaveButton.ImageOptions.Image = CType(resources.GetObject("SaveButton.ImageOptions.Image"), System.Drawing.Image)
        Me.SaveButton.Location = New System.Drawing.Point(656, 194)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(172, 32)
        Me.SaveButton.TabIndex = 520
        Me.SaveButton.Text = "Cancel"
        '
        'RecordEntryForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(830, 229)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.InputGroup)
        Me.Name = "RecordEntryForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "...:.Calsalor task:."
        CType(Me.InputGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InputGroup.ResumeLayout(False)
        Me.InputGroup.PerformLayout()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FolderCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FolderEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondaryCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrimaryCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShortCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OwnerLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents InputGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ReportDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ReportDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OwnerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OwnerLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents NotesMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents NotesLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ShortCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ShortCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondaryCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrimaryCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FolderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FolderEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FolderCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents RestoreButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
End Class
