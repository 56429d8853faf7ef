Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class DataGridForm3
    Inherits DevExpress.XtraEditors.XtraForm

    'Form eberrschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only a disposing call releases the designer components. A finalizer call skips them,
        ' because those objects may already be finalized.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' The base class must always run, whatever the branch above did, so the form's own handle
        ' and resources are released.
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers in other parts of this partial class bind to these controls with
    ''' Handles clauses. Renaming a field breaks every Handles clause that names it.
    ''' </summary>
    Friend WithEvents _barManager As DevExpress.XtraBars.BarManager
    Friend WithEvents _mainBar As DevExpress.XtraBars.Bar
    Friend WithEvents _newItemButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _editItemButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _showFilterCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents _showGroupCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents _statusLabel As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents _statusBar As DevExpress.XtraBars.Bar
    Friend WithEvents _dockTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _dockBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _dockLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _dockRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _autoRefreshCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents _toolsBar As DevExpress.XtraBars.Bar
    Friend WithEvents _refreshButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _gridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _deleteButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _multiSelectCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents _exportButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _zoomEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents _zoomComboBox As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents _printButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _viewMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _wrapTextCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents _columnsMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _moveUpButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _moveDownButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _pinCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents _compactCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents _groupCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents _contextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _contextCopyItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _contextPasteItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _contextDeleteItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _filterMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _filterAddButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _filterEditButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _filterRemoveButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _filterClearButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _menuSeparator0 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _menuEntry1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEntry2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEntry3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEntry4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEntry5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEntry6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEntry7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEntry8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEntry9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEntry10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEntry11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _menuEntry12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEntry13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEntry14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEntry15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEntry16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _menuEntry17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEntry18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEntry19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEntry20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEntry21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _menuSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _menuEntry22 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _menuEntry23 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEntry24 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEntry25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _menuEntry26 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEntry27 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _menuEntry28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEntry29 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _menuSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _menuEntry30 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEntry31 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEntry32 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _menuEntry33 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _searchEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents _searchTextRepository As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents _menuEntry34 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEntry35 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _menuEntry36 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEntry37 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEntry38 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEntry39 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _menuSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _menuEntry40 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _menuEntry41 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEntry42 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _gridSplitContainer As DevExpress.XtraGrid.GridSplitContainer
    Friend WithEvents _menuEntry43 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEntry44 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuEntry45 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _menuSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _menuEntry46 As System.Windows.Forms.ToolStripMenuItem

    Private _captionText As String
    Private _lastSequence As Long
    ''' <summary>
    ''' A check cell reads -1 as checked, 0 as unchecked and 1 as grayed. -1 is what Visual Basic
    ''' gives for CInt(True), so Boolean values converted to Integer show as checked.
    ''' </summary>
    Private _checkEditRepository As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit With {.ValueChecked = -1, .ValueUnchecked = 0, .ValueGrayed = 1}
    Private _captionTemplate, _layoutFileName, _defaultLayoutName As String
    Private _activeView As DevExpress.XtraGrid.Views.Base.BaseView
    Private _activeColumn As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' This starts False and keeps the Alt+Shift state between key events. Handlers that read it
    ''' get False until a key event sets it.
    ''' </summary>
    Private _isAltShiftPressed As Boolean = False
    ''' <summary>
    ''' This stays Nothing while no overlay is shown. Code that closes the overlay must check for
    ''' Nothing first.
    ''' </summary>
    Private _overlayHandle As DevExpress.XtraSplashScreen.IOverlaySplashScreenHandle = Nothing
    ' ========================================
    ' Initialisierung
    ' ========================================
    Public Sub New(ByVal captionTemplate As String, ByVal caption As String, Optional ByVal formWidth As Integer = 1024, Optional ByVal formHeight As Integer = 728, Optional ByVal layoutFileName As String = "", Optional ByVal defaultLayoutName As String = "", Optional ByVal showItem18 As Boolean = True, Optional ByVal showItem52 As Boolean = True, Optional ByVal showItem78 As Boolean = True, Optional ByVal showItem45 As Boolean = True, Optional ByVal showSeparator03 As Boolean = True, Optional ByVal showItem77 As Boolean = True, Optional ByVal showItem51 As Boolean = True, Optional ByVal multiSelect As Boolean = True, Optional ByVal rowSelect As Boolean = True)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        _captionTemplate = captionTemplate
        ' This runs after InitializeComponent, so the caller's caption replaces the designer text.
        ' The template is kept apart from the caption so the caption can be rebuilt later.
        Me.Text = caption
        ' An empty file name is the default. Code that loads or saves layouts has to handle an
        ' empty name.
        _layoutFileName = layoutFileName
        _defaultLayoutName = defaultLayoutName
        ' Every show flag defaults to True, so a caller hides an item only by passing False.
        ' GridHelper.BoolToIndex turns the flag into the item's visibility value.
        Me.Item18.Visibility = GridHelper.BoolToIndex(showItem18)
        Me.Item52.Visibility = GridHelper.BoolToIndex(showItem52)
        Me.Item78.Visibility = GridHelper.BoolToIndex(showItem78)
        Me.Item45.Visibility = GridHelper.BoolToIndex(showItem45)
        Me.SetSeparator03.Visibility = GridHelper.BoolToIndex(showSeparator03)
        Me.Item77.Visibility = GridHelper.BoolToIndex(showItem77)
        Me.Item51.Visibility = GridHelper.BoolToIndex(showItem51)
        ' MultiSelect decides whether more than one row or cell can be selected at once. The mode
        ' below decides whether a selection is made of whole rows or single cells.
        Me.ListView1.OptionsSelection.MultiSelect = multiSelect
        ' The mode is set even when multiSelect is False. If MultiSelect is turned on later, the
        ' chosen row or cell mode then applies.
        If rowSelect Then
            Me.ListView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            Me.ListView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
        ' This must stay the last step. InitializeComponent sets the designer size, and restoring
        ' the bounds earlier would let that size win. The defaults of 1024 by 728 are handed on to
        ' FormLauncher.RestoreFormBounds with the form.
        FormLauncher.RestoreFormBounds(Me, formWidth, formHeight)
    End Sub
End Class
