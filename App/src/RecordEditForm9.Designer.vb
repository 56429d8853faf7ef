<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RecordEditForm9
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordEditForm9))
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.MemoLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.SecondStatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondTypeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SecondLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.SecondGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.FirstStatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstTypeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FirstLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.FirstGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.AmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AmountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TitleEdit = New DevExpress.XtraEditors.TextEdit()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondTypeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstTypeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.Image = CType(ImageResources.LoadBitmap094(), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(306, 201)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(140, 30)
        Me.SimpleButton1.TabIndex = 583
        Me.SimpleButton1.Text = "บันทึก"
        '
        'MemoLabel
        '
        Me.MemoLabel.Location = New System.Drawing.Point(5, 116)
        Me.MemoLabel.Name = "LabelControl8"
        Me.MemoLabel.Size = New System.Drawing.Size(122, 13)
        Me.MemoLabel.TabIndex = 595
        Me.MemoLabel.Text = "รายละเอียดส่วนเพิ่ม/ความพิเศษ"
        '
        'NotesMemo
        '
        Me.NotesMemo.EnterMoveNextControl = True
        Me.NotesMemo.Location = New System.Drawing.Point(2, 131)
        Me.NotesMemo.Name = "txtdetail"
        Me.NotesMemo.Size = New System.Drawing.Size(444, 64)
        Me.NotesMemo.TabIndex = 596
        '
        'SecondStatusLabel
        '
        Me.SecondStatusLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SecondStatusLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.SecondStatusLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SecondStatusLabel.Location = New System.Drawing.Point(89, 79)
        Me.SecondStatusLabel.Name = "labunit"
        Me.SecondStatusLabel.Size = New System.Drawing.Size(81, 16)
        Me.SecondStatusLabel.TabIndex = 591
        Me.SecondStatusLabel.Text = "จำนวนชั้นเก็บ"
        '
        'SecondTypeEdit
        '
        Me.SecondTypeEdit.EditValue = "1"
        Me.SecondTypeEdit.EnterMoveNextControl = True
        Me.SecondTypeEdit.Location = New System.Drawing.Point(61, 76)
        Me.SecondTypeEdit.Name = "txtqtyunit"
        Me.SecondTypeEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SecondTypeEdit.Properties.Appearance.Options.UseFont = True
        Me.SecondTypeEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.SecondTypeEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SecondTypeEdit.Properties.MaxLength = 1
        Me.SecondTypeEdit.Properties.NullValuePrompt = "1"
        Me.SecondTypeEdit.Size = New System.Drawing.Size(22, 22)
        Me.SecondTypeEdit.TabIndex = 590
        Me.SecondTypeEdit.ToolTip = "จำนวนชั้น"
        '
        'SecondLabel
        '
        Me.SecondLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SecondLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SecondLabel.Location = New System.Drawing.Point(5, 81)
        Me.SecondLabel.Name = "labunit2"
        Me.SecondLabel.Size = New System.Drawing.Size(48, 13)
        Me.SecondLabel.TabIndex = 589
        Me.SecondLabel.Text = "ชนิด/ราคา"
        '
        'SecondLookUp
        '
        Me.SecondLookUp.EditValue = ""
        Me.SecondLookUp.EnterMoveNextControl = True
        Me.SecondLookUp.Location = New System.Drawing.Point(212, 76)
        Me.SecondLookUp.Name = "unit2"
        Me.SecondLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondLookUp.Properties.NullText = ""
        Me.SecondLookUp.Properties.View = Me.SecondGridView
        Me.SecondLookUp.Size = New System.Drawing.Size(234, 20)
        Me.SecondLookUp.TabIndex = 592
        '
        'SecondGridView
        '
        Me.SecondGridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.SecondGridView.Name = "unit2View"
        Me.SecondGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.SecondGridView.OptionsView.ShowAutoFilterRow = True
        Me.SecondGridView.OptionsView.ShowGroupPanel = False
        '
        'FirstStatusLabel
        '
        Me.FirstStatusLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FirstStatusLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.FirstStatusLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FirstStatusLabel.Location = New System.Drawing.Point(90, 53)
        Me.FirstStatusLabel.Name = "txtcourse2"
        Me.FirstStatusLabel.Size = New System.Drawing.Size(81, 16)
        Me.FirstStatusLabel.TabIndex = 587
        Me.FirstStatusLabel.Text = "จำนวนชั้นเก็บ"
        '
        'FirstTypeEdit
        '
        Me.FirstTypeEdit.EditValue = "1"
        Me.FirstTypeEdit.EnterMoveNextControl = True
        Me.FirstTypeEdit.Location = New System.Drawing.Point(62, 50)
        Me.FirstTypeEdit.Name = "txtprice2"
        Me.FirstTypeEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FirstTypeEdit.Properties.Appearance.Options.UseFont = True
        Me.FirstTypeEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.FirstTypeEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.FirstTypeEdit.Properties.MaxLength = 1
        Me.FirstTypeEdit.Properties.NullValuePrompt = "1"
        Me.FirstTypeEdit.Size = New System.Drawing.Size(22, 22)
        Me.FirstTypeEdit.TabIndex = 586
        Me.FirstTypeEdit.ToolTip = "จำนวนชั้น"
        '
        'FirstLabel
        '
        Me.FirstLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.FirstLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FirstLabel.Location = New System.Drawing.Point(6, 55)
        Me.FirstLabel.Name = "txtcourse1"
        Me.FirstLabel.Size = New System.Drawing.Size(43, 13)
        Me.FirstLabel.TabIndex = 585
        Me.FirstLabel.Text = "1"
        '
        'FirstLookUp
        '
        Me.FirstLookUp.EditValue = ""
        Me.FirstLookUp.EnterMoveNextControl = True
        Me.FirstLookUp.Location = New System.Drawing.Point(212, 50)
        Me.FirstLookUp.Name = "unit1"
        Me.FirstLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FirstLookUp.Properties.NullText = ""
        Me.FirstLookUp.Properties.View = Me.FirstGridView
        Me.FirstLookUp.Size = New System.Drawing.Size(234, 20)
        Me.FirstLookUp.TabIndex = 588
        '
        'FirstGridView
        '
        Me.FirstGridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.FirstGridView.Name = "unit1View"
        Me.FirstGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.FirstGridView.OptionsView.ShowAutoFilterRow = True
        Me.FirstGridView.OptionsView.ShowGroupPanel = False
        '
        'AmountEdit
        '
        Me.AmountEdit.EditValue = "Boxy"
        Me.AmountEdit.EnterMoveNextControl = True
        Me.AmountEdit.Location = New System.Drawing.Point(386, 105)
        Me.AmountEdit.Name = "txtprice1"
        Me.AmountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.AmountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.AmountEdit.Properties.Mask.EditMask = "(\d+(\.\d{0,2})?)?"
        Me.AmountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.AmountEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.AmountEdit.Size = New System.Drawing.Size(60, 20)
        Me.AmountEdit.TabIndex = 594
        '
        'AmountLabel
        '
        Me.AmountLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.AmountLabel.Location = New System.Drawing.Point(285, 108)
        Me.AmountLabel.Name = "LabelControl7"
        Me.AmountLabel.Size = New System.Drawing.Size(95, 13)
        Me.AmountLabel.TabIndex = 593
        Me.AmountLabel.Text = "จำนวนเงิน (ที่เรียกเก็บ)"
        '
        'TitleEdit
        '
        Me.TitleEdit.EnterMoveNextControl = True
        Me.TitleEdit.Location = New System.Drawing.Point(127, 6)
        Me.TitleEdit.Name = "txtnocontract"
        Me.TitleEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TitleEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.TitleEdit.Properties.Appearance.Options.UseFont = True
        Me.TitleEdit.Properties.Appearance.Options.UseForeColor = True
        Me.TitleEdit.Properties.ReadOnly = True
        Me.TitleEdit.Size = New System.Drawing.Size(184, 22)
        Me.TitleEdit.TabIndex = 597
        Me.TitleEdit.TabStop = False
        '
        'RecordEditForm9
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(451, 235)
        Me.Controls.Add(Me.TitleEdit)
        Me.Controls.Add(Me.MemoLabel)
        Me.Controls.Add(Me.NotesMemo)
        Me.Controls.Add(Me.SecondStatusLabel)
        Me.Controls.Add(Me.SecondTypeEdit)
        Me.Controls.Add(Me.SecondLabel)
        Me.Controls.Add(Me.SecondLookUp)
        Me.Controls.Add(Me.FirstStatusLabel)
        Me.Controls.Add(Me.FirstTypeEdit)
        Me.Controls.Add(Me.FirstLabel)
        Me.Controls.Add(Me.FirstLookUp)
        Me.Controls.Add(Me.AmountEdit)
        Me.Controls.Add(Me.AmountLabel)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "RecordEditForm9"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "บันทึกการรับคืนชั้นหนังสือ เข้าสต๊อก"
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondTypeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstTypeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MemoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NotesMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents SecondStatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondTypeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents SecondGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents FirstStatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstTypeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents FirstGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AmountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleEdit As DevExpress.XtraEditors.TextEdit
End Class
