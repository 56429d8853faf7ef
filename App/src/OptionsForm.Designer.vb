<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OptionsForm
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
        Dim superToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OptionsForm))
        Dim superToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim toolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.prbLoad = New DevExpress.XtraEditors.ProgressBarControl()
        Me.grbRemote = New DevExpress.XtraEditors.GroupControl()
        Me.btnNewCustBalaces = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNewTurn = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.luyCreditors = New DevExpress.XtraEditors.LookUpEdit()
        Me.chbNewTimeLine = New DevExpress.XtraEditors.CheckEdit()
        Me.chbTakeAll = New DevExpress.XtraEditors.CheckEdit()
        Me.grbHistory = New DevExpress.XtraEditors.GroupControl()
        Me.btnDeptContract = New DevExpress.XtraEditors.SimpleButton()
        Me.grbInstallment = New DevExpress.XtraEditors.GroupControl()
        Me.btnInstallmentContract = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.prbLoad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grbRemote, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbRemote.SuspendLayout()
        CType(Me.luyCreditors.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chbNewTimeLine.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chbTakeAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grbHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbHistory.SuspendLayout()
        CType(Me.grbInstallment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbInstallment.SuspendLayout()
        Me.SuspendLayout()
        '
        'prbLoad
        '
        Me.prbLoad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.prbLoad.Location = New System.Drawing.Point(5, 309)
        Me.prbLoad.Name = "prbLoad"
        Me.prbLoad.Properties.ShowTitle = True
        Me.prbLoad.Properties.Step = 1
        Me.prbLoad.Size = New System.Drawing.Size(708, 25)
        Me.prbLoad.TabIndex = 116
        '
        'grbRemote
        '
        Me.grbRemote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbRemote.Controls.Add(Me.btnNewCustBalaces)
        Me.grbRemote.Controls.Add(Me.btnNewTurn)
        Me.grbRemote.Controls.Add(Me.LabelControl1)
        Me.grbRemote.Controls.Add(Me.luyCreditors)
        Me.grbRemote.Controls.Add(Me.chbNewTimeLine)
        Me.grbRemote.Controls.Add(Me.chbTakeAll)
        Me.grbRemote.Location = New System.Drawing.Point(5, 3)
        Me.grbRemote.Name = "grbRemote"
        Me.grbRemote.Size = New System.Drawing.Size(708, 138)
        Me.grbRemote.TabIndex = 518
        Me.grbRemote.Text = "وضعیت حضوری"
        '
        'btnNewCustBalaces
        '
        Me.btnNewCustBalaces.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnNewCustBalaces.Appearance.Options.UseFont = True
        Me.btnNewCustBalaces.Image = ImageResources.GetBitmap410()
        Me.btnNewCustBalaces.Location = New System.Drawing.Point(14, 72)
        Me.btnNewCustBalaces.Name = "btnNewCustBalaces"
        Me.btnNewCustBalaces.Size = New System.Drawing.Size(180, 35)
        Me.btnNewCustBalaces.TabIndex = 559
        Me.btnNewCustBalaces.Text = "ارسال مانده حساب مشتریان"
        '
        'btnNewTurn
        '
        Me.btnNewTurn.Image = ImageResources.GetBitmap001()
        Me.btnNewTurn.Location = New System.Drawing.Point(250, 86)
        Me.btnNewTurn.Name = "btnNewTurn"
        Me.btnNewTurn.Size = New System.Drawing.Size(116, 33)
        Me.btnNewTurn.TabIndex = 558
        Me.btnNewTurn.Text = "ارسال موارد جدید"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(14, 27)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl1.TabIndex = 556
        Me.LabelControl1.Text = "کاربری :"
        '
        'luyCreditors
        '
        Me.luyCreditors.Location = New System.Drawing.Point(14, 46)
        Me.luyCreditors.Name = "luyCreditors"
        Me.luyCreditors.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.luyCreditors.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.luyCreditors.Properties.MaxLength = 12
        Me.luyCreditors.Properties.NullText = String.Empty
        Me.luyCreditors.Size = New System.Drawing.Size(180, 20)
        Me.luyCreditors.TabIndex = 557
        '
        'chbNewTimeLine
        '
        Me.chbNewTimeLine.EditValue = True
        Me.chbNewTimeLine.Location = New System.Drawing.Point(248, 61)
        Me.chbNewTimeLine.Name = "chbNewTimeLine"
        Me.chbNewTimeLine.Properties.Caption = "گرفتن تاریخچه جدید"
        Me.chbNewTimeLine.Size = New System.Drawing.Size(291, 19)
        toolTipTitleItem4.Text = "راهنما"
        toolTipItem6.LeftIndent = 6
        toolTipItem6.Text = resources.GetString("toolTipItem6.Text")
        superToolTip15.Items.Add(toolTipTitleItem4)
        superToolTip15.Items.Add(toolTipItem6)
        Me.chbNewTimeLine.SuperTip = superToolTip15
        Me.chbNewTimeLine.TabIndex = 555
        '
        'chbTakeAll
        '
        Me.chbTakeAll.Location = New System.Drawing.Point(248, 36)
        Me.chbTakeAll.Name = "chbTakeAll"
        Me.chbTakeAll.Properties.Caption = "گرفتن اطلاعات کلی"
        Me.chbTakeAll.Size = New System.Drawing.Size(126, 19)
        toolTipTitleItem5.Text = "راهنما"
        toolTipItem7.LeftIndent = 6
        toolTipItem7.Text = "اطلاعاتی مانند اقلام ، دسته بندی محصولات و سایر اطلاعات که بندرت تغییر می کنند گ" & _
    "رفته می شود"
        toolTipTitleItem6.LeftIndent = 6
        toolTipTitleItem6.Text = resources.GetString("toolTipTitleItem6.Text")
        superToolTip16.Items.Add(toolTipTitleItem5)
        superToolTip16.Items.Add(toolTipItem7)
        superToolTip16.Items.Add(toolTipSeparatorItem3)
        superToolTip16.Items.Add(toolTipTitleItem6)
        Me.chbTakeAll.SuperTip = superToolTip16
        Me.chbTakeAll.TabIndex = 554
        '
        'grbHistory
        '
        Me.grbHistory.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbHistory.Controls.Add(Me.btnDeptContract)
        Me.grbHistory.Location = New System.Drawing.Point(5, 147)
        Me.grbHistory.Name = "grbHistory"
        Me.grbHistory.Size = New System.Drawing.Size(708, 64)
        Me.grbHistory.TabIndex = 519
        Me.grbHistory.Text = "قراردادهای قرض الحسنه"
        '
        'btnDeptContract
        '
        Me.btnDeptContract.Image = ImageResources.GetBitmap001()
        Me.btnDeptContract.Location = New System.Drawing.Point(573, 24)
        Me.btnDeptContract.Name = "btnDeptContract"
        Me.btnDeptContract.Size = New System.Drawing.Size(116, 32)
        Me.btnDeptContract.TabIndex = 88
        Me.btnDeptContract.Text = "ارسال موارد جدید"
        '
        'grbInstallment
        '
        Me.grbInstallment.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbInstallment.Controls.Add(Me.btnInstallmentContract)
        Me.grbInstallment.Location = New System.Drawing.Point(5, 217)
        Me.grbInstallment.Name = "grbInstallment"
        Me.grbInstallment.Size = New System.Drawing.Size(708, 64)
        Me.grbInstallment.TabIndex = 520
        Me.grbInstallment.Text = "قراردادهای اقساطی"
        '
        'btnInstallmentContract
        '
        Me.btnInstallmentContract.Image = ImageResources.GetBitmap001()
        Me.btnInstallmentContract.Location = New System.Drawing.Point(573, 24)
        Me.btnInstallmentContract.Name = "btnInstallmentContract"
        Me.btnInstallmentContract.Size = New System.Drawing.Size(116, 32)
        Me.btnInstallmentContract.TabIndex = 88
        Me.btnInstallmentContract.Text = "ارسال موارد جدید"
        '
        'OptionsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(718, 335)
        Me.Controls.Add(Me.grbInstallment)
        Me.Controls.Add(Me.grbHistory)
        Me.Controls.Add(Me.grbRemote)
        Me.Controls.Add(Me.prbLoad)
        Me.MaximizeBox = False
        Me.Name = "OptionsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ارسال برنامه"
        CType(Me.prbLoad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grbRemote, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbRemote.ResumeLayout(False)
        Me.grbRemote.PerformLayout()
        CType(Me.luyCreditors.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chbNewTimeLine.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chbTakeAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grbHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbHistory.ResumeLayout(False)
        CType(Me.grbInstallment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbInstallment.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents prbLoad As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents grbRemote As DevExpress.XtraEditors.GroupControl
    Friend WithEvents chbNewTimeLine As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chbTakeAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnNewTurn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents luyCreditors As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents btnNewCustBalaces As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grbHistory As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnDeptContract As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grbInstallment As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnInstallmentContract As DevExpress.XtraEditors.SimpleButton
End Class
