<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BatchSelectForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BatchSelectForm))
        Me.TopGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EnableCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.RangeGroup = New DevExpress.XtraEditors.GroupControl()
        Me.MaxSuffixLabel = New DevExpress.XtraEditors.LabelControl()
        Me.MaxValueEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MinSuffixLabel = New DevExpress.XtraEditors.LabelControl()
        Me.MinValueEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RangeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RangeApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.ValueGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ValueEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ValueApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TableGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SelectAllCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.TableLookupButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FlagGroup = New DevExpress.XtraEditors.GroupControl()
        Me.AllowEmptyCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FlagFromTableButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.MainPage = New DevExpress.XtraTab.XtraTabPage()
        Me.LookupGroup = New DevExpress.XtraEditors.GroupControl()
        Me.LookupEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookupLabel = New DevExpress.XtraEditors.LabelControl()
        Me.MatchButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RangePage = New DevExpress.XtraTab.XtraTabPage()
        Me.ExtraPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ExtraGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ExtraCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ExtraButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.TopGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopGroup.SuspendLayout()
        CType(Me.EnableCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RangeGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RangeGroup.SuspendLayout()
        CType(Me.MaxValueEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MinValueEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ValueGroup.SuspendLayout()
        CType(Me.ValueEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableGroup.SuspendLayout()
        CType(Me.SelectAllCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FlagGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlagGroup.SuspendLayout()
        CType(Me.AllowEmptyCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabs.SuspendLayout()
        Me.MainPage.SuspendLayout()
        CType(Me.LookupGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LookupGroup.SuspendLayout()
        CType(Me.LookupEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RangePage.SuspendLayout()
        Me.ExtraPage.SuspendLayout()
        CType(Me.ExtraGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExtraGroup.SuspendLayout()
        CType(Me.ExtraCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TopGroup
        '
        Me.TopGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TopGroup.Controls.Add(Me.ApplyButton)
        Me.TopGroup.Controls.Add(Me.EnableCheck)
        Me.TopGroup.Location = New System.Drawing.Point(3, 3)
        Me.TopGroup.Name = "GroupControl1"
        Me.TopGroup.Size = New System.Drawing.Size(572, 67)
        Me.TopGroup.TabIndex = 0
        Me.TopGroup.Text = "Columns && Filter"
        '
        'ApplyButton
        '
        Me.ApplyButton.Image = ImageResources.GetBitmap1113()
        Me.ApplyButton.Location = New System.Drawing.Point(380, 30)
        Me.ApplyButton.Name = "ScSelectCols"
        Me.ApplyButton.Size = New System.Drawing.Size(91, 26)
        Me.ApplyButton.TabIndex = 121
        Me.ApplyButton.Text = "&Columns"
        '
        'EnableCheck
        '
        Me.EnableCheck.EditValue = True
        Me.EnableCheck.Location = New System.Drawing.Point(70, 37)
        Me.EnableCheck.Name = "sis_xlist_Expanded"
        Me.EnableCheck.Properties.Caption = "Expanded"
        Me.EnableCheck.Size = New System.Drawing.Size(57, 19)
        Me.EnableCheck.TabIndex = 0
        '
        'RangeGroup
        '
        Me.RangeGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RangeGroup.Controls.Add(Me.MaxSuffixLabel)
        Me.RangeGroup.Controls.Add(Me.MaxValueEdit)
        Me.RangeGroup.Controls.Add(Me.MinSuffixLabel)
        Me.RangeGroup.Controls.Add(Me.MinValueEdit)
        Me.RangeGroup.Controls.Add(Me.RangeLabel)
        Me.RangeGroup.Controls.Add(Me.RangeApplyButton)
        Me.RangeGroup.Location = New System.Drawing.Point(3, 3)
        Me.RangeGroup.Name = "GroupControl4"
        Me.RangeGroup.Size = New System.Drawing.Size(572, 71)
        Me.RangeGroup.TabIndex = 1
        Me.RangeGroup.Text = "Reprint order ID's"
        '
        'MaxSuffixLabel
        '
        Me.MaxSuffixLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.MaxSuffixLabel.Location = New System.Drawing.Point(193, 27)
        Me.MaxSuffixLabel.Name = "LabelControl1"
        Me.MaxSuffixLabel.Size = New System.Drawing.Size(19, 13)
        Me.MaxSuffixLabel.TabIndex = 545
        Me.MaxSuffixLabel.Text = "from"
        '
        'MaxValueEdit
        '
        Me.MaxValueEdit.Location = New System.Drawing.Point(170, 46)
        Me.MaxValueEdit.Name = "TextEdit1"
        Me.MaxValueEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.MaxValueEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.MaxValueEdit.Properties.Mask.EditMask = "[0-9]{0,6}"
        Me.MaxValueEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.MaxValueEdit.Size = New System.Drawing.Size(64, 20)
        Me.MaxValueEdit.TabIndex = 544
        '
        'MinSuffixLabel
        '
        Me.MinSuffixLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.MinSuffixLabel.Location = New System.Drawing.Point(123, 27)
        Me.MinSuffixLabel.Name = "LabelControl2"
        Me.MinSuffixLabel.Size = New System.Drawing.Size(19, 13)
        Me.MinSuffixLabel.TabIndex = 543
        Me.MinSuffixLabel.Text = "from"
        '
        'MinValueEdit
        '
        Me.MinValueEdit.Location = New System.Drawing.Point(100, 46)
        Me.MinValueEdit.Name = "TextEdit2"
        Me.MinValueEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.MinValueEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.MinValueEdit.Properties.Mask.EditMask = "[0-9]{0,6}"
        Me.MinValueEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.MinValueEdit.Size = New System.Drawing.Size(64, 20)
        Me.MinValueEdit.TabIndex = 541
        '
        'RangeLabel
        '
        Me.RangeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.RangeLabel.Location = New System.Drawing.Point(16, 49)
        Me.RangeLabel.Name = "LabelControl10"
        Me.RangeLabel.Size = New System.Drawing.Size(66, 13)
        Me.RangeLabel.TabIndex = 542
        Me.RangeLabel.Text = "Reprint from"
        '
        'RangeApplyButton
        '
        Me.RangeApplyButton.Image = ImageResources.GetBitmap1113()
        Me.RangeApplyButton.Location = New System.Drawing.Point(286, 40)
        Me.RangeApplyButton.Name = "BtnReprintOrders"
        Me.RangeApplyButton.Size = New System.Drawing.Size(91, 26)
        Me.RangeApplyButton.TabIndex = 122
        Me.RangeApplyButton.Text = "&Columns"
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(2, 424)
        Me.ProgressBar.Name = "objProgress"
        Me.ProgressBar.Properties.PercentView = False
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(584, 21)
        Me.ProgressBar.TabIndex = 574
        '
        'ValueGroup
        '
        Me.ValueGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ValueGroup.Controls.Add(Me.ValueLabel)
        Me.ValueGroup.Controls.Add(Me.ValueEdit)
        Me.ValueGroup.Controls.Add(Me.ValueApplyButton)
        Me.ValueGroup.Location = New System.Drawing.Point(3, 80)
        Me.ValueGroup.Name = "GroupControl3"
        Me.ValueGroup.Size = New System.Drawing.Size(572, 58)
        Me.ValueGroup.TabIndex = 575
        Me.ValueGroup.Text = "Tips"
        '
        'ValueLabel
        '
        Me.ValueLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ValueLabel.Location = New System.Drawing.Point(67, 33)
        Me.ValueLabel.Name = "SCTipsInfo"
        Me.ValueLabel.Size = New System.Drawing.Size(97, 13)
        Me.ValueLabel.TabIndex = 543
        Me.ValueLabel.Text = "SCTips description"
        '
        'ValueEdit
        '
        Me.ValueEdit.EditValue = "37923"
        Me.ValueEdit.Location = New System.Drawing.Point(170, 30)
        Me.ValueEdit.Name = "SCTipsText"
        Me.ValueEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ValueEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ValueEdit.Properties.Mask.EditMask = "[0-9]{0,6}"
        Me.ValueEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ValueEdit.Size = New System.Drawing.Size(64, 20)
        Me.ValueEdit.TabIndex = 542
        '
        'ValueApplyButton
        '
        Me.ValueApplyButton.Image = ImageResources.GetBitmap1113()
        Me.ValueApplyButton.Location = New System.Drawing.Point(286, 24)
        Me.ValueApplyButton.Name = "SCTipsReset"
        Me.ValueApplyButton.Size = New System.Drawing.Size(91, 26)
        Me.ValueApplyButton.TabIndex = 122
        Me.ValueApplyButton.Text = "&Columns"
        '
        'TableGroup
        '
        Me.TableGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableGroup.Controls.Add(Me.SelectAllCheck)
        Me.TableGroup.Controls.Add(Me.TableLookupButton)
        Me.TableGroup.Location = New System.Drawing.Point(3, 144)
        Me.TableGroup.Name = "GroupControl2"
        Me.TableGroup.Size = New System.Drawing.Size(572, 58)
        Me.TableGroup.TabIndex = 576
        Me.TableGroup.Text = "Tips Calculations"
        '
        'SelectAllCheck
        '
        Me.SelectAllCheck.EditValue = True
        Me.SelectAllCheck.Location = New System.Drawing.Point(70, 31)
        Me.SelectAllCheck.Name = "sis_Com_SelAll"
        Me.SelectAllCheck.Properties.Caption = "Select All"
        Me.SelectAllCheck.Size = New System.Drawing.Size(94, 19)
        Me.SelectAllCheck.TabIndex = 123
        '
        'TableLookupButton
        '
        Me.TableLookupButton.Image = ImageResources.GetBitmap1113()
        Me.TableLookupButton.Location = New System.Drawing.Point(286, 24)
        Me.TableLookupButton.Name = "SCTipsSave"
        Me.TableLookupButton.Size = New System.Drawing.Size(91, 26)
        Me.TableLookupButton.TabIndex = 122
        Me.TableLookupButton.Text = "&Columns"
        '
        'FlagGroup
        '
        Me.FlagGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlagGroup.Controls.Add(Me.AllowEmptyCheck)
        Me.FlagGroup.Controls.Add(Me.FlagFromTableButton)
        Me.FlagGroup.Location = New System.Drawing.Point(3, 76)
        Me.FlagGroup.Name = "GroupControl5"
        Me.FlagGroup.Size = New System.Drawing.Size(572, 58)
        Me.FlagGroup.TabIndex = 577
        Me.FlagGroup.Text = "Home Delivery Price"
        '
        'AllowEmptyCheck
        '
        Me.AllowEmptyCheck.EditValue = True
        Me.AllowEmptyCheck.Location = New System.Drawing.Point(70, 31)
        Me.AllowEmptyCheck.Name = "HomeDeliveryInfoText"
        Me.AllowEmptyCheck.Properties.Caption = "Create home delivery price if not exists."
        Me.AllowEmptyCheck.Size = New System.Drawing.Size(151, 19)
        Me.AllowEmptyCheck.TabIndex = 124
        '
        'FlagFromTableButton
        '
        Me.FlagFromTableButton.Image = ImageResources.GetBitmap1113()
        Me.FlagFromTableButton.Location = New System.Drawing.Point(380, 27)
        Me.FlagFromTableButton.Name = "HomeEstimationInfo"
        Me.FlagFromTableButton.Size = New System.Drawing.Size(91, 26)
        Me.FlagFromTableButton.TabIndex = 122
        Me.FlagFromTableButton.Text = "&Columns"
        '
        'MainTabs
        '
        Me.MainTabs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainTabs.Location = New System.Drawing.Point(2, 2)
        Me.MainTabs.Name = "SCHDSave"
        Me.MainTabs.SelectedTabPage = Me.MainPage
        Me.MainTabs.Size = New System.Drawing.Size(584, 422)
        Me.MainTabs.TabIndex = 578
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.MainPage, Me.RangePage, Me.ExtraPage})
        '
        'MainPage
        '
        Me.MainPage.Controls.Add(Me.LookupGroup)
        Me.MainPage.Controls.Add(Me.TopGroup)
        Me.MainPage.Controls.Add(Me.FlagGroup)
        Me.MainPage.Name = "XtraTabPage1"
        Me.MainPage.Size = New System.Drawing.Size(578, 394)
        Me.MainPage.Text = "Available Columns"
        '
        'LookupGroup
        '
        Me.LookupGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LookupGroup.Controls.Add(Me.LookupEdit)
        Me.LookupGroup.Controls.Add(Me.LookupLabel)
        Me.LookupGroup.Controls.Add(Me.MatchButton)
        Me.LookupGroup.Location = New System.Drawing.Point(3, 140)
        Me.LookupGroup.Name = "GroupControl6"
        Me.LookupGroup.Size = New System.Drawing.Size(572, 60)
        Me.LookupGroup.TabIndex = 578
        Me.LookupGroup.Text = "Service"
        '
        'LookupEdit
        '
        Me.LookupEdit.Location = New System.Drawing.Point(148, 33)
        Me.LookupEdit.Name = "ServicesList"
        Me.LookupEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookupEdit.Properties.DropDownRows = 10
        Me.LookupEdit.Properties.NullText = ""
        Me.LookupEdit.Size = New System.Drawing.Size(215, 20)
        Me.LookupEdit.TabIndex = 126
        '
        'LookupLabel
        '
        Me.LookupLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LookupLabel.Location = New System.Drawing.Point(68, 36)
        Me.LookupLabel.Name = "LabelControl3"
        Me.LookupLabel.Size = New System.Drawing.Size(74, 13)
        Me.LookupLabel.TabIndex = 125
        Me.LookupLabel.Text = "Default Service"
        '
        'MatchButton
        '
        Me.MatchButton.Image = ImageResources.GetBitmap1113()
        Me.MatchButton.Location = New System.Drawing.Point(380, 27)
        Me.MatchButton.Name = "ScSvcSave"
        Me.MatchButton.Size = New System.Drawing.Size(91, 26)
        Me.MatchButton.TabIndex = 122
        Me.MatchButton.Text = "&Columns"
        '
        'RangePage
        '
        Me.RangePage.Controls.Add(Me.RangeGroup)
        Me.RangePage.Controls.Add(Me.TableGroup)
        Me.RangePage.Controls.Add(Me.ValueGroup)
        Me.RangePage.Name = "XtraTabPage2"
        Me.RangePage.Size = New System.Drawing.Size(578, 394)
        Me.RangePage.Text = "Expanded"
        '
        'ExtraPage
        '
        Me.ExtraPage.Controls.Add(Me.ExtraGroup)
        Me.ExtraPage.Name = "XtraTabPage3"
        Me.ExtraPage.Size = New System.Drawing.Size(578, 394)
        Me.ExtraPage.Text = "Print/Appearance"
        '
        'ExtraGroup
        '
        Me.ExtraGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExtraGroup.Controls.Add(Me.ExtraCheck)
        Me.ExtraGroup.Controls.Add(Me.ExtraButton)
        Me.ExtraGroup.Location = New System.Drawing.Point(0, 3)
        Me.ExtraGroup.Name = "GroupControl7"
        Me.ExtraGroup.Size = New System.Drawing.Size(572, 58)
        Me.ExtraGroup.TabIndex = 578
        Me.ExtraGroup.Text = "Print on delivery"
        '
        'ExtraCheck
        '
        Me.ExtraCheck.EditValue = True
        Me.ExtraCheck.Location = New System.Drawing.Point(70, 31)
        Me.ExtraCheck.Name = "sis_pc_pod"
        Me.ExtraCheck.Properties.Caption = "Create Delivery order copy"
        Me.ExtraCheck.Size = New System.Drawing.Size(180, 19)
        Me.ExtraCheck.TabIndex = 124
        '
        'ExtraButton
        '
        Me.ExtraButton.Image = ImageResources.GetBitmap1113()
        Me.ExtraButton.Location = New System.Drawing.Point(286, 24)
        Me.ExtraButton.Name = "ScSvcSave2"
        Me.ExtraButton.Size = New System.Drawing.Size(91, 26)
        Me.ExtraButton.TabIndex = 122
        Me.ExtraButton.Text = "&Columns"
        '
        'BatchSelectForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(589, 446)
        Me.Controls.Add(Me.MainTabs)
        Me.Controls.Add(Me.ProgressBar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "BatchSelectForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Manage Booking Portal Settings"
        CType(Me.TopGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopGroup.ResumeLayout(False)
        CType(Me.EnableCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RangeGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RangeGroup.ResumeLayout(False)
        Me.RangeGroup.PerformLayout()
        CType(Me.MaxValueEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MinValueEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ValueGroup.ResumeLayout(False)
        Me.ValueGroup.PerformLayout()
        CType(Me.ValueEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TableGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableGroup.ResumeLayout(False)
        CType(Me.SelectAllCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FlagGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlagGroup.ResumeLayout(False)
        CType(Me.AllowEmptyCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabs.ResumeLayout(False)
        Me.MainPage.ResumeLayout(False)
        CType(Me.LookupGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LookupGroup.ResumeLayout(False)
        Me.LookupGroup.PerformLayout()
        CType(Me.LookupEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RangePage.ResumeLayout(False)
        Me.ExtraPage.ResumeLayout(False)
        CType(Me.ExtraGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ExtraGroup.ResumeLayout(False)
        CType(Me.ExtraCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TopGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EnableCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents RangeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RangeApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MaxSuffixLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MaxValueEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MinSuffixLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MinValueEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RangeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ValueGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ValueApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TableGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TableLookupButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectAllCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ValueEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FlagGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FlagFromTableButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AllowEmptyCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents MainPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents RangePage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ExtraPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ExtraGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ExtraCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ExtraButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LookupGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MatchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LookupEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookupLabel As DevExpress.XtraEditors.LabelControl
End Class
