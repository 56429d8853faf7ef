<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportFilterForm23
    Inherits DevExpress.XtraEditors.XtraForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Form-Designerin erforderlich.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportFilterForm23))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.BtnStandardQuery = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnCopy = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnBeenden = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnUpdate = New DevExpress.XtraEditors.SimpleButton()
        Me.SendasMail = New DevExpress.XtraEditors.GroupControl()
        Me.CheckEdit9 = New DevExpress.XtraEditors.CheckEdit()
        Me.ComboBoxEdit3 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.CheckEdit3 = New DevExpress.XtraEditors.CheckEdit()
        Me.ComboBoxEdit4 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.CheckEdit2 = New DevExpress.XtraEditors.CheckEdit()
        Me.ComboBoxEdit2 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.BtnSelectReport = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.SendasMail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SendasMail.SuspendLayout()
        CType(Me.CheckEdit9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.BtnStandardQuery)
        Me.GroupControl1.Controls.Add(Me.BtnCopy)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 12)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(447, 103)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Saldenliste"
        '
        'BtnStandardQuery
        '
        Me.BtnStandardQuery.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.BtnStandardQuery.Location = New System.Drawing.Point(97, 66)
        Me.BtnStandardQuery.Name = "BtnStandardQuery"
        Me.BtnStandardQuery.Size = New System.Drawing.Size(302, 24)
        Me.BtnStandardQuery.TabIndex = 99
        Me.BtnStandardQuery.TabStop = False
        Me.BtnStandardQuery.Text = "Standardbericht"
        Me.BtnStandardQuery.ToolTip = "Standardbericht definieren"
        '
        'BtnCopy
        '
        Me.BtnCopy.Location = New System.Drawing.Point(97, 38)
        Me.BtnCopy.Name = "BtnCopy"
        Me.BtnCopy.Size = New System.Drawing.Size(84, 22)
        Me.BtnCopy.TabIndex = 94
        Me.BtnCopy.Text = "Kopieren"
        Me.BtnCopy.Visible = False
        '
        'BtnBeenden
        '
        Me.BtnBeenden.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.BtnBeenden.Location = New System.Drawing.Point(12, 246)
        Me.BtnBeenden.Name = "BtnBeenden"
        Me.BtnBeenden.Size = New System.Drawing.Size(101, 31)
        Me.BtnBeenden.TabIndex = 1
        Me.BtnBeenden.Text = "Zurück"
        '
        'BtnUpdate
        '
        Me.BtnUpdate.ImageOptions.Image = ImageResources.GetBitmap090()
        Me.BtnUpdate.Location = New System.Drawing.Point(12, 285)
        Me.BtnUpdate.Name = "BtnUpdate"
        Me.BtnUpdate.Size = New System.Drawing.Size(101, 31)
        Me.BtnUpdate.TabIndex = 2
        Me.BtnUpdate.Text = "Update"
        '
        'SendasMail
        '
        Me.SendasMail.Controls.Add(Me.CheckEdit9)
        Me.SendasMail.Controls.Add(Me.ComboBoxEdit3)
        Me.SendasMail.Controls.Add(Me.LabelControl4)
        Me.SendasMail.Controls.Add(Me.CheckEdit3)
        Me.SendasMail.Controls.Add(Me.ComboBoxEdit4)
        Me.SendasMail.Controls.Add(Me.LabelControl5)
        Me.SendasMail.Controls.Add(Me.CheckEdit2)
        Me.SendasMail.Controls.Add(Me.ComboBoxEdit2)
        Me.SendasMail.Controls.Add(Me.LabelControl3)
        Me.SendasMail.Location = New System.Drawing.Point(12, 121)
        Me.SendasMail.Name = "SendasMail"
        Me.SendasMail.Size = New System.Drawing.Size(447, 119)
        Me.SendasMail.TabIndex = 10
        Me.SendasMail.Text = "S&enden als E-Mail"
        '
        'CheckEdit9
        '
        Me.CheckEdit9.Location = New System.Drawing.Point(339, 87)
        Me.CheckEdit9.Name = "CheckEdit9"
        Me.CheckEdit9.Properties.Caption = "ZIP"
        Me.CheckEdit9.Size = New System.Drawing.Size(77, 20)
        Me.CheckEdit9.TabIndex = 108
        '
        'ComboBoxEdit3
        '
        Me.ComboBoxEdit3.Location = New System.Drawing.Point(97, 85)
        Me.ComboBoxEdit3.Name = "ComboBoxEdit3"
        Me.ComboBoxEdit3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEdit3.Properties.Items.AddRange(New Object() {"EUR", "CHF", "USD", "HUF", "ALL"})
        Me.ComboBoxEdit3.Size = New System.Drawing.Size(233, 20)
        Me.ComboBoxEdit3.TabIndex = 106
        '
        'LabelControl4
        '
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Location = New System.Drawing.Point(13, 88)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl4.TabIndex = 107
        Me.LabelControl4.Text = "Währung 3"
        '
        'CheckEdit3
        '
        Me.CheckEdit3.Location = New System.Drawing.Point(339, 61)
        Me.CheckEdit3.Name = "CheckEdit3"
        Me.CheckEdit3.Properties.Caption = "ZIP"
        Me.CheckEdit3.Size = New System.Drawing.Size(77, 20)
        Me.CheckEdit3.TabIndex = 104
        '
        'ComboBoxEdit4
        '
        Me.ComboBoxEdit4.Location = New System.Drawing.Point(97, 59)
        Me.ComboBoxEdit4.Name = "ComboBoxEdit4"
        Me.ComboBoxEdit4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEdit4.Properties.Items.AddRange(New Object() {"EUR", "CHF", "USD", "HUF", "ALL"})
        Me.ComboBoxEdit4.Size = New System.Drawing.Size(233, 20)
        Me.ComboBoxEdit4.TabIndex = 100
        '
        'LabelControl5
        '
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.Location = New System.Drawing.Point(13, 62)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl5.TabIndex = 101
        Me.LabelControl5.Text = "Währung 2"
        '
        'CheckEdit2
        '
        Me.CheckEdit2.Location = New System.Drawing.Point(339, 34)
        Me.CheckEdit2.Name = "CheckEdit2"
        Me.CheckEdit2.Properties.Caption = "ZIP"
        Me.CheckEdit2.Size = New System.Drawing.Size(77, 20)
        Me.CheckEdit2.TabIndex = 99
        '
        'ComboBoxEdit2
        '
        Me.ComboBoxEdit2.Location = New System.Drawing.Point(97, 33)
        Me.ComboBoxEdit2.Name = "ComboBoxEdit2"
        Me.ComboBoxEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEdit2.Properties.Items.AddRange(New Object() {"EUR", "CHF", "USD", "HUF", "ALL"})
        Me.ComboBoxEdit2.Size = New System.Drawing.Size(233, 20)
        Me.ComboBoxEdit2.TabIndex = 95
        '
        'LabelControl3
        '
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Location = New System.Drawing.Point(13, 36)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl3.TabIndex = 96
        Me.LabelControl3.Text = "Währung 1"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.LabelControl2)
        Me.GroupControl2.Controls.Add(Me.TextEdit1)
        Me.GroupControl2.Controls.Add(Me.BtnSelectReport)
        Me.GroupControl2.Location = New System.Drawing.Point(119, 247)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(340, 70)
        Me.GroupControl2.TabIndex = 12
        Me.GroupControl2.Text = "Berichtdesign"
        '
        'LabelControl2
        '
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(15, 25)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(124, 13)
        Me.LabelControl2.TabIndex = 269
        Me.LabelControl2.Text = "Berichtsbezeichnung:"
        '
        'TextEdit1
        '
        Me.TextEdit1.Location = New System.Drawing.Point(15, 44)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit1.Size = New System.Drawing.Size(292, 20)
        Me.TextEdit1.TabIndex = 267
        '
        'BtnSelectReport
        '
        Me.BtnSelectReport.Location = New System.Drawing.Point(307, 44)
        Me.BtnSelectReport.Name = "BtnSelectReport"
        Me.BtnSelectReport.Size = New System.Drawing.Size(23, 19)
        Me.BtnSelectReport.TabIndex = 268
        Me.BtnSelectReport.Text = "S"
        '
        'ReportFilterForm23
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(467, 324)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.SendasMail)
        Me.Controls.Add(Me.BtnUpdate)
        Me.Controls.Add(Me.BtnBeenden)
        Me.Controls.Add(Me.GroupControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("$this.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ReportFilterForm23"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form_Standardberichte"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.SendasMail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SendasMail.ResumeLayout(False)
        Me.SendasMail.PerformLayout()
        CType(Me.CheckEdit9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BtnBeenden As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnUpdate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SendasMail As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CheckEdit3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ComboBoxEdit4 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckEdit2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ComboBoxEdit2 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckEdit9 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ComboBoxEdit3 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnCopy As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnStandardQuery As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnSelectReport As DevExpress.XtraEditors.SimpleButton
End Class
