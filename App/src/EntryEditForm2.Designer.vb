<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EntryEditForm2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EntryEditForm2))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.TextEdit6 = New DevExpress.XtraEditors.LabelControl()
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.OpenFileAttachment = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl64 = New DevExpress.XtraEditors.LabelControl()
        Me.SearchKlantInfo = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LookUpEditStatus = New DevExpress.XtraEditors.LookUpEdit()
        Me.SimpleButtonFiles = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl58 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit10 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditHidden = New DevExpress.XtraEditors.TextEdit()
        Me.TextName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit7 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl60 = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit5 = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl61 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchKlantInfo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditHidden.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelControl60.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelControl60.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit5.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LabelControl61)
        Me.GroupControl1.Controls.Add(Me.TextEdit6)
        Me.GroupControl1.Controls.Add(Me.MemoEdit1)
        Me.GroupControl1.Controls.Add(Me.OpenFileAttachment)
        Me.GroupControl1.Controls.Add(Me.LabelControl64)
        Me.GroupControl1.Controls.Add(Me.SearchKlantInfo)
        Me.GroupControl1.Controls.Add(Me.LookUpEditStatus)
        Me.GroupControl1.Controls.Add(Me.SimpleButtonFiles)
        Me.GroupControl1.Controls.Add(Me.LabelControl58)
        Me.GroupControl1.Controls.Add(Me.TextEdit10)
        Me.GroupControl1.Controls.Add(Me.LabelControl12)
        Me.GroupControl1.Controls.Add(Me.TextEditHidden)
        Me.GroupControl1.Controls.Add(Me.TextName)
        Me.GroupControl1.Controls.Add(Me.LabelControl35)
        Me.GroupControl1.Controls.Add(Me.TextEdit7)
        Me.GroupControl1.Controls.Add(Me.LabelControl9)
        Me.GroupControl1.Controls.Add(Me.LabelControl60)
        Me.GroupControl1.Controls.Add(Me.LabelControl8)
        Me.GroupControl1.Controls.Add(Me.TextEdit5)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 25)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(514, 304)
        Me.GroupControl1.TabIndex = 331
        Me.GroupControl1.Text = "Informações do serviço"
        '
        'TextEdit6
        '
        Me.TextEdit6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TextEdit6.Location = New System.Drawing.Point(-1, 215)
        Me.TextEdit6.Name = "TextEdit6"
        Me.TextEdit6.Size = New System.Drawing.Size(66, 13)
        Me.TextEdit6.TabIndex = 636
        Me.TextEdit6.Text = "Observações"
        '
        'MemoEdit1
        '
        Me.MemoEdit1.Location = New System.Drawing.Point(84, 213)
        Me.MemoEdit1.Name = "MemoEdit1"
        Me.MemoEdit1.Size = New System.Drawing.Size(301, 73)
        Me.MemoEdit1.TabIndex = 635
        '
        'OpenFileAttachment
        '
        Me.OpenFileAttachment.ImageOptions.Image = CType(resources.GetObject("OpenFileAttachment.ImageOptions.Image"), System.Drawing.Image)
        Me.OpenFileAttachment.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.OpenFileAttachment.Location = New System.Drawing.Point(338, 52)
        Me.OpenFileAttachment.Name = "OpenFileAttachment"
        Me.OpenFileAttachment.Size = New System.Drawing.Size(25, 20)
        Me.OpenFileAttachment.TabIndex = 326
        Me.OpenFileAttachment.TabStop = False
        Me.OpenFileAttachment.Text = "SimpleButton1"
        Me.OpenFileAttachment.ToolTip = "Abrir/criar item para liquidação/previsão"
        '
        'LabelControl64
        '
        Me.LabelControl64.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl64.Location = New System.Drawing.Point(-1, 189)
        Me.LabelControl64.Name = "LabelControl64"
        Me.LabelControl64.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl64.TabIndex = 634
        Me.LabelControl64.Text = "TipoSerbiço"
        '
        'SearchKlantInfo
        '
        Me.SearchKlantInfo.EditValue = String.Empty
        Me.SearchKlantInfo.Location = New System.Drawing.Point(61, 52)
        Me.SearchKlantInfo.Name = "SearchKlantInfo"
        Me.SearchKlantInfo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.SearchKlantInfo.Properties.NullText = String.Empty
        Me.SearchKlantInfo.Properties.PopupView = Me.GridView1
        Me.SearchKlantInfo.Size = New System.Drawing.Size(248, 20)
        Me.SearchKlantInfo.TabIndex = 324
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'LookUpEditStatus
        '
        Me.LookUpEditStatus.Location = New System.Drawing.Point(84, 186)
        Me.LookUpEditStatus.Name = "LookUpEditStatus"
        Me.LookUpEditStatus.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.LookUpEditStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.LookUpEditStatus.Properties.MaxLength = 12
        Me.LookUpEditStatus.Properties.NullText = String.Empty
        Me.LookUpEditStatus.Size = New System.Drawing.Size(167, 20)
        Me.LookUpEditStatus.TabIndex = 633
        '
        'SimpleButtonFiles
        '
        Me.SimpleButtonFiles.ImageOptions.Image = CType(resources.GetObject("SimpleButtonFiles.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButtonFiles.Location = New System.Drawing.Point(310, 52)
        Me.SimpleButtonFiles.Name = "SimpleButtonFiles"
        Me.SimpleButtonFiles.Size = New System.Drawing.Size(26, 20)
        Me.SimpleButtonFiles.TabIndex = 325
        Me.SimpleButtonFiles.TabStop = False
        Me.SimpleButtonFiles.ToolTip = "Selecione o(s) estudios do(s) pacient) ja existentes/ou crie novo"
        '
        'LabelControl58
        '
        Me.LabelControl58.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl58.Location = New System.Drawing.Point(8, 29)
        Me.LabelControl58.Name = "LabelControl58"
        Me.LabelControl58.Size = New System.Drawing.Size(22, 13)
        Me.LabelControl58.TabIndex = 632
        Me.LabelControl58.Text = "Cod:"
        '
        'TextEdit10
        '
        Me.TextEdit10.Location = New System.Drawing.Point(61, 26)
        Me.TextEdit10.Name = "TextEdit10"
        Me.TextEdit10.Size = New System.Drawing.Size(190, 20)
        Me.TextEdit10.TabIndex = 631
        '
        'LabelControl12
        '
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl12.Location = New System.Drawing.Point(2, 159)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl12.TabIndex = 630
        Me.LabelControl12.Text = "Remetem"
        '
        'TextEditHidden
        '
        Me.TextEditHidden.Location = New System.Drawing.Point(286, 26)
        Me.TextEditHidden.Name = "LabelControl64"
        Me.TextEditHidden.Properties.ReadOnly = True
        Me.TextEditHidden.Size = New System.Drawing.Size(23, 20)
        Me.TextEditHidden.TabIndex = 22
        Me.TextEditHidden.TabStop = False
        Me.TextEditHidden.Visible = False
        '
        'TextName
        '
        Me.TextName.Location = New System.Drawing.Point(84, 156)
        Me.TextName.Name = "TextName"
        Me.TextName.Size = New System.Drawing.Size(167, 20)
        Me.TextName.TabIndex = 629
        '
        'LabelControl35
        '
        Me.LabelControl35.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl35.Location = New System.Drawing.Point(2, 133)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl35.TabIndex = 628
        Me.LabelControl35.Text = "Prevista Entrega"
        '
        'TextEdit7
        '
        Me.TextEdit7.Location = New System.Drawing.Point(84, 130)
        Me.TextEdit7.Name = "TextEdit7"
        Me.TextEdit7.Size = New System.Drawing.Size(167, 20)
        Me.TextEdit7.TabIndex = 627
        '
        'LabelControl9
        '
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl9.Location = New System.Drawing.Point(2, 107)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl9.TabIndex = 626
        Me.LabelControl9.Text = "Data"
        '
        'LabelControl60
        '
        Me.LabelControl60.EditValue = Nothing
        Me.LabelControl60.Location = New System.Drawing.Point(84, 104)
        Me.LabelControl60.Name = "LabelControl60"
        Me.LabelControl60.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.LabelControl60.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.LabelControl60.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.LabelControl60.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.LabelControl60.Properties.DisplayFormat.FormatString = "yyyy/MM/dd"
        Me.LabelControl60.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.LabelControl60.Properties.EditFormat.FormatString = "yyyy/MM/dd"
        Me.LabelControl60.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.LabelControl60.Properties.MaskSettings.Set("MaskType", "yyyy/MM/dd")
        Me.LabelControl60.Properties.ShowWeekNumbers = True
        Me.LabelControl60.Size = New System.Drawing.Size(167, 20)
        Me.LabelControl60.TabIndex = 625
        Me.LabelControl60.TabStop = False
        '
        'LabelControl8
        '
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl8.Location = New System.Drawing.Point(2, 81)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl8.TabIndex = 624
        Me.LabelControl8.Text = "Data emissão"
        '
        'TextEdit5
        '
        Me.TextEdit5.EditValue = Nothing
        Me.TextEdit5.Location = New System.Drawing.Point(84, 78)
        Me.TextEdit5.Name = "TextEdit5"
        Me.TextEdit5.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.TextEdit5.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.TextEdit5.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TextEdit5.Properties.DisplayFormat.FormatString = "yyyy/MM/dd"
        Me.TextEdit5.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.TextEdit5.Properties.EditFormat.FormatString = "yyyy/MM/dd"
        Me.TextEdit5.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.TextEdit5.Properties.MaskSettings.Set("MaskType", "yyyy/MM/dd")
        Me.TextEdit5.Properties.ShowWeekNumbers = True
        Me.TextEdit5.Size = New System.Drawing.Size(167, 20)
        Me.TextEdit5.TabIndex = 623
        Me.TextEdit5.TabStop = False
        '
        'LabelControl61
        '
        Me.LabelControl61.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl61.Location = New System.Drawing.Point(5, 55)
        Me.LabelControl61.Name = "LabelControl61"
        Me.LabelControl61.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl61.TabIndex = 637
        Me.LabelControl61.Text = "Cliente:"
        '
        'EntryEditForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(714, 508)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "EntryEditForm2"
        Me.Text = "EntryEditForm2"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchKlantInfo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditHidden.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelControl60.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelControl60.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit5.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TextEdit6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents OpenFileAttachment As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl64 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchKlantInfo As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LookUpEditStatus As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SimpleButtonFiles As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl58 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditHidden As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl35 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl60 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit5 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl61 As DevExpress.XtraEditors.LabelControl
End Class
