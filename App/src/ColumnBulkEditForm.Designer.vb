<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ColumnBulkEditForm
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
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        ToolTipItem1 = New DevExpress.Utils.ToolTipItem()
        SuperToolTip2 = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        ToolTipItem2 = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ColumnBulkEditForm))
        Me.MainGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FindTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FindLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ReplaceTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReplaceButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ReplaceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ColumnIndexEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ColumnLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.AddSpaceCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PrependButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SourceColumnEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SourceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ValueEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DuplicatesButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainGroup.SuspendLayout()
        CType(Me.FindTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReplaceTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColumnIndexEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.AddSpaceCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourceColumnEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainGroup
        '
        Me.MainGroup.Controls.Add(Me.FindTextEdit)
        Me.MainGroup.Controls.Add(Me.FindLabel)
        Me.MainGroup.Controls.Add(Me.ReplaceTextEdit)
        Me.MainGroup.Controls.Add(Me.ReplaceButton)
        Me.MainGroup.Controls.Add(Me.ReplaceLabel)
        Me.MainGroup.Location = New System.Drawing.Point(5, 40)
        Me.MainGroup.Name = "MainGroup"
        Me.MainGroup.Size = New System.Drawing.Size(328, 112)
        Me.MainGroup.TabIndex = 0
        Me.MainGroup.Text = "Inlocuire"
        '
        'FindTextEdit
        '
        Me.FindTextEdit.Location = New System.Drawing.Point(108, 24)
        Me.FindTextEdit.Name = "FindTextEdit"
        Me.FindTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FindTextEdit.Size = New System.Drawing.Size(176, 20)
        Me.FindTextEdit.TabIndex = 308
        '
        'FindLabel
        '
        Me.FindLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FindLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FindLabel.Location = New System.Drawing.Point(7, 27)
        Me.FindLabel.Name = "FindLabel"
        Me.FindLabel.Size = New System.Drawing.Size(35, 13)
        Me.FindLabel.TabIndex = 307
        Me.FindLabel.Text = "inlocuit"
        '
        'ReplaceTextEdit
        '
        Me.ReplaceTextEdit.Location = New System.Drawing.Point(108, 50)
        Me.ReplaceTextEdit.Name = "ReplaceTextEdit"
        Me.ReplaceTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ReplaceTextEdit.Size = New System.Drawing.Size(176, 20)
        Me.ReplaceTextEdit.TabIndex = 306
        '
        'ReplaceButton
        '
        Me.ReplaceButton.Image = ImageResources.BitmapResource024()
        Me.ReplaceButton.Location = New System.Drawing.Point(171, 76)
        Me.ReplaceButton.Name = "ReplaceButton"
        Me.ReplaceButton.Size = New System.Drawing.Size(113, 28)
        Me.ReplaceButton.TabIndex = 539
        Me.ReplaceButton.Text = "Aplicare"
        '
        'ReplaceLabel
        '
        Me.ReplaceLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ReplaceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ReplaceLabel.Location = New System.Drawing.Point(7, 53)
        Me.ReplaceLabel.Name = "ReplaceLabel"
        Me.ReplaceLabel.Size = New System.Drawing.Size(86, 13)
        Me.ReplaceLabel.TabIndex = 305
        Me.ReplaceLabel.Text = "in continut text: "
        '
        'ColumnIndexEdit
        '
        Me.ColumnIndexEdit.EditValue = ""
        Me.ColumnIndexEdit.Location = New System.Drawing.Point(113, 12)
        Me.ColumnIndexEdit.Name = "ColumnIndexEdit"
        Me.ColumnIndexEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColumnIndexEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ColumnIndexEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.ColumnIndexEdit.Properties.Appearance.Options.UseFont = True
        Me.ColumnIndexEdit.Properties.Appearance.Options.UseForeColor = True
        Me.ColumnIndexEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ColumnIndexEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColumnIndexEdit.Properties.Mask.EditMask = "num0"
        Me.ColumnIndexEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ColumnIndexEdit.Size = New System.Drawing.Size(37, 22)
        Me.ColumnIndexEdit.TabIndex = 271
        '
        'ColumnLabel
        '
        Me.ColumnLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ColumnLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ColumnLabel.Location = New System.Drawing.Point(14, 13)
        Me.ColumnLabel.Name = "ColumnLabel"
        Me.ColumnLabel.Size = New System.Drawing.Size(74, 13)
        Me.ColumnLabel.TabIndex = 270
        Me.ColumnLabel.Text = "Aplicare pe col:"
        '
        'StatusLabel
        '
        Me.StatusLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.StatusLabel.Location = New System.Drawing.Point(5, 279)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(0, 13)
        Me.StatusLabel.TabIndex = 541
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(5, 298)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(326, 25)
        Me.ProgressBar.TabIndex = 540
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.AddSpaceCheck)
        Me.OptionsGroup.Controls.Add(Me.PrependButton)
        Me.OptionsGroup.Controls.Add(Me.SourceColumnEdit)
        Me.OptionsGroup.Controls.Add(Me.SourceLabel)
        Me.OptionsGroup.Controls.Add(Me.ValueEdit)
        Me.OptionsGroup.Controls.Add(Me.ValueLabel)
        Me.OptionsGroup.Location = New System.Drawing.Point(5, 158)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(328, 112)
        Me.OptionsGroup.TabIndex = 542
        Me.OptionsGroup.Text = "Adaugare"
        '
        'AddSpaceCheck
        '
        Me.AddSpaceCheck.EditValue = True
        Me.AddSpaceCheck.Location = New System.Drawing.Point(7, 76)
        Me.AddSpaceCheck.Name = "AddSpaceCheck"
        Me.AddSpaceCheck.Properties.Caption = "caratere"
        Me.AddSpaceCheck.Size = New System.Drawing.Size(115, 19)
        ToolTipTitleItem1.Text = " "
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = " "
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.AddSpaceCheck.SuperTip = SuperToolTip1
        Me.AddSpaceCheck.TabIndex = 541
        '
        'PrependButton
        '
        Me.PrependButton.Image = ImageResources.BitmapResource024()
        Me.PrependButton.Location = New System.Drawing.Point(171, 76)
        Me.PrependButton.Name = "PrependButton"
        Me.PrependButton.Size = New System.Drawing.Size(113, 28)
        Me.PrependButton.TabIndex = 540
        Me.PrependButton.Text = "Aplicare"
        '
        'SourceColumnEdit
        '
        Me.SourceColumnEdit.EditValue = ""
        Me.SourceColumnEdit.Location = New System.Drawing.Point(108, 22)
        Me.SourceColumnEdit.Name = "SourceColumnEdit"
        Me.SourceColumnEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SourceColumnEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SourceColumnEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.SourceColumnEdit.Properties.Appearance.Options.UseFont = True
        Me.SourceColumnEdit.Properties.Appearance.Options.UseForeColor = True
        Me.SourceColumnEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.SourceColumnEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SourceColumnEdit.Properties.Mask.EditMask = "num0"
        Me.SourceColumnEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.SourceColumnEdit.Size = New System.Drawing.Size(37, 22)
        ToolTipTitleItem2.Text = " "
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = " "
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.SourceColumnEdit.SuperTip = SuperToolTip2
        Me.SourceColumnEdit.TabIndex = 310
        '
        'SourceLabel
        '
        Me.SourceLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SourceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SourceLabel.Location = New System.Drawing.Point(9, 27)
        Me.SourceLabel.Name = "SourceLabel"
        Me.SourceLabel.Size = New System.Drawing.Size(29, 13)
        Me.SourceLabel.TabIndex = 309
        Me.SourceLabel.Text = "langa:"
        '
        'ValueEdit
        '
        Me.ValueEdit.Location = New System.Drawing.Point(108, 50)
        Me.ValueEdit.Name = "ValueEdit"
        Me.ValueEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ValueEdit.Size = New System.Drawing.Size(176, 20)
        Me.ValueEdit.TabIndex = 308
        '
        'ValueLabel
        '
        Me.ValueLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ValueLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ValueLabel.Location = New System.Drawing.Point(7, 53)
        Me.ValueLabel.Name = "ValueLabel"
        Me.ValueLabel.Size = New System.Drawing.Size(79, 13)
        Me.ValueLabel.TabIndex = 307
        Me.ValueLabel.Text = "caractere la fața:"
        '
        'DuplicatesButton
        '
        Me.DuplicatesButton.Image = ImageResources.BitmapResource024()
        Me.DuplicatesButton.Location = New System.Drawing.Point(176, 6)
        Me.DuplicatesButton.Name = "DuplicatesButton"
        Me.DuplicatesButton.Size = New System.Drawing.Size(127, 28)
        Me.DuplicatesButton.TabIndex = 543
        Me.DuplicatesButton.Text = "OK"
        '
        'ColumnBulkEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(337, 327)
        Me.Controls.Add(Me.DuplicatesButton)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.MainGroup)
        Me.Controls.Add(Me.ColumnIndexEdit)
        Me.Controls.Add(Me.ColumnLabel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ColumnBulkEditForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Utilitar aplicare mod completare"
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainGroup.ResumeLayout(False)
        Me.MainGroup.PerformLayout()
        CType(Me.FindTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReplaceTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColumnIndexEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.AddSpaceCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourceColumnEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ReplaceButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ColumnIndexEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ColumnLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FindTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FindLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReplaceTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReplaceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SourceColumnEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SourceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ValueEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrependButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AddSpaceCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DuplicatesButton As DevExpress.XtraEditors.SimpleButton
End Class
