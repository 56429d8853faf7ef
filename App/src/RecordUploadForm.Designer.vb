<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordUploadForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: O procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.DataTab = New DevExpress.XtraTab.XtraTabPage()
        Me.LogoPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PreviewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ExportFileMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportXlsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SendButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.MessageLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.DataTab.SuspendLayout()
        CType(Me.LogoPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridMenu.SuspendLayout()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl
        '
        Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl.Location = New System.Drawing.Point(0, 0)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedTabPage = Me.DataTab
        Me.TabControl.Size = New System.Drawing.Size(660, 355)
        Me.TabControl.TabIndex = 0
        Me.TabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.DataTab})
        '
        'DataTab
        '
        Me.DataTab.Controls.Add(Me.MessageLabel)
        Me.DataTab.Controls.Add(Me.LogoPicture)
        Me.DataTab.Controls.Add(Me.CancelButton)
        Me.DataTab.Controls.Add(Me.ProgressBar)
        Me.DataTab.Controls.Add(Me.DataGrid)
        Me.DataTab.Controls.Add(Me.SendButton)
        Me.DataTab.Controls.Add(Me.CloseButton)
        Me.DataTab.ImageOptions.Image = ImageResources.GetBitmap610()
        Me.DataTab.Name = "DataTab"
        Me.DataTab.Size = New System.Drawing.Size(658, 327)
        Me.DataTab.Text = "   USUÁRIO"
        '
        'LogoPicture
        '
        Me.LogoPicture.EditValue = ImageResources.GetBitmap510()
        Me.LogoPicture.Location = New System.Drawing.Point(3, 3)
        Me.LogoPicture.Name = "LogoPicture"
        Me.LogoPicture.Size = New System.Drawing.Size(164, 64)
        Me.LogoPicture.TabIndex = 565
        '
        'CancelButton
        '
        Me.CancelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CancelButton.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CancelButton.Appearance.Options.UseFont = True
        Me.CancelButton.ImageOptions.Image = ImageResources.GetBitmap0562()
        Me.CancelButton.Location = New System.Drawing.Point(301, 31)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(167, 36)
        Me.CancelButton.TabIndex = 612
        Me.CancelButton.Text = "CANCELADO O ENVIO"
        Me.CancelButton.Visible = False
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(3, 296)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(652, 25)
        Me.ProgressBar.TabIndex = 610
        '
        'DataGrid
        '
        Me.DataGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGrid.ContextMenuStrip = Me.GridMenu
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(3, 73)
        Me.DataGrid.MainView = Me.GridView
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.Size = New System.Drawing.Size(652, 217)
        Me.DataGrid.TabIndex = 609
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridMenu
        '
        Me.GridMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PreviewMenuItem, Me.MenuSeparator, Me.ExportFileMenuItem, Me.ExportXlsMenuItem})
        Me.GridMenu.Name = "GridMenu"
        Me.GridMenu.Size = New System.Drawing.Size(243, 76)
        '
        'PreviewMenuItem
        '
        Me.PreviewMenuItem.Image = ImageResources.GetBitmap0542()
        Me.PreviewMenuItem.Name = "PreviewMenuItem"
        Me.PreviewMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.PreviewMenuItem.Text = "VISUALIZAR"
        '
        'MenuSeparator
        '
        Me.MenuSeparator.Name = "MenuSeparator"
        Me.MenuSeparator.Size = New System.Drawing.Size(239, 6)
        '
        'ExportFileMenuItem
        '
        Me.ExportFileMenuItem.Image = ImageResources.GetBitmap084()
        Me.ExportFileMenuItem.Name = "ExportFileMenuItem"
        Me.ExportFileMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.ExportFileMenuItem.Text = "EXPORTAR ARQUIVO"
        '
        'ExportXlsMenuItem
        '
        Me.ExportXlsMenuItem.Image = ImageResources.BitmapResource039()
        Me.ExportXlsMenuItem.Name = "ExportXlsMenuItem"
        Me.ExportXlsMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.ExportXlsMenuItem.Text = "EXPORTAR EXCEL"
        '
        'GridView
        '
        Me.GridView.Appearance.GroupRow.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.GridView.Appearance.GroupRow.Options.UseFont = True
        Me.GridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView.Appearance.Row.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView.Appearance.Row.Options.UseFont = True
        Me.GridView.ColumnPanelRowHeight = 23
        Me.GridView.GridControl = Me.DataGrid
        Me.GridView.IndicatorWidth = 43
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsBehavior.[ReadOnly] = True
        Me.GridView.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView.OptionsSelection.MultiSelect = True
        Me.GridView.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView.OptionsView.EnableAppearanceOddRow = True
        Me.GridView.OptionsView.RowAutoHeight = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'SendButton
        '
        Me.SendButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SendButton.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SendButton.Appearance.Options.UseFont = True
        Me.SendButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.SendButton.Location = New System.Drawing.Point(474, 32)
        Me.SendButton.Name = "SendButton"
        Me.SendButton.Size = New System.Drawing.Size(181, 35)
        Me.SendButton.TabIndex = 565
        Me.SendButton.Text = "REMOVE SELEÇÃO"
        '
        'CloseButton
        '
        Me.CloseButton.ImageOptions.Image = ImageResources.GetBitmap223()
        Me.CloseButton.Location = New System.Drawing.Point(173, 31)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(98, 36)
        Me.CloseButton.TabIndex = 556
        Me.CloseButton.Text = "DATA"
        '
        'FileDialog
        '
        Me.FileDialog.RestoreDirectory = True
        '
        'MessageLabel
        '
        Me.MessageLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.MessageLabel.Appearance.Options.UseForeColor = True
        Me.MessageLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.MessageLabel.Location = New System.Drawing.Point(173, 12)
        Me.MessageLabel.Name = "MessageLabel"
        Me.MessageLabel.Size = New System.Drawing.Size(432, 13)
        Me.MessageLabel.TabIndex = 613
        Me.MessageLabel.Text = "Será dado início no envio de mensagens. Ao iniciar não será possível parar. Certif" &
    "ique da sua seleção."
        '
        'RecordUploadForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(660, 355)
        Me.Controls.Add(Me.TabControl)
        Me.KeyPreview = True
        Me.Name = "RecordUploadForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SMS"
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.DataTab.ResumeLayout(False)
        Me.DataTab.PerformLayout()
        CType(Me.LogoPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridMenu.ResumeLayout(False)
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents DataTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SendButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PreviewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExportFileMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportXlsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LogoPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents FileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MessageLabel As DevExpress.XtraEditors.LabelControl
End Class
