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
        Me.GetGroup54 = New DevExpress.XtraEditors.GroupControl()
        Me.GetLabel36 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.GetCancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.openFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.groupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GetSeventhLabel = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.GetSubmitButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GetValueColumnEdit = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.GetCodeColumnEdit = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.GetColumnIndexesEdit = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSixthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.GetDate19 = New DevExpress.XtraEditors.DateEdit()
        Me.labelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.GetEleventhTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.GetEighthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetSeventhLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetTenthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.GetNinthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.simpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.simpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.simpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetFourthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.GetFourteenthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.GetCheck55 = New DevExpress.XtraEditors.CheckEdit()
        Me.GetProgressBar35 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.labelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.GetFifteenthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.GetSixteenthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTwentiethTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.GetNineteenthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSeventeenthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSecondTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.GetLookUp23 = New DevExpress.XtraEditors.LookUpEdit()
        Me.labelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.simpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetCheck51 = New DevExpress.XtraEditors.CheckEdit()
        Me.simpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.simpleButton8 = New DevExpress.XtraEditors.SimpleButton()
        Me.groupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.GetPrefixCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.GetFifthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.simpleButton9 = New DevExpress.XtraEditors.SimpleButton()
        Me.simpleButton10 = New DevExpress.XtraEditors.SimpleButton()
        Me.simpleButton11 = New DevExpress.XtraEditors.SimpleButton()
        Me.labelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.GetEighthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.tabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.GetTabPage67 = New DevExpress.XtraTab.XtraTabPage()
        Me.GetGrid65 = New DevExpress.XtraGrid.GridControl()
        Me.GetGridView66 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GetSecondTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.GetGrid68 = New DevExpress.XtraGrid.GridControl()
        Me.GetGridView69 = New DevExpress.XtraGrid.Views.Grid.GridView()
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
        Me.GetSeventhTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.gridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.labelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.GetThirdTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.GetLookUp48 = New DevExpress.XtraEditors.LookUpEdit()
        Me.tabControl2 = New DevExpress.XtraTab.XtraTabControl()
        Me.GetThirdTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.GetFourthTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.labelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTwelfthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.GetCheck34 = New DevExpress.XtraEditors.CheckEdit()
        Me.labelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.GetFolderPathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetOrderEdit04 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.menuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.separator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.simpleButton12 = New DevExpress.XtraEditors.SimpleButton()
        Me.labelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.GetOrderEdit05 = New DevExpress.XtraEditors.TextEdit()
        Me.GetFifthTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.GetFirstLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.labelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.GetFifthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.labelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.GetFourthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.labelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.GetThirdLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.labelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.GetOrderEdit06 = New DevExpress.XtraEditors.TextEdit()
        Me.GetOrderEdit07 = New DevExpress.XtraEditors.TextEdit()
        Me.GetOrderEdit08 = New DevExpress.XtraEditors.TextEdit()
        Me.GetOrderEdit09 = New DevExpress.XtraEditors.TextEdit()
        Me.GetOrderEdit10 = New DevExpress.XtraEditors.TextEdit()
        Me.GetOrderEdit11 = New DevExpress.XtraEditors.TextEdit()
        Me.GetOrderEdit12 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl34 = New DevExpress.XtraEditors.LabelControl()
        Me.GetOrderEdit13 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl37 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl39 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSecondLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetOrderEdit14 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl40 = New DevExpress.XtraEditors.LabelControl()
        Me.menuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetOrderEdit15 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl41 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSecondCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.tabPage6 = New DevExpress.XtraTab.XtraTabPage()
        Me.groupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.labelControl42 = New DevExpress.XtraEditors.LabelControl()
        Me.GetOrderEdit16 = New DevExpress.XtraEditors.TextEdit()
        Me.GetNinthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.labelControl43 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl44 = New DevExpress.XtraEditors.LabelControl()
        Me.GetOrderEdit17 = New DevExpress.XtraEditors.TextEdit()
        Me.groupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.labelControl45 = New DevExpress.XtraEditors.LabelControl()
        Me.GetOrderEdit18 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTenthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.labelControl46 = New DevExpress.XtraEditors.LabelControl()
        Me.GetOrderEdit19 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl47 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl48 = New DevExpress.XtraEditors.LabelControl()
        Me.GetOrderEdit20 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl49 = New DevExpress.XtraEditors.LabelControl()
        Me.GetOrderEdit21 = New DevExpress.XtraEditors.TextEdit()
        Me.GetFirstCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.labelControl50 = New DevExpress.XtraEditors.LabelControl()
        Me.GetOrderEdit22 = New DevExpress.XtraEditors.TextEdit()
        Me.tabPage7 = New DevExpress.XtraTab.XtraTabPage()
        Me.groupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.simpleButton13 = New DevExpress.XtraEditors.SimpleButton()
        Me.labelControl51 = New DevExpress.XtraEditors.LabelControl()
        Me.GetOrderEdit23 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl52 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl53 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl54 = New DevExpress.XtraEditors.LabelControl()
        Me.simpleButton14 = New DevExpress.XtraEditors.SimpleButton()
        Me.labelControl55 = New DevExpress.XtraEditors.LabelControl()
        Me.progressBar2 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.progressBar3 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.GetOrderEdit24 = New DevExpress.XtraEditors.TextEdit()
        Me.simpleButton15 = New DevExpress.XtraEditors.SimpleButton()
        Me.simpleButton16 = New DevExpress.XtraEditors.SimpleButton()
        Me.labelControl56 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl57 = New DevExpress.XtraEditors.LabelControl()
        Me.GetOrderEdit25 = New DevExpress.XtraEditors.TextEdit()
        Me.GetOrderEdit26 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl58 = New DevExpress.XtraEditors.LabelControl()
        Me.simpleButton17 = New DevExpress.XtraEditors.SimpleButton()
        Me.simpleButton18 = New DevExpress.XtraEditors.SimpleButton()
        Me.labelControl59 = New DevExpress.XtraEditors.LabelControl()
        Me.GetOrderEdit27 = New DevExpress.XtraEditors.TextEdit()
        Me.GetContinueOnErrorCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.GetOrderEdit28 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl60 = New DevExpress.XtraEditors.LabelControl()
        Me.GetOrderEdit29 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl61 = New DevExpress.XtraEditors.LabelControl()
        Me.GetOrderEdit30 = New DevExpress.XtraEditors.TextEdit()
        Me.GetSettingCheck63 = New DevExpress.XtraEditors.CheckEdit()
        Me.GetSettingCheck64 = New DevExpress.XtraEditors.CheckEdit()
        Me.GetOrderEdit31 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl62 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl63 = New DevExpress.XtraEditors.LabelControl()
        Me.GetOrderEdit32 = New DevExpress.XtraEditors.TextEdit()
        Me.GetLinkedTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl64 = New DevExpress.XtraEditors.LabelControl()
        Me.tabPage8 = New DevExpress.XtraTab.XtraTabPage()
        Me.GetReferenceTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl65 = New DevExpress.XtraEditors.LabelControl()
        Me.GetOrderEdit01 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl66 = New DevExpress.XtraEditors.LabelControl()
        Me.GetOrderEdit02 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl67 = New DevExpress.XtraEditors.LabelControl()
        Me.GetOrderEdit03 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl68 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSettingEdit20 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl69 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSettingEdit22 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl70 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSettingEdit31 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl71 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSettingEdit34 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl72 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSettingEdit37 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl73 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSettingEdit38 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl74 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSettingEdit39 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl75 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSettingEdit41 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl76 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSettingEdit50 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl77 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSettingEdit55 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl78 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSettingEdit56 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl79 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSettingEdit61 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl80 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSettingEdit65 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl81 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSettingEdit66 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl82 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSettingEdit69 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl83 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSettingEdit71 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl84 = New DevExpress.XtraEditors.LabelControl()
        Me.tabPage9 = New DevExpress.XtraTab.XtraTabPage()
        Me.simpleButton19 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetSettingEdit72 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl85 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSettingEdit73 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl86 = New DevExpress.XtraEditors.LabelControl()
        Me.menuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetSettingCheck67 = New DevExpress.XtraEditors.CheckEdit()
        Me.GetSettingCheck68 = New DevExpress.XtraEditors.CheckEdit()
        Me.GetSettingEdit74 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl87 = New DevExpress.XtraEditors.LabelControl()
        Me.SuspendLayout()
        Me.tabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.GetTabPage67, Me.GetSecondTabPage})
        Me.tabControl2.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.GetThirdTabPage, Me.GetFourthTabPage, Me.GetFifthTabPage, Me.tabPage6, Me.tabPage7, Me.tabPage8, Me.tabPage9})
        Me.GetGrid65.MainView = Me.GetGridView66
        Me.GetGridView66.GridControl = Me.GetGrid65
        Me.GetGrid68.MainView = Me.GetGridView69
        Me.GetGridView69.GridControl = Me.GetGrid68
        Me.GetGrid68.MainView = Me.gridView3
        Me.gridView3.GridControl = Me.GetGrid68
        Me.contextMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuItem1, Me.separator1, Me.menuItem2, Me.menuItem3, Me.separator2, Me.menuItem4, Me.menuItem5})
        Me.contextMenu2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuItem6, Me.separator3, Me.menuItem7, Me.menuItem8, Me.menuItem9, Me.separator4, Me.menuItem10, Me.menuItem11})
        Me.GetGroup54.Name = "groupControl1"
        Me.GetLabel36.Name = "labelControl1"
        Me.textEdit1.Name = "textEdit1"
        Me.GetCancelButton.Name = "simpleButton1"
        Me.groupControl2.Name = "groupControl2"
        Me.GetSeventhLabel.Name = "labelControl2"
        Me.textEdit2.Name = "textEdit2"
        Me.GetSubmitButton.Name = "simpleButton2"
        Me.GetValueColumnEdit.Name = "textEdit3"
        Me.labelControl3.Name = "labelControl3"
        Me.GetCodeColumnEdit.Name = "textEdit4"
        Me.labelControl4.Name = "labelControl4"
        Me.GetColumnIndexesEdit.Name = "textEdit5"
        Me.labelControl5.Name = "labelControl5"
        Me.GetSixthTextBox.Name = "textEdit6"
        Me.labelControl6.Name = "labelControl6"
        Me.labelControl7.Name = "labelControl7"
        Me.GetDate19.Name = "dateEdit1"
        Me.labelControl8.Name = "labelControl8"
        Me.GetEleventhTextBox.Name = "textEdit7"
        Me.GetEighthLookUp.Name = "lookUpEdit1"
        Me.GetSeventhLookUp.Name = "lookUpEdit2"
        Me.GetTenthTextBox.Name = "textEdit8"
        Me.GetNinthTextBox.Name = "textEdit9"
        Me.labelControl9.Name = "labelControl9"
        Me.labelControl10.Name = "labelControl10"
        Me.simpleButton3.Name = "simpleButton3"
        Me.simpleButton4.Name = "simpleButton4"
        Me.simpleButton5.Name = "simpleButton5"
        Me.GetFourthTextBox.Name = "textEdit10"
        Me.labelControl11.Name = "labelControl11"
        Me.GetFourteenthTextBox.Name = "textEdit11"
        Me.GetCheck55.Name = "checkEdit1"
        Me.GetProgressBar35.Name = "progressBar1"
        Me.labelControl12.Name = "labelControl12"
        Me.labelControl13.Name = "labelControl13"
        Me.GetFifteenthTextBox.Name = "textEdit12"
        Me.GetSixteenthTextBox.Name = "textEdit13"
        Me.labelControl14.Name = "labelControl14"
        Me.GetTwentiethTextBox.Name = "textEdit14"
        Me.labelControl15.Name = "labelControl15"
        Me.GetNineteenthTextBox.Name = "textEdit15"
        Me.labelControl16.Name = "labelControl16"
        Me.GetSeventeenthTextBox.Name = "textEdit16"
        Me.labelControl17.Name = "labelControl17"
        Me.GetSecondTextBox.Name = "textEdit17"
        Me.GetLookUp23.Name = "lookUpEdit3"
        Me.labelControl18.Name = "labelControl18"
        Me.simpleButton6.Name = "simpleButton6"
        Me.GetCheck51.Name = "checkEdit2"
        Me.simpleButton7.Name = "simpleButton7"
        Me.simpleButton8.Name = "simpleButton8"
        Me.groupControl3.Name = "groupControl3"
        Me.GetPrefixCheck.Name = "checkEdit3"
        Me.GetFifthTextBox.Name = "textEdit18"
        Me.labelControl19.Name = "labelControl19"
        Me.simpleButton9.Name = "simpleButton9"
        Me.simpleButton10.Name = "simpleButton10"
        Me.simpleButton11.Name = "simpleButton11"
        Me.labelControl20.Name = "labelControl20"
        Me.GetEighthTextBox.Name = "textEdit19"
        Me.labelControl21.Name = "labelControl21"
        Me.GetSeventhTextBox.Name = "textEdit20"
        Me.labelControl22.Name = "labelControl22"
        Me.GetSearchLookUp.Name = "searchLookUpEdit1"
        Me.labelControl23.Name = "labelControl23"
        Me.GetThirdTextBox.Name = "textEdit21"
        Me.GetLookUp48.Name = "lookUpEdit4"
        Me.labelControl24.Name = "labelControl24"
        Me.GetTwelfthTextBox.Name = "textEdit22"
        Me.GetCheck34.Name = "checkEdit4"
        Me.labelControl25.Name = "labelControl25"
        Me.GetFolderPathEdit.Name = "textEdit23"
        Me.GetOrderEdit04.Name = "textEdit24"
        Me.labelControl26.Name = "labelControl26"
        Me.simpleButton12.Name = "simpleButton12"
        Me.labelControl27.Name = "labelControl27"
        Me.GetOrderEdit05.Name = "textEdit25"
        Me.GetFirstLookUp.Name = "lookUpEdit5"
        Me.labelControl28.Name = "labelControl28"
        Me.GetFifthLookUp.Name = "lookUpEdit6"
        Me.labelControl29.Name = "labelControl29"
        Me.GetFourthLookUp.Name = "lookUpEdit7"
        Me.labelControl30.Name = "labelControl30"
        Me.GetThirdLookUp.Name = "lookUpEdit8"
        Me.labelControl31.Name = "labelControl31"
        Me.GetOrderEdit06.Name = "textEdit26"
        Me.GetOrderEdit07.Name = "textEdit27"
        Me.GetOrderEdit08.Name = "textEdit28"
        Me.GetOrderEdit09.Name = "textEdit29"
        Me.GetOrderEdit10.Name = "textEdit30"
        Me.GetOrderEdit11.Name = "textEdit31"
        Me.GetOrderEdit12.Name = "textEdit32"
        Me.labelControl32.Name = "labelControl32"
        Me.labelControl33.Name = "labelControl33"
        Me.labelControl34.Name = "labelControl34"
        Me.GetOrderEdit13.Name = "textEdit33"
        Me.labelControl35.Name = "labelControl35"
        Me.labelControl36.Name = "labelControl36"
        Me.labelControl37.Name = "labelControl37"
        Me.labelControl38.Name = "labelControl38"
        Me.labelControl39.Name = "labelControl39"
        Me.GetSecondLookUp.Name = "lookUpEdit9"
        Me.GetOrderEdit14.Name = "textEdit34"
        Me.labelControl40.Name = "labelControl40"
        Me.GetOrderEdit15.Name = "textEdit35"
        Me.labelControl41.Name = "labelControl41"
        Me.GetSecondCheckBox.Name = "checkEdit5"
        Me.groupControl4.Name = "groupControl4"
        Me.labelControl42.Name = "labelControl42"
        Me.GetOrderEdit16.Name = "textEdit36"
        Me.GetNinthLookUp.Name = "lookUpEdit10"
        Me.labelControl43.Name = "labelControl43"
        Me.labelControl44.Name = "labelControl44"
        Me.GetOrderEdit17.Name = "textEdit37"
        Me.groupControl5.Name = "groupControl5"
        Me.labelControl45.Name = "labelControl45"
        Me.GetOrderEdit18.Name = "textEdit38"
        Me.GetTenthLookUp.Name = "lookUpEdit11"
        Me.labelControl46.Name = "labelControl46"
        Me.GetOrderEdit19.Name = "textEdit39"
        Me.labelControl47.Name = "labelControl47"
        Me.labelControl48.Name = "labelControl48"
        Me.GetOrderEdit20.Name = "textEdit40"
        Me.labelControl49.Name = "labelControl49"
        Me.GetOrderEdit21.Name = "textEdit41"
        Me.GetFirstCheckBox.Name = "checkEdit6"
        Me.labelControl50.Name = "labelControl50"
        Me.GetOrderEdit22.Name = "textEdit42"
        Me.groupControl6.Name = "groupControl6"
        Me.simpleButton13.Name = "simpleButton13"
        Me.labelControl51.Name = "labelControl51"
        Me.GetOrderEdit23.Name = "textEdit43"
        Me.labelControl52.Name = "labelControl52"
        Me.labelControl53.Name = "labelControl53"
        Me.labelControl54.Name = "labelControl54"
        Me.simpleButton14.Name = "simpleButton14"
        Me.labelControl55.Name = "labelControl55"
        Me.progressBar2.Name = "progressBar2"
        Me.progressBar3.Name = "progressBar3"
        Me.GetOrderEdit24.Name = "textEdit44"
        Me.simpleButton15.Name = "simpleButton15"
        Me.simpleButton16.Name = "simpleButton16"
        Me.labelControl56.Name = "labelControl56"
        Me.labelControl57.Name = "labelControl57"
        Me.GetOrderEdit25.Name = "textEdit45"
        Me.GetOrderEdit26.Name = "textEdit46"
        Me.labelControl58.Name = "labelControl58"
        Me.simpleButton17.Name = "simpleButton17"
        Me.simpleButton18.Name = "simpleButton18"
        Me.labelControl59.Name = "labelControl59"
        Me.GetOrderEdit27.Name = "textEdit47"
        Me.GetContinueOnErrorCheck.Name = "checkEdit7"
        Me.GetOrderEdit28.Name = "textEdit48"
        Me.labelControl60.Name = "labelControl60"
        Me.GetOrderEdit29.Name = "textEdit49"
        Me.labelControl61.Name = "labelControl61"
        Me.GetOrderEdit30.Name = "textEdit50"
        Me.GetSettingCheck63.Name = "checkEdit8"
        Me.GetSettingCheck64.Name = "checkEdit9"
        Me.GetOrderEdit31.Name = "textEdit51"
        Me.labelControl62.Name = "labelControl62"
        Me.labelControl63.Name = "labelControl63"
        Me.GetOrderEdit32.Name = "textEdit52"
        Me.GetLinkedTextBox.Name = "textEdit53"
        Me.labelControl64.Name = "labelControl64"
        Me.GetReferenceTextBox.Name = "textEdit54"
        Me.labelControl65.Name = "labelControl65"
        Me.GetOrderEdit01.Name = "textEdit55"
        Me.labelControl66.Name = "labelControl66"
        Me.GetOrderEdit02.Name = "textEdit56"
        Me.labelControl67.Name = "labelControl67"
        Me.GetOrderEdit03.Name = "textEdit57"
        Me.labelControl68.Name = "labelControl68"
        Me.GetSettingEdit20.Name = "textEdit58"
        Me.labelControl69.Name = "labelControl69"
        Me.GetSettingEdit22.Name = "textEdit59"
        Me.labelControl70.Name = "labelControl70"
        Me.GetSettingEdit31.Name = "textEdit60"
        Me.labelControl71.Name = "labelControl71"
        Me.GetSettingEdit34.Name = "textEdit61"
        Me.labelControl72.Name = "labelControl72"
        Me.GetSettingEdit37.Name = "textEdit62"
        Me.labelControl73.Name = "labelControl73"
        Me.GetSettingEdit38.Name = "textEdit63"
        Me.labelControl74.Name = "labelControl74"
        Me.GetSettingEdit39.Name = "textEdit64"
        Me.labelControl75.Name = "labelControl75"
        Me.GetSettingEdit41.Name = "textEdit65"
        Me.labelControl76.Name = "labelControl76"
        Me.GetSettingEdit50.Name = "textEdit66"
        Me.labelControl77.Name = "labelControl77"
        Me.GetSettingEdit55.Name = "textEdit67"
        Me.labelControl78.Name = "labelControl78"
        Me.GetSettingEdit56.Name = "textEdit68"
        Me.labelControl79.Name = "labelControl79"
        Me.GetSettingEdit61.Name = "textEdit69"
        Me.labelControl80.Name = "labelControl80"
        Me.GetSettingEdit65.Name = "textEdit70"
        Me.labelControl81.Name = "labelControl81"
        Me.GetSettingEdit66.Name = "textEdit71"
        Me.labelControl82.Name = "labelControl82"
        Me.GetSettingEdit69.Name = "textEdit72"
        Me.labelControl83.Name = "labelControl83"
        Me.GetSettingEdit71.Name = "textEdit73"
        Me.labelControl84.Name = "labelControl84"
        Me.simpleButton19.Name = "simpleButton19"
        Me.GetSettingEdit72.Name = "textEdit74"
        Me.labelControl85.Name = "labelControl85"
        Me.GetSettingEdit73.Name = "textEdit75"
        Me.labelControl86.Name = "labelControl86"
        Me.GetSettingCheck67.Name = "checkEdit10"
        Me.GetSettingCheck68.Name = "checkEdit11"
        Me.GetSettingEdit74.Name = "textEdit76"
        Me.labelControl87.Name = "labelControl87"
        Me.GetGrid65.Name = "gridControl1"
        Me.GetGrid68.Name = "gridControl2"
        Me.tabControl1.Name = "tabControl1"
        Me.tabControl2.Name = "tabControl2"
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.AutoScroll = True
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.GetGroup54, Me.GetLabel36, Me.textEdit1, Me.GetCancelButton, Me.groupControl2, Me.GetSeventhLabel, _
            Me.textEdit2, Me.GetSubmitButton, Me.GetValueColumnEdit, Me.labelControl3, Me.GetCodeColumnEdit, Me.labelControl4, _
            Me.GetColumnIndexesEdit, Me.labelControl5, Me.GetSixthTextBox, Me.labelControl6, Me.labelControl7, Me.GetDate19, _
            Me.labelControl8, Me.GetEleventhTextBox, Me.GetEighthLookUp, Me.GetSeventhLookUp, Me.GetTenthTextBox, Me.GetNinthTextBox, _
            Me.labelControl9, Me.labelControl10, Me.simpleButton3, Me.simpleButton4, Me.simpleButton5, Me.GetFourthTextBox, _
            Me.labelControl11, Me.GetFourteenthTextBox, Me.GetCheck55, Me.GetProgressBar35, Me.labelControl12, Me.labelControl13, _
            Me.GetFifteenthTextBox, Me.GetSixteenthTextBox, Me.labelControl14, Me.GetTwentiethTextBox, Me.labelControl15, Me.GetNineteenthTextBox, _
            Me.labelControl16, Me.GetSeventeenthTextBox, Me.labelControl17, Me.GetSecondTextBox, Me.GetLookUp23, Me.labelControl18, _
            Me.simpleButton6, Me.GetCheck51, Me.simpleButton7, Me.simpleButton8, Me.groupControl3, Me.GetPrefixCheck, _
            Me.GetFifthTextBox, Me.labelControl19, Me.simpleButton9, Me.simpleButton10, Me.simpleButton11, Me.labelControl20, _
            Me.GetEighthTextBox, Me.labelControl21, Me.GetSeventhTextBox, Me.labelControl22, Me.GetSearchLookUp, Me.labelControl23, _
            Me.GetThirdTextBox, Me.GetLookUp48, Me.labelControl24, Me.GetTwelfthTextBox, Me.GetCheck34, Me.labelControl25, _
            Me.GetFolderPathEdit, Me.GetOrderEdit04, Me.labelControl26, Me.simpleButton12, Me.labelControl27, Me.GetOrderEdit05, _
            Me.GetFirstLookUp, Me.labelControl28, Me.GetFifthLookUp, Me.labelControl29, Me.GetFourthLookUp, Me.labelControl30, _
            Me.GetThirdLookUp, Me.labelControl31, Me.GetOrderEdit06, Me.GetOrderEdit07, Me.GetOrderEdit08, Me.GetOrderEdit09, _
            Me.GetOrderEdit10, Me.GetOrderEdit11, Me.GetOrderEdit12, Me.labelControl32, Me.labelControl33, Me.labelControl34, _
            Me.GetOrderEdit13, Me.labelControl35, Me.labelControl36, Me.labelControl37, Me.labelControl38, Me.labelControl39, _
            Me.GetSecondLookUp, Me.GetOrderEdit14, Me.labelControl40, Me.GetOrderEdit15, Me.labelControl41, Me.GetSecondCheckBox, _
            Me.groupControl4, Me.labelControl42, Me.GetOrderEdit16, Me.GetNinthLookUp, Me.labelControl43, Me.labelControl44, _
            Me.GetOrderEdit17, Me.groupControl5, Me.labelControl45, Me.GetOrderEdit18, Me.GetTenthLookUp, Me.labelControl46, _
            Me.GetOrderEdit19, Me.labelControl47, Me.labelControl48, Me.GetOrderEdit20, Me.labelControl49, Me.GetOrderEdit21, _
            Me.GetFirstCheckBox, Me.labelControl50, Me.GetOrderEdit22, Me.groupControl6, Me.simpleButton13, Me.labelControl51, _
            Me.GetOrderEdit23, Me.labelControl52, Me.labelControl53, Me.labelControl54, Me.simpleButton14, Me.labelControl55, _
            Me.progressBar2, Me.progressBar3, Me.GetOrderEdit24, Me.simpleButton15, Me.simpleButton16, Me.labelControl56, _
            Me.labelControl57, Me.GetOrderEdit25, Me.GetOrderEdit26, Me.labelControl58, Me.simpleButton17, Me.simpleButton18, _
            Me.labelControl59, Me.GetOrderEdit27, Me.GetContinueOnErrorCheck, Me.GetOrderEdit28, Me.labelControl60, Me.GetOrderEdit29, _
            Me.labelControl61, Me.GetOrderEdit30, Me.GetSettingCheck63, Me.GetSettingCheck64, Me.GetOrderEdit31, Me.labelControl62, _
            Me.labelControl63, Me.GetOrderEdit32, Me.GetLinkedTextBox, Me.labelControl64, Me.GetReferenceTextBox, Me.labelControl65, _
            Me.GetOrderEdit01, Me.labelControl66, Me.GetOrderEdit02, Me.labelControl67, Me.GetOrderEdit03, Me.labelControl68, _
            Me.GetSettingEdit20, Me.labelControl69, Me.GetSettingEdit22, Me.labelControl70, Me.GetSettingEdit31, Me.labelControl71, _
            Me.GetSettingEdit34, Me.labelControl72, Me.GetSettingEdit37, Me.labelControl73, Me.GetSettingEdit38, Me.labelControl74, _
            Me.GetSettingEdit39, Me.labelControl75, Me.GetSettingEdit41, Me.labelControl76, Me.GetSettingEdit50, Me.labelControl77, _
            Me.GetSettingEdit55, Me.labelControl78, Me.GetSettingEdit56, Me.labelControl79, Me.GetSettingEdit61, Me.labelControl80, _
            Me.GetSettingEdit65, Me.labelControl81, Me.GetSettingEdit66, Me.labelControl82, Me.GetSettingEdit69, Me.labelControl83, _
            Me.GetSettingEdit71, Me.labelControl84, Me.simpleButton19, Me.GetSettingEdit72, Me.labelControl85, Me.GetSettingEdit73, _
            Me.labelControl86, Me.GetSettingCheck67, Me.GetSettingCheck68, Me.GetSettingEdit74, Me.labelControl87, Me.GetGrid65, _
            Me.GetGrid68, Me.tabControl1, Me.tabControl2})
        Me.Controls.Add(layout)
        Me.Name = "DataEntryForm6"
        Me.ResumeLayout(False)
    End Sub
End Class
