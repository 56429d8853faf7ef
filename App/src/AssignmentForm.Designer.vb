<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AssignmentForm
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
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DatePicker = New DevExpress.XtraEditors.DateEdit()
        Me.DateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SourceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SourceLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.SourceView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SourceOpenButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TargetLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TargetLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.TargetView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TargetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TargetInfoButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SourceInfoButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.DatePicker.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatePicker.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourceLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourceView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TargetLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TargetView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SaveButton
        '
        Me.SaveButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SaveButton.Appearance.Options.UseFont = True
        Me.SaveButton.ImageOptions.Image = CType(ImageResources.GetBitmap1213(), System.Drawing.Image)
        Me.SaveButton.Location = New System.Drawing.Point(232, 104)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(116, 28)
        Me.SaveButton.TabIndex = 527
        Me.SaveButton.Text = "OK"
        '
        'DatePicker
        '
        Me.DatePicker.EditValue = Nothing
        Me.DatePicker.Location = New System.Drawing.Point(258, 78)
        Me.DatePicker.Name = "DatePicker"
        Me.DatePicker.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DatePicker.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DatePicker.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DatePicker.Properties.DisplayFormat.FormatString = "d"
        Me.DatePicker.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DatePicker.Properties.EditFormat.FormatString = "d"
        Me.DatePicker.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DatePicker.Properties.MaskSettings.Set("mask", "d")
        Me.DatePicker.Properties.ShowWeekNumbers = True
        Me.DatePicker.Size = New System.Drawing.Size(90, 20)
        Me.DatePicker.TabIndex = 528
        '
        'DateLabel
        '
        Me.DateLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.DateLabel.Appearance.Options.UseFont = True
        Me.DateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.DateLabel.Location = New System.Drawing.Point(130, 81)
        Me.DateLabel.Name = "DateLabel"
        Me.DateLabel.Size = New System.Drawing.Size(101, 13)
        Me.DateLabel.TabIndex = 529
        Me.DateLabel.Text = "Data de Emissão:"
        '
        'SourceLabel
        '
        Me.SourceLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SourceLabel.Appearance.Options.UseFont = True
        Me.SourceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SourceLabel.Location = New System.Drawing.Point(12, 29)
        Me.SourceLabel.Name = "SourceLabel"
        Me.SourceLabel.Size = New System.Drawing.Size(61, 13)
        Me.SourceLabel.TabIndex = 530
        Me.SourceLabel.Text = "Cód. Filial:"
        '
        'SourceLookUp
        '
        Me.SourceLookUp.EditValue = ""
        Me.SourceLookUp.Location = New System.Drawing.Point(96, 26)
        Me.SourceLookUp.Name = "SourceLookUp"
        Me.SourceLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SourceLookUp.Properties.NullText = ""
        Me.SourceLookUp.Properties.PopupView = Me.SourceView
        Me.SourceLookUp.Size = New System.Drawing.Size(252, 20)
        Me.SourceLookUp.TabIndex = 531
        '
        'SourceView
        '
        Me.SourceView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.SourceView.Name = "SourceView"
        Me.SourceView.OptionsFind.AlwaysVisible = True
        Me.SourceView.OptionsFind.SearchInPreview = True
        Me.SourceView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.SourceView.OptionsView.ShowAutoFilterRow = True
        Me.SourceView.OptionsView.ShowGroupPanel = False
        '
        'SourceOpenButton
        '
        Me.SourceOpenButton.ImageOptions.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.SourceOpenButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SourceOpenButton.Location = New System.Drawing.Point(348, 26)
        Me.SourceOpenButton.Name = "SourceOpenButton"
        Me.SourceOpenButton.Size = New System.Drawing.Size(25, 20)
        Me.SourceOpenButton.TabIndex = 532
        Me.SourceOpenButton.TabStop = False
        Me.SourceOpenButton.Text = ""
        '
        'TargetLabel
        '
        Me.TargetLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TargetLabel.Appearance.Options.UseFont = True
        Me.TargetLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TargetLabel.Location = New System.Drawing.Point(12, 55)
        Me.TargetLabel.Name = "TargetLabel"
        Me.TargetLabel.Size = New System.Drawing.Size(73, 13)
        Me.TargetLabel.TabIndex = 533
        Me.TargetLabel.Text = "Cód. Cliente:"
        '
        'TargetLookUp
        '
        Me.TargetLookUp.EditValue = ""
        Me.TargetLookUp.Location = New System.Drawing.Point(96, 52)
        Me.TargetLookUp.Name = "TargetLookUp"
        Me.TargetLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TargetLookUp.Properties.NullText = ""
        Me.TargetLookUp.Properties.PopupView = Me.TargetView
        Me.TargetLookUp.Size = New System.Drawing.Size(252, 20)
        Me.TargetLookUp.TabIndex = 534
        '
        'TargetView
        '
        Me.TargetView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.TargetView.Name = "TargetView"
        Me.TargetView.OptionsFind.AlwaysVisible = True
        Me.TargetView.OptionsFind.SearchInPreview = True
        Me.TargetView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.TargetView.OptionsView.ShowAutoFilterRow = True
        Me.TargetView.OptionsView.ShowGroupPanel = False
        '
        'TargetButton
        '
        Me.TargetButton.ImageOptions.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.TargetButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.TargetButton.Location = New System.Drawing.Point(348, 52)
        Me.TargetButton.Name = ""
        Me.TargetButton.Size = New System.Drawing.Size(25, 20)
        Me.TargetButton.TabIndex = 535
        Me.TargetButton.TabStop = False
        Me.TargetButton.Text = ""
        '
        'TargetInfoButton
        '
        Me.TargetInfoButton.ImageOptions.Image = CType(ImageResources.GetBitmap1003(), System.Drawing.Image)
        Me.TargetInfoButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.TargetInfoButton.Location = New System.Drawing.Point(379, 52)
        Me.TargetInfoButton.Name = "TargetInfoButton"
        Me.TargetInfoButton.Size = New System.Drawing.Size(25, 20)
        Me.TargetInfoButton.TabIndex = 537
        Me.TargetInfoButton.TabStop = False
        Me.TargetInfoButton.Text = "TargetInfoButton"
        Me.TargetInfoButton.ToolTip = "Atualizar CLientes"
        '
        'SourceInfoButton
        '
        Me.SourceInfoButton.ImageOptions.Image = CType(ImageResources.GetBitmap1003(), System.Drawing.Image)
        Me.SourceInfoButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SourceInfoButton.Location = New System.Drawing.Point(379, 26)
        Me.SourceInfoButton.Name = "SourceInfoButton"
        Me.SourceInfoButton.Size = New System.Drawing.Size(25, 20)
        Me.SourceInfoButton.TabIndex = 536
        Me.SourceInfoButton.TabStop = False
        Me.SourceInfoButton.Text = ""
        Me.SourceInfoButton.ToolTip = "Atualizar CLientes"
        '
        'AssignmentForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(422, 142)
        Me.Controls.Add(Me.TargetInfoButton)
        Me.Controls.Add(Me.SourceInfoButton)
        Me.Controls.Add(Me.TargetLabel)
        Me.Controls.Add(Me.TargetLookUp)
        Me.Controls.Add(Me.TargetButton)
        Me.Controls.Add(Me.SourceLabel)
        Me.Controls.Add(Me.SourceLookUp)
        Me.Controls.Add(Me.SourceOpenButton)
        Me.Controls.Add(Me.DatePicker)
        Me.Controls.Add(Me.DateLabel)
        Me.Controls.Add(Me.SaveButton)
        Me.MaximizeBox = False
        Me.Name = "AssignmentForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SolbetorOrder - JALDEVAN"
        CType(Me.DatePicker.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatePicker.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourceLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourceView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TargetLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TargetView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DatePicker As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SourceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SourceLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents SourceView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SourceOpenButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TargetLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TargetLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents TargetView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TargetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TargetInfoButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SourceInfoButton As DevExpress.XtraEditors.SimpleButton
End Class
