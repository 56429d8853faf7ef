<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ReportParametersForm7
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportParametersForm7))
        Me.DateRangeGroup = New DevExpress.XtraEditors.GroupControl()
        Me.LinkDatesCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FirstDateHeader = New System.Windows.Forms.Label()
        Me.FirstDateNote = New System.Windows.Forms.Label()
        Me.FirstDateCaption = New System.Windows.Forms.Label()
        Me.FromDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.ToDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.SecondDateHeader = New System.Windows.Forms.Label()
        Me.SelectItemsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondDateNote = New System.Windows.Forms.Label()
        Me.SecondDateCaption = New System.Windows.Forms.Label()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.SelectionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SelectionCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenViewerButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilterOptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SecondOptionCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondOptionCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SecondOptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstOptionCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FirstOptionCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.FirstOptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TextAssistGroup = New DevExpress.XtraEditors.GroupControl()
        Me.TextAssistLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TextAssistEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TextAssistButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.DateRangeGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DateRangeGroup.SuspendLayout()
        CType(Me.LinkDatesCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelectionCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterOptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterOptionsGroup.SuspendLayout()
        CType(Me.SecondOptionCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondOptionCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstOptionCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstOptionCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextAssistGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TextAssistGroup.SuspendLayout()
        CType(Me.TextAssistEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DateRangeGroup
        '
        Me.DateRangeGroup.Controls.Add(Me.LinkDatesCheck)
        Me.DateRangeGroup.Controls.Add(Me.FirstDateHeader)
        Me.DateRangeGroup.Controls.Add(Me.FirstDateNote)
        Me.DateRangeGroup.Controls.Add(Me.FirstDateCaption)
        Me.DateRangeGroup.Controls.Add(Me.FromDateEdit)
        Me.DateRangeGroup.Controls.Add(Me.ToDateEdit)
        Me.DateRangeGroup.Controls.Add(Me.SecondDateHeader)
        Me.DateRangeGroup.Controls.Add(Me.SelectItemsButton)
        Me.DateRangeGroup.Controls.Add(Me.ResetButton)
        Me.DateRangeGroup.Controls.Add(Me.SecondDateNote)
        Me.DateRangeGroup.Controls.Add(Me.SecondDateCaption)
        Me.DateRangeGroup.Controls.Add(Me.EndDateEdit)
        Me.DateRangeGroup.Controls.Add(Me.StartDateEdit)
        Me.DateRangeGroup.Controls.Add(Me.SelectionLabel)
        Me.DateRangeGroup.Controls.Add(Me.SelectionCombo)
        Me.DateRangeGroup.Location = New System.Drawing.Point(3, 12)
        Me.DateRangeGroup.Name = "GroupControl1"
        Me.DateRangeGroup.Size = New System.Drawing.Size(456, 143)
        Me.DateRangeGroup.TabIndex = 0
        Me.DateRangeGroup.Text = "Status ""Abgerufen"""
        '
        'LinkDatesCheck
        '
        Me.LinkDatesCheck.EditValue = True
        Me.LinkDatesCheck.Location = New System.Drawing.Point(228, 42)
        Me.LinkDatesCheck.Name = "CheckEdit_ab_dat_ist_ueb_tag"
        Me.LinkDatesCheck.Properties.Caption = "ist übertag"
        Me.LinkDatesCheck.Size = New System.Drawing.Size(75, 19)
        ToolTipTitleItem5.Text = "Info Übertag"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString("ToolTipItem5.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem5)
        SuperToolTip1.Items.Add(ToolTipItem5)
        Me.LinkDatesCheck.SuperTip = SuperToolTip1
        Me.LinkDatesCheck.TabIndex = 271
        '
        'FirstDateHeader
        '
        Me.FirstDateHeader.AutoSize = True
        Me.FirstDateHeader.Location = New System.Drawing.Point(99, 26)
        Me.FirstDateHeader.Name = "Label9"
        Me.FirstDateHeader.Size = New System.Drawing.Size(118, 13)
        Me.FirstDateHeader.TabIndex = 111
        Me.FirstDateHeader.Text = "Ab. Datum Von inkl."
        '
        'FirstDateNote
        '
        Me.FirstDateNote.AutoSize = True
        Me.FirstDateNote.Location = New System.Drawing.Point(99, 71)
        Me.FirstDateNote.Name = "Label8"
        Me.FirstDateNote.Size = New System.Drawing.Size(28, 13)
        Me.FirstDateNote.TabIndex = 110
        Me.FirstDateNote.Text = "exkl."
        '
        'FirstDateCaption
        '
        Me.FirstDateCaption.AutoSize = True
        Me.FirstDateCaption.Location = New System.Drawing.Point(99, 45)
        Me.FirstDateCaption.Name = "Label6"
        Me.FirstDateCaption.Size = New System.Drawing.Size(26, 13)
        Me.FirstDateCaption.TabIndex = 107
        Me.FirstDateCaption.Text = "inkl."
        '
        'FromDateEdit
        '
        Me.FromDateEdit.EditValue = Nothing
        Me.FromDateEdit.Location = New System.Drawing.Point(131, 68)
        Me.FromDateEdit.Name = "DateEdit_ab_dat_bis"
        Me.FromDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FromDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FromDateEdit.Properties.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.FromDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FromDateEdit.Properties.EditFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.FromDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FromDateEdit.Properties.Mask.EditMask = "dd.MM.yyyy HH:mm"
        Me.FromDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FromDateEdit.Properties.ShowWeekNumbers = True
        Me.FromDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.FromDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.FromDateEdit.TabIndex = 109
        Me.FromDateEdit.TabStop = False
        '
        'ToDateEdit
        '
        Me.ToDateEdit.EditValue = Nothing
        Me.ToDateEdit.Location = New System.Drawing.Point(131, 42)
        Me.ToDateEdit.Name = "DateEdit_ab_dat_von"
        Me.ToDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ToDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ToDateEdit.Properties.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.ToDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ToDateEdit.Properties.EditFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.ToDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ToDateEdit.Properties.Mask.EditMask = "dd.MM.yyyy HH:mm"
        Me.ToDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ToDateEdit.Properties.ShowWeekNumbers = True
        Me.ToDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ToDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.ToDateEdit.TabIndex = 108
        Me.ToDateEdit.TabStop = False
        '
        'SecondDateHeader
        '
        Me.SecondDateHeader.AutoSize = True
        Me.SecondDateHeader.Location = New System.Drawing.Point(333, 26)
        Me.SecondDateHeader.Name = "LabelControl1"
        Me.SecondDateHeader.Size = New System.Drawing.Size(93, 13)
        Me.SecondDateHeader.TabIndex = 106
        Me.SecondDateHeader.Text = "Lagerpackdatum"
        '
        'SelectItemsButton
        '
        Me.SelectItemsButton.Image = ImageResources.GetBitmap42()
        Me.SelectItemsButton.Location = New System.Drawing.Point(373, 110)
        Me.SelectItemsButton.Name = "SimpleButton_btn_most_week"
        Me.SelectItemsButton.Size = New System.Drawing.Size(26, 20)
        Me.SelectItemsButton.TabIndex = 95
        Me.SelectItemsButton.TabStop = False
        Me.SelectItemsButton.ToolTip = "Vorauswahl der Kunden löschen"
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(5, 24)
        Me.ResetButton.Name = "SimpleButton_btn_zurueck"
        Me.ResetButton.Size = New System.Drawing.Size(84, 22)
        Me.ResetButton.TabIndex = 94
        Me.ResetButton.Text = "zurück..."
        '
        'SecondDateNote
        '
        Me.SecondDateNote.AutoSize = True
        Me.SecondDateNote.Location = New System.Drawing.Point(309, 71)
        Me.SecondDateNote.Name = "Label1"
        Me.SecondDateNote.Size = New System.Drawing.Size(28, 13)
        Me.SecondDateNote.TabIndex = 93
        Me.SecondDateNote.Text = "exkl."
        '
        'SecondDateCaption
        '
        Me.SecondDateCaption.AutoSize = True
        Me.SecondDateCaption.Location = New System.Drawing.Point(309, 45)
        Me.SecondDateCaption.Name = "Label3"
        Me.SecondDateCaption.Size = New System.Drawing.Size(26, 13)
        Me.SecondDateCaption.TabIndex = 90
        Me.SecondDateCaption.Text = "inkl."
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(341, 68)
        Me.EndDateEdit.Name = "DateEdit_lag_pack_datum_von"
        Me.EndDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.EndDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.EditFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.EndDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.Mask.EditMask = "dd.MM.yyyy HH:mm"
        Me.EndDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndDateEdit.Properties.ShowWeekNumbers = True
        Me.EndDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.EndDateEdit.TabIndex = 92
        Me.EndDateEdit.TabStop = False
        '
        'StartDateEdit
        '
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(341, 42)
        Me.StartDateEdit.Name = "DateEdit_lag_pack_datum_bis"
        Me.StartDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Properties.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.StartDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.EditFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.StartDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.Mask.EditMask = "dd.MM.yyyy HH:mm"
        Me.StartDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartDateEdit.Properties.ShowWeekNumbers = True
        Me.StartDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.StartDateEdit.TabIndex = 91
        Me.StartDateEdit.TabStop = False
        '
        'SelectionLabel
        '
        Me.SelectionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SelectionLabel.Location = New System.Drawing.Point(97, 94)
        Me.SelectionLabel.Name = "Label2"
        Me.SelectionLabel.Size = New System.Drawing.Size(63, 13)
        Me.SelectionLabel.TabIndex = 79
        Me.SelectionLabel.Text = "Lagertypen"
        '
        'SelectionCombo
        '
        Me.SelectionCombo.Location = New System.Drawing.Point(97, 110)
        Me.SelectionCombo.Name = "CheckedComboBoxEdit_lag_pack_typ"
        Me.SelectionCombo.Properties.AllowMultiSelect = True
        Me.SelectionCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SelectionCombo.Properties.DropDownRows = 9
        Me.SelectionCombo.Properties.SelectAllItemCaption = "alles auswählen"
        Me.SelectionCombo.Size = New System.Drawing.Size(275, 20)
        Me.SelectionCombo.TabIndex = 78
        '
        'PreviewButton
        '
        Me.PreviewButton.Image = ImageResources.LoadBitmap049()
        Me.PreviewButton.Location = New System.Drawing.Point(3, 281)
        Me.PreviewButton.Name = "SimpleButton_cancel"
        Me.PreviewButton.Size = New System.Drawing.Size(110, 31)
        Me.PreviewButton.TabIndex = 1
        Me.PreviewButton.Text = "Abbrechen"
        '
        'OpenViewerButton
        '
        Me.OpenViewerButton.Image = ImageResources.GetBitmap090()
        Me.OpenViewerButton.Location = New System.Drawing.Point(3, 320)
        Me.OpenViewerButton.Name = "SimpleButton_aufrufen"
        Me.OpenViewerButton.Size = New System.Drawing.Size(110, 31)
        Me.OpenViewerButton.TabIndex = 2
        Me.OpenViewerButton.Text = "Liste erstellen"
        '
        'FilterOptionsGroup
        '
        Me.FilterOptionsGroup.Controls.Add(Me.SecondOptionCheck)
        Me.FilterOptionsGroup.Controls.Add(Me.SecondOptionCombo)
        Me.FilterOptionsGroup.Controls.Add(Me.SecondOptionLabel)
        Me.FilterOptionsGroup.Controls.Add(Me.FirstOptionCheck)
        Me.FilterOptionsGroup.Controls.Add(Me.FirstOptionCombo)
        Me.FilterOptionsGroup.Controls.Add(Me.FirstOptionLabel)
        Me.FilterOptionsGroup.Location = New System.Drawing.Point(3, 170)
        Me.FilterOptionsGroup.Name = "GroupControl2"
        Me.FilterOptionsGroup.Size = New System.Drawing.Size(456, 95)
        Me.FilterOptionsGroup.TabIndex = 10
        Me.FilterOptionsGroup.Text = "Übergeben Lager"
        '
        'SecondOptionCheck
        '
        Me.SecondOptionCheck.Location = New System.Drawing.Point(339, 61)
        Me.SecondOptionCheck.Name = "CheckEdit_lieferdatum_ist_ueb_tag"
        Me.SecondOptionCheck.Properties.Caption = "ist übertag"
        Me.SecondOptionCheck.Size = New System.Drawing.Size(77, 19)
        Me.SecondOptionCheck.TabIndex = 104
        '
        'SecondOptionCombo
        '
        Me.SecondOptionCombo.Location = New System.Drawing.Point(97, 59)
        Me.SecondOptionCombo.Name = "ComboBoxEdit_lieferdatum_ueb"
        Me.SecondOptionCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondOptionCombo.Properties.Items.AddRange(New Object() {"inkl.", "exkl."})
        Me.SecondOptionCombo.Size = New System.Drawing.Size(233, 20)
        Me.SecondOptionCombo.TabIndex = 100
        '
        'SecondOptionLabel
        '
        Me.SecondOptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SecondOptionLabel.Location = New System.Drawing.Point(13, 62)
        Me.SecondOptionLabel.Name = "LabelControl5"
        Me.SecondOptionLabel.Size = New System.Drawing.Size(54, 13)
        Me.SecondOptionLabel.TabIndex = 101
        Me.SecondOptionLabel.Text = "Lieferdatum"
        '
        'FirstOptionCheck
        '
        Me.FirstOptionCheck.Location = New System.Drawing.Point(339, 34)
        Me.FirstOptionCheck.Name = "CheckEdit_ladedatum_ist_ueb_tag"
        Me.FirstOptionCheck.Properties.Caption = "ist übertag"
        Me.FirstOptionCheck.Size = New System.Drawing.Size(77, 19)
        Me.FirstOptionCheck.TabIndex = 99
        '
        'FirstOptionCombo
        '
        Me.FirstOptionCombo.Location = New System.Drawing.Point(97, 33)
        Me.FirstOptionCombo.Name = "ComboBoxEdit_ladedatum_ueb"
        Me.FirstOptionCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FirstOptionCombo.Properties.Items.AddRange(New Object() {"inkl.", "exkl."})
        Me.FirstOptionCombo.Size = New System.Drawing.Size(233, 20)
        Me.FirstOptionCombo.TabIndex = 95
        '
        'FirstOptionLabel
        '
        Me.FirstOptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FirstOptionLabel.Location = New System.Drawing.Point(13, 36)
        Me.FirstOptionLabel.Name = "LabelControl4"
        Me.FirstOptionLabel.Size = New System.Drawing.Size(54, 13)
        Me.FirstOptionLabel.TabIndex = 96
        Me.FirstOptionLabel.Text = "Ladedatum"
        '
        'TextAssistGroup
        '
        Me.TextAssistGroup.Controls.Add(Me.TextAssistLabel)
        Me.TextAssistGroup.Controls.Add(Me.TextAssistEdit)
        Me.TextAssistGroup.Controls.Add(Me.TextAssistButton)
        Me.TextAssistGroup.Location = New System.Drawing.Point(119, 281)
        Me.TextAssistGroup.Name = "GroupControl3"
        Me.TextAssistGroup.Size = New System.Drawing.Size(340, 70)
        Me.TextAssistGroup.TabIndex = 12
        Me.TextAssistGroup.Text = "Nur einen Ab. Kommentar filtern"
        '
        'TextAssistLabel
        '
        Me.TextAssistLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TextAssistLabel.Location = New System.Drawing.Point(15, 25)
        Me.TextAssistLabel.Name = "LabelControl2"
        Me.TextAssistLabel.Size = New System.Drawing.Size(124, 13)
        Me.TextAssistLabel.TabIndex = 269
        Me.TextAssistLabel.Text = "Kommentar enthält..."
        '
        'TextAssistEdit
        '
        Me.TextAssistEdit.Location = New System.Drawing.Point(15, 44)
        Me.TextAssistEdit.Name = "TextEdit_ab_kommentar"
        Me.TextAssistEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextAssistEdit.Size = New System.Drawing.Size(292, 20)
        Me.TextAssistEdit.TabIndex = 267
        '
        'TextAssistButton
        '
        Me.TextAssistButton.Location = New System.Drawing.Point(307, 44)
        Me.TextAssistButton.Name = "SimpleButton_ab_kommentar"
        Me.TextAssistButton.Size = New System.Drawing.Size(23, 19)
        Me.TextAssistButton.TabIndex = 268
        Me.TextAssistButton.Text = ">>"
        '
        'ReportParametersForm7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(466, 360)
        Me.Controls.Add(Me.TextAssistGroup)
        Me.Controls.Add(Me.FilterOptionsGroup)
        Me.Controls.Add(Me.OpenViewerButton)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.DateRangeGroup)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ReportParametersForm7"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "XY-Film - Auswahlliste"
        CType(Me.DateRangeGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DateRangeGroup.ResumeLayout(False)
        Me.DateRangeGroup.PerformLayout()
        CType(Me.LinkDatesCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelectionCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterOptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterOptionsGroup.ResumeLayout(False)
        Me.FilterOptionsGroup.PerformLayout()
        CType(Me.SecondOptionCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondOptionCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstOptionCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstOptionCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextAssistGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TextAssistGroup.ResumeLayout(False)
        Me.TextAssistGroup.PerformLayout()
        CType(Me.TextAssistEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DateRangeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SelectionCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents OpenViewerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterOptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SecondOptionCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondOptionCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SecondOptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstOptionCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FirstOptionCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FirstOptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondDateNote As System.Windows.Forms.Label
    Friend WithEvents SecondDateCaption As System.Windows.Forms.Label
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SelectItemsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextAssistGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TextAssistLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextAssistEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextAssistButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondDateHeader As System.Windows.Forms.Label
    Friend WithEvents FirstDateHeader As System.Windows.Forms.Label
    Friend WithEvents FirstDateNote As System.Windows.Forms.Label
    Friend WithEvents FirstDateCaption As System.Windows.Forms.Label
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LinkDatesCheck As DevExpress.XtraEditors.CheckEdit
End Class
