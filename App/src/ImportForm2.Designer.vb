<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ImportForm2
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the WinForms Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the WinForms Designer
    'It can be modified using the WinForms Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportForm2))
        GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        LabelTA = New DevExpress.XtraEditors.LabelControl()
        txNumeFisier = New DevExpress.XtraEditors.TextEdit()
        btBrowse = New DevExpress.XtraEditors.SimpleButton()
        BtGasesteProduse = New DevExpress.XtraEditors.SimpleButton()
        GridControlForma = New DevExpress.XtraGrid.GridControl()
        GridViewMaterial = New DevExpress.XtraGrid.Views.Grid.GridView()
        LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        ProgressBarControl1 = New DevExpress.XtraEditors.ProgressBarControl()
        OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        CType(GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupControl3.SuspendLayout()
        CType(txNumeFisier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GridControlForma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GridViewMaterial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' GroupControl3
        ' 
        GroupControl3.Controls.Add(LabelTA)
        GroupControl3.Controls.Add(txNumeFisier)
        GroupControl3.Controls.Add(btBrowse)
        GroupControl3.Location = New Point(12, 3)
        GroupControl3.Name = "GroupControl3"
        GroupControl3.Size = New Size(540, 58)
        GroupControl3.TabIndex = 261
        GroupControl3.Text = "Calea catre  fisierul XML"
        ' 
        ' LabelTA
        ' 
        LabelTA.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelTA.Location = New Point(15, 37)
        LabelTA.Name = "LabelTA"
        LabelTA.Size = New Size(92, 13)
        LabelTA.TabIndex = 263
        LabelTA.Text = "Nume fisier  XML:"
        ' 
        ' txNumeFisier
        ' 
        txNumeFisier.Location = New Point(113, 34)
        txNumeFisier.Name = "txNumeFisier"
        txNumeFisier.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        txNumeFisier.Size = New Size(387, 20)
        txNumeFisier.TabIndex = 27
        ' 
        ' btBrowse
        ' 
        btBrowse.Location = New Point(500, 34)
        btBrowse.Name = "btBrowse"
        btBrowse.Size = New Size(23, 19)
        btBrowse.TabIndex = 28
        btBrowse.Text = "..."
        ' 
        ' BtGasesteProduse
        ' 
        BtGasesteProduse.Image = ImageResources.GetBitmap603()
        BtGasesteProduse.Location = New Point(558, 26)
        BtGasesteProduse.Name = "BtGasesteProduse"
        BtGasesteProduse.Size = New Size(101, 31)
        BtGasesteProduse.TabIndex = 262
        BtGasesteProduse.Text = "Cauta produse"
        ' 
        ' GridControlForma
        ' 
        GridControlForma.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        GridControlForma.EmbeddedNavigator.Buttons.Remove.Visible = False
        GridControlForma.Location = New Point(12, 120)
        GridControlForma.MainView = GridViewMaterial
        GridControlForma.Name = "GridControlForma"
        GridControlForma.Size = New Size(767, 258)
        GridControlForma.TabIndex = 535
        GridControlForma.UseEmbeddedNavigator = True
        GridControlForma.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridViewMaterial})
        ' 
        ' GridViewMaterial
        ' 
        GridViewMaterial.Appearance.GroupRow.Font = New Font("Tahoma", 9.0F, FontStyle.Bold, GraphicsUnit.Point, CByte(161))
        GridViewMaterial.Appearance.GroupRow.ForeColor = Color.Blue
        GridViewMaterial.Appearance.GroupRow.Options.UseFont = True
        GridViewMaterial.Appearance.GroupRow.Options.UseForeColor = True
        GridViewMaterial.Appearance.HeaderPanel.Font = New Font("Tahoma", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(161))
        GridViewMaterial.Appearance.HeaderPanel.Options.UseFont = True
        GridViewMaterial.Appearance.HeaderPanel.Options.UseTextOptions = True
        GridViewMaterial.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridViewMaterial.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        GridViewMaterial.Appearance.Row.Font = New Font("Tahoma", 9.0F, FontStyle.Regular, GraphicsUnit.Point, CByte(161))
        GridViewMaterial.Appearance.Row.Options.UseFont = True
        GridViewMaterial.ColumnPanelRowHeight = 35
        GridViewMaterial.GridControl = GridControlForma
        GridViewMaterial.IndicatorWidth = 56
        GridViewMaterial.Name = "GridViewMaterial"
        GridViewMaterial.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False
        GridViewMaterial.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.True
        GridViewMaterial.OptionsNavigation.EnterMoveNextColumn = True
        GridViewMaterial.OptionsSelection.MultiSelect = True
        GridViewMaterial.OptionsView.ColumnAutoWidth = False
        GridViewMaterial.OptionsView.EnableAppearanceEvenRow = True
        GridViewMaterial.OptionsView.EnableAppearanceOddRow = True
        GridViewMaterial.OptionsView.RowAutoHeight = True
        GridViewMaterial.OptionsView.ShowAutoFilterRow = True
        GridViewMaterial.OptionsView.ShowGroupPanel = False
        ' 
        ' LabelControl2
        ' 
        LabelControl2.Appearance.ForeColor = Color.Red
        LabelControl2.Location = New Point(125, 67)
        LabelControl2.Name = "LabelControl2"
        LabelControl2.Size = New Size(25, 13)
        LabelControl2.TabIndex = 537
        LabelControl2.Text = "........"
        ' 
        ' ProgressBarControl1
        ' 
        ProgressBarControl1.Location = New Point(125, 89)
        ProgressBarControl1.Name = "ProgressBarControl1"
        ProgressBarControl1.Properties.ShowTitle = True
        ProgressBarControl1.Properties.Step = 1
        ProgressBarControl1.Size = New Size(387, 25)
        ProgressBarControl1.TabIndex = 536
        ' 
        ' OpenFileDialog1
        ' 
        OpenFileDialog1.RestoreDirectory = True
        ' 
        ' FrmConstructieCasa
        ' 
        AutoScaleDimensions = New SizeF(6.0F, 13.0F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(791, 390)
        Controls.Add(LabelControl2)
        Controls.Add(ProgressBarControl1)
        Controls.Add(GridControlForma)
        Controls.Add(BtGasesteProduse)
        Controls.Add(GroupControl3)
        Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        MaximizeBox = False
        Name = "FrmConstructieCasa"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Actualizar preturi"
        CType(GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        GroupControl3.ResumeLayout(False)
        GroupControl3.PerformLayout()
        CType(txNumeFisier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridControlForma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridViewMaterial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelTA As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txNumeFisier As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btBrowse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtGasesteProduse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControlForma As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewMaterial As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBarControl1 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
