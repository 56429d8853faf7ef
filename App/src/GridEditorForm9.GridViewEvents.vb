' Three event handlers on the form's grid view, all sharing _dataContext as the source of default
' values and color names. HandleLookUpFocus sets up search look-up editors in certain columns,
' HandleInitNewRow fills a new row with starting values, and HandleRowStyle colors rows from their
' selection state and cell contents. Each handler catches any exception and shows its message
' through GridHelper.ShowTimedAlert with the value 10000, so grid events never propagate errors.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class GridEditorForm9
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs each time the view opens a cell editor, after the editor exists, so ActiveEditor can be
    ''' inspected and adjusted.
    ''' </summary>
    Private Sub HandleLookUpFocus(ByVal sender As Object, ByVal e As EventArgs) Handles DataGridView.ShownEditor
        Try
            Dim view = TryCast(sender, GridView)
            If view Is Nothing Then Exit Sub
            If TypeOf view.ActiveEditor Is SearchLookUpEdit Then
                ' Only the five listed field names get ConfigureSearchLookUp; other columns and
                ' every non-SearchLookUpEdit editor are left unchanged.
                Select Case view.FocusedColumn.FieldName
                    Case CallerVerifier.GetString2(-1144597757), CallerVerifier.GetString2(-1144212385), CallerVerifier.GetString2(-1144216835), CallerVerifier.GetString2(-1144597601), CallerVerifier.GetString2(-1144597672)
                        GridHelper.ConfigureSearchLookUp(DirectCast(view.ActiveEditor, SearchLookUpEdit))
                End Select
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144884490) + ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Every value is written to FocusedRowHandle rather than e.RowHandle, so this relies on the
    ''' new row being the focused one when the event fires.
    ''' </summary>
    Private Sub HandleInitNewRow(ByVal sender As Object, ByVal e As InitNewRowEventArgs) Handles DataGridView.InitNewRow
        Try
            DataGridView.SetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns(CallerVerifier.GetString2(-1144374752)), False)
            ' The value 1 written here is the one HandleRowStyle tests, so an unselected new row
            ' with all five checked fields null is painted with KiniseisErgaColorEsoda.
            DataGridView.SetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns(CallerVerifier.GetString2(-1144141484)), 1)
            ' This field name is also in HandleLookUpFocus's list, so the default from
            ' _dataContext.Esodo_EidosId is later shown in a configured search look-up.
            DataGridView.SetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns(CallerVerifier.GetString2(-1144212385)), _dataContext.Esodo_EidosId)
            DataGridView.SetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns(CallerVerifier.GetString2(-1144597316)), _dataContext.Esodo_List1)
            DataGridView.SetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns(CallerVerifier.GetString2(-1144104745)), Now())
            DataGridView.SetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns(CallerVerifier.GetString2(-1144126548)), 0.0)
            DataGridView.SetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns(CallerVerifier.GetString2(-1144122866)), 0.0)
            DataGridView.SetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns(CallerVerifier.GetString2(-1144010416)), 0.0)
            ' Unlike the neighbouring numeric columns, this one starts at 13.0 instead of 0.0.
            DataGridView.SetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns(CallerVerifier.GetString2(-1144125052)), 13.0)
            DataGridView.SetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns(CallerVerifier.GetString2(-1144110079)), 0.0)
            DataGridView.SetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns(CallerVerifier.GetString2(-1144113078)), 0.0)
            DataGridView.SetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns(CallerVerifier.GetString2(-1144887390)), 0.0)
            DataGridView.SetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns(CallerVerifier.GetString2(-1144887373)), 0.0)
            DataGridView.SetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns(CallerVerifier.GetString2(-1144887410)), False)
            DataGridView.SetRowCellValue(DataGridView.FocusedRowHandle, DataGridView.Columns(CallerVerifier.GetString2(-1144887408)), False)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144884532) + ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Styles are chosen in order: selected rows first, then rows with any of five fields non-null,
    ''' then by the type column (1 or 2); a null or any other type keeps the default.
    ''' </summary>
    Private Sub HandleRowStyle(ByVal sender As Object, ByVal e As RowStyleEventArgs) Handles DataGridView.RowStyle
        Try
            ' Negative handles do not refer to data rows, so they keep default styling.
            If e.RowHandle < 0 Then Exit Sub
            ' All colors come from _dataContext, so nothing is painted before it is set.
            If _dataContext Is Nothing Then Exit Sub

            Dim view As GridView = CType(sender, GridView)
            If view.IsRowSelected(e.RowHandle) Then
                ' HighPriority lets this appearance override the grid's own selected and focused
                ' appearances.
                e.HighPriority = True
                e.Appearance.BackColor = Color.LightYellow
                e.Appearance.ForeColor = Color.Black
            ElseIf Not view.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144598252)) Is DBNull.Value OrElse Not view.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144597841)) Is DBNull.Value _
            OrElse Not view.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144597917)) Is DBNull.Value OrElse Not view.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144597984)) Is DBNull.Value _
            OrElse Not view.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144597532)) Is DBNull.Value Then
                e.HighPriority = True
                ' Color.FromName returns a color with zero ARGB values when the stored name is not
                ' a known color.
                e.Appearance.BackColor = Color.FromName(_dataContext.KiniseisErgaColorSxetika)
            ElseIf view.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144141484)) Is DBNull.Value Then
                ' A row with no type keeps the default appearance.
            ElseIf view.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144141484)) = 1 Then
                e.HighPriority = True
                e.Appearance.BackColor = Color.FromName(_dataContext.KiniseisErgaColorEsoda)
            ElseIf view.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144141484)) = 2 Then
                e.HighPriority = True
                e.Appearance.BackColor = Color.FromName(_dataContext.KiniseisErgaColorExoda)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144055308) + ex.Message.ToString(), 10000)
        End Try
    End Sub
End Class
