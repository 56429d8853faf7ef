<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BulkInsertForm2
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
        Me.FirstGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PrimaryLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.PrimaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondaryLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.SecondaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ThirdLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.ThirdLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RunButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FourthLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.FourthLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.FirstGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FirstGroup.SuspendLayout()
        CType(Me.PrimaryLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondaryLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondGroup.SuspendLayout()
        CType(Me.ThirdLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FourthLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FirstGroup
        '
        Me.FirstGroup.Controls.Add(Me.ConfirmButton)
        Me.FirstGroup.Controls.Add(Me.PrimaryLookup)
        Me.FirstGroup.Controls.Add(Me.PrimaryLabel)
        Me.FirstGroup.Controls.Add(Me.SecondaryLookup)
        Me.FirstGroup.Controls.Add(Me.SecondaryLabel)
        Me.FirstGroup.Location = New System.Drawing.Point(2, 21)
        Me.FirstGroup.Name = "GroupControl1"
        Me.FirstGroup.Size = New System.Drawing.Size(370, 148)
        Me.FirstGroup.TabIndex = 0
        Me.FirstGroup.Text = "Chuyển kho"
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Image = ImageResources.GetBitmap1164()
        Me.ConfirmButton.Location = New System.Drawing.Point(218, 117)
        Me.ConfirmButton.Name = "SimpleButton1"
        Me.ConfirmButton.Size = New System.Drawing.Size(132, 28)
        Me.ConfirmButton.TabIndex = 101
        Me.ConfirmButton.Text = "Cập nhật"
        '
        'PrimaryLookup
        '
        Me.PrimaryLookup.Location = New System.Drawing.Point(18, 46)
        Me.PrimaryLookup.Name = "BetweenDayStart"
        Me.PrimaryLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PrimaryLookup.Properties.DropDownRows = 10
        Me.PrimaryLookup.Properties.NullText = String.Empty
        Me.PrimaryLookup.Size = New System.Drawing.Size(332, 20)
        Me.PrimaryLookup.TabIndex = 100
        '
        'PrimaryLabel
        '
        Me.PrimaryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PrimaryLabel.Location = New System.Drawing.Point(18, 28)
        Me.PrimaryLabel.Name = "LabelControl13"
        Me.PrimaryLabel.Size = New System.Drawing.Size(102, 13)
        Me.PrimaryLabel.TabIndex = 99
        Me.PrimaryLabel.Text = "Kho sau chuyển kho"
        '
        'SecondaryLookup
        '
        Me.SecondaryLookup.Location = New System.Drawing.Point(18, 91)
        Me.SecondaryLookup.Name = "BetweenWarehouseStart"
        Me.SecondaryLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondaryLookup.Properties.DropDownRows = 10
        Me.SecondaryLookup.Properties.NullText = String.Empty
        Me.SecondaryLookup.Size = New System.Drawing.Size(332, 20)
        Me.SecondaryLookup.TabIndex = 26
        '
        'SecondaryLabel
        '
        Me.SecondaryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SecondaryLabel.Location = New System.Drawing.Point(18, 72)
        Me.SecondaryLabel.Name = "DateEdit13"
        Me.SecondaryLabel.Size = New System.Drawing.Size(82, 13)
        Me.SecondaryLabel.TabIndex = 25
        Me.SecondaryLabel.Text = "Kho trước khi"
        '
        'TitleLabel
        '
        Me.TitleLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.TitleLabel.Location = New System.Drawing.Point(34, 2)
        Me.TitleLabel.Name = "LabelControl21"
        Me.TitleLabel.Size = New System.Drawing.Size(292, 13)
        Me.TitleLabel.TabIndex = 1
        Me.TitleLabel.Text = "Cập nhật hàng loạt thông tin Kho cho list thuốc được chọn"
        '
        'SecondGroup
        '
        Me.SecondGroup.Controls.Add(Me.ThirdLookup)
        Me.SecondGroup.Controls.Add(Me.ThirdLabel)
        Me.SecondGroup.Controls.Add(Me.RunButton)
        Me.SecondGroup.Controls.Add(Me.FourthLookup)
        Me.SecondGroup.Controls.Add(Me.FourthLabel)
        Me.SecondGroup.Location = New System.Drawing.Point(2, 175)
        Me.SecondGroup.Name = "GroupControl2"
        Me.SecondGroup.Size = New System.Drawing.Size(370, 148)
        Me.SecondGroup.TabIndex = 2
        Me.SecondGroup.Text = "Chuyển nhượng (HVNQGIA)"
        '
        'ThirdLookup
        '
        Me.ThirdLookup.Location = New System.Drawing.Point(18, 89)
        Me.ThirdLookup.Name = "WarehouseStart"
        Me.ThirdLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ThirdLookup.Properties.DropDownRows = 10
        Me.ThirdLookup.Properties.NullText = String.Empty
        Me.ThirdLookup.Size = New System.Drawing.Size(332, 20)
        Me.ThirdLookup.TabIndex = 103
        '
        'ThirdLabel
        '
        Me.ThirdLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ThirdLabel.Location = New System.Drawing.Point(18, 71)
        Me.ThirdLabel.Name = "LabelControl22"
        Me.ThirdLabel.Size = New System.Drawing.Size(115, 13)
        Me.ThirdLabel.TabIndex = 102
        Me.ThirdLabel.Text = "Kho sau chuyển kho"
        '
        'RunButton
        '
        Me.RunButton.Image = ImageResources.GetBitmap1164()
        Me.RunButton.Location = New System.Drawing.Point(218, 115)
        Me.RunButton.Name = "SimpleButton2"
        Me.RunButton.Size = New System.Drawing.Size(132, 28)
        Me.RunButton.TabIndex = 101
        Me.RunButton.Text = "Cập nhật"
        '
        'FourthLookup
        '
        Me.FourthLookup.Location = New System.Drawing.Point(18, 44)
        Me.FourthLookup.Name = "DayStart"
        Me.FourthLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FourthLookup.Properties.DropDownRows = 10
        Me.FourthLookup.Properties.NullText = String.Empty
        Me.FourthLookup.Size = New System.Drawing.Size(332, 20)
        Me.FourthLookup.TabIndex = 100
        '
        'FourthLabel
        '
        Me.FourthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FourthLabel.Location = New System.Drawing.Point(18, 26)
        Me.FourthLabel.Name = "LabelControl23"
        Me.FourthLabel.Size = New System.Drawing.Size(123, 13)
        Me.FourthLabel.TabIndex = 99
        Me.FourthLabel.Text = "Kho chuyển nhượng ↓"
        '
        'BulkInsertForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(378, 335)
        Me.Controls.Add(Me.SecondGroup)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.FirstGroup)
        Me.MaximizeBox = False
        Me.Name = "BulkInsertForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Chuyển kho"
        CType(Me.FirstGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FirstGroup.ResumeLayout(False)
        Me.FirstGroup.PerformLayout()
        CType(Me.PrimaryLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondaryLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondGroup.ResumeLayout(False)
        Me.SecondGroup.PerformLayout()
        CType(Me.ThirdLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FourthLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FirstGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ThirdLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FourthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrimaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrimaryLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SecondaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ConfirmButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ThirdLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RunButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FourthLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SecondaryLookup As DevExpress.XtraEditors.LookUpEdit
End Class
