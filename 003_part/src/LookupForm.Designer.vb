Partial Class LookupForm
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ToolbarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents OpenButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents SaveButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents PrintButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PreviewButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExportButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CloseButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents HelpButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ActiveCheckEdit As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents VisibleCheckEdit As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents StatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents InfoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents FileOpenDialog As OpenFileDialog
    Friend WithEvents DetailTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents DetailTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents NotesMemo As DevExpress.XtraEditors.MemoExEdit
    Friend WithEvents DueDateField As DevExpress.XtraEditors.DateEdit
    Friend WithEvents TitleField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OwnerField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RefField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AmountField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TaxField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DiscountField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NetField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeLabel As Label
    Friend WithEvents NoteField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OwnerLabel As Label
    Friend WithEvents RefNoteField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RefLabel As Label
    Friend WithEvents ExtraField1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AmountLabel As Label
    Friend WithEvents ExtraField2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalLabel As Label
    Friend WithEvents ExtraField3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TaxLabel As Label
    Friend WithEvents ExtraField4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DiscountLabel As Label
    Friend WithEvents ExtraField5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NetLabel As Label
    Friend WithEvents ExtraField6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExtraLabel1 As Label
    Friend WithEvents ExtraField7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExtraLabel2 As Label
    Friend WithEvents ExtraField8 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExtraLabel3 As Label
    Friend WithEvents ExtraField9 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExtraLabel4 As Label
    Friend WithEvents ExtraField10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExtraLabel5 As Label
    Friend WithEvents ExtraLabel6 As Label
    Friend WithEvents ExtraField11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExtraTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ExtraGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ExtraField12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExtraCaption1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExtraField13 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExtraCaption2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExtraField14 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExtraCaption3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExtraField15 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExtraCaption4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExtraField16 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExtraCaption5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExtraField17 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExtraCaption6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExtraField18 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExtraCaption7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExtraField19 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExtraCaption8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExtraField20 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExtraCaption9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExtraField21 As DevExpress.XtraEditors.TextEdit

    ''' <summary>
    ''' The designer's layout for this form is not in the source, only its control fields. This
    ''' creates every declared control in the plainest layout that shows it: bars and bar items on
    ''' the first bar manager, tab pages on their tab control, each grid view in its grid, menu
    ''' items in their context menu, and the other controls in one scrolling flow panel.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.Label1 = New DevExpress.XtraEditors.LabelControl()
        Me.Edit1 = New DevExpress.XtraEditors.TextEdit()
        Me.Label2 = New DevExpress.XtraEditors.LabelControl()
        Me.Edit2 = New DevExpress.XtraEditors.TextEdit()
        Me.Label3 = New DevExpress.XtraEditors.LabelControl()
        Me.Edit3 = New DevExpress.XtraEditors.TextEdit()
        Me.Label4 = New DevExpress.XtraEditors.LabelControl()
        Me.Edit4 = New DevExpress.XtraEditors.TextEdit()
        Me.Label52 = New DevExpress.XtraEditors.LabelControl()
        Me.Edit5 = New DevExpress.XtraEditors.TextEdit()
        Me.Label6 = New DevExpress.XtraEditors.LabelControl()
        Me.Edit6 = New DevExpress.XtraEditors.TextEdit()
        Me.Label72 = New DevExpress.XtraEditors.LabelControl()
        Me.Edit7 = New DevExpress.XtraEditors.TextEdit()
        Me.Label8 = New DevExpress.XtraEditors.LabelControl()
        Me.Edit8 = New DevExpress.XtraEditors.TextEdit()
        Me.Label9 = New DevExpress.XtraEditors.LabelControl()
        Me.Edit9 = New DevExpress.XtraEditors.TextEdit()
        Me.Label102 = New DevExpress.XtraEditors.LabelControl()
        Me.Edit10 = New DevExpress.XtraEditors.TextEdit()
        Me.Label11 = New DevExpress.XtraEditors.LabelControl()
        Me.Check1 = New DevExpress.XtraEditors.CheckEdit()
        Me.Check2 = New DevExpress.XtraEditors.CheckEdit()
        Me.Check3 = New DevExpress.XtraEditors.CheckEdit()
        Me.Check4 = New DevExpress.XtraEditors.CheckEdit()
        Me.Check5 = New DevExpress.XtraEditors.CheckEdit()
        Me.Check6 = New DevExpress.XtraEditors.CheckEdit()
        Me.Check7 = New DevExpress.XtraEditors.CheckEdit()
        Me.Check8 = New DevExpress.XtraEditors.CheckEdit()
        Me.Check9 = New DevExpress.XtraEditors.CheckEdit()
        Me.Check10 = New DevExpress.XtraEditors.CheckEdit()
        Me.Check11 = New DevExpress.XtraEditors.CheckEdit()
        Me.Edit11 = New DevExpress.XtraEditors.TextEdit()
        Me.Label12 = New DevExpress.XtraEditors.LabelControl()
        Me.Edit12 = New DevExpress.XtraEditors.TextEdit()
        Me.Label13 = New DevExpress.XtraEditors.LabelControl()
        Me.Edit13 = New DevExpress.XtraEditors.TextEdit()
        Me.Label14 = New DevExpress.XtraEditors.LabelControl()
        Me.ToolbarManager = New DevExpress.XtraBars.BarManager()
        Me.OpenButton = New DevExpress.XtraBars.BarButtonItem()
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.SaveButton = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.PrintButton = New DevExpress.XtraBars.BarButtonItem()
        Me.PreviewButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ExportButton = New DevExpress.XtraBars.BarButtonItem()
        Me.CloseButton = New DevExpress.XtraBars.BarButtonItem()
        Me.HelpButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ActiveCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.VisibleCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.StatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.InfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.FileOpenDialog = New OpenFileDialog()
        Me.DetailTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.DetailTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.NotesMemo = New DevExpress.XtraEditors.MemoExEdit()
        Me.DueDateField = New DevExpress.XtraEditors.DateEdit()
        Me.TitleField = New DevExpress.XtraEditors.TextEdit()
        Me.CodeField = New DevExpress.XtraEditors.TextEdit()
        Me.OwnerField = New DevExpress.XtraEditors.TextEdit()
        Me.RefField = New DevExpress.XtraEditors.TextEdit()
        Me.AmountField = New DevExpress.XtraEditors.TextEdit()
        Me.TotalField = New DevExpress.XtraEditors.TextEdit()
        Me.TaxField = New DevExpress.XtraEditors.TextEdit()
        Me.DiscountField = New DevExpress.XtraEditors.TextEdit()
        Me.NetField = New DevExpress.XtraEditors.TextEdit()
        Me.CodeLabel = New Label()
        Me.NoteField = New DevExpress.XtraEditors.TextEdit()
        Me.OwnerLabel = New Label()
        Me.RefNoteField = New DevExpress.XtraEditors.TextEdit()
        Me.RefLabel = New Label()
        Me.ExtraField1 = New DevExpress.XtraEditors.TextEdit()
        Me.AmountLabel = New Label()
        Me.ExtraField2 = New DevExpress.XtraEditors.TextEdit()
        Me.TotalLabel = New Label()
        Me.ExtraField3 = New DevExpress.XtraEditors.TextEdit()
        Me.TaxLabel = New Label()
        Me.ExtraField4 = New DevExpress.XtraEditors.TextEdit()
        Me.DiscountLabel = New Label()
        Me.ExtraField5 = New DevExpress.XtraEditors.TextEdit()
        Me.NetLabel = New Label()
        Me.ExtraField6 = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraLabel1 = New Label()
        Me.ExtraField7 = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraLabel2 = New Label()
        Me.ExtraField8 = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraLabel3 = New Label()
        Me.ExtraField9 = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraLabel4 = New Label()
        Me.ExtraField10 = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraLabel5 = New Label()
        Me.ExtraLabel6 = New Label()
        Me.ExtraField11 = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ExtraGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ExtraField12 = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraCaption1 = New DevExpress.XtraEditors.LabelControl()
        Me.ExtraField13 = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraCaption2 = New DevExpress.XtraEditors.LabelControl()
        Me.ExtraField14 = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraCaption3 = New DevExpress.XtraEditors.LabelControl()
        Me.ExtraField15 = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraCaption4 = New DevExpress.XtraEditors.LabelControl()
        Me.ExtraField16 = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraCaption5 = New DevExpress.XtraEditors.LabelControl()
        Me.ExtraField17 = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraCaption6 = New DevExpress.XtraEditors.LabelControl()
        Me.ExtraField18 = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraCaption7 = New DevExpress.XtraEditors.LabelControl()
        Me.ExtraField19 = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraCaption8 = New DevExpress.XtraEditors.LabelControl()
        Me.ExtraField20 = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraCaption9 = New DevExpress.XtraEditors.LabelControl()
        Me.ExtraField21 = New DevExpress.XtraEditors.TextEdit()
        Me.SuspendLayout()
        Me.ToolbarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar})
        Me.ToolbarManager.DockControls.Add(Me.TopDock)
        Me.ToolbarManager.DockControls.Add(Me.BottomDock)
        Me.ToolbarManager.DockControls.Add(Me.LeftDock)
        Me.ToolbarManager.DockControls.Add(Me.RightDock)
        Me.ToolbarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.OpenButton, Me.SaveButton, Me.PrintButton, Me.PreviewButton, Me.ExportButton, Me.CloseButton, Me.HelpButton, Me.StatusItem, Me.InfoItem})
        Me.ToolbarManager.Form = Me
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.OpenButton), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveButton), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintButton), New DevExpress.XtraBars.LinkPersistInfo(Me.PreviewButton), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportButton), New DevExpress.XtraBars.LinkPersistInfo(Me.CloseButton), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.HelpButton), New DevExpress.XtraBars.LinkPersistInfo(Me.StatusItem), New DevExpress.XtraBars.LinkPersistInfo(Me.InfoItem)})
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Manager = Me.ToolbarManager
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Manager = Me.ToolbarManager
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Manager = Me.ToolbarManager
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Manager = Me.ToolbarManager
        Me.DetailTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.DetailTabPage, Me.ExtraTabPage})
        Me.Label1.Name = "Label1"
        Me.Edit1.Name = "Edit1"
        Me.Label2.Name = "Label2"
        Me.Edit2.Name = "Edit2"
        Me.Label3.Name = "Label3"
        Me.Edit3.Name = "Edit3"
        Me.Label4.Name = "Label4"
        Me.Edit4.Name = "Edit4"
        Me.Label52.Name = "Label52"
        Me.Edit5.Name = "Edit5"
        Me.Label6.Name = "Label6"
        Me.Edit6.Name = "Edit6"
        Me.Label72.Name = "Label72"
        Me.Edit7.Name = "Edit7"
        Me.Label8.Name = "Label8"
        Me.Edit8.Name = "Edit8"
        Me.Label9.Name = "Label9"
        Me.Edit9.Name = "Edit9"
        Me.Label102.Name = "Label102"
        Me.Edit10.Name = "Edit10"
        Me.Label11.Name = "Label11"
        Me.Check1.Name = "Check1"
        Me.Check2.Name = "Check2"
        Me.Check3.Name = "Check3"
        Me.Check4.Name = "Check4"
        Me.Check5.Name = "Check5"
        Me.Check6.Name = "Check6"
        Me.Check7.Name = "Check7"
        Me.Check8.Name = "Check8"
        Me.Check9.Name = "Check9"
        Me.Check10.Name = "Check10"
        Me.Check11.Name = "Check11"
        Me.Edit11.Name = "Edit11"
        Me.Label12.Name = "Label12"
        Me.Edit12.Name = "Edit12"
        Me.Label13.Name = "Label13"
        Me.Edit13.Name = "Edit13"
        Me.Label14.Name = "Label14"
        Me.NotesMemo.Name = "NotesMemo"
        Me.DueDateField.Name = "DueDateField"
        Me.TitleField.Name = "TitleField"
        Me.CodeField.Name = "CodeField"
        Me.OwnerField.Name = "OwnerField"
        Me.RefField.Name = "RefField"
        Me.AmountField.Name = "AmountField"
        Me.TotalField.Name = "TotalField"
        Me.TaxField.Name = "TaxField"
        Me.DiscountField.Name = "DiscountField"
        Me.NetField.Name = "NetField"
        Me.CodeLabel.Name = "CodeLabel"
        Me.NoteField.Name = "NoteField"
        Me.OwnerLabel.Name = "OwnerLabel"
        Me.RefNoteField.Name = "RefNoteField"
        Me.RefLabel.Name = "RefLabel"
        Me.ExtraField1.Name = "ExtraField1"
        Me.AmountLabel.Name = "AmountLabel"
        Me.ExtraField2.Name = "ExtraField2"
        Me.TotalLabel.Name = "TotalLabel"
        Me.ExtraField3.Name = "ExtraField3"
        Me.TaxLabel.Name = "TaxLabel"
        Me.ExtraField4.Name = "ExtraField4"
        Me.DiscountLabel.Name = "DiscountLabel"
        Me.ExtraField5.Name = "ExtraField5"
        Me.NetLabel.Name = "NetLabel"
        Me.ExtraField6.Name = "ExtraField6"
        Me.ExtraLabel1.Name = "ExtraLabel1"
        Me.ExtraField7.Name = "ExtraField7"
        Me.ExtraLabel2.Name = "ExtraLabel2"
        Me.ExtraField8.Name = "ExtraField8"
        Me.ExtraLabel3.Name = "ExtraLabel3"
        Me.ExtraField9.Name = "ExtraField9"
        Me.ExtraLabel4.Name = "ExtraLabel4"
        Me.ExtraField10.Name = "ExtraField10"
        Me.ExtraLabel5.Name = "ExtraLabel5"
        Me.ExtraLabel6.Name = "ExtraLabel6"
        Me.ExtraField11.Name = "ExtraField11"
        Me.ExtraGroup.Name = "ExtraGroup"
        Me.ExtraField12.Name = "ExtraField12"
        Me.ExtraCaption1.Name = "ExtraCaption1"
        Me.ExtraField13.Name = "ExtraField13"
        Me.ExtraCaption2.Name = "ExtraCaption2"
        Me.ExtraField14.Name = "ExtraField14"
        Me.ExtraCaption3.Name = "ExtraCaption3"
        Me.ExtraField15.Name = "ExtraField15"
        Me.ExtraCaption4.Name = "ExtraCaption4"
        Me.ExtraField16.Name = "ExtraField16"
        Me.ExtraCaption5.Name = "ExtraCaption5"
        Me.ExtraField17.Name = "ExtraField17"
        Me.ExtraCaption6.Name = "ExtraCaption6"
        Me.ExtraField18.Name = "ExtraField18"
        Me.ExtraCaption7.Name = "ExtraCaption7"
        Me.ExtraField19.Name = "ExtraField19"
        Me.ExtraCaption8.Name = "ExtraCaption8"
        Me.ExtraField20.Name = "ExtraField20"
        Me.ExtraCaption9.Name = "ExtraCaption9"
        Me.ExtraField21.Name = "ExtraField21"
        Me.DetailTabs.Name = "DetailTabs"
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.AutoScroll = True
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.Edit1, Me.Label2, Me.Edit2, Me.Label3, Me.Edit3, _
            Me.Label4, Me.Edit4, Me.Label52, Me.Edit5, Me.Label6, Me.Edit6, _
            Me.Label72, Me.Edit7, Me.Label8, Me.Edit8, Me.Label9, Me.Edit9, _
            Me.Label102, Me.Edit10, Me.Label11, Me.Check1, Me.Check2, Me.Check3, _
            Me.Check4, Me.Check5, Me.Check6, Me.Check7, Me.Check8, Me.Check9, _
            Me.Check10, Me.Check11, Me.Edit11, Me.Label12, Me.Edit12, Me.Label13, _
            Me.Edit13, Me.Label14, Me.NotesMemo, Me.DueDateField, Me.TitleField, Me.CodeField, _
            Me.OwnerField, Me.RefField, Me.AmountField, Me.TotalField, Me.TaxField, Me.DiscountField, _
            Me.NetField, Me.CodeLabel, Me.NoteField, Me.OwnerLabel, Me.RefNoteField, Me.RefLabel, _
            Me.ExtraField1, Me.AmountLabel, Me.ExtraField2, Me.TotalLabel, Me.ExtraField3, Me.TaxLabel, _
            Me.ExtraField4, Me.DiscountLabel, Me.ExtraField5, Me.NetLabel, Me.ExtraField6, Me.ExtraLabel1, _
            Me.ExtraField7, Me.ExtraLabel2, Me.ExtraField8, Me.ExtraLabel3, Me.ExtraField9, Me.ExtraLabel4, _
            Me.ExtraField10, Me.ExtraLabel5, Me.ExtraLabel6, Me.ExtraField11, Me.ExtraGroup, Me.ExtraField12, _
            Me.ExtraCaption1, Me.ExtraField13, Me.ExtraCaption2, Me.ExtraField14, Me.ExtraCaption3, Me.ExtraField15, _
            Me.ExtraCaption4, Me.ExtraField16, Me.ExtraCaption5, Me.ExtraField17, Me.ExtraCaption6, Me.ExtraField18, _
            Me.ExtraCaption7, Me.ExtraField19, Me.ExtraCaption8, Me.ExtraField20, Me.ExtraCaption9, Me.ExtraField21, _
            Me.DetailTabs})
        Me.Controls.Add(layout)
        Me.Controls.Add(Me.TopDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Name = "LookupForm"
        Me.ResumeLayout(False)
    End Sub
End Class
