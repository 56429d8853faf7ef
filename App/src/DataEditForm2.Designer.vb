<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataEditForm2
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
        Me.TabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.DataTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.EditorGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ButtonPanel = New DevExpress.XtraEditors.PanelControl()
        Me.DeleteButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AddButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.DataView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.DataTabPage.SuspendLayout()
        CType(Me.EditorGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.EditorGroup.SuspendLayout()
        CType(Me.ButtonPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonPanel.SuspendLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl
        '
        Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl.Location = New System.Drawing.Point(0, 0)
        Me.TabControl.Name = "XtraTabControl1"
        Me.TabControl.SelectedTabPage = Me.DataTabPage
        Me.TabControl.Size = New System.Drawing.Size(616, 360)
        Me.TabControl.TabIndex = 0
        Me.TabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.DataTabPage})
        '
        'DataTabPage
        '
        Me.DataTabPage.Controls.Add(Me.EditorGroup)
        Me.DataTabPage.Name = "XtraTabPage1"
        Me.DataTabPage.Size = New System.Drawing.Size(610, 332)
        Me.DataTabPage.Text = "Validation"
        '
        'EditorGroup
        '
        Me.EditorGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.EditorGroup.Controls.Add(Me.ButtonPanel)
        Me.EditorGroup.Controls.Add(Me.DataGrid)
        Me.EditorGroup.Location = New System.Drawing.Point(3, 3)
        Me.EditorGroup.Name = "GroupControl1"
        Me.EditorGroup.Size = New System.Drawing.Size(604, 326)
        Me.EditorGroup.TabIndex = 58
        Me.EditorGroup.Text = "Validation"
        '
        'ButtonPanel
        '
        Me.ButtonPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonPanel.Controls.Add(Me.DeleteButton)
        Me.ButtonPanel.Controls.Add(Me.SaveButton)
        Me.ButtonPanel.Controls.Add(Me.AddButton)
        Me.ButtonPanel.Location = New System.Drawing.Point(5, 300)
        Me.ButtonPanel.Name = "PanelControl1"
        Me.ButtonPanel.Size = New System.Drawing.Size(265, 24)
        Me.ButtonPanel.TabIndex = 41
        '
        'DeleteButton
        '
        Me.DeleteButton.Image = ImageResources.BitmapResource008()
        Me.DeleteButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.DeleteButton.Location = New System.Drawing.Point(178, 1)
        Me.DeleteButton.Name = "ButtonEditContato"
        Me.DeleteButton.Size = New System.Drawing.Size(82, 23)
        Me.DeleteButton.TabIndex = 44
        Me.DeleteButton.Text = "Contact [F7]"
        Me.DeleteButton.ToolTip = "F7"
        '
        'SaveButton
        '
        Me.SaveButton.Image = ImageResources.BitmapResource011()
        Me.SaveButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SaveButton.Location = New System.Drawing.Point(83, 1)
        Me.SaveButton.Name = "ButtonEditEtiquette"
        Me.SaveButton.Size = New System.Drawing.Size(95, 23)
        Me.SaveButton.TabIndex = 43
        Me.SaveButton.Text = TranslationModule.Translate("Label[F6]")
        Me.SaveButton.ToolTip = "F6"
        '
        'AddButton
        '
        Me.AddButton.Image = ImageResources.GetBitmap303()
        Me.AddButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.AddButton.Location = New System.Drawing.Point(0, 0)
        Me.AddButton.Name = "ButtonEditEmetteur"
        Me.AddButton.Size = New System.Drawing.Size(83, 23)
        Me.AddButton.TabIndex = 42
        Me.AddButton.Text = "New [F5]"
        Me.AddButton.ToolTip = "F5"
        '
        'DataGrid
        '
        Me.DataGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGrid.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(5, 24)
        Me.DataGrid.LookAndFeel.SkinName = "DevExpress Style"
        Me.DataGrid.MainView = Me.DataView
        Me.DataGrid.Name = "GridCC"
        Me.DataGrid.Size = New System.Drawing.Size(594, 273)
        Me.DataGrid.TabIndex = 39
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DataView})
        '
        'DataView
        '
        Me.DataView.GridControl = Me.DataGrid
        Me.DataView.IndicatorWidth = 25
        Me.DataView.Name = "LView"
        Me.DataView.OptionsBehavior.AllowIncrementalSearch = True
        Me.DataView.OptionsCustomization.AllowRowSizing = True
        Me.DataView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.DataView.OptionsView.EnableAppearanceEvenRow = True
        Me.DataView.OptionsView.EnableAppearanceOddRow = True
        Me.DataView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.DataView.OptionsView.RowAutoHeight = True
        Me.DataView.OptionsView.ShowGroupPanel = False
        '
        'DataEditForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(616, 360)
        Me.Controls.Add(Me.TabControl)
        Me.Name = "Form_Validator"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form_Validator"
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.DataTabPage.ResumeLayout(False)
        CType(Me.EditorGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EditorGroup.ResumeLayout(False)
        CType(Me.ButtonPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonPanel.ResumeLayout(False)
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents DataTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents EditorGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ButtonPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents DeleteButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AddButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DataView As DevExpress.XtraGrid.Views.Grid.GridView
End Class
