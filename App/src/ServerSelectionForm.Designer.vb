<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ServerSelectionForm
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

    Friend WithEvents SelectButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ServerComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ServerNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExecuteButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StartButton As DevExpress.XtraEditors.SimpleButton

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ServerSelectionForm))
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.SelectButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ServerComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ServerNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.HintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ExecuteButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StartButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.ServerComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServerNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SelectButton
        '
        Me.SelectButton.Image = ImageResources.GetBitmap1215()
        Me.SelectButton.Location = New System.Drawing.Point(215, 98)
        Me.SelectButton.Name = "SelectButton"
        Me.SelectButton.Size = New System.Drawing.Size(88, 25)
        Me.SelectButton.TabIndex = 9
        Me.SelectButton.Text = "Kết nối"
        '
        'ServerComboBox
        '
        Me.ServerComboBox.Location = New System.Drawing.Point(55, 30)
        Me.ServerComboBox.Name = "ServerComboBox"
        Me.ServerComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ServerComboBox.Properties.Items.AddRange(New Object() {"Site 01", "Site 02", "Site 03", "Site 04", "Site 05", "Site 06", "Site 07", "Site 08", "Site 09", "Site 10"})
        Me.ServerComboBox.Size = New System.Drawing.Size(172, 20)
        Me.ServerComboBox.TabIndex = 321
        '
        'ServerNameEdit
        '
        Me.ServerNameEdit.EditValue = "master"
        Me.ServerNameEdit.Location = New System.Drawing.Point(21, 103)
        Me.ServerNameEdit.Name = "ServerNameEdit"
        Me.ServerNameEdit.Size = New System.Drawing.Size(175, 20)
        Me.ServerNameEdit.TabIndex = 322
        '
        'HintLabel
        '
        Me.HintLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.HintLabel.Location = New System.Drawing.Point(21, 84)
        Me.HintLabel.Name = "HintLabel"
        Me.HintLabel.Size = New System.Drawing.Size(113, 13)
        ToolTipTitleItem1.Text = "Name of DB"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "guong_only..."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.HintLabel.SuperTip = SuperToolTip1
        Me.HintLabel.TabIndex = 323
        Me.HintLabel.Text = "Tên Database"
        '
        'ExecuteButton
        '
        Me.ExecuteButton.Image = ImageResources.GetBitmap1215()
        Me.ExecuteButton.Location = New System.Drawing.Point(85, 129)
        Me.ExecuteButton.Name = "ExecuteButton"
        Me.ExecuteButton.Size = New System.Drawing.Size(64, 25)
        Me.ExecuteButton.TabIndex = 324
        Me.ExecuteButton.Text = "Thử"
        '
        'StartButton
        '
        Me.StartButton.Image = ImageResources.GetBitmap1215()
        Me.StartButton.Location = New System.Drawing.Point(21, 129)
        Me.StartButton.Name = "StartButton"
        Me.StartButton.Size = New System.Drawing.Size(58, 25)
        Me.StartButton.TabIndex = 325
        Me.StartButton.Text = "Lưu"
        '
        'ServerSelectionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(368, 230)
        Me.Controls.Add(Me.StartButton)
        Me.Controls.Add(Me.ExecuteButton)
        Me.Controls.Add(Me.ServerNameEdit)
        Me.Controls.Add(Me.HintLabel)
        Me.Controls.Add(Me.ServerComboBox)
        Me.Controls.Add(Me.SelectButton)
        Me.Name = "ServerSelectionForm"
        Me.Text = "ServerSelectionForm"
        CType(Me.ServerComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServerNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
