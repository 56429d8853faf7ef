Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class BarGridForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents barManager As DevExpress.XtraBars.BarManager
    Friend WithEvents bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents buttonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents buttonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents checkItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents checkItem2 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents staticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents dock1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents dock2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents dock3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents dock4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents checkItem3 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents buttonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents gridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents gridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents buttonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents checkItem4 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents buttonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents editItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents comboBoxRepository As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents buttonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents subItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents checkItem5 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents subItem2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents buttonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents buttonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents checkItem6 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents checkItem7 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents checkItem8 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents contextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents menuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents subItem3 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents buttonItem9 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents buttonItem10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents buttonItem11 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents buttonItem12 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents separator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuItem20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem22 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem23 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem24 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents separator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents separator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuItem25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents separator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuItem26 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem27 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents separator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuItem29 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem30 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents separator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuItem31 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem32 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents separator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents separator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuItem33 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem34 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem35 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents separator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuItem36 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents editItem2 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents textEditRepository As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents menuItem37 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem38 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents separator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuItem39 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem40 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem41 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem42 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents separator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents separator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuItem43 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents separator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuItem44 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItem45 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gridSplitContainer As DevExpress.XtraGrid.GridSplitContainer

    Private _resolvedText As String
    Private _longValue1 As Long

    ''' <summary>
    ''' Stored values follow the Visual Basic Boolean convention, where CInt(True) is -1 and False
    ''' is 0, so integer fields read as True show checked. The value 1 maps to the grayed,
    ''' indeterminate state instead of checked, so a column that holds 1 for "yes" will not show a
    ''' tick.
    ''' </summary>
    Private _checkEditRepository As New RepositoryItemCheckEdit With {
        .ValueChecked = -1,
        .ValueUnchecked = 0,
        .ValueGrayed = 1
    }

    Private _ownerName As String
    Private _idValue As String
    Private _defaultLayoutPath As String

    Private _activeView As BaseView
    Private _activeColumn As GridColumn
    ''' <summary>
    ''' This starts False for every new window.
    ''' </summary>
    Private _altShiftMode As Boolean = False

    ''' <summary>
    ''' Nothing here means no overlay splash handle is currently held.
    ''' </summary>
    Private _splashHandle As DevExpress.XtraSplashScreen.IOverlaySplashScreenHandle = Nothing

    ''' <summary>
    ''' All display options are fixed here at construction, and every toolbar item is visible by
    ''' default. The idValue and defaultLayoutPath parameters default to empty strings rather than
    ''' Nothing.
    ''' </summary>
    Public Sub New(ByVal ownerName As String, ByVal caption As String, Optional ByVal formWidth As Integer = 1024, Optional ByVal formHeight As Integer = 728, Optional ByVal idValue As String = "", Optional ByVal defaultLayoutPath As String = "", Optional ByVal showItem1 As Boolean = True, Optional ByVal showItem2 As Boolean = True, Optional ByVal showItem3 As Boolean = True, Optional ByVal showItem4 As Boolean = True, Optional ByVal showItem5 As Boolean = True, Optional ByVal showItem6 As Boolean = True, Optional ByVal showItem7 As Boolean = True, Optional ByVal multiSelect As Boolean = True, Optional ByVal rowSelect As Boolean = True)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me._ownerName = ownerName
        ' This is set after InitializeComponent so the caller's caption replaces the designer's
        ' title.
        Me.Text = caption
        Me._idValue = idValue
        Me._defaultLayoutPath = defaultLayoutPath

        ' The showItem flags map to toolbar items by parameter order, not by item number:
        ' showItem2 drives buttonItem2, but showItem6 drives buttonItem4 and showItem7 drives
        ' buttonItem1. Keep this mapping in step with the constructor signature.
        BarItem17.Visibility = GridHelper.BoolToIndex(showItem1)
        buttonItem2.Visibility = GridHelper.BoolToIndex(showItem2)
        BarItem19.Visibility = GridHelper.BoolToIndex(showItem3)
        BarItem20.Visibility = GridHelper.BoolToIndex(showItem4)
        BarItem21.Visibility = GridHelper.BoolToIndex(showItem5)
        buttonItem4.Visibility = GridHelper.BoolToIndex(showItem6)
        buttonItem1.Visibility = GridHelper.BoolToIndex(showItem7)

        ' MultiSelectMode below only changes behaviour when MultiSelect is True. With multiSelect
        ' False, a single row or cell is selected whichever mode is set.
        gridView.OptionsSelection.MultiSelect = multiSelect

        ' RowSelect selects whole rows. CellSelect lets the user select blocks of individual cells
        ' across rows and columns.
        If rowSelect Then
            gridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            gridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If

        ' This runs last, after InitializeComponent, so the designer's size and location cannot
        ' overwrite the restored bounds. It receives the caller's size, which defaults to 1024 x
        ' 728.
        FormLauncher.RestoreFormBounds(Me, formWidth, formHeight)
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' _components stays Nothing unless the designer created components that need a container,
        ' so it is checked before disposing. The base call must still run whatever the value of
        ' disposing is.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
