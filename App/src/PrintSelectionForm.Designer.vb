<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintSelectionForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrintSelectionForm))
        Me.pnlButtons = New DevExpress.XtraEditors.PanelControl()
        Me.chkAutoWidth = New DevExpress.XtraEditors.CheckButton()
        Me.btnCategories = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSync = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCopyDocument = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOpen = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClearDocuments = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.grpDocuments = New DevExpress.XtraEditors.GroupControl()
        Me.flowDocuments = New System.Windows.Forms.FlowLayoutPanel()
        Me.gridLines = New DevExpress.XtraGrid.GridControl()
        Me.viewLines = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtWarning = New DevExpress.XtraEditors.TextEdit()
        CType(Me.pnlButtons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlButtons.SuspendLayout()
        CType(Me.grpDocuments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDocuments.SuspendLayout()
        CType(Me.gridLines, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.viewLines, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWarning.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlButtons
        '
        Me.pnlButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlButtons.Controls.Add(Me.chkAutoWidth)
        Me.pnlButtons.Controls.Add(Me.btnCategories)
        Me.pnlButtons.Controls.Add(Me.btnSync)
        Me.pnlButtons.Controls.Add(Me.btnSave)
        Me.pnlButtons.Controls.Add(Me.btnCopyDocument)
        Me.pnlButtons.Controls.Add(Me.btnPrint)
        Me.pnlButtons.Controls.Add(Me.btnDelete)
        Me.pnlButtons.Controls.Add(Me.btnOpen)
        Me.pnlButtons.Controls.Add(Me.btnClearDocuments)
        Me.pnlButtons.Controls.Add(Me.btnClose)
        Me.pnlButtons.Location = New System.Drawing.Point(1, 0)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(225, 600)
        Me.pnlButtons.TabIndex = 6
        '
        'chkAutoWidth
        '
        Me.chkAutoWidth.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.chkAutoWidth.Appearance.Options.UseFont = True
        Me.chkAutoWidth.Checked = True
        Me.chkAutoWidth.Image = ImageResources.GetBitmap0702()
        Me.chkAutoWidth.Location = New System.Drawing.Point(7, 428)
        Me.chkAutoWidth.Name = "chkAutoWidth"
        Me.chkAutoWidth.Size = New System.Drawing.Size(215, 38)
        Me.chkAutoWidth.TabIndex = 11
        Me.chkAutoWidth.TabStop = False
        Me.chkAutoWidth.Text = "Αποστολή στο προηγούμενο Στάδιο"
        '
        'btnCategories
        '
        Me.btnCategories.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCategories.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.btnCategories.Appearance.Options.UseFont = True
        Me.btnCategories.Image = ImageResources.GetNewPanelImage()
        Me.btnCategories.Location = New System.Drawing.Point(7, 381)
        Me.btnCategories.Name = "btnCategories"
        Me.btnCategories.Size = New System.Drawing.Size(215, 41)
        Me.btnCategories.TabIndex = 9
        Me.btnCategories.Text = "Εμφάνιση Εορτών"
        '
        'btnSync
        '
        Me.btnSync.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSync.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.btnSync.Appearance.Options.UseFont = True
        Me.btnSync.Image = ImageResources.LoadBitmap060()
        Me.btnSync.Location = New System.Drawing.Point(7, 240)
        Me.btnSync.Name = "btnSync"
        Me.btnSync.Size = New System.Drawing.Size(215, 41)
        Me.btnSync.TabIndex = 8
        Me.btnSync.Text = "Συγχρονισμός Αλλαγών"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.btnSave.Appearance.Options.UseFont = True
        Me.btnSave.Image = ImageResources.LoadBitmap057()
        Me.btnSave.Location = New System.Drawing.Point(7, 193)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(215, 41)
        Me.btnSave.TabIndex = 7
        Me.btnSave.Text = "Δημιουργία από Προϋπάρχον"
        '
        'btnCopyDocument
        '
        Me.btnCopyDocument.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCopyDocument.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.btnCopyDocument.Appearance.Options.UseFont = True
        Me.btnCopyDocument.Image = ImageResources.GetBitmap1015()
        Me.btnCopyDocument.Location = New System.Drawing.Point(7, 334)
        Me.btnCopyDocument.Name = "btnCopyDocument"
        Me.btnCopyDocument.Size = New System.Drawing.Size(215, 41)
        Me.btnCopyDocument.TabIndex = 6
        Me.btnCopyDocument.Text = "Προβολή Εκτυπώσεων"
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.btnPrint.Appearance.Options.UseFont = True
        Me.btnPrint.Image = ImageResources.LoadBitmap053()
        Me.btnPrint.Location = New System.Drawing.Point(7, 146)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(215, 41)
        Me.btnPrint.TabIndex = 5
        Me.btnPrint.Text = "Διαγραφή Εντύπου..."
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.btnDelete.Appearance.Options.UseFont = True
        Me.btnDelete.Image = ImageResources.BitmapResource009()
        Me.btnDelete.Location = New System.Drawing.Point(7, 99)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(215, 41)
        Me.btnDelete.TabIndex = 4
        Me.btnDelete.Text = "Επεξεργασία εντύπου..."
        '
        'btnOpen
        '
        Me.btnOpen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOpen.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.btnOpen.Appearance.Options.UseFont = True
        Me.btnOpen.Image = ImageResources.BitmapResource025()
        Me.btnOpen.Location = New System.Drawing.Point(7, 52)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(215, 41)
        Me.btnOpen.TabIndex = 0
        Me.btnOpen.Text = "Εμφάνιση Εργαλείων Εκτύπωσης....."
        '
        'btnClearDocuments
        '
        Me.btnClearDocuments.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClearDocuments.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.btnClearDocuments.Appearance.Options.UseFont = True
        Me.btnClearDocuments.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClearDocuments.Image = ImageResources.GetBitmap1144()
        Me.btnClearDocuments.Location = New System.Drawing.Point(7, 287)
        Me.btnClearDocuments.Name = "btnClearDocuments"
        Me.btnClearDocuments.Size = New System.Drawing.Size(215, 41)
        Me.btnClearDocuments.TabIndex = 2
        Me.btnClearDocuments.Text = "Εκτύπωση...."
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.btnClose.Appearance.Options.UseFont = True
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Image = ImageResources.BitmapResource004()
        Me.btnClose.Location = New System.Drawing.Point(7, 5)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(215, 41)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Προβολή Εφαρμογής"
        '
        'grpDocuments
        '
        Me.grpDocuments.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpDocuments.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.grpDocuments.AppearanceCaption.Options.UseFont = True
        Me.grpDocuments.AppearanceCaption.Options.UseTextOptions = True
        Me.grpDocuments.AppearanceCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.grpDocuments.Controls.Add(Me.flowDocuments)
        Me.grpDocuments.Location = New System.Drawing.Point(230, 0)
        Me.grpDocuments.Name = "grpDocuments"
        Me.grpDocuments.Size = New System.Drawing.Size(675, 328)
        Me.grpDocuments.TabIndex = 7
        Me.grpDocuments.Text = "Έντυπα..."
        '
        'flowDocuments
        '
        Me.flowDocuments.AutoScroll = True
        Me.flowDocuments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flowDocuments.Location = New System.Drawing.Point(2, 26)
        Me.flowDocuments.Name = "flowDocuments"
        Me.flowDocuments.Size = New System.Drawing.Size(671, 300)
        Me.flowDocuments.TabIndex = 2
        '
        'gridLines
        '
        Me.gridLines.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridLines.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.gridLines.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.gridLines.Location = New System.Drawing.Point(230, 357)
        Me.gridLines.MainView = Me.viewLines
        Me.gridLines.Name = "gridLines"
        Me.gridLines.Size = New System.Drawing.Size(675, 243)
        Me.gridLines.TabIndex = 16
        Me.gridLines.UseEmbeddedNavigator = True
        Me.gridLines.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.viewLines})
        '
        'viewLines
        '
        Me.viewLines.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.viewLines.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.viewLines.Appearance.GroupRow.Options.UseFont = True
        Me.viewLines.Appearance.GroupRow.Options.UseForeColor = True
        Me.viewLines.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.viewLines.Appearance.HeaderPanel.Options.UseFont = True
        Me.viewLines.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.viewLines.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.viewLines.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.viewLines.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.viewLines.Appearance.Row.Options.UseFont = True
        Me.viewLines.ColumnPanelRowHeight = 43
        Me.viewLines.GridControl = Me.gridLines
        Me.viewLines.IndicatorWidth = 27
        Me.viewLines.Name = "viewLines"
        Me.viewLines.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.viewLines.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.viewLines.OptionsBehavior.ReadOnly = True
        Me.viewLines.OptionsNavigation.EnterMoveNextColumn = True
        Me.viewLines.OptionsSelection.MultiSelect = True
        Me.viewLines.OptionsView.RowAutoHeight = True
        Me.viewLines.OptionsView.ShowGroupPanel = False
        '
        'txtWarning
        '
        Me.txtWarning.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtWarning.Location = New System.Drawing.Point(230, 331)
        Me.txtWarning.Name = "txtWarning"
        Me.txtWarning.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.txtWarning.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.txtWarning.Properties.Appearance.Options.UseFont = True
        Me.txtWarning.Properties.Appearance.Options.UseForeColor = True
        Me.txtWarning.Properties.ReadOnly = True
        Me.txtWarning.Size = New System.Drawing.Size(673, 20)
        Me.txtWarning.TabIndex = 18
        Me.txtWarning.TabStop = False
        '
        'PrintSelectionForm
        '
        Me.AcceptButton = Me.btnOpen
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(906, 599)
        Me.Controls.Add(Me.txtWarning)
        Me.Controls.Add(Me.gridLines)
        Me.Controls.Add(Me.grpDocuments)
        Me.Controls.Add(Me.pnlButtons)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "PrintSelectionForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Παραγγελίες...."
        CType(Me.pnlButtons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlButtons.ResumeLayout(False)
        CType(Me.grpDocuments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDocuments.ResumeLayout(False)
        CType(Me.gridLines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.viewLines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWarning.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlButtons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpDocuments As DevExpress.XtraEditors.GroupControl
    Friend WithEvents flowDocuments As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnClearDocuments As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOpen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gridLines As DevExpress.XtraGrid.GridControl
    Friend WithEvents viewLines As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCopyDocument As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSync As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCategories As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkAutoWidth As DevExpress.XtraEditors.CheckButton
    Friend WithEvents txtWarning As DevExpress.XtraEditors.TextEdit
End Class
