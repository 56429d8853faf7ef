Partial Public Class MainForm8
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents OpenButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TopBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents SaveButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents PrintButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExportButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents HelpBarButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExitButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents EnabledRepoCheck As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents VisibleRepoCheck As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents StatusTextItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents UserInfoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AmountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CustomerLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ProductLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CategoryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RegionLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ActiveCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ApprovedCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents EmailTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhoneLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AddressLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CountryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StateLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DetailsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents StatusLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ZipLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ImportDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents GeneralTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ApplyButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ShowHiddenCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SortLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SortLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AdvancedTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ColumnsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ChangedCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LockedCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ReadOnlyCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ReadOnlyLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChannelLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LanguageLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HistoryTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents HistoryGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TimeZoneLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TimeZoneLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NotifyCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents NotifyLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductSearch As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents ProductGrid As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SelectAllCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ConfirmCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton

    ' Controls the code uses that no piece declares; the code called Get... accessors for them.
    Friend WithEvents ActiveCheck1, ActiveCheck2, CheckEdit03, CheckEdit34, CheckEdit61 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionCheck01, OptionCheck02, OptionCheck03, OptionCheck04, OptionCheck05 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionCheck06, OptionCheck07, OptionCheck08, OptionCheck09, OptionCheck10 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionCheck11, OptionCheck12, OptionCheck13, ReverseDeliveryCheck, SecondCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ThirdCheck, chk2FA As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ComboBoxEdit05, ModeEdit, PrinterCombo2, PrinterCombo3, PrinterCombo4 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PrinterCombo5, PrinterCombo6, PrinterCombo7, PrinterCombo8, PriorityCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents UnitCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GroupControl04, GroupControl68 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AmountLookUp, EndLookUp, ItemLookUp, LinkedLookUp, LookUpEdit33, LookUpEdit41 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUpEdit48, LookUpEdit54, LookUpEdit55, LookUpEdit59, LookUpEdit65 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PurchaseLookUp, RecordLookUp, SecondEndLookUp, SummaryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents MemoEdit51 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LinkedItemsControl1, LinkedItemsControl2, LinkedItemsControl3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SpinEdit26 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents ChangedOptionEdit, FieldText01, FieldText02, FieldText03, FieldText04 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FieldText05, FieldText06, FieldText07, FieldText08, FieldText09, FieldText10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FieldText11, FieldText12, FilePathEdit1, FilePathEdit2, FilePathEdit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FilePathEdit4, FilePathEdit5, FilePathEdit6, FilePathEdit7, TextEdit01 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit07, TextEdit46, TextEdit69, TextEdit70, TextEdit71, TextEdit72 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit73, TextEdit74, TextEdit75 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SaveButton2 As DevExpress.XtraBars.BarButtonItem

    ' No piece holds the designer's layout of this form: these are the controls its code uses, the
    ' bar items on the first bar, and the other controls in one scrolling panel.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.TopBar = New DevExpress.XtraBars.Bar()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.OpenButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveButton = New DevExpress.XtraBars.BarButtonItem()
        Me.PrintButton = New DevExpress.XtraBars.BarButtonItem()
        Me.RefreshButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ExportButton = New DevExpress.XtraBars.BarButtonItem()
        Me.HelpBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ExitButton = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusTextItem = New DevExpress.XtraBars.BarStaticItem()
        Me.UserInfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.ApplyButton = New DevExpress.XtraBars.BarButtonItem()
        Me.linkedItemsBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveButton2 = New DevExpress.XtraBars.BarButtonItem()
        Me.checkEdit10 = New DevExpress.XtraEditors.CheckEdit()
        Me.checkEdit11 = New DevExpress.XtraEditors.CheckEdit()
        Me.textEdit13 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit15 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit17 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit19 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit21 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit23 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit25 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit31 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit37 = New DevExpress.XtraEditors.TextEdit()
        Me.nameText = New DevExpress.XtraEditors.TextEdit()
        Me.commentMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.dateLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.autoCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.checkEdit35 = New DevExpress.XtraEditors.CheckEdit()
        Me.SearchTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.CustomerLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ProductLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.CategoryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.RegionLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ActiveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.EmailTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.CountryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.StateLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.StatusLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SortLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ChangedCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ReadOnlyCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ChannelLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.LanguageLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TimeZoneLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ProductSearch = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ConfirmCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ActiveCheck1 = New DevExpress.XtraEditors.CheckEdit()
        Me.ActiveCheck2 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit03 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit34 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit61 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck01 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck02 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck03 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck04 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck05 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck06 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck07 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck08 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck09 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck10 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck11 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck12 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck13 = New DevExpress.XtraEditors.CheckEdit()
        Me.ReverseDeliveryCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ThirdCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.AmountLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.EndLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ItemLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.LinkedLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpEdit33 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpEdit41 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpEdit48 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpEdit54 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpEdit55 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpEdit59 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpEdit65 = New DevExpress.XtraEditors.LookUpEdit()
        Me.PurchaseLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.RecordLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SecondEndLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SummaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ChangedOptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FieldText01 = New DevExpress.XtraEditors.TextEdit()
        Me.FieldText02 = New DevExpress.XtraEditors.TextEdit()
        Me.FieldText03 = New DevExpress.XtraEditors.TextEdit()
        Me.FieldText04 = New DevExpress.XtraEditors.TextEdit()
        Me.FieldText05 = New DevExpress.XtraEditors.TextEdit()
        Me.FieldText06 = New DevExpress.XtraEditors.TextEdit()
        Me.FieldText07 = New DevExpress.XtraEditors.TextEdit()
        Me.FieldText08 = New DevExpress.XtraEditors.TextEdit()
        Me.FieldText09 = New DevExpress.XtraEditors.TextEdit()
        Me.FieldText10 = New DevExpress.XtraEditors.TextEdit()
        Me.FieldText11 = New DevExpress.XtraEditors.TextEdit()
        Me.FieldText12 = New DevExpress.XtraEditors.TextEdit()
        Me.FilePathEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.FilePathEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.FilePathEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.FilePathEdit4 = New DevExpress.XtraEditors.TextEdit()
        Me.FilePathEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me.FilePathEdit6 = New DevExpress.XtraEditors.TextEdit()
        Me.FilePathEdit7 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit01 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit07 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit46 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit69 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit70 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit71 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit72 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit73 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit74 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit75 = New DevExpress.XtraEditors.TextEdit()
        Me.ComboBoxEdit05 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ModeEdit = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PrinterCombo2 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PrinterCombo3 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PrinterCombo4 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PrinterCombo5 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PrinterCombo6 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PrinterCombo7 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PrinterCombo8 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PriorityCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.UnitCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GroupControl04 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl68 = New DevExpress.XtraEditors.GroupControl()
        Me.LinkedItemsControl1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LinkedItemsControl2 = New DevExpress.XtraEditors.SimpleButton()
        Me.LinkedItemsControl3 = New DevExpress.XtraEditors.SimpleButton()
        Me.MemoEdit51 = New DevExpress.XtraEditors.MemoEdit()
        Me.SpinEdit26 = New DevExpress.XtraEditors.SpinEdit()
        Me.chk2FA = New DevExpress.XtraEditors.CheckEdit()
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.OpenButton, Me.SaveButton, Me.PrintButton, Me.RefreshButton, Me.ExportButton, Me.HelpBarButton,
            Me.ExitButton, Me.StatusTextItem, Me.UserInfoItem, Me.ApplyButton, Me.linkedItemsBarButton, Me.SaveButton2})
        Me.TopBar.ItemLinks.AddRange(New DevExpress.XtraBars.BarItem() {Me.OpenButton, Me.SaveButton, Me.PrintButton, Me.RefreshButton, Me.ExportButton, Me.HelpBarButton,
            Me.ExitButton, Me.StatusTextItem, Me.UserInfoItem, Me.ApplyButton, Me.linkedItemsBarButton, Me.SaveButton2})
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.TopBar})
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.AutoScroll = True
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.checkEdit10, Me.checkEdit11, Me.textEdit13, Me.textEdit15, Me.textEdit17, Me.textEdit19,
            Me.textEdit21, Me.textEdit23, Me.textEdit25, Me.textEdit31, Me.textEdit37, Me.nameText,
            Me.commentMemo, Me.dateLookup, Me.autoCheck, Me.checkEdit35, Me.SearchTextBox, Me.CustomerLookUp,
            Me.ProductLookUp, Me.CategoryLookUp, Me.RegionLookUp, Me.ActiveCheck, Me.EmailTextBox, Me.CountryLookUp,
            Me.StateLookUp, Me.StatusLookUp, Me.SortLookUp, Me.ChangedCheck, Me.ReadOnlyCheck, Me.ChannelLookUp,
            Me.LanguageLookUp, Me.TimeZoneLookUp, Me.ProductSearch, Me.GridGroup, Me.ConfirmCheck, Me.ActiveCheck1,
            Me.ActiveCheck2, Me.CheckEdit03, Me.CheckEdit34, Me.CheckEdit61, Me.OptionCheck01, Me.OptionCheck02,
            Me.OptionCheck03, Me.OptionCheck04, Me.OptionCheck05, Me.OptionCheck06, Me.OptionCheck07, Me.OptionCheck08,
            Me.OptionCheck09, Me.OptionCheck10, Me.OptionCheck11, Me.OptionCheck12, Me.OptionCheck13, Me.ReverseDeliveryCheck,
            Me.SecondCheck, Me.ThirdCheck, Me.AmountLookUp, Me.EndLookUp, Me.ItemLookUp, Me.LinkedLookUp,
            Me.LookUpEdit33, Me.LookUpEdit41, Me.LookUpEdit48, Me.LookUpEdit54, Me.LookUpEdit55, Me.LookUpEdit59,
            Me.LookUpEdit65, Me.PurchaseLookUp, Me.RecordLookUp, Me.SecondEndLookUp, Me.SummaryLookUp, Me.ChangedOptionEdit,
            Me.FieldText01, Me.FieldText02, Me.FieldText03, Me.FieldText04, Me.FieldText05, Me.FieldText06,
            Me.FieldText07, Me.FieldText08, Me.FieldText09, Me.FieldText10, Me.FieldText11, Me.FieldText12,
            Me.FilePathEdit1, Me.FilePathEdit2, Me.FilePathEdit3, Me.FilePathEdit4, Me.FilePathEdit5, Me.FilePathEdit6,
            Me.FilePathEdit7, Me.TextEdit01, Me.TextEdit07, Me.TextEdit46, Me.TextEdit69, Me.TextEdit70,
            Me.TextEdit71, Me.TextEdit72, Me.TextEdit73, Me.TextEdit74, Me.TextEdit75, Me.ComboBoxEdit05,
            Me.ModeEdit, Me.PrinterCombo2, Me.PrinterCombo3, Me.PrinterCombo4, Me.PrinterCombo5, Me.PrinterCombo6,
            Me.PrinterCombo7, Me.PrinterCombo8, Me.PriorityCombo, Me.UnitCombo, Me.GroupControl04, Me.GroupControl68,
            Me.LinkedItemsControl1, Me.LinkedItemsControl2, Me.LinkedItemsControl3, Me.MemoEdit51, Me.SpinEdit26, Me.chk2FA})
        Me.Controls.Add(layout)
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainBarManager.DockControls.Add(Me.TopDock)
        Me.Controls.Add(Me.TopDock)
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MainBarManager.DockControls.Add(Me.BottomDock)
        Me.Controls.Add(Me.BottomDock)
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.MainBarManager.DockControls.Add(Me.LeftDock)
        Me.Controls.Add(Me.LeftDock)
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.MainBarManager.DockControls.Add(Me.RightDock)
        Me.Controls.Add(Me.RightDock)
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.MainBarManager.Form = Me
    End Sub
End Class
