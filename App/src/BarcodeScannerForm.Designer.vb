<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class BarcodeScannerForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.CameraControl = New DevExpress.XtraEditors.Camera.CameraControl()
        Me.ControlsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.StartButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StopButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CaptureButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExtraButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResultMemo = New DevExpress.XtraEditors.MemoEdit()
        CType(Me.ControlsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ControlsGroup.SuspendLayout()
        CType(Me.ResultMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CameraControl
        '
        Me.CameraControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CameraControl.Location = New System.Drawing.Point(2, 3)
        Me.CameraControl.Name = "CameraControl"
        Me.CameraControl.Size = New System.Drawing.Size(530, 457)
        Me.CameraControl.TabIndex = 0
        Me.CameraControl.Text = "CameraControl"
        '
        'ControlsGroup
        '
        Me.ControlsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ControlsGroup.Controls.Add(Me.ResultMemo)
        Me.ControlsGroup.Controls.Add(Me.ExtraButton)
        Me.ControlsGroup.Controls.Add(Me.CaptureButton)
        Me.ControlsGroup.Controls.Add(Me.StopButton)
        Me.ControlsGroup.Controls.Add(Me.StartButton)
        Me.ControlsGroup.Location = New System.Drawing.Point(538, 3)
        Me.ControlsGroup.Name = "ControlsGroup"
        Me.ControlsGroup.Size = New System.Drawing.Size(177, 457)
        Me.ControlsGroup.TabIndex = 1
        Me.ControlsGroup.Text = "Lector"
        '
        'StartButton
        '
        Me.StartButton.Location = New System.Drawing.Point(5, 26)
        Me.StartButton.Name = "StartButton"
        Me.StartButton.Size = New System.Drawing.Size(167, 35)
        Me.StartButton.TabIndex = 0
        Me.StartButton.Text = "Activar"
        '
        'StopButton
        '
        Me.StopButton.Location = New System.Drawing.Point(5, 67)
        Me.StopButton.Name = "StopButton"
        Me.StopButton.Size = New System.Drawing.Size(167, 35)
        Me.StopButton.TabIndex = 1
        Me.StopButton.Text = "Desactivar"
        '
        'CaptureButton
        '
        Me.CaptureButton.Location = New System.Drawing.Point(5, 126)
        Me.CaptureButton.Name = "CaptureButton"
        Me.CaptureButton.Size = New System.Drawing.Size(167, 35)
        Me.CaptureButton.TabIndex = 2
        Me.CaptureButton.Text = "Capturar"
        '
        'ExtraButton
        '
        Me.ExtraButton.Location = New System.Drawing.Point(5, 167)
        Me.ExtraButton.Name = "ExtraButton"
        Me.ExtraButton.Size = New System.Drawing.Size(167, 35)
        Me.ExtraButton.TabIndex = 3
        Me.ExtraButton.Text = "Salir"
        '
        'ResultMemo
        '
        Me.ResultMemo.Location = New System.Drawing.Point(5, 248)
        Me.ResultMemo.Name = "ResultMemo"
        Me.ResultMemo.Size = New System.Drawing.Size(167, 209)
        Me.ResultMemo.TabIndex = 4
        '
        'BarcodeScannerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(727, 462)
        Me.Controls.Add(Me.ControlsGroup)
        Me.Controls.Add(Me.CameraControl)
        Me.Name = "BarcodeScannerForm"
        Me.Text = "BarcodeScannerForm"
        CType(Me.ControlsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ControlsGroup.ResumeLayout(False)
        CType(Me.ResultMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CameraControl As DevExpress.XtraEditors.Camera.CameraControl
    Friend WithEvents ControlsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents StartButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StopButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CaptureButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExtraButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResultMemo As DevExpress.XtraEditors.MemoEdit
End Class
