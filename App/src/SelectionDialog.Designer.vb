<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectionDialog
    Inherits DevExpress.XtraEditors.XtraForm

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SelectionDialog))
        Me.XtraGroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.RunButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FirstLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl54 = New DevExpress.XtraEditors.LabelControl()
        Me.SecondLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.WarningLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.XtraGroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraGroupControl1.SuspendLayout()
        CType(Me.FirstLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'xtraGroupControl1
        '
        Me.XtraGroupControl1.Controls.Add(Me.RunButton)
        Me.XtraGroupControl1.Controls.Add(Me.FirstLookUp)
        Me.XtraGroupControl1.Controls.Add(Me.LabelControl54)
        Me.XtraGroupControl1.Controls.Add(Me.SecondLookUp)
        Me.XtraGroupControl1.Controls.Add(Me.LabelControl1)
        Me.XtraGroupControl1.Location = New System.Drawing.Point(2, 21)
        Me.XtraGroupControl1.Name = "xtraGroupControl1"
        Me.XtraGroupControl1.Size = New System.Drawing.Size(370, 152)
        Me.XtraGroupControl1.TabIndex = 0
        Me.XtraGroupControl1.Text = "QS"
        '
        'sbtExit
        '
        Me.RunButton.Image = ImageResources.GetBitmap0992()
        Me.RunButton.Location = New System.Drawing.Point(248, 117)
        Me.RunButton.Name = "sbtExit"
        Me.RunButton.Size = New System.Drawing.Size(102, 28)
        Me.RunButton.TabIndex = 101
        Me.RunButton.Text = "QS"
        '
        'textEditReceiver
        '
        Me.FirstLookUp.Location = New System.Drawing.Point(18, 46)
        Me.FirstLookUp.Name = "textEditReceiver"
        Me.FirstLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.FirstLookUp.Properties.DropDownRows = 10
        Me.FirstLookUp.Properties.NullText = String.Empty
        Me.FirstLookUp.Size = New System.Drawing.Size(332, 20)
        Me.FirstLookUp.TabIndex = 100
        '
        'labelControl54
        '
        Me.LabelControl54.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl54.Location = New System.Drawing.Point(18, 28)
        Me.LabelControl54.Name = "labelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl54.TabIndex = 99
        Me.LabelControl54.Text = "Ausgänge"
        '
        'textEditSender
        '
        Me.SecondLookUp.Location = New System.Drawing.Point(18, 91)
        Me.SecondLookUp.Name = "textEditSender"
        Me.SecondLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.SecondLookUp.Properties.DropDownRows = 10
        Me.SecondLookUp.Properties.NullText = String.Empty
        Me.SecondLookUp.Size = New System.Drawing.Size(332, 20)
        Me.SecondLookUp.TabIndex = 26
        '
        'labelControl1
        '
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Location = New System.Drawing.Point(18, 72)
        Me.LabelControl1.Name = "labelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl1.TabIndex = 25
        Me.LabelControl1.Text = "Eingänge"
        '
        'labelControl55
        '
        Me.WarningLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.WarningLabel.Location = New System.Drawing.Point(34, 2)
        Me.WarningLabel.Name = "labelControl55"
        Me.WarningLabel.Size = New System.Drawing.Size(303, 13)
        Me.WarningLabel.TabIndex = 1
        Me.WarningLabel.Text = "Quersumme prüfen oder neu berechnen"
        '
        'QsAusgang
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(377, 185)
        Me.Controls.Add(Me.WarningLabel)
        Me.Controls.Add(Me.XtraGroupControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "QsAusgang"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quersumme anzeigen oder berechnen"
        CType(Me.XtraGroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraGroupControl1.ResumeLayout(False)
        Me.XtraGroupControl1.PerformLayout()
        CType(Me.FirstLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents XtraGroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SecondLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl54 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RunButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents WarningLabel As DevExpress.XtraEditors.LabelControl
End Class
