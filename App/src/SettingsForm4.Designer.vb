<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SettingsForm4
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SettingsForm4))
        Me.BarManagerHost = New DevExpress.XtraBars.BarManager(Me.components)
        Me.HiddenBar = New DevExpress.XtraBars.Bar()
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.FileMenu = New DevExpress.XtraBars.BarSubItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.OpenItem = New DevExpress.XtraBars.BarButtonItem()
        Me.LoadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.SettingsTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.GeneralPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ServerLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.PortLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DatabaseLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.DatabaseLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ActionLogCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.TipCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ScheduleGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ShowTimeCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ProfileLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GroupLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AutoSaveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ValueGroup = New DevExpress.XtraEditors.GroupControl()
        Me.WidthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.WidthText = New DevExpress.XtraEditors.TextEdit()
        Me.MinuteText = New DevExpress.XtraEditors.TextEdit()
        Me.SeparatorLabelA = New DevExpress.XtraEditors.LabelControl()
        Me.SecondText = New DevExpress.XtraEditors.TextEdit()
        Me.SeparatorLabelB = New DevExpress.XtraEditors.LabelControl()
        Me.HourText = New DevExpress.XtraEditors.TextEdit()
        Me.HourLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DayText = New DevExpress.XtraEditors.TextEdit()
        Me.DayLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ConnectionGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ServerLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ServerText = New DevExpress.XtraEditors.TextEdit()
        Me.TrustCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.LogCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ReportCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.BackupCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ArchiveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.LoggingCheck = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.BarManagerHost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SettingsTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SettingsTabs.SuspendLayout()
        Me.GeneralPage.SuspendLayout()
        CType(Me.ServerLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatabaseLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActionLogCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TipCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ScheduleGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ScheduleGroup.SuspendLayout()
        CType(Me.ShowTimeCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProfileLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AutoSaveCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ValueGroup.SuspendLayout()
        CType(Me.WidthText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MinuteText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HourText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DayText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutPage.SuspendLayout()
        CType(Me.ConnectionGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ConnectionGroup.SuspendLayout()
        CType(Me.ServerText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrustCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BackupCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArchiveCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LoggingCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerHost
        '
        Me.BarManagerHost.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.HiddenBar, Me.MainMenuBar, Me.StatusBar})
        Me.BarManagerHost.DockControls.Add(Me.TopDock)
        Me.BarManagerHost.DockControls.Add(Me.BottomDock)
        Me.BarManagerHost.DockControls.Add(Me.LeftDock)
        Me.BarManagerHost.DockControls.Add(Me.RightDock)
        Me.BarManagerHost.Form = Me
        Me.BarManagerHost.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.OpenItem, Me.LoadItem, Me.FileMenu, Me.SaveItem})
        Me.BarManagerHost.MainMenu = Me.MainMenuBar
        Me.BarManagerHost.MaxItemId = 5
        Me.BarManagerHost.StatusBar = Me.StatusBar
        '
        'HiddenBar
        '
        Me.HiddenBar.BarName = "Tools"
        Me.HiddenBar.DockCol = 0
        Me.HiddenBar.DockRow = 1
        Me.HiddenBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.HiddenBar.Text = "Tools"
        Me.HiddenBar.Visible = False
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Main menu"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.FileMenu)})
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Main menu"
        '
        'FileMenu
        '
        Me.FileMenu.Caption = "BarSubItem1"
        Me.FileMenu.Id = 2
        Me.FileMenu.Name = "FileMenu"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Status bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.OpenItem), New DevExpress.XtraBars.LinkPersistInfo(Me.LoadItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem, True)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status bar"
        '
        'OpenItem
        '
        Me.OpenItem.Caption = TranslationModule.Translate("Записать на диск")
        Me.OpenItem.Glyph = ImageResources.BitmapResource011
        Me.OpenItem.Id = 0
        Me.OpenItem.Name = "OpenItem"
        Me.OpenItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'LoadItem
        '
        Me.LoadItem.Caption = "Читать с диска"
        Me.LoadItem.Glyph = ImageResources.BitmapResource083
        Me.LoadItem.Id = 1
        Me.LoadItem.Name = "LoadItem"
        Me.LoadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SaveItem
        '
        Me.SaveItem.Caption = "Сохранить "
        Me.SaveItem.Glyph = ImageResources.SaveGlyph
        Me.SaveItem.Id = 4
        Me.SaveItem.Name = "SaveItem"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(590, 51)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 436)
        Me.BottomDock.Size = New System.Drawing.Size(590, 27)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 51)
        Me.LeftDock.Size = New System.Drawing.Size(0, 385)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(590, 51)
        Me.RightDock.Size = New System.Drawing.Size(0, 385)
        '
        'SettingsTabs
        '
        Me.SettingsTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SettingsTabs.Location = New System.Drawing.Point(0, 51)
        Me.SettingsTabs.Name = "SettingsTabs"
        Me.SettingsTabs.SelectedTabPage = Me.GeneralPage
        Me.SettingsTabs.Size = New System.Drawing.Size(590, 385)
        Me.SettingsTabs.TabIndex = 4
        Me.SettingsTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.GeneralPage, Me.LayoutPage})
        '
        'GeneralPage
        '
        Me.GeneralPage.Controls.Add(Me.ServerLookUp)
        Me.GeneralPage.Controls.Add(Me.PortLabel)
        Me.GeneralPage.Controls.Add(Me.DatabaseLookUp)
        Me.GeneralPage.Controls.Add(Me.DatabaseLabel)
        Me.GeneralPage.Controls.Add(Me.ActionLogCheck)
        Me.GeneralPage.Controls.Add(Me.TipCheck)
        Me.GeneralPage.Controls.Add(Me.ScheduleGroup)
        Me.GeneralPage.Controls.Add(Me.AutoSaveCheck)
        Me.GeneralPage.Controls.Add(Me.ValueGroup)
        Me.GeneralPage.Name = "GeneralPage"
        Me.GeneralPage.Size = New System.Drawing.Size(584, 357)
        Me.GeneralPage.Text = "Запросы"
        '
        'ServerLookUp
        '
        Me.ServerLookUp.Location = New System.Drawing.Point(252, 260)
        Me.ServerLookUp.MenuManager = Me.BarManagerHost
        Me.ServerLookUp.Name = "ServerLookUp"
        Me.ServerLookUp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ServerLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ServerLookUp.Properties.MaxLength = 12
        Me.ServerLookUp.Properties.NullText = String.Empty
        Me.ServerLookUp.Size = New System.Drawing.Size(143, 20)
        Me.ServerLookUp.TabIndex = 333
        '
        'PortLabel
        '
        Me.PortLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.PortLabel.Location = New System.Drawing.Point(179, 263)
        Me.PortLabel.Name = "PortLabel"
        Me.PortLabel.Size = New System.Drawing.Size(52, 13)
        Me.PortLabel.TabIndex = 332
        Me.PortLabel.Text = "Система"
        '
        'DatabaseLookUp
        '
        Me.DatabaseLookUp.Location = New System.Drawing.Point(252, 234)
        Me.DatabaseLookUp.MenuManager = Me.BarManagerHost
        Me.DatabaseLookUp.Name = "DatabaseLookUp"
        Me.DatabaseLookUp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DatabaseLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DatabaseLookUp.Properties.MaxLength = 12
        Me.DatabaseLookUp.Properties.NullText = String.Empty
        Me.DatabaseLookUp.Size = New System.Drawing.Size(143, 20)
        Me.DatabaseLookUp.TabIndex = 331
        '
        'DatabaseLabel
        '
        Me.DatabaseLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.DatabaseLabel.Location = New System.Drawing.Point(179, 237)
        Me.DatabaseLabel.Name = "DatabaseLabel"
        Me.DatabaseLabel.Size = New System.Drawing.Size(35, 13)
        Me.DatabaseLabel.TabIndex = 330
        Me.DatabaseLabel.Text = "Принтер"
        '
        'ActionLogCheck
        '
        Me.ActionLogCheck.Location = New System.Drawing.Point(4, 93)
        Me.ActionLogCheck.MenuManager = Me.BarManagerHost
        Me.ActionLogCheck.Name = "ActionLogCheck"
        Me.ActionLogCheck.Properties.Caption = "Записывать действия пользователя в журнал"
        Me.ActionLogCheck.Size = New System.Drawing.Size(230, 19)
        Me.ActionLogCheck.TabIndex = 329
        '
        'TipCheck
        '
        Me.TipCheck.Location = New System.Drawing.Point(250, 68)
        Me.TipCheck.MenuManager = Me.BarManagerHost
        Me.TipCheck.Name = "TipCheck"
        Me.TipCheck.Properties.Caption = "Открывать таблицу запросов при входе"
        Me.TipCheck.Size = New System.Drawing.Size(258, 19)
        ToolTipTitleItem1.Text = "Открывать таблицу запросов при входе"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "В случае если ни один отчёт не имеет " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "неподтвержденных действий" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "таблица будет содержать 0 запросов." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Если вы азартный человек - " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "отключите эту настройку!"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.TipCheck.SuperTip = SuperToolTip1
        Me.TipCheck.TabIndex = 328
        '
        'ScheduleGroup
        '
        Me.ScheduleGroup.Controls.Add(Me.ShowTimeCheck)
        Me.ScheduleGroup.Controls.Add(Me.ProfileLookUp)
        Me.ScheduleGroup.Controls.Add(Me.GroupLabel)
        Me.ScheduleGroup.Location = New System.Drawing.Point(3, 128)
        Me.ScheduleGroup.Name = "ScheduleGroup"
        Me.ScheduleGroup.Size = New System.Drawing.Size(578, 100)
        Me.ScheduleGroup.TabIndex = 327
        Me.ScheduleGroup.Text = "Файлы Excel"
        '
        'ShowTimeCheck
        '
        Me.ShowTimeCheck.Location = New System.Drawing.Point(5, 71)
        Me.ShowTimeCheck.MenuManager = Me.BarManagerHost
        Me.ShowTimeCheck.Name = "ShowTimeCheck"
        Me.ShowTimeCheck.Properties.Caption = "Очищать папку перед записью"
        Me.ShowTimeCheck.Size = New System.Drawing.Size(258, 19)
        ToolTipTitleItem2.Text = "Открывать таблицу запросов при входе"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Попросту нет смысла держать на диске устаревшую информацию."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.ShowTimeCheck.SuperTip = SuperToolTip2
        Me.ShowTimeCheck.TabIndex = 327
        '
        'ProfileLookUp
        '
        Me.ProfileLookUp.Location = New System.Drawing.Point(5, 45)
        Me.ProfileLookUp.MenuManager = Me.BarManagerHost
        Me.ProfileLookUp.Name = "ProfileLookUp"
        Me.ProfileLookUp.Properties.BestFitRowCount = 100
        Me.ProfileLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProfileLookUp.Properties.DropDownRows = 10
        Me.ProfileLookUp.Properties.NullText = String.Empty
        Me.ProfileLookUp.Properties.ValidateOnEnterKey = True
        Me.ProfileLookUp.Size = New System.Drawing.Size(241, 20)
        Me.ProfileLookUp.TabIndex = 324
        '
        'GroupLabel
        '
        Me.GroupLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.GroupLabel.Location = New System.Drawing.Point(6, 26)
        Me.GroupLabel.Name = "GroupLabel"
        Me.GroupLabel.Size = New System.Drawing.Size(107, 13)
        Me.GroupLabel.TabIndex = 325
        Me.GroupLabel.Text = "Библиотека кодеков"
        '
        'AutoSaveCheck
        '
        Me.AutoSaveCheck.Location = New System.Drawing.Point(4, 68)
        Me.AutoSaveCheck.MenuManager = Me.BarManagerHost
        Me.AutoSaveCheck.Name = "AutoSaveCheck"
        Me.AutoSaveCheck.Properties.Caption = "Прощупать перед загрузкой в 1с"
        Me.AutoSaveCheck.Size = New System.Drawing.Size(230, 19)
        Me.AutoSaveCheck.TabIndex = 326
        '
        'ValueGroup
        '
        Me.ValueGroup.Controls.Add(Me.WidthLabel)
        Me.ValueGroup.Controls.Add(Me.WidthText)
        Me.ValueGroup.Controls.Add(Me.MinuteText)
        Me.ValueGroup.Controls.Add(Me.SeparatorLabelA)
        Me.ValueGroup.Controls.Add(Me.SecondText)
        Me.ValueGroup.Controls.Add(Me.SeparatorLabelB)
        Me.ValueGroup.Controls.Add(Me.HourText)
        Me.ValueGroup.Controls.Add(Me.HourLabel)
        Me.ValueGroup.Controls.Add(Me.DayText)
        Me.ValueGroup.Controls.Add(Me.DayLabel)
        Me.ValueGroup.Location = New System.Drawing.Point(3, 3)
        Me.ValueGroup.Name = "ValueGroup"
        Me.ValueGroup.Size = New System.Drawing.Size(578, 59)
        Me.ValueGroup.TabIndex = 314
        Me.ValueGroup.Text = "Таблицы запросов"
        '
        'WidthLabel
        '
        Me.WidthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.WidthLabel.Location = New System.Drawing.Point(394, 27)
        Me.WidthLabel.Name = "WidthLabel"
        Me.WidthLabel.Size = New System.Drawing.Size(99, 13)
        Me.WidthLabel.TabIndex = 123
        Me.WidthLabel.Text = "В четверге точно"
        '
        'WidthText
        '
        Me.WidthText.EditValue = "0"
        Me.WidthText.Location = New System.Drawing.Point(514, 24)
        Me.WidthText.Name = "WidthText"
        Me.WidthText.Properties.Appearance.Options.UseTextOptions = True
        Me.WidthText.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.WidthText.Properties.Mask.EditMask = "\d{1,3}"
        Me.WidthText.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.WidthText.Size = New System.Drawing.Size(44, 20)
        Me.WidthText.TabIndex = 122
        '
        'MinuteText
        '
        Me.MinuteText.EditValue = "5"
        Me.MinuteText.Location = New System.Drawing.Point(308, 24)
        Me.MinuteText.Name = "MinuteText"
        Me.MinuteText.Properties.Appearance.Options.UseTextOptions = True
        Me.MinuteText.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.MinuteText.Properties.Mask.EditMask = "\d{1,3}"
        Me.MinuteText.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.MinuteText.Size = New System.Drawing.Size(44, 20)
        Me.MinuteText.TabIndex = 121
        '
        'SeparatorLabelA
        '
        Me.SeparatorLabelA.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SeparatorLabelA.Location = New System.Drawing.Point(296, 27)
        Me.SeparatorLabelA.Name = "SeparatorLabelA"
        Me.SeparatorLabelA.Size = New System.Drawing.Size(6, 13)
        Me.SeparatorLabelA.TabIndex = 120
        Me.SeparatorLabelA.Text = "с"
        '
        'SecondText
        '
        Me.SecondText.EditValue = "5"
        Me.SecondText.Location = New System.Drawing.Point(249, 24)
        Me.SecondText.Name = "SecondText"
        Me.SecondText.Properties.Appearance.Options.UseTextOptions = True
        Me.SecondText.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SecondText.Properties.Mask.EditMask = "\d{1,3}"
        Me.SecondText.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.SecondText.Size = New System.Drawing.Size(40, 20)
        Me.SecondText.TabIndex = 119
        '
        'SeparatorLabelB
        '
        Me.SeparatorLabelB.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SeparatorLabelB.Location = New System.Drawing.Point(237, 27)
        Me.SeparatorLabelB.Name = "SeparatorLabelB"
        Me.SeparatorLabelB.Size = New System.Drawing.Size(6, 13)
        Me.SeparatorLabelB.TabIndex = 118
        Me.SeparatorLabelB.Text = "в"
        '
        'HourText
        '
        Me.HourText.EditValue = "60"
        Me.HourText.Location = New System.Drawing.Point(143, 24)
        Me.HourText.Name = "HourText"
        Me.HourText.Properties.Appearance.Options.UseTextOptions = True
        Me.HourText.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.HourText.Properties.Mask.EditMask = "\d{1,3}"
        Me.HourText.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.HourText.Size = New System.Drawing.Size(44, 20)
        Me.HourText.TabIndex = 117
        '
        'HourLabel
        '
        Me.HourLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.HourLabel.Location = New System.Drawing.Point(110, 27)
        Me.HourLabel.Name = "HourLabel"
        Me.HourLabel.Size = New System.Drawing.Size(27, 13)
        Me.HourLabel.TabIndex = 116
        Me.HourLabel.Text = "Через"
        '
        'DayText
        '
        Me.DayText.EditValue = "5"
        Me.DayText.Location = New System.Drawing.Point(56, 24)
        Me.DayText.Name = "DayText"
        Me.DayText.Properties.Appearance.Options.UseTextOptions = True
        Me.DayText.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DayText.Properties.Mask.EditMask = "\d{1,3}"
        Me.DayText.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.DayText.Size = New System.Drawing.Size(40, 20)
        Me.DayText.TabIndex = 115
        '
        'DayLabel
        '
        Me.DayLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.DayLabel.Location = New System.Drawing.Point(15, 27)
        Me.DayLabel.Name = "DayLabel"
        Me.DayLabel.Size = New System.Drawing.Size(35, 13)
        Me.DayLabel.TabIndex = 114
        Me.DayLabel.Text = "Каждые"
        '
        'LayoutPage
        '
        Me.LayoutPage.Controls.Add(Me.ConnectionGroup)
        Me.LayoutPage.Name = "LayoutPage"
        Me.LayoutPage.Size = New System.Drawing.Size(584, 357)
        Me.LayoutPage.Text = "Расположение окон"
        '
        'ConnectionGroup
        '
        Me.ConnectionGroup.Controls.Add(Me.ServerLabel)
        Me.ConnectionGroup.Controls.Add(Me.ServerText)
        Me.ConnectionGroup.Controls.Add(Me.TrustCheck)
        Me.ConnectionGroup.Controls.Add(Me.LogCheck)
        Me.ConnectionGroup.Controls.Add(Me.ReportCheck)
        Me.ConnectionGroup.Controls.Add(Me.BackupCheck)
        Me.ConnectionGroup.Controls.Add(Me.ArchiveCheck)
        Me.ConnectionGroup.Controls.Add(Me.LoggingCheck)
        Me.ConnectionGroup.Location = New System.Drawing.Point(3, 3)
        Me.ConnectionGroup.Name = "ConnectionGroup"
        Me.ConnectionGroup.Size = New System.Drawing.Size(385, 179)
        Me.ConnectionGroup.TabIndex = 0
        Me.ConnectionGroup.Text = "Сохранние положения окон"
        '
        'ServerLabel
        '
        Me.ServerLabel.Location = New System.Drawing.Point(129, 152)
        Me.ServerLabel.Name = "ServerLabel"
        Me.ServerLabel.Size = New System.Drawing.Size(132, 13)
        Me.ServerLabel.TabIndex = 336
        Me.ServerLabel.Text = "последние обновления:"
        '
        'ServerText
        '
        Me.ServerText.Location = New System.Drawing.Point(281, 149)
        Me.ServerText.MenuManager = Me.BarManagerHost
        Me.ServerText.Name = "ServerText"
        Me.ServerText.Size = New System.Drawing.Size(99, 20)
        Me.ServerText.TabIndex = 335
        '
        'TrustCheck
        '
        Me.TrustCheck.Location = New System.Drawing.Point(8, 149)
        Me.TrustCheck.MenuManager = Me.BarManagerHost
        Me.TrustCheck.Name = "TrustCheck"
        Me.TrustCheck.Properties.Caption = "Проверять обновления базы"
        Me.TrustCheck.Size = New System.Drawing.Size(115, 19)
        Me.TrustCheck.TabIndex = 334
        '
        'LogCheck
        '
        Me.LogCheck.Location = New System.Drawing.Point(8, 124)
        Me.LogCheck.MenuManager = Me.BarManagerHost
        Me.LogCheck.Name = "LogCheck"
        Me.LogCheck.Properties.Caption = "Главная"
        Me.LogCheck.Size = New System.Drawing.Size(150, 19)
        Me.LogCheck.TabIndex = 333
        '
        'ReportCheck
        '
        Me.ReportCheck.Location = New System.Drawing.Point(8, 99)
        Me.ReportCheck.MenuManager = Me.BarManagerHost
        Me.ReportCheck.Name = "ReportCheck"
        Me.ReportCheck.Properties.Caption = "Библиотека кодеков"
        Me.ReportCheck.Size = New System.Drawing.Size(150, 19)
        Me.ReportCheck.TabIndex = 332
        '
        'BackupCheck
        '
        Me.BackupCheck.Location = New System.Drawing.Point(8, 74)
        Me.BackupCheck.MenuManager = Me.BarManagerHost
        Me.BackupCheck.Name = "BackupCheck"
        Me.BackupCheck.Properties.Caption = "Группировки сводных"
        Me.BackupCheck.Size = New System.Drawing.Size(115, 19)
        Me.BackupCheck.TabIndex = 331
        '
        'ArchiveCheck
        '
        Me.ArchiveCheck.Location = New System.Drawing.Point(8, 49)
        Me.ArchiveCheck.MenuManager = Me.BarManagerHost
        Me.ArchiveCheck.Name = "ArchiveCheck"
        Me.ArchiveCheck.Properties.Caption = TranslationModule.Translate("Внешний источник")
        Me.ArchiveCheck.Size = New System.Drawing.Size(115, 19)
        Me.ArchiveCheck.TabIndex = 330
        '
        'LoggingCheck
        '
        Me.LoggingCheck.Location = New System.Drawing.Point(8, 24)
        Me.LoggingCheck.MenuManager = Me.BarManagerHost
        Me.LoggingCheck.Name = "LoggingCheck"
        Me.LoggingCheck.Properties.Caption = "Создание отчётов"
        Me.LoggingCheck.Size = New System.Drawing.Size(115, 19)
        Me.LoggingCheck.TabIndex = 329
        '
        'SettingsForm4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(590, 463)
        Me.Controls.Add(Me.SettingsTabs)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SettingsForm4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Расширение имён файлов"
        CType(Me.BarManagerHost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SettingsTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SettingsTabs.ResumeLayout(False)
        Me.GeneralPage.ResumeLayout(False)
        Me.GeneralPage.PerformLayout()
        CType(Me.ServerLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatabaseLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActionLogCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TipCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ScheduleGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ScheduleGroup.ResumeLayout(False)
        Me.ScheduleGroup.PerformLayout()
        CType(Me.ShowTimeCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProfileLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AutoSaveCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ValueGroup.ResumeLayout(False)
        Me.ValueGroup.PerformLayout()
        CType(Me.WidthText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MinuteText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HourText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DayText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutPage.ResumeLayout(False)
        CType(Me.ConnectionGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ConnectionGroup.ResumeLayout(False)
        Me.ConnectionGroup.PerformLayout()
        CType(Me.ServerText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrustCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BackupCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArchiveCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LoggingCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarManagerHost As DevExpress.XtraBars.BarManager
    Friend WithEvents HiddenBar As DevExpress.XtraBars.Bar
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents OpenItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LoadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SettingsTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents GeneralPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents FileMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ValueGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProfileLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents AutoSaveCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MinuteText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SeparatorLabelA As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SeparatorLabelB As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HourText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HourLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DayText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DayLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents WidthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents WidthText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ScheduleGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ShowTimeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ConnectionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ServerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ServerText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TrustCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LogCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ReportCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents BackupCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ArchiveCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LoggingCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TipCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ActionLogCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ServerLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PortLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DatabaseLabel As DevExpress.XtraEditors.LabelControl
End Class
