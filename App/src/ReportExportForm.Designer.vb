<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportExportForm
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.GroupSchedule = New DevExpress.XtraEditors.GroupControl()
        Me.FilterCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.NoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CheckRecalc = New DevExpress.XtraEditors.CheckEdit()
        Me.DateBox = New DevExpress.XtraEditors.DateEdit()
        Me.ComboMode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ModeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CheckedItems = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.StartLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EndText = New DevExpress.XtraEditors.TextEdit()
        Me.EndLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StartText = New DevExpress.XtraEditors.TextEdit()
        Me.SourceLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.SourceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ReportButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GroupSchedule, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupSchedule.SuspendLayout()
        CType(Me.FilterCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckRecalc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateBox.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckedItems.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsGroup.SuspendLayout()
        CType(Me.EndText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourceLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupSchedule
        '
        Me.GroupSchedule.Controls.Add(Me.FilterCheck)
        Me.GroupSchedule.Controls.Add(Me.NoteLabel)
        Me.GroupSchedule.Controls.Add(Me.CheckRecalc)
        Me.GroupSchedule.Controls.Add(Me.DateBox)
        Me.GroupSchedule.Controls.Add(Me.ComboMode)
        Me.GroupSchedule.Controls.Add(Me.ModeLabel)
        Me.GroupSchedule.Controls.Add(Me.CountLabel)
        Me.GroupSchedule.Controls.Add(Me.CheckedItems)
        Me.GroupSchedule.Location = New System.Drawing.Point(15, 163)
        Me.GroupSchedule.Name = "GroupSchedule"
        Me.GroupSchedule.Size = New System.Drawing.Size(427, 137)
        Me.GroupSchedule.TabIndex = 0
        Me.GroupSchedule.Text = "Aktionen"
        '
        'FilterCheck
        '
        Me.FilterCheck.Location = New System.Drawing.Point(104, 111)
        Me.FilterCheck.Name = "FilterCheck"
        Me.FilterCheck.Properties.Caption = "IZ Statistik-Adressen"
        Me.FilterCheck.Size = New System.Drawing.Size(164, 19)
        ToolTipTitleItem1.Text = "IZ-Statistik"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Hier können Sie den Code für Cluster ändern"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.FilterCheck.SuperTip = SuperToolTip1
        Me.FilterCheck.TabIndex = 305
        '
        'NoteLabel
        '
        Me.NoteLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.NoteLabel.Location = New System.Drawing.Point(233, 36)
        Me.NoteLabel.Name = "NoteLabel"
        Me.NoteLabel.Size = New System.Drawing.Size(89, 13)
        Me.NoteLabel.TabIndex = 304
        Me.NoteLabel.Text = "Datum"
        '
        'CheckRecalc
        '
        Me.CheckRecalc.Location = New System.Drawing.Point(319, 86)
        Me.CheckRecalc.Name = "CheckRecalc"
        Me.CheckRecalc.Properties.Caption = "Datum"
        Me.CheckRecalc.Size = New System.Drawing.Size(77, 19)
        Me.CheckRecalc.TabIndex = 112
        '
        'DateBox
        '
        Me.DateBox.EditValue = Nothing
        Me.DateBox.Location = New System.Drawing.Point(328, 33)
        Me.DateBox.Name = "DateBox"
        Me.DateBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateBox.Properties.ShowWeekNumbers = True
        Me.DateBox.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateBox.Size = New System.Drawing.Size(90, 20)
        Me.DateBox.TabIndex = 303
        Me.DateBox.TabStop = False
        '
        'ComboMode
        '
        Me.ComboMode.Location = New System.Drawing.Point(106, 85)
        Me.ComboMode.Name = "ComboMode"
        Me.ComboMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboMode.Properties.Items.AddRange(New Object() {"Datensätze", "Stichtag"})
        Me.ComboMode.Size = New System.Drawing.Size(207, 20)
        Me.ComboMode.TabIndex = 110
        '
        'ModeLabel
        '
        Me.ModeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ModeLabel.Location = New System.Drawing.Point(8, 88)
        Me.ModeLabel.Name = "ModeLabel"
        Me.ModeLabel.Size = New System.Drawing.Size(55, 13)
        Me.ModeLabel.TabIndex = 111
        Me.ModeLabel.Text = "Geprüft am"
        '
        'CountLabel
        '
        Me.CountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CountLabel.Location = New System.Drawing.Point(8, 62)
        Me.CountLabel.Name = "CountLabel"
        Me.CountLabel.Size = New System.Drawing.Size(63, 13)
        Me.CountLabel.TabIndex = 109
        Me.CountLabel.Text = "Bediener"
        '
        'CheckedItems
        '
        Me.CheckedItems.Location = New System.Drawing.Point(106, 59)
        Me.CheckedItems.Name = "CheckedItems"
        Me.CheckedItems.Properties.AllowMultiSelect = True
        Me.CheckedItems.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CheckedItems.Properties.DropDownRows = 14
        Me.CheckedItems.Properties.SelectAllItemCaption = "Alle Adressen"
        Me.CheckedItems.Size = New System.Drawing.Size(312, 20)
        Me.CheckedItems.TabIndex = 108
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.StatusLabel.Location = New System.Drawing.Point(339, 15)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(40, 13)
        Me.StatusLabel.TabIndex = 113
        Me.StatusLabel.Text = "Stichtag"
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Controls.Add(Me.StartLabel)
        Me.DetailsGroup.Controls.Add(Me.EndText)
        Me.DetailsGroup.Controls.Add(Me.EndLabel)
        Me.DetailsGroup.Controls.Add(Me.StartText)
        Me.DetailsGroup.Location = New System.Drawing.Point(108, 60)
        Me.DetailsGroup.Name = "DetailsGroup"
        Me.DetailsGroup.Size = New System.Drawing.Size(225, 97)
        Me.DetailsGroup.TabIndex = 113
        Me.DetailsGroup.Text = "Aufzählzeichen"
        '
        'StartLabel
        '
        Me.StartLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.StartLabel.Location = New System.Drawing.Point(13, 37)
        Me.StartLabel.Name = "StartLabel"
        Me.StartLabel.Size = New System.Drawing.Size(19, 13)
        Me.StartLabel.TabIndex = 101
        Me.StartLabel.Text = "Von"
        '
        'EndText
        '
        Me.EndText.Location = New System.Drawing.Point(49, 59)
        Me.EndText.Name = "EndText"
        Me.EndText.Properties.Appearance.Options.UseTextOptions = True
        Me.EndText.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EndText.Size = New System.Drawing.Size(142, 20)
        Me.EndText.TabIndex = 104
        '
        'EndLabel
        '
        Me.EndLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.EndLabel.Location = New System.Drawing.Point(13, 62)
        Me.EndLabel.Name = "EndLabel"
        Me.EndLabel.Size = New System.Drawing.Size(21, 13)
        Me.EndLabel.TabIndex = 102
        Me.EndLabel.Text = "Bis"
        '
        'StartText
        '
        Me.StartText.Location = New System.Drawing.Point(49, 34)
        Me.StartText.Name = "StartText"
        Me.StartText.Properties.Appearance.Options.UseTextOptions = True
        Me.StartText.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.StartText.Size = New System.Drawing.Size(142, 20)
        Me.StartText.TabIndex = 103
        '
        'SourceLookup
        '
        Me.SourceLookup.Location = New System.Drawing.Point(15, 34)
        Me.SourceLookup.Name = "SourceLookup"
        Me.SourceLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SourceLookup.Properties.DropDownRows = 15
        Me.SourceLookup.Properties.NullText = String.Empty
        Me.SourceLookup.Size = New System.Drawing.Size(418, 20)
        Me.SourceLookup.TabIndex = 110
        Me.SourceLookup.ToolTip = "Wählen Sie hier aus wie mit dem Inhalt des Feldes verfahren werden soll"
        '
        'SourceLabel
        '
        Me.SourceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SourceLabel.Location = New System.Drawing.Point(15, 15)
        Me.SourceLabel.Name = "SourceLabel"
        Me.SourceLabel.Size = New System.Drawing.Size(52, 13)
        Me.SourceLabel.TabIndex = 109
        Me.SourceLabel.Text = "Cluster:"
        '
        'ExportButton
        '
        Me.ExportButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ExportButton.Appearance.Options.UseFont = True
        Me.ExportButton.Image = CType(ImageResources.GetBitmap1155(), System.Drawing.Image)
        Me.ExportButton.Location = New System.Drawing.Point(121, 306)
        Me.ExportButton.Name = "ExportButton"
        Me.ExportButton.Size = New System.Drawing.Size(162, 33)
        Me.ExportButton.TabIndex = 300
        Me.ExportButton.Text = "Stichtag ändern..."
        '
        'PreviewButton
        '
        Me.PreviewButton.Image = CType(ImageResources.BitmapResource024(), System.Drawing.Image)
        Me.PreviewButton.Location = New System.Drawing.Point(289, 306)
        Me.PreviewButton.Name = "PreviewButton"
        Me.PreviewButton.Size = New System.Drawing.Size(153, 33)
        Me.PreviewButton.TabIndex = 301
        Me.PreviewButton.Text = "IZ-Statistik aufrufen"
        '
        'ReportButton
        '
        Me.ReportButton.Image = CType(ImageResources.GetBitmap090(), System.Drawing.Image)
        Me.ReportButton.Location = New System.Drawing.Point(14, 306)
        Me.ReportButton.Name = "ReportButton"
        Me.ReportButton.Size = New System.Drawing.Size(101, 33)
        Me.ReportButton.TabIndex = 302
        Me.ReportButton.Text = "Einlesen..."
        '
        'ReportExportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(445, 344)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.DetailsGroup)
        Me.Controls.Add(Me.ReportButton)
        Me.Controls.Add(Me.SourceLookup)
        Me.Controls.Add(Me.SourceLabel)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.ExportButton)
        Me.Controls.Add(Me.GroupSchedule)
        Me.MaximizeBox = False
        Me.Name = "IZ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "IZ-Statistik"
        CType(Me.GroupSchedule, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupSchedule.ResumeLayout(False)
        Me.GroupSchedule.PerformLayout()
        CType(Me.FilterCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckRecalc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateBox.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckedItems.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsGroup.ResumeLayout(False)
        Me.DetailsGroup.PerformLayout()
        CType(Me.EndText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourceLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GroupSchedule As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SourceLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SourceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckedItems As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents CheckRecalc As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ComboMode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ModeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents StartLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EndText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EndLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StartText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateBox As DevExpress.XtraEditors.DateEdit
    Friend WithEvents FilterCheck As DevExpress.XtraEditors.CheckEdit
End Class
