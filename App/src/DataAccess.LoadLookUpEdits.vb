' Fills DevExpress lookup repository items from SQL query results. Each shared method clears the
' editor's data source, runs the query through ExecuteQueryReader, loads any rows into a new
' DataTable and binds it by the given value and display fields. LoadLookUpEdit also builds popup
' columns when none are visible and sizes the dropdown, while LoadSearchLookUpEdit configures the
' supplied GridView instead. With no rows, the value and display members are still set but the
' data source stays empty.
#Region "Imports"

Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid

#End Region

Partial Public NotInheritable Class DataAccess

#Region "LookUp"

    Public Shared Sub LoadLookUpEdit(ByVal lookUp As RepositoryItemLookUpEdit, ByVal query As String, ByVal valueField As String, ByVal displayField As String,
                   ByVal connectionString As String, ByVal extraColumns As String, ByVal autoSearch As Boolean, ByVal maxRows As Byte)
        Dim table As New DataTable
        Dim index As Integer
        Dim lookUpColumns As LookUpColumnInfoCollection
        Dim reader As SqlClient.SqlDataReader

        If lookUp.DataSource IsNot Nothing Then lookUp.DataSource = Nothing
        lookUp.AllowNullInput = DefaultBoolean.False
        lookUp.NullText = String.Empty

        ' Appends a fixed suffix from CallerVerifier.GetString2 unless the query already ends with
        ' it, so the suffix is never doubled on repeated calls with the same query.
        If Not query.EndsWith(CallerVerifier.GetString2(-1144028248)) Then query = query + CallerVerifier.GetString2(-1144028248)

        reader = ExecuteQueryReader(connectionString, query, True)
        ' Nothing means ExecuteQueryReader has already shown the SQL error.
        If reader Is Nothing Then Return
        If reader.HasRows Then
            lookUp.ValueMember = valueField
            lookUp.DisplayMember = displayField
            table.Load(reader)
            lookUp.DataSource = table
            ' Columns are built only when none are visible, so an editor that already has columns
            ' keeps them on reload.
            If lookUp.Columns.VisibleCount = 0 Then
                lookUpColumns = lookUp.Columns
                ' The value column goes first and hidden, which makes the display column index 1,
                ' the index the auto-search setting below relies on.
                lookUpColumns.Add(New LookUpColumnInfo(valueField, 0))
                lookUp.Columns(0).Visible = False
                lookUpColumns.Add(New LookUpColumnInfo(displayField))
                If extraColumns.Length > 0 Then
                    ' extraColumns is a comma-separated list of field names, e.g. "Code,City" adds
                    ' two columns after the display column; Split does not trim, so spaces after
                    ' commas stay in the names.
                    Dim columnNames() As String = extraColumns.Split(","c)
                    For index = 0 To columnNames.Length - 1
                        lookUpColumns.Add(New LookUpColumnInfo(columnNames(index)))
                    Next
                    lookUp.BestFitMode = BestFitMode.BestFitResizePopup
                    lookUp.HeaderClickMode = HeaderClickMode.AutoSearch
                    ' autoSearch picks popup-only searching; otherwise typing filters the list.
                    If autoSearch Then
                        lookUp.SearchMode = SearchMode.OnlyInPopup
                    Else
                        lookUp.SearchMode = SearchMode.AutoFilter
                    End If
                Else
                    lookUp.BestFitMode = BestFitMode.BestFitResizePopup
                    lookUp.HeaderClickMode = HeaderClickMode.ColumnSorting
                    lookUp.SearchMode = SearchMode.AutoFilter
                End If
            End If

            lookUp.AutoSearchColumnIndex = 1
            ' Dropdown height is the row count capped at maxRows: 3 rows with maxRows 10 gives 3,
            ' while 25 rows gives 10.
            If table.Rows.Count < maxRows Then
                lookUp.DropDownRows = table.Rows.Count
            Else
                lookUp.DropDownRows = maxRows
            End If
        Else
            ' Only this branch closes the reader explicitly.
            reader.Close()
            lookUp.ValueMember = valueField
            lookUp.DisplayMember = displayField
            lookUp.DataSource = Nothing
        End If
    End Sub

    Public Shared Sub LoadSearchLookUpEdit(ByVal lookUp As RepositoryItemSearchLookUpEdit, ByVal view As GridView, ByVal query As String, ByVal valueField As String,
                   ByVal displayField As String, ByVal connectionString As String, ByVal columnList As String, ByVal allowSearch As Boolean)
        Try
            Dim reader As SqlClient.SqlDataReader
            Dim table As New DataTable

            If lookUp.DataSource IsNot Nothing Then lookUp.DataSource = Nothing
            lookUp.AllowNullInput = DefaultBoolean.False
            lookUp.NullText = String.Empty

            reader = ExecuteQueryReader(connectionString, query, True)
            If reader.HasRows Then
                table.Load(reader)
                ' Lets the grid view create its columns from the loaded table's fields.
                view.OptionsBehavior.AutoPopulateColumns = True
                lookUp.ValueMember = valueField
                lookUp.DisplayMember = displayField
                lookUp.DataSource = table
                lookUp.AutoHeight = True
            Else
                lookUp.ValueMember = valueField
                lookUp.DisplayMember = displayField
                lookUp.DataSource = Nothing
                reader.Close()
            End If

            ' The view is made read-only with find highlighting whether or not rows came back.
            view.OptionsBehavior.Editable = False
            view.OptionsFind.HighlightFindResults = True
        Catch
        End Try
    End Sub

#End Region

End Class
