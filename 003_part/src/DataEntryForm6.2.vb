Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns

Partial Public NotInheritable Class DataEntryForm6
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Private _pendingText As String = String.Empty
    Private _intList As New List(Of Integer)
    Private _itemNames As New List(Of String)
    Private _textEdits As New List(Of TextEdit)
    Private _countValue As Integer = 1

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only dispose managed components on an explicit Dispose call; _components is Nothing
        ' unless something assigns it.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' Base disposal runs whether or not disposing is true.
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
        Me.groupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.labelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.simpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.openFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.groupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.labelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.simpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.textEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit4 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit6 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.dateEdit1 = New DevExpress.XtraEditors.DateEdit()
        Me.labelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit7 = New DevExpress.XtraEditors.TextEdit()
        Me.lookUpEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.lookUpEdit2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.textEdit8 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit9 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.simpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.simpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.simpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.textEdit10 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit11 = New DevExpress.XtraEditors.TextEdit()
        Me.checkEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.progressBar1 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.labelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit12 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit13 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit14 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit15 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit16 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit17 = New DevExpress.XtraEditors.TextEdit()
        Me.lookUpEdit3 = New DevExpress.XtraEditors.LookUpEdit()
        Me.labelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.simpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.checkEdit2 = New DevExpress.XtraEditors.CheckEdit()
        Me.simpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.simpleButton8 = New DevExpress.XtraEditors.SimpleButton()
        Me.groupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.checkEdit3 = New DevExpress.XtraEditors.CheckEdit()
        Me.textEdit18 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.simpleButton9 = New DevExpress.XtraEditors.SimpleButton()
        Me.simpleButton10 = New DevExpress.XtraEditors.SimpleButton()
        Me.simpleButton11 = New DevExpress.XtraEditors.SimpleButton()
        Me.labelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit19 = New DevExpress.XtraEditors.TextEdit()
        Me.tabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.gridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.gridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.tabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.gridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.gridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.contextMenu1 = New System.Windows.Forms.ContextMenuStrip()
        Me.menuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.separator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.contextMenu2 = New System.Windows.Forms.ContextMenuStrip()
        Me.menuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.separator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.labelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit20 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.searchLookUpEdit1 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.gridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.labelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit21 = New DevExpress.XtraEditors.TextEdit()
        Me.lookUpEdit4 = New DevExpress.XtraEditors.LookUpEdit()
        Me.tabControl2 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.tabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.labelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit22 = New DevExpress.XtraEditors.TextEdit()
        Me.checkEdit4 = New DevExpress.XtraEditors.CheckEdit()
        Me.labelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit23 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit24 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.menuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.separator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.simpleButton12 = New DevExpress.XtraEditors.SimpleButton()
        Me.labelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit25 = New DevExpress.XtraEditors.TextEdit()
        Me.tabPage5 = New DevExpress.XtraTab.XtraTabPage()
        Me.lookUpEdit5 = New DevExpress.XtraEditors.LookUpEdit()
        Me.labelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.lookUpEdit6 = New DevExpress.XtraEditors.LookUpEdit()
        Me.labelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.lookUpEdit7 = New DevExpress.XtraEditors.LookUpEdit()
        Me.labelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.lookUpEdit8 = New DevExpress.XtraEditors.LookUpEdit()
        Me.labelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit26 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit27 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit28 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit29 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit30 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit31 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit32 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl34 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit33 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl37 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl39 = New DevExpress.XtraEditors.LabelControl()
        Me.lookUpEdit9 = New DevExpress.XtraEditors.LookUpEdit()
        Me.textEdit34 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl40 = New DevExpress.XtraEditors.LabelControl()
        Me.menuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.textEdit35 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl41 = New DevExpress.XtraEditors.LabelControl()
        Me.checkEdit5 = New DevExpress.XtraEditors.CheckEdit()
        Me.tabPage6 = New DevExpress.XtraTab.XtraTabPage()
        Me.groupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.labelControl42 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit36 = New DevExpress.XtraEditors.TextEdit()
        Me.lookUpEdit10 = New DevExpress.XtraEditors.LookUpEdit()
        Me.labelControl43 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl44 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit37 = New DevExpress.XtraEditors.TextEdit()
        Me.groupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.labelControl45 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit38 = New DevExpress.XtraEditors.TextEdit()
        Me.lookUpEdit11 = New DevExpress.XtraEditors.LookUpEdit()
        Me.labelControl46 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit39 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl47 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl48 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit40 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl49 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit41 = New DevExpress.XtraEditors.TextEdit()
        Me.checkEdit6 = New DevExpress.XtraEditors.CheckEdit()
        Me.labelControl50 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit42 = New DevExpress.XtraEditors.TextEdit()
        Me.tabPage7 = New DevExpress.XtraTab.XtraTabPage()
        Me.groupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.simpleButton13 = New DevExpress.XtraEditors.SimpleButton()
        Me.labelControl51 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit43 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl52 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl53 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl54 = New DevExpress.XtraEditors.LabelControl()
        Me.simpleButton14 = New DevExpress.XtraEditors.SimpleButton()
        Me.labelControl55 = New DevExpress.XtraEditors.LabelControl()
        Me.progressBar2 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.progressBar3 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.textEdit44 = New DevExpress.XtraEditors.TextEdit()
        Me.simpleButton15 = New DevExpress.XtraEditors.SimpleButton()
        Me.simpleButton16 = New DevExpress.XtraEditors.SimpleButton()
        Me.labelControl56 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl57 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit45 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit46 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl58 = New DevExpress.XtraEditors.LabelControl()
        Me.simpleButton17 = New DevExpress.XtraEditors.SimpleButton()
        Me.simpleButton18 = New DevExpress.XtraEditors.SimpleButton()
        Me.labelControl59 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit47 = New DevExpress.XtraEditors.TextEdit()
        Me.checkEdit7 = New DevExpress.XtraEditors.CheckEdit()
        Me.textEdit48 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl60 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit49 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl61 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit50 = New DevExpress.XtraEditors.TextEdit()
        Me.checkEdit8 = New DevExpress.XtraEditors.CheckEdit()
        Me.checkEdit9 = New DevExpress.XtraEditors.CheckEdit()
        Me.textEdit51 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl62 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl63 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit52 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit53 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl64 = New DevExpress.XtraEditors.LabelControl()
        Me.tabPage8 = New DevExpress.XtraTab.XtraTabPage()
        Me.textEdit54 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl65 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit55 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl66 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit56 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl67 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit57 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl68 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit58 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl69 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit59 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl70 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit60 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl71 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit61 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl72 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit62 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl73 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit63 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl74 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit64 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl75 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit65 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl76 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit66 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl77 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit67 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl78 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit68 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl79 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit69 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl80 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit70 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl81 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit71 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl82 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit72 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl83 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit73 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl84 = New DevExpress.XtraEditors.LabelControl()
        Me.tabPage9 = New DevExpress.XtraTab.XtraTabPage()
        Me.simpleButton19 = New DevExpress.XtraEditors.SimpleButton()
        Me.textEdit74 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl85 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit75 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl86 = New DevExpress.XtraEditors.LabelControl()
        Me.menuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.checkEdit10 = New DevExpress.XtraEditors.CheckEdit()
        Me.checkEdit11 = New DevExpress.XtraEditors.CheckEdit()
        Me.textEdit76 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl87 = New DevExpress.XtraEditors.LabelControl()
        Me.SuspendLayout()
        Me.tabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPage1, Me.tabPage2})
        Me.tabControl2.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPage3, Me.tabPage4, Me.tabPage5, Me.tabPage6, Me.tabPage7, Me.tabPage8, Me.tabPage9})
        Me.gridControl1.MainView = Me.gridView1
        Me.gridView1.GridControl = Me.gridControl1
        Me.gridControl2.MainView = Me.gridView2
        Me.gridView2.GridControl = Me.gridControl2
        Me.gridControl2.MainView = Me.gridView3
        Me.gridView3.GridControl = Me.gridControl2
        Me.contextMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuItem1, Me.separator1, Me.menuItem2, Me.menuItem3, Me.separator2, Me.menuItem4, Me.menuItem5})
        Me.contextMenu2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuItem6, Me.separator3, Me.menuItem7, Me.menuItem8, Me.menuItem9, Me.separator4, Me.menuItem10, Me.menuItem11})
        Me.groupControl1.Name = "groupControl1"
        Me.labelControl1.Name = "labelControl1"
        Me.textEdit1.Name = "textEdit1"
        Me.simpleButton1.Name = "simpleButton1"
        Me.groupControl2.Name = "groupControl2"
        Me.labelControl2.Name = "labelControl2"
        Me.textEdit2.Name = "textEdit2"
        Me.simpleButton2.Name = "simpleButton2"
        Me.textEdit3.Name = "textEdit3"
        Me.labelControl3.Name = "labelControl3"
        Me.textEdit4.Name = "textEdit4"
        Me.labelControl4.Name = "labelControl4"
        Me.textEdit5.Name = "textEdit5"
        Me.labelControl5.Name = "labelControl5"
        Me.textEdit6.Name = "textEdit6"
        Me.labelControl6.Name = "labelControl6"
        Me.labelControl7.Name = "labelControl7"
        Me.dateEdit1.Name = "dateEdit1"
        Me.labelControl8.Name = "labelControl8"
        Me.textEdit7.Name = "textEdit7"
        Me.lookUpEdit1.Name = "lookUpEdit1"
        Me.lookUpEdit2.Name = "lookUpEdit2"
        Me.textEdit8.Name = "textEdit8"
        Me.textEdit9.Name = "textEdit9"
        Me.labelControl9.Name = "labelControl9"
        Me.labelControl10.Name = "labelControl10"
        Me.simpleButton3.Name = "simpleButton3"
        Me.simpleButton4.Name = "simpleButton4"
        Me.simpleButton5.Name = "simpleButton5"
        Me.textEdit10.Name = "textEdit10"
        Me.labelControl11.Name = "labelControl11"
        Me.textEdit11.Name = "textEdit11"
        Me.checkEdit1.Name = "checkEdit1"
        Me.progressBar1.Name = "progressBar1"
        Me.labelControl12.Name = "labelControl12"
        Me.labelControl13.Name = "labelControl13"
        Me.textEdit12.Name = "textEdit12"
        Me.textEdit13.Name = "textEdit13"
        Me.labelControl14.Name = "labelControl14"
        Me.textEdit14.Name = "textEdit14"
        Me.labelControl15.Name = "labelControl15"
        Me.textEdit15.Name = "textEdit15"
        Me.labelControl16.Name = "labelControl16"
        Me.textEdit16.Name = "textEdit16"
        Me.labelControl17.Name = "labelControl17"
        Me.textEdit17.Name = "textEdit17"
        Me.lookUpEdit3.Name = "lookUpEdit3"
        Me.labelControl18.Name = "labelControl18"
        Me.simpleButton6.Name = "simpleButton6"
        Me.checkEdit2.Name = "checkEdit2"
        Me.simpleButton7.Name = "simpleButton7"
        Me.simpleButton8.Name = "simpleButton8"
        Me.groupControl3.Name = "groupControl3"
        Me.checkEdit3.Name = "checkEdit3"
        Me.textEdit18.Name = "textEdit18"
        Me.labelControl19.Name = "labelControl19"
        Me.simpleButton9.Name = "simpleButton9"
        Me.simpleButton10.Name = "simpleButton10"
        Me.simpleButton11.Name = "simpleButton11"
        Me.labelControl20.Name = "labelControl20"
        Me.textEdit19.Name = "textEdit19"
        Me.labelControl21.Name = "labelControl21"
        Me.textEdit20.Name = "textEdit20"
        Me.labelControl22.Name = "labelControl22"
        Me.searchLookUpEdit1.Name = "searchLookUpEdit1"
        Me.labelControl23.Name = "labelControl23"
        Me.textEdit21.Name = "textEdit21"
        Me.lookUpEdit4.Name = "lookUpEdit4"
        Me.labelControl24.Name = "labelControl24"
        Me.textEdit22.Name = "textEdit22"
        Me.checkEdit4.Name = "checkEdit4"
        Me.labelControl25.Name = "labelControl25"
        Me.textEdit23.Name = "textEdit23"
        Me.textEdit24.Name = "textEdit24"
        Me.labelControl26.Name = "labelControl26"
        Me.simpleButton12.Name = "simpleButton12"
        Me.labelControl27.Name = "labelControl27"
        Me.textEdit25.Name = "textEdit25"
        Me.lookUpEdit5.Name = "lookUpEdit5"
        Me.labelControl28.Name = "labelControl28"
        Me.lookUpEdit6.Name = "lookUpEdit6"
        Me.labelControl29.Name = "labelControl29"
        Me.lookUpEdit7.Name = "lookUpEdit7"
        Me.labelControl30.Name = "labelControl30"
        Me.lookUpEdit8.Name = "lookUpEdit8"
        Me.labelControl31.Name = "labelControl31"
        Me.textEdit26.Name = "textEdit26"
        Me.textEdit27.Name = "textEdit27"
        Me.textEdit28.Name = "textEdit28"
        Me.textEdit29.Name = "textEdit29"
        Me.textEdit30.Name = "textEdit30"
        Me.textEdit31.Name = "textEdit31"
        Me.textEdit32.Name = "textEdit32"
        Me.labelControl32.Name = "labelControl32"
        Me.labelControl33.Name = "labelControl33"
        Me.labelControl34.Name = "labelControl34"
        Me.textEdit33.Name = "textEdit33"
        Me.labelControl35.Name = "labelControl35"
        Me.labelControl36.Name = "labelControl36"
        Me.labelControl37.Name = "labelControl37"
        Me.labelControl38.Name = "labelControl38"
        Me.labelControl39.Name = "labelControl39"
        Me.lookUpEdit9.Name = "lookUpEdit9"
        Me.textEdit34.Name = "textEdit34"
        Me.labelControl40.Name = "labelControl40"
        Me.textEdit35.Name = "textEdit35"
        Me.labelControl41.Name = "labelControl41"
        Me.checkEdit5.Name = "checkEdit5"
        Me.groupControl4.Name = "groupControl4"
        Me.labelControl42.Name = "labelControl42"
        Me.textEdit36.Name = "textEdit36"
        Me.lookUpEdit10.Name = "lookUpEdit10"
        Me.labelControl43.Name = "labelControl43"
        Me.labelControl44.Name = "labelControl44"
        Me.textEdit37.Name = "textEdit37"
        Me.groupControl5.Name = "groupControl5"
        Me.labelControl45.Name = "labelControl45"
        Me.textEdit38.Name = "textEdit38"
        Me.lookUpEdit11.Name = "lookUpEdit11"
        Me.labelControl46.Name = "labelControl46"
        Me.textEdit39.Name = "textEdit39"
        Me.labelControl47.Name = "labelControl47"
        Me.labelControl48.Name = "labelControl48"
        Me.textEdit40.Name = "textEdit40"
        Me.labelControl49.Name = "labelControl49"
        Me.textEdit41.Name = "textEdit41"
        Me.checkEdit6.Name = "checkEdit6"
        Me.labelControl50.Name = "labelControl50"
        Me.textEdit42.Name = "textEdit42"
        Me.groupControl6.Name = "groupControl6"
        Me.simpleButton13.Name = "simpleButton13"
        Me.labelControl51.Name = "labelControl51"
        Me.textEdit43.Name = "textEdit43"
        Me.labelControl52.Name = "labelControl52"
        Me.labelControl53.Name = "labelControl53"
        Me.labelControl54.Name = "labelControl54"
        Me.simpleButton14.Name = "simpleButton14"
        Me.labelControl55.Name = "labelControl55"
        Me.progressBar2.Name = "progressBar2"
        Me.progressBar3.Name = "progressBar3"
        Me.textEdit44.Name = "textEdit44"
        Me.simpleButton15.Name = "simpleButton15"
        Me.simpleButton16.Name = "simpleButton16"
        Me.labelControl56.Name = "labelControl56"
        Me.labelControl57.Name = "labelControl57"
        Me.textEdit45.Name = "textEdit45"
        Me.textEdit46.Name = "textEdit46"
        Me.labelControl58.Name = "labelControl58"
        Me.simpleButton17.Name = "simpleButton17"
        Me.simpleButton18.Name = "simpleButton18"
        Me.labelControl59.Name = "labelControl59"
        Me.textEdit47.Name = "textEdit47"
        Me.checkEdit7.Name = "checkEdit7"
        Me.textEdit48.Name = "textEdit48"
        Me.labelControl60.Name = "labelControl60"
        Me.textEdit49.Name = "textEdit49"
        Me.labelControl61.Name = "labelControl61"
        Me.textEdit50.Name = "textEdit50"
        Me.checkEdit8.Name = "checkEdit8"
        Me.checkEdit9.Name = "checkEdit9"
        Me.textEdit51.Name = "textEdit51"
        Me.labelControl62.Name = "labelControl62"
        Me.labelControl63.Name = "labelControl63"
        Me.textEdit52.Name = "textEdit52"
        Me.textEdit53.Name = "textEdit53"
        Me.labelControl64.Name = "labelControl64"
        Me.textEdit54.Name = "textEdit54"
        Me.labelControl65.Name = "labelControl65"
        Me.textEdit55.Name = "textEdit55"
        Me.labelControl66.Name = "labelControl66"
        Me.textEdit56.Name = "textEdit56"
        Me.labelControl67.Name = "labelControl67"
        Me.textEdit57.Name = "textEdit57"
        Me.labelControl68.Name = "labelControl68"
        Me.textEdit58.Name = "textEdit58"
        Me.labelControl69.Name = "labelControl69"
        Me.textEdit59.Name = "textEdit59"
        Me.labelControl70.Name = "labelControl70"
        Me.textEdit60.Name = "textEdit60"
        Me.labelControl71.Name = "labelControl71"
        Me.textEdit61.Name = "textEdit61"
        Me.labelControl72.Name = "labelControl72"
        Me.textEdit62.Name = "textEdit62"
        Me.labelControl73.Name = "labelControl73"
        Me.textEdit63.Name = "textEdit63"
        Me.labelControl74.Name = "labelControl74"
        Me.textEdit64.Name = "textEdit64"
        Me.labelControl75.Name = "labelControl75"
        Me.textEdit65.Name = "textEdit65"
        Me.labelControl76.Name = "labelControl76"
        Me.textEdit66.Name = "textEdit66"
        Me.labelControl77.Name = "labelControl77"
        Me.textEdit67.Name = "textEdit67"
        Me.labelControl78.Name = "labelControl78"
        Me.textEdit68.Name = "textEdit68"
        Me.labelControl79.Name = "labelControl79"
        Me.textEdit69.Name = "textEdit69"
        Me.labelControl80.Name = "labelControl80"
        Me.textEdit70.Name = "textEdit70"
        Me.labelControl81.Name = "labelControl81"
        Me.textEdit71.Name = "textEdit71"
        Me.labelControl82.Name = "labelControl82"
        Me.textEdit72.Name = "textEdit72"
        Me.labelControl83.Name = "labelControl83"
        Me.textEdit73.Name = "textEdit73"
        Me.labelControl84.Name = "labelControl84"
        Me.simpleButton19.Name = "simpleButton19"
        Me.textEdit74.Name = "textEdit74"
        Me.labelControl85.Name = "labelControl85"
        Me.textEdit75.Name = "textEdit75"
        Me.labelControl86.Name = "labelControl86"
        Me.checkEdit10.Name = "checkEdit10"
        Me.checkEdit11.Name = "checkEdit11"
        Me.textEdit76.Name = "textEdit76"
        Me.labelControl87.Name = "labelControl87"
        Me.gridControl1.Name = "gridControl1"
        Me.gridControl2.Name = "gridControl2"
        Me.tabControl1.Name = "tabControl1"
        Me.tabControl2.Name = "tabControl2"
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.AutoScroll = True
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.groupControl1, Me.labelControl1, Me.textEdit1, Me.simpleButton1, Me.groupControl2, Me.labelControl2, _
            Me.textEdit2, Me.simpleButton2, Me.textEdit3, Me.labelControl3, Me.textEdit4, Me.labelControl4, _
            Me.textEdit5, Me.labelControl5, Me.textEdit6, Me.labelControl6, Me.labelControl7, Me.dateEdit1, _
            Me.labelControl8, Me.textEdit7, Me.lookUpEdit1, Me.lookUpEdit2, Me.textEdit8, Me.textEdit9, _
            Me.labelControl9, Me.labelControl10, Me.simpleButton3, Me.simpleButton4, Me.simpleButton5, Me.textEdit10, _
            Me.labelControl11, Me.textEdit11, Me.checkEdit1, Me.progressBar1, Me.labelControl12, Me.labelControl13, _
            Me.textEdit12, Me.textEdit13, Me.labelControl14, Me.textEdit14, Me.labelControl15, Me.textEdit15, _
            Me.labelControl16, Me.textEdit16, Me.labelControl17, Me.textEdit17, Me.lookUpEdit3, Me.labelControl18, _
            Me.simpleButton6, Me.checkEdit2, Me.simpleButton7, Me.simpleButton8, Me.groupControl3, Me.checkEdit3, _
            Me.textEdit18, Me.labelControl19, Me.simpleButton9, Me.simpleButton10, Me.simpleButton11, Me.labelControl20, _
            Me.textEdit19, Me.labelControl21, Me.textEdit20, Me.labelControl22, Me.searchLookUpEdit1, Me.labelControl23, _
            Me.textEdit21, Me.lookUpEdit4, Me.labelControl24, Me.textEdit22, Me.checkEdit4, Me.labelControl25, _
            Me.textEdit23, Me.textEdit24, Me.labelControl26, Me.simpleButton12, Me.labelControl27, Me.textEdit25, _
            Me.lookUpEdit5, Me.labelControl28, Me.lookUpEdit6, Me.labelControl29, Me.lookUpEdit7, Me.labelControl30, _
            Me.lookUpEdit8, Me.labelControl31, Me.textEdit26, Me.textEdit27, Me.textEdit28, Me.textEdit29, _
            Me.textEdit30, Me.textEdit31, Me.textEdit32, Me.labelControl32, Me.labelControl33, Me.labelControl34, _
            Me.textEdit33, Me.labelControl35, Me.labelControl36, Me.labelControl37, Me.labelControl38, Me.labelControl39, _
            Me.lookUpEdit9, Me.textEdit34, Me.labelControl40, Me.textEdit35, Me.labelControl41, Me.checkEdit5, _
            Me.groupControl4, Me.labelControl42, Me.textEdit36, Me.lookUpEdit10, Me.labelControl43, Me.labelControl44, _
            Me.textEdit37, Me.groupControl5, Me.labelControl45, Me.textEdit38, Me.lookUpEdit11, Me.labelControl46, _
            Me.textEdit39, Me.labelControl47, Me.labelControl48, Me.textEdit40, Me.labelControl49, Me.textEdit41, _
            Me.checkEdit6, Me.labelControl50, Me.textEdit42, Me.groupControl6, Me.simpleButton13, Me.labelControl51, _
            Me.textEdit43, Me.labelControl52, Me.labelControl53, Me.labelControl54, Me.simpleButton14, Me.labelControl55, _
            Me.progressBar2, Me.progressBar3, Me.textEdit44, Me.simpleButton15, Me.simpleButton16, Me.labelControl56, _
            Me.labelControl57, Me.textEdit45, Me.textEdit46, Me.labelControl58, Me.simpleButton17, Me.simpleButton18, _
            Me.labelControl59, Me.textEdit47, Me.checkEdit7, Me.textEdit48, Me.labelControl60, Me.textEdit49, _
            Me.labelControl61, Me.textEdit50, Me.checkEdit8, Me.checkEdit9, Me.textEdit51, Me.labelControl62, _
            Me.labelControl63, Me.textEdit52, Me.textEdit53, Me.labelControl64, Me.textEdit54, Me.labelControl65, _
            Me.textEdit55, Me.labelControl66, Me.textEdit56, Me.labelControl67, Me.textEdit57, Me.labelControl68, _
            Me.textEdit58, Me.labelControl69, Me.textEdit59, Me.labelControl70, Me.textEdit60, Me.labelControl71, _
            Me.textEdit61, Me.labelControl72, Me.textEdit62, Me.labelControl73, Me.textEdit63, Me.labelControl74, _
            Me.textEdit64, Me.labelControl75, Me.textEdit65, Me.labelControl76, Me.textEdit66, Me.labelControl77, _
            Me.textEdit67, Me.labelControl78, Me.textEdit68, Me.labelControl79, Me.textEdit69, Me.labelControl80, _
            Me.textEdit70, Me.labelControl81, Me.textEdit71, Me.labelControl82, Me.textEdit72, Me.labelControl83, _
            Me.textEdit73, Me.labelControl84, Me.simpleButton19, Me.textEdit74, Me.labelControl85, Me.textEdit75, _
            Me.labelControl86, Me.checkEdit10, Me.checkEdit11, Me.textEdit76, Me.labelControl87, Me.gridControl1, _
            Me.gridControl2, Me.tabControl1, Me.tabControl2})
        Me.Controls.Add(layout)
        Me.Name = "DataEntryForm6"
        Me.ResumeLayout(False)
    End Sub
End Class
