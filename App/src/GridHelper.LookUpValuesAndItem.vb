' Provides helpers for DevExpress grids and lookup editors: finding a column's largest integer,
' restoring a lookup's selection from a key stored through DataAccess.RegistryStore, and binding a
' semicolon-separated list to a grid column edited by a lookup repository item. Each method
' catches its own exceptions. Callers get 0, an unchanged or cleared editor, or a timed alert
' instead.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class GridHelper

    ''' <summary>
    ''' Starts from 0, so an empty view or all-negative values yield 0; cells 3, "x", 7 give 7
    ''' because the cell that fails conversion is skipped.
    ''' </summary>
    Public Shared Function GetMaxColumnValue(view As GridView, fieldName As String) As Integer
        Dim rowIndex, maxValue, result As Integer
        Try
            maxValue = 0
            Dim cellValue As Integer
            For rowIndex = 0 To view.DataRowCount - 1
                Try
                    cellValue = Convert.ToInt32(view.GetRowCellValue(rowIndex, fieldName))
                Catch cellEx As Exception
                    Continue For
                End Try
                If cellValue > maxValue Then maxValue = cellValue
            Next
            result = maxValue
        Catch ex As Exception
            result = 0
        End Try
        Return result
    End Function

    Public Shared Sub ApplySavedLookUpValue(lookUp As LookUpEdit, key As String)
        Try
            Dim rowValue As DataRowView
            Dim savedValue As String = CStr(DataAccess.RegistryStore.GetValue(key))
            If savedValue <> String.Empty Then
                ' The stored key is applied only when the lookup's data source has a row for it;
                ' otherwise the editor is cleared with DBNull.
                rowValue = CType(lookUp.Properties.GetDataSourceRowByKeyValue(Integer.Parse(savedValue)), DataRowView)
                If rowValue IsNot Nothing Then
                    lookUp.EditValue = Integer.Parse(savedValue)
                Else
                    lookUp.EditValue = DBNull.Value
                End If
            Else
                lookUp.EditValue = DBNull.Value
            End If
        Catch ex As Exception
            ShowTimedAlert(CallerVerifier.GetString2(-1144507565) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike ApplySavedLookUpValue, sets the parsed key without checking the data source, leaves
    ''' the editor as it is when nothing is stored, and ignores any error.
    ''' </summary>
    Public Shared Sub RestoreLookUpValue(lookUp As LookUpEdit, key As String)
        Try
            If DataAccess.RegistryStore.GetValue(key, String.Empty) <> String.Empty Then
                lookUp.EditValue = Integer.Parse(CStr(DataAccess.RegistryStore.GetValue(key)))
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Shared Sub BindLookUpColumn(values As String, grid As GridControl, view As GridView, lookUpItem As RepositoryItemLookUpEdit, tag As String, source As String, caption As String)
        Try
            Dim valueList As New List(Of String)
            valueList = values.Split(";"c).ToList
            Dim table As DataTable = DataAccess.CreateSingleIntColumnTable(valueList, CallerVerifier.GetString2(-1144101327))
            grid.DataSource = table

            view.Columns(CallerVerifier.GetString2(-1144101327)).Width = 200

            ' The repository item is configured and registered only the first time for this grid;
            ' later calls just replace the data source and width.
            If Not grid.RepositoryItems.Contains(lookUpItem) Then
                ' Tag is set first because its value is passed on as the lookup's binding
                ' argument.
                lookUpItem.Tag = tag

                BindRepositoryLookUpFromFile(lookUpItem, CStr(lookUpItem.Tag), CallerVerifier.GetString2(-1144101327), source, String.Empty, False, 14)
                grid.RepositoryItems.Add(lookUpItem)

                view.Columns(CallerVerifier.GetString2(-1144101327)).ColumnEdit = lookUpItem
                view.Columns(CallerVerifier.GetString2(-1144101327)).Caption = caption
            End If
        Catch ex As Exception
            ShowTimedAlert(CallerVerifier.GetString2(-1144504732) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps an integer id and its text, both private to the class.
    ''' </summary>
    Public NotInheritable Class LookUpItem
        Private StoredId As Integer
        Private StoredText As String
    End Class

End Class
