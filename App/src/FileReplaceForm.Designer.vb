<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FileReplaceForm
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
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.MainGroup = New DevExpress.XtraEditors.GroupControl()
        Me.AutoStartCheckControl = New DevExpress.XtraEditors.CheckEdit()
        Me.BackupCheckControl = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.OverwriteCheckControl = New DevExpress.XtraEditors.CheckEdit()
        Me.RefreshButtonControl = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit3 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit10 = New DevExpress.XtraEditors.CheckEdit()
        Me.PathLabelControl = New DevExpress.XtraEditors.LabelControl()
        Me.PathEditControl = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressBarControl = New DevExpress.XtraEditors.ProgressBarControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.FileGridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyErrorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileGridViewControl = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainGroup.SuspendLayout()
        CType(Me.AutoStartCheckControl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BackupCheckControl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OverwriteCheckControl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RefreshButtonControl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PathEditControl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBarControl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.FileGridViewControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainGroup
        '
        Me.MainGroup.Controls.Add(Me.AutoStartCheckControl)
        Me.MainGroup.Controls.Add(Me.BackupCheckControl)
        Me.MainGroup.Controls.Add(Me.LabelControl1)
        Me.MainGroup.Controls.Add(Me.LabelControl2)
        Me.MainGroup.Controls.Add(Me.LabelControl3)
        Me.MainGroup.Controls.Add(Me.OverwriteCheckControl)
        Me.MainGroup.Controls.Add(Me.RefreshButtonControl)
        Me.MainGroup.Controls.Add(Me.CheckEdit3)
        Me.MainGroup.Controls.Add(Me.CheckEdit10)
        Me.MainGroup.Controls.Add(Me.PathLabelControl)
        Me.MainGroup.Controls.Add(Me.PathEditControl)
        Me.MainGroup.Controls.Add(Me.SimpleButton5)
        Me.MainGroup.Location = New System.Drawing.Point(1, 1)
        Me.MainGroup.Name = "GroupControl1"
        Me.MainGroup.Size = New System.Drawing.Size(650, 153)
        Me.MainGroup.TabIndex = 0
        Me.MainGroup.Text = "Ayarlar"
        '
        'AutoStartCheckControl
        '
        Me.AutoStartCheckControl.EditValue = True
        Me.AutoStartCheckControl.Location = New System.Drawing.Point(407, 96)
        Me.AutoStartCheckControl.Name = "CheckEdit5"
        Me.AutoStartCheckControl.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.AutoStartCheckControl.Properties.Appearance.Options.UseForeColor = True
        Me.AutoStartCheckControl.Properties.Caption = "Dosyayı kopyalarken üstüne yaz"
        Me.AutoStartCheckControl.Size = New System.Drawing.Size(192, 19)
        ToolTipTitleItem1.Text = "Üzerine Yaz"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Hedef klasörde dosya varsa üzerine yaz."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.AutoStartCheckControl.SuperTip = SuperToolTip1
        Me.AutoStartCheckControl.TabIndex = 324
        '
        'BackupCheckControl
        '
        Me.BackupCheckControl.EditValue = True
        Me.BackupCheckControl.Location = New System.Drawing.Point(407, 121)
        Me.BackupCheckControl.Name = "CheckEdit4"
        Me.BackupCheckControl.Properties.Caption = "Sunucudaki dosyaları silme"
        Me.BackupCheckControl.Size = New System.Drawing.Size(192, 19)
        Me.BackupCheckControl.TabIndex = 323
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Location = New System.Drawing.Point(203, 51)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl1.TabIndex = 322
        Me.LabelControl1.Text = "at , milliyet, "
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Location = New System.Drawing.Point(282, 51)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(123, 13)
        Me.LabelControl2.TabIndex = 321
        Me.LabelControl2.Text = "sondeakikadaynaklar, "
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.Location = New System.Drawing.Point(147, 24)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(412, 13)
        Me.LabelControl3.TabIndex = 320
        Me.LabelControl3.Text = "yurtdisivizyon , yurtvatansagligi, www.ornekportal.example web Sitelerimizde yer alacak." &
    ""
        '
        'OverwriteCheckControl
        '
        Me.OverwriteCheckControl.EditValue = True
        Me.OverwriteCheckControl.Location = New System.Drawing.Point(243, 121)
        Me.OverwriteCheckControl.Name = "CheckEdit1"
        Me.OverwriteCheckControl.Properties.Caption = "Başarısız işlemleri göster"
        Me.OverwriteCheckControl.Size = New System.Drawing.Size(119, 19)
        Me.OverwriteCheckControl.TabIndex = 272
        '
        'RefreshButtonControl
        '
        Me.RefreshButtonControl.EditValue = True
        Me.RefreshButtonControl.Location = New System.Drawing.Point(243, 96)
        Me.RefreshButtonControl.Name = "CheckEdit2"
        Me.RefreshButtonControl.Properties.Caption = "Sunucu1 ..Datasonlukullananlar"
        Me.RefreshButtonControl.Size = New System.Drawing.Size(119, 19)
        Me.RefreshButtonControl.TabIndex = 271
        '
        'CheckEdit3
        '
        Me.CheckEdit3.EditValue = True
        Me.CheckEdit3.Location = New System.Drawing.Point(92, 121)
        Me.CheckEdit3.Name = "CheckEdit3"
        Me.CheckEdit3.Properties.Caption = "Sunucu2..Datasonlarbasindakiler"
        Me.CheckEdit3.Size = New System.Drawing.Size(119, 19)
        Me.CheckEdit3.TabIndex = 270
        '
        'CheckEdit10
        '
        Me.CheckEdit10.EditValue = True
        Me.CheckEdit10.Location = New System.Drawing.Point(92, 96)
        Me.CheckEdit10.Name = "CheckEdit10"
        Me.CheckEdit10.Properties.Caption = "Sunucu3..Datasonlartekrarkullan" &
    "anlar"
        Me.CheckEdit10.Size = New System.Drawing.Size(119, 19)
        Me.CheckEdit10.TabIndex = 269
        '
        'PathLabelControl
        '
        Me.PathLabelControl.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.PathLabelControl.Location = New System.Drawing.Point(10, 73)
        Me.PathLabelControl.Name = "LabelControl6"
        Me.PathLabelControl.Size = New System.Drawing.Size(63, 13)
        Me.PathLabelControl.TabIndex = 268
        Me.PathLabelControl.Text = "Resim Yolu : "
        '
        'PathEditControl
        '
        Me.PathEditControl.Location = New System.Drawing.Point(94, 70)
        Me.PathEditControl.Name = "TextEdit1"
        Me.PathEditControl.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PathEditControl.Size = New System.Drawing.Size(523, 20)
        Me.PathEditControl.TabIndex = 266
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Location = New System.Drawing.Point(617, 70)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(23, 19)
        Me.SimpleButton5.TabIndex = 267
        Me.SimpleButton5.Text = "..."
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.Image = ImageResources.GetBitmap002()
        Me.SimpleButton3.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopRight
        Me.SimpleButton3.Location = New System.Drawing.Point(657, 119)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(128, 35)
        Me.SimpleButton3.TabIndex = 284
        Me.SimpleButton3.TabStop = False
        Me.SimpleButton3.Text = "Resimleri Aktar"
        '
        'ProgressBarControl
        '
        Me.ProgressBarControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarControl.Location = New System.Drawing.Point(1, 482)
        Me.ProgressBarControl.Name = "CmpStateBar1"
        Me.ProgressBarControl.Properties.ShowTitle = True
        Me.ProgressBarControl.Properties.Step = 1
        Me.ProgressBarControl.Size = New System.Drawing.Size(783, 25)
        Me.ProgressBarControl.TabIndex = 285
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl8.Location = New System.Drawing.Point(11, 184)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(0, 13)
        Me.LabelControl8.TabIndex = 323
        '
        'FileGridControl
        '
        Me.FileGridControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FileGridControl.ContextMenuStrip = Me.GridContextMenu
        Me.FileGridControl.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.FileGridControl.Location = New System.Drawing.Point(1, 160)
        Me.FileGridControl.MainView = Me.FileGridViewControl
        Me.FileGridControl.Name = "GridControl1"
        Me.FileGridControl.Size = New System.Drawing.Size(783, 316)
        Me.FileGridControl.TabIndex = 570
        Me.FileGridControl.UseEmbeddedNavigator = True
        Me.FileGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.FileGridViewControl})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyErrorToolStripMenuItem, Me.ToolStripSeparator1, Me.SelectAllToolStripMenuItem})
        Me.GridContextMenu.Name = "ContextMenuStrip1"
        Me.GridContextMenu.Size = New System.Drawing.Size(243, 54)
        '
        'CopyErrorToolStripMenuItem
        '
        Me.CopyErrorToolStripMenuItem.Image = ImageResources.GetBitmap0542()
        Me.CopyErrorToolStripMenuItem.Name = "CopyErrorToolStripMenuItem"
        Me.CopyErrorToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.CopyErrorToolStripMenuItem.Text = "Loglama Göstergesini Kopyala"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(239, 6)
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Image = ImageResources.GetBitmap084()
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.SelectAllToolStripMenuItem.Text = "Tümünü Seç"
        '
        'FileGridViewControl
        '
        Me.FileGridViewControl.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FileGridViewControl.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.FileGridViewControl.Appearance.GroupRow.Options.UseFont = True
        Me.FileGridViewControl.Appearance.GroupRow.Options.UseForeColor = True
        Me.FileGridViewControl.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FileGridViewControl.Appearance.HeaderPanel.Options.UseFont = True
        Me.FileGridViewControl.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.FileGridViewControl.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.FileGridViewControl.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.FileGridViewControl.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FileGridViewControl.Appearance.Row.Options.UseFont = True
        Me.FileGridViewControl.ColumnPanelRowHeight = 23
        Me.FileGridViewControl.GridControl = Me.FileGridControl
        Me.FileGridViewControl.IndicatorWidth = 43
        Me.FileGridViewControl.Name = "GridView1"
        Me.FileGridViewControl.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.FileGridViewControl.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.FileGridViewControl.OptionsBehavior.Editable = False
        Me.FileGridViewControl.OptionsBehavior.[ReadOnly] = True
        Me.FileGridViewControl.OptionsNavigation.EnterMoveNextColumn = True
        Me.FileGridViewControl.OptionsSelection.MultiSelect = True
        Me.FileGridViewControl.OptionsView.EnableAppearanceEvenRow = True
        Me.FileGridViewControl.OptionsView.EnableAppearanceOddRow = True
        Me.FileGridViewControl.OptionsView.RowAutoHeight = True
        Me.FileGridViewControl.OptionsView.ShowGroupPanel = False
        '
        'FileReplaceForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(789, 509)
        Me.Controls.Add(Me.FileGridControl)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.ProgressBarControl)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.MainGroup)
        Me.MaximizeBox = False
        Me.Name = "FileReplaceForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Talep Basindakiler Resimleri Aktar"
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainGroup.ResumeLayout(False)
        Me.MainGroup.PerformLayout()
        CType(Me.AutoStartCheckControl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BackupCheckControl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OverwriteCheckControl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RefreshButtonControl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PathEditControl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBarControl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.FileGridViewControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PathLabelControl As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PathEditControl As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CheckEdit10 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents RefreshButtonControl As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OverwriteCheckControl As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BackupCheckControl As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProgressBarControl As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FileGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents FileGridViewControl As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyErrorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoStartCheckControl As DevExpress.XtraEditors.CheckEdit
End Class
