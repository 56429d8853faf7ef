<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BatchRunForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BatchRunForm))
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Me.FirstInputMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.TabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.ActionsTab = New DevExpress.XtraTab.XtraTabPage()
        Me.SourceGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SourceLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.SourceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RunSourceButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RunListButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TargetGroup = New DevExpress.XtraEditors.GroupControl()
        Me.TargetLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.TargetLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RunTargetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SettingsTab = New DevExpress.XtraTab.XtraTabPage()
        Me.ThirdCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ThirdInputMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.SecondCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondInputMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.FirstCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        CType(Me.FirstInputMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.ActionsTab.SuspendLayout()
        CType(Me.SourceGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SourceGroup.SuspendLayout()
        CType(Me.SourceLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TargetGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TargetGroup.SuspendLayout()
        CType(Me.TargetLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SettingsTab.SuspendLayout()
        CType(Me.ThirdInputMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondInputMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FirstInputMemo
        '
        Me.FirstInputMemo.Location = New System.Drawing.Point(3, 30)
        Me.FirstInputMemo.Name = "FirstInputMemo"
        Me.FirstInputMemo.Properties.ReadOnly = True
        Me.FirstInputMemo.Size = New System.Drawing.Size(674, 106)
        Me.FirstInputMemo.TabIndex = 0
        '
        'TabControl
        '
        Me.TabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl.Location = New System.Drawing.Point(0, 0)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedTabPage = Me.ActionsTab
        Me.TabControl.Size = New System.Drawing.Size(687, 497)
        Me.TabControl.TabIndex = 64
        Me.TabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.ActionsTab, Me.SettingsTab})
        '
        'ActionsTab
        '
        Me.ActionsTab.Controls.Add(Me.SourceGroup)
        Me.ActionsTab.Controls.Add(Me.RunListButton)
        Me.ActionsTab.Controls.Add(Me.TargetGroup)
        Me.ActionsTab.Name = "ActionsTab"
        Me.ActionsTab.Size = New System.Drawing.Size(685, 472)
        Me.ActionsTab.Text = "XtraTabPage1"
        '
        'SourceGroup
        '
        Me.SourceGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SourceGroup.Controls.Add(Me.SourceLookup)
        Me.SourceGroup.Controls.Add(Me.SourceLabel)
        Me.SourceGroup.Controls.Add(Me.RunSourceButton)
        Me.SourceGroup.Location = New System.Drawing.Point(6, 118)
        Me.SourceGroup.Name = "SourceGroup"
        Me.SourceGroup.Size = New System.Drawing.Size(672, 57)
        Me.SourceGroup.TabIndex = 81
        Me.SourceGroup.Text = "GroupControl4"
        '
        'SourceLookup
        '
        Me.SourceLookup.Location = New System.Drawing.Point(75, 24)
        Me.SourceLookup.Name = "SourceLookup"
        Me.SourceLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SourceLookup.Properties.DropDownRows = 10
        Me.SourceLookup.Properties.NullText = String.Empty
        Me.SourceLookup.Size = New System.Drawing.Size(247, 20)
        Me.SourceLookup.TabIndex = 79
        '
        'SourceLabel
        '
        Me.SourceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SourceLabel.Location = New System.Drawing.Point(7, 27)
        Me.SourceLabel.Name = "SourceLabel"
        Me.SourceLabel.Size = New System.Drawing.Size(49, 13)
        Me.SourceLabel.TabIndex = 78
        Me.SourceLabel.Text = "غیرفعال"
        '
        'RunSourceButton
        '
        Me.RunSourceButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RunSourceButton.ImageOptions.Image = ImageResources.BitmapResource024()
        Me.RunSourceButton.Location = New System.Drawing.Point(395, 25)
        Me.RunSourceButton.Name = "RunSourceButton"
        Me.RunSourceButton.Size = New System.Drawing.Size(99, 27)
        ToolTipTitleItem1.Text = "غیرفعال سازی"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "رکورد های داخل کشوها و رکورد های دارای این انبار نیز به انبار دیگر انتقال داده " & _
    "می شوند و سپس انبار ممکن غیرفعال می شود"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.RunSourceButton.SuperTip = SuperToolTip1
        Me.RunSourceButton.TabIndex = 1
        Me.RunSourceButton.Text = "انتقال جاری...."
        '
        'RunListButton
        '
        Me.RunListButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RunListButton.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.RunListButton.Location = New System.Drawing.Point(6, 17)
        Me.RunListButton.Name = "RunListButton"
        Me.RunListButton.Size = New System.Drawing.Size(322, 32)
        ToolTipTitleItem2.Text = "غیرفعال سازی"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "رکورد های داخل کشوها و رکورد های دارای این انبار نیز به انبار دیگر انتقال داده " & _
    "می شوند و سپس انبار ممکن غیرفعال می شود"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.RunListButton.SuperTip = SuperToolTip2
        Me.RunListButton.TabIndex = 80
        Me.RunListButton.Text = "انتقال انبار های غیرفعال به انبار های جاری"
        '
        'TargetGroup
        '
        Me.TargetGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TargetGroup.Controls.Add(Me.TargetLookup)
        Me.TargetGroup.Controls.Add(Me.TargetLabel)
        Me.TargetGroup.Controls.Add(Me.RunTargetButton)
        Me.TargetGroup.Location = New System.Drawing.Point(6, 55)
        Me.TargetGroup.Name = "TargetGroup"
        Me.TargetGroup.Size = New System.Drawing.Size(672, 57)
        Me.TargetGroup.TabIndex = 65
        Me.TargetGroup.Text = "GroupControl4"
        '
        'TargetLookup
        '
        Me.TargetLookup.Location = New System.Drawing.Point(75, 24)
        Me.TargetLookup.Name = "TargetLookup"
        Me.TargetLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TargetLookup.Properties.DropDownRows = 10
        Me.TargetLookup.Properties.NullText = String.Empty
        Me.TargetLookup.Size = New System.Drawing.Size(247, 20)
        Me.TargetLookup.TabIndex = 79
        '
        'TargetLabel
        '
        Me.TargetLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TargetLabel.Location = New System.Drawing.Point(7, 27)
        Me.TargetLabel.Name = "TargetLabel"
        Me.TargetLabel.Size = New System.Drawing.Size(49, 13)
        Me.TargetLabel.TabIndex = 78
        Me.TargetLabel.Text = "غیرفعال"
        '
        'RunTargetButton
        '
        Me.RunTargetButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RunTargetButton.ImageOptions.Image = CType(resources.GetObject("RunTargetButton.ImageOptions.Image"), System.Drawing.Image)
        Me.RunTargetButton.Location = New System.Drawing.Point(395, 25)
        Me.RunTargetButton.Name = "RunTargetButton"
        Me.RunTargetButton.Size = New System.Drawing.Size(99, 27)
        ToolTipTitleItem3.Text = "غیرفعال سازی"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "رکورد های داخل کشوها و رکورد های دارای این انبار نیز به انبار دیگر انتقال داده " & _
    "می شوند و سپس انبار ممکن غیرفعال می شود"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.RunTargetButton.SuperTip = SuperToolTip3
        Me.RunTargetButton.TabIndex = 1
        Me.RunTargetButton.Text = "انتقال تاریخی...."
        '
        'SettingsTab
        '
        Me.SettingsTab.Controls.Add(Me.ThirdCountLabel)
        Me.SettingsTab.Controls.Add(Me.ThirdInputMemo)
        Me.SettingsTab.Controls.Add(Me.SecondCountLabel)
        Me.SettingsTab.Controls.Add(Me.SecondInputMemo)
        Me.SettingsTab.Controls.Add(Me.FirstCountLabel)
        Me.SettingsTab.Controls.Add(Me.FirstInputMemo)
        Me.SettingsTab.Name = "SettingsTab"
        Me.SettingsTab.Size = New System.Drawing.Size(685, 472)
        Me.SettingsTab.Text = "XtraTabPage2"
        '
        'ThirdCountLabel
        '
        Me.ThirdCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ThirdCountLabel.Location = New System.Drawing.Point(3, 280)
        Me.ThirdCountLabel.Name = "ThirdCountLabel"
        Me.ThirdCountLabel.Size = New System.Drawing.Size(138, 13)
        Me.ThirdCountLabel.TabIndex = 83
        Me.ThirdCountLabel.Text = "نام انبار های فعال شده :"
        '
        'ThirdInputMemo
        '
        Me.ThirdInputMemo.Location = New System.Drawing.Point(3, 299)
        Me.ThirdInputMemo.Name = "ThirdInputMemo"
        Me.ThirdInputMemo.Properties.ReadOnly = True
        Me.ThirdInputMemo.Size = New System.Drawing.Size(674, 106)
        Me.ThirdInputMemo.TabIndex = 82
        '
        'SecondCountLabel
        '
        Me.SecondCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SecondCountLabel.Location = New System.Drawing.Point(4, 143)
        Me.SecondCountLabel.Name = "SecondCountLabel"
        Me.SecondCountLabel.Size = New System.Drawing.Size(53, 13)
        Me.SecondCountLabel.TabIndex = 81
        Me.SecondCountLabel.Text = "Fields Ids :"
        '
        'SecondInputMemo
        '
        Me.SecondInputMemo.Location = New System.Drawing.Point(4, 162)
        Me.SecondInputMemo.Name = "SecondInputMemo"
        Me.SecondInputMemo.Properties.ReadOnly = True
        Me.SecondInputMemo.Size = New System.Drawing.Size(674, 106)
        Me.SecondInputMemo.TabIndex = 80
        '
        'FirstCountLabel
        '
        Me.FirstCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FirstCountLabel.Location = New System.Drawing.Point(3, 11)
        Me.FirstCountLabel.Name = "FirstCountLabel"
        Me.FirstCountLabel.Size = New System.Drawing.Size(20, 13)
        Me.FirstCountLabel.TabIndex = 79
        Me.FirstCountLabel.Text = "نام :"
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(2, 497)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.PercentView = False
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(685, 21)
        Me.ProgressBar.TabIndex = 573
        '
        'BatchRunForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(687, 520)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.TabControl)
        Me.IconOptions.Icon = CType(resources.GetObject("BatchRunForm.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "BatchRunForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "انتقال محصولات بین دو انبار"
        CType(Me.FirstInputMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.ActionsTab.ResumeLayout(False)
        CType(Me.SourceGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SourceGroup.ResumeLayout(False)
        Me.SourceGroup.PerformLayout()
        CType(Me.SourceLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TargetGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TargetGroup.ResumeLayout(False)
        Me.TargetGroup.PerformLayout()
        CType(Me.TargetLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SettingsTab.ResumeLayout(False)
        Me.SettingsTab.PerformLayout()
        CType(Me.ThirdInputMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondInputMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FirstInputMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents TabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents ActionsTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SettingsTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TargetGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RunTargetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TargetLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TargetLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RunListButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents SourceGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SourceLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SourceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RunSourceButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FirstCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ThirdCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ThirdInputMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents SecondCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondInputMemo As DevExpress.XtraEditors.MemoEdit
End Class
