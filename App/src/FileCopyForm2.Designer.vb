<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FileCopyForm2
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form Designer tarafından gerekli
    Private components As System.ComponentModel.IContainer

    'NOT: Aşağıdaki yordam Windows Form Tasarımcısı için gereklidir
    'Windows Form Tasarımcısı kullanılarak değiştirilebilir.  
    'Kod düzenleyici kullanılarak değiştirmeyin.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FileCopyForm2))
        Me.GridPanel = New DevExpress.XtraEditors.GroupControl()
        Me.FileGrid = New DevExpress.XtraGrid.GridControl()
        Me.FileGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.StartButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.SourceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SourceTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.CopyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ListGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FileListBox = New DevExpress.XtraEditors.ListBoxControl()
        Me.TargetLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TargetTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.TargetBrowseButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GridPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridPanel.SuspendLayout()
        CType(Me.FileGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourceTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ListGroup.SuspendLayout()
        CType(Me.FileListBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TargetTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridPanel
        '
        Me.GridPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridPanel.Controls.Add(Me.FileGrid)
        Me.GridPanel.Location = New System.Drawing.Point(1, 64)
        Me.GridPanel.Name = "GridPanel"
        Me.GridPanel.Size = New System.Drawing.Size(942, 325)
        Me.GridPanel.TabIndex = 289
        Me.GridPanel.Text = "Görev Listesi"
        '
        'FileGrid
        '
        Me.FileGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FileGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.FileGrid.Location = New System.Drawing.Point(2, 21)
        Me.FileGrid.MainView = Me.FileGridView
        Me.FileGrid.Name = "FileGrid"
        Me.FileGrid.Size = New System.Drawing.Size(938, 302)
        Me.FileGrid.TabIndex = 15
        Me.FileGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.FileGridView})
        '
        'FileGridView
        '
        Me.FileGridView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FileGridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.FileGridView.Appearance.GroupRow.Options.UseFont = True
        Me.FileGridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.FileGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FileGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.FileGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.FileGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.FileGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.FileGridView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FileGridView.Appearance.Row.Options.UseFont = True
        Me.FileGridView.ColumnPanelRowHeight = 35
        Me.FileGridView.GridControl = Me.FileGrid
        Me.FileGridView.Name = "FileGridView"
        Me.FileGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.FileGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.FileGridView.OptionsBehavior.Editable = False
        Me.FileGridView.OptionsNavigation.EnterMoveNextColumn = True
        Me.FileGridView.OptionsSelection.MultiSelect = True
        Me.FileGridView.OptionsView.RowAutoHeight = True
        Me.FileGridView.OptionsView.ShowGroupPanel = False
        '
        'StartButton
        '
        Me.StartButton.Image = ImageResources.GetBitmap1155()
        Me.StartButton.Location = New System.Drawing.Point(799, 30)
        Me.StartButton.Name = "StartButton"
        Me.StartButton.Size = New System.Drawing.Size(141, 28)
        Me.StartButton.TabIndex = 290
        Me.StartButton.Text = "Listele"
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.StatusLabel)
        Me.OptionsGroup.Controls.Add(Me.ProgressBar)
        Me.OptionsGroup.Location = New System.Drawing.Point(522, 395)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(418, 140)
        Me.OptionsGroup.TabIndex = 291
        Me.OptionsGroup.Text = "Kopyalama İşlem Takibi"
        '
        'StatusLabel
        '
        Me.StatusLabel.Location = New System.Drawing.Point(7, 85)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(78, 13)
        Me.StatusLabel.TabIndex = 116
        Me.StatusLabel.Text = "LabelControl2"
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(6, 104)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(404, 25)
        Me.ProgressBar.TabIndex = 115
        '
        'SourceLabel
        '
        Me.SourceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SourceLabel.Location = New System.Drawing.Point(14, 15)
        Me.SourceLabel.Name = "SourceLabel"
        Me.SourceLabel.Size = New System.Drawing.Size(128, 13)
        Me.SourceLabel.TabIndex = 294
        Me.SourceLabel.Text = "Kaynak Belge Klasörü"
        '
        'SourceTextBox
        '
        Me.SourceTextBox.Location = New System.Drawing.Point(239, 12)
        Me.SourceTextBox.Name = "SourceTextBox"
        Me.SourceTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SourceTextBox.Size = New System.Drawing.Size(508, 20)
        Me.SourceTextBox.TabIndex = 292
        '
        'CopyButton
        '
        Me.CopyButton.Location = New System.Drawing.Point(747, 12)
        Me.CopyButton.Name = "CopyButton"
        Me.CopyButton.Size = New System.Drawing.Size(23, 19)
        Me.CopyButton.TabIndex = 293
        Me.CopyButton.Text = "..."
        '
        'ListGroup
        '
        Me.ListGroup.Controls.Add(Me.FileListBox)
        Me.ListGroup.Location = New System.Drawing.Point(5, 395)
        Me.ListGroup.Name = "ListGroup"
        Me.ListGroup.Size = New System.Drawing.Size(511, 142)
        Me.ListGroup.TabIndex = 295
        Me.ListGroup.Text = "Detaylar"
        '
        'FileListBox
        '
        Me.FileListBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FileListBox.Location = New System.Drawing.Point(2, 21)
        Me.FileListBox.Name = "FileListBox"
        Me.FileListBox.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.FileListBox.Size = New System.Drawing.Size(507, 119)
        Me.FileListBox.TabIndex = 0
        '
        'TargetLabel
        '
        Me.TargetLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TargetLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.TargetLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TargetLabel.Location = New System.Drawing.Point(14, 41)
        Me.TargetLabel.Name = "TargetLabel"
        Me.TargetLabel.Size = New System.Drawing.Size(199, 13)
        Me.TargetLabel.TabIndex = 519
        Me.TargetLabel.Text = "Değiştirilecek Belge Klasörü"
        '
        'TargetTextBox
        '
        Me.TargetTextBox.Location = New System.Drawing.Point(239, 38)
        Me.TargetTextBox.Name = "TargetTextBox"
        Me.TargetTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TargetTextBox.Size = New System.Drawing.Size(508, 20)
        Me.TargetTextBox.TabIndex = 517
        '
        'TargetBrowseButton
        '
        Me.TargetBrowseButton.Location = New System.Drawing.Point(747, 38)
        Me.TargetBrowseButton.Name = "TargetBrowseButton"
        Me.TargetBrowseButton.Size = New System.Drawing.Size(23, 19)
        Me.TargetBrowseButton.TabIndex = 518
        Me.TargetBrowseButton.Text = "..."
        '
        'FileCopyForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(945, 538)
        Me.Controls.Add(Me.TargetLabel)
        Me.Controls.Add(Me.TargetTextBox)
        Me.Controls.Add(Me.TargetBrowseButton)
        Me.Controls.Add(Me.ListGroup)
        Me.Controls.Add(Me.SourceLabel)
        Me.Controls.Add(Me.SourceTextBox)
        Me.Controls.Add(Me.CopyButton)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.StartButton)
        Me.Controls.Add(Me.GridPanel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FileCopyForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Resimleri Aktar..."
        CType(Me.GridPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridPanel.ResumeLayout(False)
        CType(Me.FileGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourceTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ListGroup.ResumeLayout(False)
        CType(Me.FileListBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TargetTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GridPanel As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FileGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents FileGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StartButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents SourceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SourceTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CopyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ListGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FileListBox As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents TargetLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TargetTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TargetBrowseButton As DevExpress.XtraEditors.SimpleButton

End Class
