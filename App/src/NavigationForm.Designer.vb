<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NavigationForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NavigationForm))
        Me.MainNavBar = New DevExpress.XtraNavBar.NavBarControl()
        Me.FirstGroup = New DevExpress.XtraNavBar.NavBarGroup()
        Me.FirstItem = New DevExpress.XtraNavBar.NavBarItem()
        Me.SecondItem = New DevExpress.XtraNavBar.NavBarItem()
        Me.ThirdItem = New DevExpress.XtraNavBar.NavBarItem()
        Me.FourthItem = New DevExpress.XtraNavBar.NavBarItem()
        Me.SecondGroup = New DevExpress.XtraNavBar.NavBarGroup()
        Me.FifthItem = New DevExpress.XtraNavBar.NavBarItem()
        Me.SixthItem = New DevExpress.XtraNavBar.NavBarItem()
        Me.SeventhItem = New DevExpress.XtraNavBar.NavBarItem()
        Me.EighthItem = New DevExpress.XtraNavBar.NavBarItem()
        Me.AccordionMenu = New DevExpress.XtraBars.Navigation.AccordionControl()
        Me.RootElement = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.FirstElement = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.SecondElement = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.ThirdElement = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.GroupElement = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.FirstSubElement = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.SecondSubElement = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.ThirdSubElement = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.FirstContentPanel = New DevExpress.XtraBars.Navigation.AccordionContentContainer()
        Me.OptionCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.ActionButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondContentPanel = New DevExpress.XtraBars.Navigation.AccordionContentContainer()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.MainNavBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccordionMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AccordionMenu.SuspendLayout()
        Me.FirstContentPanel.SuspendLayout()
        CType(Me.OptionCheckBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondContentPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainNavBar
        '
        Me.MainNavBar.ActiveGroup = Me.FirstGroup
        Me.MainNavBar.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.FirstGroup, Me.SecondGroup})
        Me.MainNavBar.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.FirstItem, Me.SecondItem, Me.ThirdItem, Me.FourthItem, Me.FifthItem, Me.SixthItem, Me.SeventhItem, Me.EighthItem})
        Me.MainNavBar.Location = New System.Drawing.Point(12, 12)
        Me.MainNavBar.Name = "NavBarControl1"
        Me.MainNavBar.OptionsNavPane.ExpandedWidth = 199
        Me.MainNavBar.Size = New System.Drawing.Size(199, 494)
        Me.MainNavBar.TabIndex = 0
        Me.MainNavBar.Text = "NavBarControl1"
        '
        'FirstGroup
        '
        Me.FirstGroup.Caption = "Mode Automatic"
        Me.FirstGroup.Expanded = True
        Me.FirstGroup.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.FirstItem), New DevExpress.XtraNavBar.NavBarItemLink(Me.SecondItem), New DevExpress.XtraNavBar.NavBarItemLink(Me.ThirdItem), New DevExpress.XtraNavBar.NavBarItemLink(Me.FourthItem)})
        Me.FirstGroup.Name = "Mode Automatic"
        '
        'FirstItem
        '
        Me.FirstItem.Caption = "Mode Booster"
        Me.FirstItem.ImageOptions.LargeImage = CType(resources.GetObject("NavBarItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.FirstItem.ImageOptions.SmallImage = CType(resources.GetObject("NavBarItem2.ImageOptions.SmallImage"), System.Drawing.Image)
        Me.FirstItem.Name = "Mode Booster"
        '
        'SecondItem
        '
        Me.SecondItem.Caption = "Mode Balance"
        Me.SecondItem.Name = "Mode Balance"
        '
        'ThirdItem
        '
        Me.ThirdItem.Caption = "Mode Exfoliator"
        Me.ThirdItem.Name = "Mode Exfoliator"
        '
        'FourthItem
        '
        Me.FourthItem.Caption = "Optize On/Off"
        Me.FourthItem.Name = "Optize On/Off"
        '
        'SecondGroup
        '
        Me.SecondGroup.Caption = "Supported Mode"
        Me.SecondGroup.Expanded = True
        Me.SecondGroup.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.FifthItem), New DevExpress.XtraNavBar.NavBarItemLink(Me.SixthItem), New DevExpress.XtraNavBar.NavBarItemLink(Me.SeventhItem), New DevExpress.XtraNavBar.NavBarItemLink(Me.EighthItem)})
        Me.SecondGroup.Name = "Supported Mode"
        '
        'FifthItem
        '
        Me.FifthItem.Caption = "Mode -1"
        Me.FifthItem.Name = "Mode -1"
        '
        'SixthItem
        '
        Me.SixthItem.Caption = "Mode -2"
        Me.SixthItem.Name = "Mode -2"
        '
        'SeventhItem
        '
        Me.SeventhItem.Caption = "Mode -3"
        Me.SeventhItem.Name = "Mode -3"
        '
        'EighthItem
        '
        Me.EighthItem.Caption = "Mode -4"
        Me.EighthItem.Name = "Mode -4"
        '
        'AccordionMenu
        '
        Me.AccordionMenu.Controls.Add(Me.FirstContentPanel)
        Me.AccordionMenu.Controls.Add(Me.SecondContentPanel)
        Me.AccordionMenu.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.RootElement, Me.GroupElement})
        Me.AccordionMenu.Location = New System.Drawing.Point(239, 45)
        Me.AccordionMenu.Name = "AccordionControl1"
        Me.AccordionMenu.Size = New System.Drawing.Size(440, 461)
        Me.AccordionMenu.TabIndex = 1
        Me.AccordionMenu.Text = "AccordionControl1"
        '
        'RootElement
        '
        Me.RootElement.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.FirstElement, Me.SecondElement, Me.ThirdElement})
        Me.RootElement.Expanded = True
        Me.RootElement.Name = "AccordionControlElement1"
        Me.RootElement.Text = "Mode"
        '
        'FirstElement
        '
        Me.FirstElement.ContentContainer = Me.FirstContentPanel
        Me.FirstElement.Expanded = True
        Me.FirstElement.Name = "AccordionControlElement2"
        Me.FirstElement.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.FirstElement.Text = "Sys Optimizer"
        '
        'SecondElement
        '
        Me.SecondElement.ContentContainer = Me.SecondContentPanel
        Me.SecondElement.Expanded = True
        Me.SecondElement.Name = "AccordionControlElement4"
        Me.SecondElement.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.SecondElement.Text = "Mode Cycle"
        '
        'ThirdElement
        '
        Me.ThirdElement.Name = "AccordionControlElement5"
        Me.ThirdElement.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.ThirdElement.Text = "Config"
        '
        'GroupElement
        '
        Me.GroupElement.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.FirstSubElement, Me.SecondSubElement, Me.ThirdSubElement})
        Me.GroupElement.Expanded = True
        Me.GroupElement.Name = "AccordionControlElement6"
        Me.GroupElement.Text = "Exceptions"
        '
        'FirstSubElement
        '
        Me.FirstSubElement.Name = "AccordionControlElement7"
        Me.FirstSubElement.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.FirstSubElement.Text = "Process Name"
        '
        'SecondSubElement
        '
        Me.SecondSubElement.Name = "AccordionControlElement8"
        Me.SecondSubElement.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.SecondSubElement.Text = "Process File Desc"
        '
        'ThirdSubElement
        '
        Me.ThirdSubElement.Name = "AccordionControlElement9"
        Me.ThirdSubElement.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.ThirdSubElement.Text = "Product Name"
        '
        'FirstContentPanel
        '
        Me.FirstContentPanel.Controls.Add(Me.ActionButton)
        Me.FirstContentPanel.Controls.Add(Me.OptionCheckBox)
        Me.FirstContentPanel.Name = "AccordionContentContainer1"
        Me.FirstContentPanel.Size = New System.Drawing.Size(421, 165)
        Me.FirstContentPanel.TabIndex = 1
        '
        'OptionCheckBox
        '
        Me.OptionCheckBox.Location = New System.Drawing.Point(133, 14)
        Me.OptionCheckBox.Name = "CheckEdit1"
        Me.OptionCheckBox.Properties.Caption = "CheckEdit1"
        Me.OptionCheckBox.Size = New System.Drawing.Size(95, 20)
        Me.OptionCheckBox.TabIndex = 0
        '
        'ActionButton
        '
        Me.ActionButton.Location = New System.Drawing.Point(281, 18)
        Me.ActionButton.Name = "SimpleButton1"
        Me.ActionButton.Size = New System.Drawing.Size(110, 36)
        Me.ActionButton.TabIndex = 1
        Me.ActionButton.Text = "SimpleButton1"
        '
        'SecondContentPanel
        '
        Me.SecondContentPanel.Controls.Add(Me.TitleLabel)
        Me.SecondContentPanel.Name = "AccordionContentContainer3"
        Me.SecondContentPanel.Size = New System.Drawing.Size(421, 76)
        Me.SecondContentPanel.TabIndex = 2
        '
        'TitleLabel
        '
        Me.TitleLabel.Location = New System.Drawing.Point(76, 20)
        Me.TitleLabel.Name = "LabelControl1"
        Me.TitleLabel.Size = New System.Drawing.Size(66, 13)
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.Text = "LabelControl1"
        '
        'NavigationForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(798, 558)
        Me.Controls.Add(Me.AccordionMenu)
        Me.Controls.Add(Me.MainNavBar)
        Me.Name = "Preoptimize"
        Me.Text = "Preoptimize"
        CType(Me.MainNavBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccordionMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AccordionMenu.ResumeLayout(False)
        Me.FirstContentPanel.ResumeLayout(False)
        CType(Me.OptionCheckBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondContentPanel.ResumeLayout(False)
        Me.SecondContentPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainNavBar As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents FirstGroup As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents FirstItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents SecondItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents ThirdItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents FourthItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents SecondGroup As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents FifthItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents SixthItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents SeventhItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents EighthItem As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents AccordionMenu As DevExpress.XtraBars.Navigation.AccordionControl
    Friend WithEvents RootElement As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents FirstElement As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents SecondElement As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents ThirdElement As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents GroupElement As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents FirstSubElement As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents SecondSubElement As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents ThirdSubElement As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents FirstContentPanel As DevExpress.XtraBars.Navigation.AccordionContentContainer
    Friend WithEvents ActionButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondContentPanel As DevExpress.XtraBars.Navigation.AccordionContentContainer
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
End Class
