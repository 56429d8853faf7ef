Partial Class EntryEditorForm2
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents ToolbarBar1 As DevExpress.XtraBars.Bar
    Friend WithEvents ToolbarButton1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarBar2 As DevExpress.XtraBars.Bar
    Friend WithEvents ToolbarButton5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ToolbarDockTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ToolbarDockBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ToolbarDockLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ToolbarDockRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents StatusStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RepositoryCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents StatusStaticItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusStaticItem3 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusStaticItem4 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents ToolbarButton7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarButton9 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Text08 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Text09 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextBox10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupLookUp3 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Button1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextBox12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Button2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextBox2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents TabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents TextBox32 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextBox5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextBox6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextBox7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextBox8 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextBox9 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Button3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Button4 As DevExpress.XtraEditors.SimpleButton

    ' No piece holds the designer's layout of this form: these are the controls its code uses, the
    ' bar items on the first bar, tab pages and grid views in their controls, the rest in one
    ' scrolling panel.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.ComponentContainer = New System.ComponentModel.Container()
        Me.AmountBox1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.Date01 = New DevExpress.XtraEditors.DateEdit()
        Me.SortLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AmountBox = New DevExpress.XtraEditors.TextEdit()
        Me.AmountBox2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.BarButton01 = New DevExpress.XtraBars.BarButtonItem()
        Me.CodeBox = New DevExpress.XtraEditors.TextEdit()
        Me.Button5 = New DevExpress.XtraEditors.SimpleButton()
        Me.DeliveryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ActionButton13 = New DevExpress.XtraEditors.SimpleButton()
        Me.LookUp1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.ActionButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.LookUp12 = New DevExpress.XtraEditors.LookUpEdit()
        Me.CodeText = New DevExpress.XtraEditors.TextEdit()
        Me.BarButton05 = New DevExpress.XtraBars.BarButtonItem()
        Me.CreditText = New DevExpress.XtraEditors.TextEdit()
        Me.DescriptionBox = New DevExpress.XtraEditors.TextEdit()
        Me.DescriptionText = New DevExpress.XtraEditors.TextEdit()
        Me.ActionButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.LookUp2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.TabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.EmailEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FieldEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.FieldEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.CommandButton20 = New DevExpress.XtraBars.BarButtonItem()
        Me.FeatureGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SubMenu1 = New DevExpress.XtraBars.BarSubItem()
        Me.CommandButton8 = New DevExpress.XtraBars.BarButtonItem()
        Me.LookUp22 = New DevExpress.XtraEditors.LookUpEdit()
        Me.Group1 = New DevExpress.XtraEditors.GroupControl()
        Me.TotalsPanel = New DevExpress.XtraEditors.PanelControl()
        Me.ExtraButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.ExtraButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton31 = New DevExpress.XtraEditors.SimpleButton()
        Me.DetailGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Group2 = New DevExpress.XtraEditors.GroupControl()
        Me.SimpleButton34 = New DevExpress.XtraEditors.SimpleButton()
        Me.AddressGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LookUp3 = New DevExpress.XtraEditors.LookUpEdit()
        Me.FieldEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.LookUp4 = New DevExpress.XtraEditors.LookUpEdit()
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.ComponentContainer)
        Me.LogoPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.FieldEdit4 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit23 = New DevExpress.XtraEditors.TextEdit()
        Me.FieldEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me.FieldEdit6 = New DevExpress.XtraEditors.TextEdit()
        Me.FieldEdit7 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit27 = New DevExpress.XtraEditors.TextEdit()
        Me.FieldEdit8 = New DevExpress.XtraEditors.TextEdit()
        Me.FilterBox = New DevExpress.XtraEditors.TextEdit()
        Me.ViewMenu = New DevExpress.XtraBars.BarSubItem()
        Me.ViewLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SortBox = New DevExpress.XtraEditors.TextEdit()
        Me.SortLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.PageBox = New DevExpress.XtraEditors.TextEdit()
        Me.PageLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit32 = New DevExpress.XtraEditors.TextEdit()
        Me.customerLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.activeCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.CategoryLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.enabledCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.regionLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.okButton = New DevExpress.XtraEditors.SimpleButton()
        Me.cancelButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.Date02 = New DevExpress.XtraEditors.DateEdit()
        Me.Date1 = New DevExpress.XtraEditors.DateEdit()
        Me.FieldEdit9 = New DevExpress.XtraEditors.TextEdit()
        Me.ManagerText = New DevExpress.XtraEditors.TextEdit()
        Me.Check01 = New DevExpress.XtraEditors.CheckEdit()
        Me.NameText = New DevExpress.XtraEditors.TextEdit()
        Me.NoteBox = New DevExpress.XtraEditors.TextEdit()
        Me.NoteEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Check02 = New DevExpress.XtraEditors.CheckEdit()
        Me.NoteText = New DevExpress.XtraEditors.TextEdit()
        Me.Button32 = New DevExpress.XtraEditors.SimpleButton()
        Me.NumberText = New DevExpress.XtraEditors.TextEdit()
        Me.GetCheckBox1 = New DevExpress.XtraEditors.CheckEdit()
        Me.GetText4 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextEdit23 = New DevExpress.XtraEditors.TextEdit()
        Me.GetViewMenu = New DevExpress.XtraBars.BarSubItem()
        Me.GetStaticItem17 = New DevExpress.XtraBars.BarStaticItem()
        Me.GetStaticItem18 = New DevExpress.XtraBars.BarStaticItem()
        Me.GetMainGrid = New DevExpress.XtraGrid.GridControl()
        Me.GetDetailGrid = New DevExpress.XtraGrid.GridControl()
        Me.MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GetCategoryLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DepartmentEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetSearchBox = New DevExpress.XtraEditors.TextEdit()
        Me.GetText5 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextBox1 = New DevExpress.XtraEditors.TextEdit()
        Me.GetText07 = New DevExpress.XtraEditors.TextEdit()
        Me.GetFilterComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GetComboBox01 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GetBarButton15 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetImportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.PassiveCountItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetBarButton22 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetBarButton82 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetExportItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetBarButton04 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetBarButton1 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetTotalBox = New DevExpress.XtraEditors.TextEdit()
        Me.GetBarCheck01 = New DevExpress.XtraBars.BarCheckItem()
        Me.GetTabControl39 = New DevExpress.XtraTab.XtraTabControl()
        Me.GetTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.GetCommandButton21 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetToolBar7 = New DevExpress.XtraBars.Bar()
        Me.GetCommandButton3 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetCommandButton4 = New DevExpress.XtraBars.BarButtonItem()
        Me.CommandButton5 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetCommandButton6 = New DevExpress.XtraBars.BarButtonItem()
        Me.ComboBox2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.PaymentDayText = New DevExpress.XtraEditors.TextEdit()
        Me.PhoneEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.LookUp5 = New DevExpress.XtraEditors.LookUpEdit()
        Me.PhoneEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.LookUp6 = New DevExpress.XtraEditors.LookUpEdit()
        Me.CheckBox2 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PhoneEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.PhoneEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me.LookUp7 = New DevExpress.XtraEditors.LookUpEdit()
        Me.TextEdit45 = New DevExpress.XtraEditors.TextEdit()
        Me.LookUpEdit29 = New DevExpress.XtraEditors.LookUpEdit()
        Me.QuantityBox = New DevExpress.XtraEditors.TextEdit()
        Me.StatusLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.ReferenceBox = New DevExpress.XtraEditors.TextEdit()
        Me.Button42 = New DevExpress.XtraEditors.SimpleButton()
        Me.TypeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.VatLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GroupLookUp1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.SlipNumberText = New DevExpress.XtraEditors.TextEdit()
        Me.TaxNumberText = New DevExpress.XtraEditors.TextEdit()
        Me.Text04 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit51 = New DevExpress.XtraEditors.TextEdit()
        Me.Text06 = New DevExpress.XtraEditors.TextEdit()
        Me.ContactGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LastDateBox = New DevExpress.XtraEditors.DateEdit()
        Me.Text2Edit = New DevExpress.XtraEditors.TextEdit()
        Me.Text3Edit = New DevExpress.XtraEditors.TextEdit()
        Me.Text4Edit = New DevExpress.XtraEditors.TextEdit()
        Me.Text5Edit = New DevExpress.XtraEditors.TextEdit()
        Me.Text6Edit = New DevExpress.XtraEditors.TextEdit()
        Me.Text7Edit = New DevExpress.XtraEditors.TextEdit()
        Me.Text8Edit = New DevExpress.XtraEditors.TextEdit()
        Me.Text9Edit = New DevExpress.XtraEditors.TextEdit()
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me.ComponentContainer)
        Me.Text08 = New DevExpress.XtraEditors.TextEdit()
        Me.Text09 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox10 = New DevExpress.XtraEditors.TextEdit()
        Me.GroupLookUp3 = New DevExpress.XtraEditors.LookUpEdit()
        Me.TextBox12 = New DevExpress.XtraEditors.TextEdit()
        Me.Button2 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextBox2 = New DevExpress.XtraEditors.TextEdit()
        Me.Label8 = New DevExpress.XtraEditors.LabelControl()
        Me.TabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.TextBox32 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox5 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox6 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox7 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox8 = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox9 = New DevExpress.XtraEditors.TextEdit()
        Me.Button3 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button4 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit54 = New DevExpress.XtraEditors.TextEdit()
        Me.TotalEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LinkedLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.NameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.ComboBox4 = New DevExpress.XtraEditors.LookUpEdit()
        Me.ComboBox6 = New DevExpress.XtraEditors.LookUpEdit()
        Me.ComboBox7 = New DevExpress.XtraEditors.LookUpEdit()
        Me.txStoreCode = New DevExpress.XtraEditors.LookUpEdit()
        Me.cholFiredService = New DevExpress.XtraEditors.LookUpEdit()
        Me.cbMust = New DevExpress.XtraEditors.CheckEdit()
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.GetToolBar7})
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButton01, Me.BarButton05, Me.CommandButton20, Me.SubMenu1, Me.CommandButton8, Me.ViewMenu,
            Me.GetViewMenu, Me.GetStaticItem17, Me.GetStaticItem18, Me.GetBarButton15, Me.GetImportItem, Me.PassiveCountItem,
            Me.GetBarButton22, Me.GetBarButton82, Me.GetExportItem2, Me.GetBarButton04, Me.GetBarButton1, Me.GetBarCheck01,
            Me.GetCommandButton21, Me.GetCommandButton3, Me.GetCommandButton4, Me.CommandButton5, Me.GetCommandButton6})
        Me.GetToolBar7.ItemLinks.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButton01, Me.BarButton05, Me.CommandButton20, Me.SubMenu1, Me.CommandButton8, Me.ViewMenu,
            Me.GetViewMenu, Me.GetStaticItem17, Me.GetStaticItem18, Me.GetBarButton15, Me.GetImportItem, Me.PassiveCountItem,
            Me.GetBarButton22, Me.GetBarButton82, Me.GetExportItem2, Me.GetBarButton04, Me.GetBarButton1, Me.GetBarCheck01,
            Me.GetCommandButton21, Me.GetCommandButton3, Me.GetCommandButton4, Me.CommandButton5, Me.GetCommandButton6})
        Me.GetTabControl39.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPage4, Me.GetTabPage2, Me.TabPage2})
        Me.GetMainGrid.ViewCollection.Add(Me.MainGridView)
        If Me.GetMainGrid.MainView Is Nothing Then Me.GetMainGrid.MainView = Me.MainGridView
        Me.GetDetailGrid.ViewCollection.Add(Me.DetailGridView)
        If Me.GetDetailGrid.MainView Is Nothing Then Me.GetDetailGrid.MainView = Me.DetailGridView
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.AutoScroll = True
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.AmountBox1, Me.Date01, Me.SortLabel, Me.AmountBox, Me.AmountBox2, Me.CodeBox,
            Me.Button5, Me.DeliveryLookUp, Me.ActionButton13, Me.LookUp1, Me.ActionButton4, Me.LookUp12,
            Me.CodeText, Me.CreditText, Me.DescriptionBox, Me.DescriptionText, Me.ActionButton5, Me.LookUp2,
            Me.EmailEdit, Me.FieldEdit1, Me.FieldEdit2, Me.FeatureGroup, Me.LookUp22, Me.Group1,
            Me.TotalsPanel, Me.ExtraButton1, Me.ExtraButton2, Me.SimpleButton31, Me.Group2, Me.SimpleButton34,
            Me.LookUp3, Me.FieldEdit3, Me.LookUp4, Me.LogoPicture, Me.FieldEdit4, Me.TextEdit23,
            Me.FieldEdit5, Me.FieldEdit6, Me.FieldEdit7, Me.TextEdit27, Me.FieldEdit8, Me.FilterBox,
            Me.ViewLabel, Me.SortBox, Me.SortLookup, Me.PageBox, Me.PageLabel, Me.TextEdit32,
            Me.customerLookUp, Me.activeCheck, Me.CategoryLookUpEdit, Me.enabledCheck, Me.regionLookUp, Me.okButton,
            Me.cancelButton2, Me.Date02, Me.Date1, Me.FieldEdit9, Me.ManagerText, Me.Check01,
            Me.NameText, Me.NoteBox, Me.NoteEdit, Me.Check02, Me.NoteText, Me.Button32,
            Me.NumberText, Me.GetCheckBox1, Me.GetText4, Me.GetTextEdit23, Me.GetMainGrid, Me.GetDetailGrid,
            Me.GetCategoryLookup, Me.NameEdit, Me.DepartmentEdit, Me.GetSearchBox, Me.GetText5, Me.GetTextBox1,
            Me.GetText07, Me.GetFilterComboBox, Me.GetComboBox01, Me.GetTotalBox, Me.GetTabControl39, Me.ComboBox2,
            Me.PaymentDayText, Me.PhoneEdit1, Me.LookUp5, Me.PhoneEdit2, Me.LookUp6, Me.CheckBox2,
            Me.OptionCheck, Me.PhoneEdit3, Me.PhoneEdit5, Me.LookUp7, Me.TextEdit45, Me.LookUpEdit29,
            Me.QuantityBox, Me.StatusLookup, Me.ReferenceBox, Me.Button42, Me.TypeLookUp, Me.VatLookUp,
            Me.GroupLookUp1, Me.SlipNumberText, Me.TaxNumberText, Me.Text04, Me.TextEdit51, Me.Text06,
            Me.LastDateBox, Me.Text2Edit, Me.Text3Edit, Me.Text4Edit, Me.Text5Edit, Me.Text6Edit,
            Me.Text7Edit, Me.Text8Edit, Me.Text9Edit, Me.Text08, Me.Text09, Me.TextBox10,
            Me.GroupLookUp3, Me.TextBox12, Me.Button2, Me.TextBox2, Me.Label8, Me.TextBox32,
            Me.TextBox5, Me.TextBox6, Me.TextBox7, Me.TextBox8, Me.TextBox9, Me.Button3,
            Me.Button4, Me.TextEdit54, Me.TotalEdit, Me.LinkedLookUp, Me.NameTextEdit, Me.StatusLabel,
            Me.ComboBox4, Me.ComboBox6, Me.ComboBox7, Me.txStoreCode, Me.cholFiredService, Me.cbMust})
        Me.Controls.Add(layout)
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.MainBarManager.Form = Me
    End Sub
End Class
