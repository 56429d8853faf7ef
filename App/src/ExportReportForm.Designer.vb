<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExportReportForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExportReportForm))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DateEditA = New DevExpress.XtraEditors.DateEdit()
        Me.DateEditZ = New DevExpress.XtraEditors.DateEdit()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.BtnAddress = New DevExpress.XtraEditors.LabelControl()
        Me.DeXmlFilePath = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.BtnPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.GridExport = New DevExpress.XtraGrid.GridControl()
        Me.GridViewExport = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl3 = New DevExpress.XtraGrid.GridControl()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControlExport = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl6 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl5 = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControlXml = New DevExpress.XtraEditors.GroupControl()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControlXml1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewXml1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridControlXml2 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewXml2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.DateEditA.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditZ.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.DeXmlFilePath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControlExport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlExport.SuspendLayout()
        CType(Me.GroupControlXml, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlXml.SuspendLayout()
        CType(Me.GridControlXml1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewXml1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlXml2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewXml2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.Label2)
        Me.GroupControl1.Controls.Add(Me.Label1)
        Me.GroupControl1.Controls.Add(Me.DateEditA)
        Me.GroupControl1.Controls.Add(Me.DateEditZ)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 12)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(162, 75)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Text = "Periodo Competenza"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 13)
        Me.Label2.TabIndex = 97
        Me.Label2.Text = "Data "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(26, 13)
        Me.Label1.TabIndex = 94
        Me.Label1.Text = "Data"
        '
        'DateEditA
        '
        Me.DateEditA.EditValue = Nothing
        Me.DateEditA.Location = New System.Drawing.Point(52, 51)
        Me.DateEditA.Name = "DateEditA"
        Me.DateEditA.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.DateEditA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditA.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.DateEditA.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEditA.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.DateEditA.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEditA.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.DateEditA.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DateEditA.Properties.ShowWeekNumbers = True
        Me.DateEditA.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEditA.Size = New System.Drawing.Size(85, 20)
        Me.DateEditA.TabIndex = 96
        Me.DateEditA.TabStop = False
        '
        'DateEditZ
        '
        Me.DateEditZ.EditValue = Nothing
        Me.DateEditZ.Location = New System.Drawing.Point(52, 25)
        Me.DateEditZ.Name = "DateEditZ"
        Me.DateEditZ.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.DateEditZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditZ.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.DateEditZ.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEditZ.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.DateEditZ.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEditZ.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.DateEditZ.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DateEditZ.Properties.ShowWeekNumbers = True
        Me.DateEditZ.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEditZ.Size = New System.Drawing.Size(85, 20)
        Me.DateEditZ.TabIndex = 95
        Me.DateEditZ.TabStop = False
        '
        'GroupControl4
        '
        Me.GroupControl4.Controls.Add(Me.BtnAddress)
        Me.GroupControl4.Controls.Add(Me.DeXmlFilePath)
        Me.GroupControl4.Controls.Add(Me.SimpleButton1)
        Me.GroupControl4.Controls.Add(Me.TextEdit1)
        Me.GroupControl4.Controls.Add(Me.LabelControl1)
        Me.GroupControl4.Location = New System.Drawing.Point(180, 12)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(402, 75)
        Me.GroupControl4.TabIndex = 527
        Me.GroupControl4.Text = ".I.V.A."
        '
        'BtnAddress
        '
        Me.BtnAddress.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.BtnAddress.Location = New System.Drawing.Point(153, 27)
        Me.BtnAddress.Name = "BtnAddress"
        Me.BtnAddress.Size = New System.Drawing.Size(128, 13)
        Me.BtnAddress.TabIndex = 545
        Me.BtnAddress.Text = "Percorso XML"
        '
        'DeXmlFilePath
        '
        Me.DeXmlFilePath.Location = New System.Drawing.Point(287, 24)
        Me.DeXmlFilePath.Name = "DeXmlFilePath"
        Me.DeXmlFilePath.Size = New System.Drawing.Size(67, 20)
        Me.DeXmlFilePath.TabIndex = 544
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(354, 47)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(22, 20)
        Me.SimpleButton1.TabIndex = 137
        Me.SimpleButton1.Text = "...."
        Me.SimpleButton1.ToolTip = "Seleziona Percorso Esportazione File XML"
        '
        'TextEdit1
        '
        Me.TextEdit1.Location = New System.Drawing.Point(14, 47)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Size = New System.Drawing.Size(340, 20)
        Me.TextEdit1.TabIndex = 136
        '
        'LabelControl1
        '
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(14, 28)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl1.TabIndex = 135
        Me.LabelControl1.Text = "Percorso XML"
        '
        'BtnPreview
        '
        Me.BtnPreview.Image = ImageResources.LoadBitmap094()
        Me.BtnPreview.Location = New System.Drawing.Point(588, 52)
        Me.BtnPreview.Name = "BtnPreview"
        Me.BtnPreview.Size = New System.Drawing.Size(145, 31)
        Me.BtnPreview.TabIndex = 528
        Me.BtnPreview.Text = "Stampa Griglia"
        '
        'GridExport
        '
        Me.GridExport.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridExport.Location = New System.Drawing.Point(5, 42)
        Me.GridExport.MainView = Me.GridViewExport
        Me.GridExport.Name = "GridExport"
        Me.GridExport.Size = New System.Drawing.Size(749, 164)
        Me.GridExport.TabIndex = 535
        Me.GridExport.UseEmbeddedNavigator = True
        Me.GridExport.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewExport})
        '
        'GridViewExport
        '
        Me.GridViewExport.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridViewExport.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.GridViewExport.Appearance.GroupRow.Options.UseFont = True
        Me.GridViewExport.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridViewExport.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridViewExport.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridViewExport.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewExport.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewExport.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridViewExport.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridViewExport.Appearance.Row.Options.UseFont = True
        Me.GridViewExport.ColumnPanelRowHeight = 10
        Me.GridViewExport.GridControl = Me.GridExport
        Me.GridViewExport.IndicatorWidth = 35
        Me.GridViewExport.Name = "GridViewExport"
        Me.GridViewExport.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewExport.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewExport.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridViewExport.OptionsSelection.MultiSelect = True
        Me.GridViewExport.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewExport.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewExport.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridViewExport.OptionsView.RowAutoHeight = True
        Me.GridViewExport.OptionsView.ShowAutoFilterRow = True
        Me.GridViewExport.OptionsView.ShowGroupPanel = False
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Image = ImageResources.GetBitmap1164()
        Me.SimpleButton2.Location = New System.Drawing.Point(588, 12)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(145, 27)
        Me.SimpleButton2.TabIndex = 536
        Me.SimpleButton2.TabStop = False
        Me.SimpleButton2.Tag = "ReportSDA.OreEsteseReport.rep"
        Me.SimpleButton2.Text = "Stampa Totali"
        '
        'GridControl3
        '
        Me.GridControl3.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl3.Location = New System.Drawing.Point(5, 227)
        Me.GridControl3.MainView = Me.GridView3
        Me.GridControl3.Name = "GridControl3"
        Me.GridControl3.Size = New System.Drawing.Size(374, 81)
        Me.GridControl3.TabIndex = 537
        Me.GridControl3.UseEmbeddedNavigator = True
        Me.GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3})
        '
        'GridView3
        '
        Me.GridView3.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView3.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.GridView3.Appearance.GroupRow.Options.UseFont = True
        Me.GridView3.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView3.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView3.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView3.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView3.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView3.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView3.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView3.Appearance.Row.Options.UseFont = True
        Me.GridView3.ColumnPanelRowHeight = 10
        Me.GridView3.GridControl = Me.GridControl3
        Me.GridView3.IndicatorWidth = 35
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView3.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView3.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView3.OptionsSelection.MultiSelect = True
        Me.GridView3.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView3.OptionsView.EnableAppearanceOddRow = True
        Me.GridView3.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView3.OptionsView.RowAutoHeight = True
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'GridControl2
        '
        Me.GridControl2.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl2.Location = New System.Drawing.Point(385, 227)
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New System.Drawing.Size(369, 81)
        Me.GridControl2.TabIndex = 538
        Me.GridControl2.UseEmbeddedNavigator = True
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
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
        Me.GridView2.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView2.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView2.Appearance.Row.Options.UseFont = True
        Me.GridView2.ColumnPanelRowHeight = 10
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.IndicatorWidth = 35
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView2.OptionsSelection.MultiSelect = True
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView2.OptionsView.RowAutoHeight = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl3.Location = New System.Drawing.Point(7, 23)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl3.TabIndex = 539
        Me.LabelControl3.Text = "Gestione"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl2.Location = New System.Drawing.Point(7, 208)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(35, 13)
        Me.LabelControl2.TabIndex = 540
        Me.LabelControl2.Text = "Totale"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl4.Location = New System.Drawing.Point(385, 210)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(98, 13)
        Me.LabelControl4.TabIndex = 541
        Me.LabelControl4.Text = "Totale Imponibili Iva"
        '
        'GroupControlExport
        '
        Me.GroupControlExport.Controls.Add(Me.LabelControl7)
        Me.GroupControlExport.Controls.Add(Me.LabelControl6)
        Me.GroupControlExport.Controls.Add(Me.LabelControl5)
        Me.GroupControlExport.Controls.Add(Me.GridExport)
        Me.GroupControlExport.Controls.Add(Me.LabelControl4)
        Me.GroupControlExport.Controls.Add(Me.GridControl3)
        Me.GroupControlExport.Controls.Add(Me.LabelControl2)
        Me.GroupControlExport.Controls.Add(Me.GridControl2)
        Me.GroupControlExport.Controls.Add(Me.LabelControl3)
        Me.GroupControlExport.Location = New System.Drawing.Point(12, 96)
        Me.GroupControlExport.Name = "GroupControlExport"
        Me.GroupControlExport.Size = New System.Drawing.Size(761, 315)
        Me.GroupControlExport.TabIndex = 542
        Me.GroupControlExport.Text = "Competenza operazioni"
        '
        'LabelControl7
        '
        Me.LabelControl7.Image = ImageResources.LoadBitmap058()
        Me.LabelControl7.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.LabelControl7.Location = New System.Drawing.Point(520, 208)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(24, 19)
        Me.LabelControl7.TabIndex = 547
        Me.LabelControl7.ToolTip = "Test Data Corrente"
        '
        'LabelControl6
        '
        Me.LabelControl6.Image = ImageResources.LoadBitmap058()
        Me.LabelControl6.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.LabelControl6.Location = New System.Drawing.Point(90, 208)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(24, 19)
        Me.LabelControl6.TabIndex = 546
        Me.LabelControl6.ToolTip = "Test Data Corrente"
        '
        'LabelControl5
        '
        Me.LabelControl5.Image = ImageResources.LoadBitmap058()
        Me.LabelControl5.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.LabelControl5.Location = New System.Drawing.Point(90, 21)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(24, 19)
        Me.LabelControl5.TabIndex = 545
        Me.LabelControl5.ToolTip = "Test Data Corrente"
        '
        'GroupControlXml
        '
        Me.GroupControlXml.Controls.Add(Me.SimpleButton4)
        Me.GroupControlXml.Controls.Add(Me.SimpleButton3)
        Me.GroupControlXml.Controls.Add(Me.GridControlXml1)
        Me.GroupControlXml.Controls.Add(Me.GridControlXml2)
        Me.GroupControlXml.Controls.Add(Me.LabelControl9)
        Me.GroupControlXml.Controls.Add(Me.LabelControl8)
        Me.GroupControlXml.Location = New System.Drawing.Point(12, 417)
        Me.GroupControlXml.Name = "GroupControlXml"
        Me.GroupControlXml.Size = New System.Drawing.Size(761, 315)
        Me.GroupControlXml.TabIndex = 543
        Me.GroupControlXml.Text = "Documenti"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Image = ImageResources.LoadBitmap058()
        Me.SimpleButton4.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SimpleButton4.Location = New System.Drawing.Point(90, 208)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(24, 19)
        Me.SimpleButton4.TabIndex = 546
        Me.SimpleButton4.ToolTip = "Test Data Corrente"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Image = ImageResources.LoadBitmap058()
        Me.SimpleButton3.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SimpleButton3.Location = New System.Drawing.Point(90, 21)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(24, 19)
        Me.SimpleButton3.TabIndex = 545
        Me.SimpleButton3.ToolTip = "Test Data Corrente"
        '
        'GridControlXml1
        '
        Me.GridControlXml1.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControlXml1.Location = New System.Drawing.Point(5, 40)
        Me.GridControlXml1.MainView = Me.GridViewXml1
        Me.GridControlXml1.Name = "GridControlXml1"
        Me.GridControlXml1.Size = New System.Drawing.Size(749, 166)
        Me.GridControlXml1.TabIndex = 535
        Me.GridControlXml1.UseEmbeddedNavigator = True
        Me.GridControlXml1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewXml1})
        '
        'GridViewXml1
        '
        Me.GridViewXml1.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridViewXml1.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.GridViewXml1.Appearance.GroupRow.Options.UseFont = True
        Me.GridViewXml1.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridViewXml1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridViewXml1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridViewXml1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewXml1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewXml1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridViewXml1.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridViewXml1.Appearance.Row.Options.UseFont = True
        Me.GridViewXml1.ColumnPanelRowHeight = 10
        Me.GridViewXml1.GridControl = Me.GridControlXml1
        Me.GridViewXml1.IndicatorWidth = 35
        Me.GridViewXml1.Name = "GridViewXml1"
        Me.GridViewXml1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewXml1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewXml1.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridViewXml1.OptionsSelection.MultiSelect = True
        Me.GridViewXml1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewXml1.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewXml1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridViewXml1.OptionsView.RowAutoHeight = True
        Me.GridViewXml1.OptionsView.ShowAutoFilterRow = True
        Me.GridViewXml1.OptionsView.ShowGroupPanel = False
        '
        'GridControlXml2
        '
        Me.GridControlXml2.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControlXml2.Location = New System.Drawing.Point(5, 227)
        Me.GridControlXml2.MainView = Me.GridViewXml2
        Me.GridControlXml2.Name = "GridControlXml2"
        Me.GridControlXml2.Size = New System.Drawing.Size(749, 81)
        Me.GridControlXml2.TabIndex = 537
        Me.GridControlXml2.UseEmbeddedNavigator = True
        Me.GridControlXml2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewXml2})
        '
        'GridViewXml2
        '
        Me.GridViewXml2.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridViewXml2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.GridViewXml2.Appearance.GroupRow.Options.UseFont = True
        Me.GridViewXml2.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridViewXml2.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridViewXml2.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridViewXml2.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewXml2.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewXml2.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridViewXml2.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridViewXml2.Appearance.Row.Options.UseFont = True
        Me.GridViewXml2.ColumnPanelRowHeight = 10
        Me.GridViewXml2.GridControl = Me.GridControlXml2
        Me.GridViewXml2.IndicatorWidth = 35
        Me.GridViewXml2.Name = "GridViewXml2"
        Me.GridViewXml2.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewXml2.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewXml2.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridViewXml2.OptionsSelection.MultiSelect = True
        Me.GridViewXml2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewXml2.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewXml2.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridViewXml2.OptionsView.RowAutoHeight = True
        Me.GridViewXml2.OptionsView.ShowGroupPanel = False
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl9.Location = New System.Drawing.Point(7, 208)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(35, 13)
        Me.LabelControl9.TabIndex = 540
        Me.LabelControl9.Text = "Totale"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl8.Location = New System.Drawing.Point(7, 23)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl8.TabIndex = 539
        Me.LabelControl8.Text = "Gestione"
        '
        'SimpleButton7
        '
        Me.SimpleButton7.Image = ImageResources.GetBitmap49()
        Me.SimpleButton7.Location = New System.Drawing.Point(739, 59)
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.Size = New System.Drawing.Size(24, 20)
        Me.SimpleButton7.TabIndex = 544
        '
        'ExportReportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 738)
        Me.Controls.Add(Me.SimpleButton7)
        Me.Controls.Add(Me.GroupControlXml)
        Me.Controls.Add(Me.GroupControlExport)
        Me.Controls.Add(Me.SimpleButton2)
        Me.Controls.Add(Me.BtnPreview)
        Me.Controls.Add(Me.GroupControl4)
        Me.Controls.Add(Me.GroupControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ExportReportForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Formato PA"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.DateEditA.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditZ.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.DeXmlFilePath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControlExport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControlExport.ResumeLayout(False)
        Me.GroupControlExport.PerformLayout()
        CType(Me.GroupControlXml, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControlXml.ResumeLayout(False)
        Me.GroupControlXml.PerformLayout()
        CType(Me.GridControlXml1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewXml1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlXml2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewXml2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DateEditA As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateEditZ As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridExport As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewExport As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl3 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControlExport As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControlXml As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridControlXml1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewXml1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControlXml2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewXml2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnAddress As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DeXmlFilePath As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButton7 As DevExpress.XtraEditors.SimpleButton
End Class
