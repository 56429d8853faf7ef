' Sets up a DevExpress grid window from an adapter name, a caption, a size, filter strings and a
' series of display flags. The constructor keeps the names and modes in fields for later handlers
' and shows or hides each toolbar item by its flag. It also chooses row or cell multi-selection.
' Check and memo cell editors are built once, as field initializers. Dispose releases the
' components container before handing off to the base form.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraSplashScreen

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class MainGridForm
    Inherits DevExpress.XtraEditors.XtraForm

    Private _components As System.ComponentModel.IContainer


    Dim adpt As String
    Dim tbl As String
    Dim autoid As Long
    Dim filters As String
    Dim crit As String
    Dim curpg As Integer
    ''' <summary>
    ''' Maps cell values to check states: a cell holding -1 shows checked, 0 unchecked and 1 grayed,
    ''' which matches VB, where True converts to -1.
    ''' </summary>
    Dim _checkEditRepo As New RepositoryItemCheckEdit With {.ValueChecked = -1, .ValueUnchecked = 0, .ValueGrayed = 1}
    ''' <summary>
    ''' Memo cells get a vertical scrollbar only, so long text scrolls up and down rather than
    ''' sideways.
    ''' </summary>
    Dim memoEditRepo As New RepositoryItemMemoEdit With {.ScrollBars = ScrollBars.Vertical}
    Dim IsInitailCopy As Boolean
    Dim IsInitailMove As Boolean
    ''' <summary>
    ''' Starts True, but the constructor always overwrites it with isLoadSerials.
    ''' </summary>
    Dim _jwtEnabled As Boolean = True
    Dim overlayHandle As IOverlaySplashScreenHandle = Nothing
    Dim RowBackColorName As String
    Dim repeatStr2 As String
    ''' <summary>
    ''' The detail panel that the load hides when details are off. No piece places it on the form,
    ''' so it is created here and stays unplaced.
    ''' </summary>
    Dim DetailPanel As New DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' The lookup-code and type columns the print and row-colour handlers read. No piece creates
    ''' them, so they stay Nothing and those handlers end in their own Catch.
    ''' </summary>
    Friend WithEvents gcMtd, gcType As DevExpress.XtraGrid.Columns.GridColumn

    Public Sub New(ByVal adapter As String, ByVal caption As String, Optional w As Integer = 1024, Optional h As Integer = 728,
    Optional ByVal id As String = "", Optional ByVal fil As String = "", Optional ByVal showFileMenu As Boolean = True,
    Optional ByVal showGridCheck As Boolean = True, Optional ByVal showFilterCheck As Boolean = True, Optional ByVal showOptionsItem As Boolean = True,
                   Optional ByVal showPrintItem As Boolean = True, Optional ByVal showLockCheck As Boolean = True,
                   Optional ByVal showRefreshItem As Boolean = True, Optional ByVal multiSelect As Boolean = True, Optional ByVal rowSelect As Boolean = True,
                   Optional ByVal copyMode As Boolean = False, Optional ByVal moveMode As Boolean = False, Optional ByVal isLoadSerials As Boolean = True)

        ' Called before any bar item or grid view is touched, since the lines below reference them
        ' straight away.
        Me.InitializeComponent()
        adpt = adapter
        Me.Text = caption
        ' The arguments cross over: id goes to filters while fil goes to crit.
        filters = id
        IsInitailCopy = copyMode
        IsInitailMove = moveMode
        _jwtEnabled = isLoadSerials
        crit = fil

        ' Each show flag passes through GridHelper.BoolToIndex, and the result is cast to a
        ' BarItemVisibility value for the matching toolbar item.
        Me.FileMenu.Visibility = CType(GridHelper.BoolToIndex(showFileMenu), DevExpress.XtraBars.BarItemVisibility)
        Me.ShowGridCheck.Visibility = CType(GridHelper.BoolToIndex(showGridCheck), DevExpress.XtraBars.BarItemVisibility)
        Me.ToggleFilterCheck.Visibility = CType(GridHelper.BoolToIndex(showFilterCheck), DevExpress.XtraBars.BarItemVisibility)
        Me.ExtraCheck.Visibility = CType(GridHelper.BoolToIndex(showOptionsItem), DevExpress.XtraBars.BarItemVisibility)
        Me.PrintItem.Visibility = CType(GridHelper.BoolToIndex(showPrintItem), DevExpress.XtraBars.BarItemVisibility)
        Me.LockCheck.Visibility = CType(GridHelper.BoolToIndex(showLockCheck), DevExpress.XtraBars.BarItemVisibility)
        Me.RefreshItem.Visibility = CType(GridHelper.BoolToIndex(showRefreshItem), DevExpress.XtraBars.BarItemVisibility)

        Me.MainGridView.OptionsSelection.MultiSelect = multiSelect
        ' The selection mode is set whether or not multiSelect is on.
        If rowSelect Then
            Me.MainGridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
        Else
            Me.MainGridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        End If
        ' Width and height are narrowed to Short. The defaults of 1024 and 728 fit, but a value
        ' above 32767 raises an OverflowException here.
        FormLauncher.RestoreFormBounds(Me, CShort(w), CShort(h))

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit dispose, while the base call runs in both
        ' cases.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
