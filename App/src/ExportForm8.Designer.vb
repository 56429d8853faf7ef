<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExportForm8
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExportForm8))
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FourthOptionCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ThirdOptionCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondOptionCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FirstOptionCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SourceLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.HintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RunButton = New DevExpress.XtraEditors.SimpleButton()
        Me.WarningLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.FourthOptionCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdOptionCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondOptionCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstOptionCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourceLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.FourthOptionCheck)
        Me.OptionsGroup.Controls.Add(Me.ThirdOptionCheck)
        Me.OptionsGroup.Controls.Add(Me.SecondOptionCheck)
        Me.OptionsGroup.Controls.Add(Me.FirstOptionCheck)
        Me.OptionsGroup.Controls.Add(Me.SourceLookUp)
        Me.OptionsGroup.Controls.Add(Me.HintLabel)
        Me.OptionsGroup.Location = New System.Drawing.Point(2, 21)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(370, 140)
        Me.OptionsGroup.TabIndex = 0
        Me.OptionsGroup.Text = "Options de calculs"
        '
        'FourthOptionCheck
        '
        Me.FourthOptionCheck.Location = New System.Drawing.Point(188, 113)
        Me.FourthOptionCheck.Name = "FourthOptionCheck"
        Me.FourthOptionCheck.Properties.Caption = "Produits"
        Me.FourthOptionCheck.Size = New System.Drawing.Size(133, 19)
        Me.FourthOptionCheck.TabIndex = 105
        '
        'ThirdOptionCheck
        '
        Me.ThirdOptionCheck.Location = New System.Drawing.Point(25, 113)
        Me.ThirdOptionCheck.Name = "ThirdOptionCheck"
        Me.ThirdOptionCheck.Properties.Caption = "Transports"
        Me.ThirdOptionCheck.Size = New System.Drawing.Size(133, 19)
        Me.ThirdOptionCheck.TabIndex = 104
        '
        'SecondOptionCheck
        '
        Me.SecondOptionCheck.Location = New System.Drawing.Point(188, 88)
        Me.SecondOptionCheck.Name = "SecondOptionCheck"
        Me.SecondOptionCheck.Properties.Caption = "Marge"
        Me.SecondOptionCheck.Size = New System.Drawing.Size(133, 19)
        Me.SecondOptionCheck.TabIndex = 103
        '
        'FirstOptionCheck
        '
        Me.FirstOptionCheck.Location = New System.Drawing.Point(25, 88)
        Me.FirstOptionCheck.Name = "FirstOptionCheck"
        Me.FirstOptionCheck.Properties.Caption = "U.V"
        Me.FirstOptionCheck.Size = New System.Drawing.Size(133, 19)
        Me.FirstOptionCheck.TabIndex = 102
        '
        'SourceLookUp
        '
        Me.SourceLookUp.Location = New System.Drawing.Point(18, 53)
        Me.SourceLookUp.Name = "SourceLookUp"
        Me.SourceLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SourceLookUp.Properties.DropDownRows = 10
        Me.SourceLookUp.Properties.NullText = String.Empty
        Me.SourceLookUp.Size = New System.Drawing.Size(332, 20)
        Me.SourceLookUp.TabIndex = 26
        '
        'HintLabel
        '
        Me.HintLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.HintLabel.Location = New System.Drawing.Point(18, 34)
        Me.HintLabel.Name = "HintLabel"
        Me.HintLabel.Size = New System.Drawing.Size(40, 13)
        Me.HintLabel.TabIndex = 25
        Me.HintLabel.Text = "Document"
        '
        'RunButton
        '
        Me.RunButton.Image = ImageResources.GetBitmap303()
        Me.RunButton.Location = New System.Drawing.Point(250, 167)
        Me.RunButton.Name = "RunButton"
        Me.RunButton.Size = New System.Drawing.Size(102, 28)
        Me.RunButton.TabIndex = 101
        Me.RunButton.Text = "Marge"
        '
        'WarningLabel
        '
        Me.WarningLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.WarningLabel.Location = New System.Drawing.Point(96, 2)
        Me.WarningLabel.Name = "WarningLabel"
        Me.WarningLabel.Size = New System.Drawing.Size(193, 13)
        Me.WarningLabel.TabIndex = 1
        Me.WarningLabel.Text = "Mise à jour de Prix de revient "
        '
        'ExportForm8
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(377, 201)
        Me.Controls.Add(Me.WarningLabel)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.RunButton)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ExportForm8"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calcul des prix de revient"
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.FourthOptionCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdOptionCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondOptionCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstOptionCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourceLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SourceLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents HintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RunButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents WarningLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FourthOptionCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FirstOptionCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ThirdOptionCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondOptionCheck As DevExpress.XtraEditors.CheckEdit
End Class
