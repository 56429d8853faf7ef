<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordEditorForm6
	Inherits DevExpress.XtraEditors.XtraForm

	'Форма переопределяет dispose для очистки списка компонентов.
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
		Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
		Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
		Me.QueryButton = New DevExpress.XtraEditors.SimpleButton()
		Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
		Me.ExitButton = New DevExpress.XtraEditors.SimpleButton()
		Me.ReloadButton = New DevExpress.XtraEditors.SimpleButton()
		CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'GridControl1
		'
		Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.GridControl1.EmbeddedNavigator.Buttons.Remove.Visible = False
		Me.GridControl1.Location = New System.Drawing.Point(1, 74)
		Me.GridControl1.MainView = Me.GridView
		Me.GridControl1.Name = "GridControl1"
		Me.GridControl1.Size = New System.Drawing.Size(557, 424)
		Me.GridControl1.TabIndex = 0
		Me.GridControl1.UseEmbeddedNavigator = True
		Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
		'
		'GridView1
		'
		Me.GridView.Appearance.HeaderPanel.Options.UseFont = True
		Me.GridView.Appearance.HeaderPanel.Options.UseTextOptions = True
		Me.GridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.GridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
		Me.GridView.ColumnPanelRowHeight = 50
		Me.GridView.GridControl = Me.GridControl1
		Me.GridView.Name = "GridView1"
		Me.GridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
		Me.GridView.OptionsSelection.MultiSelect = True
		Me.GridView.OptionsView.EnableAppearanceEvenRow = True
		Me.GridView.OptionsView.EnableAppearanceOddRow = True
		Me.GridView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
		Me.GridView.OptionsView.RowAutoHeight = True
		Me.GridView.OptionsView.ShowGroupPanel = False
		'
		'btnUpdate
		'
		Me.QueryButton.Location = New System.Drawing.Point(251, 27)
		Me.QueryButton.Name = "btnUpdate"
		Me.QueryButton.Size = New System.Drawing.Size(107, 29)
		Me.QueryButton.TabIndex = 1
		Me.QueryButton.Text = "Обновить"
		'
		'btnSave
		'
		Me.SaveButton.Location = New System.Drawing.Point(125, 27)
		Me.SaveButton.Name = "btnSave"
		Me.SaveButton.Size = New System.Drawing.Size(107, 29)
		Me.SaveButton.TabIndex = 2
		Me.SaveButton.Text = "Сохранить"
		'
		'btnRename2num
		'
		Me.ExitButton.Location = New System.Drawing.Point(377, 27)
		Me.ExitButton.Name = "btnRename2num"
		Me.ExitButton.Size = New System.Drawing.Size(107, 29)
		Me.ExitButton.TabIndex = 3
		Me.ExitButton.Text = "2js"
		'
		'btnRenameImage
		'
		Me.ReloadButton.Location = New System.Drawing.Point(12, 27)
		Me.ReloadButton.Name = "btnRenameImage"
		Me.ReloadButton.Size = New System.Drawing.Size(107, 29)
		Me.ReloadButton.TabIndex = 4
		Me.ReloadButton.Text = "Переименовать фотографии"
		'
		'XDlgNaming
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(561, 500)
		Me.Controls.Add(Me.ReloadButton)
		Me.Controls.Add(Me.ExitButton)
		Me.Controls.Add(Me.SaveButton)
		Me.Controls.Add(Me.QueryButton)
		Me.Controls.Add(Me.GridControl1)
		Me.Name = "XDlgNaming"
		Me.Text = "XDlgNaming"
		CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

	Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
	Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
	Friend WithEvents QueryButton As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents ReloadButton As DevExpress.XtraEditors.SimpleButton
End Class
