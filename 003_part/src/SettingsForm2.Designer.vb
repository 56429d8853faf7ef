Partial NotInheritable Class SettingsForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private _lookUpRepository As New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit()

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    ' No piece holds the designer's layout of this form: these are the controls its code uses, the
    ' bar items on the first bar, and the other controls in one scrolling panel.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.NameTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.TitleTextBox2 = New DevExpress.XtraEditors.TextEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.ItemsGrid = New DevExpress.XtraGrid.GridControl()
        Me.ItemsGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CountSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.EnabledCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.HistoryGrid = New DevExpress.XtraGrid.GridControl()
        Me.HistoryGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LimitSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.UserTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ThemeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ServerSearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.ProfileLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SearchTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.FilterTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.SortLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ReportTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ImportTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.NoteTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.TimeoutSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.RetrySpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.VisibleCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.ColorTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.FontLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SizeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.StyleLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ShowHintCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.RegionLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.NameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ActiveCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.CodeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.QuantitySpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.DescriptionTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SupplierTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.UnitTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NoteTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.StockSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.ColorTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.WeightSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.SizeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LengthSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.HeightSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.ModelTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CommentTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ProviderTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.StatusLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.LocationTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TagTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BatchTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TitleTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.SubtitleTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.PrimaryColorPicker = New DevExpress.XtraEditors.ColorEdit()
        Me.AccentColorPicker = New DevExpress.XtraEditors.ColorEdit()
        Me.EnableCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.WidthSpinner = New DevExpress.XtraEditors.SpinEdit()
        Me.HeaderColorPicker = New DevExpress.XtraEditors.ColorEdit()
        Me.FooterColorPicker = New DevExpress.XtraEditors.ColorEdit()
        Me.BorderColorPicker = New DevExpress.XtraEditors.ColorEdit()
        Me.ShowBorderCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.UrlTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.PortTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.UseSslCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.TimeoutTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ShadowColorPicker = New DevExpress.XtraEditors.ColorEdit()
        Me.GlowColorPicker = New DevExpress.XtraEditors.ColorEdit()
        Me.OutlineColorPicker = New DevExpress.XtraEditors.ColorEdit()
        Me.ShowShadowCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.ShadowOffsetSpinner = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ValueTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.TooltipTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.HintTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ThemeComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.MaxLengthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.LocaleTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.MinValueTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.RetryCountSpinner = New DevExpress.XtraEditors.SpinEdit()
        Me.RetryDelayTextBox = New DevExpress.XtraEditors.TextEdit()
        Me._lookUpEdit5 = New DevExpress.XtraEditors.LookUpEdit()
        Me._lookUpEdit8 = New DevExpress.XtraEditors.LookUpEdit()
        Me._textEdit12 = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit13 = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit14 = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit15 = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit16 = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit17 = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit18 = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit19 = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit20 = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit21 = New DevExpress.XtraEditors.TextEdit()
        Me._checkEdit4 = New DevExpress.XtraEditors.CheckEdit()
        Me._checkEdit5 = New DevExpress.XtraEditors.CheckEdit()
        Me._checkEdit6 = New DevExpress.XtraEditors.CheckEdit()
        Me._checkEdit7 = New DevExpress.XtraEditors.CheckEdit()
        Me._checkEdit8 = New DevExpress.XtraEditors.CheckEdit()
        Me._lookUpEdit9 = New DevExpress.XtraEditors.LookUpEdit()
        Me.ItemsGrid.ViewCollection.Add(Me.ItemsGridView)
        If Me.ItemsGrid.MainView Is Nothing Then Me.ItemsGrid.MainView = Me.ItemsGridView
        Me.HistoryGrid.ViewCollection.Add(Me.HistoryGridView)
        If Me.HistoryGrid.MainView Is Nothing Then Me.HistoryGrid.MainView = Me.HistoryGridView
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.AutoScroll = True
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.NameTextBox, Me.TitleTextBox2, Me.ItemsGrid, Me.CountSpinEdit, Me.EnabledCheckEdit, Me.HistoryGrid,
            Me.LimitSpinEdit, Me.UserTextBox, Me.ThemeLookUp, Me.ServerSearchLookUp, Me.ProfileLookUp, Me.SearchTextBox,
            Me.FilterTextBox, Me.SortLookUp, Me.ReportTextBox, Me.ImportTextBox, Me.NoteTextBox, Me.TimeoutSpinEdit,
            Me.RetrySpinEdit, Me.VisibleCheckEdit, Me.ColorTextBox, Me.FontLookUp, Me.SizeLookUp, Me.StyleLookUp,
            Me.ShowHintCheckEdit, Me.RegionLookUp, Me.NameTextEdit, Me.ActiveCheckEdit, Me.CodeTextEdit, Me.QuantitySpinEdit,
            Me.DescriptionTextEdit, Me.SupplierTextEdit, Me.UnitTextEdit, Me.NoteTextEdit, Me.StockSpinEdit, Me.ColorTextEdit,
            Me.WeightSpinEdit, Me.SizeTextEdit, Me.LengthSpinEdit, Me.HeightSpinEdit, Me.ModelTextEdit, Me.RefreshButton,
            Me.CommentTextEdit, Me.ProviderTextEdit, Me.StatusLookUp, Me.LocationTextEdit, Me.TagTextEdit, Me.BatchTextEdit,
            Me.TitleTextBox, Me.SubtitleTextBox, Me.PrimaryColorPicker, Me.AccentColorPicker, Me.EnableCheckBox, Me.WidthSpinner,
            Me.HeaderColorPicker, Me.FooterColorPicker, Me.BorderColorPicker, Me.ShowBorderCheckBox, Me.UrlTextBox, Me.PortTextBox,
            Me.UseSslCheckBox, Me.TimeoutTextBox, Me.ShadowColorPicker, Me.GlowColorPicker, Me.OutlineColorPicker, Me.ShowShadowCheckBox,
            Me.ShadowOffsetSpinner, Me.LabelTextBox, Me.ValueTextBox, Me.TooltipTextBox, Me.HintTextBox, Me.ThemeComboBox,
            Me.MaxLengthTextBox, Me.LocaleTextBox, Me.MinValueTextBox, Me.RetryCountSpinner, Me.RetryDelayTextBox, Me._lookUpEdit5,
            Me._lookUpEdit8, Me._textEdit12, Me._textEdit13, Me._textEdit14, Me._textEdit15, Me._textEdit16,
            Me._textEdit17, Me._textEdit18, Me._textEdit19, Me._textEdit20, Me._textEdit21, Me._checkEdit4,
            Me._checkEdit5, Me._checkEdit6, Me._checkEdit7, Me._checkEdit8, Me._lookUpEdit9})
        Me.Controls.Add(layout)
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarManager1.DockControls.Add(Me.TopDock)
        Me.Controls.Add(Me.TopDock)
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarManager1.DockControls.Add(Me.BottomDock)
        Me.Controls.Add(Me.BottomDock)
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarManager1.DockControls.Add(Me.LeftDock)
        Me.Controls.Add(Me.LeftDock)
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarManager1.DockControls.Add(Me.RightDock)
        Me.Controls.Add(Me.RightDock)
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.BarManager1.Form = Me
    End Sub
End Class
