<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExportForm4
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExportForm4))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.ToolBar = New DevExpress.XtraBars.Bar()
        Me.MenuBar = New DevExpress.XtraBars.Bar()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.RunItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExitItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.TabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.TabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl = New DevExpress.XtraEditors.GroupControl()
        Me.OutputMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.OptionCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.NotesLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.TitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.RunButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.TabPage.SuspendLayout()
        CType(Me.GroupControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl.SuspendLayout()
        CType(Me.OutputMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.ToolBar, Me.MenuBar, Me.StatusBar})
        Me.BarManager1.DockControls.Add(Me.TopDock)
        Me.BarManager1.DockControls.Add(Me.BottomDock)
        Me.BarManager1.DockControls.Add(Me.LeftDock)
        Me.BarManager1.DockControls.Add(Me.BarDockControl4)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RunItem, Me.ExitItem})
        Me.BarManager1.MainMenu = Me.MenuBar
        Me.BarManager1.MaxItemId = 6
        Me.BarManager1.StatusBar = Me.StatusBar
        '
        'ToolBar
        '
        Me.ToolBar.BarName = "Tools"
        Me.ToolBar.DockCol = 0
        Me.ToolBar.DockRow = 1
        Me.ToolBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ToolBar.OptionsBar.AllowQuickCustomization = False
        Me.ToolBar.OptionsBar.DrawDragBorder = False
        Me.ToolBar.Text = "Tools"
        Me.ToolBar.Visible = False
        '
        'MenuBar
        '
        Me.MenuBar.BarName = "Main menu"
        Me.MenuBar.DockCol = 0
        Me.MenuBar.DockRow = 0
        Me.MenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MenuBar.OptionsBar.DrawDragBorder = False
        Me.MenuBar.OptionsBar.MultiLine = True
        Me.MenuBar.OptionsBar.UseWholeRow = True
        Me.MenuBar.Text = "Main menu"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Status bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RunItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExitItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status bar"
        '
        'RunItem
        '
        Me.RunItem.Caption = "Tooltip"
        Me.RunItem.Id = 0
        Me.RunItem.ImageOptions.Image = ImageResources.BitmapResource011()
        Me.RunItem.Name = "RunItem"
        Me.RunItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ExitItem
        '
        Me.ExitItem.Caption = "Guide"
        Me.ExitItem.Id = 5
        Me.ExitItem.ImageOptions.Image = ImageResources.GetBitmap0142()
        Me.ExitItem.Name = "ExitItem"
        Me.ExitItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.BarManager1
        Me.TopDock.Size = New System.Drawing.Size(507, 41)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 526)
        Me.BottomDock.Manager = Me.BarManager1
        Me.BottomDock.Size = New System.Drawing.Size(507, 26)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 41)
        Me.LeftDock.Manager = Me.BarManager1
        Me.LeftDock.Size = New System.Drawing.Size(0, 485)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(507, 41)
        Me.BarDockControl4.Manager = Me.BarManager1
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 485)
        '
        'TabControl
        '
        Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl.Location = New System.Drawing.Point(0, 41)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedTabPage = Me.TabPage
        Me.TabControl.Size = New System.Drawing.Size(507, 485)
        Me.TabControl.TabIndex = 4
        Me.TabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPage})
        '
        'TabPage
        '
        Me.TabPage.Controls.Add(Me.GroupControl)
        Me.TabPage.Name = "TabPage"
        Me.TabPage.Size = New System.Drawing.Size(505, 460)
        Me.TabPage.Text = "Esportazione"
        '
        'GroupControl
        '
        Me.GroupControl.Controls.Add(Me.RunButton)
        Me.GroupControl.Controls.Add(Me.OutputMemo)
        Me.GroupControl.Controls.Add(Me.OptionCheck)
        Me.GroupControl.Controls.Add(Me.NotesLabel)
        Me.GroupControl.Controls.Add(Me.NotesMemo)
        Me.GroupControl.Controls.Add(Me.TitleEdit)
        Me.GroupControl.Controls.Add(Me.TitleLabel)
        Me.GroupControl.Location = New System.Drawing.Point(3, 3)
        Me.GroupControl.Name = "GroupControl"
        Me.GroupControl.Size = New System.Drawing.Size(479, 428)
        Me.GroupControl.TabIndex = 304
        Me.GroupControl.Text = "Esportazione"
        '
        'OutputMemo
        '
        Me.OutputMemo.Location = New System.Drawing.Point(43, 210)
        Me.OutputMemo.Name = "OutputMemo"
        Me.OutputMemo.Size = New System.Drawing.Size(423, 213)
        Me.OutputMemo.TabIndex = 530
        '
        'OptionCheck
        '
        Me.OptionCheck.Location = New System.Drawing.Point(41, 179)
        Me.OptionCheck.MenuManager = Me.BarManager1
        Me.OptionCheck.Name = "OptionCheck"
        Me.OptionCheck.Properties.Caption = "Invia al Gruppo"
        Me.OptionCheck.Size = New System.Drawing.Size(257, 20)
        ToolTipTitleItem1.Text = "Invia a tutti il programma"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Spedisce il programma via email all'intero gruppo Ardesia, compreso Bruno"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.OptionCheck.SuperTip = SuperToolTip1
        Me.OptionCheck.TabIndex = 529
        '
        'NotesLabel
        '
        Me.NotesLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.NotesLabel.Location = New System.Drawing.Point(5, 53)
        Me.NotesLabel.Name = "NotesLabel"
        Me.NotesLabel.Size = New System.Drawing.Size(36, 13)
        Me.NotesLabel.TabIndex = 527
        Me.NotesLabel.Text = "Team 2:"
        '
        'NotesMemo
        '
        Me.NotesMemo.Location = New System.Drawing.Point(43, 51)
        Me.NotesMemo.Name = "NotesMemo"
        Me.NotesMemo.Size = New System.Drawing.Size(423, 122)
        Me.NotesMemo.TabIndex = 528
        '
        'TitleEdit
        '
        Me.TitleEdit.Location = New System.Drawing.Point(43, 24)
        Me.TitleEdit.MenuManager = Me.BarManager1
        Me.TitleEdit.Name = "TitleEdit"
        Me.TitleEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TitleEdit.Properties.MaxLength = 50
        Me.TitleEdit.Size = New System.Drawing.Size(423, 20)
        Me.TitleEdit.TabIndex = 286
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TitleLabel.Location = New System.Drawing.Point(5, 27)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(25, 13)
        Me.TitleLabel.TabIndex = 287
        Me.TitleLabel.Text = "Nome:"
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.RestoreDirectory = True
        '
        'RunButton
        '
        Me.RunButton.ImageOptions.Image = ImageResources.GetRunButtonImage()
        Me.RunButton.Location = New System.Drawing.Point(15, 211)
        Me.RunButton.Name = "RunButton"
        Me.RunButton.Size = New System.Drawing.Size(26, 26)
        Me.RunButton.TabIndex = 531
        Me.RunButton.ToolTipTitle = "Apri la casartella di"
        '
        'ExportForm4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(507, 552)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject("ExportForm4.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "ExportForm4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Esportazione"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.TabPage.ResumeLayout(False)
        CType(Me.GroupControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl.ResumeLayout(False)
        Me.GroupControl.PerformLayout()
        CType(Me.OutputMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents ToolBar As DevExpress.XtraBars.Bar
    Friend WithEvents MenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents RunItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExitItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents TabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OutputMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents OptionCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents NotesLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NotesMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents TitleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RunButton As DevExpress.XtraEditors.SimpleButton
End Class
