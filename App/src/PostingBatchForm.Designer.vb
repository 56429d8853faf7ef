<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class PostingBatchForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Dev用來覆寫表單的 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PostingBatchForm))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.SectionGroup = New DevExpress.XtraEditors.GroupControl()
        Me.NotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.OpenDetailButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TimeEntry = New DevExpress.XtraEditors.TimeEdit()
        Me.DateEntry = New DevExpress.XtraEditors.DateEdit()
        Me.DateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DateLookupButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ItemLookup = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.ItemGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RecordCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OpenItemButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CategoryLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.ReferenceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ReferenceEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.CodeEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.CategoryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PrintCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.SectionGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SectionGroup.SuspendLayout()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeEntry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEntry.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEntry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferenceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SectionGroup
        '
        Me.SectionGroup.Controls.Add(Me.NotesMemo)
        Me.SectionGroup.Controls.Add(Me.OpenDetailButton)
        Me.SectionGroup.Controls.Add(Me.TimeEntry)
        Me.SectionGroup.Controls.Add(Me.DateEntry)
        Me.SectionGroup.Controls.Add(Me.DateLabel)
        Me.SectionGroup.Controls.Add(Me.DateLookupButton)
        Me.SectionGroup.Controls.Add(Me.ItemLookup)
        Me.SectionGroup.Controls.Add(Me.RecordCountLabel)
        Me.SectionGroup.Controls.Add(Me.OpenItemButton)
        Me.SectionGroup.Controls.Add(Me.CategoryLookup)
        Me.SectionGroup.Controls.Add(Me.ReferenceLabel)
        Me.SectionGroup.Controls.Add(Me.CodeLabel)
        Me.SectionGroup.Controls.Add(Me.ReferenceEdit)
        Me.SectionGroup.Controls.Add(Me.CodeEdit)
        Me.SectionGroup.Controls.Add(Me.CategoryLabel)
        Me.SectionGroup.Location = New System.Drawing.Point(3, 2)
        Me.SectionGroup.Name = "GroupControl1"
        Me.SectionGroup.Size = New System.Drawing.Size(786, 148)
        Me.SectionGroup.TabIndex = 332
        Me.SectionGroup.Text = "Dati pagamento"
        '
        'NotesMemo
        '
        Me.NotesMemo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NotesMemo.Location = New System.Drawing.Point(407, 49)
        Me.NotesMemo.Name = "mmdesc"
        Me.NotesMemo.Properties.ReadOnly = True
        Me.NotesMemo.Size = New System.Drawing.Size(374, 74)
        Me.NotesMemo.TabIndex = 338
        '
        'OpenDetailButton
        '
        Me.OpenDetailButton.Image = CType(resources.GetObject("SimpleButton1.Image"), System.Drawing.Image)
        Me.OpenDetailButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.OpenDetailButton.Location = New System.Drawing.Point(376, 51)
        Me.OpenDetailButton.Name = "SimpleButton1"
        Me.OpenDetailButton.Size = New System.Drawing.Size(25, 20)
        Me.OpenDetailButton.TabIndex = 337
        Me.OpenDetailButton.TabStop = False
        Me.OpenDetailButton.Text = "SimpleButton1"
        Me.OpenDetailButton.ToolTip = "Modifica descrizione"
        '
        'TimeEntry
        '
        Me.TimeEntry.EditValue = New Date(2012, 7, 24, 0, 0, 0, 0)
        Me.TimeEntry.Location = New System.Drawing.Point(218, 25)
        Me.TimeEntry.Name = "timed"
        Me.TimeEntry.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.TimeEntry.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TimeEntry.Properties.Mask.EditMask = "HH:mm"
        Me.TimeEntry.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TimeEntry.Size = New System.Drawing.Size(51, 20)
        Me.TimeEntry.TabIndex = 336
        '
        'DateEntry
        '
        Me.DateEntry.EditValue = Nothing
        Me.DateEntry.Location = New System.Drawing.Point(127, 25)
        Me.DateEntry.Name = "dated"
        Me.DateEntry.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEntry.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEntry.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.DateEntry.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEntry.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.DateEntry.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEntry.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.DateEntry.Properties.ShowWeekNumbers = True
        Me.DateEntry.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEntry.Size = New System.Drawing.Size(85, 20)
        Me.DateEntry.TabIndex = 335
        '
        'DateLabel
        '
        Me.DateLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.DateLabel.Location = New System.Drawing.Point(9, 28)
        Me.DateLabel.Name = "LabelControl5"
        Me.DateLabel.Size = New System.Drawing.Size(56, 13)
        Me.DateLabel.TabIndex = 334
        Me.DateLabel.Text = "Data reg."
        '
        'DateLookupButton
        '
        Me.DateLookupButton.Image = CType(resources.GetObject("SimpleButton10.Image"), System.Drawing.Image)
        Me.DateLookupButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.DateLookupButton.Location = New System.Drawing.Point(754, 25)
        Me.DateLookupButton.Name = "SimpleButton10"
        Me.DateLookupButton.Size = New System.Drawing.Size(25, 20)
        Me.DateLookupButton.TabIndex = 333
        Me.DateLookupButton.TabStop = False
        Me.DateLookupButton.Text = "SimpleButton1"
        Me.DateLookupButton.ToolTip = "Modifica descrizione"
        '
        'ItemLookup
        '
        Me.ItemLookup.EditValue = ""
        Me.ItemLookup.Location = New System.Drawing.Point(477, 25)
        Me.ItemLookup.Name = "searchsup"
        Me.ItemLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ItemLookup.Properties.NullText = ""
        Me.ItemLookup.Properties.View = Me.ItemGridView
        Me.ItemLookup.Size = New System.Drawing.Size(248, 20)
        Me.ItemLookup.TabIndex = 331
        '
        'ItemGridView
        '
        Me.ItemGridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.ItemGridView.Name = "GridView1"
        Me.ItemGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.ItemGridView.OptionsView.ShowGroupPanel = False
        '
        'RecordCountLabel
        '
        Me.RecordCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.RecordCountLabel.Location = New System.Drawing.Point(407, 28)
        Me.RecordCountLabel.Name = "LabelControl4"
        Me.RecordCountLabel.Size = New System.Drawing.Size(64, 13)
        Me.RecordCountLabel.TabIndex = 330
        Me.RecordCountLabel.Text = "Fornitore(*)"
        '
        'OpenItemButton
        '
        Me.OpenItemButton.Image = CType(resources.GetObject("SimpleButton2.Image"), System.Drawing.Image)
        Me.OpenItemButton.Location = New System.Drawing.Point(726, 25)
        Me.OpenItemButton.Name = "SimpleButton2"
        Me.OpenItemButton.Size = New System.Drawing.Size(26, 20)
        Me.OpenItemButton.TabIndex = 332
        Me.OpenItemButton.TabStop = False
        Me.OpenItemButton.ToolTip = "Apri anagrafica fornitore"
        '
        'CategoryLookup
        '
        Me.CategoryLookup.Location = New System.Drawing.Point(127, 51)
        Me.CategoryLookup.Name = "cmbtipdoc"
        Me.CategoryLookup.Properties.BestFitRowCount = 100
        Me.CategoryLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryLookup.Properties.DropDownRows = 10
        Me.CategoryLookup.Properties.NullText = ""
        Me.CategoryLookup.Properties.ValidateOnEnterKey = True
        Me.CategoryLookup.Size = New System.Drawing.Size(248, 20)
        Me.CategoryLookup.TabIndex = 326
        '
        'ReferenceLabel
        '
        Me.ReferenceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ReferenceLabel.Location = New System.Drawing.Point(9, 80)
        Me.ReferenceLabel.Name = "LabelControl1"
        Me.ReferenceLabel.Size = New System.Drawing.Size(103, 13)
        Me.ReferenceLabel.TabIndex = 101
        Me.ReferenceLabel.Text = "Pagato con. conto"
        '
        'CodeLabel
        '
        Me.CodeLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.CodeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CodeLabel.Location = New System.Drawing.Point(9, 106)
        Me.CodeLabel.Name = "LabelControl20"
        Me.CodeLabel.Size = New System.Drawing.Size(43, 13)
        Me.CodeLabel.TabIndex = 328
        Me.CodeLabel.Text = "Doc N°"
        '
        'ReferenceEdit
        '
        Me.ReferenceEdit.Location = New System.Drawing.Point(127, 77)
        Me.ReferenceEdit.Name = "cmbrepmag"
        Me.ReferenceEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ReferenceEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ReferenceEdit.Properties.MaxLength = 12
        Me.ReferenceEdit.Properties.NullText = ""
        Me.ReferenceEdit.Size = New System.Drawing.Size(158, 20)
        Me.ReferenceEdit.TabIndex = 102
        '
        'CodeEdit
        '
        Me.CodeEdit.Location = New System.Drawing.Point(127, 103)
        Me.CodeEdit.Name = "appagato"
        Me.CodeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CodeEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CodeEdit.Properties.MaxLength = 12
        Me.CodeEdit.Properties.NullText = ""
        Me.CodeEdit.Size = New System.Drawing.Size(158, 20)
        Me.CodeEdit.TabIndex = 329
        '
        'CategoryLabel
        '
        Me.CategoryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CategoryLabel.Location = New System.Drawing.Point(9, 54)
        Me.CategoryLabel.Name = "LabelControl23"
        Me.CategoryLabel.Size = New System.Drawing.Size(94, 13)
        Me.CategoryLabel.TabIndex = 327
        Me.CategoryLabel.Text = "Tipo doc. da pagare"
        '
        'SaveButton
        '
        Me.SaveButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SaveButton.Appearance.Options.UseFont = True
        Me.SaveButton.Image = ImageResources.LoadBitmap095()
        Me.SaveButton.Location = New System.Drawing.Point(643, 156)
        Me.SaveButton.Name = "SimpleButton4"
        Me.SaveButton.Size = New System.Drawing.Size(146, 44)
        Me.SaveButton.TabIndex = 333
        Me.SaveButton.Text = "Salva definitivo"
        '
        'PrintCheck
        '
        Me.PrintCheck.EditValue = True
        Me.PrintCheck.Location = New System.Drawing.Point(427, 172)
        Me.PrintCheck.Name = "ceContab"
        Me.PrintCheck.Properties.Caption = "Registrazione definitiva"
        Me.PrintCheck.Size = New System.Drawing.Size(159, 19)
        ToolTipTitleItem1.Text = "* Incassa prima salvataggio"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "No = salva prima non definitivo"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.PrintCheck.SuperTip = SuperToolTip1
        Me.PrintCheck.TabIndex = 334
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(3, 175)
        Me.ProgressBar.Name = "SimpleButton3"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(401, 25)
        Me.ProgressBar.TabIndex = 335
        '
        'StatusLabel
        '
        Me.StatusLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.StatusLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.StatusLabel.Location = New System.Drawing.Point(12, 156)
        Me.StatusLabel.Name = "lblmessage"
        Me.StatusLabel.Size = New System.Drawing.Size(0, 13)
        Me.StatusLabel.TabIndex = 336
        '
        'PostingBatchForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(793, 203)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.PrintCheck)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.SectionGroup)
        Me.Name = "PostingBatchForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Saldo acquisto"
        CType(Me.SectionGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SectionGroup.ResumeLayout(False)
        Me.SectionGroup.PerformLayout()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeEntry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEntry.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEntry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferenceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SectionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TimeEntry As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents DateEntry As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateLookupButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ItemLookup As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents ItemGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RecordCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OpenItemButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CategoryLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ReferenceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReferenceEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CategoryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OpenDetailButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NotesMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
End Class
