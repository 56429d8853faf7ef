<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DateRangeFilterForm
  Inherits DevExpress.XtraEditors.XtraForm

  'Form, bileşen listesini temizlemek için Dispose'u geçersiz kılar.
  <System.Diagnostics.DebuggerNonUserCode()>
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso Components IsNot Nothing Then Components.Dispose()
    MyBase.Dispose(disposing)
  End Sub

  'Windows Form Designer tarafından gerekli
  Private Components As System.ComponentModel.IContainer

  'NOT: Aşağıdaki yordam Windows Form Tasarımcısı için gerekli
  'Windows Form Tasarımcısı kullanılarak değiştirilebilir.  
  'Kod düzenleyicisini kullanarak bunları değiştirmeyin.
  <System.Diagnostics.DebuggerStepThrough()>
  Private Sub InitializeComponent()
    Me.Components = New System.ComponentModel.Container
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DateRangeFilterForm))
    Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
    Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton
    Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
    Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
    Me.CheckedComboBoxEdit1 = New DevExpress.XtraEditors.CheckedComboBoxEdit
    Me.Label7 = New System.Windows.Forms.Label
    Me.Label6 = New System.Windows.Forms.Label
    Me.TarihBasEdit = New DevExpress.XtraEditors.DateEdit
    Me.TarihBitEdit = New DevExpress.XtraEditors.DateEdit
    Me.GridCrl = New DevExpress.XtraGrid.GridControl
    Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.Components)
    Me.StokKartiGosterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
    Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
    Me.EmirleriGosterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
    CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupControl1.SuspendLayout()
    CType(Me.CheckedComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TarihBasEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TarihBasEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TarihBitEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TarihBitEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GridCrl, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.ContextMenuStrip1.SuspendLayout()
    CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'GroupControl1
    '
    Me.GroupControl1.Controls.Add(Me.SimpleButton2)
    Me.GroupControl1.Controls.Add(Me.SimpleButton1)
    Me.GroupControl1.Controls.Add(Me.LabelControl1)
    Me.GroupControl1.Controls.Add(Me.CheckedComboBoxEdit1)
    Me.GroupControl1.Controls.Add(Me.Label7)
    Me.GroupControl1.Controls.Add(Me.Label6)
    Me.GroupControl1.Controls.Add(Me.TarihBasEdit)
    Me.GroupControl1.Controls.Add(Me.TarihBitEdit)
    Me.GroupControl1.Location = New System.Drawing.Point(3, 12)
    Me.GroupControl1.Name = "GroupControl1"
    Me.GroupControl1.Size = New System.Drawing.Size(595, 80)
    Me.GroupControl1.TabIndex = 1
    Me.GroupControl1.Text = "Arama Kriterleri"
    '
    'SimpleButton2
    '
    Me.SimpleButton2.Location = New System.Drawing.Point(350, 24)
    Me.SimpleButton2.Name = "SimpleButton2"
    Me.SimpleButton2.Size = New System.Drawing.Size(84, 22)
    Me.SimpleButton2.TabIndex = 94
    Me.SimpleButton2.Text = "Bugün"
    '
    'SimpleButton1
    '
    Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.SimpleButton1.Appearance.Options.UseFont = True
    Me.SimpleButton1.ImageOptions.Image = ImageResources.GetBitmap0462()
    Me.SimpleButton1.Location = New System.Drawing.Point(456, 35)
    Me.SimpleButton1.Name = "SimpleButton1"
    Me.SimpleButton1.Size = New System.Drawing.Size(132, 37)
    Me.SimpleButton1.TabIndex = 537
    Me.SimpleButton1.Text = "Arama Yap"
    '
    'LabelControl1
    '
    Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
    Me.LabelControl1.Location = New System.Drawing.Point(132, 33)
    Me.LabelControl1.Name = "LabelControl1"
    Me.LabelControl1.Size = New System.Drawing.Size(115, 13)
    Me.LabelControl1.TabIndex = 97
    Me.LabelControl1.Text = "Doküman Statüsü"
    '
    'CheckedComboBoxEdit1
    '
    Me.CheckedComboBoxEdit1.Location = New System.Drawing.Point(132, 52)
    Me.CheckedComboBoxEdit1.Name = "CheckedComboBoxEdit1"
    Me.CheckedComboBoxEdit1.Properties.AllowMultiSelect = True
    Me.CheckedComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.CheckedComboBoxEdit1.Properties.DropDownRows = 14
    Me.CheckedComboBoxEdit1.Properties.SelectAllItemCaption = "Tümü"
    Me.CheckedComboBoxEdit1.Size = New System.Drawing.Size(302, 20)
    Me.CheckedComboBoxEdit1.TabIndex = 95
    '
    'Label7
    '
    Me.Label7.AutoSize = True
    Me.Label7.Location = New System.Drawing.Point(9, 55)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(28, 13)
    Me.Label7.TabIndex = 93
    Me.Label7.Text = "Bitiş"
    '
    'Label6
    '
    Me.Label6.AutoSize = True
    Me.Label6.Location = New System.Drawing.Point(9, 29)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(26, 13)
    Me.Label6.TabIndex = 90
    Me.Label6.Text = "Baş."
    '
    'TarihBasEdit
    '
    Me.TarihBasEdit.EditValue = Nothing
    Me.TarihBasEdit.Location = New System.Drawing.Point(41, 52)
    Me.TarihBasEdit.Name = "TarihBasEdit"
    Me.TarihBasEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TarihBasEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.TarihBasEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.TarihBasEdit.Properties.DisplayFormat.FormatString = "dd.MM.yyyy - HH:mm"
    Me.TarihBasEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
    Me.TarihBasEdit.Properties.EditFormat.FormatString = "dd.MM.yyyy - HH:mm"
    Me.TarihBasEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
    Me.TarihBasEdit.Properties.Mask.EditMask = "dd.MM.yyyy - HH:mm"
    Me.TarihBasEdit.Properties.Mask.UseMaskAsDisplayFormat = True
    Me.TarihBasEdit.Properties.ShowWeekNumbers = True
    Me.TarihBasEdit.Size = New System.Drawing.Size(85, 20)
    Me.TarihBasEdit.TabIndex = 92
    Me.TarihBasEdit.TabStop = False
    '
    'TarihBitEdit
    '
    Me.TarihBitEdit.EditValue = Nothing
    Me.TarihBitEdit.Location = New System.Drawing.Point(41, 26)
    Me.TarihBitEdit.Name = "TarihBitEdit"
    Me.TarihBitEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.TarihBitEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.TarihBitEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.TarihBitEdit.Properties.DisplayFormat.FormatString = "dd.MM.yyyy - HH:mm"
    Me.TarihBitEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
    Me.TarihBitEdit.Properties.EditFormat.FormatString = "dd.MM.yyyy - HH:mm"
    Me.TarihBitEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
    Me.TarihBitEdit.Properties.Mask.EditMask = "dd.MM.yyyy - HH:mm"
    Me.TarihBitEdit.Properties.Mask.UseMaskAsDisplayFormat = True
    Me.TarihBitEdit.Properties.ShowWeekNumbers = True
    Me.TarihBitEdit.Size = New System.Drawing.Size(85, 20)
    Me.TarihBitEdit.TabIndex = 91
    Me.TarihBitEdit.TabStop = False
    '
    'GridCrl
    '
    Me.GridCrl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.GridCrl.ContextMenuStrip = Me.ContextMenuStrip1
    Me.GridCrl.EmbeddedNavigator.Buttons.Remove.Visible = False
    Me.GridCrl.Location = New System.Drawing.Point(3, 98)
    Me.GridCrl.MainView = Me.GridView2
    Me.GridCrl.Name = "GridCrl"
    Me.GridCrl.Size = New System.Drawing.Size(959, 541)
    Me.GridCrl.TabIndex = 536
    Me.GridCrl.UseEmbeddedNavigator = True
    Me.GridCrl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
    '
    'ContextMenuStrip1
    '
    Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StokKartiGosterToolStripMenuItem, Me.EmirleriGosterToolStripMenuItem})
    Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
    Me.ContextMenuStrip1.Size = New System.Drawing.Size(255, 48)
    '
    'StokKartiGosterToolStripMenuItem
    '
    Me.StokKartiGosterToolStripMenuItem.Image = ImageResources.GetBitmap410()
    Me.StokKartiGosterToolStripMenuItem.Name = "StokKartiGosterToolStripMenuItem"
    Me.StokKartiGosterToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
    Me.StokKartiGosterToolStripMenuItem.Text = "Satır Stok Kartını Göster (CTRL+K)"
    '
    'GridView2
    '
    Me.GridView2.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
    Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
    Me.GridView2.Appearance.GroupRow.Options.UseFont = True
    Me.GridView2.Appearance.GroupRow.Options.UseForeColor = True
    Me.GridView2.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
    Me.GridView2.Appearance.HeaderPanel.Options.UseFont = True
    Me.GridView2.Appearance.HeaderPanel.Options.UseTextOptions = True
    Me.GridView2.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.GridView2.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.GridView2.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
    Me.GridView2.Appearance.Row.Options.UseFont = True
    Me.GridView2.ColumnPanelRowHeight = 45
    Me.GridView2.GridControl = Me.GridCrl
    Me.GridView2.IndicatorWidth = 56
    Me.GridView2.Name = "GridView2"
    Me.GridView2.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
    Me.GridView2.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
    Me.GridView2.OptionsBehavior.Editable = False
    Me.GridView2.OptionsBehavior.[ReadOnly] = True
    Me.GridView2.OptionsNavigation.EnterMoveNextColumn = True
    Me.GridView2.OptionsSelection.MultiSelect = True
    Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
    Me.GridView2.OptionsView.EnableAppearanceOddRow = True
    Me.GridView2.OptionsView.RowAutoHeight = True
    Me.GridView2.OptionsView.ShowAutoFilterRow = True
    Me.GridView2.OptionsView.ShowGroupPanel = False
    '
    'EmirleriGosterToolStripMenuItem
    '
    Me.EmirleriGosterToolStripMenuItem.Image = ImageResources.GetBitmap410()
    Me.EmirleriGosterToolStripMenuItem.Name = "EmirleriGosterToolStripMenuItem"
    Me.EmirleriGosterToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
    Me.EmirleriGosterToolStripMenuItem.Text = "Emirleri Göster (CTRL+E)"
    '
    'DateRangeFilterForm
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(966, 643)
    Me.Controls.Add(Me.GridCrl)
    Me.Controls.Add(Me.GroupControl1)
    Me.IconOptions.Icon = CType(resources.GetObject("DateRangeFilterForm.IconOptions.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.Name = "DateRangeFilterForm"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Üretimden İade"
    CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupControl1.ResumeLayout(False)
    Me.GroupControl1.PerformLayout()
    CType(Me.CheckedComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TarihBasEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TarihBasEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TarihBitEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TarihBitEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GridCrl, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ContextMenuStrip1.ResumeLayout(False)
    CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
  Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents CheckedComboBoxEdit1 As DevExpress.XtraEditors.CheckedComboBoxEdit
  Friend WithEvents Label7 As System.Windows.Forms.Label
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents TarihBasEdit As DevExpress.XtraEditors.DateEdit
  Friend WithEvents TarihBitEdit As DevExpress.XtraEditors.DateEdit
  Friend WithEvents GridCrl As DevExpress.XtraGrid.GridControl
  Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
  Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
  Friend WithEvents StokKartiGosterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents EmirleriGosterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
End Class
