' Sets up a DevExpress grid list form: the constructor turns optional flags into toolbar item
' visibility and grid selection settings, and keeps the caption and a design string for later use.
' It also builds a text value from the current database provider and the local/remote data mode.
' Dispose releases the designer's component container before the base form cleans up.
Imports DevExpress.XtraGrid.Columns

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class MainForm4
    Inherits DevExpress.XtraEditors.XtraForm

    '為 Windows Form 設計工具的必要項


    Private ksgs As String
    Private _caption As String
    Private CheckedRowCount As Integer
    Public xGrids As Boolean = False
    Private sbjDesigns As String
    ''' <summary>
    ''' Set by the batch form this list opens (BatchProcessForm3, BatchSelectForm) around its reloads of
    ''' the list. No code of this form reads them.
    ''' </summary>
    Public IsReloading, KeepSelectedRow, SuppressBulkPaint, axpd, bCallFromSisaCostumStok As Boolean

    ''' <summary>
    ''' Every parameter is optional, so a bare New() gives a 1024 by 728 form with all toolbar items
    ''' shown, multi-select on and row selection.
    ''' </summary>
    Sub New(Optional ByVal lx As Integer = 1024, Optional ByVal cws As Integer = 728, Optional ByVal caption As String = "", Optional ByVal ketsoptions_sj As String = "", Optional ByVal showFilter As Boolean = True, Optional ByVal showprint As Boolean = True, Optional ByVal ShowAutofmr As Boolean = True, Optional ByVal showcopy As Boolean = True, Optional ByVal Searchshow As Boolean = True, Optional ByVal showExport As Boolean = True, Optional ByVal ShowReset As Boolean = True, Optional ByVal showSet As Boolean = True, Optional ByVal ishome As Boolean = True, Optional ByVal sbjDesign_sj As String = "")
        InitializeComponent()
        sbjDesigns = sbjDesign_sj
        ' A Nothing argument is stored as an empty string, so later reads of sbjDesigns need no
        ' null check.
        If sbjDesigns Is Nothing Then sbjDesigns = String.Empty

        ' Both branches share the same prefix and provider name and differ only in the closing
        ' piece, which depends on DataAccess.IsLocalMode.
        If DataAccess.IsLocalMode Then
            ksgs = CallerVerifier.GetString2(-1143144090) + MainMenuHelper.DatabaseProvider + CallerVerifier.GetString2(-1143143489)
        Else
            ksgs = CallerVerifier.GetString2(-1143144090) + MainMenuHelper.DatabaseProvider + CallerVerifier.GetString2(-1143141749)
        End If
        _caption = caption
        ' Each flag goes through GridHelper.BoolToIndex to become the item's Visibility value.
        Me.GetFilterItem.Visibility = GridHelper.BoolToIndex(showFilter)
        Me.FirstCheckItem.Visibility = GridHelper.BoolToIndex(showprint)
        Me.FourthCheckItem.Visibility = GridHelper.BoolToIndex(ShowAutofmr)
        Me.SecondCheckItem.Visibility = GridHelper.BoolToIndex(showcopy)
        Me.GetSearchItem.Visibility = GridHelper.BoolToIndex(Searchshow)
        Me.SixthCheckItem.Visibility = GridHelper.BoolToIndex(showExport)
        Me.FifthCheckItem.Visibility = GridHelper.BoolToIndex(ShowReset)
        Me.MainGridView.OptionsSelection.MultiSelect = showSet
        ' The selection mode is set whatever showSet is: ishome picks whole-row selection,
        ' otherwise cell selection.
        If ishome Then
            Me.MainGridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
        Else
            Me.MainGridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        End If

    End Sub

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is Nothing when the designer created no container, so it is disposed only
        ' when present and only on an explicit dispose.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
