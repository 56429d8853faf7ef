Partial NotInheritable Class EntryEditorForm3
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents _mainBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents _topDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _bottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _leftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _rightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents NotesGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _refreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CategoryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _categoryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _resetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEdit18 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents RegionLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _regionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _dateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _searchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StatusLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _statusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit19 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _detailGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _codeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _amountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OwnerLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _ownerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AmountTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NoteTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TypeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TextEdit20 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _referenceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _typeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _saveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UnitLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _unitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _cancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LookUpEdit05 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _currencyLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit21 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _rateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ListGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProductSearch As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents SupplierSearch As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents _partGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TextEdit22 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _quantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _totalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit23 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _taxLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _discountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _shippingLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit24 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit25 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit26 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SummaryGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _linesGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents WarehouseSearch As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents _lineGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TextEdit27 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit28 As DevExpress.XtraEditors.TextEdit

    ' No piece holds the designer's layout of this form: these are the controls its code uses, the
    ' bar items on the first bar, tab pages and grid views in their controls, the rest in one
    ' scrolling panel.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.DescriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ChannelLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ExtraValueEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FirstGroupOptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FirstPanelTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DefaultLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.CourierInfoEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GroupSelector = New DevExpress.XtraEditors.LookUpEdit()
        Me.DiscountTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.LookUpEdit01 = New DevExpress.XtraEditors.LookUpEdit()
        Me.FirstLineEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LookUpEdit02 = New DevExpress.XtraEditors.LookUpEdit()
        Me.InputTextBox01 = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl01 = New DevExpress.XtraEditors.GroupControl()
        Me.InputTextBox02 = New DevExpress.XtraEditors.TextEdit()
        Me.InputTextBox03 = New DevExpress.XtraEditors.TextEdit()
        Me.InputTextBox04 = New DevExpress.XtraEditors.TextEdit()
        Me.InputTextBox05 = New DevExpress.XtraEditors.TextEdit()
        Me.InputTextBox06 = New DevExpress.XtraEditors.TextEdit()
        Me.InputTextBox07 = New DevExpress.XtraEditors.TextEdit()
        Me.InputTextBox08 = New DevExpress.XtraEditors.TextEdit()
        Me.NameTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.NoteTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.PriceTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.QuantityTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ReferenceCodeTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ReferenceTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ReferenceValueEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RegionDetailEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SetupEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SourceBranchEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TaxTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit01 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit02 = New DevExpress.XtraEditors.TextEdit()
        Me.LookUpEdit03 = New DevExpress.XtraEditors.LookUpEdit()
        Me.InfoLabel03 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit03 = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl02 = New DevExpress.XtraEditors.GroupControl()
        Me.TextEdit04 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit05 = New DevExpress.XtraEditors.TextEdit()
        Me.InfoLabel05 = New DevExpress.XtraEditors.LabelControl()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferenceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NoteEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.QuantityEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PriceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DiscountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ShippingEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EndDateEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OwnerEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ContactEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CategoryEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ItemLookup = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.CommentMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.CommentLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SupplierEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SupplierLookup = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.SupplierCodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SupplierContactEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RegionSearchLookup = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.TextEdit06 = New DevExpress.XtraEditors.TextEdit()
        Me.RegionCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RegionNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ZoneEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AreaEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit07 = New DevExpress.XtraEditors.TextEdit()
        Me.BranchEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BranchCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BranchNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BranchContactEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RemarksMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.RemarksLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RemarksEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AccountLookup = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.AccountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AccountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit08 = New DevExpress.XtraEditors.TextEdit()
        Me.CustomerLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.TextEdit09 = New DevExpress.XtraEditors.TextEdit()
        Me.ActiveCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.ArchivedCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSplitButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.EditItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ImportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton09 = New DevExpress.XtraBars.BarButtonItem()
        Me.cmbCategory = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarStatic01 = New DevExpress.XtraBars.BarStaticItem()
        Me.ClearFilterItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TextEdit10 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit11 = New DevExpress.XtraEditors.TextEdit()
        Me.OptionCheck02 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck03 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck04 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck05 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck06 = New DevExpress.XtraEditors.CheckEdit()
        Me.btnXZBook = New DevExpress.XtraEditors.CheckEdit()
        Me.LookUpEdit04 = New DevExpress.XtraEditors.LookUpEdit()
        Me.TextEdit12 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit13 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit14 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit15 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit16 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit17 = New DevExpress.XtraEditors.TextEdit()
        Me.LookUpEdit06 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpEdit07 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpEdit08 = New DevExpress.XtraEditors.LookUpEdit()
        Me.ModeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me._components)
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.NotesGroup = New DevExpress.XtraEditors.GroupControl()
        Me.CategoryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TextEdit18 = New DevExpress.XtraEditors.TextEdit()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.RegionLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.StatusLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit19 = New DevExpress.XtraEditors.TextEdit()
        Me.OwnerLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.AmountTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NoteTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TypeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TextEdit20 = New DevExpress.XtraEditors.TextEdit()
        Me.UnitLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpEdit05 = New DevExpress.XtraEditors.LookUpEdit()
        Me.TextEdit21 = New DevExpress.XtraEditors.TextEdit()
        Me.ListGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ProductSearch = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.SupplierSearch = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.TextEdit22 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit23 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit24 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit25 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit26 = New DevExpress.XtraEditors.TextEdit()
        Me.SummaryGroup = New DevExpress.XtraEditors.GroupControl()
        Me.WarehouseSearch = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.TextEdit27 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit28 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit29 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit30 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit31 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit32 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit33 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit34 = New DevExpress.XtraEditors.TextEdit()
        Me.TotalTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.GroupTwoFirstEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LineNameEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.LineTotalEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LineValueEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.NTerritorry = New DevExpress.XtraEditors.TextEdit()
        Me.NetAmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PaymentTypeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TextBox26 = New DevExpress.XtraEditors.TextEdit()
        Me.ThirdAmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ThirdProjectCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ThirdProjectEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.StatusBar})
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.SaveItem, Me.BarSplitButtonItem6, Me.EditItem, Me.ExportItem, Me.ImportItem, Me.ToolbarButton09,
            Me.cmbCategory, Me.ToolbarStatic01, Me.ClearFilterItem, Me.RefreshItem})
        Me.StatusBar.ItemLinks.AddRange(New DevExpress.XtraBars.BarItem() {Me.SaveItem, Me.BarSplitButtonItem6, Me.EditItem, Me.ExportItem, Me.ImportItem, Me.ToolbarButton09,
            Me.cmbCategory, Me.ToolbarStatic01, Me.ClearFilterItem, Me.RefreshItem})
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.AutoScroll = True
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.DescriptionEdit, Me.ChannelLookUp, Me.ExtraValueEdit, Me.FirstGroupOptionEdit, Me.FirstPanelTextEdit,
            Me.DefaultLookUp, Me.CourierInfoEdit, Me.GroupSelector, Me.DiscountTextBox, Me.ExtraEdit, Me.ExtraTextBox,
            Me.LookUpEdit01, Me.FirstLineEdit, Me.LookUpEdit02, Me.InputTextBox01, Me.GroupControl01, Me.InputTextBox02,
            Me.InputTextBox03, Me.InputTextBox04, Me.InputTextBox05, Me.InputTextBox06, Me.InputTextBox07, Me.InputTextBox08,
            Me.NameTextBox, Me.NoteTextBox, Me.PriceTextBox, Me.QuantityTextBox, Me.ReferenceCodeTextBox, Me.ReferenceTextBox,
            Me.ReferenceValueEdit, Me.RegionDetailEdit, Me.SetupEdit, Me.SourceBranchEdit, Me.TaxTextBox, Me.TextEdit01,
            Me.TextEdit02, Me.LookUpEdit03, Me.InfoLabel03, Me.TextEdit03, Me.GroupControl02, Me.TextEdit04,
            Me.TextEdit05, Me.InfoLabel05, Me.CodeEdit, Me.ReferenceEdit, Me.NoteEdit, Me.AmountEdit,
            Me.QuantityEdit, Me.PriceEdit, Me.DiscountEdit, Me.ShippingEdit, Me.EndDateEdit, Me.OwnerEdit,
            Me.ContactEdit, Me.CategoryEdit, Me.ItemLookup, Me.CommentMemo, Me.CommentLabel, Me.SupplierEdit,
            Me.SupplierLookup, Me.SupplierCodeLabel, Me.SupplierContactEdit, Me.RegionSearchLookup, Me.TextEdit06, Me.RegionCodeEdit,
            Me.RegionNameEdit, Me.ZoneEdit, Me.AreaEdit, Me.TextEdit07, Me.BranchEdit, Me.BranchCodeEdit,
            Me.BranchNameEdit, Me.BranchContactEdit, Me.RemarksMemo, Me.RemarksLabel, Me.RemarksEdit, Me.AccountLookup,
            Me.AccountLabel, Me.AccountEdit, Me.TextEdit08, Me.CustomerLookUp, Me.TextEdit09, Me.ActiveCheckEdit,
            Me.ArchivedCheckEdit, Me.TextEdit10, Me.TextEdit11, Me.OptionCheck02, Me.OptionCheck03, Me.OptionCheck04,
            Me.OptionCheck05, Me.OptionCheck06, Me.btnXZBook, Me.LookUpEdit04, Me.TextEdit12, Me.TextEdit13,
            Me.TextEdit14, Me.TextEdit15, Me.TextEdit16, Me.TextEdit17, Me.LookUpEdit06, Me.LookUpEdit07,
            Me.LookUpEdit08, Me.ModeLookUp, Me.NotesGroup, Me.CategoryLookUp, Me.TextEdit18, Me.StartDateEdit,
            Me.RegionLookUp, Me.StatusLookUp, Me.NameLabel, Me.TextEdit19, Me.OwnerLookUp, Me.AmountTextEdit,
            Me.NoteTextEdit, Me.TypeLookUp, Me.TextEdit20, Me.UnitLookUp, Me.LookUpEdit05, Me.TextEdit21,
            Me.ListGroup, Me.ProductSearch, Me.SupplierSearch, Me.TextEdit22, Me.TextEdit23, Me.TextEdit24,
            Me.TextEdit25, Me.TextEdit26, Me.SummaryGroup, Me.WarehouseSearch, Me.TextEdit27, Me.TextEdit28,
            Me.TextEdit29, Me.TextEdit30, Me.TextEdit31, Me.TextEdit32, Me.TextEdit33, Me.TextEdit34,
            Me.TotalTextBox, Me.GroupTwoFirstEdit, Me.LineNameEdit3, Me.LineTotalEdit, Me.LineValueEdit3, Me.NTerritorry,
            Me.NetAmountEdit, Me.PaymentTypeEdit, Me.TextBox26, Me.ThirdAmountEdit, Me.ThirdProjectCodeEdit, Me.ThirdProjectEdit})
        Me.Controls.Add(layout)
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.MainBarManager.Form = Me
    End Sub
End Class
