<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ReportOptionsForm3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportOptionsForm3))
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.sbtnSaveMailBatches = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.cbeVY = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.cbeC = New DevExpress.XtraEditors.TextEdit()
        Me.chkAfgerserFraVirksomhedenRemark = New DevExpress.XtraEditors.CheckEdit()
        Me.cbeVirksomhedPostNr = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.chkUdlignModtagerinfo = New DevExpress.XtraEditors.CheckEdit()
        Me.cbxModtager2 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.checkEdit4 = New DevExpress.XtraEditors.CheckEdit()
        Me.comboBoxEdit1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.cbeVY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAfgerserFraVirksomhedenRemark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeVirksomhedPostNr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.chkUdlignModtagerinfo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbxModtager2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.checkEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.comboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.LabelControl15)
        Me.GroupControl2.Controls.Add(Me.LabelControl2)
        Me.GroupControl2.Controls.Add(Me.SimpleButton3)
        Me.GroupControl2.Controls.Add(Me.sbtnSaveMailBatches)
        Me.GroupControl2.Controls.Add(Me.GroupControl4)
        Me.GroupControl2.Controls.Add(Me.chkAfgerserFraVirksomhedenRemark)
        Me.GroupControl2.Controls.Add(Me.cbeVirksomhedPostNr)
        Me.GroupControl2.Location = New System.Drawing.Point(12, 12)
        Me.GroupControl2.Name = CallerVerifier.GetString2(-1144102805)
        Me.GroupControl2.Size = New System.Drawing.Size(447, 243)
        Me.GroupControl2.TabIndex = 0
        Me.GroupControl2.Text = CallerVerifier.GetString2(-1144204401)
        '
        'LabelControl15
        '
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl15.Location = New System.Drawing.Point(20, 35)
        Me.LabelControl15.Name = CallerVerifier.GetString2(-1144058969)
        Me.LabelControl15.Size = New System.Drawing.Size(20, 13)
        Me.LabelControl15.TabIndex = 110
        Me.LabelControl15.Text = CallerVerifier.GetString2(-1144147420)
        '
        'LabelControl2
        '
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Location = New System.Drawing.Point(20, 64)
        Me.LabelControl2.Name = CallerVerifier.GetString2(-1144967646)
        Me.LabelControl2.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl2.TabIndex = 108
        Me.LabelControl2.Text = CallerVerifier.GetString2(-1144022869)
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Image = ImageResources.GetBitmap42()
        Me.SimpleButton3.Location = New System.Drawing.Point(97, 35)
        Me.SimpleButton3.Name = CallerVerifier.GetString2(-1144060421)
        Me.SimpleButton3.Size = New System.Drawing.Size(302, 20)
        Me.SimpleButton3.TabIndex = 107
        Me.SimpleButton3.TabStop = False
        Me.SimpleButton3.ToolTip = CallerVerifier.GetString2(-1144216696)
        '
        'sbtnSaveMailBatches
        '
        Me.sbtnSaveMailBatches.Location = New System.Drawing.Point(315, 208)
        Me.sbtnSaveMailBatches.Name = CallerVerifier.GetString2(-1144060566)
        Me.sbtnSaveMailBatches.Size = New System.Drawing.Size(84, 22)
        Me.sbtnSaveMailBatches.TabIndex = 106
        Me.sbtnSaveMailBatches.Text = CallerVerifier.GetString2(-1144205786)
        '
        'GroupControl4
        '
        Me.GroupControl4.Controls.Add(Me.LabelControl5)
        Me.GroupControl4.Controls.Add(Me.cbeVY)
        Me.GroupControl4.Controls.Add(Me.LabelControl4)
        Me.GroupControl4.Controls.Add(Me.cbeC)
        Me.GroupControl4.Location = New System.Drawing.Point(97, 133)
        Me.GroupControl4.Name = CallerVerifier.GetString2(-1144059326)
        Me.GroupControl4.Size = New System.Drawing.Size(156, 97)
        Me.GroupControl4.TabIndex = 105
        Me.GroupControl4.Text = CallerVerifier.GetString2(-1144959856)
        '
        'LabelControl5
        '
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl5.Location = New System.Drawing.Point(13, 37)
        Me.LabelControl5.Name = CallerVerifier.GetString2(-1144058806)
        Me.LabelControl5.Size = New System.Drawing.Size(19, 13)
        Me.LabelControl5.TabIndex = 101
        Me.LabelControl5.Text = CallerVerifier.GetString2(-1144058935)
        '
        'cbeVY
        '
        Me.cbeVY.Location = New System.Drawing.Point(49, 59)
        Me.cbeVY.Name = CallerVerifier.GetString2(-1144959921)
        Me.cbeVY.Properties.Appearance.Options.UseTextOptions = True
        Me.cbeVY.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.cbeVY.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.cbeVY.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.cbeVY.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.cbeVY.Size = New System.Drawing.Size(86, 20)
        Me.cbeVY.TabIndex = 104
        '
        'LabelControl4
        '
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Location = New System.Drawing.Point(13, 62)
        Me.LabelControl4.Name = CallerVerifier.GetString2(-1144058742)
        Me.LabelControl4.Size = New System.Drawing.Size(19, 13)
        Me.LabelControl4.TabIndex = 102
        Me.LabelControl4.Text = CallerVerifier.GetString2(-1144058909)
        '
        'cbeC
        '
        Me.cbeC.Location = New System.Drawing.Point(49, 34)
        Me.cbeC.Name = CallerVerifier.GetString2(-1144959931)
        Me.cbeC.Properties.Appearance.Options.UseTextOptions = True
        Me.cbeC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.cbeC.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.cbeC.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.cbeC.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.cbeC.Size = New System.Drawing.Size(86, 20)
        Me.cbeC.TabIndex = 103
        '
        'chkAfgerserFraVirksomhedenRemark
        '
        Me.chkAfgerserFraVirksomhedenRemark.Location = New System.Drawing.Point(95, 97)
        Me.chkAfgerserFraVirksomhedenRemark.Name = CallerVerifier.GetString2(-1144004162)
        Me.chkAfgerserFraVirksomhedenRemark.Properties.Caption = CallerVerifier.GetString2(-1144959917)
        Me.chkAfgerserFraVirksomhedenRemark.Size = New System.Drawing.Size(211, 19)
        Me.chkAfgerserFraVirksomhedenRemark.TabIndex = 100
        '
        'cbeVirksomhedPostNr
        '
        Me.cbeVirksomhedPostNr.Location = New System.Drawing.Point(97, 61)
        Me.cbeVirksomhedPostNr.Name = CallerVerifier.GetString2(-1144967630)
        Me.cbeVirksomhedPostNr.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.cbeVirksomhedPostNr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cbeVirksomhedPostNr.Properties.MaxLength = 12
        Me.cbeVirksomhedPostNr.Size = New System.Drawing.Size(302, 20)
        Me.cbeVirksomhedPostNr.TabIndex = 109
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Image = ImageResources.LoadBitmap049()
        Me.SimpleButton1.Location = New System.Drawing.Point(12, 369)
        Me.SimpleButton1.Name = CallerVerifier.GetString2(-1144102403)
        Me.SimpleButton1.Size = New System.Drawing.Size(101, 31)
        Me.SimpleButton1.TabIndex = 1
        Me.SimpleButton1.Text = CallerVerifier.GetString2(-1144149701)
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Image = ImageResources.GetBitmap090()
        Me.SimpleButton2.Location = New System.Drawing.Point(12, 408)
        Me.SimpleButton2.Name = CallerVerifier.GetString2(-1144102569)
        Me.SimpleButton2.Size = New System.Drawing.Size(101, 31)
        Me.SimpleButton2.TabIndex = 2
        Me.SimpleButton2.Text = CallerVerifier.GetString2(-1144149734)
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.chkUdlignModtagerinfo)
        Me.GroupControl3.Controls.Add(Me.cbxModtager2)
        Me.GroupControl3.Controls.Add(Me.LabelControl18)
        Me.GroupControl3.Controls.Add(Me.checkEdit4)
        Me.GroupControl3.Controls.Add(Me.comboBoxEdit1)
        Me.GroupControl3.Controls.Add(Me.LabelControl20)
        Me.GroupControl3.Location = New System.Drawing.Point(12, 261)
        Me.GroupControl3.Name = CallerVerifier.GetString2(-1144004115)
        Me.GroupControl3.Size = New System.Drawing.Size(447, 93)
        Me.GroupControl3.TabIndex = 10
        Me.GroupControl3.Text = CallerVerifier.GetString2(-1144235074)
        '
        'chkUdlignModtagerinfo
        '
        Me.chkUdlignModtagerinfo.Location = New System.Drawing.Point(339, 61)
        Me.chkUdlignModtagerinfo.Name = CallerVerifier.GetString2(-1144793845)
        Me.chkUdlignModtagerinfo.Properties.Caption = CallerVerifier.GetString2(-1144129548)
        Me.chkUdlignModtagerinfo.Size = New System.Drawing.Size(77, 19)
        Me.chkUdlignModtagerinfo.TabIndex = 104
        '
        'cbxModtager2
        '
        Me.cbxModtager2.Location = New System.Drawing.Point(97, 59)
        Me.cbxModtager2.Name = CallerVerifier.GetString2(-1144793829)
        Me.cbxModtager2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cbxModtager2.Properties.Items.AddRange(New Object() {CallerVerifier.GetString2(-1144368459), CallerVerifier.GetString2(-1144368536)})
        Me.cbxModtager2.Size = New System.Drawing.Size(233, 20)
        Me.cbxModtager2.TabIndex = 100
        '
        'LabelControl18
        '
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl18.Location = New System.Drawing.Point(13, 62)
        Me.LabelControl18.Name = CallerVerifier.GetString2(-1144102443)
        Me.LabelControl18.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl18.TabIndex = 101
        Me.LabelControl18.Text = CallerVerifier.GetString2(-1144793366)
        '
        'checkEdit4
        '
        Me.checkEdit4.Location = New System.Drawing.Point(339, 34)
        Me.checkEdit4.Name = CallerVerifier.GetString2(-1144149267)
        Me.checkEdit4.Properties.Caption = CallerVerifier.GetString2(-1144129548)
        Me.checkEdit4.Size = New System.Drawing.Size(77, 19)
        Me.checkEdit4.TabIndex = 99
        '
        'comboBoxEdit1
        '
        Me.comboBoxEdit1.Location = New System.Drawing.Point(97, 33)
        Me.comboBoxEdit1.Name = CallerVerifier.GetString2(-1144149251)
        Me.comboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.comboBoxEdit1.Properties.Items.AddRange(New Object() {CallerVerifier.GetString2(-1144246835), CallerVerifier.GetString2(-1144246832)})
        Me.comboBoxEdit1.Size = New System.Drawing.Size(233, 20)
        Me.comboBoxEdit1.TabIndex = 95
        '
        'LabelControl20
        '
        Me.LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl20.Location = New System.Drawing.Point(13, 36)
        Me.LabelControl20.Name = CallerVerifier.GetString2(-1144102510)
        Me.LabelControl20.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl20.TabIndex = 96
        Me.LabelControl20.Text = CallerVerifier.GetString2(-1144149340)
        '
        'GroupControl5
        '
        Me.GroupControl5.Controls.Add(Me.LabelControl8)
        Me.GroupControl5.Controls.Add(Me.TextEdit1)
        Me.GroupControl5.Controls.Add(Me.SimpleButton4)
        Me.GroupControl5.Location = New System.Drawing.Point(119, 369)
        Me.GroupControl5.Name = CallerVerifier.GetString2(-1144149369)
        Me.GroupControl5.Size = New System.Drawing.Size(340, 70)
        Me.GroupControl5.TabIndex = 12
        Me.GroupControl5.Text = CallerVerifier.GetString2(-1144149399)
        '
        'LabelControl8
        '
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl8.Location = New System.Drawing.Point(15, 25)
        Me.LabelControl8.Name = CallerVerifier.GetString2(-1144102857)
        Me.LabelControl8.Size = New System.Drawing.Size(124, 13)
        Me.LabelControl8.TabIndex = 269
        Me.LabelControl8.Text = CallerVerifier.GetString2(-1144149428)
        '
        'TextEdit1
        '
        Me.TextEdit1.Location = New System.Drawing.Point(15, 44)
        Me.TextEdit1.Name = CallerVerifier.GetString2(-1144149455)
        Me.TextEdit1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit1.Size = New System.Drawing.Size(292, 20)
        Me.TextEdit1.TabIndex = 267
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Location = New System.Drawing.Point(307, 44)
        Me.SimpleButton4.Name = CallerVerifier.GetString2(-1144060657)
        Me.SimpleButton4.Size = New System.Drawing.Size(23, 19)
        Me.SimpleButton4.TabIndex = 268
        Me.SimpleButton4.Text = CallerVerifier.GetString2(-1144056449)
        '
        'ReportOptionsForm3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(467, 449)
        Me.Controls.Add(Me.GroupControl5)
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.SimpleButton2)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.GroupControl2)
        Me.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1144223361)), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = CallerVerifier.GetString2(-1144967667)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1144967193)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.cbeVY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAfgerserFraVirksomhedenRemark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeVirksomhedPostNr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.chkUdlignModtagerinfo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbxModtager2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.checkEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.comboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        Me.GroupControl5.PerformLayout()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents chkUdlignModtagerinfo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cbxModtager2 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents checkEdit4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents comboBoxEdit1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkAfgerserFraVirksomhedenRemark As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbeVY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cbeC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents sbtnSaveMailBatches As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbeVirksomhedPostNr As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
End Class
