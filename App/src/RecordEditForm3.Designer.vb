<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordEditForm3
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
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtcodice = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtdes = New DevExpress.XtraEditors.TextEdit()
        Me.lblragions = New DevExpress.XtraEditors.LabelControl()
        Me.OK_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.Menuc = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.VisualizzaProgettoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AggiornaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Filtro = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CARICA = New DevExpress.XtraEditors.SimpleButton()
        Me.CheckALL = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtcodice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Menuc.SuspendLayout()
        CType(Me.Filtro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckALL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.SimpleButton2)
        Me.GroupControl1.Controls.Add(Me.txtcodice)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.TextEdit3)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.txtdes)
        Me.GroupControl1.Controls.Add(Me.lblragions)
        Me.GroupControl1.Location = New System.Drawing.Point(4, 12)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(369, 109)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Dettagli Soggetto"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.SimpleButton2.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SimpleButton2.Location = New System.Drawing.Point(334, 78)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(25, 20)
        Me.SimpleButton2.TabIndex = 17
        Me.SimpleButton2.TabStop = False
        Me.SimpleButton2.Text = "&Search"
        '
        'txtcodice
        '
        Me.txtcodice.Location = New System.Drawing.Point(85, 78)
        Me.txtcodice.Name = "txtcodice"
        Me.txtcodice.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtcodice.Properties.MaxLength = 50
        Me.txtcodice.Size = New System.Drawing.Size(247, 20)
        Me.txtcodice.TabIndex = 11
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Location = New System.Drawing.Point(8, 81)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl3.TabIndex = 10
        Me.LabelControl3.Text = "Codice"
        '
        'TextEdit3
        '
        Me.TextEdit3.Location = New System.Drawing.Point(85, 52)
        Me.TextEdit3.Name = "TextEdit3"
        Me.TextEdit3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit3.Properties.MaxLength = 50
        Me.TextEdit3.Size = New System.Drawing.Size(274, 20)
        Me.TextEdit3.TabIndex = 9
        '
        'LabelControl2
        '
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(8, 55)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(17, 13)
        Me.LabelControl2.TabIndex = 8
        Me.LabelControl2.Text = "P.IVA"
        '
        'txtdes
        '
        Me.txtdes.Location = New System.Drawing.Point(85, 26)
        Me.txtdes.Name = "txtdes"
        Me.txtdes.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtdes.Properties.MaxLength = 50
        Me.txtdes.Size = New System.Drawing.Size(274, 20)
        Me.txtdes.TabIndex = 7
        '
        'lblragions
        '
        Me.lblragions.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblragions.Location = New System.Drawing.Point(8, 29)
        Me.lblragions.Name = "lblragions"
        Me.lblragions.Size = New System.Drawing.Size(33, 13)
        Me.lblragions.TabIndex = 6
        Me.lblragions.Text = "Nome"
        '
        'OK_Button
        '
        Me.OK_Button.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.OK_Button.Appearance.Options.UseFont = True
        Me.OK_Button.ImageOptions.Image = ImageResources.BitmapResource035()
        Me.OK_Button.Location = New System.Drawing.Point(379, 86)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(205, 35)
        ToolTipTitleItem3.Text = "Assegna Codice"
        ToolTipItem3.Text = "e come salvare ?" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "inserisci un <b>nuovo codice</b> oppure <b>conferma</b> quel" & _
            "lo proposto"
        SuperToolTip1.Items.Add(ToolTipTitleItem3)
        SuperToolTip1.Items.Add(ToolTipItem3)
        Me.OK_Button.SuperTip = SuperToolTip1
        Me.OK_Button.TabIndex = 616
        Me.OK_Button.Text = "Salva"
        '
        'GroupControl2
        '
        Me.GroupControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupControl2.Controls.Add(Me.GridControl1)
        Me.GroupControl2.Location = New System.Drawing.Point(2, 127)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(992, 479)
        Me.GroupControl2.TabIndex = 617
        Me.GroupControl2.Text = "Documenti Interessati"
        '
        'GridControl1
        '
        Me.GridControl1.ContextMenuStrip = Me.Menuc
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl1.Location = New System.Drawing.Point(2, 23)
        Me.GridControl1.MainView = Me.Filtro
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(988, 454)
        Me.GridControl1.TabIndex = 14
        Me.GridControl1.UseEmbeddedNavigator = True
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.Filtro})
        '
        'Menuc
        '
        Me.Menuc.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VisualizzaProgettoToolStripMenuItem, Me.AggiornaToolStripMenuItem1})
        Me.Menuc.Name = "ContextMenuStrip1"
        Me.Menuc.Size = New System.Drawing.Size(334, 48)
        '
        'VisualizzaProgettoToolStripMenuItem
        '
        Me.VisualizzaProgettoToolStripMenuItem.Image = ImageResources.GetBitmap410()
        Me.VisualizzaProgettoToolStripMenuItem.Name = "VisualizzaProgettoToolStripMenuItem"
        Me.VisualizzaProgettoToolStripMenuItem.Size = New System.Drawing.Size(333, 22)
        Me.VisualizzaProgettoToolStripMenuItem.Text = "Visualizza Progetto"
        '
        'AggiornaToolStripMenuItem1
        '
        Me.AggiornaToolStripMenuItem1.Image = ImageResources.GetBitmap663()
        Me.AggiornaToolStripMenuItem1.Name = "AggiornaToolStripMenuItem1"
        Me.AggiornaToolStripMenuItem1.Size = New System.Drawing.Size(333, 22)
        Me.AggiornaToolStripMenuItem1.Text = "Aggiorna Griglia"
        '
        'Filtro
        '
        Me.Filtro.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Filtro.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.Filtro.Appearance.GroupRow.Options.UseFont = True
        Me.Filtro.Appearance.GroupRow.Options.UseForeColor = True
        Me.Filtro.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Filtro.Appearance.HeaderPanel.Options.UseFont = True
        Me.Filtro.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.Filtro.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Filtro.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.Filtro.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Filtro.Appearance.Row.Options.UseFont = True
        Me.Filtro.ColumnPanelRowHeight = 30
        Me.Filtro.GridControl = Me.GridControl1
        Me.Filtro.Name = "Filtro"
        Me.Filtro.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.Filtro.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.Filtro.OptionsBehavior.Editable = False
        Me.Filtro.OptionsBehavior.ReadOnly = True
        Me.Filtro.OptionsNavigation.EnterMoveNextColumn = True
        Me.Filtro.OptionsView.EnableAppearanceEvenRow = True
        Me.Filtro.OptionsView.EnableAppearanceOddRow = True
        Me.Filtro.OptionsView.RowAutoHeight = True
        Me.Filtro.OptionsView.ShowAutoFilterRow = True
        Me.Filtro.OptionsView.ShowGroupPanel = False
        '
        'CARICA
        '
        Me.CARICA.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CARICA.Appearance.Options.UseFont = True
        Me.CARICA.ImageOptions.Image = ImageResources.GetBitmap092()
        Me.CARICA.Location = New System.Drawing.Point(379, 30)
        Me.CARICA.Name = "CARICA"
        Me.CARICA.Size = New System.Drawing.Size(247, 35)
        ToolTipTitleItem4.Text = "Carica Elenco"
        ToolTipItem4.Text = "Riesamina assegnazione " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "nella griglia occorerà poi <b>confermare</b>" & _
            " e <b>salvare</b>"
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        SuperToolTip2.Items.Add(ToolTipItem4)
        Me.CARICA.SuperTip = SuperToolTip2
        Me.CARICA.TabIndex = 621
        Me.CARICA.Text = "Salva &Tutto"
        '
        'CheckALL
        '
        Me.CheckALL.Location = New System.Drawing.Point(632, 38)
        Me.CheckALL.Name = "CheckALL"
        Me.CheckALL.Properties.Caption = "Altre Operazioni"
        Me.CheckALL.Size = New System.Drawing.Size(102, 20)
        ToolTipTitleItem5.Text = "Altre <b>Operazioni</b>"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "con questo pulsante ho altre <b>operazioni</b>."
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem5)
        Me.CheckALL.SuperTip = SuperToolTip3
        Me.CheckALL.TabIndex = 620
        '
        'RecordEditForm3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(999, 610)
        Me.Controls.Add(Me.CARICA)
        Me.Controls.Add(Me.CheckALL)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.GroupControl1)
        Me.IconOptions.Image = ImageResources.GetBitmap610()
        Me.Name = "RecordEditForm3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Associa Documenti"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtcodice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Menuc.ResumeLayout(False)
        CType(Me.Filtro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckALL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TextEdit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtdes As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblragions As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OK_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtcodice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents Filtro As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Menuc As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents VisualizzaProgettoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AggiornaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CARICA As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CheckALL As DevExpress.XtraEditors.CheckEdit
End Class
