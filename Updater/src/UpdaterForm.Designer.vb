<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UpdaterForm
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.PathsGroupBox = New System.Windows.Forms.GroupBox()
        Me.LocalVersionLabel = New System.Windows.Forms.Label()
        Me.NewVersionLabel = New System.Windows.Forms.Label()
        Me.NewPathLabel = New System.Windows.Forms.Label()
        Me.TargetPathBox = New System.Windows.Forms.TextBox()
        Me.NewPathBox = New System.Windows.Forms.TextBox()
        Me.PathCaptionLabel = New System.Windows.Forms.Label()
        Me.NewVersionBox = New System.Windows.Forms.TextBox()
        Me.BrowseButton = New System.Windows.Forms.Button()
        Me.LocalVersionBox = New System.Windows.Forms.TextBox()
        Me.CountdownBar = New System.Windows.Forms.ProgressBar()
        Me.CountdownLabel = New System.Windows.Forms.Label()
        Me.LogList = New System.Windows.Forms.ListBox()
        Me.SkipWaitButton = New System.Windows.Forms.Button()
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.UpdateButton = New System.Windows.Forms.Button()
        Me.PathsGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'PathsGroupBox
        '
        Me.PathsGroupBox.Controls.Add(Me.LocalVersionLabel)
        Me.PathsGroupBox.Controls.Add(Me.NewVersionLabel)
        Me.PathsGroupBox.Controls.Add(Me.NewPathLabel)
        Me.PathsGroupBox.Controls.Add(Me.TargetPathBox)
        Me.PathsGroupBox.Controls.Add(Me.NewPathBox)
        Me.PathsGroupBox.Controls.Add(Me.PathCaptionLabel)
        Me.PathsGroupBox.Controls.Add(Me.NewVersionBox)
        Me.PathsGroupBox.Controls.Add(Me.BrowseButton)
        Me.PathsGroupBox.Controls.Add(Me.LocalVersionBox)
        Me.PathsGroupBox.Location = New System.Drawing.Point(12, 69)
        Me.PathsGroupBox.Name = StringLookup.cp(247146984)
        Me.PathsGroupBox.Size = New System.Drawing.Size(567, 116)
        Me.PathsGroupBox.TabIndex = 1
        Me.PathsGroupBox.TabStop = False
        Me.PathsGroupBox.Text = StringLookup.cp(247146968)
        '
        'LocalVersionLabel
        '
        Me.LocalVersionLabel.AutoSize = True
        Me.LocalVersionLabel.Location = New System.Drawing.Point(491, 67)
        Me.LocalVersionLabel.Name = StringLookup.cp(247146949)
        Me.LocalVersionLabel.Size = New System.Drawing.Size(42, 13)
        Me.LocalVersionLabel.TabIndex = 549
        Me.LocalVersionLabel.Text = StringLookup.cp(247146928)
        '
        'NewVersionLabel
        '
        Me.NewVersionLabel.AutoSize = True
        Me.NewVersionLabel.Location = New System.Drawing.Point(491, 22)
        Me.NewVersionLabel.Name = StringLookup.cp(247146926)
        Me.NewVersionLabel.Size = New System.Drawing.Size(42, 13)
        Me.NewVersionLabel.TabIndex = 548
        Me.NewVersionLabel.Text = StringLookup.cp(247146928)
        '
        'NewPathLabel
        '
        Me.NewPathLabel.AutoSize = True
        Me.NewPathLabel.Location = New System.Drawing.Point(16, 66)
        Me.NewPathLabel.Name = StringLookup.cp(247146909)
        Me.NewPathLabel.Size = New System.Drawing.Size(188, 13)
        Me.NewPathLabel.TabIndex = 547
        Me.NewPathLabel.Text = StringLookup.cp(247146888)
        '
        'TargetPathBox
        '
        Me.TargetPathBox.ForeColor = System.Drawing.Color.Red
        Me.TargetPathBox.Location = New System.Drawing.Point(16, 37)
        Me.TargetPathBox.Name = StringLookup.cp(247146575)
        Me.TargetPathBox.Size = New System.Drawing.Size(416, 20)
        Me.TargetPathBox.TabIndex = 2
        '
        'NewPathBox
        '
        Me.NewPathBox.ForeColor = System.Drawing.Color.Blue
        Me.NewPathBox.Location = New System.Drawing.Point(16, 82)
        Me.NewPathBox.Name = StringLookup.cp(247146559)
        Me.NewPathBox.Size = New System.Drawing.Size(416, 20)
        Me.NewPathBox.TabIndex = 546
        '
        'PathCaptionLabel
        '
        Me.PathCaptionLabel.AutoSize = True
        Me.PathCaptionLabel.Location = New System.Drawing.Point(16, 21)
        Me.PathCaptionLabel.Name = StringLookup.cp(247146528)
        Me.PathCaptionLabel.Size = New System.Drawing.Size(156, 13)
        Me.PathCaptionLabel.TabIndex = 3
        Me.PathCaptionLabel.Text = StringLookup.cp(247146527)
        '
        'NewVersionBox
        '
        Me.NewVersionBox.ForeColor = System.Drawing.Color.Blue
        Me.NewVersionBox.Location = New System.Drawing.Point(469, 83)
        Me.NewVersionBox.Name = StringLookup.cp(247146712)
        Me.NewVersionBox.Size = New System.Drawing.Size(90, 20)
        Me.NewVersionBox.TabIndex = 545
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(438, 38)
        Me.BrowseButton.Name = StringLookup.cp(247146699)
        Me.BrowseButton.Size = New System.Drawing.Size(25, 19)
        Me.BrowseButton.TabIndex = 543
        Me.BrowseButton.Text = StringLookup.cp(247146681)
        Me.BrowseButton.UseVisualStyleBackColor = True
        '
        'LocalVersionBox
        '
        Me.LocalVersionBox.ForeColor = System.Drawing.Color.Red
        Me.LocalVersionBox.Location = New System.Drawing.Point(469, 38)
        Me.LocalVersionBox.Name = StringLookup.cp(247146675)
        Me.LocalVersionBox.Size = New System.Drawing.Size(90, 20)
        Me.LocalVersionBox.TabIndex = 544
        '
        'CountdownBar
        '
        Me.CountdownBar.Location = New System.Drawing.Point(15, 28)
        Me.CountdownBar.Maximum = 30
        Me.CountdownBar.Name = StringLookup.cp(247146658)
        Me.CountdownBar.Size = New System.Drawing.Size(489, 29)
        Me.CountdownBar.Step = 1
        Me.CountdownBar.TabIndex = 2
        '
        'CountdownLabel
        '
        Me.CountdownLabel.AutoSize = True
        Me.CountdownLabel.Location = New System.Drawing.Point(12, 9)
        Me.CountdownLabel.Name = StringLookup.cp(247146647)
        Me.CountdownLabel.Size = New System.Drawing.Size(95, 13)
        Me.CountdownLabel.TabIndex = 3
        Me.CountdownLabel.Text = StringLookup.cp(247146628)
        '
        'LogList
        '
        Me.LogList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogList.FormattingEnabled = True
        Me.LogList.Location = New System.Drawing.Point(12, 222)
        Me.LogList.Name = StringLookup.cp(247147355)
        Me.LogList.ScrollAlwaysVisible = True
        Me.LogList.Size = New System.Drawing.Size(567, 173)
        Me.LogList.TabIndex = 14
        '
        'SkipWaitButton
        '
        Me.SkipWaitButton.Image = Images.SkipWaitImage()
        Me.SkipWaitButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SkipWaitButton.Location = New System.Drawing.Point(510, 28)
        Me.SkipWaitButton.Name = StringLookup.cp(247147351)
        Me.SkipWaitButton.Size = New System.Drawing.Size(69, 29)
        Me.SkipWaitButton.TabIndex = 15
        Me.SkipWaitButton.Text = StringLookup.cp(247145501)
        Me.SkipWaitButton.UseVisualStyleBackColor = True
        '
        'ExitButton
        '
        Me.ExitButton.Image = Images.ExitImage()
        Me.ExitButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExitButton.Location = New System.Drawing.Point(12, 187)
        Me.ExitButton.Name = StringLookup.cp(247147334)
        Me.ExitButton.Size = New System.Drawing.Size(95, 29)
        Me.ExitButton.TabIndex = 4
        Me.ExitButton.Text = StringLookup.cp(247147305)
        Me.ExitButton.UseVisualStyleBackColor = True
        '
        'UpdateButton
        '
        Me.UpdateButton.Image = Images.UpdateImage()
        Me.UpdateButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.UpdateButton.Location = New System.Drawing.Point(450, 191)
        Me.UpdateButton.Name = StringLookup.cp(247147290)
        Me.UpdateButton.Size = New System.Drawing.Size(129, 29)
        Me.UpdateButton.TabIndex = 0
        Me.UpdateButton.Text = StringLookup.cp(247146968)
        Me.UpdateButton.UseVisualStyleBackColor = True
        '
        'UpdaterForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(588, 408)
        Me.Controls.Add(Me.SkipWaitButton)
        Me.Controls.Add(Me.LogList)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.CountdownLabel)
        Me.Controls.Add(Me.CountdownBar)
        Me.Controls.Add(Me.UpdateButton)
        Me.Controls.Add(Me.PathsGroupBox)
        Me.MaximizeBox = False
        Me.Name = StringLookup.cp(247147272)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = StringLookup.cp(247147268)
        Me.PathsGroupBox.ResumeLayout(False)
        Me.PathsGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents UpdateButton As Button
    Friend WithEvents PathsGroupBox As GroupBox
    Friend WithEvents TargetPathBox As TextBox
    Friend WithEvents PathCaptionLabel As Label
    Friend WithEvents BrowseButton As Button
    Friend WithEvents LocalVersionBox As TextBox
    Friend WithEvents NewVersionBox As TextBox
    Friend WithEvents NewPathBox As TextBox
    Friend WithEvents LocalVersionLabel As Label
    Friend WithEvents NewVersionLabel As Label
    Friend WithEvents NewPathLabel As Label
    Friend WithEvents CountdownBar As ProgressBar
    Friend WithEvents CountdownLabel As Label
    Friend WithEvents ExitButton As Button
    Friend WithEvents LogList As ListBox
    Friend WithEvents SkipWaitButton As Button
End Class
