<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DataTransferForm4
    Inherits DevExpress.XtraEditors.XtraForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        ToolTipItem1 = New DevExpress.Utils.ToolTipItem()
        SuperToolTip2 = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        ToolTipItem2 = New DevExpress.Utils.ToolTipItem()
        SuperToolTip3 = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        ToolTipItem3 = New DevExpress.Utils.ToolTipItem()
        Me.ExitButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.ExitGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ExportFileButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExportGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.AllRecordsCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.IncludeHeadersCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.RunExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ImportGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ViewLogButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ReplaceExistingCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ImportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DeleteGroup = New DevExpress.XtraEditors.GroupControl()
        Me.DeleteDataCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.DeleteButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SourceGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SourceLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SourceHintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RunSourceButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.ExportTab = New DevExpress.XtraTab.XtraTabPage()
        Me.ImportTab = New DevExpress.XtraTab.XtraTabPage()
        Me.ImportOptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.LogCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.DetailsCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SummaryCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.TargetTitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TargetSearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.TargetGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TargetLookupButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SourceTitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SourceSearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.SourceGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SourceLookupButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TransferButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResultGroup = New DevExpress.XtraEditors.GroupControl()
        Me.RunQueryButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResultLabel = New DevExpress.XtraEditors.LabelControl()
        Me.QueryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExitGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExitGroup.SuspendLayout()
        CType(Me.ExportGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExportGroup.SuspendLayout()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.AllRecordsCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncludeHeadersCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImportGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ImportGroup.SuspendLayout()
        CType(Me.ReplaceExistingCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeleteGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DeleteGroup.SuspendLayout()
        CType(Me.DeleteDataCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourceGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SourceGroup.SuspendLayout()
        CType(Me.SourceLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabs.SuspendLayout()
        Me.ExportTab.SuspendLayout()
        Me.ImportTab.SuspendLayout()
        CType(Me.ImportOptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ImportOptionsGroup.SuspendLayout()
        CType(Me.LogCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SummaryCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TargetSearchLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TargetGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourceSearchLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourceGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResultGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ResultGroup.SuspendLayout()
        CType(Me.QueryLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ExitButton
        '
        Me.ExitButton.ImageOptions.Image = CType(ImageResources.GetBitmap001(), System.Drawing.Image)
        Me.ExitButton.Location = New System.Drawing.Point(467, 24)
        Me.ExitButton.Name = CallerVerifier.GetString2(-1144241971)
        Me.ExitButton.Size = New System.Drawing.Size(116, 32)
        Me.ExitButton.TabIndex = 88
        Me.ExitButton.Text = CallerVerifier.GetString2(-1144107304)
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(3, 512)
        Me.ProgressBar.Name = CallerVerifier.GetString2(-1144059274)
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(603, 25)
        Me.ProgressBar.TabIndex = 116
        '
        'ExitGroup
        '
        Me.ExitGroup.Controls.Add(Me.ExitButton)
        Me.ExitGroup.Location = New System.Drawing.Point(3, 3)
        Me.ExitGroup.Name = CallerVerifier.GetString2(-1143177718)
        Me.ExitGroup.Size = New System.Drawing.Size(590, 63)
        Me.ExitGroup.TabIndex = 124
        Me.ExitGroup.Text = CallerVerifier.GetString2(-1143844329)
        '
        'ExportFileButton
        '
        Me.ExportFileButton.ImageOptions.Image = CType(ImageResources.GetBitmap001(), System.Drawing.Image)
        Me.ExportFileButton.Location = New System.Drawing.Point(5, 26)
        Me.ExportFileButton.Name = CallerVerifier.GetString2(-1144004535)
        Me.ExportFileButton.Size = New System.Drawing.Size(182, 32)
        Me.ExportFileButton.TabIndex = 89
        Me.ExportFileButton.Text = CallerVerifier.GetString2(-1143833312)
        '
        'ExportGroup
        '
        Me.ExportGroup.Controls.Add(Me.ExportFileButton)
        Me.ExportGroup.Controls.Add(Me.ExportButton)
        Me.ExportGroup.Location = New System.Drawing.Point(3, 72)
        Me.ExportGroup.Name = CallerVerifier.GetString2(-1144102805)
        Me.ExportGroup.Size = New System.Drawing.Size(590, 63)
        Me.ExportGroup.TabIndex = 125
        Me.ExportGroup.Text = CallerVerifier.GetString2(-1143843938)
        '
        'ExportButton
        '
        Me.ExportButton.ImageOptions.Image = CType(ImageResources.GetBitmap001(), System.Drawing.Image)
        Me.ExportButton.Location = New System.Drawing.Point(467, 24)
        Me.ExportButton.Name = CallerVerifier.GetString2(-1144102403)
        Me.ExportButton.Size = New System.Drawing.Size(116, 32)
        Me.ExportButton.TabIndex = 88
        Me.ExportButton.Text = CallerVerifier.GetString2(-1144107304)
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.AllRecordsCheck)
        Me.OptionsGroup.Controls.Add(Me.IncludeHeadersCheck)
        Me.OptionsGroup.Controls.Add(Me.RunExportButton)
        Me.OptionsGroup.Location = New System.Drawing.Point(3, 141)
        Me.OptionsGroup.Name = CallerVerifier.GetString2(-1144004115)
        Me.OptionsGroup.Size = New System.Drawing.Size(590, 63)
        Me.OptionsGroup.TabIndex = 126
        Me.OptionsGroup.Text = CallerVerifier.GetString2(-1143843603)
        '
        'AllRecordsCheck
        '
        Me.AllRecordsCheck.EditValue = True
        Me.AllRecordsCheck.Location = New System.Drawing.Point(220, 24)
        Me.AllRecordsCheck.Name = CallerVerifier.GetString2(-1143843744)
        Me.AllRecordsCheck.Properties.Caption = CallerVerifier.GetString2(-1143843724)
        Me.AllRecordsCheck.Size = New System.Drawing.Size(148, 20)
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = CallerVerifier.GetString2(-1143843797)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.AllRecordsCheck.SuperTip = SuperToolTip1
        Me.AllRecordsCheck.TabIndex = 90
        '
        'IncludeHeadersCheck
        '
        Me.IncludeHeadersCheck.EditValue = True
        Me.IncludeHeadersCheck.Location = New System.Drawing.Point(15, 24)
        Me.IncludeHeadersCheck.Name = CallerVerifier.GetString2(-1143843392)
        Me.IncludeHeadersCheck.Properties.Caption = CallerVerifier.GetString2(-1143843409)
        Me.IncludeHeadersCheck.Size = New System.Drawing.Size(199, 20)
        ToolTipTitleItem2.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = CallerVerifier.GetString2(-1143843474)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.IncludeHeadersCheck.SuperTip = SuperToolTip2
        Me.IncludeHeadersCheck.TabIndex = 89
        '
        'RunExportButton
        '
        Me.RunExportButton.ImageOptions.Image = CType(ImageResources.GetBitmap001(), System.Drawing.Image)
        Me.RunExportButton.Location = New System.Drawing.Point(467, 24)
        Me.RunExportButton.Name = CallerVerifier.GetString2(-1144102569)
        Me.RunExportButton.Size = New System.Drawing.Size(116, 32)
        Me.RunExportButton.TabIndex = 88
        Me.RunExportButton.Text = CallerVerifier.GetString2(-1144107304)
        '
        'ImportGroup
        '
        Me.ImportGroup.Controls.Add(Me.ViewLogButton)
        Me.ImportGroup.Controls.Add(Me.ReplaceExistingCheck)
        Me.ImportGroup.Controls.Add(Me.ImportButton)
        Me.ImportGroup.Location = New System.Drawing.Point(3, 210)
        Me.ImportGroup.Name = CallerVerifier.GetString2(-1144059326)
        Me.ImportGroup.Size = New System.Drawing.Size(590, 63)
        Me.ImportGroup.TabIndex = 127
        Me.ImportGroup.Text = CallerVerifier.GetString2(-1143843221)
        '
        'ViewLogButton
        '
        Me.ViewLogButton.ImageOptions.Image = CType(ImageResources.GetBitmap092(), System.Drawing.Image)
        Me.ViewLogButton.Location = New System.Drawing.Point(324, 24)
        Me.ViewLogButton.Name = CallerVerifier.GetString2(-1144060657)
        Me.ViewLogButton.Size = New System.Drawing.Size(116, 32)
        Me.ViewLogButton.TabIndex = 90
        Me.ViewLogButton.Text = CallerVerifier.GetString2(-1143842838)
        '
        'ReplaceExistingCheck
        '
        Me.ReplaceExistingCheck.EditValue = True
        Me.ReplaceExistingCheck.Location = New System.Drawing.Point(15, 24)
        Me.ReplaceExistingCheck.Name = CallerVerifier.GetString2(-1144913848)
        Me.ReplaceExistingCheck.Properties.Caption = CallerVerifier.GetString2(-1144907585)
        Me.ReplaceExistingCheck.Size = New System.Drawing.Size(199, 20)
        Me.ReplaceExistingCheck.TabIndex = 89
        '
        'ImportButton
        '
        Me.ImportButton.ImageOptions.Image = CType(ImageResources.GetBitmap001(), System.Drawing.Image)
        Me.ImportButton.Location = New System.Drawing.Point(467, 24)
        Me.ImportButton.Name = CallerVerifier.GetString2(-1144060566)
        Me.ImportButton.Size = New System.Drawing.Size(116, 32)
        Me.ImportButton.TabIndex = 88
        Me.ImportButton.Text = CallerVerifier.GetString2(-1144107304)
        '
        'DeleteGroup
        '
        Me.DeleteGroup.Controls.Add(Me.DeleteDataCheck)
        Me.DeleteGroup.Controls.Add(Me.DeleteButton)
        Me.DeleteGroup.Location = New System.Drawing.Point(4, 279)
        Me.DeleteGroup.Name = CallerVerifier.GetString2(-1144240490)
        Me.DeleteGroup.Size = New System.Drawing.Size(590, 63)
        Me.DeleteGroup.TabIndex = 128
        Me.DeleteGroup.Text = CallerVerifier.GetString2(-1143842823)
        '
        'DeleteDataCheck
        '
        Me.DeleteDataCheck.EditValue = True
        Me.DeleteDataCheck.Location = New System.Drawing.Point(15, 24)
        Me.DeleteDataCheck.Name = CallerVerifier.GetString2(-1144913825)
        Me.DeleteDataCheck.Properties.Caption = CallerVerifier.GetString2(-1144913902)
        Me.DeleteDataCheck.Size = New System.Drawing.Size(199, 20)
        Me.DeleteDataCheck.TabIndex = 89
        '
        'DeleteButton
        '
        Me.DeleteButton.ImageOptions.Image = CType(ImageResources.GetBitmap001(), System.Drawing.Image)
        Me.DeleteButton.Location = New System.Drawing.Point(467, 24)
        Me.DeleteButton.Name = CallerVerifier.GetString2(-1144060421)
        Me.DeleteButton.Size = New System.Drawing.Size(116, 32)
        Me.DeleteButton.TabIndex = 88
        Me.DeleteButton.Text = CallerVerifier.GetString2(-1144107304)
        '
        'SourceGroup
        '
        Me.SourceGroup.Controls.Add(Me.SourceLookUp)
        Me.SourceGroup.Controls.Add(Me.SourceHintLabel)
        Me.SourceGroup.Controls.Add(Me.RunSourceButton)
        Me.SourceGroup.Location = New System.Drawing.Point(4, 347)
        Me.SourceGroup.Name = CallerVerifier.GetString2(-1144249046)
        Me.SourceGroup.Size = New System.Drawing.Size(590, 63)
        Me.SourceGroup.TabIndex = 129
        Me.SourceGroup.Text = CallerVerifier.GetString2(-1143842958)
        '
        'SourceLookUp
        '
        Me.SourceLookUp.Location = New System.Drawing.Point(138, 36)
        Me.SourceLookUp.Name = CallerVerifier.GetString2(-1144909681)
        Me.SourceLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SourceLookUp.Properties.NullText = String.Empty
        Me.SourceLookUp.Size = New System.Drawing.Size(124, 20)
        Me.SourceLookUp.TabIndex = 92
        Me.SourceLookUp.ToolTip = CallerVerifier.GetString2(-1142982815)
        '
        'SourceHintLabel
        '
        Me.SourceHintLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SourceHintLabel.Location = New System.Drawing.Point(15, 39)
        Me.SourceHintLabel.Name = CallerVerifier.GetString2(-1144238256)
        Me.SourceHintLabel.Size = New System.Drawing.Size(75, 13)
        Me.SourceHintLabel.TabIndex = 91
        Me.SourceHintLabel.Text = CallerVerifier.GetString2(-1142982402)
        '
        'RunSourceButton
        '
        Me.RunSourceButton.ImageOptions.Image = CType(ImageResources.GetBitmap001(), System.Drawing.Image)
        Me.RunSourceButton.Location = New System.Drawing.Point(467, 24)
        Me.RunSourceButton.Name = CallerVerifier.GetString2(-1144003853)
        Me.RunSourceButton.Size = New System.Drawing.Size(116, 32)
        Me.RunSourceButton.TabIndex = 88
        Me.RunSourceButton.Text = CallerVerifier.GetString2(-1144107304)
        '
        'MainTabs
        '
        Me.MainTabs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainTabs.Location = New System.Drawing.Point(2, 1)
        Me.MainTabs.Name = CallerVerifier.GetString2(-1144059658)
        Me.MainTabs.SelectedTabPage = Me.ExportTab
        Me.MainTabs.Size = New System.Drawing.Size(603, 505)
        Me.MainTabs.TabIndex = 130
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.ExportTab, Me.ImportTab})
        '
        'ExportTab
        '
        Me.ExportTab.Controls.Add(Me.ResultGroup)
        Me.ExportTab.Controls.Add(Me.ExitGroup)
        Me.ExportTab.Controls.Add(Me.SourceGroup)
        Me.ExportTab.Controls.Add(Me.ExportGroup)
        Me.ExportTab.Controls.Add(Me.DeleteGroup)
        Me.ExportTab.Controls.Add(Me.OptionsGroup)
        Me.ExportTab.Controls.Add(Me.ImportGroup)
        Me.ExportTab.Name = CallerVerifier.GetString2(-1144232168)
        Me.ExportTab.Size = New System.Drawing.Size(601, 480)
        Me.ExportTab.Text = CallerVerifier.GetString2(-1143344673)
        '
        'ImportTab
        '
        Me.ImportTab.Controls.Add(Me.ImportOptionsGroup)
        Me.ImportTab.Name = CallerVerifier.GetString2(-1143843061)
        Me.ImportTab.Size = New System.Drawing.Size(601, 422)
        Me.ImportTab.Text = CallerVerifier.GetString2(-1143843043)
        '
        'ImportOptionsGroup
        '
        Me.ImportOptionsGroup.Controls.Add(Me.LogCheck)
        Me.ImportOptionsGroup.Controls.Add(Me.DetailsCheck)
        Me.ImportOptionsGroup.Controls.Add(Me.SummaryCheck)
        Me.ImportOptionsGroup.Controls.Add(Me.TargetTitleLabel)
        Me.ImportOptionsGroup.Controls.Add(Me.TargetSearchLookUp)
        Me.ImportOptionsGroup.Controls.Add(Me.TargetLookupButton)
        Me.ImportOptionsGroup.Controls.Add(Me.SourceTitleLabel)
        Me.ImportOptionsGroup.Controls.Add(Me.SourceSearchLookUp)
        Me.ImportOptionsGroup.Controls.Add(Me.SourceLookupButton)
        Me.ImportOptionsGroup.Controls.Add(Me.TransferButton)
        Me.ImportOptionsGroup.Location = New System.Drawing.Point(2, 3)
        Me.ImportOptionsGroup.Name = CallerVerifier.GetString2(-1144223354)
        Me.ImportOptionsGroup.Size = New System.Drawing.Size(590, 152)
        Me.ImportOptionsGroup.TabIndex = 125
        Me.ImportOptionsGroup.Text = CallerVerifier.GetString2(-1143842576)
        '
        'LogCheck
        '
        Me.LogCheck.EditValue = True
        Me.LogCheck.Location = New System.Drawing.Point(308, 93)
        Me.LogCheck.Name = CallerVerifier.GetString2(-1143842659)
        Me.LogCheck.Properties.Caption = CallerVerifier.GetString2(-1144216039)
        Me.LogCheck.Size = New System.Drawing.Size(141, 20)
        Me.LogCheck.TabIndex = 97
        '
        'DetailsCheck
        '
        Me.DetailsCheck.EditValue = True
        Me.DetailsCheck.Location = New System.Drawing.Point(308, 68)
        Me.DetailsCheck.Name = CallerVerifier.GetString2(-1143279253)
        Me.DetailsCheck.Properties.Caption = CallerVerifier.GetString2(-1144845480)
        Me.DetailsCheck.Size = New System.Drawing.Size(141, 20)
        Me.DetailsCheck.TabIndex = 96
        '
        'SummaryCheck
        '
        Me.SummaryCheck.EditValue = True
        Me.SummaryCheck.Location = New System.Drawing.Point(308, 43)
        Me.SummaryCheck.Name = CallerVerifier.GetString2(-1144500698)
        Me.SummaryCheck.Properties.Caption = CallerVerifier.GetString2(-1144023861)
        Me.SummaryCheck.Size = New System.Drawing.Size(130, 20)
        Me.SummaryCheck.TabIndex = 95
        '
        'TargetTitleLabel
        '
        Me.TargetTitleLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TargetTitleLabel.Appearance.Options.UseFont = True
        Me.TargetTitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TargetTitleLabel.Location = New System.Drawing.Point(7, 68)
        Me.TargetTitleLabel.Name = CallerVerifier.GetString2(-1144102510)
        Me.TargetTitleLabel.Size = New System.Drawing.Size(48, 13)
        Me.TargetTitleLabel.TabIndex = 92
        Me.TargetTitleLabel.Text = CallerVerifier.GetString2(-1143842719)
        '
        'TargetSearchLookUp
        '
        Me.TargetSearchLookUp.EditValue = String.Empty
        Me.TargetSearchLookUp.Location = New System.Drawing.Point(7, 87)
        Me.TargetSearchLookUp.Name = CallerVerifier.GetString2(-1143842744)
        Me.TargetSearchLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TargetSearchLookUp.Properties.NullText = String.Empty
        Me.TargetSearchLookUp.Properties.PopupView = Me.TargetGridView
        Me.TargetSearchLookUp.Size = New System.Drawing.Size(256, 20)
        Me.TargetSearchLookUp.TabIndex = 93
        '
        'TargetGridView
        '
        Me.TargetGridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.TargetGridView.Name = CallerVerifier.GetString2(-1144057057)
        Me.TargetGridView.OptionsFind.SearchInPreview = True
        Me.TargetGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.TargetGridView.OptionsView.ShowAutoFilterRow = True
        Me.TargetGridView.OptionsView.ShowGroupPanel = False
        '
        'TargetLookupButton
        '
        Me.TargetLookupButton.ImageOptions.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.TargetLookupButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.TargetLookupButton.Location = New System.Drawing.Point(263, 87)
        Me.TargetLookupButton.Name = CallerVerifier.GetString2(-1144059179)
        Me.TargetLookupButton.Size = New System.Drawing.Size(25, 20)
        Me.TargetLookupButton.TabIndex = 94
        Me.TargetLookupButton.TabStop = False
        Me.TargetLookupButton.Text = CallerVerifier.GetString2(-1144102403)
        '
        'SourceTitleLabel
        '
        Me.SourceTitleLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SourceTitleLabel.Appearance.Options.UseFont = True
        Me.SourceTitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SourceTitleLabel.Location = New System.Drawing.Point(7, 24)
        Me.SourceTitleLabel.Name = CallerVerifier.GetString2(-1144058806)
        Me.SourceTitleLabel.Size = New System.Drawing.Size(56, 13)
        Me.SourceTitleLabel.TabIndex = 89
        Me.SourceTitleLabel.Text = CallerVerifier.GetString2(-1143842728)
        '
        'SourceSearchLookUp
        '
        Me.SourceSearchLookUp.EditValue = String.Empty
        Me.SourceSearchLookUp.Location = New System.Drawing.Point(7, 43)
        Me.SourceSearchLookUp.Name = CallerVerifier.GetString2(-1143842779)
        Me.SourceSearchLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SourceSearchLookUp.Properties.NullText = String.Empty
        Me.SourceSearchLookUp.Properties.PopupView = Me.SourceGridView
        Me.SourceSearchLookUp.Size = New System.Drawing.Size(256, 20)
        Me.SourceSearchLookUp.TabIndex = 90
        '
        'SourceGridView
        '
        Me.SourceGridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.SourceGridView.Name = CallerVerifier.GetString2(-1144227753)
        Me.SourceGridView.OptionsFind.SearchInPreview = True
        Me.SourceGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.SourceGridView.OptionsView.ShowAutoFilterRow = True
        Me.SourceGridView.OptionsView.ShowGroupPanel = False
        '
        'SourceLookupButton
        '
        Me.SourceLookupButton.ImageOptions.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.SourceLookupButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SourceLookupButton.Location = New System.Drawing.Point(263, 43)
        Me.SourceLookupButton.Name = CallerVerifier.GetString2(-1144215930)
        Me.SourceLookupButton.Size = New System.Drawing.Size(25, 20)
        Me.SourceLookupButton.TabIndex = 91
        Me.SourceLookupButton.TabStop = False
        Me.SourceLookupButton.Text = CallerVerifier.GetString2(-1144102403)
        '
        'TransferButton
        '
        Me.TransferButton.ImageOptions.Image = CType(ImageResources.GetBitmap001(), System.Drawing.Image)
        Me.TransferButton.Location = New System.Drawing.Point(469, 115)
        Me.TransferButton.Name = CallerVerifier.GetString2(-1144061177)
        Me.TransferButton.Size = New System.Drawing.Size(116, 32)
        Me.TransferButton.TabIndex = 88
        Me.TransferButton.Text = CallerVerifier.GetString2(-1144685014)
        '
        'ResultGroup
        '
        Me.ResultGroup.Controls.Add(Me.ResultLabel)
        Me.ResultGroup.Controls.Add(Me.QueryLookUp)
        Me.ResultGroup.Controls.Add(Me.RunQueryButton)
        Me.ResultGroup.Location = New System.Drawing.Point(4, 414)
        Me.ResultGroup.Name = CallerVerifier.GetString2(-1143177690)
        Me.ResultGroup.Size = New System.Drawing.Size(590, 63)
        Me.ResultGroup.TabIndex = 130
        Me.ResultGroup.Text = CallerVerifier.GetString2(-1143842805)
        '
        'RunQueryButton
        '
        Me.RunQueryButton.ImageOptions.Image = CType(ImageResources.GetBitmap001(), System.Drawing.Image)
        Me.RunQueryButton.Location = New System.Drawing.Point(467, 24)
        Me.RunQueryButton.Name = CallerVerifier.GetString2(-1144242045)
        Me.RunQueryButton.Size = New System.Drawing.Size(116, 32)
        Me.RunQueryButton.TabIndex = 88
        Me.RunQueryButton.Text = CallerVerifier.GetString2(-1144107304)
        '
        'ResultLabel
        '
        Me.ResultLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.ResultLabel.Appearance.Options.UseForeColor = True
        Me.ResultLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ResultLabel.Location = New System.Drawing.Point(14, 33)
        Me.ResultLabel.Name = CallerVerifier.GetString2(-1144248037)
        Me.ResultLabel.Size = New System.Drawing.Size(68, 13)
        Me.ResultLabel.TabIndex = 591
        Me.ResultLabel.Text = CallerVerifier.GetString2(-1143635891)
        '
        'QueryLookUp
        '
        Me.QueryLookUp.Location = New System.Drawing.Point(138, 30)
        Me.QueryLookUp.Name = CallerVerifier.GetString2(-1144110453)
        Me.QueryLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.QueryLookUp.Properties.NullText = String.Empty
        Me.QueryLookUp.Size = New System.Drawing.Size(118, 20)
        ToolTipTitleItem3.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = CallerVerifier.GetString2(-1143619686)
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.QueryLookUp.SuperTip = SuperToolTip3
        Me.QueryLookUp.TabIndex = 590
        '
        'DataTransferForm4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(607, 540)
        Me.Controls.Add(Me.MainTabs)
        Me.Controls.Add(Me.ProgressBar)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = CallerVerifier.GetString2(-1143842796)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1143842308)
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExitGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ExitGroup.ResumeLayout(False)
        CType(Me.ExportGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ExportGroup.ResumeLayout(False)
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        CType(Me.AllRecordsCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncludeHeadersCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImportGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ImportGroup.ResumeLayout(False)
        CType(Me.ReplaceExistingCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeleteGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DeleteGroup.ResumeLayout(False)
        CType(Me.DeleteDataCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourceGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SourceGroup.ResumeLayout(False)
        Me.SourceGroup.PerformLayout()
        CType(Me.SourceLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabs.ResumeLayout(False)
        Me.ExportTab.ResumeLayout(False)
        Me.ImportTab.ResumeLayout(False)
        CType(Me.ImportOptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ImportOptionsGroup.ResumeLayout(False)
        Me.ImportOptionsGroup.PerformLayout()
        CType(Me.LogCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SummaryCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TargetSearchLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TargetGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourceSearchLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourceGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResultGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResultGroup.ResumeLayout(False)
        Me.ResultGroup.PerformLayout()
        CType(Me.QueryLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ExportGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents IncludeHeadersCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents RunExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AllRecordsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ImportGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ReplaceExistingCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ImportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DeleteGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DeleteDataCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DeleteButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ViewLogButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SourceGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RunSourceButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SourceLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SourceHintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents ExportTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ImportTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ImportOptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TransferButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TargetTitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TargetSearchLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents TargetGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TargetLookupButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SourceTitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SourceSearchLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents SourceGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SourceLookupButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DetailsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SummaryCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LogCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ExportFileButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResultGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RunQueryButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResultLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents QueryLookUp As DevExpress.XtraEditors.LookUpEdit
End Class
