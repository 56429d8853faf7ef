Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Map.Kml
Imports System.ComponentModel
Imports Newtonsoft.Json
Imports RestSharp
Imports Excel
Imports DevExpress.Spreadsheet
Imports DevExpress.Spreadsheet.Model
Imports AlnoLin

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class BulkDeleteForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Windows Form Designer tarafından gerekli
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets Handles clauses wire events to these fields. Assigning a new control
    ''' to a field moves its handlers to the new instance and detaches them from the old one.
    ''' </summary>
    Friend WithEvents _notesMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _pageTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents _tabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _tabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _progressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents _tabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _resultsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents _resultsView As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' The context menu has two items, _menuItem1 and _menuItem2, and their actions come from their
    ''' Click handlers.
    ''' </summary>
    Friend WithEvents _contextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _menuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _groupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _simpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _lookUpEdit1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _lookUpEdit3 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit4 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _lookUpEdit5 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit6 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _tabPage4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _groupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _simpleButton7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _groupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _simpleButton8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _groupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _simpleButton9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _lookUpEdit7 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit8 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit9 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton12 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton13 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton15 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton16 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _groupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _checkEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _labelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit10 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _simpleButton17 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _tabPage5 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _groupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _simpleButton18 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit11 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _simpleButton19 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _groupControl7 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _simpleButton20 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _groupControl8 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _simpleButton21 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _lookUpEdit12 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _simpleButton22 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit13 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _simpleButton23 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _tabPage6 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _groupControl9 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _simpleButton24 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _groupControl10 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _labelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit14 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _textEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton25 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _lookUpEdit15 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton26 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _groupControl11 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _simpleButton27 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _checkEdit3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _simpleButton28 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton29 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit16 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _groupControl12 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _simpleButton30 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _tabPage7 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _groupControl13 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _simpleButton31 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton32 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _checkEdit4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _groupControl14 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _simpleButton33 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton34 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton35 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton36 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _groupControl15 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _simpleButton37 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit17 As DevExpress.XtraEditors.LookUpEdit

    ''' <summary>
    ''' Set only by the constructor in this class.
    ''' </summary>
    Dim _filterValue As String
    ''' <summary>
    ''' The array is declared without bounds, so it is Nothing, not empty, until assigned. Check it
    ''' before reading Length or indexing.
    ''' </summary>
    Dim _itemList() As String
    ''' <summary>
    ''' Class-level Dim makes these Private, and both strings start as Nothing.
    ''' </summary>
    Dim _itemText, _commandText As String

    ''' <summary>
    ''' Controls exist only after InitializeComponent returns, so nothing that reads a control may
    ''' run above it.
    ''' </summary>
    Public Sub New(ByVal filterValue As String)
        InitializeComponent()
        ' The value is kept exactly as passed, and Nothing or an empty string is accepted without
        ' a check. Code that reads it must handle both.
        _filterValue = filterValue
    End Sub

    ''' <summary>
    ''' The debugger steps over this method, so breakpoints in it are skipped during step-through.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when no designer component needed a container, so it is checked
        ' before disposing.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        ' The base call sits outside the If so the form's own handles are released whether Dispose
        ' runs from code (disposing True) or from the finalizer (disposing False).
        MyBase.Dispose(disposing)
    End Sub
End Class
