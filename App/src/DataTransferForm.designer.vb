<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataTransferForm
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataTransferForm))
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.FirstGroup = New DevExpress.XtraEditors.GroupControl()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FirstRangeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstEndEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FirstStartLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstStartEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FirstRunButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SecondRunButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ThirdGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ThirdRunButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FourthGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FourthRunButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FirstGroup.SuspendLayout()
        CType(Me.FirstEndEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstStartEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondGroup.SuspendLayout()
        CType(Me.ThirdGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ThirdGroup.SuspendLayout()
        CType(Me.FourthGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FourthGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(4, 291)
        Me.ProgressBar.Name = "ProgressBarControl1"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(600, 25)
        Me.ProgressBar.TabIndex = 116
        '
        'FirstGroup
        '
        Me.FirstGroup.Controls.Add(Me.BrowseButton)
        Me.FirstGroup.Controls.Add(Me.FirstRangeLabel)
        Me.FirstGroup.Controls.Add(Me.FirstEndEdit)
        Me.FirstGroup.Controls.Add(Me.FirstStartLabel)
        Me.FirstGroup.Controls.Add(Me.FirstStartEdit)
        Me.FirstGroup.Controls.Add(Me.FirstRunButton)
        Me.FirstGroup.Location = New System.Drawing.Point(11, 81)
        Me.FirstGroup.Name = "GroupControl4"
        Me.FirstGroup.Size = New System.Drawing.Size(590, 63)
        Me.FirstGroup.TabIndex = 122
        Me.FirstGroup.Text = "Доводка кодов до формата с 8 знаков"
        '
        'BrowseButton
        '
        Me.BrowseButton.ImageOptions.Image = ImageResources.GetBitmap033()
        Me.BrowseButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BrowseButton.Location = New System.Drawing.Point(53, 27)
        Me.BrowseButton.Name = "SimpleButton4"
        Me.BrowseButton.Size = New System.Drawing.Size(101, 29)
        ToolTipTitleItem1.Text = "Доводка кодов до формата с 8 знаков"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        ToolTipItem2.Text = "Доводка кодов до формата с 8 знаков"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem2)
        Me.BrowseButton.SuperTip = SuperToolTip1
        Me.BrowseButton.TabIndex = 537
        Me.BrowseButton.Text = "Запуск"
        '
        'FirstRangeLabel
        '
        Me.FirstRangeLabel.Location = New System.Drawing.Point(328, 41)
        Me.FirstRangeLabel.Name = "LabelControl2"
        Me.FirstRangeLabel.Size = New System.Drawing.Size(21, 13)
        Me.FirstRangeLabel.TabIndex = 91
        Me.FirstRangeLabel.Text = "версия"
        '
        'FirstEndEdit
        '
        Me.FirstEndEdit.Location = New System.Drawing.Point(366, 38)
        Me.FirstEndEdit.Name = "TextEdit2"
        Me.FirstEndEdit.Size = New System.Drawing.Size(72, 20)
        Me.FirstEndEdit.TabIndex = 90
        '
        'FirstStartLabel
        '
        Me.FirstStartLabel.Location = New System.Drawing.Point(205, 41)
        Me.FirstStartLabel.Name = "LabelControl3"
        Me.FirstStartLabel.Size = New System.Drawing.Size(19, 13)
        Me.FirstStartLabel.TabIndex = 89
        Me.FirstStartLabel.Text = "после"
        '
        'FirstStartEdit
        '
        Me.FirstStartEdit.Location = New System.Drawing.Point(243, 38)
        Me.FirstStartEdit.Name = "TextEditDo"
        Me.FirstStartEdit.Size = New System.Drawing.Size(72, 20)
        Me.FirstStartEdit.TabIndex = 88
        '
        'FirstRunButton
        '
        Me.FirstRunButton.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.FirstRunButton.Location = New System.Drawing.Point(467, 26)
        Me.FirstRunButton.Name = "SimpleButton1"
        Me.FirstRunButton.Size = New System.Drawing.Size(116, 32)
        Me.FirstRunButton.TabIndex = 87
        Me.FirstRunButton.Text = "Изменить"
        '
        'SecondGroup
        '
        Me.SecondGroup.Controls.Add(Me.SecondRunButton)
        Me.SecondGroup.Location = New System.Drawing.Point(11, 12)
        Me.SecondGroup.Name = "GroupControl1"
        Me.SecondGroup.Size = New System.Drawing.Size(590, 63)
        Me.SecondGroup.TabIndex = 123
        Me.SecondGroup.Text = "Ценовые блоки этап 1"
        '
        'SecondRunButton
        '
        Me.SecondRunButton.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.SecondRunButton.Location = New System.Drawing.Point(467, 24)
        Me.SecondRunButton.Name = "SimpleButton2"
        Me.SecondRunButton.Size = New System.Drawing.Size(116, 32)
        Me.SecondRunButton.TabIndex = 87
        Me.SecondRunButton.Text = "Изменить"
        '
        'ThirdGroup
        '
        Me.ThirdGroup.Controls.Add(Me.ThirdRunButton)
        Me.ThirdGroup.Location = New System.Drawing.Point(11, 150)
        Me.ThirdGroup.Name = "GroupControl2"
        Me.ThirdGroup.Size = New System.Drawing.Size(590, 63)
        Me.ThirdGroup.TabIndex = 126
        Me.ThirdGroup.Text = "Ценовые блоки этап 2"
        '
        'ThirdRunButton
        '
        Me.ThirdRunButton.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.ThirdRunButton.Location = New System.Drawing.Point(467, 24)
        Me.ThirdRunButton.Name = "SimpleButton3"
        Me.ThirdRunButton.Size = New System.Drawing.Size(116, 32)
        Me.ThirdRunButton.TabIndex = 87
        Me.ThirdRunButton.Text = "Изменить"
        '
        'FourthGroup
        '
        Me.FourthGroup.Controls.Add(Me.FourthRunButton)
        Me.FourthGroup.Location = New System.Drawing.Point(11, 219)
        Me.FourthGroup.Name = "GroupControl3"
        Me.FourthGroup.Size = New System.Drawing.Size(590, 63)
        Me.FourthGroup.TabIndex = 127
        Me.FourthGroup.Text = "Ценовые блоки этап 3"
        '
        'FourthRunButton
        '
        Me.FourthRunButton.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.FourthRunButton.Location = New System.Drawing.Point(467, 24)
        Me.FourthRunButton.Name = "SimpleButton5"
        Me.FourthRunButton.Size = New System.Drawing.Size(116, 32)
        Me.FourthRunButton.TabIndex = 87
        Me.FourthRunButton.Text = "Изменить"
        '
        'DataTransferForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(607, 318)
        Me.Controls.Add(Me.FourthGroup)
        Me.Controls.Add(Me.ThirdGroup)
        Me.Controls.Add(Me.SecondGroup)
        Me.Controls.Add(Me.FirstGroup)
        Me.Controls.Add(Me.ProgressBar)
        Me.MaximizeBox = False
        Me.Name = "DataTransferForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Доводка кодов до формата с 8 знаков"
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FirstGroup.ResumeLayout(False)
        Me.FirstGroup.PerformLayout()
        CType(Me.FirstEndEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstStartEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondGroup.ResumeLayout(False)
        CType(Me.ThirdGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ThirdGroup.ResumeLayout(False)
        CType(Me.FourthGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FourthGroup.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents FirstGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FirstRangeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstEndEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstStartLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstStartEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstRunButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SecondRunButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ThirdGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FourthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ThirdRunButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FourthRunButton As DevExpress.XtraEditors.SimpleButton
End Class
