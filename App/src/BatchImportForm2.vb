' Defines a DevExpress form whose fields hold its controls: text editors and labels, buttons, two
' grids with their views, two context menus and a tab control with two pages. The constructor
' builds these controls through InitializeComponent. The form also keeps a list of controls, a
' page index, a file path and a string array. Dispose releases the component container before
' handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class BatchImportForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These fields are declared Friend WithEvents so handlers in this partial class can attach
    ''' with Handles clauses, and assigning a new control to a field moves those handlers to the new
    ''' control.
    ''' </summary>
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SixteenthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhoneEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EmailEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NoteEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TwelfthTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReferenceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelActionButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AddButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DeleteButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ItemsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ItemsGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilterEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridContextMenu As ContextMenuStrip
    Friend WithEvents GridMenuItem As ToolStripMenuItem
    Friend WithEvents PasteMenuItem As ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As ToolStripMenuItem
    Friend WithEvents GridMenuSeparator As ToolStripSeparator
    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents DetailsTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ListTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ListGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ListGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ListContextMenu As ContextMenuStrip
    Friend WithEvents ListRefreshMenuItem As ToolStripMenuItem
    Friend WithEvents ListMenuSeparator As ToolStripSeparator
    Friend WithEvents ListPrintMenuItem As ToolStripMenuItem
    Friend WithEvents ListFooterSeparator As ToolStripSeparator
    Friend WithEvents ListSortMenuItem As ToolStripMenuItem
    Friend WithEvents ListFilterMenuItem As ToolStripMenuItem
    Friend WithEvents ListClearMenuItem As ToolStripMenuItem
    Friend WithEvents TotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RemarksLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RemarksEdit As DevExpress.XtraEditors.TextEdit

    Private _currentFields() As String

    ''' <summary>
    ''' This is created at declaration, so it is an empty list, never Nothing, even before the
    ''' constructor runs.
    ''' </summary>
    Private _controlsToLock As New List(Of Control)
    ''' <summary>
    ''' The page index starts at 1, not 0.
    ''' </summary>
    Private _pageIndex As Integer = 1
    Private _filePath As String = String.Empty

    ''' <summary>
    ''' InitializeComponent must run first, because the control fields stay Nothing until it does,
    ''' so any setup that touches them belongs after that call.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose and only if it exists; on the
        ' finalizer path, where disposing is False, managed objects are left alone.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        ' This runs on both paths, so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
