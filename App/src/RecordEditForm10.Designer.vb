<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class RecordEditForm10
    Inherits DevExpress.XtraEditors.XtraForm

    'UserForm переопределяет метод Dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
      Me.components = New System.ComponentModel.Container()
      Dim superToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
      Dim toolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
      Dim toolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordEditForm10))
      Dim toolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
      Dim toolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
      Dim superToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
      Dim toolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
      Dim toolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
      Dim toolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
      Dim toolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
      Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
      Me.barMainMenu = New DevExpress.XtraBars.Bar()
      Me.btnFirst = New DevExpress.XtraBars.BarButtonItem()
      Me.btnPrevious = New DevExpress.XtraBars.BarButtonItem()
      Me.btnNext = New DevExpress.XtraBars.BarButtonItem()
      Me.btnLast = New DevExpress.XtraBars.BarButtonItem()
      Me.barStatus = New DevExpress.XtraBars.Bar()
      Me.btnSave = New DevExpress.XtraBars.BarButtonItem()
      Me.btnClose = New DevExpress.XtraBars.BarButtonItem()
      Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
      Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
      Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
      Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
      Me.bsiHelp = New DevExpress.XtraBars.BarStaticItem()
      Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
      Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
      Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
      Me.bsiHelp2 = New DevExpress.XtraBars.BarStaticItem()
      Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
      Me.txtName = New DevExpress.XtraEditors.TextEdit()
      Me.lblNotes = New DevExpress.XtraEditors.LabelControl()
      Me.lblName = New DevExpress.XtraEditors.LabelControl()
      Me.memNotes = New DevExpress.XtraEditors.MemoEdit()
      Me.lblPhone = New DevExpress.XtraEditors.LabelControl()
      Me.txtPhone = New DevExpress.XtraEditors.TextEdit()
      Me.Email = New DevExpress.XtraEditors.TextEdit()
      Me.lblEmail = New DevExpress.XtraEditors.LabelControl()
      CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.memNotes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtPhone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Email.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'BarManager1
      '
      Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMainMenu, Me.barStatus})
      Me.BarManager1.DockControls.Add(Me.barDockControlTop)
      Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
      Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
      Me.BarManager1.DockControls.Add(Me.barDockControlRight)
      Me.BarManager1.Form = Me
      Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnSave, Me.btnFirst, Me.btnPrevious, Me.btnNext, Me.btnLast, Me.btnClose, Me.bsiHelp})
      Me.BarManager1.MainMenu = Me.barMainMenu
      Me.BarManager1.MaxItemId = 12
      Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.RepositoryItemCheckEdit2})
      Me.BarManager1.StatusBar = Me.barStatus
      '
      'barMainMenu
      '
      Me.barMainMenu.BarName = "MAIN-MENU"
      Me.barMainMenu.DockCol = 0
      Me.barMainMenu.DockRow = 0
      Me.barMainMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
      Me.barMainMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnFirst), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPrevious), New DevExpress.XtraBars.LinkPersistInfo(Me.btnNext), New DevExpress.XtraBars.LinkPersistInfo(Me.btnLast)})
      Me.barMainMenu.OptionsBar.AllowQuickCustomization = False
      Me.barMainMenu.OptionsBar.DrawDragBorder = False
      Me.barMainMenu.OptionsBar.MultiLine = True
      Me.barMainMenu.OptionsBar.UseWholeRow = True
      Me.barMainMenu.Text = "MAIN-MENU"
      '
      'btnFirst
      '
      Me.btnFirst.Caption = "BarButtonItem1"
      Me.btnFirst.Glyph = ImageResources.LoadBitmap089()
      Me.btnFirst.Id = 1
      Me.btnFirst.Name = "btnFirst"
      '
      'btnPrevious
      '
      Me.btnPrevious.Caption = "Tallenna"
      Me.btnPrevious.Glyph = ImageResources.LoadBitmap092()
      Me.btnPrevious.Id = 2
      Me.btnPrevious.Name = "btnPrevious"
      '
      'btnNext
      '
      Me.btnNext.Caption = "Peruuta"
      Me.btnNext.Glyph = ImageResources.LoadBitmap091()
      Me.btnNext.Id = 3
      Me.btnNext.Name = "btnNext"
      '
      'btnLast
      '
      Me.btnLast.Caption = "Ohjeet"
      Me.btnLast.Glyph = ImageResources.LoadBitmap090()
      Me.btnLast.Id = 4
      Me.btnLast.Name = "btnLast"
      '
      'barStatus
      '
      Me.barStatus.BarName = "aB4YnzS5u4xWHMUX"
      Me.barStatus.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
      Me.barStatus.DockCol = 0
      Me.barStatus.DockRow = 0
      Me.barStatus.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
      Me.barStatus.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnSave), New DevExpress.XtraBars.LinkPersistInfo(Me.btnClose)})
      Me.barStatus.OptionsBar.AllowQuickCustomization = False
      Me.barStatus.OptionsBar.DrawDragBorder = False
      Me.barStatus.OptionsBar.UseWholeRow = True
      Me.barStatus.Text = "aB4YnzS5u4xWHMUX"
      '
      'btnSave
      '
      Me.btnSave.Caption = TranslationModule.Translate("BarButtonItem1")
      Me.btnSave.Glyph = ImageResources.BitmapResource011()
      Me.btnSave.Id = 0
      Me.btnSave.Name = "btnSave"
      Me.btnSave.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
      '
      'btnClose
      '
      Me.btnClose.Caption = "Versio 0.01"
      Me.btnClose.Glyph = ImageResources.GetBitmap0142()
      Me.btnClose.Id = 5
      Me.btnClose.Name = "btnClose"
      Me.btnClose.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
      '
      'barDockControlTop
      '
      Me.barDockControlTop.CausesValidation = False
      Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
      Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
      Me.barDockControlTop.Size = New System.Drawing.Size(319, 24)
      '
      'barDockControlBottom
      '
      Me.barDockControlBottom.CausesValidation = False
      Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
      Me.barDockControlBottom.Location = New System.Drawing.Point(0, 233)
      Me.barDockControlBottom.Size = New System.Drawing.Size(319, 27)
      '
      'barDockControlLeft
      '
      Me.barDockControlLeft.CausesValidation = False
      Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
      Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
      Me.barDockControlLeft.Size = New System.Drawing.Size(0, 209)
      '
      'barDockControlRight
      '
      Me.barDockControlRight.CausesValidation = False
      Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
      Me.barDockControlRight.Location = New System.Drawing.Point(319, 24)
      Me.barDockControlRight.Size = New System.Drawing.Size(0, 209)
      '
      'bsiHelp
      '
      Me.bsiHelp.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
      Me.bsiHelp.Glyph = ImageResources.GetBitmap49()
      Me.bsiHelp.Id = 9
      Me.bsiHelp.Name = "bsiHelp"
      Me.bsiHelp.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
      toolTipTitleItem1.Text = "Ohje"
      toolTipItem1.Appearance.Image = ImageResources.GetBitmap48()
      toolTipItem1.Appearance.Options.UseImage = True
      toolTipItem1.Image = ImageResources.GetBitmap48()
      toolTipItem1.LeftIndent = 6
      toolTipItem1.Text = resources.GetString("toolTipItem1.Text")
      toolTipTitleItem2.LeftIndent = 6
      toolTipTitleItem2.Text = "Enter = seuraava kenttä"
      superToolTip1.Items.Add(toolTipTitleItem1)
      superToolTip1.Items.Add(toolTipItem1)
      superToolTip1.Items.Add(toolTipSeparatorItem1)
      superToolTip1.Items.Add(toolTipTitleItem2)
      Me.bsiHelp.SuperTip = superToolTip1
      Me.bsiHelp.TextAlignment = System.Drawing.StringAlignment.Near
      '
      'RepositoryItemCheckEdit1
      '
      Me.RepositoryItemCheckEdit1.AutoHeight = False
      Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
      '
      'RepositoryItemCheckEdit2
      '
      Me.RepositoryItemCheckEdit2.AutoHeight = False
      Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
      '
      'BarButtonItem1
      '
      Me.BarButtonItem1.Caption = "BarButtonItem1"
      Me.BarButtonItem1.Glyph = ImageResources.LoadBitmap089()
      Me.BarButtonItem1.Id = 1
      Me.BarButtonItem1.Name = "BarButtonItem1"
      '
      'bsiHelp2
      '
      Me.bsiHelp2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
      Me.bsiHelp2.Glyph = ImageResources.GetBitmap49()
      Me.bsiHelp2.Id = 9
      Me.bsiHelp2.Name = "bsiHelp2"
      Me.bsiHelp2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
      toolTipTitleItem3.Text = "Ohje"
      toolTipItem2.Appearance.Image = ImageResources.GetBitmap48()
      toolTipItem2.Appearance.Options.UseImage = True
      toolTipItem2.Image = ImageResources.GetBitmap48()
      toolTipItem2.LeftIndent = 6
      toolTipItem2.Text = resources.GetString("toolTipItem2.Text")
      toolTipTitleItem4.LeftIndent = 6
      toolTipTitleItem4.Text = "Enter = seuraava kenttä"
      superToolTip2.Items.Add(toolTipTitleItem3)
      superToolTip2.Items.Add(toolTipItem2)
      superToolTip2.Items.Add(toolTipSeparatorItem2)
      superToolTip2.Items.Add(toolTipTitleItem4)
      Me.bsiHelp2.SuperTip = superToolTip2
      Me.bsiHelp2.TextAlignment = System.Drawing.StringAlignment.Near
      '
      'OpenFileDialog1
      '
      Me.OpenFileDialog1.RestoreDirectory = True
      '
      'txtName
      '
      Me.txtName.Location = New System.Drawing.Point(73, 40)
      Me.txtName.Name = "txtName"
      Me.txtName.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
      Me.txtName.Properties.MaxLength = 50
      Me.txtName.Size = New System.Drawing.Size(217, 20)
      Me.txtName.TabIndex = 292
      '
      'lblNotes
      '
      Me.lblNotes.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
      Me.lblNotes.Location = New System.Drawing.Point(11, 112)
      Me.lblNotes.Name = "lblNotes"
      Me.lblNotes.Size = New System.Drawing.Size(32, 13)
      Me.lblNotes.TabIndex = 298
      Me.lblNotes.Text = "Muistiot"
      '
      'lblName
      '
      Me.lblName.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
      Me.lblName.Location = New System.Drawing.Point(12, 43)
      Me.lblName.Name = "lblName"
      Me.lblName.Size = New System.Drawing.Size(33, 13)
      Me.lblName.TabIndex = 291
      Me.lblName.Text = "Nimike"
      '
      'memNotes
      '
      Me.memNotes.Location = New System.Drawing.Point(9, 131)
      Me.memNotes.Name = "memNotes"
      Me.memNotes.Size = New System.Drawing.Size(281, 92)
      Me.memNotes.TabIndex = 297
      '
      'lblPhone
      '
      Me.lblPhone.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
      Me.lblPhone.Location = New System.Drawing.Point(11, 69)
      Me.lblPhone.Name = "lblPhone"
      Me.lblPhone.Size = New System.Drawing.Size(51, 13)
      Me.lblPhone.TabIndex = 293
      Me.lblPhone.Text = "Puhelin/fax"
      '
      'txtPhone
      '
      Me.txtPhone.Location = New System.Drawing.Point(73, 66)
      Me.txtPhone.Name = "txtPhone"
      Me.txtPhone.Properties.MaxLength = 20
      Me.txtPhone.Size = New System.Drawing.Size(161, 20)
      Me.txtPhone.TabIndex = 294
      '
      'Email
      '
      Me.Email.Location = New System.Drawing.Point(73, 92)
      Me.Email.Name = "Email"
      Me.Email.Properties.MaxLength = 50
      Me.Email.Size = New System.Drawing.Size(217, 20)
      Me.Email.TabIndex = 296
      '
      'lblEmail
      '
      Me.lblEmail.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
      Me.lblEmail.Location = New System.Drawing.Point(12, 94)
      Me.lblEmail.Name = "lblEmail"
      Me.lblEmail.Size = New System.Drawing.Size(24, 13)
      Me.lblEmail.TabIndex = 295
      Me.lblEmail.Text = "Email"
      '
      'RecordEditForm10
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.ClientSize = New System.Drawing.Size(319, 260)
      Me.Controls.Add(Me.txtName)
      Me.Controls.Add(Me.lblNotes)
      Me.Controls.Add(Me.lblName)
      Me.Controls.Add(Me.memNotes)
      Me.Controls.Add(Me.lblPhone)
      Me.Controls.Add(Me.txtPhone)
      Me.Controls.Add(Me.Email)
      Me.Controls.Add(Me.lblEmail)
      Me.Controls.Add(Me.barDockControlLeft)
      Me.Controls.Add(Me.barDockControlRight)
      Me.Controls.Add(Me.barDockControlBottom)
      Me.Controls.Add(Me.barDockControlTop)
      Me.KeyPreview = True
      Me.Name = "RecordEditForm10"
      Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
      Me.Text = "Contact"
      CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.memNotes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtPhone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Email.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)
      Me.PerformLayout()

    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents btnFirst As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barMainMenu As DevExpress.XtraBars.Bar
    Friend WithEvents barStatus As DevExpress.XtraBars.Bar
    Friend WithEvents btnSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnPrevious As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNext As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnLast As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents bsiHelp As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bsiHelp2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblNotes As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents memNotes As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblPhone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPhone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Email As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblEmail As DevExpress.XtraEditors.LabelControl
End Class
