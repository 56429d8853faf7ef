' A grid editor form that loads rows from a SQL source into a DevExpress grid and lets the user
' add, edit, delete, search and filter them, then writes the changes back. Form_Load reads the
' table schema into _carg and builds the command text. It then loads the data and applies the
' column layout, the lookup editor and the column settings in that order, because each step needs
' the grid columns created by the load. The _changed list is shared with the save, delete and
' pending-change helpers and is cleared after every successful reload. A non-empty parent value
' narrows the query to matching cp_206 rows, hides that column and presets it on new rows.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base

Public NotInheritable Class RecordGridForm47
    Private _parent_control As DevExpress.XtraEditors.LookUpEdit
    Private _SQL_SOURCE As String
    ''' <summary>
    ''' Schema from GetTableSchema; a result with no Fields makes Form_Load close the form before
    ''' anything else is built.
    ''' </summary>
    Private _carg As ProcessingState.ColumnLists = Nothing
    Private _Columns As List(Of String) = New List(Of String)
    Private _KeyField As String
    Private _focus_value As String
    Private _NazwaEtykiety As String
    Private _cmd_SqlText As String
    Private _NazwaWartosci As String
    Private _NazwaKolumny As String
    Private _DefaultCaptions As List(Of String) = New List(Of String)
    Private _Headers As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Passed by reference to the delete, save and pending-change helpers; only LoadData clears it,
    ''' and only after a fill that returned a table.
    ''' </summary>
    Private _changed As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Lookup editor filled from an XML file and attached to the IdSlownika column in
    ''' SetupLookupColumn.
    ''' </summary>
    Private _Slownik As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Empty means no filtering; otherwise it drives the where clause, the hidden cp_206 column and
    ''' the defaults for new rows.
    ''' </summary>
    Private _parent_value As String

    ''' <summary>
    ''' A focus_value of "-1" means no row is focused after loading; can_find and can_filter only
    ''' set toolbar visibility, while the checked state of those items decides the find panel and
    ''' filter row.
    ''' </summary>
    Public Sub New(ByVal SQL_SOURCE_ As String,
                   Optional ByVal keyfield As String = "Id",
                   Optional ByVal NazwaOkna As String = "",
                   Optional ByVal focus_value As String = "-1",
                   Optional ByVal can_find As Boolean = True,
                   Optional ByVal can_filter As Boolean = True,
                   Optional ByVal oknowyszukiwania As Boolean = True,
                   Optional ByVal parent_control As DevExpress.XtraEditors.LookUpEdit = Nothing,
                   Optional ByVal parent_value As String = "")
        InitializeComponent()
        _SQL_SOURCE = SQL_SOURCE_
        _KeyField = keyfield
        ' An empty window name keeps the caption set in the designer.
        If NazwaOkna.Length > 0 Then
            Me.Text = NazwaOkna
        End If
        _parent_control = parent_control
        _focus_value = focus_value
        _parent_value = parent_value
        If can_find Then
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            FindPanelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        If can_filter Then
            AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            AutoFilterItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Bounds are saved on every close; a parent lookup editor, when given, gets its value
    ''' refreshed after this list may have changed.
    ''' </summary>
    Private Sub Form_Closed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        FormLauncher.SaveFormBounds(Me)
        If _parent_control IsNot Nothing Then
            GridHelper.RefreshLookUpValue(_parent_control)
        End If
    End Sub

    ''' <summary>
    ''' Yes saves without reloading and still cancels the close if changes remain; No closes and
    ''' discards; Cancel keeps the form open. Any exception is swallowed and leaves e.Cancel unset,
    ''' so the form then closes.
    ''' </summary>
    Private Sub Form_Closing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If GridHelper.HasPendingChangesOrDeletions(GridView, _changed) Then
                Dim result As Integer = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("gc2"), TranslationModule.Translate("gc3"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If result = DialogResult.Yes Then
                    GridView.CloseEditor()
                    ' If the current row fails validation or the save fails, the form stays
                    ' open.
                    If GridView.UpdateCurrentRow Then
                        SaveChanges(False)
                        If GridHelper.HasPendingChangesOrDeletions(GridView, _changed) Then e.Cancel = True
                    Else
                        e.Cancel = True
                    End If
                ElseIf result = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub SetupLookupColumn()
        Try
            ' The Tag carries the XML file name and is read back as the source file on the next
            ' line.
            _Slownik.Tag = "slownik_" & DataAccess.FormatLabelText("Slowniki", "Nazwa", False) & ".xml"
            GridHelper.BindRepositoryLookUpFromFile(_Slownik, CStr(_Slownik.Tag), "Id", "Nazwa", "Wartość", False, 14)
            DataGrid.RepositoryItems.Add(_Slownik)
            With GridView
                ' Needs an IdSlownika column in the loaded data; if it is absent, the exception is
                ' swallowed and the column keeps its default editor.
                .Columns("IdSlownika").ColumnEdit = _Slownik
            End With
        Catch
        End Try
    End Sub

    Private Sub SetupColumns(ByVal Grid_View As DevExpress.XtraGrid.Views.Grid.GridView)
        Try
            With GridView
                .Columns("Id").Visible = False
                .Columns("cp_206").Width = 150
                .Columns("IdSlownika").Width = 180
                ' When a parent value fixes cp_206, the column is also removed from the
                ' customization form so the user cannot show it again.
                If _parent_value.Length > 0 Then
                    .Columns("cp_206").Visible = False
                    .Columns("cp_206").OptionsColumn.ShowInCustomizationForm = False
                End If
            End With
        Catch
        End Try
    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            FormLauncher.RestoreFormBounds(Me, 400, 500)
            _carg = DataAccess2.GetTableSchema(_SQL_SOURCE)
            If _carg.Fields Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Wybierz co najmniej jedną kolumnę"), TranslationModule.Translate("Błąd"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If
            ' Captions are written into _carg here so that ApplyColumnLayout picks them up after
            ' the load.
            GridHelper.SetColumnLayoutValue("cp_206", "Nazwa", _carg)
            GridHelper.SetColumnLayoutValue("IdSlownika", "Słownik", _carg)
            _NazwaEtykiety = "Pozycje"
            _NazwaWartosci = String.Empty
            _NazwaKolumny = "Id"
            ' Single quotes are doubled, so a parent value a'b becomes 'a''b' inside the literal;
            ' the filter refers to the alias ml.
            If _parent_value.Length > 0 Then _NazwaWartosci = " where ml.cp_206='" & _parent_value.Replace("'", "''") & "'"
            _cmd_SqlText = DataAccess.JoinNonEmpty(_NazwaEtykiety, _NazwaWartosci, _NazwaKolumny)
            LoadData()
            ' Runs after LoadData because the grid columns exist only once a DataSource has been
            ' assigned.
            GridHelper.ApplyColumnLayout(GridView, _carg, _Columns)
            ' Both lists hold one blank string per column, e.g. three columns give three empty
            ' entries.
            _DefaultCaptions = DataAccess.CreateBlankStrings(_Columns.Count)
            _Headers = DataAccess.CreateBlankStrings(_Columns.Count)
            GridView.OptionsView.ColumnAutoWidth = True
            ' Calling the handlers directly applies the initial checked state of the find and
            ' filter toolbar items.
            FindPanelItem_CheckedChanged(Nothing, Nothing)
            AutoFilterItem_CheckedChanged(Nothing, Nothing)
            SetupLookupColumn()
            SetupColumns(GridView)
            DataGrid.ForceInitialize()
            ' Skipped for the "-1" default; otherwise focuses the row whose key field equals the
            ' value.
            If _focus_value <> "-1" Then GridHelper.FocusRowByValue(GridView, _focus_value, _KeyField)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even after the early Exit Sub and after a caught error, so the form is always
            ' translated.
            TranslationModule.TranslateForm(Me, BarManager1, Nothing)
        End Try
    End Sub

    Private Sub LoadData()
        Try
            ' The wait form is closed in Finally, which also covers the Exit Sub on a failed fill.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' A failed fill gives Nothing; the grid then keeps its rows and _changed is kept.
            Dim table As DataTable = DataAccess2.FillDataTable(_cmd_SqlText, "Dane")
            If table Is Nothing Then Exit Sub
            DataGrid.DataSource = table
            _changed.Clear()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RefreshItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshItem.ItemClick
        LoadData()
    End Sub

    ''' <summary>
    ''' Only Yes deletes; No and Cancel both leave the rows and _changed unchanged.
    ''' </summary>
    Private Sub DeleteItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("gc14"), TranslationModule.Translate("gc15"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(GridView, _changed, _KeyField)
            Else
                Exit Sub
            End If
        Catch
        End Try
    End Sub

    Private Sub PrintPreviewItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewItem.ItemClick, PrintItem.ItemClick
        GridView.ShowPrintPreview()
    End Sub

    Private Sub FindPanelItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            GridView.OptionsFind.AllowFindPanel = True
            GridView.OptionsFind.AlwaysVisible = True
            GridView.ShowFindPanel()
        Else
            GridView.OptionsFind.AllowFindPanel = False
            GridView.OptionsFind.AlwaysVisible = False
            GridView.HideFindPanel()
        End If
    End Sub

    Private Sub AutoFilterItem_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    ''' <summary>
    ''' CloseEditor commits the cell being edited; UpdateCurrentRow returns False when ValidateRow
    ''' rejects the row, and nothing is saved then.
    ''' </summary>
    Private Sub SaveItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        GridView.CloseEditor()
        If GridView.UpdateCurrentRow Then SaveChanges(True)
    End Sub

    ''' <summary>
    ''' reload is True from the Save command, which refreshes the grid, and False from Form_Closing,
    ''' which only needs the pending check afterwards.
    ''' </summary>
    Private Sub SaveChanges(ByVal reload As Boolean)
        Try
            ' Disabled for the duration of the save so it cannot be started twice; Finally
            ' re-enables it even after an error.
            SaveItem.Enabled = False
            ' The grid is reloaded only when the helper reports success, so failed rows stay
            ' visible for correction.
            If GridHelper.SaveModifiedGridRows(Me, GridView, _SQL_SOURCE, _NazwaEtykiety, _KeyField, _carg, _Columns, _DefaultCaptions, _changed, Nothing, Nothing, False) Then
                If reload Then
                    LoadData()
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SaveItem.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Suppresses the grid's own error dialog; the invalid row stays focused and UpdateCurrentRow
    ''' returns False.
    ''' </summary>
    Private Sub GridView_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles GridView.InvalidRowException
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    Private Sub GridView_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GridView.ValidateRow
        Try
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' A row with an empty IdSlownika fails validation, which blocks both Save and the
            ' save-on-close path.
            GridHelper.ValidateColumnNotEmpty(View, "IdSlownika", e, True)
        Catch
        End Try
    End Sub

    Private Sub DataGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGrid.KeyDown
        ' Same confirmation and deletion as the toolbar Delete command, triggered from the grid's
        ' keyboard.
        If e.KeyCode = Keys.Delete Then
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("gc14"), TranslationModule.Translate("gc15"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(GridView, _changed, _KeyField)
            Else
                Exit Sub
            End If
        End If
    End Sub

    Private Sub SaveMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        ' Menu items reuse the toolbar handlers; they ignore their arguments, so Nothing is
        ' passed.
        SaveItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub DeleteMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteMenuItem.Click
        DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub AddRowMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddRowMenuItem.Click
        GridView.AddNewRow()
    End Sub

    Private Sub SelectAllMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllMenuItem.Click
        GridView.SelectAll()
    End Sub

    Private Sub ClearSelectionMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearSelectionMenuItem.Click
        GridView.ClearSelection()
    End Sub

    Private Sub AddRowItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AddRowItem.ItemClick
        GridView.AddNewRow()
    End Sub

    Private Sub GridView_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView.InitNewRow
        Try
            ' Presets the hidden cp_206 column so a new row matches the parent filter when the
            ' data is reloaded.
            If _parent_value.Length > 0 Then GridView.SetRowCellValue(e.RowHandle, GridView.Columns("cp_206"), _parent_value)
        Catch
        End Try
    End Sub

    Private Sub Form_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' F5 adds a row, F6 saves and F7 deletes, using the same handlers as the toolbar.
        If e.KeyCode = Keys.F5 Then AddRowItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F6 Then SaveItem_ItemClick(Nothing, Nothing)
        If e.KeyCode = Keys.F7 Then DeleteItem_ItemClick(Nothing, Nothing)
    End Sub

End Class
