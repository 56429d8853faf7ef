<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class BatchImportForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents _nameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _addressEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _phoneEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _emailEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _noteEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _amountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _referenceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _buttonExportAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonImport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _browseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _addButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _gridMain As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridViewMain As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _captionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _filterEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _filterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _gridContextMenu As ContextMenuStrip
    Friend WithEvents _copyMenuItem As ToolStripMenuItem
    Friend WithEvents _menuItemGridEdit As ToolStripMenuItem
    Friend WithEvents _deleteMenuItem As ToolStripMenuItem
    Friend WithEvents _gridMenuSeparator As ToolStripSeparator
    Friend WithEvents _mainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents _detailsTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _listTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _gridSecondary As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridViewSecondary As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _listContextMenu As ContextMenuStrip
    Friend WithEvents _listRefreshMenuItem As ToolStripMenuItem
    Friend WithEvents _listMenuSeparator As ToolStripSeparator
    Friend WithEvents _listPrintMenuItem As ToolStripMenuItem
    Friend WithEvents _listFooterSeparator As ToolStripSeparator
    Friend WithEvents _listSortMenuItem As ToolStripMenuItem
    Friend WithEvents _listFilterMenuItem As ToolStripMenuItem
    Friend WithEvents _listClearMenuItem As ToolStripMenuItem
    Friend WithEvents _labelHint As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textHint As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _remarksEdit As DevExpress.XtraEditors.TextEdit

    ''' <summary>
    ''' This is declared without a size and is never assigned here, so it is Nothing until some code
    ''' sets it. Readers must check for Nothing before using Length or indexing.
    ''' </summary>
    Private _currentFields() As String

    ''' <summary>
    ''' This is created with the form and starts empty, so it is never Nothing and can be iterated
    ''' before anything has been added.
    ''' </summary>
    Private _controlsToLock As New List(Of Control)
    ''' <summary>
    ''' This starts at 1, not 0, so the first page is page one. Any zero-based offset taken from it
    ''' needs one subtracted; for example, page 3 starts at offset 2 times the page size.
    ''' </summary>
    Private _pageIndex As Integer = 1
    ''' <summary>
    ''' This starts as String.Empty rather than Nothing, so its string members can be read before a
    ''' file is chosen. Test for "no file yet" with String.IsNullOrEmpty, not Is Nothing.
    ''' </summary>
    Private _filePath As String = String.Empty

    ''' <summary>
    ''' InitializeComponent must run before anything touches the fields above, since every control
    ''' field is Nothing until it is assigned there. Code added after it can rely on the controls
    ''' existing and their Handles wiring being in place.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' This attribute marks the method as non-user code, so the debugger steps over it when Just My
    ''' Code is enabled.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The finalizer path passes False, and then the container is left alone, because its
        ' components may already have been collected. _components stays Nothing when no designer
        ' component needs a container, so the Nothing check is required. MyBase.Dispose must run
        ' in both cases so the base form can release its window handle and dispose its child
        ' controls.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
