<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DateRangeReportForm8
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DateRangeReportForm8))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.SelectionCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ItemsComboBox = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.SelectionButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ToDateLabel = New System.Windows.Forms.Label()
        Me.FromDateLabel = New System.Windows.Forms.Label()
        Me.ToDate = New DevExpress.XtraEditors.DateEdit()
        Me.FromDate = New DevExpress.XtraEditors.DateEdit()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DesignerButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirmaPV = New DevExpress.XtraEditors.TextEdit()
        Me.FilterButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.ItemsComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.FirmaPV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.SelectionCountLabel)
        Me.GroupControl1.Controls.Add(Me.ItemsComboBox)
        Me.GroupControl1.Controls.Add(Me.SimpleButton6)
        Me.GroupControl1.Controls.Add(Me.SelectionButton)
        Me.GroupControl1.Controls.Add(Me.ResetButton)
        Me.GroupControl1.Controls.Add(Me.ToDateLabel)
        Me.GroupControl1.Controls.Add(Me.FromDateLabel)
        Me.GroupControl1.Controls.Add(Me.ToDate)
        Me.GroupControl1.Controls.Add(Me.FromDate)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 12)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(447, 214)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Selectie"
        '
        'SelectionCountLabel
        '
        Me.SelectionCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SelectionCountLabel.Location = New System.Drawing.Point(97, 133)
        Me.SelectionCountLabel.Name = "lbl2"
        Me.SelectionCountLabel.Size = New System.Drawing.Size(115, 13)
        Me.SelectionCountLabel.TabIndex = 102
        Me.SelectionCountLabel.Text = "Nr. Articole Selectate"
        '
        'ItemsComboBox
        '
        Me.ItemsComboBox.Location = New System.Drawing.Point(97, 151)
        Me.ItemsComboBox.Name = "ccc_RFL"
        Me.ItemsComboBox.Properties.AllowMultiSelect = True
        Me.ItemsComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ItemsComboBox.Properties.DropDownRows = 9
        Me.ItemsComboBox.Properties.SelectAllItemCaption = "(Selectie Tot)"
        Me.ItemsComboBox.Size = New System.Drawing.Size(302, 20)
        Me.ItemsComboBox.TabIndex = 101
        '
        'SimpleButton6
        '
        Me.SimpleButton6.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.SimpleButton6.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton6.Location = New System.Drawing.Point(97, 177)
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(302, 24)
        Me.SimpleButton6.TabIndex = 100
        Me.SimpleButton6.TabStop = False
        Me.SimpleButton6.Text = "Toti"
        '
        'SelectionButton
        '
        Me.SelectionButton.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.SelectionButton.Location = New System.Drawing.Point(97, 105)
        Me.SelectionButton.Name = "SimpleButton3"
        Me.SelectionButton.Size = New System.Drawing.Size(302, 25)
        Me.SelectionButton.TabIndex = 99
        Me.SelectionButton.TabStop = False
        Me.SelectionButton.Text = "Toti"
        Me.SelectionButton.ToolTip = "Se vor afisa toti partenerii"
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(97, 38)
        Me.ResetButton.Name = "SimpleButton2"
        Me.ResetButton.Size = New System.Drawing.Size(84, 22)
        Me.ResetButton.TabIndex = 94
        Me.ResetButton.Text = "Actualizare"
        '
        'ToDateLabel
        '
        Me.ToDateLabel.AutoSize = True
        Me.ToDateLabel.Location = New System.Drawing.Point(282, 64)
        Me.ToDateLabel.Name = "Label4"
        Me.ToDateLabel.Size = New System.Drawing.Size(28, 13)
        Me.ToDateLabel.TabIndex = 93
        Me.ToDateLabel.Text = "Pana "
        '
        'FromDateLabel
        '
        Me.FromDateLabel.AutoSize = True
        Me.FromDateLabel.Location = New System.Drawing.Point(282, 38)
        Me.FromDateLabel.Name = "Label3"
        Me.FromDateLabel.Size = New System.Drawing.Size(26, 13)
        Me.FromDateLabel.TabIndex = 90
        Me.FromDateLabel.Text = "De la"
        '
        'ToDate
        '
        Me.ToDate.EditValue = Nothing
        Me.ToDate.Location = New System.Drawing.Point(314, 61)
        Me.ToDate.Name = "DateEdit2"
        Me.ToDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ToDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ToDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ToDate.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.ToDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ToDate.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.ToDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ToDate.Properties.Mask.EditMask = "dd.MM.yyyy"
        Me.ToDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ToDate.Properties.ShowWeekNumbers = True
        Me.ToDate.Size = New System.Drawing.Size(85, 20)
        Me.ToDate.TabIndex = 92
        Me.ToDate.TabStop = False
        '
        'FromDate
        '
        Me.FromDate.EditValue = Nothing
        Me.FromDate.Location = New System.Drawing.Point(314, 35)
        Me.FromDate.Name = "DateEdit1"
        Me.FromDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FromDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FromDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.FromDate.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.FromDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FromDate.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.FromDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FromDate.Properties.Mask.EditMask = "dd.MM.yyyy"
        Me.FromDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FromDate.Properties.ShowWeekNumbers = True
        Me.FromDate.Size = New System.Drawing.Size(85, 20)
        Me.FromDate.TabIndex = 91
        Me.FromDate.TabStop = False
        '
        'PrintButton
        '
        Me.PrintButton.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintButton.Location = New System.Drawing.Point(12, 232)
        Me.PrintButton.Name = "SimpleButton4"
        Me.PrintButton.Size = New System.Drawing.Size(101, 31)
        Me.PrintButton.TabIndex = 1
        Me.PrintButton.Text = "Prezentare"
        '
        'DesignerButton
        '
        Me.DesignerButton.ImageOptions.Image = ImageResources.GetBitmap090()
        Me.DesignerButton.Location = New System.Drawing.Point(12, 271)
        Me.DesignerButton.Name = "SimpleButton9"
        Me.DesignerButton.Size = New System.Drawing.Size(101, 31)
        Me.DesignerButton.TabIndex = 2
        Me.DesignerButton.Text = "Export PDF"
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.FilterLabel)
        Me.FilterGroup.Controls.Add(Me.FirmaPV)
        Me.FilterGroup.Controls.Add(Me.FilterButton)
        Me.FilterGroup.Location = New System.Drawing.Point(119, 232)
        Me.FilterGroup.Name = "GroupControl2"
        Me.FilterGroup.Size = New System.Drawing.Size(340, 70)
        Me.FilterGroup.TabIndex = 12
        Me.FilterGroup.Text = "Actiune Automata Filtru CUI"
        '
        'FilterLabel
        '
        Me.FilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FilterLabel.Location = New System.Drawing.Point(15, 25)
        Me.FilterLabel.Name = "LABEL_AFIRM_BD"
        Me.FilterLabel.Size = New System.Drawing.Size(124, 13)
        Me.FilterLabel.TabIndex = 269
        Me.FilterLabel.Text = "Filtru dupa Afirmatii BD"
        '
        'FirmaPV
        '
        Me.FirmaPV.Location = New System.Drawing.Point(15, 44)
        Me.FirmaPV.Name = "FirmaPV"
        Me.FirmaPV.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FirmaPV.Size = New System.Drawing.Size(292, 20)
        Me.FirmaPV.TabIndex = 267
        '
        'FilterButton
        '
        Me.FilterButton.Location = New System.Drawing.Point(307, 44)
        Me.FilterButton.Name = "SimpleButton5"
        Me.FilterButton.Size = New System.Drawing.Size(23, 19)
        Me.FilterButton.TabIndex = 268
        Me.FilterButton.Text = "..."
        '
        'DateRangeReportForm8
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(465, 311)
        Me.Controls.Add(Me.FilterGroup)
        Me.Controls.Add(Me.DesignerButton)
        Me.Controls.Add(Me.PrintButton)
        Me.Controls.Add(Me.GroupControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("os.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "os"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vanzari - Saptamani Periodice"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.ItemsComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.FirmaPV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DesignerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToDateLabel As Label
    Friend WithEvents FromDateLabel As Label
    Friend WithEvents ToDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents FromDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SelectionButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirmaPV As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FilterButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectionCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemsComboBox As DevExpress.XtraEditors.CheckedComboBoxEdit
End Class
