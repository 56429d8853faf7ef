<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordGridForm35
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
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl12 = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl16 = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButton25 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton24 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton23 = New DevExpress.XtraEditors.SimpleButton()
        Me.PurchaseMetaFieldGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.GroupControl12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl12.SuspendLayout()
        CType(Me.PanelControl16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl16.SuspendLayout()
        CType(Me.PurchaseMetaFieldGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage3
        Me.XtraTabControl1.Size = New System.Drawing.Size(498, 368)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage3})
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.GroupControl12)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(492, 340)
        Me.XtraTabPage3.Text = ""
        '
        'GroupControl12
        '
        Me.GroupControl12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl12.Controls.Add(Me.PanelControl16)
        Me.GroupControl12.Controls.Add(Me.PurchaseMetaFieldGrid)
        Me.GroupControl12.Location = New System.Drawing.Point(3, 3)
        Me.GroupControl12.Name = "GroupControl12"
        Me.GroupControl12.Size = New System.Drawing.Size(486, 334)
        Me.GroupControl12.TabIndex = 58
        Me.GroupControl12.Text = ""
        '
        'PanelControl16
        '
        Me.PanelControl16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelControl16.Controls.Add(Me.SimpleButton25)
        Me.PanelControl16.Controls.Add(Me.SimpleButton24)
        Me.PanelControl16.Controls.Add(Me.SimpleButton23)
        Me.PanelControl16.Location = New System.Drawing.Point(5, 308)
        Me.PanelControl16.Name = "PanelControl16"
        Me.PanelControl16.Size = New System.Drawing.Size(82, 24)
        Me.PanelControl16.TabIndex = 41
        '
        'SimpleButton25
        '
        Me.SimpleButton25.Image = ImageResources.BitmapResource008()
        Me.SimpleButton25.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton25.Location = New System.Drawing.Point(52, 0)
        Me.SimpleButton25.Name = "SimpleButton25"
        Me.SimpleButton25.Size = New System.Drawing.Size(26, 23)
        Me.SimpleButton25.TabIndex = 44
        Me.SimpleButton25.Text = "7"
        Me.SimpleButton25.ToolTip = "Schift-F7"
        '
        'SimpleButton24
        '
        Me.SimpleButton24.Image = ImageResources.BitmapResource011()
        Me.SimpleButton24.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton24.Location = New System.Drawing.Point(26, 0)
        Me.SimpleButton24.Name = "SimpleButton24"
        Me.SimpleButton24.Size = New System.Drawing.Size(26, 23)
        Me.SimpleButton24.TabIndex = 43
        Me.SimpleButton24.Text = TranslationModule.Translate("6")
        Me.SimpleButton24.ToolTip = "Schift-F6"
        '
        'SimpleButton23
        '
        Me.SimpleButton23.Image = ImageResources.GetBitmap303()
        Me.SimpleButton23.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton23.Location = New System.Drawing.Point(0, 0)
        Me.SimpleButton23.Name = "SimpleButton23"
        Me.SimpleButton23.Size = New System.Drawing.Size(26, 23)
        Me.SimpleButton23.TabIndex = 42
        Me.SimpleButton23.Text = "&Neu"
        Me.SimpleButton23.ToolTip = "F5"
        '
        'PurchaseMetaFieldGrid
        '
        Me.PurchaseMetaFieldGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'PurchaseMetaFieldGrid.EmbeddedNavigator
        '
        Me.PurchaseMetaFieldGrid.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.PurchaseMetaFieldGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.PurchaseMetaFieldGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.PurchaseMetaFieldGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.PurchaseMetaFieldGrid.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.PurchaseMetaFieldGrid.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.PurchaseMetaFieldGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.PurchaseMetaFieldGrid.Location = New System.Drawing.Point(5, 24)
        Me.PurchaseMetaFieldGrid.LookAndFeel.SkinName = "Liquid Sky"
        Me.PurchaseMetaFieldGrid.MainView = Me.GridView7
        Me.PurchaseMetaFieldGrid.Name = "PurchaseMetaFieldGrid"
        Me.PurchaseMetaFieldGrid.Size = New System.Drawing.Size(476, 281)
        Me.PurchaseMetaFieldGrid.TabIndex = 39
        Me.PurchaseMetaFieldGrid.UseEmbeddedNavigator = True
        Me.PurchaseMetaFieldGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView7})
        '
        'GridView7
        '
        Me.GridView7.GridControl = Me.PurchaseMetaFieldGrid
        Me.GridView7.IndicatorWidth = 25
        Me.GridView7.Name = "GridView7"
        Me.GridView7.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView7.OptionsCustomization.AllowRowSizing = True
        Me.GridView7.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView7.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView7.OptionsView.EnableAppearanceOddRow = True
        Me.GridView7.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView7.OptionsView.RowAutoHeight = True
        Me.GridView7.OptionsView.ShowGroupPanel = False
        '
        'RecordGridForm35
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(498, 368)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Name = "RecordGridForm35"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Attributeinstellungen"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage3.ResumeLayout(False)
        CType(Me.GroupControl12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl12.ResumeLayout(False)
        CType(Me.PanelControl16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl16.ResumeLayout(False)
        CType(Me.PurchaseMetaFieldGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl12 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl16 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SimpleButton25 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton24 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton23 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PurchaseMetaFieldGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView7 As DevExpress.XtraGrid.Views.Grid.GridView
End Class
