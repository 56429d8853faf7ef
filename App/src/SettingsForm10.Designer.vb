<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SettingsForm10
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
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SettingsForm10))
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.SettingsTab = New DevExpress.XtraTab.XtraTabPage()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ErrorLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ValueEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.HiddenBar = New DevExpress.XtraBars.Bar()
        Me.MenuBar = New DevExpress.XtraBars.Bar()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.HintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DataGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SizeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PreviewMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.SummaryMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.InputGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PublishCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.BodyEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BodyLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NotesLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NotesEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TagsLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DateEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CategoryEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CategoryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.KeywordEdit = New DevExpress.XtraEditors.TextEdit()
        Me.KeywordLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AuthorEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AuthorLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CommentMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.PictureTab = New DevExpress.XtraTab.XtraTabPage()
        Me.UploadButton = New DevExpress.XtraEditors.SimpleButton()
        Me.WarningLabel = New DevExpress.XtraEditors.LabelControl()
        Me.Picture = New DevExpress.XtraEditors.PictureEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ActionsTab = New DevExpress.XtraTab.XtraTabPage()
        Me.DeleteButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OpenButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EditButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PageLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.PageLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SectionLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.ActionGroup = New DevExpress.XtraEditors.GroupControl()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabs.SuspendLayout()
        Me.SettingsTab.SuspendLayout()
        CType(Me.ValueEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataGroup.SuspendLayout()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PreviewMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SummaryMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InputGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InputGroup.SuspendLayout()
        CType(Me.PublishCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BodyEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotesEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeywordEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AuthorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommentMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PictureTab.SuspendLayout()
        CType(Me.Picture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ActionsTab.SuspendLayout()
        CType(Me.PageLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SectionLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActionGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ActionGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainTabs
        '
        Me.MainTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabs.Location = New System.Drawing.Point(0, 51)
        Me.MainTabs.Name = CallerVerifier.GetString2(-1144059658)
        Me.MainTabs.SelectedTabPage = Me.SettingsTab
        Me.MainTabs.Size = New System.Drawing.Size(757, 458)
        Me.MainTabs.TabIndex = 256
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.SettingsTab, Me.PictureTab, Me.ActionsTab})
        '
        'SettingsTab
        '
        Me.SettingsTab.Controls.Add(Me.ResetButton)
        Me.SettingsTab.Controls.Add(Me.CancelButton)
        Me.SettingsTab.Controls.Add(Me.ErrorLabel)
        Me.SettingsTab.Controls.Add(Me.ValueEdit)
        Me.SettingsTab.Controls.Add(Me.HintLabel)
        Me.SettingsTab.Controls.Add(Me.DataGroup)
        Me.SettingsTab.Controls.Add(Me.InputGroup)
        Me.SettingsTab.Name = CallerVerifier.GetString2(-1143157076)
        Me.SettingsTab.Size = New System.Drawing.Size(751, 430)
        Me.SettingsTab.Text = CallerVerifier.GetString2(-1144338839)
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(437, 312)
        Me.ResetButton.Name = CallerVerifier.GetString2(-1144060566)
        Me.ResetButton.Size = New System.Drawing.Size(169, 31)
        Me.ResetButton.TabIndex = 582
        Me.ResetButton.Text = CallerVerifier.GetString2(-1143157070)
        Me.ResetButton.Visible = False
        '
        'CancelButton
        '
        Me.CancelButton.Location = New System.Drawing.Point(437, 275)
        Me.CancelButton.Name = CallerVerifier.GetString2(-1144102403)
        Me.CancelButton.Size = New System.Drawing.Size(169, 31)
        Me.CancelButton.TabIndex = 581
        Me.CancelButton.Text = CallerVerifier.GetString2(-1143157070)
        Me.CancelButton.Visible = False
        '
        'ErrorLabel
        '
        Me.ErrorLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.ErrorLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ErrorLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ErrorLabel.Location = New System.Drawing.Point(3, 347)
        Me.ErrorLabel.Name = CallerVerifier.GetString2(-1144236224)
        Me.ErrorLabel.Size = New System.Drawing.Size(393, 24)
        Me.ErrorLabel.TabIndex = 580
        Me.ErrorLabel.Text = CallerVerifier.GetString2(-1143157090)
        '
        'ValueEdit
        '
        Me.ValueEdit.Location = New System.Drawing.Point(680, 212)
        Me.ValueEdit.MenuManager = Me.BarManager
        Me.ValueEdit.Name = CallerVerifier.GetString2(-1144140204)
        Me.ValueEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ValueEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ValueEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.ValueEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ValueEdit.Size = New System.Drawing.Size(42, 20)
        Me.ValueEdit.TabIndex = 282
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.HiddenBar, Me.MenuBar, Me.StatusBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.SaveItem, Me.ExportItem, Me.ReloadItem})
        Me.BarManager.MainMenu = Me.MenuBar
        Me.BarManager.MaxItemId = 8
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'HiddenBar
        '
        Me.HiddenBar.BarName = CallerVerifier.GetString2(-1144329550)
        Me.HiddenBar.DockCol = 0
        Me.HiddenBar.DockRow = 1
        Me.HiddenBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.HiddenBar.OptionsBar.AllowQuickCustomization = False
        Me.HiddenBar.OptionsBar.DrawDragBorder = False
        Me.HiddenBar.Text = CallerVerifier.GetString2(-1144329550)
        Me.HiddenBar.Visible = False
        '
        'MenuBar
        '
        Me.MenuBar.BarName = CallerVerifier.GetString2(-1144025303)
        Me.MenuBar.DockCol = 0
        Me.MenuBar.DockRow = 0
        Me.MenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MenuBar.OptionsBar.DrawDragBorder = False
        Me.MenuBar.OptionsBar.MultiLine = True
        Me.MenuBar.OptionsBar.UseWholeRow = True
        Me.MenuBar.Text = CallerVerifier.GetString2(-1144025303)
        '
        'StatusBar
        '
        Me.StatusBar.BarName = CallerVerifier.GetString2(-1144024158)
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = CallerVerifier.GetString2(-1144024158)
        '
        'SaveItem
        '
        Me.SaveItem.Caption = CallerVerifier.GetString2(-1144025067)
        Me.SaveItem.Glyph = ImageResources.BitmapResource011()
        Me.SaveItem.Id = 0
        Me.SaveItem.Name = CallerVerifier.GetString2(-1144205561)
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ExportItem
        '
        Me.ExportItem.Caption = CallerVerifier.GetString2(-1144011280)
        Me.ExportItem.Glyph = ImageResources.GetBitmap0142()
        Me.ExportItem.Id = 5
        Me.ExportItem.Name = CallerVerifier.GetString2(-1144205077)
        Me.ExportItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ReloadItem
        '
        Me.ReloadItem.Caption = CallerVerifier.GetString2(-1144059691)
        Me.ReloadItem.Glyph = ImageResources.GetBitmap1165()
        Me.ReloadItem.Id = 7
        Me.ReloadItem.Name = CallerVerifier.GetString2(-1144024000)
        Me.ReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(757, 51)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 509)
        Me.BottomDock.Size = New System.Drawing.Size(757, 27)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 51)
        Me.LeftDock.Size = New System.Drawing.Size(0, 458)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(757, 51)
        Me.RightDock.Size = New System.Drawing.Size(0, 458)
        '
        'HintLabel
        '
        Me.HintLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.HintLabel.Location = New System.Drawing.Point(422, 193)
        Me.HintLabel.Name = CallerVerifier.GetString2(-1144102543)
        Me.HintLabel.Size = New System.Drawing.Size(300, 13)
        Me.HintLabel.TabIndex = 281
        Me.HintLabel.Text = CallerVerifier.GetString2(-1143156765)
        '
        'DataGroup
        '
        Me.DataGroup.Controls.Add(Me.ValueLabel)
        Me.DataGroup.Controls.Add(Me.SizeLabel)
        Me.DataGroup.Controls.Add(Me.TitleEdit)
        Me.DataGroup.Controls.Add(Me.TitleLabel)
        Me.DataGroup.Controls.Add(Me.PreviewMemo)
        Me.DataGroup.Controls.Add(Me.SummaryMemo)
        Me.DataGroup.Location = New System.Drawing.Point(407, 3)
        Me.DataGroup.Name = CallerVerifier.GetString2(-1144102805)
        Me.DataGroup.Size = New System.Drawing.Size(341, 181)
        Me.DataGroup.TabIndex = 280
        Me.DataGroup.Text = CallerVerifier.GetString2(-1143156886)
        '
        'ValueLabel
        '
        Me.ValueLabel.Location = New System.Drawing.Point(15, 114)
        Me.ValueLabel.Name = CallerVerifier.GetString2(-1144232473)
        Me.ValueLabel.Size = New System.Drawing.Size(112, 13)
        Me.ValueLabel.TabIndex = 304
        Me.ValueLabel.Text = CallerVerifier.GetString2(-1143158124)
        '
        'SizeLabel
        '
        Me.SizeLabel.Location = New System.Drawing.Point(16, 53)
        Me.SizeLabel.Name = CallerVerifier.GetString2(-1144054149)
        Me.SizeLabel.Size = New System.Drawing.Size(100, 13)
        Me.SizeLabel.TabIndex = 302
        Me.SizeLabel.Text = CallerVerifier.GetString2(-1143158081)
        '
        'TitleEdit
        '
        Me.TitleEdit.Location = New System.Drawing.Point(134, 24)
        Me.TitleEdit.Name = CallerVerifier.GetString2(-1143156865)
        Me.TitleEdit.Size = New System.Drawing.Size(198, 20)
        Me.TitleEdit.TabIndex = 299
        '
        'TitleLabel
        '
        Me.TitleLabel.Location = New System.Drawing.Point(16, 27)
        Me.TitleLabel.Name = CallerVerifier.GetString2(-1144056505)
        Me.TitleLabel.Size = New System.Drawing.Size(57, 13)
        Me.TitleLabel.TabIndex = 300
        Me.TitleLabel.Text = CallerVerifier.GetString2(-1143156921)
        '
        'PreviewMemo
        '
        Me.PreviewMemo.Location = New System.Drawing.Point(134, 50)
        Me.PreviewMemo.Name = CallerVerifier.GetString2(-1143156958)
        Me.PreviewMemo.Size = New System.Drawing.Size(198, 56)
        Me.PreviewMemo.TabIndex = 301
        '
        'SummaryMemo
        '
        Me.SummaryMemo.Location = New System.Drawing.Point(134, 112)
        Me.SummaryMemo.Name = CallerVerifier.GetString2(-1143156980)
        Me.SummaryMemo.Size = New System.Drawing.Size(198, 62)
        Me.SummaryMemo.TabIndex = 303
        '
        'InputGroup
        '
        Me.InputGroup.Controls.Add(Me.PublishCheck)
        Me.InputGroup.Controls.Add(Me.BodyEdit)
        Me.InputGroup.Controls.Add(Me.BodyLabel)
        Me.InputGroup.Controls.Add(Me.NotesLabel)
        Me.InputGroup.Controls.Add(Me.NotesEdit)
        Me.InputGroup.Controls.Add(Me.TagsLabel)
        Me.InputGroup.Controls.Add(Me.DateEdit)
        Me.InputGroup.Controls.Add(Me.DateLabel)
        Me.InputGroup.Controls.Add(Me.CategoryEdit)
        Me.InputGroup.Controls.Add(Me.CategoryLabel)
        Me.InputGroup.Controls.Add(Me.KeywordEdit)
        Me.InputGroup.Controls.Add(Me.KeywordLabel)
        Me.InputGroup.Controls.Add(Me.NameEdit)
        Me.InputGroup.Controls.Add(Me.NameLabel)
        Me.InputGroup.Controls.Add(Me.CodeEdit)
        Me.InputGroup.Controls.Add(Me.CodeLabel)
        Me.InputGroup.Controls.Add(Me.AuthorEdit)
        Me.InputGroup.Controls.Add(Me.AuthorLabel)
        Me.InputGroup.Controls.Add(Me.CommentMemo)
        Me.InputGroup.Location = New System.Drawing.Point(3, 3)
        Me.InputGroup.Name = CallerVerifier.GetString2(-1143191181)
        Me.InputGroup.Size = New System.Drawing.Size(398, 338)
        Me.InputGroup.TabIndex = 279
        Me.InputGroup.Text = CallerVerifier.GetString2(-1143156502)
        '
        'PublishCheck
        '
        Me.PublishCheck.Location = New System.Drawing.Point(110, 313)
        Me.PublishCheck.Name = CallerVerifier.GetString2(-1143156495)
        Me.PublishCheck.Properties.Caption = CallerVerifier.GetString2(-1143156544)
        Me.PublishCheck.Size = New System.Drawing.Size(145, 19)
        Me.PublishCheck.TabIndex = 299
        '
        'BodyEdit
        '
        Me.BodyEdit.Location = New System.Drawing.Point(112, 287)
        Me.BodyEdit.Name = CallerVerifier.GetString2(-1143156555)
        Me.BodyEdit.Size = New System.Drawing.Size(281, 20)
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = CallerVerifier.GetString2(-1143156584)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.BodyEdit.SuperTip = SuperToolTip1
        Me.BodyEdit.TabIndex = 297
        '
        'BodyLabel
        '
        Me.BodyLabel.Location = New System.Drawing.Point(13, 290)
        Me.BodyLabel.Name = CallerVerifier.GetString2(-1144058969)
        Me.BodyLabel.Size = New System.Drawing.Size(42, 13)
        Me.BodyLabel.TabIndex = 298
        Me.BodyLabel.Text = CallerVerifier.GetString2(-1143156409)
        '
        'NotesLabel
        '
        Me.NotesLabel.Location = New System.Drawing.Point(13, 209)
        Me.NotesLabel.Name = CallerVerifier.GetString2(-1144058742)
        Me.NotesLabel.Size = New System.Drawing.Size(63, 13)
        Me.NotesLabel.TabIndex = 296
        Me.NotesLabel.Text = CallerVerifier.GetString2(-1144218070)
        '
        'NotesEdit
        '
        Me.NotesEdit.Location = New System.Drawing.Point(112, 180)
        Me.NotesEdit.Name = CallerVerifier.GetString2(-1143156399)
        Me.NotesEdit.Size = New System.Drawing.Size(281, 20)
        Me.NotesEdit.TabIndex = 293
        '
        'TagsLabel
        '
        Me.TagsLabel.Location = New System.Drawing.Point(13, 183)
        Me.TagsLabel.Name = CallerVerifier.GetString2(-1144058806)
        Me.TagsLabel.Size = New System.Drawing.Size(93, 13)
        Me.TagsLabel.TabIndex = 294
        Me.TagsLabel.Text = CallerVerifier.GetString2(-1143156441)
        '
        'DateEdit
        '
        Me.DateEdit.Location = New System.Drawing.Point(112, 128)
        Me.DateEdit.Name = CallerVerifier.GetString2(-1143156452)
        Me.DateEdit.Size = New System.Drawing.Size(281, 20)
        Me.DateEdit.TabIndex = 291
        '
        'DateLabel
        '
        Me.DateLabel.Location = New System.Drawing.Point(13, 131)
        Me.DateLabel.Name = CallerVerifier.GetString2(-1144102857)
        Me.DateLabel.Size = New System.Drawing.Size(19, 13)
        Me.DateLabel.TabIndex = 292
        Me.DateLabel.Text = CallerVerifier.GetString2(-1143155997)
        '
        'CategoryEdit
        '
        Me.CategoryEdit.Location = New System.Drawing.Point(112, 154)
        Me.CategoryEdit.Name = CallerVerifier.GetString2(-1143155970)
        Me.CategoryEdit.Size = New System.Drawing.Size(281, 20)
        Me.CategoryEdit.TabIndex = 289
        '
        'CategoryLabel
        '
        Me.CategoryLabel.Location = New System.Drawing.Point(13, 157)
        Me.CategoryLabel.Name = CallerVerifier.GetString2(-1144102443)
        Me.CategoryLabel.Size = New System.Drawing.Size(50, 13)
        Me.CategoryLabel.TabIndex = 290
        Me.CategoryLabel.Text = CallerVerifier.GetString2(-1144118336)
        '
        'KeywordEdit
        '
        Me.KeywordEdit.Location = New System.Drawing.Point(112, 102)
        Me.KeywordEdit.Name = CallerVerifier.GetString2(-1143156031)
        Me.KeywordEdit.Size = New System.Drawing.Size(281, 20)
        Me.KeywordEdit.TabIndex = 287
        '
        'KeywordLabel
        '
        Me.KeywordLabel.Location = New System.Drawing.Point(13, 105)
        Me.KeywordLabel.Name = CallerVerifier.GetString2(-1144102510)
        Me.KeywordLabel.Size = New System.Drawing.Size(51, 13)
        Me.KeywordLabel.TabIndex = 288
        Me.KeywordLabel.Text = CallerVerifier.GetString2(-1144184623)
        '
        'NameEdit
        '
        Me.NameEdit.Location = New System.Drawing.Point(112, 24)
        Me.NameEdit.Name = CallerVerifier.GetString2(-1143156054)
        Me.NameEdit.Size = New System.Drawing.Size(281, 20)
        Me.NameEdit.TabIndex = 0
        '
        'NameLabel
        '
        Me.NameLabel.Location = New System.Drawing.Point(13, 27)
        Me.NameLabel.Name = CallerVerifier.GetString2(-1144232071)
        Me.NameLabel.Size = New System.Drawing.Size(33, 13)
        Me.NameLabel.TabIndex = 1
        Me.NameLabel.Text = CallerVerifier.GetString2(-1144169827)
        '
        'CodeEdit
        '
        Me.CodeEdit.Location = New System.Drawing.Point(112, 50)
        Me.CodeEdit.Name = CallerVerifier.GetString2(-1143156040)
        Me.CodeEdit.Size = New System.Drawing.Size(281, 20)
        Me.CodeEdit.TabIndex = 2
        '
        'CodeLabel
        '
        Me.CodeLabel.Location = New System.Drawing.Point(13, 53)
        Me.CodeLabel.Name = CallerVerifier.GetString2(-1144237137)
        Me.CodeLabel.Size = New System.Drawing.Size(51, 13)
        Me.CodeLabel.TabIndex = 3
        Me.CodeLabel.Text = CallerVerifier.GetString2(-1144891740)
        '
        'AuthorEdit
        '
        Me.AuthorEdit.Location = New System.Drawing.Point(112, 76)
        Me.AuthorEdit.Name = CallerVerifier.GetString2(-1143156083)
        Me.AuthorEdit.Size = New System.Drawing.Size(281, 20)
        Me.AuthorEdit.TabIndex = 4
        '
        'AuthorLabel
        '
        Me.AuthorLabel.Location = New System.Drawing.Point(13, 79)
        Me.AuthorLabel.Name = CallerVerifier.GetString2(-1144226958)
        Me.AuthorLabel.Size = New System.Drawing.Size(28, 13)
        Me.AuthorLabel.TabIndex = 5
        Me.AuthorLabel.Text = CallerVerifier.GetString2(-1143156078)
        '
        'CommentMemo
        '
        Me.CommentMemo.Location = New System.Drawing.Point(112, 206)
        Me.CommentMemo.Name = CallerVerifier.GetString2(-1143156115)
        Me.CommentMemo.Size = New System.Drawing.Size(281, 75)
        ToolTipTitleItem2.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = CallerVerifier.GetString2(-1143156112)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.CommentMemo.SuperTip = SuperToolTip2
        Me.CommentMemo.TabIndex = 295
        '
        'PictureTab
        '
        Me.PictureTab.Controls.Add(Me.UploadButton)
        Me.PictureTab.Controls.Add(Me.WarningLabel)
        Me.PictureTab.Controls.Add(Me.Picture)
        Me.PictureTab.Controls.Add(Me.BrowseButton)
        Me.PictureTab.Controls.Add(Me.PathEdit)
        Me.PictureTab.Controls.Add(Me.PathLabel)
        Me.PictureTab.Name = CallerVerifier.GetString2(-1143188831)
        Me.PictureTab.Size = New System.Drawing.Size(751, 430)
        Me.PictureTab.Text = CallerVerifier.GetString2(-1143188811)
        '
        'UploadButton
        '
        Me.UploadButton.Image = ImageResources.GetBitmap005()
        Me.UploadButton.Location = New System.Drawing.Point(11, 286)
        Me.UploadButton.Name = CallerVerifier.GetString2(-1144102569)
        Me.UploadButton.Size = New System.Drawing.Size(196, 27)
        Me.UploadButton.TabIndex = 580
        Me.UploadButton.Text = CallerVerifier.GetString2(-1143155833)
        '
        'WarningLabel
        '
        Me.WarningLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.WarningLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.WarningLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.WarningLabel.Location = New System.Drawing.Point(11, 248)
        Me.WarningLabel.Name = CallerVerifier.GetString2(-1144226547)
        Me.WarningLabel.Size = New System.Drawing.Size(405, 32)
        Me.WarningLabel.TabIndex = 579
        Me.WarningLabel.Text = CallerVerifier.GetString2(-1143155904)
        '
        'Picture
        '
        Me.Picture.Location = New System.Drawing.Point(11, 51)
        Me.Picture.MenuManager = Me.BarManager
        Me.Picture.Name = CallerVerifier.GetString2(-1144059679)
        Me.Picture.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.Picture.Size = New System.Drawing.Size(405, 191)
        Me.Picture.TabIndex = 286
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(393, 25)
        Me.BrowseButton.Name = CallerVerifier.GetString2(-1144004535)
        Me.BrowseButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseButton.TabIndex = 285
        Me.BrowseButton.TabStop = False
        Me.BrowseButton.Text = CallerVerifier.GetString2(-1144056449)
        '
        'PathEdit
        '
        Me.PathEdit.Location = New System.Drawing.Point(11, 25)
        Me.PathEdit.MenuManager = Me.BarManager
        Me.PathEdit.Name = CallerVerifier.GetString2(-1143155597)
        Me.PathEdit.Size = New System.Drawing.Size(380, 20)
        Me.PathEdit.TabIndex = 284
        '
        'PathLabel
        '
        Me.PathLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.PathLabel.Location = New System.Drawing.Point(11, 6)
        Me.PathLabel.Name = CallerVerifier.GetString2(-1144226722)
        Me.PathLabel.Size = New System.Drawing.Size(64, 13)
        Me.PathLabel.TabIndex = 283
        Me.PathLabel.Text = CallerVerifier.GetString2(-1143155647)
        '
        'ActionsTab
        '
        Me.ActionsTab.Controls.Add(Me.ActionGroup)
        Me.ActionsTab.Controls.Add(Me.PageLabel)
        Me.ActionsTab.Controls.Add(Me.SectionLookup)
        Me.ActionsTab.Controls.Add(Me.NewButton)
        Me.ActionsTab.Controls.Add(Me.OpenButton)
        Me.ActionsTab.Name = CallerVerifier.GetString2(-1143155680)
        Me.ActionsTab.Size = New System.Drawing.Size(751, 430)
        Me.ActionsTab.Text = CallerVerifier.GetString2(-1143155702)
        '
        'DeleteButton
        '
        Me.DeleteButton.Image = ImageResources.GetBitmap092()
        Me.DeleteButton.Location = New System.Drawing.Point(378, 34)
        Me.DeleteButton.Name = CallerVerifier.GetString2(-1144003853)
        Me.DeleteButton.Size = New System.Drawing.Size(110, 31)
        Me.DeleteButton.TabIndex = 582
        Me.DeleteButton.Text = CallerVerifier.GetString2(-1144460465)
        '
        'NewButton
        '
        Me.NewButton.Image = ImageResources.GetBitmap092()
        Me.NewButton.Location = New System.Drawing.Point(393, 18)
        Me.NewButton.Name = CallerVerifier.GetString2(-1144061177)
        Me.NewButton.Size = New System.Drawing.Size(132, 30)
        Me.NewButton.TabIndex = 307
        Me.NewButton.Text = CallerVerifier.GetString2(-1144163599)
        Me.NewButton.Visible = False
        '
        'CountLabel
        '
        Me.CountLabel.Location = New System.Drawing.Point(16, 25)
        Me.CountLabel.Name = CallerVerifier.GetString2(-1144460423)
        Me.CountLabel.Size = New System.Drawing.Size(38, 13)
        Me.CountLabel.TabIndex = 306
        Me.CountLabel.Text = CallerVerifier.GetString2(-1144149734)
        '
        'OpenButton
        '
        Me.OpenButton.Image = ImageResources.GetBitmap092()
        Me.OpenButton.Location = New System.Drawing.Point(255, 18)
        Me.OpenButton.Name = CallerVerifier.GetString2(-1144060421)
        Me.OpenButton.Size = New System.Drawing.Size(132, 30)
        Me.OpenButton.TabIndex = 305
        Me.OpenButton.Text = CallerVerifier.GetString2(-1144460488)
        '
        'EditButton
        '
        Me.EditButton.Image = ImageResources.GetBitmap092()
        Me.EditButton.Location = New System.Drawing.Point(250, 34)
        Me.EditButton.Name = CallerVerifier.GetString2(-1144060657)
        Me.EditButton.Size = New System.Drawing.Size(122, 30)
        Me.EditButton.TabIndex = 304
        Me.EditButton.Text = CallerVerifier.GetString2(-1144460412)
        '
        'PageLookup
        '
        Me.PageLookup.Location = New System.Drawing.Point(16, 44)
        Me.PageLookup.MenuManager = Me.BarManager
        Me.PageLookup.Name = CallerVerifier.GetString2(-1144060610)
        Me.PageLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PageLookup.Properties.DropDownRows = 10
        Me.PageLookup.Properties.NullText = String.Empty
        Me.PageLookup.Size = New System.Drawing.Size(228, 20)
        Me.PageLookup.TabIndex = 303
        '
        'PageLabel
        '
        Me.PageLabel.Location = New System.Drawing.Point(11, 9)
        Me.PageLabel.Name = CallerVerifier.GetString2(-1144232486)
        Me.PageLabel.Size = New System.Drawing.Size(51, 13)
        Me.PageLabel.TabIndex = 584
        Me.PageLabel.Text = CallerVerifier.GetString2(-1144460504)
        '
        'SectionLookup
        '
        Me.SectionLookup.Location = New System.Drawing.Point(11, 28)
        Me.SectionLookup.MenuManager = Me.BarManager
        Me.SectionLookup.Name = CallerVerifier.GetString2(-1144460527)
        Me.SectionLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SectionLookup.Properties.DropDownRows = 10
        Me.SectionLookup.Properties.NullText = String.Empty
        Me.SectionLookup.Size = New System.Drawing.Size(228, 20)
        Me.SectionLookup.TabIndex = 583
        '
        'ActionGroup
        '
        Me.ActionGroup.Controls.Add(Me.PageLookup)
        Me.ActionGroup.Controls.Add(Me.EditButton)
        Me.ActionGroup.Controls.Add(Me.CountLabel)
        Me.ActionGroup.Controls.Add(Me.DeleteButton)
        Me.ActionGroup.Location = New System.Drawing.Point(11, 54)
        Me.ActionGroup.Name = CallerVerifier.GetString2(-1144460384)
        Me.ActionGroup.Size = New System.Drawing.Size(514, 79)
        Me.ActionGroup.TabIndex = 585
        Me.ActionGroup.Text = CallerVerifier.GetString2(-1144460362)
        '
        'SettingsForm10
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(757, 536)
        Me.Controls.Add(Me.MainTabs)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1144223361)), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = CallerVerifier.GetString2(-1143155685)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1143155225)
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabs.ResumeLayout(False)
        Me.SettingsTab.ResumeLayout(False)
        Me.SettingsTab.PerformLayout()
        CType(Me.ValueEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataGroup.ResumeLayout(False)
        Me.DataGroup.PerformLayout()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PreviewMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SummaryMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InputGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InputGroup.ResumeLayout(False)
        Me.InputGroup.PerformLayout()
        CType(Me.PublishCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BodyEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotesEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeywordEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AuthorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CommentMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PictureTab.ResumeLayout(False)
        Me.PictureTab.PerformLayout()
        CType(Me.Picture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ActionsTab.ResumeLayout(False)
        Me.ActionsTab.PerformLayout()
        CType(Me.PageLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SectionLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActionGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ActionGroup.ResumeLayout(False)
        Me.ActionGroup.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents HiddenBar As DevExpress.XtraBars.Bar
    Friend WithEvents MenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExportItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents SettingsTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents InputGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AuthorEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AuthorLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CategoryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents KeywordEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents KeywordLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TitleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BodyEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BodyLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NotesLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NotesEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TagsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DataGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SizeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PreviewMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents SummaryMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents CommentMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents PublishCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PictureTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Picture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ValueEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents WarningLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ErrorLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UploadButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionsTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents OpenButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EditButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PageLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DeleteButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PageLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SectionLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ActionGroup As DevExpress.XtraEditors.GroupControl
End Class
