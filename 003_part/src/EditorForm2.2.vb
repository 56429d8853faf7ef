Partial Public NotInheritable Class EditorForm2
    Inherits DevExpress.XtraEditors.XtraForm

    Private ReportCode As String = CallerVerifier.GetString2(-1144329556)
    Private Options As ProcessingState.ColumnLists = New ProcessingState.ColumnLists
    Private _controls As List(Of Control) = New List(Of Control)
    Private _items As List(Of String) = New List(Of String)

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal; during finalization they may already
        ' be collected.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        ' Runs in every case so the base form still frees its own resources.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' The designer's layout for this form is not in the source, only its control fields. This
    ''' creates every declared control in the plainest layout that shows it: bars and bar items on
    ''' the first bar manager, tab pages on their tab control, each grid view in its grid, menu
    ''' items in their context menu, and the other controls in one scrolling flow panel.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.SearchLookUp1 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.gridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.groupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.spinEdit4 = New DevExpress.XtraEditors.SpinEdit()
        Me.label4 = New Label()
        Me.checkEdit8 = New DevExpress.XtraEditors.CheckEdit()
        Me.groupControl7 = New DevExpress.XtraEditors.GroupControl()
        Me.textEdit15 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.groupControl8 = New DevExpress.XtraEditors.GroupControl()
        Me.labelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit16 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.groupControl9 = New DevExpress.XtraEditors.GroupControl()
        Me.labelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit17 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.CcLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.labelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.ModeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.textEdit18 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit19 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl34 = New DevExpress.XtraEditors.LabelControl()
        Me.FilterLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.labelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit20 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit21 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl37 = New DevExpress.XtraEditors.LabelControl()
        Me.checkEdit9 = New DevExpress.XtraEditors.CheckEdit()
        Me.groupControl10 = New DevExpress.XtraEditors.GroupControl()
        Me.checkEdit10 = New DevExpress.XtraEditors.CheckEdit()
        Me.labelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.lookUpEdit11 = New DevExpress.XtraEditors.LookUpEdit()
        Me.tabPage8 = New DevExpress.XtraTab.XtraTabPage()
        Me.labelControl39 = New DevExpress.XtraEditors.LabelControl()
        Me.lookUpEdit12 = New DevExpress.XtraEditors.LookUpEdit()
        Me.groupControl11 = New DevExpress.XtraEditors.GroupControl()
        Me.spinEdit5 = New DevExpress.XtraEditors.SpinEdit()
        Me.label5 = New Label()
        Me.groupControl12 = New DevExpress.XtraEditors.GroupControl()
        Me.label6 = New Label()
        Me.spinEdit6 = New DevExpress.XtraEditors.SpinEdit()
        Me.label7 = New Label()
        Me.textEdit22 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl40 = New DevExpress.XtraEditors.LabelControl()
        Me.spinEdit7 = New DevExpress.XtraEditors.SpinEdit()
        Me.label8 = New Label()
        Me.textEdit23 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl41 = New DevExpress.XtraEditors.LabelControl()
        Me.groupControl13 = New DevExpress.XtraEditors.GroupControl()
        Me.labelControl42 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl43 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl44 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit24 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit25 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit26 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit27 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl45 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit28 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl46 = New DevExpress.XtraEditors.LabelControl()
        Me.groupControl14 = New DevExpress.XtraEditors.GroupControl()
        Me.textEdit29 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl47 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit30 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl48 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl49 = New DevExpress.XtraEditors.LabelControl()
        Me.lookUpEdit13 = New DevExpress.XtraEditors.LookUpEdit()
        Me.barButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.barButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.groupControl15 = New DevExpress.XtraEditors.GroupControl()
        Me.simpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.simpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.lookUpEdit14 = New DevExpress.XtraEditors.LookUpEdit()
        Me.labelControl50 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl51 = New DevExpress.XtraEditors.LabelControl()
        Me.NotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.TitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SubtitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FooterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CategoryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DescriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OwnerEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OwnerLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DateEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OkButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ReferenceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferenceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DetailsGroup2 = New DevExpress.XtraEditors.GroupControl()
        Me.DetailsLabel = New DevExpress.XtraEditors.LabelControl()
        Me.QuantityEdit = New DevExpress.XtraEditors.TextEdit()
        Me.QuantityLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UnitEdit = New DevExpress.XtraEditors.TextEdit()
        Me.UnitLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RateEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TotalEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NoteEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StatusEdit = New DevExpress.XtraEditors.TextEdit()
        Me.StatusLabel2 = New DevExpress.XtraEditors.LabelControl()
        Me.LimitEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LimitLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ExtraEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OptionsGroup2 = New DevExpress.XtraEditors.GroupControl()
        Me.OptionsLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ContactEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ContactLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ActiveCheck2 = New DevExpress.XtraEditors.CheckEdit()
        Me.barManager = New DevExpress.XtraBars.BarManager()
        Me.bar1 = New DevExpress.XtraBars.Bar()
        Me.bar2 = New DevExpress.XtraBars.Bar()
        Me.bar3 = New DevExpress.XtraBars.Bar()
        Me.barButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.barButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.dockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.dockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.dockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.dockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.tabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.tabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.tabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.textEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit4 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit6 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit7 = New DevExpress.XtraEditors.TextEdit()
        Me.simpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.openFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.groupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.pictureEdit = New DevExpress.XtraEditors.PictureEdit()
        Me.textEdit8 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.lookUpEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.labelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.lookUpEdit2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.labelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.lookUpEdit3 = New DevExpress.XtraEditors.LookUpEdit()
        Me.textEdit9 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit10 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.tabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.textEdit11 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit12 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.lookUpEdit4 = New DevExpress.XtraEditors.LookUpEdit()
        Me.labelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.lookUpEdit5 = New DevExpress.XtraEditors.LookUpEdit()
        Me.tabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.tabPage5 = New DevExpress.XtraTab.XtraTabPage()
        Me.groupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.checkEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.checkEdit2 = New DevExpress.XtraEditors.CheckEdit()
        Me.checkEdit3 = New DevExpress.XtraEditors.CheckEdit()
        Me.checkEdit4 = New DevExpress.XtraEditors.CheckEdit()
        Me.tabPage6 = New DevExpress.XtraTab.XtraTabPage()
        Me.checkEdit5 = New DevExpress.XtraEditors.CheckEdit()
        Me.groupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.spinEdit1 = New DevExpress.XtraEditors.SpinEdit()
        Me.label1 = New System.Windows.Forms.Label()
        Me.groupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.checkEdit6 = New DevExpress.XtraEditors.CheckEdit()
        Me.spinEdit2 = New DevExpress.XtraEditors.SpinEdit()
        Me.label2 = New System.Windows.Forms.Label()
        Me.groupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.checkEdit7 = New DevExpress.XtraEditors.CheckEdit()
        Me.spinEdit3 = New DevExpress.XtraEditors.SpinEdit()
        Me.label3 = New System.Windows.Forms.Label()
        Me.textEdit13 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.tabPage7 = New DevExpress.XtraTab.XtraTabPage()
        Me.labelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.lookUpEdit6 = New DevExpress.XtraEditors.LookUpEdit()
        Me.labelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.lookUpEdit7 = New DevExpress.XtraEditors.LookUpEdit()
        Me.textEdit14 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.SuspendLayout()
        Me.barManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.bar1, Me.bar2, Me.bar3})
        Me.barManager.DockControls.Add(Me.dockControl1)
        Me.barManager.DockControls.Add(Me.dockControl2)
        Me.barManager.DockControls.Add(Me.dockControl3)
        Me.barManager.DockControls.Add(Me.dockControl4)
        Me.barManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.barButtonItem3, Me.barButtonItem4, Me.barButtonItem1, Me.barButtonItem2})
        Me.barManager.Form = Me
        Me.bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barButtonItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.barButtonItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.barButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.barButtonItem2)})
        Me.dockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.dockControl1.Manager = Me.barManager
        Me.dockControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.dockControl2.Manager = Me.barManager
        Me.dockControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.dockControl3.Manager = Me.barManager
        Me.dockControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.dockControl4.Manager = Me.barManager
        Me.tabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPage8, Me.tabPage1, Me.tabPage2, Me.tabPage3, Me.tabPage4, Me.tabPage5, Me.tabPage6, Me.tabPage7})
        Me.SearchLookUp1.Name = "searchLookUpEdit"
        Me.groupControl6.Name = "groupControl6"
        Me.spinEdit4.Name = "spinEdit4"
        Me.label4.Name = "label4"
        Me.checkEdit8.Name = "checkEdit8"
        Me.groupControl7.Name = "groupControl7"
        Me.textEdit15.Name = "textEdit15"
        Me.labelControl23.Name = "labelControl23"
        Me.labelControl24.Name = "labelControl24"
        Me.labelControl25.Name = "labelControl25"
        Me.groupControl8.Name = "groupControl8"
        Me.labelControl26.Name = "labelControl26"
        Me.labelControl27.Name = "labelControl27"
        Me.textEdit16.Name = "textEdit16"
        Me.labelControl28.Name = "labelControl28"
        Me.groupControl9.Name = "groupControl9"
        Me.labelControl29.Name = "labelControl29"
        Me.labelControl30.Name = "labelControl30"
        Me.textEdit17.Name = "textEdit17"
        Me.labelControl31.Name = "labelControl31"
        Me.CcLookUp.Name = "lookUpEdit8"
        Me.labelControl32.Name = "labelControl32"
        Me.ModeLookUp.Name = "lookUpEdit9"
        Me.textEdit18.Name = "textEdit18"
        Me.labelControl33.Name = "labelControl33"
        Me.textEdit19.Name = "textEdit19"
        Me.labelControl34.Name = "labelControl34"
        Me.FilterLookUp.Name = "lookUpEdit10"
        Me.labelControl35.Name = "labelControl35"
        Me.textEdit20.Name = "textEdit20"
        Me.labelControl36.Name = "labelControl36"
        Me.textEdit21.Name = "textEdit21"
        Me.labelControl37.Name = "labelControl37"
        Me.checkEdit9.Name = "checkEdit9"
        Me.groupControl10.Name = "groupControl10"
        Me.checkEdit10.Name = "checkEdit10"
        Me.labelControl38.Name = "labelControl38"
        Me.lookUpEdit11.Name = "lookUpEdit11"
        Me.labelControl39.Name = "labelControl39"
        Me.lookUpEdit12.Name = "lookUpEdit12"
        Me.groupControl11.Name = "groupControl11"
        Me.spinEdit5.Name = "spinEdit5"
        Me.label5.Name = "label5"
        Me.groupControl12.Name = "groupControl12"
        Me.label6.Name = "label6"
        Me.spinEdit6.Name = "spinEdit6"
        Me.label7.Name = "label7"
        Me.textEdit22.Name = "textEdit22"
        Me.labelControl40.Name = "labelControl40"
        Me.spinEdit7.Name = "spinEdit7"
        Me.label8.Name = "label8"
        Me.textEdit23.Name = "textEdit23"
        Me.labelControl41.Name = "labelControl41"
        Me.groupControl13.Name = "groupControl13"
        Me.labelControl42.Name = "labelControl42"
        Me.labelControl43.Name = "labelControl43"
        Me.labelControl44.Name = "labelControl44"
        Me.textEdit24.Name = "textEdit24"
        Me.textEdit25.Name = "textEdit25"
        Me.textEdit26.Name = "textEdit26"
        Me.textEdit27.Name = "textEdit27"
        Me.labelControl45.Name = "labelControl45"
        Me.textEdit28.Name = "textEdit28"
        Me.labelControl46.Name = "labelControl46"
        Me.groupControl14.Name = "groupControl14"
        Me.textEdit29.Name = "textEdit29"
        Me.labelControl47.Name = "labelControl47"
        Me.textEdit30.Name = "textEdit30"
        Me.labelControl48.Name = "labelControl48"
        Me.labelControl49.Name = "labelControl49"
        Me.lookUpEdit13.Name = "lookUpEdit13"
        Me.groupControl15.Name = "groupControl15"
        Me.simpleButton2.Name = "simpleButton2"
        Me.simpleButton3.Name = "simpleButton3"
        Me.lookUpEdit14.Name = "lookUpEdit14"
        Me.labelControl50.Name = "labelControl50"
        Me.labelControl51.Name = "labelControl51"
        Me.NotesMemo.Name = "NotesMemo"
        Me.TitleEdit.Name = "TitleEdit"
        Me.TitleLabel.Name = "TitleLabel"
        Me.SubtitleLabel.Name = "SubtitleLabel"
        Me.FooterLabel.Name = "FooterLabel"
        Me.CategoryLookUp.Name = "CategoryLookUp"
        Me.CodeEdit.Name = "CodeEdit"
        Me.DescriptionEdit.Name = "DescriptionEdit"
        Me.OwnerEdit.Name = "OwnerEdit"
        Me.OwnerLabel.Name = "OwnerLabel"
        Me.DateEdit.Name = "DateEdit"
        Me.DateLabel.Name = "DateLabel"
        Me.OkButton2.Name = "OkButton2"
        Me.CancelSimpleButton.Name = "CancelSimpleButton"
        Me.ApplyButton.Name = "ApplyButton"
        Me.PathEdit.Name = "PathEdit"
        Me.PathLabel.Name = "PathLabel"
        Me.ReferenceEdit.Name = "ReferenceEdit"
        Me.ReferenceLabel.Name = "ReferenceLabel"
        Me.DetailsGroup2.Name = "DetailsGroup2"
        Me.DetailsLabel.Name = "DetailsLabel"
        Me.QuantityEdit.Name = "QuantityEdit"
        Me.QuantityLabel.Name = "QuantityLabel"
        Me.UnitEdit.Name = "UnitEdit"
        Me.UnitLabel.Name = "UnitLabel"
        Me.RateEdit.Name = "RateEdit"
        Me.RateLabel.Name = "RateLabel"
        Me.TotalEdit.Name = "TotalEdit"
        Me.TotalLabel.Name = "TotalLabel"
        Me.NoteEdit.Name = "NoteEdit"
        Me.NoteLabel.Name = "NoteLabel"
        Me.StatusEdit.Name = "StatusEdit"
        Me.StatusLabel2.Name = "StatusLabel2"
        Me.LimitEdit.Name = "LimitEdit"
        Me.LimitLabel.Name = "LimitLabel"
        Me.ExtraEdit.Name = "ExtraEdit"
        Me.OptionsGroup2.Name = "OptionsGroup2"
        Me.OptionsLabel.Name = "OptionsLabel"
        Me.ContactEdit.Name = "ContactEdit"
        Me.ContactLabel.Name = "ContactLabel"
        Me.ActiveCheck2.Name = "ActiveCheck2"
        Me.textEdit1.Name = "textEdit1"
        Me.labelControl1.Name = "labelControl1"
        Me.textEdit2.Name = "textEdit2"
        Me.labelControl2.Name = "labelControl2"
        Me.textEdit3.Name = "textEdit3"
        Me.labelControl3.Name = "labelControl3"
        Me.textEdit4.Name = "textEdit4"
        Me.labelControl4.Name = "labelControl4"
        Me.textEdit5.Name = "textEdit5"
        Me.labelControl5.Name = "labelControl5"
        Me.textEdit6.Name = "textEdit6"
        Me.labelControl6.Name = "labelControl6"
        Me.textEdit7.Name = "textEdit7"
        Me.simpleButton1.Name = "simpleButton1"
        Me.groupControl1.Name = "groupControl1"
        Me.pictureEdit.Name = "pictureEdit"
        Me.textEdit8.Name = "textEdit8"
        Me.labelControl7.Name = "labelControl7"
        Me.labelControl8.Name = "labelControl8"
        Me.lookUpEdit1.Name = "lookUpEdit1"
        Me.labelControl9.Name = "labelControl9"
        Me.lookUpEdit2.Name = "lookUpEdit2"
        Me.labelControl10.Name = "labelControl10"
        Me.lookUpEdit3.Name = "lookUpEdit3"
        Me.textEdit9.Name = "textEdit9"
        Me.labelControl11.Name = "labelControl11"
        Me.textEdit10.Name = "textEdit10"
        Me.labelControl12.Name = "labelControl12"
        Me.textEdit11.Name = "textEdit11"
        Me.labelControl13.Name = "labelControl13"
        Me.textEdit12.Name = "textEdit12"
        Me.labelControl14.Name = "labelControl14"
        Me.labelControl15.Name = "labelControl15"
        Me.lookUpEdit4.Name = "lookUpEdit4"
        Me.labelControl16.Name = "labelControl16"
        Me.lookUpEdit5.Name = "lookUpEdit5"
        Me.groupControl2.Name = "groupControl2"
        Me.checkEdit1.Name = "checkEdit1"
        Me.checkEdit2.Name = "checkEdit2"
        Me.checkEdit3.Name = "checkEdit3"
        Me.checkEdit4.Name = "checkEdit4"
        Me.checkEdit5.Name = "checkEdit5"
        Me.groupControl3.Name = "groupControl3"
        Me.spinEdit1.Name = "spinEdit1"
        Me.label1.Name = "label1"
        Me.groupControl4.Name = "groupControl4"
        Me.checkEdit6.Name = "checkEdit6"
        Me.spinEdit2.Name = "spinEdit2"
        Me.label2.Name = "label2"
        Me.groupControl5.Name = "groupControl5"
        Me.checkEdit7.Name = "checkEdit7"
        Me.spinEdit3.Name = "spinEdit3"
        Me.label3.Name = "label3"
        Me.textEdit13.Name = "textEdit13"
        Me.labelControl17.Name = "labelControl17"
        Me.labelControl18.Name = "labelControl18"
        Me.labelControl19.Name = "labelControl19"
        Me.labelControl20.Name = "labelControl20"
        Me.lookUpEdit6.Name = "lookUpEdit6"
        Me.labelControl21.Name = "labelControl21"
        Me.lookUpEdit7.Name = "lookUpEdit7"
        Me.textEdit14.Name = "textEdit14"
        Me.labelControl22.Name = "labelControl22"
        Me.tabControl.Name = "tabControl"
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.AutoScroll = True
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.SearchLookUp1, Me.groupControl6, Me.spinEdit4, Me.label4, Me.checkEdit8, Me.groupControl7, _
            Me.textEdit15, Me.labelControl23, Me.labelControl24, Me.labelControl25, Me.groupControl8, Me.labelControl26, _
            Me.labelControl27, Me.textEdit16, Me.labelControl28, Me.groupControl9, Me.labelControl29, Me.labelControl30, _
            Me.textEdit17, Me.labelControl31, Me.CcLookUp, Me.labelControl32, Me.ModeLookUp, Me.textEdit18, _
            Me.labelControl33, Me.textEdit19, Me.labelControl34, Me.FilterLookUp, Me.labelControl35, Me.textEdit20, _
            Me.labelControl36, Me.textEdit21, Me.labelControl37, Me.checkEdit9, Me.groupControl10, Me.checkEdit10, _
            Me.labelControl38, Me.lookUpEdit11, Me.labelControl39, Me.lookUpEdit12, Me.groupControl11, Me.spinEdit5, _
            Me.label5, Me.groupControl12, Me.label6, Me.spinEdit6, Me.label7, Me.textEdit22, _
            Me.labelControl40, Me.spinEdit7, Me.label8, Me.textEdit23, Me.labelControl41, Me.groupControl13, _
            Me.labelControl42, Me.labelControl43, Me.labelControl44, Me.textEdit24, Me.textEdit25, Me.textEdit26, _
            Me.textEdit27, Me.labelControl45, Me.textEdit28, Me.labelControl46, Me.groupControl14, Me.textEdit29, _
            Me.labelControl47, Me.textEdit30, Me.labelControl48, Me.labelControl49, Me.lookUpEdit13, Me.groupControl15, _
            Me.simpleButton2, Me.simpleButton3, Me.lookUpEdit14, Me.labelControl50, Me.labelControl51, Me.NotesMemo, _
            Me.TitleEdit, Me.TitleLabel, Me.SubtitleLabel, Me.FooterLabel, Me.CategoryLookUp, Me.CodeEdit, _
            Me.DescriptionEdit, Me.OwnerEdit, Me.OwnerLabel, Me.DateEdit, Me.DateLabel, Me.OkButton2, _
            Me.CancelSimpleButton, Me.ApplyButton, Me.PathEdit, Me.PathLabel, Me.ReferenceEdit, Me.ReferenceLabel, _
            Me.DetailsGroup2, Me.DetailsLabel, Me.QuantityEdit, Me.QuantityLabel, Me.UnitEdit, Me.UnitLabel, _
            Me.RateEdit, Me.RateLabel, Me.TotalEdit, Me.TotalLabel, Me.NoteEdit, Me.NoteLabel, _
            Me.StatusEdit, Me.StatusLabel2, Me.LimitEdit, Me.LimitLabel, Me.ExtraEdit, Me.OptionsGroup2, _
            Me.OptionsLabel, Me.ContactEdit, Me.ContactLabel, Me.ActiveCheck2, Me.textEdit1, Me.labelControl1, _
            Me.textEdit2, Me.labelControl2, Me.textEdit3, Me.labelControl3, Me.textEdit4, Me.labelControl4, _
            Me.textEdit5, Me.labelControl5, Me.textEdit6, Me.labelControl6, Me.textEdit7, Me.simpleButton1, _
            Me.groupControl1, Me.pictureEdit, Me.textEdit8, Me.labelControl7, Me.labelControl8, Me.lookUpEdit1, _
            Me.labelControl9, Me.lookUpEdit2, Me.labelControl10, Me.lookUpEdit3, Me.textEdit9, Me.labelControl11, _
            Me.textEdit10, Me.labelControl12, Me.textEdit11, Me.labelControl13, Me.textEdit12, Me.labelControl14, _
            Me.labelControl15, Me.lookUpEdit4, Me.labelControl16, Me.lookUpEdit5, Me.groupControl2, Me.checkEdit1, _
            Me.checkEdit2, Me.checkEdit3, Me.checkEdit4, Me.checkEdit5, Me.groupControl3, Me.spinEdit1, _
            Me.label1, Me.groupControl4, Me.checkEdit6, Me.spinEdit2, Me.label2, Me.groupControl5, _
            Me.checkEdit7, Me.spinEdit3, Me.label3, Me.textEdit13, Me.labelControl17, Me.labelControl18, _
            Me.labelControl19, Me.labelControl20, Me.lookUpEdit6, Me.labelControl21, Me.lookUpEdit7, Me.textEdit14, _
            Me.labelControl22, Me.tabControl})
        Me.Controls.Add(layout)
        Me.Controls.Add(Me.dockControl1)
        Me.Controls.Add(Me.dockControl2)
        Me.Controls.Add(Me.dockControl3)
        Me.Controls.Add(Me.dockControl4)
        Me.Name = "EditorForm2"
        Me.ResumeLayout(False)
    End Sub
End Class
