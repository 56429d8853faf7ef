<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CleanupForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CleanupForm))
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.PageTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.MainTab = New DevExpress.XtraTab.XtraTabPage()
        Me.WarningLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.OptionFiveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupHintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OptionElevenCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.StartButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionTwelveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionNineCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionSevenCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionSixCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionTenCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionThreeCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionFourCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionEightCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionTwoCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionOneCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ActionTab = New DevExpress.XtraTab.XtraTabPage()
        Me.ScanButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.FirstMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecondMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.ReportButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PageTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PageTabs.SuspendLayout()
        Me.MainTab.SuspendLayout()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.OptionFiveCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionElevenCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionTwelveCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionNineCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionSevenCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionSixCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionTenCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionThreeCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionFourCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionEightCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionTwoCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionOneCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ActionTab.SuspendLayout()
        Me.ContextMenu.SuspendLayout()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PageTabs
        '
        Me.PageTabs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PageTabs.Location = New System.Drawing.Point(0, 0)
        Me.PageTabs.Name = "PageTabs"
        Me.PageTabs.SelectedTabPage = Me.MainTab
        Me.PageTabs.Size = New System.Drawing.Size(606, 321)
        Me.PageTabs.TabIndex = 64
        Me.PageTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.MainTab, Me.ActionTab})
        '
        'MainTab
        '
        Me.MainTab.Controls.Add(Me.WarningLabel)
        Me.MainTab.Controls.Add(Me.OptionsGroup)
        Me.MainTab.ImageOptions.Image = ImageResources.GetBitmap123()
        Me.MainTab.Name = "MainTab"
        Me.MainTab.Size = New System.Drawing.Size(604, 293)
        Me.MainTab.Text = "Secciones a Liberar"
        '
        'WarningLabel
        '
        Me.WarningLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.WarningLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.WarningLabel.Appearance.Options.UseFont = True
        Me.WarningLabel.Appearance.Options.UseForeColor = True
        Me.WarningLabel.Appearance.Options.UseTextOptions = True
        Me.WarningLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.WarningLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.WarningLabel.Location = New System.Drawing.Point(25, 263)
        Me.WarningLabel.Name = "WarningLabel"
        Me.WarningLabel.Size = New System.Drawing.Size(554, 19)
        Me.WarningLabel.TabIndex = 67
        Me.WarningLabel.Text = "NECESITAS LICENCIA DE SERVICIOS ADICIONALES"
        Me.WarningLabel.Visible = False
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionsGroup.Controls.Add(Me.OptionFiveCheck)
        Me.OptionsGroup.Controls.Add(Me.GroupHintLabel)
        Me.OptionsGroup.Controls.Add(Me.OptionElevenCheck)
        Me.OptionsGroup.Controls.Add(Me.StartButton)
        Me.OptionsGroup.Controls.Add(Me.OptionTwelveCheck)
        Me.OptionsGroup.Controls.Add(Me.OptionNineCheck)
        Me.OptionsGroup.Controls.Add(Me.OptionSevenCheck)
        Me.OptionsGroup.Controls.Add(Me.OptionSixCheck)
        Me.OptionsGroup.Controls.Add(Me.OptionTenCheck)
        Me.OptionsGroup.Controls.Add(Me.OptionThreeCheck)
        Me.OptionsGroup.Controls.Add(Me.OptionFourCheck)
        Me.OptionsGroup.Controls.Add(Me.OptionEightCheck)
        Me.OptionsGroup.Controls.Add(Me.OptionTwoCheck)
        Me.OptionsGroup.Controls.Add(Me.OptionOneCheck)
        Me.OptionsGroup.Location = New System.Drawing.Point(3, 3)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(596, 245)
        Me.OptionsGroup.TabIndex = 66
        Me.OptionsGroup.Text = "Servicios disponibles en: Digitalización"
        '
        'OptionFiveCheck
        '
        Me.OptionFiveCheck.EditValue = True
        Me.OptionFiveCheck.Location = New System.Drawing.Point(9, 161)
        Me.OptionFiveCheck.Name = "OptionFiveCheck"
        Me.OptionFiveCheck.Properties.Caption = "Ventas de pedidos restaurante"
        Me.OptionFiveCheck.Size = New System.Drawing.Size(165, 20)
        ToolTipTitleItem1.Text = "Pedidos Restaurante"
        ToolTipItem1.Text = "Para borrar las ventas y pedidos en restaurante que no hayan sido pagados"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.OptionFiveCheck.SuperTip = SuperToolTip1
        Me.OptionFiveCheck.TabIndex = 64
        '
        'GroupHintLabel
        '
        Me.GroupHintLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.GroupHintLabel.Appearance.Options.UseForeColor = True
        Me.GroupHintLabel.Appearance.Options.UseTextOptions = True
        Me.GroupHintLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GroupHintLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.GroupHintLabel.Location = New System.Drawing.Point(36, 26)
        Me.GroupHintLabel.Name = "GroupHintLabel"
        Me.GroupHintLabel.Size = New System.Drawing.Size(554, 26)
        Me.GroupHintLabel.TabIndex = 63
        Me.GroupHintLabel.Text = "Estas secciones borran transacciones y generan espacio en la base de datos"
        '
        'OptionElevenCheck
        '
        Me.OptionElevenCheck.EditValue = True
        Me.OptionElevenCheck.Location = New System.Drawing.Point(198, 187)
        Me.OptionElevenCheck.Name = "OptionElevenCheck"
        Me.OptionElevenCheck.Properties.Caption = "TicketCommentsSummay"
        Me.OptionElevenCheck.Size = New System.Drawing.Size(239, 20)
        Me.OptionElevenCheck.TabIndex = 62
        '
        'StartButton
        '
        Me.StartButton.ImageOptions.Image = ImageResources.GetBitmap1155()
        Me.StartButton.Location = New System.Drawing.Point(490, 206)
        Me.StartButton.Name = "StartButton"
        Me.StartButton.Size = New System.Drawing.Size(100, 34)
        ToolTipTitleItem2.Text = "Pedidos Restaurante"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Para borrar las ventas y pedidos en restaurante que no hayan sido pagados"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.StartButton.SuperTip = SuperToolTip2
        Me.StartButton.TabIndex = 1
        Me.StartButton.Text = "Liberar"
        '
        'OptionTwelveCheck
        '
        Me.OptionTwelveCheck.EditValue = True
        Me.OptionTwelveCheck.Location = New System.Drawing.Point(198, 213)
        Me.OptionTwelveCheck.Name = "OptionTwelveCheck"
        Me.OptionTwelveCheck.Properties.Caption = "Depurar tablas legacy del SAT"
        Me.OptionTwelveCheck.Size = New System.Drawing.Size(239, 20)
        Me.OptionTwelveCheck.TabIndex = 61
        '
        'OptionNineCheck
        '
        Me.OptionNineCheck.EditValue = True
        Me.OptionNineCheck.Location = New System.Drawing.Point(198, 135)
        Me.OptionNineCheck.Name = "OptionNineCheck"
        Me.OptionNineCheck.Properties.Caption = "Ticket Logs y Ticket Operations"
        Me.OptionNineCheck.Size = New System.Drawing.Size(163, 20)
        Me.OptionNineCheck.TabIndex = 57
        '
        'OptionSevenCheck
        '
        Me.OptionSevenCheck.EditValue = True
        Me.OptionSevenCheck.Location = New System.Drawing.Point(198, 83)
        Me.OptionSevenCheck.Name = "OptionSevenCheck"
        Me.OptionSevenCheck.Properties.Caption = "Tablas Log para Pos Android y Windows"
        Me.OptionSevenCheck.Size = New System.Drawing.Size(276, 20)
        Me.OptionSevenCheck.TabIndex = 56
        '
        'OptionSixCheck
        '
        Me.OptionSixCheck.EditValue = True
        Me.OptionSixCheck.Location = New System.Drawing.Point(198, 57)
        Me.OptionSixCheck.Name = "OptionSixCheck"
        Me.OptionSixCheck.Properties.Caption = "Solicitudes de Soporte"
        Me.OptionSixCheck.Size = New System.Drawing.Size(122, 20)
        Me.OptionSixCheck.TabIndex = 55
        '
        'OptionTenCheck
        '
        Me.OptionTenCheck.EditValue = True
        Me.OptionTenCheck.Location = New System.Drawing.Point(198, 161)
        Me.OptionTenCheck.Name = "OptionTenCheck"
        Me.OptionTenCheck.Properties.Caption = "Productos del CDC originales"
        Me.OptionTenCheck.Size = New System.Drawing.Size(146, 20)
        Me.OptionTenCheck.TabIndex = 54
        '
        'OptionThreeCheck
        '
        Me.OptionThreeCheck.EditValue = True
        Me.OptionThreeCheck.Location = New System.Drawing.Point(9, 109)
        Me.OptionThreeCheck.Name = "OptionThreeCheck"
        Me.OptionThreeCheck.Properties.Caption = "Impuestos y Traslados"
        Me.OptionThreeCheck.Size = New System.Drawing.Size(122, 20)
        Me.OptionThreeCheck.TabIndex = 53
        '
        'OptionFourCheck
        '
        Me.OptionFourCheck.EditValue = True
        Me.OptionFourCheck.Location = New System.Drawing.Point(9, 135)
        Me.OptionFourCheck.Name = "OptionFourCheck"
        Me.OptionFourCheck.Properties.Caption = "Cuentas por Cobrar"
        Me.OptionFourCheck.Size = New System.Drawing.Size(150, 20)
        Me.OptionFourCheck.TabIndex = 52
        '
        'OptionEightCheck
        '
        Me.OptionEightCheck.EditValue = True
        Me.OptionEightCheck.Location = New System.Drawing.Point(198, 109)
        Me.OptionEightCheck.Name = "OptionEightCheck"
        Me.OptionEightCheck.Properties.Caption = "Complementos"
        Me.OptionEightCheck.Size = New System.Drawing.Size(84, 20)
        Me.OptionEightCheck.TabIndex = 51
        '
        'OptionTwoCheck
        '
        Me.OptionTwoCheck.EditValue = True
        Me.OptionTwoCheck.Location = New System.Drawing.Point(9, 83)
        Me.OptionTwoCheck.Name = "OptionTwoCheck"
        Me.OptionTwoCheck.Properties.Caption = "Addendas"
        Me.OptionTwoCheck.Size = New System.Drawing.Size(84, 20)
        Me.OptionTwoCheck.TabIndex = 50
        '
        'OptionOneCheck
        '
        Me.OptionOneCheck.EditValue = True
        Me.OptionOneCheck.Location = New System.Drawing.Point(9, 57)
        Me.OptionOneCheck.Name = "OptionOneCheck"
        Me.OptionOneCheck.Properties.Caption = "Cortes de Caja"
        Me.OptionOneCheck.Size = New System.Drawing.Size(84, 20)
        Me.OptionOneCheck.TabIndex = 49
        '
        'ActionTab
        '
        Me.ActionTab.Controls.Add(Me.ReportButton)
        Me.ActionTab.Controls.Add(Me.ScanButton)
        Me.ActionTab.ImageOptions.Image = ImageResources.GetBitmap1034()
        Me.ActionTab.Name = "ActionTab"
        Me.ActionTab.Size = New System.Drawing.Size(604, 293)
        Me.ActionTab.Text = "Tablas Dependientes"
        '
        'ScanButton
        '
        Me.ScanButton.ImageOptions.Image = ImageResources.GetBitmap1155()
        Me.ScanButton.Location = New System.Drawing.Point(11, 16)
        Me.ScanButton.Name = "ScanButton"
        Me.ScanButton.Size = New System.Drawing.Size(224, 28)
        ToolTipTitleItem3.Text = "Dstno. MP,RISR,RIF,RIM,RIIEPS"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Para borrar las Distribuciones MP,RISR,RIF,RIM y RIIEPS"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.ScanButton.SuperTip = SuperToolTip3
        Me.ScanButton.TabIndex = 2
        Me.ScanButton.Text = "Commerce de WooCommerce"
        '
        'ContextMenu
        '
        Me.ContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FirstMenuItem, Me.SecondMenuItem})
        Me.ContextMenu.Name = "ContextMenu"
        Me.ContextMenu.Size = New System.Drawing.Size(243, 48)
        '
        'FirstMenuItem
        '
        Me.FirstMenuItem.Image = CType(resources.GetObject("FirstMenuItem.Image"), System.Drawing.Image)
        Me.FirstMenuItem.Name = "FirstMenuItem"
        Me.FirstMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.FirstMenuItem.Text = "Copy All Selected Lines to Clipboard"
        '
        'SecondMenuItem
        '
        Me.SecondMenuItem.Image = CType(resources.GetObject("SecondMenuItem.Image"), System.Drawing.Image)
        Me.SecondMenuItem.Name = "SecondMenuItem"
        Me.SecondMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.SecondMenuItem.Text = "Copy Selected Line to Clipboard"
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(2, 321)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.PercentView = False
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(599, 21)
        Me.ProgressBar.TabIndex = 573
        '
        'ReportButton
        '
        Me.ReportButton.ImageOptions.Image = ImageResources.GetBitmap1155()
        Me.ReportButton.Location = New System.Drawing.Point(11, 50)
        Me.ReportButton.Name = "ReportButton"
        Me.ReportButton.Size = New System.Drawing.Size(336, 28)
        ToolTipTitleItem4.Text = "Dstno. MP,RISR,RIF,RIM,RIIEPS"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Para borrar las Distribuciones MP,RISR,RIF,RIM y RIIEPS"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.ReportButton.SuperTip = SuperToolTip4
        Me.ReportButton.TabIndex = 3
        Me.ReportButton.Text = "Remover elementos huérfanos de tablas satélite (comúnmente no utilizadas)"
        '
        'CleanupForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(606, 344)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.PageTabs)
        Me.IconOptions.Icon = CType(resources.GetObject("CleanupForm.IconOptions.Icon"), System.Drawing.Icon)
        Me.IconOptions.Image = ImageResources.GetBitmap610()
        Me.Name = "CleanupForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Borrar elementos de comercio electrónico"
        CType(Me.PageTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PageTabs.ResumeLayout(False)
        Me.MainTab.ResumeLayout(False)
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        CType(Me.OptionFiveCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionElevenCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionTwelveCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionNineCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionSevenCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionSixCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionTenCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionThreeCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionFourCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionEightCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionTwoCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionOneCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ActionTab.ResumeLayout(False)
        Me.ContextMenu.ResumeLayout(False)
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PageTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents MainTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents FirstMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents StartButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionOneCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionNineCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionSevenCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionSixCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionTenCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionThreeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionFourCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionEightCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionTwoCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionElevenCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionTwelveCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupHintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OptionFiveCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents WarningLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ActionTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ScanButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ReportButton As DevExpress.XtraEditors.SimpleButton
End Class
