<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class InvoiceSettingsForm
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.AD_IfNotQrCodeNotPrint = New DevExpress.XtraEditors.CheckEdit()
        Me.Par_Info_Json = New DevExpress.XtraEditors.MemoEdit()
        Me.BT_ShowInvForm = New DevExpress.XtraEditors.SimpleButton()
        Me.Par_InvoiceTypeCode = New DevExpress.XtraEditors.ComboBoxEdit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.AD_IfNotQrCodeNotPrint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Par_Info_Json.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Par_InvoiceTypeCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.AD_IfNotQrCodeNotPrint)
        Me.GroupControl1.Controls.Add(Me.Par_InvoiceTypeCode)
        Me.GroupControl1.Location = New System.Drawing.Point(3, 12)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(384, 89)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "傳票資料轉入選項:"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Location = New System.Drawing.Point(9, 55)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(141, 13)
        ToolTipTitleItem1.Text = "上板方法註明:"
        ToolTipItem1.Text = "是否預設上傳QR-Code為導入二維碼"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.LabelControl1.SuperTip = SuperToolTip1
        Me.LabelControl1.TabIndex = 572
        Me.LabelControl1.Text = "資料上傳預設參數:"
        '
        'AD_IfNotQrCodeNotPrint
        '
        Me.AD_IfNotQrCodeNotPrint.Location = New System.Drawing.Point(5, 26)
        Me.AD_IfNotQrCodeNotPrint.Name = "AD_IfNotQrCodeNotPrint"
        Me.AD_IfNotQrCodeNotPrint.Properties.Caption = "上傳數據若有異常請PelleRix優先處理"
        Me.AD_IfNotQrCodeNotPrint.Size = New System.Drawing.Size(266, 20)
        ToolTipTitleItem2.Text = "上板方法註明:"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "對于當前QR-Code無明顯異常在上板過程無法識別的QR-Code碼,不載入到系統中"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.AD_IfNotQrCodeNotPrint.SuperTip = SuperToolTip2
        Me.AD_IfNotQrCodeNotPrint.TabIndex = 570
        '
        'Par_Info_Json
        '
        Me.Par_Info_Json.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Par_Info_Json.Location = New System.Drawing.Point(47, 113)
        Me.Par_Info_Json.Name = "Par_Info_Json"
        Me.Par_Info_Json.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Par_Info_Json.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Par_Info_Json.Properties.Appearance.Options.UseBackColor = True
        Me.Par_Info_Json.Properties.MaxLength = 50
        Me.Par_Info_Json.Size = New System.Drawing.Size(172, 26)
        Me.Par_Info_Json.TabIndex = 619
        Me.Par_Info_Json.Visible = False
        '
        'BT_ShowInvForm
        '
        Me.BT_ShowInvForm.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BT_ShowInvForm.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BT_ShowInvForm.Appearance.Options.UseFont = True
        Me.BT_ShowInvForm.ImageOptions.Image = ImageResources.LoadBitmap095()
        Me.BT_ShowInvForm.Location = New System.Drawing.Point(225, 107)
        Me.BT_ShowInvForm.Name = "BT_ShowInvForm"
        Me.BT_ShowInvForm.Size = New System.Drawing.Size(162, 35)
        ToolTipTitleItem3.Text = "保存"
        ToolTipItem3.Text = "顯示在Toolbar"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.BT_ShowInvForm.SuperTip = SuperToolTip3
        Me.BT_ShowInvForm.TabIndex = 617
        Me.BT_ShowInvForm.Text = "保存"
        '
        'Par_InvoiceTypeCode
        '
        Me.Par_InvoiceTypeCode.Location = New System.Drawing.Point(166, 52)
        Me.Par_InvoiceTypeCode.Name = "Par_InvoiceTypeCode"
        Me.Par_InvoiceTypeCode.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Par_InvoiceTypeCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Par_InvoiceTypeCode.Properties.ValidateOnEnterKey = True
        Me.Par_InvoiceTypeCode.Size = New System.Drawing.Size(73, 20)
        Me.Par_InvoiceTypeCode.TabIndex = 571
        '
        'InvoiceSettingsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(392, 154)
        Me.Controls.Add(Me.Par_Info_Json)
        Me.Controls.Add(Me.BT_ShowInvForm)
        Me.Controls.Add(Me.GroupControl1)
        Me.IconOptions.Image = ImageResources.BitmapResource102()
        Me.KeyPreview = True
        Me.Name = "InvoiceSettingsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "界面NA5配置選項:"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.AD_IfNotQrCodeNotPrint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Par_Info_Json.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Par_InvoiceTypeCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BT_ShowInvForm As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Par_Info_Json As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AD_IfNotQrCodeNotPrint As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Par_InvoiceTypeCode As DevExpress.XtraEditors.ComboBoxEdit
End Class
