' Declares the designer half of a DevExpress grid form: a bar manager with a main menu and a
' status bar, a grid control with one grid view, and a WinForms context menu, plus private state
' for captions, layout names, the active view and column, a key flag and an overlay handle. The
' constructor calls InitializeComponent first, because every later step sets properties on
' controls that call builds. It then sets the title, stores the layout names, toggles seven items,
' configures grid selection and finally hands sizing to FormLauncher. Dispose releases the
' component container before the base form cleans up.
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
        ' The container is disposed only on an explicit Dispose call and only if the designer
        ' created one; during finalization other managed objects may already be gone.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' The base call runs on both paths, so the form's own resources are released even when the
        ' container is Nothing or disposing is False.
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods bind to these controls through Handles clauses, and the
    ''' bindings follow the field whenever it is reassigned.
    ''' </summary>
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenu As DevExpress.XtraBars.Bar
    Friend WithEvents Separación_9 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem24 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItem4 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents Separación_8 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusBar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents Global_Filter_1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarSubItem5 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarSubItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Separación_26 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BbtnActualizar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEditItem2 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents Exportar_26 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem8 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Filtro_2 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarSubItem3 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Filtro_3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem31 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents Separación_11 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents Agrupar_1 As DevExpress.XtraBars.BarCheckItem
    ''' <summary>
    ''' Unlike the bar items above, this menu and its items are standard WinForms ToolStrip
    ''' controls.
    ''' </summary>
    Friend WithEvents CMSelecion As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmGestionVistas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmDisenoCorreo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmRecargarDatos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separación_24 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Agrupar_2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Separación_10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEstado As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Separator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem38 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem39 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem40 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem41 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem42 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem43 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem44 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem45 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem46 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem47 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem48 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmAyuda As System.Windows.Forms.ToolStripMenuItem

    Private _captionText As String
    Private _lastSequence As Long
    ''' <summary>
    ''' The check editor maps cell value -1 to checked, 0 to unchecked and 1 to grayed, so an
    ''' integer field holding VB's converted True (-1) displays as checked.
    ''' </summary>
    Private _checkEditRepository As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit With {.ValueChecked = -1, .ValueUnchecked = 0, .ValueGrayed = 1}
    ''' <summary>
    ''' All three strings stay Nothing until the constructor assigns them.
    ''' </summary>
    Private _captionTemplate, _layoutFileName, _defaultLayoutName As String
    Private _activeView As DevExpress.XtraGrid.Views.Base.BaseView
    Private _activeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _isAltShiftPressed As Boolean = False
    ''' <summary>
    ''' Starts as Nothing, so no overlay handle exists when the form is built.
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
        ' The title takes the caption directly; captionTemplate is only kept in _captionTemplate
        ' and is not applied here.
        Me.Text = caption
        ' Empty defaults are stored as given; the constructor itself loads no layout.
        _layoutFileName = layoutFileName
        _defaultLayoutName = defaultLayoutName
        ' Visibility takes an enumeration value rather than a Boolean, so each flag goes through
        ' GridHelper.BoolToIndex. All seven flags default to True, so a caller passes False only
        ' for the items it wants to change.
        Me.Item18.Visibility = GridHelper.BoolToIndex(showItem18)
        Me.Item52.Visibility = GridHelper.BoolToIndex(showItem52)
        Me.Item78.Visibility = GridHelper.BoolToIndex(showItem78)
        Me.Item45.Visibility = GridHelper.BoolToIndex(showItem45)
        Me.SetSeparator03.Visibility = GridHelper.BoolToIndex(showSeparator03)
        Me.Item77.Visibility = GridHelper.BoolToIndex(showItem77)
        Me.Item51.Visibility = GridHelper.BoolToIndex(showItem51)
        ' This only turns multiple selection on or off. The selection mode below is set either
        ' way, even when multiSelect is False.
        Me.GridView1.OptionsSelection.MultiSelect = multiSelect
        ' Example: rowSelect = False gives CellSelect, so users pick individual cells instead of
        ' whole rows.
        If rowSelect Then
            Me.GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            Me.GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
        ' This runs after InitializeComponent, so the bounds it sets are not overwritten by the
        ' designer's size. The requested width and height, 1024 by 728 by default, are passed
        ' along with the form.
        FormLauncher.RestoreFormBounds(Me, formWidth, formHeight)
    End Sub
End Class
