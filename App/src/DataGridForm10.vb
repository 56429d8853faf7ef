' A read-only grid window that shows the result of a query, or a DataSet handed in by the caller,
' and lets the user switch grid features from toolbar items. The constructor stores the query,
' filter, sort, caption and column lists in fields and sets which toolbar items are visible. The
' Load handler binds the data, applies captions, column removal and widths, and then calls the
' CheckedChanged handlers so that each item's checked state is copied into the grid options.
' Window bounds are restored when the form is built and saved when it closes.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class DataGridForm10
    ''' <summary>
    ''' The ch10 to ch16 flags choose which toolbar items are visible. Jwt and [let] are passed
    ''' together as caption data, and [new] lists columns to remove. x and y default to 1024 by 728
    ''' and are converted with CShort, so values above 32767 raise an OverflowException.
    ''' </summary>
    Public Sub New(ByVal bden As String _
                   , ByVal chn As String _
                   , ByVal ac As String _
                   , Optional ByVal x As Integer = 1024 _
                   , Optional ByVal y As Integer = 728 _
                   , Optional ByVal filter As String = "" _
                   , Optional ByVal sort As String = "" _
                   , Optional ByVal ch10 As Boolean = True _
                   , Optional ByVal ch11 As Boolean = True _
                   , Optional ByVal ch12 As Boolean = True _
                   , Optional ByVal ch13 As Boolean = True _
                   , Optional ByVal ch14 As Boolean = True _
                   , Optional ByVal ch15 As Boolean = True _
                   , Optional ByVal ch16 As Boolean = True _
                   , Optional ByVal ch17 As Boolean = True _
                   , Optional ByVal ch18 As Boolean = True _
                   , Optional ByVal ch19 As Boolean = True _
                   , Optional ByVal Jwt As List(Of String) = Nothing _
                   , Optional ByVal [let] As List(Of String) = Nothing _
                   , Optional ByVal [new] As List(Of String) = Nothing, Optional ByVal sqlsource As DataSet = Nothing _
                  )


        Me.InitializeComponent()
        Me.ch = chn
        Me.Sqlstr = bden
        Me.Text = ac
        strFilter = filter
        Ds = sqlsource
        strSort = sort
        _id = Jwt
        _brand = [let]
        _Src = [new]


        ' Each flag is turned into an index by GridHelper.BoolToIndex and cast to
        ' BarItemVisibility for one toolbar item.
        Me.ViewMenu.Visibility = CType(GridHelper.BoolToIndex(ch10), BarItemVisibility)
        Me.BarCheckItem1.Visibility = CType(GridHelper.BoolToIndex(ch11), BarItemVisibility)
        Me.BarCheckItem3.Visibility = CType(GridHelper.BoolToIndex(ch12), BarItemVisibility)
        Me.AutoFilterRowItem.Visibility = CType(GridHelper.BoolToIndex(ch13), BarItemVisibility)
        Me.BarButtonItem4.Visibility = CType(GridHelper.BoolToIndex(ch14), BarItemVisibility)
        Me.RowSelectItem.Visibility = CType(GridHelper.BoolToIndex(ch15), BarItemVisibility)
        Me.MultiSelectItem.Visibility = CType(GridHelper.BoolToIndex(ch16), BarItemVisibility)
        ' ch17 and ch18 only apply until Load runs. At that point RowSelectItem_CheckedChanged and
        ' MultiSelectItem_CheckedChanged overwrite both settings from those items' checked states.
        Me.GridView1.OptionsSelection.MultiSelect = ch17
        If ch18 Then
            Me.GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            Me.GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
        Me.FooterItem.Checked = ch19

        FormLauncher.RestoreFormBounds(Me, CShort(x), CShort(y))
    End Sub
    ''' <summary>
    ''' ch and Sqlstr are passed to BindGridToQuery both on load and on refresh.
    ''' </summary>
    Dim ch As String
    Dim strFilter As String
    Dim strSort As String
    Dim Sqlstr As String
    ''' <summary>
    ''' These list initializers are replaced by the constructor arguments, which default to Nothing.
    ''' Load therefore checks them for Nothing before using them.
    ''' </summary>
    Dim _id As List(Of String) = New List(Of String)
    Dim _brand As List(Of String) = New List(Of String)
    Dim _Src As List(Of String) = New List(Of String)
    Dim Ds As DataSet
    Private Sub FileForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub

    Private Sub FileForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The outer Finally translates the form even when loading fails. The inner Catch reports
        ' any load error as a timed alert instead of letting it escape the Load event.
        Try
            Try
                GridHelper.AddDefaultComboItems(CType(Me.SearchEditItem.Edit, RepositoryItemComboBox))
                Me.SearchEditItem.EditValue = TranslationModule.Translate("Tümü")
                ' A DataSet from the caller takes priority over running the query. Refresh still
                ' runs the query with ch and Sqlstr.
                If Ds Is Nothing Then
                    DataAccess.BindGridToQuery(Me.MainGrid, ch, Sqlstr)
                Else
                    Me.MainGrid.DataSource = Ds
                End If
                If _id IsNot Nothing Then
                    GridHelper.SetGridColumnCaptions(Me.GridView1, _id, _brand)
                End If
                If _Src IsNot Nothing Then
                    GridHelper.RemoveGridColumns(Me.GridView1, _Src)
                End If

                Me.GridView1.OptionsBehavior.Editable = False
                Me.GridView1.OptionsFind.HighlightFindResults = True
                ' Each handler is called with Nothing arguments to push the designer or
                ' constructor checked states into the grid. MultiSelectItem runs before
                ' RowSelectItem, and both replace the ch17 and ch18 selection settings.
                BarCheckItem1_CheckedChanged(Nothing, Nothing)
                BarCheckItem3_CheckedChanged(Nothing, Nothing)
                AutoFilterRowItem_CheckedChanged(Nothing, Nothing)
                MultiSelectItem_CheckedChanged(Nothing, Nothing)
                RowSelectItem_CheckedChanged(Nothing, Nothing)
                FooterItem_CheckedChanged(Nothing, Nothing)

                ' With an empty filter, columns are best-fitted to their content. Otherwise the
                ' filter string goes to ApplyColumnWidths. Passing Nothing as filter makes Length
                ' throw, and the Catch above reports it.
                If strFilter.Length = 0 Then
                    Me.GridView1.BestFitColumns()
                Else
                    GridHelper.ApplyColumnWidths(Me.MainGrid, Me.GridView1, Me, strFilter, False, False)
                End If
                ' Runs after the width step, with the sort string given to the constructor.
                GridHelper.FixColumns(Me.MainGrid, Me.GridView1, strSort)
            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try
        Finally
            TranslationModule.TranslateForm(Me, Me.BarManager1, Nothing)
        End Try
    End Sub

    Private Sub BarCheckItem1_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItem1.CheckedChanged

        ' Both AllowFindPanel and AlwaysVisible are switched together with the show or hide call,
        ' so the find panel stays in the state the item shows.
        If Me.BarCheckItem1.Checked Then
            Me.GridView1.OptionsFind.AllowFindPanel = True
            Me.GridView1.OptionsFind.AlwaysVisible = True

            Me.GridView1.ShowFindPanel()
        Else
            Me.GridView1.OptionsFind.AllowFindPanel = False
            Me.GridView1.OptionsFind.AlwaysVisible = False

            Me.GridView1.HideFindPanel()
        End If

    End Sub

    Private Sub BarCheckItem3_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItem3.CheckedChanged

        Me.GridView1.OptionsView.ShowGroupPanel = Me.BarCheckItem3.Checked
    End Sub

    Private Sub AutoFilterRowItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoFilterRowItem.CheckedChanged
        Me.GridView1.OptionsView.ShowAutoFilterRow = Me.AutoFilterRowItem.Checked
    End Sub

    Private Sub PrintPreviewItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintPreviewItem.ItemClick
        Me.GridView1.ShowPrintPreview()

    End Sub

    ''' <summary>
    ''' Exports through GridHelper using the search editor's text. Any exception is discarded, so a
    ''' failed export shows no message.
    ''' </summary>
    Private Sub SearchItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SearchItem.ItemClick
        Try

            Dim view As GridView = TryCast(Me.MainGrid.MainView, GridView)
            ' The export only runs when the main view is a GridView.
            If view Is Nothing Then Return
            GridHelper.ExportGridView(Me.MainGrid, view, CStr(Me.SearchEditItem.EditValue), False, True)
        Catch ex As Exception
        End Try


    End Sub
    Private Sub GridView1_CustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles GridView1.CustomDrawRowIndicator
        ' Data rows get 1-based numbers, so row handle 0 shows "1". Negative handles keep the
        ' default indicator text.
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub
    Private Sub ApplyItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ApplyItem.ItemClick
        GridHelper.SetCustomizationVisible(Me.GridView1, True)
    End Sub
    Private Sub BarButtonItem4_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        GridHelper.ShowFilterEditorOnSecondColumn(Me.GridView1)

    End Sub
    Private Sub ClearFilterItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ClearFilterItem.ItemClick
        GridHelper.SetColumnsVisibility(Me.GridView1, False, False, False)

    End Sub
    Private Sub ShowFilterItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ShowFilterItem.ItemClick
        GridHelper.SetColumnsVisibility(Me.GridView1, True, False, False)
    End Sub
    Private Sub MultiSelectItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles MultiSelectItem.CheckedChanged
        ' Checked means whole-row selection and unchecked means cell selection. The caption is
        ' translated to name the current mode.
        If Me.MultiSelectItem.Checked Then
            Me.MultiSelectItem.Caption = TranslationModule.Translate("Satır Seçimi")
            Me.GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        Else
            Me.MultiSelectItem.Caption = TranslationModule.Translate("Hücre Seçimi")
            Me.GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect
        End If
    End Sub

    Private Sub RowSelectItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles RowSelectItem.CheckedChanged
        ' This item turns multi-selection itself on or off. The mode is left to MultiSelectItem.
        Me.GridView1.OptionsSelection.MultiSelect = Me.RowSelectItem.Checked
    End Sub

    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        Try
            Try
                ' The wait form is closed in Finally, so it goes away even if the query throws.
                ' Query errors are otherwise ignored and the grid keeps its previous data.
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                DataAccess.BindGridToQuery(Me.MainGrid, ch, Sqlstr)
            Catch ex As Exception

            End Try
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Load does not call this handler, so ColumnAutoWidth keeps its designer value until the item
    ''' is toggled.
    ''' </summary>
    Private Sub AutoWidthItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles AutoWidthItem.CheckedChanged
        Me.GridView1.OptionsView.ColumnAutoWidth = Me.AutoWidthItem.Checked
    End Sub

    Private Sub FooterItem_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles FooterItem.CheckedChanged
        ' The initial checked state comes from ch19 and is applied to the grid when Load calls
        ' this handler.
        Me.GridView1.OptionsView.ShowFooter = Me.FooterItem.Checked
    End Sub
End Class
