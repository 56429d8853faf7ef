<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PageEditorForm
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
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ButtonGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ViewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EditButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AddButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ContentMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.TeDeskripsi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.GridGroup = New DevExpress.XtraEditors.GroupControl()
        Me.Grid = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ReportButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonGroup.SuspendLayout()
        CType(Me.ContentMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TeDeskripsi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridGroup.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CodeEdit
        '
        Me.CodeEdit.Location = New System.Drawing.Point(68, 21)
        Me.CodeEdit.Name = "NoPaspor"
        Me.CodeEdit.Properties.MaxLength = 20
        Me.CodeEdit.Size = New System.Drawing.Size(161, 20)
        Me.CodeEdit.TabIndex = 18
        '
        'CodeLabel
        '
        Me.CodeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CodeLabel.Location = New System.Drawing.Point(6, 24)
        Me.CodeLabel.Name = "CodeLabel"
        Me.CodeLabel.Size = New System.Drawing.Size(51, 13)
        Me.CodeLabel.TabIndex = 17
        Me.CodeLabel.Text = "No. Paspor"
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TitleLabel.Location = New System.Drawing.Point(7, 4)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(46, 13)
        Me.TitleLabel.TabIndex = 15
        Me.TitleLabel.Text = "Nama/WA"
        '
        'TitleEdit
        '
        Me.TitleEdit.Location = New System.Drawing.Point(68, 1)
        Me.TitleEdit.Name = "Nama"
        Me.TitleEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TitleEdit.Properties.MaxLength = 50
        Me.TitleEdit.Size = New System.Drawing.Size(217, 20)
        Me.TitleEdit.TabIndex = 16
        '
        'ButtonGroup
        '
        Me.ButtonGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonGroup.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ButtonGroup.Appearance.Options.UseFont = True
        Me.ButtonGroup.Controls.Add(Me.ReportButton)
        Me.ButtonGroup.Controls.Add(Me.ViewButton)
        Me.ButtonGroup.Controls.Add(Me.EditButton)
        Me.ButtonGroup.Controls.Add(Me.AddButton)
        Me.ButtonGroup.Location = New System.Drawing.Point(291, 4)
        Me.ButtonGroup.Name = "ButtonGroup"
        Me.ButtonGroup.Size = New System.Drawing.Size(162, 169)
        Me.ButtonGroup.TabIndex = 26
        Me.ButtonGroup.Text = "Menu..."
        '
        'ViewButton
        '
        Me.ViewButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ViewButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ViewButton.Appearance.Options.UseFont = True
        Me.ViewButton.Appearance.Options.UseTextOptions = True
        Me.ViewButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ViewButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ViewButton.Image = CType(ImageResources.GetViewBitmap(), System.Drawing.Image)
        Me.ViewButton.Location = New System.Drawing.Point(5, 59)
        Me.ViewButton.Name = "ViewButton"
        Me.ViewButton.Size = New System.Drawing.Size(152, 34)
        Me.ViewButton.TabIndex = 288
        Me.ViewButton.Text = "INSERT"
        '
        'EditButton
        '
        Me.EditButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EditButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.EditButton.Appearance.Options.UseFont = True
        Me.EditButton.Appearance.Options.UseTextOptions = True
        Me.EditButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.EditButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.EditButton.Image = CType(ImageResources.LoadBitmap011(), System.Drawing.Image)
        Me.EditButton.Location = New System.Drawing.Point(5, 94)
        Me.EditButton.Name = "EditButton"
        Me.EditButton.Size = New System.Drawing.Size(152, 34)
        Me.EditButton.TabIndex = 287
        Me.EditButton.Text = "TUTUP"
        '
        'AddButton
        '
        Me.AddButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AddButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AddButton.Appearance.Options.UseFont = True
        Me.AddButton.Appearance.Options.UseTextOptions = True
        Me.AddButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.AddButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.AddButton.Image = CType(ImageResources.GetBitmap2(), System.Drawing.Image)
        Me.AddButton.Location = New System.Drawing.Point(5, 129)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.Size = New System.Drawing.Size(152, 34)
        Me.AddButton.TabIndex = 286
        Me.AddButton.Text = "UPDATE"
        '
        'ContentMemo
        '
        Me.ContentMemo.Location = New System.Drawing.Point(4, 81)
        Me.ContentMemo.Name = "Catatan"
        Me.ContentMemo.Size = New System.Drawing.Size(281, 92)
        Me.ContentMemo.TabIndex = 50
        '
        'LabelControl4
        '
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Location = New System.Drawing.Point(7, 43)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl4.TabIndex = 51
        Me.LabelControl4.Text = "Nomor"
        '
        'TeDeskripsi
        '
        Me.TeDeskripsi.Location = New System.Drawing.Point(68, 41)
        Me.TeDeskripsi.Name = "Nomor"
        Me.TeDeskripsi.Properties.MaxLength = 50
        Me.TeDeskripsi.Size = New System.Drawing.Size(217, 20)
        Me.TeDeskripsi.TabIndex = 52
        '
        'LabelControl5
        '
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl5.Location = New System.Drawing.Point(6, 62)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl5.TabIndex = 53
        Me.LabelControl5.Text = "Catatan"
        '
        'GridGroup
        '
        Me.GridGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridGroup.Controls.Add(Me.Grid)
        Me.GridGroup.Location = New System.Drawing.Point(4, 179)
        Me.GridGroup.Name = "GridGroup"
        Me.GridGroup.Size = New System.Drawing.Size(449, 121)
        Me.GridGroup.TabIndex = 285
        Me.GridGroup.Text = "UPDATE"
        '
        'Grid
        '
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.Grid.Location = New System.Drawing.Point(2, 21)
        Me.Grid.MainView = Me.GridView
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(445, 98)
        Me.Grid.TabIndex = 14
        Me.Grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.GridView.Appearance.GroupRow.Options.UseFont = True
        Me.GridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView.Appearance.Row.Options.UseFont = True
        Me.GridView.ColumnPanelRowHeight = 25
        Me.GridView.GridControl = Me.Grid
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView.OptionsSelection.MultiSelect = True
        Me.GridView.OptionsView.RowAutoHeight = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'ReportButton
        '
        Me.ReportButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReportButton.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ReportButton.Appearance.Options.UseFont = True
        Me.ReportButton.Appearance.Options.UseTextOptions = True
        Me.ReportButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ReportButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ReportButton.Image = CType(ImageResources.LoadBitmap094(), System.Drawing.Image)
        Me.ReportButton.Location = New System.Drawing.Point(5, 24)
        Me.ReportButton.Name = "ReportButton"
        Me.ReportButton.Size = New System.Drawing.Size(152, 34)
        Me.ReportButton.TabIndex = 288
        Me.ReportButton.Text = TranslationModule.Translate("HAPUS")
        '
        'PageEditorForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(456, 302)
        Me.Controls.Add(Me.GridGroup)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.TeDeskripsi)
        Me.Controls.Add(Me.ContentMemo)
        Me.Controls.Add(Me.ButtonGroup)
        Me.Controls.Add(Me.CodeEdit)
        Me.Controls.Add(Me.CodeLabel)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.TitleEdit)
        Me.Name = "PageEditorForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit Item Data Peserta"
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonGroup.ResumeLayout(False)
        CType(Me.ContentMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TeDeskripsi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridGroup.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ButtonGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ContentMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TeDeskripsi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AddButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EditButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ViewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ReportButton As DevExpress.XtraEditors.SimpleButton
End Class
