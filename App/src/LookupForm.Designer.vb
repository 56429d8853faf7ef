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

    ' No piece holds the designer's layout of this form: these are the controls its code uses, the
    ' bar items on the first bar, tab pages and grid views in their controls, the rest in one
    ' scrolling panel.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.ToolbarManager = New DevExpress.XtraBars.BarManager(Me._components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.SaveButton = New DevExpress.XtraBars.BarButtonItem()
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
        Me.NoteField = New DevExpress.XtraEditors.TextEdit()
        Me.RefNoteField = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraField1 = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraField2 = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraField3 = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraField4 = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraField5 = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraField6 = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraField7 = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraField8 = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraField9 = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraField10 = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraField11 = New DevExpress.XtraEditors.TextEdit()
        Me.ToolbarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar})
        Me.ToolbarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.SaveButton})
        Me.MainMenuBar.ItemLinks.AddRange(New DevExpress.XtraBars.BarItem() {Me.SaveButton})
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.AutoScroll = True
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.NotesMemo, Me.DueDateField, Me.TitleField, Me.CodeField, Me.OwnerField, Me.RefField,
            Me.AmountField, Me.TotalField, Me.TaxField, Me.DiscountField, Me.NetField, Me.NoteField,
            Me.RefNoteField, Me.ExtraField1, Me.ExtraField2, Me.ExtraField3, Me.ExtraField4, Me.ExtraField5,
            Me.ExtraField6, Me.ExtraField7, Me.ExtraField8, Me.ExtraField9, Me.ExtraField10, Me.ExtraField11})
        Me.Controls.Add(layout)
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.ToolbarManager.Form = Me
    End Sub
End Class
