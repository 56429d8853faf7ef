' Binds DevExpress lookup, search-lookup and combo editors to data read through DataAccess2
' readers, to DataTables or to lists of LookUpItem, and reads or sets the value they hold. Each
' bind routine follows the same order: detach the old DataSource, set ValueMember and
' DisplayMember, attach the new source, build a hidden key column plus visible columns only if
' none are visible yet, then cap DropDownRows by the row count. When DataAccess.IsDirty is true,
' three routines hand the whole job to a DataAccess loader and return at once. Failures are not
' rethrown; they are shown through ShowTimedAlert with the exception message appended.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class GridHelper

    ''' <summary>
    ''' Fills a repository lookup from a reader over tableName, or through DataAccess.LoadLookUpEdit
    ''' when DataAccess.IsDirty is set, and shapes its columns, search mode and drop-down height.
    ''' </summary>
    Public Shared Sub BindRepositoryLookUpFromFile(ByVal edit As RepositoryItemLookUpEdit, ByVal tableName As String, ByVal valueMember As String, ByVal displayMember As String, ByVal extraColumns As String, ByVal autoComplete As Boolean, ByVal maxDropDownRows As Byte)
        Try

            ' The delegated path passes edit.Tag as the source text, not tableName, and none of
            ' the code below runs.
            If DataAccess.IsDirty Then
                DataAccess.LoadLookUpEdit(edit, CStr(edit.Tag), valueMember, displayMember, DataAccess.ConnectionString, extraColumns, autoComplete, maxDropDownRows)
                Exit Sub
            End If

            Dim dt_2 As DataTable = New DataTable()

            ' The old source is detached first, so the members and the new table below are applied
            ' to an editor that holds no previous binding.
            If edit.DataSource IsNot Nothing Then
                edit.DataSource = Nothing
            End If

            ' The user cannot clear the value to null, and an empty value shows as blank text.
            edit.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
            edit.NullText = String.Empty

            ' The string from CallerVerifier.GetString2(-1144028248) is appended only when
            ' tableName does not already end with it, so repeated calls never append it twice.
            If Not tableName.EndsWith(CallerVerifier.GetString2(-1144028248)) Then tableName += CallerVerifier.GetString2(-1144028248)
            ' The Using block disposes the reader on every exit, including when an exception jumps
            ' to the Catch below.
            Using dr_1 As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, tableName, True)
            If dr_1.HasRows Then
                edit.ValueMember = valueMember
                edit.DisplayMember = displayMember
                dt_2.Load(dr_1)
                edit.DataSource = dt_2
                ' Columns are built only when the editor has no visible columns, so a second call
                ' on the same editor keeps its existing columns, header mode and search mode but
                ' still replaces the data and DropDownRows.
                If edit.Columns.VisibleCount = 0 Then
                    Dim columns As LookUpColumnInfoCollection = edit.Columns
                    ' The key column goes to index 0 and is hidden, and the display column lands
                    ' at index 1, which AutoSearchColumnIndex relies on further down.
                    columns.Add(New LookUpColumnInfo(valueMember, 0))
                    edit.Columns(0).Visible = False
                    columns.Add(New LookUpColumnInfo(displayMember))
                    ' Extra names are split on commas and added in order after the display column;
                    ' for example "Code,Price" adds Code at index 2 and Price at index 3, and only
                    ' this branch allows AutoComplete.
                    If extraColumns.Length > 0 Then
                        For i As Int32 = 0 To extraColumns.Split(","c).Length - 1
                            Dim ff() As String = extraColumns.Split(","c)
                            columns.Add(New LookUpColumnInfo(ff(i)))
                        Next
                        edit.BestFitMode = BestFitMode.BestFitResizePopup
                        edit.HeaderClickMode = HeaderClickMode.AutoSearch
                        If autoComplete Then
                            edit.SearchMode = SearchMode.AutoComplete
                        Else
                            edit.SearchMode = SearchMode.OnlyInPopup
                        End If
                    Else
                        ' With no extra columns, a header click sorts instead of searching and
                        ' search stays inside the popup whatever autoComplete says.
                        edit.BestFitMode = BestFitMode.BestFitResizePopup
                        edit.HeaderClickMode = HeaderClickMode.ColumnSorting
                        edit.SearchMode = SearchMode.OnlyInPopup
                    End If
                End If
                ' Index 1 is the display column when the columns were built above; if they already
                ' existed, it is whatever column sits second.
                edit.AutoSearchColumnIndex = 1
                ' DropDownRows is the smaller of the row count and the cap: 5 rows with a cap of
                ' 10 gives 5, and 30 rows with a cap of 10 gives 10.
                If dt_2.Rows.Count < maxDropDownRows Then edit.DropDownRows = dt_2.Rows.Count Else edit.DropDownRows = maxDropDownRows
            Else
                ' With no rows the members are still set, so the editor keeps its field names
                ' while showing an empty list.
                edit.ValueMember = valueMember
                edit.DisplayMember = displayMember
                edit.DataSource = Nothing
            End If
            End Using
        Catch ex As Exception
            ' The alert text is a prefix string followed by the exception message; the editor is
            ' left in whatever state it reached before the failure.
            ShowTimedAlert(CallerVerifier.GetString2(-1144507526) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same shaping as BindRepositoryLookUpFromFile, but the caller supplies the table, so there is
    ''' no reader and no IsDirty hand-off.
    ''' </summary>
    Public Shared Sub BindRepositoryLookUpTable(ByVal edit As RepositoryItemLookUpEdit, ByVal table As DataTable, ByVal valueMember As String, ByVal displayMember As String, ByVal extraColumns As String, ByVal autoComplete As Boolean, ByVal maxDropDownRows As Byte)
        Try
            If edit.DataSource IsNot Nothing Then
                edit.DataSource = Nothing
            End If

            edit.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
            edit.NullText = String.Empty

            ' A Nothing table takes the Else branch, which leaves the editor with members set and
            ' no source; an empty table that is not Nothing is still bound.
            If table IsNot Nothing Then
                edit.ValueMember = valueMember
                edit.DisplayMember = displayMember
                edit.DataSource = table
                If edit.Columns.VisibleCount = 0 Then
                    Dim columns As LookUpColumnInfoCollection = edit.Columns
                    columns.Add(New LookUpColumnInfo(valueMember, 0))
                    edit.Columns(0).Visible = False
                    columns.Add(New LookUpColumnInfo(displayMember))
                    If extraColumns.Length > 0 Then
                        For i As Int32 = 0 To extraColumns.Split(","c).Length - 1
                            Dim ff() As String = extraColumns.Split(","c)
                            columns.Add(New LookUpColumnInfo(ff(i)))
                        Next
                        edit.BestFitMode = BestFitMode.BestFitResizePopup
                        edit.HeaderClickMode = HeaderClickMode.AutoSearch
                        If autoComplete Then
                            edit.SearchMode = SearchMode.AutoComplete
                        Else
                            edit.SearchMode = SearchMode.OnlyInPopup
                        End If
                    Else
                        edit.BestFitMode = BestFitMode.BestFitResizePopup
                        edit.HeaderClickMode = HeaderClickMode.ColumnSorting
                        edit.SearchMode = SearchMode.OnlyInPopup
                    End If
                End If
                edit.AutoSearchColumnIndex = 1
                ' Same cap as elsewhere; a table with 0 rows gives DropDownRows of 0.
                If table.Rows.Count < maxDropDownRows Then edit.DropDownRows = table.Rows.Count Else edit.DropDownRows = maxDropDownRows
            Else
                edit.ValueMember = valueMember
                edit.DisplayMember = displayMember
                edit.DataSource = Nothing
            End If
        Catch ex As Exception
            ShowTimedAlert(CallerVerifier.GetString2(-1144507531) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Fills a search-lookup from a query, letting the grid view create its own columns from the
    ''' loaded table.
    ''' </summary>
    Public Shared Sub BindSearchLookUpFromQuery(ByVal edit As RepositoryItemSearchLookUpEdit, ByVal view As GridView, ByVal query As String, ByVal valueMember As String, ByVal displayMember As String, ByVal searchColumns As String, ByVal flag As Boolean)
        ' When DataAccess.IsDirty is set, the query text is taken from edit.Tag and the popup view
        ' comes from edit.View rather than the view argument.
        If DataAccess.IsDirty Then
            DataAccess.LoadSearchLookUpEdit(edit, edit.View, CStr(edit.Tag), valueMember, displayMember, DataAccess.ConnectionString, searchColumns, flag)
            Exit Sub
        End If

        Dim rd_2 As OleDb.OleDbDataReader = Nothing
        Dim dt As New DataTable()
        Try
            If edit.DataSource IsNot Nothing Then
                edit.DataSource = Nothing
            End If

            edit.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
            edit.NullText = String.Empty
            ' The query string goes straight to ExecuteReaderOnConnection; unlike the table
            ' routines, no suffix is added.
            rd_2 = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, query, True)
            If rd_2.HasRows Then
                dt.Load(rd_2)

                ' AutoPopulateColumns lets the view generate one column per field of dt instead of
                ' building LookUpColumnInfo entries.
                view.OptionsBehavior.AutoPopulateColumns = True

                edit.ValueMember = valueMember
                edit.DisplayMember = displayMember
                edit.DataSource = dt
                edit.AutoHeight = True
            Else
                edit.ValueMember = valueMember
                edit.DisplayMember = displayMember
                edit.DataSource = Nothing
            End If
            ' These view options are set in both branches, so the popup grid is read-only and
            ' highlights find matches even when the query returned no rows.
            view.OptionsBehavior.Editable = False
            view.OptionsFind.HighlightFindResults = True
        Catch ex As Exception
            ShowTimedAlert(CallerVerifier.GetString2(-1144507584) & ex.Message.ToString(), 10000)
        Finally
            ' The reader is closed in Finally so it is released whether loading succeeded or
            ' threw.
            If rd_2 IsNot Nothing Then rd_2.Close() : rd_2 = Nothing
            dt.Dispose() : dt = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Selects value in a lookup editor only when a data source row has that key; otherwise the
    ''' editor is set to DBNull.
    ''' </summary>
    Public Shared Sub SetLookUpEditValue(ByVal edit As LookUpEdit, ByVal value As String, ByVal isText As Boolean)

        Try
            ' An empty string clears the editor to DBNull without looking anything up.
            If value <> String.Empty Then
                Dim rw_2 As DataRowView
                If isText Then
                    rw_2 = CType(edit.Properties.GetDataSourceRowByKeyValue(value), DataRowView)
                Else
                    ' With isText False the key is parsed as Int32, so "7" looks up the integer
                    ' key 7; a non-numeric value throws and ends in the alert below.
                    rw_2 = CType(edit.Properties.GetDataSourceRowByKeyValue(Int32.Parse(value)), DataRowView)
                End If

                ' EditValue is set only when the lookup found a row, which keeps the editor from
                ' holding a key that is not in its list.
                If rw_2 IsNot Nothing Then
                    If isText Then
                        edit.EditValue = value
                    Else
                        edit.EditValue = Int32.Parse(value)
                    End If
                Else
                    edit.EditValue = DBNull.Value
                End If

            Else
                edit.EditValue = DBNull.Value
            End If

        Catch ex As Exception
            ShowTimedAlert(CallerVerifier.GetString2(-1144507565) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Returns columnName from the data source row matching the current EditValue, or an empty
    ''' string when no row matches.
    ''' </summary>
    Public Shared Function GetLookUpDisplayText(ByVal edit As LookUpEdit, ByVal columnName As String) As String
        Try
            Dim dv_2 As Object = edit.Properties.GetDataSourceRowByKeyValue(edit.EditValue)
            If dv_2 IsNot Nothing Then
                ' The row is cast to DataRowView, so this works for table-bound editors; a
                ' list-bound editor's row fails the cast and ends in the Catch.
                GetLookUpDisplayText = CType(dv_2, DataRowView)(columnName).ToString
            Else
                GetLookUpDisplayText = String.Empty
            End If
        Catch
            ' Any failure, such as a missing column or a failed cast, yields an empty string with
            ' no alert.
            GetLookUpDisplayText = String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Appends semicolon-separated entries to a combo box and sets its drop-down height; existing
    ''' items are not cleared first.
    ''' </summary>
    Public Shared Sub FillComboBoxItems(ByVal edit As RepositoryItemComboBox, ByVal itemText As String, ByVal maxDropDownRows As Byte)
        Try
            Dim q As List(Of String) = itemText.Split(";"c).ToList()

            For i As Int32 = 0 To q.Count - 1
                ' Entries that are blank after trimming are skipped, but kept entries are added
                ' untrimmed.
                If q(i).Trim().Length > 0 Then edit.Items.Add(q(i))
            Next

            ' The count includes skipped blanks: "A;B;" splits into 3 parts, adds 2 items, and
            ' with a cap of 10 gives DropDownRows of 3.
            If q.Count < maxDropDownRows Then edit.DropDownRows = q.Count Else edit.DropDownRows = maxDropDownRows
        Catch ex As Exception
            ShowTimedAlert(CallerVerifier.GetString2(-1144507607) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Binds a LookUpEdit to a list of LookUpItem, with an optional header caption for the display
    ''' column.
    ''' </summary>
    Public Shared Sub BindLookUpList(ByVal edit As LookUpEdit, ByVal items As List(Of LookUpItem), ByVal valueMember As String, ByVal displayMember As String, ByVal extraColumns As String, ByVal autoComplete As Boolean, ByVal maxDropDownRows As Byte, ByVal displayCaption As String)
        Try

            If edit.Properties.DataSource IsNot Nothing Then
                edit.Properties.DataSource = Nothing
            End If

            ' An empty list leaves the editor unbound, with only the member names set.
            If items.Count > 0 Then
                edit.Properties.ValueMember = valueMember
                edit.Properties.DisplayMember = displayMember
                edit.Properties.DataSource = items
                If edit.Properties.Columns.VisibleCount = 0 Then
                    Dim coll_5 As LookUpColumnInfoCollection = edit.Properties.Columns
                    coll_5.Add(New LookUpColumnInfo(valueMember, 0))
                    edit.Properties.Columns(0).Visible = False
                    ' An empty caption falls back to displayMember as the header text; the change
                    ' is local because the parameter is ByVal.
                    If displayCaption = String.Empty Then
                        displayCaption = displayMember
                    End If

                    coll_5.Add(New LookUpColumnInfo(displayMember, displayCaption))
                    If extraColumns.Length > 0 Then
                        For i As Int32 = 0 To extraColumns.Split(","c).Length - 1
                            Dim ff() As String = extraColumns.Split(","c)
                            coll_5.Add(New LookUpColumnInfo(ff(i)))
                        Next
                        edit.Properties.BestFitMode = BestFitMode.BestFitResizePopup
                        edit.Properties.HeaderClickMode = HeaderClickMode.AutoSearch
                        If autoComplete Then
                            edit.Properties.SearchMode = SearchMode.AutoComplete
                        Else
                            edit.Properties.SearchMode = SearchMode.OnlyInPopup
                        End If
                    Else
                        edit.Properties.BestFitMode = BestFitMode.BestFitResizePopup
                        edit.Properties.HeaderClickMode = HeaderClickMode.ColumnSorting
                        edit.Properties.SearchMode = SearchMode.OnlyInPopup
                    End If
                End If
                edit.Properties.AutoSearchColumnIndex = 1
                ' The cap uses items.Count; for example 3 items with a cap of 8 gives 3 rows.
                If items.Count < maxDropDownRows Then edit.Properties.DropDownRows = items.Count Else edit.Properties.DropDownRows = maxDropDownRows
            Else
                edit.Properties.ValueMember = valueMember
                edit.Properties.DisplayMember = displayMember
                edit.Properties.DataSource = Nothing
            End If
        Catch ex As Exception
            ShowTimedAlert(CallerVerifier.GetString2(-1144507526) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Fills a LookUpEdit from a reader over tableName, or through DataAccess.BindLookUpFromQuery
    ''' when DataAccess.IsDirty is set.
    ''' </summary>
    Public Shared Sub BindLookUpFromFile(ByVal edit As LookUpEdit, ByVal tableName As String, ByVal valueMember As String, ByVal displayMember As String, ByVal extraColumns As String, ByVal autoComplete As Boolean, ByVal maxDropDownRows As Byte)

        Try
            ' An empty tableName raises a translated alert, but execution continues into the steps
            ' below.
            If tableName = String.Empty Then
                ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144507589)), 10000)
            End If

            ' The delegated call takes edit.Tag as the source text and returns before any local
            ' binding.
            If DataAccess.IsDirty Then
                DataAccess.BindLookUpFromQuery(edit, CStr(edit.Tag), valueMember, displayMember, DataAccess.ConnectionString, extraColumns, autoComplete, maxDropDownRows)
                Exit Sub
            End If

            Dim dt_4 As DataTable = New DataTable()

            If edit.Properties.DataSource IsNot Nothing Then
                edit.Properties.DataSource = Nothing
            End If

            If Not tableName.EndsWith(CallerVerifier.GetString2(-1144028248)) Then tableName += CallerVerifier.GetString2(-1144028248)
            Using dr_2 As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, tableName, True)
            ' A Nothing reader is handled like an empty result instead of reaching HasRows.
            If dr_2 IsNot Nothing Then
                If dr_2.HasRows Then
                    dt_4.Load(dr_2)
                    ' Here the source is attached before the members are set, unlike the
                    ' repository routines above.
                    edit.Properties.DataSource = dt_4
                    edit.Properties.ValueMember = valueMember
                    edit.Properties.DisplayMember = displayMember
                    If edit.Properties.Columns.VisibleCount = 0 Then
                        Dim columns As LookUpColumnInfoCollection = edit.Properties.Columns
                        columns.Add(New LookUpColumnInfo(valueMember, 0))
                        edit.Properties.Columns(0).Visible = False
                        columns.Add(New LookUpColumnInfo(displayMember))
                        If extraColumns.Length > 0 Then
                            For i As Int32 = 0 To extraColumns.Split(","c).Length - 1
                                Dim ff() As String = extraColumns.Split(","c)
                                columns.Add(New LookUpColumnInfo(ff(i)))
                            Next
                            edit.Properties.BestFitMode = BestFitMode.BestFitResizePopup
                            edit.Properties.HeaderClickMode = HeaderClickMode.AutoSearch
                            If autoComplete Then
                                edit.Properties.SearchMode = SearchMode.AutoComplete
                            Else
                                edit.Properties.SearchMode = SearchMode.OnlyInPopup
                            End If
                        Else
                            edit.Properties.BestFitMode = BestFitMode.BestFitResizePopup
                            edit.Properties.HeaderClickMode = HeaderClickMode.ColumnSorting
                            edit.Properties.SearchMode = SearchMode.OnlyInPopup
                        End If
                    End If
                    edit.Properties.AutoSearchColumnIndex = 1
                    If dt_4.Rows.Count < maxDropDownRows Then edit.Properties.DropDownRows = dt_4.Rows.Count Else edit.Properties.DropDownRows = maxDropDownRows
                Else
                    edit.Properties.ValueMember = valueMember
                    edit.Properties.DisplayMember = displayMember
                    edit.Properties.DataSource = Nothing
                End If
            Else
                edit.Properties.ValueMember = valueMember
                edit.Properties.DisplayMember = displayMember
                edit.Properties.DataSource = Nothing
            End If
            End Using
        Catch ex As Exception
            ' The alert text puts displayMember between two prefix strings, so the message shows
            ' which lookup failed.
            ShowTimedAlert(CallerVerifier.GetString2(-1144507150) & displayMember & CallerVerifier.GetString2(-1144118488) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Binds a LookUpEdit to a caller-supplied table, alerting first when the table is Nothing.
    ''' </summary>
    Public Shared Sub BindLookUpTable(ByVal edit As LookUpEdit, ByVal table As DataTable, ByVal valueMember As String, ByVal displayMember As String, ByVal extraColumns As String, ByVal autoComplete As Boolean, ByVal maxDropDownRows As Byte)

        Try

            ' After this alert a Nothing table still proceeds and ends in the Else branch, which
            ' clears the source.
            If table Is Nothing Then ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144507186)), 10000)

            If edit.Properties.DataSource IsNot Nothing Then
                edit.Properties.DataSource = Nothing
            End If

            If table IsNot Nothing Then
                edit.Properties.DataSource = table
                edit.Properties.ValueMember = valueMember
                edit.Properties.DisplayMember = displayMember
                If edit.Properties.Columns.VisibleCount = 0 Then
                    Dim columns As LookUpColumnInfoCollection = edit.Properties.Columns
                    columns.Add(New LookUpColumnInfo(valueMember, 0))
                    edit.Properties.Columns(0).Visible = False
                    columns.Add(New LookUpColumnInfo(displayMember))
                    If extraColumns.Length > 0 Then
                        For i As Int32 = 0 To extraColumns.Split(","c).Length - 1
                            Dim ff() As String = extraColumns.Split(","c)
                            columns.Add(New LookUpColumnInfo(ff(i)))
                        Next
                        edit.Properties.BestFitMode = BestFitMode.BestFitResizePopup
                        edit.Properties.HeaderClickMode = HeaderClickMode.AutoSearch
                        If autoComplete Then
                            edit.Properties.SearchMode = SearchMode.AutoComplete
                        Else
                            edit.Properties.SearchMode = SearchMode.OnlyInPopup
                        End If
                    Else
                        edit.Properties.BestFitMode = BestFitMode.BestFitResizePopup
                        edit.Properties.HeaderClickMode = HeaderClickMode.ColumnSorting
                        edit.Properties.SearchMode = SearchMode.OnlyInPopup
                    End If
                End If
                edit.Properties.AutoSearchColumnIndex = 1
                ' The cap follows the table's row count, as in BindRepositoryLookUpTable.
                If table.Rows.Count < maxDropDownRows Then edit.Properties.DropDownRows = table.Rows.Count Else edit.Properties.DropDownRows = maxDropDownRows
            Else
                edit.Properties.ValueMember = valueMember
                edit.Properties.DisplayMember = displayMember
                edit.Properties.DataSource = Nothing
            End If
        Catch ex As Exception
            ShowTimedAlert(CallerVerifier.GetString2(-1144507233) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as BindLookUpFromFile without the IsDirty hand-off, so it always reads tableName
    ''' through DataAccess2.
    ''' </summary>
    Public Shared Sub BindLookUpFromFileDirect(ByVal edit As LookUpEdit, ByVal tableName As String, ByVal valueMember As String, ByVal displayMember As String, ByVal extraColumns As String, ByVal autoComplete As Boolean, ByVal maxDropDownRows As Byte)
        Try
            If tableName = String.Empty Then
                ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144507589)), 10000)
            End If

            Dim dt_5 As DataTable = New DataTable()

            If edit.Properties.DataSource IsNot Nothing Then
                edit.Properties.DataSource = Nothing
            End If

            If Not tableName.EndsWith(CallerVerifier.GetString2(-1144028248)) Then tableName += CallerVerifier.GetString2(-1144028248)
            Using dr_3 As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, tableName, True)
            ' There is no Nothing check on the reader here; a Nothing reader would throw on
            ' HasRows and end in the Catch.
            If dr_3.HasRows Then
                dt_5.Load(dr_3)
                edit.Properties.DataSource = dt_5
                edit.Properties.ValueMember = valueMember
                edit.Properties.DisplayMember = displayMember
                If edit.Properties.Columns.VisibleCount = 0 Then
                    Dim columns As LookUpColumnInfoCollection = edit.Properties.Columns
                    columns.Add(New LookUpColumnInfo(valueMember, 0))
                    edit.Properties.Columns(0).Visible = False
                    columns.Add(New LookUpColumnInfo(displayMember))
                    If extraColumns.Length > 0 Then
                        For i As Int32 = 0 To extraColumns.Split(","c).Length - 1
                            Dim ff() As String = extraColumns.Split(","c)
                            columns.Add(New LookUpColumnInfo(ff(i)))
                        Next
                        edit.Properties.BestFitMode = BestFitMode.BestFitResizePopup
                        edit.Properties.HeaderClickMode = HeaderClickMode.AutoSearch
                        If autoComplete Then
                            edit.Properties.SearchMode = SearchMode.AutoComplete
                        Else
                            edit.Properties.SearchMode = SearchMode.OnlyInPopup
                        End If
                    Else
                        edit.Properties.BestFitMode = BestFitMode.BestFitResizePopup
                        edit.Properties.HeaderClickMode = HeaderClickMode.ColumnSorting
                        edit.Properties.SearchMode = SearchMode.OnlyInPopup
                    End If
                End If
                edit.Properties.AutoSearchColumnIndex = 1
                If dt_5.Rows.Count < maxDropDownRows Then edit.Properties.DropDownRows = dt_5.Rows.Count Else edit.Properties.DropDownRows = maxDropDownRows
            Else
                edit.Properties.ValueMember = valueMember
                edit.Properties.DisplayMember = displayMember
                edit.Properties.DataSource = Nothing
            End If
            End Using
        Catch ex As Exception
            ' Failures are reported with this routine's own prefix string and the exception
            ' message.
            ShowTimedAlert(CallerVerifier.GetString2(-1144507286) & ex.Message.ToString(), 10000)
        End Try
    End Sub

End Class
