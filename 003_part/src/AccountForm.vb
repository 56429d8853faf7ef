<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class AccountForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is declared WithEvents, so assigning a field moves any Handles-clause
    ''' handlers from the old control to the new one, and setting it to Nothing detaches them.
    ''' Friend access lets other code in this assembly reach these controls directly.
    ''' </summary>
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _headerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _headerEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _captionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_Kullanici_Sifre As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _barManager As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents _barSecondary As DevExpress.XtraBars.Bar
    Friend WithEvents _barTertiary As DevExpress.XtraBars.Bar
    Friend WithEvents _barDockTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barDockRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _okButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _cancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _statusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _gridControlMain As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridViewMain As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _tabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents _tabPageFirst As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _tabPageSecond As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _labelOne As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _editOne As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btn_Ekle_Yetki As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _lookUpOne As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelTwo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelThree As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpTwo As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelFour As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpThree As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _buttonTwo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _lookUpFour As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelFive As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelSix As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _spinOne As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _labelSeven As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _spinTwo As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _progressOne As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents _checkOne As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _tabPageThird As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _tabPageFourth As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _tabPageFifth As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _buttonThree As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _gridControlSecond As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridViewSecond As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupBox1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents pgrs_Masa_Klavyesi_Yukle As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ctx As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctx_Gonderilenler As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _menuItemThree As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _separatorTwo As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _menuItemFour As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chk_Lisan_Masasi_Klavyesi_Tumun_Ekle As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupBox2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents pgrs_Lisan_Masa_Klavyesi_Yukle As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents btn_Lisan_Masasi_Klavyesi_Tek_Kutu_Gonder As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Panel2 As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents GroupBox3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _progressFour As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents btn_Lisan_Masasi_Zemini_Kutulari_Gonder As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl3 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _labelEight As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _contextMenuThree As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _separatorThree As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuItemSeven As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuItemEight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _groupFive As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _progressFive As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents GridControl4 As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridViewFourth As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _buttonSix As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _contextMenuFour As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _menuItemNine As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _separatorFour As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _menuItemTen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _buttonSeven As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _lookUpFive As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelTen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _buttonEight As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonNine As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonTen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonEleven As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _statusItem As DevExpress.XtraBars.BarStaticItem
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can touch controls
    ''' without marshalling, but slow work inside it freezes the whole window until it returns.
    ''' </summary>
    Friend WithEvents _pollTimer As System.Windows.Forms.Timer
    Friend WithEvents _buttonTwelve As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonThirteen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonFourteen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonFifteen As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Class-level Dim fields are Private. The strings start as Nothing rather than an empty
    ''' string, and the integers start at 0, so any code that reads them before they are assigned
    ''' must allow for those values.
    ''' </summary>
    Dim _filePath As String
    Dim _connectionString As String
    Dim _filePath2 As String
    Dim _accessCode As String
    Dim _period As Integer
    Dim _pageIndex As Integer

    ''' <summary>
    ''' InitializeComponent must run first, because every control field is Nothing until it does;
    ''' any setup code belongs after this call, never before it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is only created when the form owns non-visual components, so
        ' the null check is needed. Managed objects are released only when disposing is True; on
        ' the finalizer path they may already be gone and must not be touched.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        ' The base form is always disposed last, even when there is nothing of our own to release,
        ' so its window handle and child controls are freed after our components.
        MyBase.Dispose(disposing)
    End Sub
End Class
