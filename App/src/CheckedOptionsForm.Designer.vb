<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CheckedOptionsForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CheckedOptionsForm))
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.OptionCheck6 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck7 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck8 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck5 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck4 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck3 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck2 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck1 = New DevExpress.XtraEditors.CheckEdit()
        Me.ToolbarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CloseItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DockTop = New DevExpress.XtraBars.BarDockControl()
        Me.DockBottom = New DevExpress.XtraBars.BarDockControl()
        Me.DockLeft = New DevExpress.XtraBars.BarDockControl()
        Me.DockRight = New DevExpress.XtraBars.BarDockControl()
        Me.DescriptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OptionCheck9 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck10 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck12 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck11 = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.OptionCheck6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionCheck7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionCheck8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionCheck5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionCheck4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionCheck3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionCheck2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionCheck1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToolbarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionCheck9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionCheck10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionCheck12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionCheck11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.OptionCheck12)
        Me.OptionsGroup.Controls.Add(Me.OptionCheck11)
        Me.OptionsGroup.Controls.Add(Me.OptionCheck10)
        Me.OptionsGroup.Controls.Add(Me.OptionCheck9)
        Me.OptionsGroup.Controls.Add(Me.OptionCheck6)
        Me.OptionsGroup.Controls.Add(Me.OptionCheck7)
        Me.OptionsGroup.Controls.Add(Me.OptionCheck8)
        Me.OptionsGroup.Controls.Add(Me.OptionCheck5)
        Me.OptionsGroup.Controls.Add(Me.OptionCheck4)
        Me.OptionsGroup.Controls.Add(Me.OptionCheck3)
        Me.OptionsGroup.Controls.Add(Me.OptionCheck2)
        Me.OptionsGroup.Controls.Add(Me.OptionCheck1)
        Me.OptionsGroup.Location = New System.Drawing.Point(12, 88)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(175, 330)
        Me.OptionsGroup.TabIndex = 0
        Me.OptionsGroup.Text = "اختر المطلوب"
        '
        'OptionCheck6
        '
        Me.OptionCheck6.Location = New System.Drawing.Point(15, 152)
        Me.OptionCheck6.Name = "OptionCheck6"
        Me.OptionCheck6.Properties.Caption = "Vocher"
        Me.OptionCheck6.Size = New System.Drawing.Size(108, 19)
        Me.OptionCheck6.TabIndex = 13
        '
        'OptionCheck7
        '
        Me.OptionCheck7.Location = New System.Drawing.Point(15, 177)
        Me.OptionCheck7.Name = "OptionCheck7"
        Me.OptionCheck7.Properties.Caption = "الأفراد"
        Me.OptionCheck7.Size = New System.Drawing.Size(108, 19)
        Me.OptionCheck7.TabIndex = 5
        '
        'OptionCheck8
        '
        Me.OptionCheck8.Location = New System.Drawing.Point(15, 202)
        Me.OptionCheck8.Name = "OptionCheck8"
        Me.OptionCheck8.Properties.Caption = "الشركات"
        Me.OptionCheck8.Size = New System.Drawing.Size(108, 19)
        Me.OptionCheck8.TabIndex = 6
        '
        'OptionCheck5
        '
        Me.OptionCheck5.Location = New System.Drawing.Point(15, 129)
        Me.OptionCheck5.Name = "OptionCheck5"
        Me.OptionCheck5.Properties.Caption = "الجمارك"
        Me.OptionCheck5.Size = New System.Drawing.Size(108, 19)
        Me.OptionCheck5.TabIndex = 11
        '
        'OptionCheck4
        '
        Me.OptionCheck4.Location = New System.Drawing.Point(15, 105)
        Me.OptionCheck4.Name = "OptionCheck4"
        Me.OptionCheck4.Properties.Caption = "التأمين"
        Me.OptionCheck4.Size = New System.Drawing.Size(108, 19)
        Me.OptionCheck4.TabIndex = 4
        '
        'OptionCheck3
        '
        Me.OptionCheck3.Location = New System.Drawing.Point(15, 81)
        Me.OptionCheck3.Name = "OptionCheck3"
        Me.OptionCheck3.Properties.Caption = "تذاكر الطيران"
        Me.OptionCheck3.Size = New System.Drawing.Size(108, 19)
        Me.OptionCheck3.TabIndex = 3
        '
        'OptionCheck2
        '
        Me.OptionCheck2.Location = New System.Drawing.Point(15, 57)
        Me.OptionCheck2.Name = "OptionCheck2"
        Me.OptionCheck2.Properties.Caption = "فنادق"
        Me.OptionCheck2.Size = New System.Drawing.Size(108, 19)
        Me.OptionCheck2.TabIndex = 2
        '
        'OptionCheck1
        '
        Me.OptionCheck1.Location = New System.Drawing.Point(15, 33)
        Me.OptionCheck1.Name = "OptionCheck1"
        Me.OptionCheck1.Properties.Caption = "فيز"
        Me.OptionCheck1.Size = New System.Drawing.Size(108, 19)
        Me.OptionCheck1.TabIndex = 1
        '
        'ToolbarManager
        '
        Me.ToolbarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar})
        Me.ToolbarManager.DockControls.Add(Me.DockTop)
        Me.ToolbarManager.DockControls.Add(Me.DockBottom)
        Me.ToolbarManager.DockControls.Add(Me.DockLeft)
        Me.ToolbarManager.DockControls.Add(Me.DockRight)
        Me.ToolbarManager.Form = Me
        Me.ToolbarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.SaveItem, Me.CloseItem})
        Me.ToolbarManager.MainMenu = Me.MainMenuBar
        Me.ToolbarManager.MaxItemId = 2
        Me.ToolbarManager.StatusBar = Me.StatusBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Main menu"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Main menu"
        Me.MainMenuBar.Visible = False
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Status bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CloseItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status bar"
        '
        'SaveItem
        '
        Me.SaveItem.Caption = TranslationModule.Translate("اختر")
        Me.SaveItem.Glyph = ImageResources.LoadBitmap094()
        Me.SaveItem.Id = 0
        Me.SaveItem.Name = "SaveItem"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CloseItem
        '
        Me.CloseItem.Caption = "خروج"
        Me.CloseItem.Glyph = ImageResources.BitmapResource008()
        Me.CloseItem.Id = 1
        Me.CloseItem.Name = "CloseItem"
        Me.CloseItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DockTop
        '
        Me.DockTop.CausesValidation = False
        Me.DockTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.DockTop.Location = New System.Drawing.Point(0, 0)
        Me.DockTop.Size = New System.Drawing.Size(566, 22)
        '
        'DockBottom
        '
        Me.DockBottom.CausesValidation = False
        Me.DockBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DockBottom.Location = New System.Drawing.Point(0, 425)
        Me.DockBottom.Size = New System.Drawing.Size(566, 27)
        '
        'DockLeft
        '
        Me.DockLeft.CausesValidation = False
        Me.DockLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.DockLeft.Location = New System.Drawing.Point(0, 22)
        Me.DockLeft.Size = New System.Drawing.Size(0, 403)
        '
        'DockRight
        '
        Me.DockRight.CausesValidation = False
        Me.DockRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.DockRight.Location = New System.Drawing.Point(566, 22)
        Me.DockRight.Size = New System.Drawing.Size(0, 403)
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.DescriptionLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DescriptionLabel.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.DescriptionLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.DescriptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.DescriptionLabel.Location = New System.Drawing.Point(12, 28)
        Me.DescriptionLabel.Name = "DescriptionLabel"
        Me.DescriptionLabel.Size = New System.Drawing.Size(542, 54)
        Me.DescriptionLabel.TabIndex = 539
        Me.DescriptionLabel.Text = resources.GetString("LabelControl13.Text")
        '
        'OptionCheck9
        '
        Me.OptionCheck9.Location = New System.Drawing.Point(15, 227)
        Me.OptionCheck9.Name = "OptionCheck9"
        Me.OptionCheck9.Properties.Caption = "موظف"
        Me.OptionCheck9.Size = New System.Drawing.Size(108, 19)
        Me.OptionCheck9.TabIndex = 14
        '
        'OptionCheck10
        '
        Me.OptionCheck10.Location = New System.Drawing.Point(15, 252)
        Me.OptionCheck10.Name = "OptionCheck10"
        Me.OptionCheck10.Properties.Caption = "برواتب"
        Me.OptionCheck10.Size = New System.Drawing.Size(108, 19)
        Me.OptionCheck10.TabIndex = 15
        '
        'OptionCheck12
        '
        Me.OptionCheck12.Location = New System.Drawing.Point(15, 302)
        Me.OptionCheck12.Name = "OptionCheck12"
        Me.OptionCheck12.Properties.Caption = "حركة خزينة"
        Me.OptionCheck12.Size = New System.Drawing.Size(155, 19)
        Me.OptionCheck12.TabIndex = 17
        '
        'OptionCheck11
        '
        Me.OptionCheck11.Location = New System.Drawing.Point(15, 277)
        Me.OptionCheck11.Name = "OptionCheck11"
        Me.OptionCheck11.Properties.Caption = "فواتير مشتريات"
        Me.OptionCheck11.Size = New System.Drawing.Size(143, 19)
        Me.OptionCheck11.TabIndex = 16
        '
        'CheckedOptionsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(566, 452)
        Me.Controls.Add(Me.DescriptionLabel)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.DockLeft)
        Me.Controls.Add(Me.DockRight)
        Me.Controls.Add(Me.DockBottom)
        Me.Controls.Add(Me.DockTop)
        Me.Name = "CheckedOptionsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        CType(Me.OptionCheck6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionCheck7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionCheck8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionCheck5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionCheck4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionCheck3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionCheck2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionCheck1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToolbarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionCheck9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionCheck10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionCheck12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionCheck11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptionCheck6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionCheck7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionCheck8 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionCheck5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionCheck4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionCheck3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionCheck2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionCheck1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ToolbarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CloseItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DockTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DockBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DockLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DockRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DescriptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OptionCheck9 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionCheck10 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionCheck12 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionCheck11 As DevExpress.XtraEditors.CheckEdit
End Class
