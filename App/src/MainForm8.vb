' Declares the controls and state fields of a DevExpress XtraForm and holds no logic of its own.
' The controls are a BarManager with its bars, button items, static items and four dock controls;
' labels, text, lookup and check editors laid out in group controls across a four-page tab
' control; a search lookup editor backed by a grid view; and an open-file dialog. Every control
' field is hidden from debugger variable windows. The plain private fields after them keep form
' state and start at their language defaults (False, 0 or Nothing) until other code assigns them.
' The class is NotInheritable, so these members cannot be extended by a subclass.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class MainForm8
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Container typed as IContainer for components owned by the form; nothing is assigned here, so
    ''' it stays Nothing until set.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' DebuggerBrowsableState.Never hides this field, and each control field below marked the same
    ''' way, from the debugger's variable windows without changing runtime behaviour.
    ''' </summary>
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _barManager1 As DevExpress.XtraBars.BarManager
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _barButtonItem1 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Bars are toolbars owned by the BarManager, which places them in one of the four dock
    ''' controls declared below.
    ''' </summary>
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _bar1 As DevExpress.XtraBars.Bar
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _bar2 As DevExpress.XtraBars.Bar
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _barButtonItem2 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The BarManager docks its bars into these four BarDockControl instances, one per form edge
    ''' (top, bottom, left, right).
    ''' </summary>
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _barDockControlTop As DevExpress.XtraBars.BarDockControl
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _barDockControlBottom As DevExpress.XtraBars.BarDockControl
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _barDockControlLeft As DevExpress.XtraBars.BarDockControl
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _barDockControlRight As DevExpress.XtraBars.BarDockControl
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _barButtonItem3 As DevExpress.XtraBars.BarButtonItem
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _barButtonItem4 As DevExpress.XtraBars.BarButtonItem
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _barButtonItem5 As DevExpress.XtraBars.BarButtonItem
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _barButtonItem6 As DevExpress.XtraBars.BarButtonItem
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _barButtonItem7 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Repository items carry editor settings that in-place editors reuse rather than being visible
    ''' controls themselves, so these two check-edit settings appear only where an editor refers to
    ''' them.
    ''' </summary>
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _repositoryCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _repositoryCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    ''' <summary>
    ''' Static items show read-only text or images in a bar and raise no edit value of their own.
    ''' </summary>
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _barStaticItem1 As DevExpress.XtraBars.BarStaticItem
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _barStaticItem2 As DevExpress.XtraBars.BarStaticItem
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _labelControl1 As DevExpress.XtraEditors.LabelControl
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _textEdit1 As DevExpress.XtraEditors.TextEdit
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _labelControl2 As DevExpress.XtraEditors.LabelControl
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _labelControl3 As DevExpress.XtraEditors.LabelControl
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _labelControl4 As DevExpress.XtraEditors.LabelControl
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _labelControl5 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' LookUpEdit shows a dropdown of rows from a data source and stores the chosen row's value
    ''' field, not its display text.
    ''' </summary>
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _lookUpEdit1 As DevExpress.XtraEditors.LookUpEdit
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _lookUpEdit2 As DevExpress.XtraEditors.LookUpEdit
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _lookUpEdit3 As DevExpress.XtraEditors.LookUpEdit
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _lookUpEdit4 As DevExpress.XtraEditors.LookUpEdit
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _labelControl6 As DevExpress.XtraEditors.LabelControl
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _textEdit2 As DevExpress.XtraEditors.TextEdit
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _labelControl7 As DevExpress.XtraEditors.LabelControl
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _textEdit3 As DevExpress.XtraEditors.TextEdit
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _checkEdit1 As DevExpress.XtraEditors.CheckEdit
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _checkEdit2 As DevExpress.XtraEditors.CheckEdit
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _textEdit4 As DevExpress.XtraEditors.TextEdit
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _labelControl8 As DevExpress.XtraEditors.LabelControl
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _labelControl9 As DevExpress.XtraEditors.LabelControl
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _lookUpEdit5 As DevExpress.XtraEditors.LookUpEdit
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _labelControl10 As DevExpress.XtraEditors.LabelControl
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _lookUpEdit6 As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Group controls are captioned panels that gather related editors.
    ''' </summary>
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _groupControl1 As DevExpress.XtraEditors.GroupControl
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _groupControl2 As DevExpress.XtraEditors.GroupControl
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _lookUpEdit7 As DevExpress.XtraEditors.LookUpEdit
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _labelControl11 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Standard Windows Forms file picker; it returns the chosen path only when ShowDialog reports
    ''' OK.
    ''' </summary>
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _openFileDialog As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' Tab control whose pages are the four XtraTabPage fields declared below; only the selected
    ''' page's controls are visible at a time.
    ''' </summary>
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _tabControl As DevExpress.XtraTab.XtraTabControl
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _tabPage1 As DevExpress.XtraTab.XtraTabPage
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _barButtonItem8 As DevExpress.XtraBars.BarButtonItem
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _checkEdit3 As DevExpress.XtraEditors.CheckEdit
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _lookUpEdit8 As DevExpress.XtraEditors.LookUpEdit
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _labelControl12 As DevExpress.XtraEditors.LabelControl
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _tabPage2 As DevExpress.XtraTab.XtraTabPage
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _groupControl4 As DevExpress.XtraEditors.GroupControl
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _checkEdit4 As DevExpress.XtraEditors.CheckEdit
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _checkEdit5 As DevExpress.XtraEditors.CheckEdit
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _checkEdit6 As DevExpress.XtraEditors.CheckEdit
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _labelControl13 As DevExpress.XtraEditors.LabelControl
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _lookUpEdit9 As DevExpress.XtraEditors.LookUpEdit
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _lookUpEdit10 As DevExpress.XtraEditors.LookUpEdit
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _tabPage3 As DevExpress.XtraTab.XtraTabPage
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _groupControl5 As DevExpress.XtraEditors.GroupControl
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _lookUpEdit11 As DevExpress.XtraEditors.LookUpEdit
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _labelControl15 As DevExpress.XtraEditors.LabelControl
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _checkEdit7 As DevExpress.XtraEditors.CheckEdit
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _labelControl16 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' SearchLookUpEdit shows its popup list through the GridView declared next, which adds a
    ''' search box and filtering over the rows.
    ''' </summary>
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _searchLookUpEdit As DevExpress.XtraEditors.SearchLookUpEdit
    ''' <summary>
    ''' Grid view used as the popup of the search lookup editor; its columns decide what the user
    ''' can see and search.
    ''' </summary>
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _searchLookUpEditView As DevExpress.XtraGrid.Views.Grid.GridView
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _tabPage4 As DevExpress.XtraTab.XtraTabPage
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _groupControl6 As DevExpress.XtraEditors.GroupControl
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _checkEdit8 As DevExpress.XtraEditors.CheckEdit
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _checkEdit9 As DevExpress.XtraEditors.CheckEdit
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _simpleButton1 As DevExpress.XtraEditors.SimpleButton
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _barButtonItem9 As DevExpress.XtraBars.BarButtonItem
    <DebuggerBrowsable(DebuggerBrowsableState.Never)> Private _labelControl42 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Boolean flag that starts as False until assigned.
    ''' </summary>
    Private m_formLoad As Boolean
    ''' <summary>
    ''' Typed as a GridControl, not a view, even though the name suggests a view; the grid view is
    ''' held separately in gridView2.
    ''' </summary>
    Private grdView As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' A grid view shows the rows of a GridControl; this one is separate from the search lookup
    ''' popup view.
    ''' </summary>
    Private gridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' String fields here and below start as Nothing, not as an empty string, so callers must allow
    ''' for Nothing before use.
    ''' </summary>
    Private vID As String
    Private aIDAsString As String
    ''' <summary>
    ''' Typed as the nested ColumnLists type of ProcessingState.
    ''' </summary>
    Private vClass As ProcessingState.ColumnLists
    ''' <summary>
    ''' List of Windows Forms controls; it is Nothing until a list is created and assigned, so
    ''' adding to it before then throws.
    ''' </summary>
    Private lstControls As List(Of System.Windows.Forms.Control)
    Private strSproch As String
    Private _selectorCode As String
    Private _categoryName As String
    ''' <summary>
    ''' Integer fields here and below start at 0 until assigned.
    ''' </summary>
    Private ersteLeerZeileS As Integer
    Private ersteTextSpalteS As Integer
    ''' <summary>
    ''' List of strings that is Nothing until created.
    ''' </summary>
    Private lstStandortCodeText As List(Of String)
    Private stdOrtCodeS As Integer
    Private stdOrtCode As String
    ''' <summary>
    ''' Boolean that starts as False until assigned.
    ''' </summary>
    Private isCheckChangeAllging As Boolean
    Private zweiteLeerZeileS As Integer
    Private zweiteTextSpalteS As Integer
    Private stdOrtTextS As Integer
End Class
