Partial Public NotInheritable Class SettingsForm6
    Inherits DevExpress.XtraEditors.XtraForm

    Private _components As System.ComponentModel.IContainer
    Private _lookUpEditItem1 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Private _lookUpEditItem2 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Private _lookUpEditItem3 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Private _lookUpEditItem4 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Private _lookUpEditItem5 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Private _lookUpEditItem6 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Private _lookUpEditItem7 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Private _lookUpEditItem8 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Private _lookUpEditItem9 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Private _lookUpEditItem10 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Private _lookUpEditItem11 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Private _comboBoxItem As New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    ' No piece holds the designer's layout of this form: these are the controls its code uses, the
    ' bar items on the first bar, and the other controls in one scrolling panel.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.NotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.TitleTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.DescriptionTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.PathTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.LimitTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.VisibleCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.ActiveCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.ItemsGrid = New DevExpress.XtraGrid.GridControl()
        Me.ItemsGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CategoryLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.QuantitySpin = New DevExpress.XtraEditors.SpinEdit()
        Me.SearchTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ConditionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.MinimumSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.MaximumSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.StepSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.ModeLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.NoteTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ReadOnlyCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.SortLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.TimeoutSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.HistoryCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.HistoryGrid = New DevExpress.XtraGrid.GridControl()
        Me.HistoryGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LogCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.LogGrid = New DevExpress.XtraGrid.GridControl()
        Me.LogGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ExportCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.ExportGrid = New DevExpress.XtraGrid.GridControl()
        Me.ExportGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PreviewCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.PreviewGrid = New DevExpress.XtraGrid.GridControl()
        Me.PreviewGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.InputText01 = New DevExpress.XtraEditors.TextEdit()
        Me.InputText02 = New DevExpress.XtraEditors.TextEdit()
        Me.InputText03 = New DevExpress.XtraEditors.TextEdit()
        Me.InputText05 = New DevExpress.XtraEditors.TextEdit()
        Me.InputText06 = New DevExpress.XtraEditors.TextEdit()
        Me.InputText07 = New DevExpress.XtraEditors.TextEdit()
        Me.InputText08 = New DevExpress.XtraEditors.TextEdit()
        Me.InputText09 = New DevExpress.XtraEditors.TextEdit()
        Me.OptionCheck01 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck02 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck03 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck04 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck05 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck06 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck07 = New DevExpress.XtraEditors.CheckEdit()
        Me.ResultsGrid01 = New DevExpress.XtraGrid.GridControl()
        Me.GridLayout01 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.OptionCheck08 = New DevExpress.XtraEditors.CheckEdit()
        Me.ResultsGrid02 = New DevExpress.XtraGrid.GridControl()
        Me.GridLayout03 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.OptionCheck09 = New DevExpress.XtraEditors.CheckEdit()
        Me.ResultsGrid03 = New DevExpress.XtraGrid.GridControl()
        Me.GridLayout04 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.OptionCheck10 = New DevExpress.XtraEditors.CheckEdit()
        Me.ResultsGrid04 = New DevExpress.XtraGrid.GridControl()
        Me.GridLayout05 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.OptionCheck11 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck12 = New DevExpress.XtraEditors.CheckEdit()
        Me.InputText12 = New DevExpress.XtraEditors.TextEdit()
        Me.LookupChoice01 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookupChoice02 = New DevExpress.XtraEditors.LookUpEdit()
        Me.OptionCheck13 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck14 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck15 = New DevExpress.XtraEditors.CheckEdit()
        Me._tabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me._tabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me._textEdit7 = New DevExpress.XtraEditors.TextEdit()
        Me._lookUpEdit5 = New DevExpress.XtraEditors.LookUpEdit()
        Me._lookUpEdit6 = New DevExpress.XtraEditors.LookUpEdit()
        Me._gridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me._lookUpEdit7 = New DevExpress.XtraEditors.LookUpEdit()
        Me._lookUpEdit8 = New DevExpress.XtraEditors.LookUpEdit()
        Me._lookUpEdit9 = New DevExpress.XtraEditors.LookUpEdit()
        Me._textEdit52 = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit62 = New DevExpress.XtraEditors.TextEdit()
        Me.ItemsGrid.ViewCollection.Add(Me.ItemsGridView)
        If Me.ItemsGrid.MainView Is Nothing Then Me.ItemsGrid.MainView = Me.ItemsGridView
        Me.HistoryGrid.ViewCollection.Add(Me.HistoryGridView)
        If Me.HistoryGrid.MainView Is Nothing Then Me.HistoryGrid.MainView = Me.HistoryGridView
        Me.LogGrid.ViewCollection.Add(Me.LogGridView)
        If Me.LogGrid.MainView Is Nothing Then Me.LogGrid.MainView = Me.LogGridView
        Me.ExportGrid.ViewCollection.Add(Me.ExportGridView)
        If Me.ExportGrid.MainView Is Nothing Then Me.ExportGrid.MainView = Me.ExportGridView
        Me.PreviewGrid.ViewCollection.Add(Me.PreviewGridView)
        If Me.PreviewGrid.MainView Is Nothing Then Me.PreviewGrid.MainView = Me.PreviewGridView
        Me.ResultsGrid01.ViewCollection.Add(Me.GridLayout01)
        If Me.ResultsGrid01.MainView Is Nothing Then Me.ResultsGrid01.MainView = Me.GridLayout01
        Me.ResultsGrid02.ViewCollection.Add(Me.GridLayout03)
        If Me.ResultsGrid02.MainView Is Nothing Then Me.ResultsGrid02.MainView = Me.GridLayout03
        Me.ResultsGrid03.ViewCollection.Add(Me.GridLayout04)
        If Me.ResultsGrid03.MainView Is Nothing Then Me.ResultsGrid03.MainView = Me.GridLayout04
        Me.ResultsGrid04.ViewCollection.Add(Me.GridLayout05)
        If Me.ResultsGrid04.MainView Is Nothing Then Me.ResultsGrid04.MainView = Me.GridLayout05
        Me.ResultsGrid04.ViewCollection.Add(Me._gridView1)
        If Me.ResultsGrid04.MainView Is Nothing Then Me.ResultsGrid04.MainView = Me._gridView1
        Me._tabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me._tabPage2})
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.AutoScroll = True
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.NotesMemo, Me.TitleTextBox, Me.DescriptionTextBox, Me.PathTextBox, Me.LimitTextBox, Me.VisibleCheckBox,
            Me.ActiveCheckBox, Me.ItemsGrid, Me.CategoryLookup, Me.QuantitySpin, Me.SearchTextBox, Me.ConditionsGroup,
            Me.MinimumSpin, Me.MaximumSpin, Me.StepSpin, Me.ModeLookup, Me.NoteTextBox, Me.ReadOnlyCheckBox,
            Me.SortLookup, Me.TimeoutSpin, Me.HistoryCheckBox, Me.HistoryGrid, Me.LogCheckBox, Me.LogGrid,
            Me.ExportCheckBox, Me.ExportGrid, Me.PreviewCheckBox, Me.PreviewGrid, Me.InputText01, Me.InputText02,
            Me.InputText03, Me.InputText05, Me.InputText06, Me.InputText07, Me.InputText08, Me.InputText09,
            Me.OptionCheck01, Me.OptionCheck02, Me.OptionCheck03, Me.OptionCheck04, Me.OptionCheck05, Me.OptionCheck06,
            Me.OptionCheck07, Me.ResultsGrid01, Me.OptionCheck08, Me.ResultsGrid02, Me.OptionCheck09, Me.ResultsGrid03,
            Me.OptionCheck10, Me.ResultsGrid04, Me.OptionCheck11, Me.OptionCheck12, Me.InputText12, Me.LookupChoice01,
            Me.LookupChoice02, Me.OptionCheck13, Me.OptionCheck14, Me.OptionCheck15, Me._tabControl1, Me._textEdit7,
            Me._lookUpEdit5, Me._lookUpEdit6, Me._lookUpEdit7, Me._lookUpEdit8, Me._lookUpEdit9, Me._textEdit52,
            Me._textEdit62})
        Me.Controls.Add(layout)
        Me.ClientSize = New System.Drawing.Size(800, 600)
    End Sub
End Class
