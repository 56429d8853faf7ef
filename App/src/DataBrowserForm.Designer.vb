Partial Public NotInheritable Class DataBrowserForm
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents PrimaryBarButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SecondaryBarButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TertiaryBarButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents QuaternaryBarButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SecondaryBar As DevExpress.XtraBars.Bar
    Friend WithEvents QuinaryBarButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SenaryBarButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarCheckEdit As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents TopDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents StatusStaticItemOne As DevExpress.XtraBars.BarStaticItem
    ' A check box: the same-delivery handler reads its Checked state.
    Friend WithEvents SecondaryCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents StatusStaticItemTwo As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusStaticItemThree As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusStaticItemFour As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents SeptenaryBarButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents OctonaryBarButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents NonaryBarButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DenaryBarButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MainTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents GridContextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrimaryActionButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrimaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemSearchLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents ItemGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PrimaryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SecondaryActionButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrimaryTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondaryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PrimaryTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SecondaryTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents MainGroupControl As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TertiaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TertiaryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SystemLabel As System.Windows.Forms.Label
    Friend WithEvents QuaternaryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PrimaryCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TertiaryCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents QuinaryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents QuaternaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrimaryMemoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents QuinaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrimaryDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SenaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondaryDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents QuaternaryCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondaryMemoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents MainSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents UndenaryBarButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DuodenaryBarButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TertiaryTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents QuaternaryTabPage As DevExpress.XtraTab.XtraTabPage

    ' Controls the code uses that no piece declares.
    Friend WithEvents FirstSearchLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents ThirdLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ServiceCategoryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SecondLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SecondCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FourthMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents TransmissionFailureCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ThirdMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents EntryCompletionCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ThirdCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TenthTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IssueDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents TitleBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RecordCountBarItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents CorrelationIdEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ColorLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FirstCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FeatureBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DateEditControl As DevExpress.XtraEditors.DateEdit
    Friend WithEvents FWDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ReferenceEdit As DevExpress.XtraEditors.TextEdit
    ' No piece holds the designer's layout of this form: these are the controls its code uses, in one
    ' scrolling panel, with the grid views in their grids and the pages in their tab controls.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me._searchLookUpEdit1 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me._gridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.StartTimeEdit = New DevExpress.XtraEditors.TimeEdit()
        Me.FirstButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CategoryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ItemSearchEdit = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.RecordGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NoteEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DescriptionEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.StatusComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TypeComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CommentEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.SaveBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.GetFirstTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetSecondTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetThirdTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetFifthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetSixthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetSeventhTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetEighthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetNinthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetEleventhTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetTwelfthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TertiaryDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.GetFirstDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.GetSecondGroup = New DevExpress.XtraEditors.GroupControl()
        Me.GetThirteenthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetFirstComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ShipFromLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetFifthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GetFourthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetFirstMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.GetSecondMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.PrimaryBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SecondaryBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.TertiaryBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.QuaternaryBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SecondaryBar = New DevExpress.XtraBars.Bar()
        Me.QuinaryBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.RightDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.SecondaryCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.StatusStaticItemTwo = New DevExpress.XtraBars.BarStaticItem()
        Me.OctonaryBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.MainTabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.ItemSearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.ItemGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PrimaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.PrimaryTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SecondaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TertiaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.QuaternaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.PrimaryCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.TertiaryCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.QuinaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.QuaternaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PrimaryMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.QuinaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PrimaryDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.SenaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondaryDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.SecondaryMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.TertiaryTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.QuaternaryTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.FirstSearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.ThirdLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ServiceCategoryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SecondLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SecondCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.FourthMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.TransmissionFailureCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.ThirdMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.EntryCompletionCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.ThirdCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.TenthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.IssueDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.TitleBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RecordCountBarItem = New DevExpress.XtraBars.BarStaticItem()
        Me.CorrelationIdEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ColorLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.FirstCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.FeatureBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DateEditControl = New DevExpress.XtraEditors.DateEdit()
        Me.FWDate = New DevExpress.XtraEditors.DateEdit()
        Me.ReferenceEdit = New DevExpress.XtraEditors.TextEdit()
        Me._searchLookUpEdit1.Properties.View = Me._gridView1
        Me.ItemSearchEdit.Properties.View = Me.RecordGridView
        Me.ItemSearchLookUp.Properties.View = Me.ItemGridView
        Me.MainTabControl.TabPages.Add(Me.TertiaryTabPage)
        Me.MainTabControl.TabPages.Add(Me.QuaternaryTabPage)
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.SecondaryBar})
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.SaveBarButton, Me.PrimaryBarButton, Me.SecondaryBarButton, Me.TertiaryBarButton, Me.QuaternaryBarButton, Me.QuinaryBarButton, Me.StatusStaticItemTwo, Me.OctonaryBarButton, Me.TitleBarItem, Me.RecordCountBarItem, Me.FeatureBarItem})
        Me.SecondaryBar.ItemLinks.AddRange(New DevExpress.XtraBars.BarItem() {Me.SaveBarButton, Me.PrimaryBarButton, Me.SecondaryBarButton, Me.TertiaryBarButton, Me.QuaternaryBarButton, Me.QuinaryBarButton, Me.StatusStaticItemTwo, Me.OctonaryBarButton, Me.TitleBarItem, Me.RecordCountBarItem, Me.FeatureBarItem})
        Me.MainBarManager.Form = Me
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.AutoScroll = True
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me._searchLookUpEdit1, Me.StartTimeEdit, Me.FirstButton, Me.CountLabel, Me.CategoryLookUp, Me.ItemSearchEdit,
            Me.NameEdit, Me.NoteEdit, Me.DescriptionEdit, Me.EndDateEdit, Me.StatusComboBox, Me.TypeComboBox,
            Me.CommentEdit, Me.GetFirstTextEdit, Me.GetSecondTextEdit, Me.GetThirdTextEdit, Me.GetFifthTextEdit, Me.GetSixthTextEdit,
            Me.GetSeventhTextEdit, Me.GetEighthTextEdit, Me.GetNinthTextEdit, Me.GetEleventhTextEdit, Me.GetTwelfthTextEdit, Me.TertiaryDateEdit,
            Me.GetFirstDateEdit, Me.GetSecondGroup, Me.GetThirteenthLabel, Me.GetFirstComboBox, Me.ShipFromLabel, Me.GetFifthButton,
            Me.GetFourthLabel, Me.GetFirstMemo, Me.GetSecondMemo, Me.SecondaryCheckEdit, Me.MainTabControl, Me.ItemSearchLookUp,
            Me.PrimaryLookUp, Me.PrimaryTextEdit, Me.SecondaryLookUp, Me.TertiaryLookUp, Me.QuaternaryLookUp, Me.PrimaryCheckEdit,
            Me.TertiaryCheckEdit, Me.QuinaryLookUp, Me.QuaternaryLabel, Me.PrimaryMemoEdit, Me.QuinaryLabel, Me.PrimaryDateEdit,
            Me.SenaryLabel, Me.SecondaryDateEdit, Me.SecondaryMemoEdit, Me.FirstSearchLookUp, Me.ThirdLookUp, Me.ServiceCategoryLookUp,
            Me.SecondLookUp, Me.SecondCheckEdit, Me.FourthMemo, Me.TransmissionFailureCheckEdit, Me.ThirdMemo, Me.EntryCompletionCheckEdit,
            Me.ThirdCheckEdit, Me.TenthTextEdit, Me.IssueDateEdit, Me.CorrelationIdEdit, Me.ColorLookUp, Me.FirstCheckEdit,
            Me.DateEditControl, Me.FWDate, Me.ReferenceEdit})
        Me.Controls.Add(layout)
        Me.TopDockControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainBarManager.DockControls.Add(Me.TopDockControl)
        Me.Controls.Add(Me.TopDockControl)
        Me.LeftDockControl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MainBarManager.DockControls.Add(Me.LeftDockControl)
        Me.Controls.Add(Me.LeftDockControl)
        Me.RightDockControl.Dock = System.Windows.Forms.DockStyle.Left
        Me.MainBarManager.DockControls.Add(Me.RightDockControl)
        Me.Controls.Add(Me.RightDockControl)
        Me.BottomDockControl.Dock = System.Windows.Forms.DockStyle.Right
        Me.MainBarManager.DockControls.Add(Me.BottomDockControl)
        Me.Controls.Add(Me.BottomDockControl)
        Me.ClientSize = New System.Drawing.Size(800, 600)
    End Sub
End Class
