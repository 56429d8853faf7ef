<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BatchCopyForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form-Editor zum Löschen überschreibt den Löschvorgang.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BatchCopyForm))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.MainTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ActionGroup = New DevExpress.XtraEditors.GroupControl()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionClearButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RunReportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.HeaderGroup = New DevExpress.XtraEditors.GroupControl()
        Me.StartButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ToggleGroup = New DevExpress.XtraEditors.GroupControl()
        Me.CopyRelatedCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ShowDetailsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ToggleClearButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.UseIdCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.GenerateScriptButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResultTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.InputMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.PageTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.MainTabPage.SuspendLayout()
        CType(Me.ActionGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ActionGroup.SuspendLayout()
        CType(Me.HeaderGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HeaderGroup.SuspendLayout()
        CType(Me.ToggleGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToggleGroup.SuspendLayout()
        CType(Me.CopyRelatedCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.UseIdCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ResultTabPage.SuspendLayout()
        CType(Me.InputMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PageTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PageTabs.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainTabPage
        '
        Me.MainTabPage.Controls.Add(Me.ActionGroup)
        Me.MainTabPage.Controls.Add(Me.HeaderGroup)
        Me.MainTabPage.Controls.Add(Me.ToggleGroup)
        Me.MainTabPage.Controls.Add(Me.OptionsGroup)
        Me.MainTabPage.Name = "MainTabPage"
        Me.MainTabPage.Size = New System.Drawing.Size(610, 526)
        Me.MainTabPage.Text = "XtraTabPage1"
        '
        'ActionGroup
        '
        Me.ActionGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ActionGroup.Controls.Add(Me.BrowseButton)
        Me.ActionGroup.Controls.Add(Me.ActionClearButton)
        Me.ActionGroup.Controls.Add(Me.RunReportButton)
        Me.ActionGroup.Location = New System.Drawing.Point(3, 134)
        Me.ActionGroup.Name = "ActionGroup"
        Me.ActionGroup.Size = New System.Drawing.Size(604, 63)
        Me.ActionGroup.TabIndex = 69
        Me.ActionGroup.Text = "Suche starten"
        '
        'BrowseButton
        '
        Me.BrowseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BrowseButton.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.BrowseButton.Location = New System.Drawing.Point(500, 25)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(99, 27)
        ToolTipTitleItem1.Text = "Allgemeine Hilfe"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        Me.BrowseButton.SuperTip = SuperToolTip1
        Me.BrowseButton.TabIndex = 536
        Me.BrowseButton.Text = "suchen"
        '
        'ActionClearButton
        '
        Me.ActionClearButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ActionClearButton.Image = CType(ImageResources.BitmapResource008(), System.Drawing.Image)
        Me.ActionClearButton.Location = New System.Drawing.Point(8, 25)
        Me.ActionClearButton.Name = "ActionClearButton"
        Me.ActionClearButton.Size = New System.Drawing.Size(99, 27)
        ToolTipTitleItem2.Text = "Allgemeine Hilfe"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Ist nicht Suchbegriff enthalten, so ist auch hier kein Suchbegriff angegeben. War" & _
    "um ist es falsch? Versuchen Sie immer nur einen Suchbegriff einzugeben. Infos si" & _
    "nd wie Termine nur an einem Tag, daher nicht nutzbar bei Terminen oder Aufklapp" & _
    "punkt Info"
        ToolTipTitleItem3.LeftIndent = 6
        ToolTipTitleItem3.Text = "Beispiel:  falsch: Urlaub-Herbst wird verodert "
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem1)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        Me.ActionClearButton.SuperTip = SuperToolTip2
        Me.ActionClearButton.TabIndex = 535
        Me.ActionClearButton.Text = "alle"
        '
        'RunReportButton
        '
        Me.RunReportButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RunReportButton.Image = CType(resources.GetObject("RunReportButton.Image"), System.Drawing.Image)
        Me.RunReportButton.Location = New System.Drawing.Point(113, 25)
        Me.RunReportButton.Name = "RunReportButton"
        Me.RunReportButton.Size = New System.Drawing.Size(304, 27)
        ToolTipTitleItem4.Text = "Allgemeine Hilfe"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = ""
        ToolTipTitleItem5.LeftIndent = 6
        ToolTipTitleItem5.Text = "Ausserdem hilft Ihnen die Kategorie-Auswahl um das zu suchende einzugrenzen. Wen" & _
    "n Sie mehr anhaken, so wird der Inhalt der Kategorien mit UND verbunden."
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem2)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        Me.RunReportButton.SuperTip = SuperToolTip3
        Me.RunReportButton.TabIndex = 1
        Me.RunReportButton.Text = "Suchbegriff eingeben, z.B. Erika"
        '
        'HeaderGroup
        '
        Me.HeaderGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HeaderGroup.Controls.Add(Me.StartButton)
        Me.HeaderGroup.Location = New System.Drawing.Point(3, 3)
        Me.HeaderGroup.Name = "HeaderGroup"
        Me.HeaderGroup.Size = New System.Drawing.Size(604, 61)
        Me.HeaderGroup.TabIndex = 68
        Me.HeaderGroup.Text = "Suche starten"
        '
        'StartButton
        '
        Me.StartButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StartButton.Image = CType(resources.GetObject("StartButton.Image"), System.Drawing.Image)
        Me.StartButton.Location = New System.Drawing.Point(500, 25)
        Me.StartButton.Name = "StartButton"
        Me.StartButton.Size = New System.Drawing.Size(99, 27)
        ToolTipTitleItem6.Text = "Allgemeine Hilfe"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = resources.GetString("StartButton.ToolTipItem")
        SuperToolTip4.Items.Add(ToolTipTitleItem6)
        SuperToolTip4.Items.Add(ToolTipItem3)
        Me.StartButton.SuperTip = SuperToolTip4
        Me.StartButton.TabIndex = 1
        Me.StartButton.Text = "starten"
        '
        'ToggleGroup
        '
        Me.ToggleGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleGroup.Controls.Add(Me.CopyRelatedCheck)
        Me.ToggleGroup.Controls.Add(Me.ShowDetailsButton)
        Me.ToggleGroup.Controls.Add(Me.ToggleClearButton)
        Me.ToggleGroup.Controls.Add(Me.ApplyButton)
        Me.ToggleGroup.Location = New System.Drawing.Point(3, 203)
        Me.ToggleGroup.Name = "ToggleGroup"
        Me.ToggleGroup.Size = New System.Drawing.Size(604, 87)
        Me.ToggleGroup.TabIndex = 67
        Me.ToggleGroup.Text = "Kategorie(n) für die Suche auswählen"
        '
        'CopyRelatedCheck
        '
        Me.CopyRelatedCheck.EditValue = True
        Me.CopyRelatedCheck.Location = New System.Drawing.Point(113, 58)
        Me.CopyRelatedCheck.Name = "CopyRelatedCheck"
        Me.CopyRelatedCheck.Properties.Caption = "Alle Kategorien durchsuchen"
        Me.CopyRelatedCheck.Size = New System.Drawing.Size(304, 19)
        ToolTipTitleItem7.Text = "Allgemeine Hilfe"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = resources.GetString("CopyRelatedCheck.ToolTipItem")
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        SuperToolTip5.Items.Add(ToolTipItem4)
        Me.CopyRelatedCheck.SuperTip = SuperToolTip5
        Me.CopyRelatedCheck.TabIndex = 537
        '
        'ShowDetailsButton
        '
        Me.ShowDetailsButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ShowDetailsButton.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.ShowDetailsButton.Location = New System.Drawing.Point(500, 25)
        Me.ShowDetailsButton.Name = "ShowDetailsButton"
        Me.ShowDetailsButton.Size = New System.Drawing.Size(99, 27)
        ToolTipTitleItem8.Text = "Allgemeine Hilfe"
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        Me.ShowDetailsButton.SuperTip = SuperToolTip6
        Me.ShowDetailsButton.TabIndex = 536
        Me.ShowDetailsButton.Text = "suchen"
        '
        'ToggleClearButton
        '
        Me.ToggleClearButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleClearButton.Image = CType(ImageResources.BitmapResource008(), System.Drawing.Image)
        Me.ToggleClearButton.Location = New System.Drawing.Point(8, 25)
        Me.ToggleClearButton.Name = "ToggleClearButton"
        Me.ToggleClearButton.Size = New System.Drawing.Size(99, 27)
        ToolTipTitleItem9.Text = "Allgemeine Hilfe"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Ist nicht Suchbegriff enthalten, so ist auch hier kein Suchbegriff angegeben. War" & _
    "um ist es falsch? Versuchen Sie immer nur einen Suchbegriff einzugeben. Infos si" & _
    "nd wie Termine nur an einem Tag, daher nicht nutzbar bei Terminen oder Aufklapp" & _
    "punkt Info"
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = "Beispiel:  falsch: Urlaub-Herbst wird verodert "
        SuperToolTip7.Items.Add(ToolTipTitleItem9)
        SuperToolTip7.Items.Add(ToolTipItem5)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip7.Items.Add(ToolTipTitleItem10)
        Me.ToggleClearButton.SuperTip = SuperToolTip7
        Me.ToggleClearButton.TabIndex = 535
        Me.ToggleClearButton.Text = "alle"
        '
        'ApplyButton
        '
        Me.ApplyButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ApplyButton.Image = CType(resources.GetObject("ApplyButton.Image"), System.Drawing.Image)
        Me.ApplyButton.Location = New System.Drawing.Point(113, 25)
        Me.ApplyButton.Name = "ApplyButton"
        Me.ApplyButton.Size = New System.Drawing.Size(304, 27)
        ToolTipTitleItem11.Text = "Allgemeine Hilfe"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString("ApplyButton.ToolTipItem")
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = ""
        SuperToolTip8.Items.Add(ToolTipTitleItem11)
        SuperToolTip8.Items.Add(ToolTipItem6)
        SuperToolTip8.Items.Add(ToolTipTitleItem12)
        Me.ApplyButton.SuperTip = SuperToolTip8
        Me.ApplyButton.TabIndex = 1
        Me.ApplyButton.Text = "nur gewählte Kategorien durchsuchen"
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionsGroup.Controls.Add(Me.UseIdCheck)
        Me.OptionsGroup.Controls.Add(Me.GenerateScriptButton)
        Me.OptionsGroup.Location = New System.Drawing.Point(3, 67)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(604, 61)
        Me.OptionsGroup.TabIndex = 64
        Me.OptionsGroup.Text = "Such-Text"
        '
        'UseIdCheck
        '
        Me.UseIdCheck.EditValue = True
        Me.UseIdCheck.Location = New System.Drawing.Point(348, 33)
        Me.UseIdCheck.Name = "UseIdCheck"
        Me.UseIdCheck.Properties.Caption = ""
        Me.UseIdCheck.Size = New System.Drawing.Size(135, 19)
        ToolTipTitleItem13.Text = "Allgemeine Hilfe"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = resources.GetString("UseIdCheck.ToolTipItem")
        SuperToolTip9.Items.Add(ToolTipTitleItem13)
        SuperToolTip9.Items.Add(ToolTipItem7)
        Me.UseIdCheck.SuperTip = SuperToolTip9
        Me.UseIdCheck.TabIndex = 3
        '
        'GenerateScriptButton
        '
        Me.GenerateScriptButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GenerateScriptButton.Image = CType(resources.GetObject("GenerateScriptButton.Image"), System.Drawing.Image)
        Me.GenerateScriptButton.Location = New System.Drawing.Point(500, 25)
        Me.GenerateScriptButton.Name = "GenerateScriptButton"
        Me.GenerateScriptButton.Size = New System.Drawing.Size(99, 27)
        ToolTipTitleItem14.Text = "Allgemeine Hilfe"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Die Such-Logik wird in einer eigenen Klasse verarbeitet und funktioniert folgender" & _
    "massen: Wird ein Suchtext eingegeben, wird, sofern nachzuvollziehen falsch einge" & _
    "geben wurde, der Suchtext versucht, soweit wie möglich angewendet. Es kann verna" & _
    "grittet werden, so dass z.B. kein Vorname steht, sondern ein Kürzel oder Norname" & _
    "n. Der Text sorgt für die Fehlerkorrektur. "
        SuperToolTip10.Items.Add(ToolTipTitleItem14)
        SuperToolTip10.Items.Add(ToolTipItem8)
        Me.GenerateScriptButton.SuperTip = SuperToolTip10
        Me.GenerateScriptButton.TabIndex = 1
        Me.GenerateScriptButton.Text = "starten"
        '
        'ResultTabPage
        '
        Me.ResultTabPage.Controls.Add(Me.InputMemo)
        Me.ResultTabPage.Name = "ResultTabPage"
        Me.ResultTabPage.PageVisible = False
        Me.ResultTabPage.Size = New System.Drawing.Size(610, 526)
        Me.ResultTabPage.Text = "XtraTabPage2"
        '
        'InputMemo
        '
        Me.InputMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InputMemo.Location = New System.Drawing.Point(0, 0)
        Me.InputMemo.Name = "InputMemo"
        Me.InputMemo.Properties.ReadOnly = True
        Me.InputMemo.Size = New System.Drawing.Size(610, 526)
        Me.InputMemo.TabIndex = 0
        '
        'PageTabs
        '
        Me.PageTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PageTabs.Location = New System.Drawing.Point(0, 0)
        Me.PageTabs.Name = "PageTabs"
        Me.PageTabs.SelectedTabPage = Me.MainTabPage
        Me.PageTabs.Size = New System.Drawing.Size(616, 554)
        Me.PageTabs.TabIndex = 64
        Me.PageTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.MainTabPage, Me.ResultTabPage})
        '
        'BatchCopyForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(616, 554)
        Me.Controls.Add(Me.PageTabs)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "BatchCopyForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SOLBETOR-Assistent"
        Me.MainTabPage.ResumeLayout(False)
        CType(Me.ActionGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ActionGroup.ResumeLayout(False)
        CType(Me.HeaderGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HeaderGroup.ResumeLayout(False)
        CType(Me.ToggleGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToggleGroup.ResumeLayout(False)
        CType(Me.CopyRelatedCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        CType(Me.UseIdCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResultTabPage.ResumeLayout(False)
        CType(Me.InputMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PageTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PageTabs.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ToggleGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ShowDetailsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToggleClearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents UseIdCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GenerateScriptButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResultTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents InputMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents PageTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents CopyRelatedCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents HeaderGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents StartButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionClearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RunReportButton As DevExpress.XtraEditors.SimpleButton
End Class
