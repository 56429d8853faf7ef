<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ListProcessForm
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ListProcessForm))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.FirstListMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.PrimaryTab = New DevExpress.XtraTab.XtraTabPage()
        Me.SecondaryGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SecondaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SecondaryLookUpLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ApplyAllButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondaryButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PrimaryGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PrimaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.PrimaryLookUpLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RunButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondaryTab = New DevExpress.XtraTab.XtraTabPage()
        Me.ThirdCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ThirdListMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.SecondCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondListMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.FirstCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        CType(Me.FirstListMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabs.SuspendLayout()
        Me.PrimaryTab.SuspendLayout()
        CType(Me.SecondaryGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondaryGroup.SuspendLayout()
        CType(Me.SecondaryLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrimaryGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PrimaryGroup.SuspendLayout()
        CType(Me.PrimaryLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondaryTab.SuspendLayout()
        CType(Me.ThirdListMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondListMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FirstListMemo
        '
        Me.FirstListMemo.Location = New System.Drawing.Point(3, 30)
        Me.FirstListMemo.Name = "FirstListMemo"
        Me.FirstListMemo.Properties.ReadOnly = True
        Me.FirstListMemo.Size = New System.Drawing.Size(674, 106)
        Me.FirstListMemo.TabIndex = 0
        '
        'MainTabs
        '
        Me.MainTabs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainTabs.Location = New System.Drawing.Point(0, 0)
        Me.MainTabs.Name = "MainTabs"
        Me.MainTabs.SelectedTabPage = Me.PrimaryTab
        Me.MainTabs.Size = New System.Drawing.Size(687, 497)
        Me.MainTabs.TabIndex = 64
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.PrimaryTab, Me.SecondaryTab})
        '
        'PrimaryTab
        '
        Me.PrimaryTab.Controls.Add(Me.SecondaryGroup)
        Me.PrimaryTab.Controls.Add(Me.SecondaryButton)
        Me.PrimaryTab.Controls.Add(Me.PrimaryGroup)
        Me.PrimaryTab.Name = "PrimaryTab"
        Me.PrimaryTab.Size = New System.Drawing.Size(685, 472)
        Me.PrimaryTab.Text = "Upload Barcode"
        '
        'SecondaryGroup
        '
        Me.SecondaryGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SecondaryGroup.Controls.Add(Me.SecondaryLookUp)
        Me.SecondaryGroup.Controls.Add(Me.SecondaryLookUpLabel)
        Me.SecondaryGroup.Controls.Add(Me.ApplyAllButton)
        Me.SecondaryGroup.Location = New System.Drawing.Point(6, 118)
        Me.SecondaryGroup.Name = "SecondaryGroup"
        Me.SecondaryGroup.Size = New System.Drawing.Size(672, 57)
        Me.SecondaryGroup.TabIndex = 81
        Me.SecondaryGroup.Text = "Barcodes"
        '
        'SecondaryLookUp
        '
        Me.SecondaryLookUp.Location = New System.Drawing.Point(75, 24)
        Me.SecondaryLookUp.Name = "SecondaryLookUp"
        Me.SecondaryLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondaryLookUp.Properties.DropDownRows = 10
        Me.SecondaryLookUp.Properties.NullText = String.Empty
        Me.SecondaryLookUp.Size = New System.Drawing.Size(247, 20)
        Me.SecondaryLookUp.TabIndex = 79
        '
        'SecondaryLookUpLabel
        '
        Me.SecondaryLookUpLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SecondaryLookUpLabel.Location = New System.Drawing.Point(7, 27)
        Me.SecondaryLookUpLabel.Name = "SecondaryLookUpLabel"
        Me.SecondaryLookUpLabel.Size = New System.Drawing.Size(49, 13)
        Me.SecondaryLookUpLabel.TabIndex = 78
        Me.SecondaryLookUpLabel.Text = "No Faktur"
        '
        'ApplyAllButton
        '
        Me.ApplyAllButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ApplyAllButton.ImageOptions.Image = CType(ImageResources.BitmapResource024(), System.Drawing.Image)
        Me.ApplyAllButton.Location = New System.Drawing.Point(395, 25)
        Me.ApplyAllButton.Name = "ApplyAllButton"
        Me.ApplyAllButton.Size = New System.Drawing.Size(99, 27)
        ToolTipTitleItem1.Text = "Copy Barcode"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Isi Data LookupEdit Ke Memo"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.ApplyAllButton.SuperTip = SuperToolTip1
        Me.ApplyAllButton.TabIndex = 1
        Me.ApplyAllButton.Text = "Pilih Barcode"
        '
        'SecondaryButton
        '
        Me.SecondaryButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SecondaryButton.ImageOptions.Image = CType(ImageResources.BitmapResource008(), System.Drawing.Image)
        Me.SecondaryButton.Location = New System.Drawing.Point(6, 17)
        Me.SecondaryButton.Name = "SecondaryButton"
        Me.SecondaryButton.Size = New System.Drawing.Size(322, 32)
        ToolTipTitleItem2.Text = "Copy Barcode"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Isi Data LookupEdit Ke Memo"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.SecondaryButton.SuperTip = SuperToolTip2
        Me.SecondaryButton.TabIndex = 80
        Me.SecondaryButton.Text = "Pilih Barcode"
        '
        'PrimaryGroup
        '
        Me.PrimaryGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrimaryGroup.Controls.Add(Me.PrimaryLookUp)
        Me.PrimaryGroup.Controls.Add(Me.PrimaryLookUpLabel)
        Me.PrimaryGroup.Controls.Add(Me.RunButton)
        Me.PrimaryGroup.Location = New System.Drawing.Point(6, 55)
        Me.PrimaryGroup.Name = "PrimaryGroup"
        Me.PrimaryGroup.Size = New System.Drawing.Size(672, 57)
        Me.PrimaryGroup.TabIndex = 65
        Me.PrimaryGroup.Text = "List Barcodes"
        '
        'PrimaryLookUp
        '
        Me.PrimaryLookUp.Location = New System.Drawing.Point(75, 24)
        Me.PrimaryLookUp.Name = "PrimaryLookUp"
        Me.PrimaryLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PrimaryLookUp.Properties.DropDownRows = 10
        Me.PrimaryLookUp.Properties.NullText = String.Empty
        Me.PrimaryLookUp.Size = New System.Drawing.Size(247, 20)
        Me.PrimaryLookUp.TabIndex = 79
        '
        'PrimaryLookUpLabel
        '
        Me.PrimaryLookUpLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.PrimaryLookUpLabel.Location = New System.Drawing.Point(7, 27)
        Me.PrimaryLookUpLabel.Name = "PrimaryLookUpLabel"
        Me.PrimaryLookUpLabel.Size = New System.Drawing.Size(49, 13)
        Me.PrimaryLookUpLabel.TabIndex = 78
        Me.PrimaryLookUpLabel.Text = "No Faktur"
        '
        'RunButton
        '
        Me.RunButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RunButton.ImageOptions.Image = CType(resources.GetObject("Button_Upload_CekItem.ImageOptions.Image"), System.Drawing.Image)
        Me.RunButton.Location = New System.Drawing.Point(395, 25)
        Me.RunButton.Name = "RunButton"
        Me.RunButton.Size = New System.Drawing.Size(99, 27)
        ToolTipTitleItem3.Text = "Copy Barcode"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Isi Data LookupEdit Ke Memo"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.RunButton.SuperTip = SuperToolTip3
        Me.RunButton.TabIndex = 1
        Me.RunButton.Text = "Scan Barcode"
        '
        'SecondaryTab
        '
        Me.SecondaryTab.Controls.Add(Me.ThirdCountLabel)
        Me.SecondaryTab.Controls.Add(Me.ThirdListMemo)
        Me.SecondaryTab.Controls.Add(Me.SecondCountLabel)
        Me.SecondaryTab.Controls.Add(Me.SecondListMemo)
        Me.SecondaryTab.Controls.Add(Me.FirstCountLabel)
        Me.SecondaryTab.Controls.Add(Me.FirstListMemo)
        Me.SecondaryTab.Name = "SecondaryTab"
        Me.SecondaryTab.Size = New System.Drawing.Size(685, 472)
        Me.SecondaryTab.Text = "Transfer Barcode"
        '
        'ThirdCountLabel
        '
        Me.ThirdCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ThirdCountLabel.Location = New System.Drawing.Point(3, 280)
        Me.ThirdCountLabel.Name = "ThirdCountLabel"
        Me.ThirdCountLabel.Size = New System.Drawing.Size(138, 13)
        Me.ThirdCountLabel.TabIndex = 83
        Me.ThirdCountLabel.Text = "Detail Scan Barcode Baru"
        '
        'ThirdListMemo
        '
        Me.ThirdListMemo.Location = New System.Drawing.Point(3, 299)
        Me.ThirdListMemo.Name = "ThirdListMemo"
        Me.ThirdListMemo.Properties.ReadOnly = True
        Me.ThirdListMemo.Size = New System.Drawing.Size(674, 106)
        Me.ThirdListMemo.TabIndex = 82
        '
        'SecondCountLabel
        '
        Me.SecondCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SecondCountLabel.Location = New System.Drawing.Point(4, 143)
        Me.SecondCountLabel.Name = "SecondCountLabel"
        Me.SecondCountLabel.Size = New System.Drawing.Size(53, 13)
        Me.SecondCountLabel.TabIndex = 81
        Me.SecondCountLabel.Text = "No Faktur"
        '
        'SecondListMemo
        '
        Me.SecondListMemo.Location = New System.Drawing.Point(4, 162)
        Me.SecondListMemo.Name = "SecondListMemo"
        Me.SecondListMemo.Properties.ReadOnly = True
        Me.SecondListMemo.Size = New System.Drawing.Size(674, 106)
        Me.SecondListMemo.TabIndex = 80
        '
        'FirstCountLabel
        '
        Me.FirstCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FirstCountLabel.Location = New System.Drawing.Point(3, 11)
        Me.FirstCountLabel.Name = "FirstCountLabel"
        Me.FirstCountLabel.Size = New System.Drawing.Size(20, 13)
        Me.FirstCountLabel.TabIndex = 79
        Me.FirstCountLabel.Text = "Scan"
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
        'ListProcessForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(687, 520)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.MainTabs)
        Me.IconOptions.Icon = CType(resources.GetObject("ajj.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "ListProcessForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transfer Barcode Stok"
        CType(Me.FirstListMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabs.ResumeLayout(False)
        Me.PrimaryTab.ResumeLayout(False)
        CType(Me.SecondaryGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondaryGroup.ResumeLayout(False)
        Me.SecondaryGroup.PerformLayout()
        CType(Me.SecondaryLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrimaryGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PrimaryGroup.ResumeLayout(False)
        Me.PrimaryGroup.PerformLayout()
        CType(Me.PrimaryLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondaryTab.ResumeLayout(False)
        Me.SecondaryTab.PerformLayout()
        CType(Me.ThirdListMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondListMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FirstListMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents PrimaryTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SecondaryTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PrimaryGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RunButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrimaryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PrimaryLookUpLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondaryButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents SecondaryGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SecondaryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SecondaryLookUpLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ApplyAllButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FirstCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ThirdCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ThirdListMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents SecondCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondListMemo As DevExpress.XtraEditors.MemoEdit
End Class
