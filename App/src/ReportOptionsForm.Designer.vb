<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportOptionsForm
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
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.ckRecnegIncluded = New DevExpress.XtraEditors.CheckEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.ChBoxOpenPreview = New DevExpress.XtraEditors.CheckEdit()
        Me.cbPreview = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit34 = New DevExpress.XtraEditors.TextEdit()
        Me.SolbetorButtonSelectDatier2 = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.ckRecnegIncluded.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.ChBoxOpenPreview.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPreview.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.TextEdit34.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.ckRecnegIncluded)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 12)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(447, 51)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Филтриране"
        '
        'ckRecnegIncluded
        '
        Me.ckRecnegIncluded.EditValue = True
        Me.ckRecnegIncluded.Location = New System.Drawing.Point(95, 24)
        Me.ckRecnegIncluded.Name = "ckRecnegIncluded"
        Me.ckRecnegIncluded.Properties.Caption = "Включи рекл. негат."
        Me.ckRecnegIncluded.Size = New System.Drawing.Size(181, 19)
        Me.ckRecnegIncluded.TabIndex = 103
        Me.ckRecnegIncluded.ToolTip = "Файла е JPEG"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Image = ImageResources.LoadBitmap049()
        Me.SimpleButton1.Location = New System.Drawing.Point(12, 139)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(101, 31)
        Me.SimpleButton1.TabIndex = 1
        Me.SimpleButton1.Text = "Принтирай"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Image = ImageResources.GetBitmap090()
        Me.SimpleButton3.Location = New System.Drawing.Point(12, 178)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(101, 31)
        Me.SimpleButton3.TabIndex = 2
        Me.SimpleButton3.Text = "Експорт"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.ChBoxOpenPreview)
        Me.GroupControl3.Controls.Add(Me.cbPreview)
        Me.GroupControl3.Controls.Add(Me.LabelControl6)
        Me.GroupControl3.Location = New System.Drawing.Point(12, 69)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(447, 64)
        Me.GroupControl3.TabIndex = 10
        Me.GroupControl3.Text = "Покажи предварителен изглед"
        '
        'ChBoxOpenPreview
        '
        Me.ChBoxOpenPreview.Location = New System.Drawing.Point(339, 34)
        Me.ChBoxOpenPreview.Name = "ChBoxOpenPreview"
        Me.ChBoxOpenPreview.Properties.Caption = "да"
        Me.ChBoxOpenPreview.Size = New System.Drawing.Size(77, 19)
        Me.ChBoxOpenPreview.TabIndex = 99
        '
        'cbPreview
        '
        Me.cbPreview.Location = New System.Drawing.Point(97, 33)
        Me.cbPreview.Name = "cbPreview"
        Me.cbPreview.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbPreview.Properties.Items.AddRange(New Object() {"върху PDF", "върху Excel", "върху TXT", "върху Word", "върху RTF"})
        Me.cbPreview.Size = New System.Drawing.Size(233, 20)
        Me.cbPreview.TabIndex = 95
        '
        'LabelControl6
        '
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl6.Location = New System.Drawing.Point(13, 36)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl6.TabIndex = 96
        Me.LabelControl6.Text = "Изходен:"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.LabelControl33)
        Me.GroupControl2.Controls.Add(Me.TextEdit34)
        Me.GroupControl2.Controls.Add(Me.SolbetorButtonSelectDatier2)
        Me.GroupControl2.Location = New System.Drawing.Point(119, 139)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(340, 70)
        Me.GroupControl2.TabIndex = 17
        Me.GroupControl2.Text = "Използвано от:"
        '
        'LabelControl33
        '
        Me.LabelControl33.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl33.Location = New System.Drawing.Point(15, 25)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(124, 13)
        Me.LabelControl33.TabIndex = 269
        Me.LabelControl33.Text = "Дата на проследяване:"
        '
        'TextEdit34
        '
        Me.TextEdit34.Location = New System.Drawing.Point(15, 44)
        Me.TextEdit34.Name = "TextEdit34"
        Me.TextEdit34.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit34.Size = New System.Drawing.Size(292, 20)
        Me.TextEdit34.TabIndex = 267
        '
        'SolbetorButtonSelectDatier2
        '
        Me.SolbetorButtonSelectDatier2.Location = New System.Drawing.Point(307, 44)
        Me.SolbetorButtonSelectDatier2.Name = "SolbetorButtonSelectDatier2"
        Me.SolbetorButtonSelectDatier2.Size = New System.Drawing.Size(23, 19)
        Me.SolbetorButtonSelectDatier2.TabIndex = 268
        Me.SolbetorButtonSelectDatier2.Text = "X"
        '
        'ReportOptionsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(465, 217)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.GroupControl1)
        Me.MaximizeBox = False
        Me.Name = "ReportOptionsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Справка за наличности по казиа"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.ckRecnegIncluded.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.ChBoxOpenPreview.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbPreview.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.TextEdit34.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ChBoxOpenPreview As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cbPreview As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ckRecnegIncluded As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl33 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit34 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SolbetorButtonSelectDatier2 As DevExpress.XtraEditors.SimpleButton
End Class
