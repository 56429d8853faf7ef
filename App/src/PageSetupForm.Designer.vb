<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PageSetupForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PageSetupForm))
        Me.FileGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FileLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FileNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ParametersGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ComputePageHeightButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MarginRightEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.MarginRightLabel = New System.Windows.Forms.Label()
        Me.MarginLeftEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.MarginLeftLabel = New System.Windows.Forms.Label()
        Me.MarginBottomEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.MarginBottomLabel = New System.Windows.Forms.Label()
        Me.MarginTopEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.MarginTopLabel = New System.Windows.Forms.Label()
        Me.PageHeightEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.PageHeightLabel = New System.Windows.Forms.Label()
        Me.PageWidthEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.PageWidthLabel = New System.Windows.Forms.Label()
        Me.DetailHeightEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.DetailHeightLabel = New System.Windows.Forms.Label()
        Me.PagesGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PagesLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PagesComboBox = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.PageOffsetEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.PageOffsetLabel = New System.Windows.Forms.Label()
        Me.ColumnsEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.ColumnsLabel = New System.Windows.Forms.Label()
        Me.LoadReportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.HelpButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ClearCacheButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        CType(Me.FileGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FileGroup.SuspendLayout()
        CType(Me.FileNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ParametersGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ParametersGroup.SuspendLayout()
        CType(Me.MarginRightEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MarginLeftEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MarginBottomEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MarginTopEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PageHeightEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PageWidthEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailHeightEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PagesGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PagesGroup.SuspendLayout()
        CType(Me.PagesComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PageOffsetEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColumnsEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FileGroup
        '
        Me.FileGroup.Controls.Add(Me.FileLabel)
        Me.FileGroup.Controls.Add(Me.FileNameEdit)
        Me.FileGroup.Controls.Add(Me.BrowseButton)
        Me.FileGroup.Location = New System.Drawing.Point(381, 8)
        Me.FileGroup.Name = "GroupControl6"
        Me.FileGroup.Size = New System.Drawing.Size(414, 70)
        Me.FileGroup.TabIndex = 17
        Me.FileGroup.Text = "Directorio de archivos de impresión"
        '
        'FileLabel
        '
        Me.FileLabel.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.FileLabel.Location = New System.Drawing.Point(5, 25)
        Me.FileLabel.Name = "LabelControl10"
        Me.FileLabel.Size = New System.Drawing.Size(124, 13)
        Me.FileLabel.TabIndex = 269
        Me.FileLabel.Text = "Directorio de salida"
        '
        'FileNameEdit
        '
        Me.FileNameEdit.Location = New System.Drawing.Point(5, 44)
        Me.FileNameEdit.Name = "txt_outputDir"
        Me.FileNameEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FileNameEdit.Size = New System.Drawing.Size(378, 20)
        Me.FileNameEdit.TabIndex = 267
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(386, 44)
        Me.BrowseButton.Name = "bt_selectFolder"
        Me.BrowseButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseButton.TabIndex = 268
        Me.BrowseButton.Text = "..."
        '
        'PrintButton
        '
        Me.PrintButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PrintButton.Appearance.Options.UseFont = True
        Me.PrintButton.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintButton.Location = New System.Drawing.Point(477, 282)
        Me.PrintButton.Name = "btPrintTool"
        Me.PrintButton.Size = New System.Drawing.Size(160, 31)
        Me.PrintButton.TabIndex = 18
        Me.PrintButton.Text = "&Imprimir"
        '
        'ParametersGroup
        '
        Me.ParametersGroup.Controls.Add(Me.ComputePageHeightButton)
        Me.ParametersGroup.Controls.Add(Me.MarginRightEdit)
        Me.ParametersGroup.Controls.Add(Me.MarginRightLabel)
        Me.ParametersGroup.Controls.Add(Me.MarginLeftEdit)
        Me.ParametersGroup.Controls.Add(Me.MarginLeftLabel)
        Me.ParametersGroup.Controls.Add(Me.MarginBottomEdit)
        Me.ParametersGroup.Controls.Add(Me.MarginBottomLabel)
        Me.ParametersGroup.Controls.Add(Me.MarginTopEdit)
        Me.ParametersGroup.Controls.Add(Me.MarginTopLabel)
        Me.ParametersGroup.Controls.Add(Me.PageHeightEdit)
        Me.ParametersGroup.Controls.Add(Me.PageHeightLabel)
        Me.ParametersGroup.Controls.Add(Me.PageWidthEdit)
        Me.ParametersGroup.Controls.Add(Me.PageWidthLabel)
        Me.ParametersGroup.Location = New System.Drawing.Point(123, 118)
        Me.ParametersGroup.Name = "GroupControl1"
        Me.ParametersGroup.Size = New System.Drawing.Size(516, 158)
        Me.ParametersGroup.TabIndex = 19
        Me.ParametersGroup.Text = "Página"
        '
        'ComputePageHeightButton
        '
        Me.ComputePageHeightButton.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.ComputePageHeightButton.Location = New System.Drawing.Point(395, 24)
        Me.ComputePageHeightButton.Name = "bt_computeHeight"
        Me.ComputePageHeightButton.Size = New System.Drawing.Size(119, 20)
        Me.ComputePageHeightButton.TabIndex = 302
        Me.ComputePageHeightButton.Text = "Calcular altura"
        '
        'MarginRightEdit
        '
        Me.MarginRightEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.MarginRightEdit.Location = New System.Drawing.Point(389, 87)
        Me.MarginRightEdit.Name = "sm_defaultPageHeight"
        Me.MarginRightEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.MarginRightEdit.Properties.Mask.EditMask = "N00"
        Me.MarginRightEdit.Size = New System.Drawing.Size(65, 20)
        Me.MarginRightEdit.TabIndex = 296
        '
        'MarginRightLabel
        '
        Me.MarginRightLabel.AutoSize = True
        Me.MarginRightLabel.Location = New System.Drawing.Point(351, 90)
        Me.MarginRightLabel.Name = "Label3"
        Me.MarginRightLabel.Size = New System.Drawing.Size(32, 13)
        Me.MarginRightLabel.TabIndex = 295
        Me.MarginRightLabel.Text = "Derecho :"
        '
        'MarginLeftEdit
        '
        Me.MarginLeftEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.MarginLeftEdit.Location = New System.Drawing.Point(90, 87)
        Me.MarginLeftEdit.Name = "sm_leftMargin"
        Me.MarginLeftEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.MarginLeftEdit.Properties.Mask.EditMask = "N00"
        Me.MarginLeftEdit.Size = New System.Drawing.Size(65, 20)
        Me.MarginLeftEdit.TabIndex = 294
        '
        'MarginLeftLabel
        '
        Me.MarginLeftLabel.AutoSize = True
        Me.MarginLeftLabel.Location = New System.Drawing.Point(34, 90)
        Me.MarginLeftLabel.Name = "Label23"
        Me.MarginLeftLabel.Size = New System.Drawing.Size(50, 13)
        Me.MarginLeftLabel.TabIndex = 293
        Me.MarginLeftLabel.Text = "Izquierdo :"
        '
        'MarginBottomEdit
        '
        Me.MarginBottomEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.MarginBottomEdit.Location = New System.Drawing.Point(259, 125)
        Me.MarginBottomEdit.Name = "sm_bottomMargin"
        Me.MarginBottomEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.MarginBottomEdit.Properties.Mask.EditMask = "N00"
        Me.MarginBottomEdit.Size = New System.Drawing.Size(65, 20)
        Me.MarginBottomEdit.TabIndex = 292
        '
        'MarginBottomLabel
        '
        Me.MarginBottomLabel.AutoSize = True
        Me.MarginBottomLabel.Location = New System.Drawing.Point(169, 128)
        Me.MarginBottomLabel.Name = "Label4"
        Me.MarginBottomLabel.Size = New System.Drawing.Size(82, 13)
        Me.MarginBottomLabel.TabIndex = 291
        Me.MarginBottomLabel.Text = "Margen inferior :"
        '
        'MarginTopEdit
        '
        Me.MarginTopEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.MarginTopEdit.Location = New System.Drawing.Point(259, 50)
        Me.MarginTopEdit.Name = "sm_topMargin"
        Me.MarginTopEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.MarginTopEdit.Properties.Mask.EditMask = "N00"
        Me.MarginTopEdit.Size = New System.Drawing.Size(65, 20)
        Me.MarginTopEdit.TabIndex = 286
        '
        'MarginTopLabel
        '
        Me.MarginTopLabel.AutoSize = True
        Me.MarginTopLabel.Location = New System.Drawing.Point(169, 53)
        Me.MarginTopLabel.Name = "Label17"
        Me.MarginTopLabel.Size = New System.Drawing.Size(84, 13)
        Me.MarginTopLabel.TabIndex = 285
        Me.MarginTopLabel.Text = "Margen superior :"
        '
        'PageHeightEdit
        '
        Me.PageHeightEdit.EditValue = New Decimal(New Integer() {310, 0, 0, 0})
        Me.PageHeightEdit.Location = New System.Drawing.Point(324, 24)
        Me.PageHeightEdit.Name = "sm_pageHeight"
        Me.PageHeightEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.PageHeightEdit.Properties.Mask.EditMask = "N00"
        Me.PageHeightEdit.Size = New System.Drawing.Size(65, 20)
        Me.PageHeightEdit.TabIndex = 284
        '
        'PageHeightLabel
        '
        Me.PageHeightLabel.AutoSize = True
        Me.PageHeightLabel.Location = New System.Drawing.Point(279, 27)
        Me.PageHeightLabel.Name = "Label2"
        Me.PageHeightLabel.Size = New System.Drawing.Size(34, 13)
        Me.PageHeightLabel.TabIndex = 283
        Me.PageHeightLabel.Text = "Altura"
        '
        'PageWidthEdit
        '
        Me.PageWidthEdit.EditValue = New Decimal(New Integer() {800, 0, 0, 0})
        Me.PageWidthEdit.Location = New System.Drawing.Point(188, 24)
        Me.PageWidthEdit.Name = "sm_defaultPageWidth"
        Me.PageWidthEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.PageWidthEdit.Properties.Mask.EditMask = "N00"
        Me.PageWidthEdit.Size = New System.Drawing.Size(65, 20)
        Me.PageWidthEdit.TabIndex = 282
        '
        'PageWidthLabel
        '
        Me.PageWidthLabel.AutoSize = True
        Me.PageWidthLabel.Location = New System.Drawing.Point(129, 27)
        Me.PageWidthLabel.Name = "Label1"
        Me.PageWidthLabel.Size = New System.Drawing.Size(42, 13)
        Me.PageWidthLabel.TabIndex = 281
        Me.PageWidthLabel.Text = "Página:"
        '
        'DetailHeightEdit
        '
        Me.DetailHeightEdit.EditValue = New Decimal(New Integer() {310, 0, 0, 0})
        Me.DetailHeightEdit.Location = New System.Drawing.Point(382, 291)
        Me.DetailHeightEdit.Name = "sm_rightMargin"
        Me.DetailHeightEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DetailHeightEdit.Properties.Mask.EditMask = "N00"
        Me.DetailHeightEdit.Size = New System.Drawing.Size(65, 20)
        Me.DetailHeightEdit.TabIndex = 290
        '
        'DetailHeightLabel
        '
        Me.DetailHeightLabel.AutoSize = True
        Me.DetailHeightLabel.Location = New System.Drawing.Point(273, 294)
        Me.DetailHeightLabel.Name = "Label27"
        Me.DetailHeightLabel.Size = New System.Drawing.Size(101, 13)
        Me.DetailHeightLabel.TabIndex = 289
        Me.DetailHeightLabel.Text = "Margen Izquierdo :"
        '
        'PagesGroup
        '
        Me.PagesGroup.Controls.Add(Me.PagesLabel)
        Me.PagesGroup.Controls.Add(Me.PagesComboBox)
        Me.PagesGroup.Location = New System.Drawing.Point(2, 8)
        Me.PagesGroup.Name = "GroupControl5"
        Me.PagesGroup.Size = New System.Drawing.Size(373, 70)
        Me.PagesGroup.TabIndex = 20
        Me.PagesGroup.Text = "Tienda"
        '
        'PagesLabel
        '
        Me.PagesLabel.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.PagesLabel.Location = New System.Drawing.Point(10, 26)
        Me.PagesLabel.Name = "LabelControl4"
        Me.PagesLabel.Size = New System.Drawing.Size(39, 13)
        Me.PagesLabel.TabIndex = 100
        Me.PagesLabel.Text = "&Tiendas"
        '
        'PagesComboBox
        '
        Me.PagesComboBox.Location = New System.Drawing.Point(5, 42)
        Me.PagesComboBox.Name = "Cmb_Tiendas_"
        Me.PagesComboBox.Properties.AllowMultiSelect = True
        Me.PagesComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.PagesComboBox.Properties.DropDownRows = 14
        Me.PagesComboBox.Properties.SelectAllItemCaption = "&Seleccione todos"
        Me.PagesComboBox.Size = New System.Drawing.Size(363, 20)
        Me.PagesComboBox.TabIndex = 99
        '
        'PageOffsetEdit
        '
        Me.PageOffsetEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.PageOffsetEdit.Location = New System.Drawing.Point(123, 84)
        Me.PageOffsetEdit.Name = "mp_rowsPerTable"
        Me.PageOffsetEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.PageOffsetEdit.Properties.Mask.EditMask = "N00"
        Me.PageOffsetEdit.Size = New System.Drawing.Size(51, 20)
        Me.PageOffsetEdit.TabIndex = 298
        '
        'PageOffsetLabel
        '
        Me.PageOffsetLabel.AutoSize = True
        Me.PageOffsetLabel.Location = New System.Drawing.Point(21, 87)
        Me.PageOffsetLabel.Name = "Label7"
        Me.PageOffsetLabel.Size = New System.Drawing.Size(87, 13)
        Me.PageOffsetLabel.TabIndex = 297
        Me.PageOffsetLabel.Text = "Items por página :"
        '
        'ColumnsEdit
        '
        Me.ColumnsEdit.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ColumnsEdit.Location = New System.Drawing.Point(329, 84)
        Me.ColumnsEdit.Name = "mp_tablesPerRow"
        Me.ColumnsEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ColumnsEdit.Properties.Mask.EditMask = "N00"
        Me.ColumnsEdit.Size = New System.Drawing.Size(41, 20)
        Me.ColumnsEdit.TabIndex = 300
        '
        'ColumnsLabel
        '
        Me.ColumnsLabel.AutoSize = True
        Me.ColumnsLabel.Location = New System.Drawing.Point(283, 87)
        Me.ColumnsLabel.Name = "Label5"
        Me.ColumnsLabel.Size = New System.Drawing.Size(40, 13)
        Me.ColumnsLabel.TabIndex = 299
        Me.ColumnsLabel.Text = "Filas  :"
        '
        'LoadReportButton
        '
        Me.LoadReportButton.ImageOptions.Image = ImageResources.GetBitmap603()
        Me.LoadReportButton.Location = New System.Drawing.Point(415, 83)
        Me.LoadReportButton.Name = "mp_defaultAmountOfTables"
        Me.LoadReportButton.Size = New System.Drawing.Size(222, 28)
        Me.LoadReportButton.TabIndex = 301
        Me.LoadReportButton.Text = "aplicar a todas las tiendas"
        '
        'HelpButton
        '
        Me.HelpButton.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.HelpButton.Location = New System.Drawing.Point(740, 84)
        Me.HelpButton.Name = "Label6"
        Me.HelpButton.Size = New System.Drawing.Size(24, 25)
        Me.HelpButton.TabIndex = 302
        '
        'ClearCacheButton
        '
        Me.ClearCacheButton.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.ClearCacheButton.Location = New System.Drawing.Point(126, 282)
        Me.ClearCacheButton.Name = "ImageComboBoxEdit1"
        Me.ClearCacheButton.Size = New System.Drawing.Size(118, 31)
        Me.ClearCacheButton.TabIndex = 303
        Me.ClearCacheButton.Text = "Generar archivos"
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(2, 323)
        Me.ProgressBar.Name = "BT_Previsualizar"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(800, 25)
        Me.ProgressBar.TabIndex = 304
        '
        'PageSetupForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(807, 353)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.ClearCacheButton)
        Me.Controls.Add(Me.HelpButton)
        Me.Controls.Add(Me.LoadReportButton)
        Me.Controls.Add(Me.PageOffsetEdit)
        Me.Controls.Add(Me.PageOffsetLabel)
        Me.Controls.Add(Me.ColumnsEdit)
        Me.Controls.Add(Me.ColumnsLabel)
        Me.Controls.Add(Me.PagesGroup)
        Me.Controls.Add(Me.ParametersGroup)
        Me.Controls.Add(Me.DetailHeightEdit)
        Me.Controls.Add(Me.DetailHeightLabel)
        Me.Controls.Add(Me.PrintButton)
        Me.Controls.Add(Me.FileGroup)
        Me.IconOptions.Icon = CType(resources.GetObject("$this.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "PageSetupForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Impresión de precios Clearance"
        CType(Me.FileGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FileGroup.ResumeLayout(False)
        Me.FileGroup.PerformLayout()
        CType(Me.FileNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ParametersGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ParametersGroup.ResumeLayout(False)
        Me.ParametersGroup.PerformLayout()
        CType(Me.MarginRightEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MarginLeftEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MarginBottomEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MarginTopEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PageHeightEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PageWidthEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailHeightEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PagesGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PagesGroup.ResumeLayout(False)
        Me.PagesGroup.PerformLayout()
        CType(Me.PagesComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PageOffsetEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColumnsEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FileGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FileLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FileNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ParametersGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PageHeightEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents PageHeightLabel As System.Windows.Forms.Label
    Friend WithEvents PageWidthEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents PageWidthLabel As System.Windows.Forms.Label
    Friend WithEvents MarginBottomEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents MarginBottomLabel As System.Windows.Forms.Label
    Friend WithEvents DetailHeightEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents DetailHeightLabel As System.Windows.Forms.Label
    Friend WithEvents MarginTopEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents MarginTopLabel As System.Windows.Forms.Label
    Friend WithEvents MarginRightEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents MarginRightLabel As System.Windows.Forms.Label
    Friend WithEvents MarginLeftEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents MarginLeftLabel As System.Windows.Forms.Label
    Friend WithEvents PagesGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PagesLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PagesComboBox As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents PageOffsetEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents PageOffsetLabel As System.Windows.Forms.Label
    Friend WithEvents ColumnsEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents ColumnsLabel As System.Windows.Forms.Label
    Friend WithEvents LoadReportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ComputePageHeightButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HelpButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ClearCacheButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
End Class
