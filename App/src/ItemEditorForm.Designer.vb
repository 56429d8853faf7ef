<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ItemEditorForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.MainTabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.DataTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ContentGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ButtonPanel = New DevExpress.XtraEditors.PanelControl()
        Me.DeleteButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AddButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.DataView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabControl.SuspendLayout()
        Me.DataTabPage.SuspendLayout()
        CType(Me.ContentGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContentGroup.SuspendLayout()
        CType(Me.ButtonPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonPanel.SuspendLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainTabControl
        '
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.Location = New System.Drawing.Point(0, 0)
        Me.MainTabControl.Name = "XtraTabControl1"
        Me.MainTabControl.SelectedTabPage = Me.DataTabPage
        Me.MainTabControl.Size = New System.Drawing.Size(498, 360)
        Me.MainTabControl.TabIndex = 0
        Me.MainTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.DataTabPage})
        '
        'DataTabPage
        '
        Me.DataTabPage.Controls.Add(Me.ContentGroup)
        Me.DataTabPage.Name = "XtraTabPage1"
        Me.DataTabPage.Size = New System.Drawing.Size(492, 332)
        Me.DataTabPage.Text = "Prezzi"
        '
        'ContentGroup
        '
        Me.ContentGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ContentGroup.Controls.Add(Me.ButtonPanel)
        Me.ContentGroup.Controls.Add(Me.DataGrid)
        Me.ContentGroup.Location = New System.Drawing.Point(3, 3)
        Me.ContentGroup.Name = "GroupControl1"
        Me.ContentGroup.Size = New System.Drawing.Size(486, 326)
        Me.ContentGroup.TabIndex = 58
        Me.ContentGroup.Text = "Prezzi"
        '
        'ButtonPanel
        '
        Me.ButtonPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonPanel.Controls.Add(Me.DeleteButton)
        Me.ButtonPanel.Controls.Add(Me.SaveButton)
        Me.ButtonPanel.Controls.Add(Me.AddButton)
        Me.ButtonPanel.Location = New System.Drawing.Point(5, 300)
        Me.ButtonPanel.Name = "PanelControl2"
        Me.ButtonPanel.Size = New System.Drawing.Size(265, 24)
        Me.ButtonPanel.TabIndex = 41
        '
        'DeleteButton
        '
        Me.DeleteButton.Image = ImageResources.BitmapResource008()
        Me.DeleteButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.DeleteButton.Location = New System.Drawing.Point(178, 1)
        Me.DeleteButton.Name = "SimpleButton2"
        Me.DeleteButton.Size = New System.Drawing.Size(82, 23)
        Me.DeleteButton.TabIndex = 44
        Me.DeleteButton.Text = "Elimina"
        Me.DeleteButton.ToolTip = "Elimina il prezzo selezionato"
        '
        'SaveButton
        '
        Me.SaveButton.Image = ImageResources.BitmapResource011()
        Me.SaveButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SaveButton.Location = New System.Drawing.Point(83, 1)
        Me.SaveButton.Name = "SimpleButton1"
        Me.SaveButton.Size = New System.Drawing.Size(95, 23)
        Me.SaveButton.TabIndex = 43
        Me.SaveButton.Text = TranslationModule.Translate("Aggiorna F5")
        Me.SaveButton.ToolTip = "Aggiorna i dati visualizzati"
        '
        'AddButton
        '
        Me.AddButton.Image = ImageResources.GetBitmap303()
        Me.AddButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.AddButton.Location = New System.Drawing.Point(0, 0)
        Me.AddButton.Name = "SimpleButton3"
        Me.AddButton.Size = New System.Drawing.Size(83, 23)
        Me.AddButton.TabIndex = 42
        Me.AddButton.Text = "Nuovo"
        Me.AddButton.ToolTip = "Nuovo"
        '
        'DataGrid
        '
        Me.DataGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGrid.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(5, 24)
        Me.DataGrid.LookAndFeel.SkinName = "Visual Studio 2013 Dark"
        Me.DataGrid.MainView = Me.DataView
        Me.DataGrid.Name = "GridControl1"
        Me.DataGrid.Size = New System.Drawing.Size(476, 273)
        Me.DataGrid.TabIndex = 39
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DataView})
        '
        'DataView
        '
        Me.DataView.GridControl = Me.DataGrid
        Me.DataView.IndicatorWidth = 25
        Me.DataView.Name = "GridView1"
        Me.DataView.OptionsBehavior.AllowIncrementalSearch = True
        Me.DataView.OptionsCustomization.AllowRowSizing = True
        Me.DataView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.DataView.OptionsView.EnableAppearanceEvenRow = True
        Me.DataView.OptionsView.EnableAppearanceOddRow = True
        Me.DataView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.DataView.OptionsView.RowAutoHeight = True
        Me.DataView.OptionsView.ShowGroupPanel = False
        '
        'ItemEditorForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(498, 360)
        Me.Controls.Add(Me.MainTabControl)
        Me.Name = "ItemEditorForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Scheda Prezzi ListinoN "
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabControl.ResumeLayout(False)
        Me.DataTabPage.ResumeLayout(False)
        CType(Me.ContentGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContentGroup.ResumeLayout(False)
        CType(Me.ButtonPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonPanel.ResumeLayout(False)
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents DataTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ContentGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ButtonPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents DeleteButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AddButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DataView As DevExpress.XtraGrid.Views.Grid.GridView
End Class
