<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class ValueImportForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ValueImportForm))
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.MainTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.HeaderGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ProgressButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.CascadeCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.HelpButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SingleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DatabaseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ButtonsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.AppendCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ReportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TextTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ContentMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.TabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.MainTabPage.SuspendLayout()
        CType(Me.HeaderGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HeaderGroup.SuspendLayout()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.CascadeCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonsGroup.SuspendLayout()
        CType(Me.AppendCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TextTabPage.SuspendLayout()
        CType(Me.ContentMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainTabPage
        '
        Me.MainTabPage.Controls.Add(Me.HeaderGroup)
        Me.MainTabPage.Controls.Add(Me.OptionsGroup)
        Me.MainTabPage.Controls.Add(Me.ButtonsGroup)
        Me.MainTabPage.Name = "MainTabPage"
        Me.MainTabPage.Size = New System.Drawing.Size(614, 529)
        Me.MainTabPage.Text = "Processing"
        '
        'HeaderGroup
        '
        Me.HeaderGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HeaderGroup.Controls.Add(Me.ProgressButton)
        Me.HeaderGroup.Location = New System.Drawing.Point(3, 3)
        Me.HeaderGroup.Name = "HeaderGroup"
        Me.HeaderGroup.Size = New System.Drawing.Size(604, 61)
        Me.HeaderGroup.TabIndex = 68
        Me.HeaderGroup.Text = "Error File"
        '
        'ProgressButton
        '
        Me.ProgressButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressButton.ImageOptions.Image = CType(resources.GetObject("ProgressButton.ImageOptions.Image"), System.Drawing.Image)
        Me.ProgressButton.Location = New System.Drawing.Point(500, 25)
        Me.ProgressButton.Name = "ProgressButton"
        Me.ProgressButton.Size = New System.Drawing.Size(99, 27)
        ToolTipTitleItem5.Text = "Test"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString("ToolTipItem5.Text")
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.ProgressButton.SuperTip = SuperToolTip5
        Me.ProgressButton.TabIndex = 1
        Me.ProgressButton.Text = "Read File"
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionsGroup.Controls.Add(Me.CascadeCheck)
        Me.OptionsGroup.Controls.Add(Me.HelpButton)
        Me.OptionsGroup.Controls.Add(Me.SingleButton)
        Me.OptionsGroup.Controls.Add(Me.DatabaseButton)
        Me.OptionsGroup.Location = New System.Drawing.Point(3, 134)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(604, 87)
        Me.OptionsGroup.TabIndex = 67
        Me.OptionsGroup.Text = "Database"
        '
        'CascadeCheck
        '
        Me.CascadeCheck.EditValue = True
        Me.CascadeCheck.Location = New System.Drawing.Point(113, 58)
        Me.CascadeCheck.Name = "CascadeCheck"
        Me.CascadeCheck.Properties.Caption = "Retain same IDs"
        Me.CascadeCheck.Size = New System.Drawing.Size(304, 20)
        ToolTipTitleItem2.Text = "Test"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CascadeCheck.SuperTip = SuperToolTip1
        Me.CascadeCheck.TabIndex = 537
        '
        'HelpButton
        '
        Me.HelpButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.HelpButton.Location = New System.Drawing.Point(500, 25)
        Me.HelpButton.Name = "HelpButton"
        Me.HelpButton.Size = New System.Drawing.Size(99, 27)
        ToolTipTitleItem3.Text = "Test"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        Me.HelpButton.SuperTip = SuperToolTip2
        Me.HelpButton.TabIndex = 536
        Me.HelpButton.Text = "Failed"
        '
        'SingleButton
        '
        Me.SingleButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SingleButton.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.SingleButton.Location = New System.Drawing.Point(8, 25)
        Me.SingleButton.Name = "SingleButton"
        Me.SingleButton.Size = New System.Drawing.Size(99, 27)
        ToolTipTitleItem7.Text = "Test"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "This will only appear when you<br/>" & vbCrLf & "test your SQL Capture query."
        ToolTipTitleItem1.LeftIndent = 6
        ToolTipTitleItem1.Text = "File saved!"
        SuperToolTip3.Items.Add(ToolTipTitleItem7)
        SuperToolTip3.Items.Add(ToolTipItem4)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip3.Items.Add(ToolTipTitleItem1)
        Me.SingleButton.SuperTip = SuperToolTip3
        Me.SingleButton.TabIndex = 535
        Me.SingleButton.Text = "Capture"
        '
        'DatabaseButton
        '
        Me.DatabaseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DatabaseButton.ImageOptions.Image = CType(resources.GetObject("DatabaseButton.ImageOptions.Image"), System.Drawing.Image)
        Me.DatabaseButton.Location = New System.Drawing.Point(113, 25)
        Me.DatabaseButton.Name = "DatabaseButton"
        Me.DatabaseButton.Size = New System.Drawing.Size(304, 27)
        ToolTipTitleItem6.Text = "Test"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = resources.GetString("ToolTipItem3.Text")
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "OK"
        SuperToolTip4.Items.Add(ToolTipTitleItem6)
        SuperToolTip4.Items.Add(ToolTipItem3)
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        Me.DatabaseButton.SuperTip = SuperToolTip4
        Me.DatabaseButton.TabIndex = 1
        Me.DatabaseButton.Text = "Execute !"
        '
        'ButtonsGroup
        '
        Me.ButtonsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonsGroup.Controls.Add(Me.AppendCheck)
        Me.ButtonsGroup.Controls.Add(Me.ReportButton)
        Me.ButtonsGroup.Location = New System.Drawing.Point(3, 67)
        Me.ButtonsGroup.Name = "ButtonsGroup"
        Me.ButtonsGroup.Size = New System.Drawing.Size(604, 61)
        Me.ButtonsGroup.TabIndex = 64
        Me.ButtonsGroup.Text = "Backup IDs"
        '
        'AppendCheck
        '
        Me.AppendCheck.EditValue = True
        Me.AppendCheck.Location = New System.Drawing.Point(348, 33)
        Me.AppendCheck.Name = "AppendCheck"
        Me.AppendCheck.Properties.Caption = "Generate SKE Table"
        Me.AppendCheck.Size = New System.Drawing.Size(135, 20)
        ToolTipTitleItem8.Text = "Test"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("ToolTipItem2.Text")
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem2)
        Me.AppendCheck.SuperTip = SuperToolTip6
        Me.AppendCheck.TabIndex = 3
        '
        'ReportButton
        '
        Me.ReportButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReportButton.ImageOptions.Image = CType(resources.GetObject("ReportButton.ImageOptions.Image"), System.Drawing.Image)
        Me.ReportButton.Location = New System.Drawing.Point(500, 25)
        Me.ReportButton.Name = "ReportButton"
        Me.ReportButton.Size = New System.Drawing.Size(99, 27)
        ToolTipTitleItem9.Text = "Test"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Not required for this operation"
        SuperToolTip7.Items.Add(ToolTipTitleItem9)
        SuperToolTip7.Items.Add(ToolTipItem6)
        Me.ReportButton.SuperTip = SuperToolTip7
        Me.ReportButton.TabIndex = 1
        Me.ReportButton.Text = "Read File"
        '
        'TextTabPage
        '
        Me.TextTabPage.Controls.Add(Me.ContentMemo)
        Me.TextTabPage.Name = "TextTabPage"
        Me.TextTabPage.PageVisible = False
        Me.TextTabPage.Size = New System.Drawing.Size(614, 529)
        Me.TextTabPage.Text = "Raw output of IDs"
        '
        'ContentMemo
        '
        Me.ContentMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentMemo.Location = New System.Drawing.Point(0, 0)
        Me.ContentMemo.Name = "ContentMemo"
        Me.ContentMemo.Properties.ReadOnly = True
        Me.ContentMemo.Size = New System.Drawing.Size(614, 529)
        Me.ContentMemo.TabIndex = 0
        '
        'TabControl
        '
        Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl.Location = New System.Drawing.Point(0, 0)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedTabPage = Me.MainTabPage
        Me.TabControl.Size = New System.Drawing.Size(616, 554)
        Me.TabControl.TabIndex = 64
        Me.TabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.MainTabPage, Me.TextTabPage})
        '
        'ValueImportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(616, 554)
        Me.Controls.Add(Me.TabControl)
        Me.IconOptions.Icon = CType(resources.GetObject("ValueImportForm.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "ValueImportForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Load UnionIDs from file to current database version"
        Me.MainTabPage.ResumeLayout(False)
        CType(Me.HeaderGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HeaderGroup.ResumeLayout(False)
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        CType(Me.CascadeCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonsGroup.ResumeLayout(False)
        CType(Me.AppendCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TextTabPage.ResumeLayout(False)
        CType(Me.ContentMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend Shadows WithEvents HelpButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SingleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DatabaseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AppendCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ReportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ContentMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents TabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents CascadeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents HeaderGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProgressButton As DevExpress.XtraEditors.SimpleButton
End Class
