' Sets up the price grid's columns and keeps each row's computed amounts in step with user edits,
' with the rate box and with per-row values read by id. ApplyColumnLayout first calls
' EnsureAmountColumn, so the unbound column exists before it is styled. An edit in one grid column
' reaches RecalculateRow through the CellValueChanged handler. The _isLoaded flag lets
' RecalculateRow write its own results without that handler treating them as edits. A rate change
' rescales one column in every row and then recalculates line amounts, and several small handlers
' open detail forms through FormLauncher. Most methods catch and discard exceptions, so a failure
' quietly skips the rest of that method.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Runtime.CompilerServices
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraTreeList
Imports AlnoLin

Partial NotInheritable Class BatchEntryForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Columns are looked up by field name, so a name missing from grdSPrice throws on first use,
    ''' and the empty Catch then skips every later setting. The unbound column is added first
    ''' because it is styled and sized below.
    ''' </summary>
    Private Sub ApplyColumnLayout(ByVal view As GridView)
        Try
            EnsureAmountColumn()

            grdSPrice.Columns(CallerVerifier.GetString2(-1142365018)).AppearanceCell.BackColor = Color.LemonChiffon
            grdSPrice.Columns(CallerVerifier.GetString2(-1142365046)).AppearanceCell.BackColor = Color.LightCyan

            grdSPrice.Columns(CallerVerifier.GetString2(-1144101327)).Fixed = FixedStyle.Left
            grdSPrice.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False

            grdSPrice.Columns(CallerVerifier.GetString2(-1144853677)).Width = 80

            grdSPrice.Columns(CallerVerifier.GetString2(-1144123753)).Width = 230
            grdSPrice.Columns(CallerVerifier.GetString2(-1144212466)).Width = 60
            grdSPrice.Columns(CallerVerifier.GetString2(-1144126548)).Width = 55
            grdSPrice.Columns(CallerVerifier.GetString2(-1144295311)).Width = 60
            grdSPrice.Columns(CallerVerifier.GetString2(-1144863899)).Width = 70
            grdSPrice.Columns(CallerVerifier.GetString2(-1144010416)).Width = 70
            grdSPrice.Columns(CallerVerifier.GetString2(-1144125052)).Width = 40
            grdSPrice.Columns(CallerVerifier.GetString2(-1144110079)).Width = 70
            grdSPrice.Columns(CallerVerifier.GetString2(-1144113078)).Width = 80
            grdSPrice.Columns(CallerVerifier.GetString2(-1144123118)).Width = 80
            grdSPrice.Columns(CallerVerifier.GetString2(-1142365018)).Width = 80
            grdSPrice.Columns(CallerVerifier.GetString2(-1142365046)).Width = 80

            ' This is the column that ScaleRowValues overwrites and that RecalculateRow uses as
            ' its first factor. Its format suffix comes from DiscountPrecision, while the other
            ' right-aligned columns append ColorSchemeIndex to a fixed prefix.
            grdSPrice.Columns(CallerVerifier.GetString2(-1144126548)).DisplayFormat.FormatType = FormatType.Custom
            grdSPrice.Columns(CallerVerifier.GetString2(-1144126548)).DisplayFormat.FormatString = CallerVerifier.GetString2(-1144251394) & FormLauncher.DiscountPrecision.ToString
            grdSPrice.Columns(CallerVerifier.GetString2(-1144126548)).AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far

            grdSPrice.Columns(CallerVerifier.GetString2(-1144295311)).DisplayFormat.FormatType = FormatType.Custom
            grdSPrice.Columns(CallerVerifier.GetString2(-1144295311)).DisplayFormat.FormatString = CallerVerifier.GetString2(-1144186380) & FormLauncher.ColorSchemeIndex.ToString
            grdSPrice.Columns(CallerVerifier.GetString2(-1144295311)).AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far

            grdSPrice.Columns(CallerVerifier.GetString2(-1144863899)).DisplayFormat.FormatType = FormatType.Custom
            grdSPrice.Columns(CallerVerifier.GetString2(-1144863899)).DisplayFormat.FormatString = CallerVerifier.GetString2(-1144186380) & FormLauncher.ColorSchemeIndex.ToString
            grdSPrice.Columns(CallerVerifier.GetString2(-1144863899)).AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far

            grdSPrice.Columns(CallerVerifier.GetString2(-1144010416)).DisplayFormat.FormatType = FormatType.Custom
            grdSPrice.Columns(CallerVerifier.GetString2(-1144010416)).DisplayFormat.FormatString = CallerVerifier.GetString2(-1144251394) & FormLauncher.ColorSchemeIndex.ToString
            grdSPrice.Columns(CallerVerifier.GetString2(-1144010416)).AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far

            grdSPrice.Columns(CallerVerifier.GetString2(-1144110079)).DisplayFormat.FormatType = FormatType.Custom
            grdSPrice.Columns(CallerVerifier.GetString2(-1144110079)).DisplayFormat.FormatString = CallerVerifier.GetString2(-1144251394) & FormLauncher.ColorSchemeIndex.ToString
            grdSPrice.Columns(CallerVerifier.GetString2(-1144110079)).AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far

            grdSPrice.Columns(CallerVerifier.GetString2(-1144113078)).DisplayFormat.FormatType = FormatType.Custom
            grdSPrice.Columns(CallerVerifier.GetString2(-1144113078)).DisplayFormat.FormatString = CallerVerifier.GetString2(-1144251394) & FormLauncher.ColorSchemeIndex.ToString
            grdSPrice.Columns(CallerVerifier.GetString2(-1144113078)).AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far

            grdSPrice.Columns(CallerVerifier.GetString2(-1142365046)).DisplayFormat.FormatType = FormatType.Custom
            grdSPrice.Columns(CallerVerifier.GetString2(-1142365046)).DisplayFormat.FormatString = CallerVerifier.GetString2(-1144251394) & FormLauncher.ColorSchemeIndex.ToString
            grdSPrice.Columns(CallerVerifier.GetString2(-1142365046)).AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far

            grdSPrice.Columns(CallerVerifier.GetString2(-1144125052)).AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns at once if a column with this field name already exists, so repeated layout passes
    ''' add no duplicate. The grid computes the value from UnboundExpression as a Decimal. It is
    ''' read-only, placed at visible position 13 and left out of the customization form.
    ''' </summary>
    Private Sub EnsureAmountColumn()
        Try
            If grdSPrice.Columns(CallerVerifier.GetString2(-1142365018)) IsNot Nothing Then Exit Sub

            Dim col As New GridColumn
            col = New GridColumn
            col.FieldName = CallerVerifier.GetString2(-1142365018)
            col.Caption = CallerVerifier.GetString2(-1142365073)
            col.UnboundExpression = CallerVerifier.GetString2(-1142365112)
            col.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
            col.DisplayFormat.FormatType = FormatType.Numeric
            col.DisplayFormat.FormatString = CallerVerifier.GetString2(-1144251394) & FormLauncher.ColorSchemeIndex.ToString

            col.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            col.OptionsColumn.AllowEdit = False
            col.VisibleIndex = 13
            col.OptionsColumn.ShowInCustomizationForm = False
            grdSPrice.Columns.Add(col)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets each data row's target column to its source value times factor, where the source value
    ''' is converted by ParseRoundedDecimal with 8 as its second argument. For example, a source of
    ''' 12.5 and a factor of 2 writes 25. Rows run from 0 to DataRowCount - 1, so an empty grid
    ''' writes nothing. The Finally always ends the grid update and closes the wait form, even if a
    ''' row throws and earlier rows are already changed.
    ''' </summary>
    Private Sub ScaleRowValues(ByVal factor As Decimal)
        Try

            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim rowIndex As Integer
            Dim targetColumn As GridColumn = grdSPrice.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144126548))
            Dim sourceColumn As GridColumn = grdSPrice.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1142365720))

            gridSPrice.BeginUpdate()
            Dim newValue As Decimal
            Dim lastRow As Integer = grdSPrice.DataRowCount - 1
            For rowIndex = 0 To lastRow

                newValue = AppHelper.ParseRoundedDecimal(grdSPrice.GetRowCellValue(rowIndex, sourceColumn), 8) * factor
                grdSPrice.SetRowCellValue(rowIndex, targetColumn, newValue)
            Next
        Catch ex As Exception

        Finally

            gridSPrice.EndUpdate()
            SplashScreenManager.CloseForm(False)

        End Try
    End Sub

    ''' <summary>
    ''' Fills each row's target column with ExportHelper.ReadDecimalForId for that row's id, making
    ''' one call per row. An id that CInt cannot convert throws, and the outer Catch then ends the
    ''' loop, leaving later rows with their old values. The Finally still ends the update and closes
    ''' the wait form.
    ''' </summary>
    Private Sub RefreshLookupColumn()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim rowIndex As Integer
            Dim targetColumn As GridColumn = grdSPrice.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1142365046))
            Dim idColumn As GridColumn = grdSPrice.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144853677))

            gridSPrice.BeginUpdate()
            Dim id As Integer
            Dim lastRow As Integer = grdSPrice.DataRowCount - 1
            For rowIndex = 0 To lastRow

                ' A row with no id is skipped, so the rows after it are still refreshed.
                Dim idValue As Object = grdSPrice.GetRowCellValue(rowIndex, idColumn)
                If idValue Is Nothing OrElse IsDBNull(idValue) OrElse idValue.ToString() = String.Empty Then Continue For
                id = CInt(idValue)
                grdSPrice.SetRowCellValue(rowIndex, targetColumn, ExportHelper.ReadDecimalForId(id))
            Next
        Catch ex As Exception

        Finally

            gridSPrice.EndUpdate()

            SplashScreenManager.CloseForm(False)

        End Try

    End Sub

    Private Sub OnRateEditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ob_ContP.EditValueChanged
        Try
            ' Rows are rescaled before CalculateLineAmounts is called. A failure inside
            ' ScaleRowValues is caught there, so CalculateLineAmounts still runs.
            ScaleRowValues(AppHelper.ParseRoundedDecimal(ob_ContP.EditValue, 8))
            CalculateLineAmounts()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' amount = first column × second column, tax = amount × third column / 100, and total = amount
    ''' + tax. For example, 3 × 10 = 30, and a third-column value of 15 gives 4.5 tax and a total of
    ''' 34.5.
    ''' </summary>
    Private Sub RecalculateRow(ByVal rowHandle As Integer)
        Try
            Dim amount As Decimal
            amount = 0
            Dim taxAmount As Decimal
            taxAmount = 0
            Dim total As Decimal
            total = 0

            amount = AppHelper.ParseRoundedDecimal(grdSPrice.GetRowCellValue(rowHandle, grdSPrice.Columns(CallerVerifier.GetString2(-1144126548))), 8) * AppHelper.ParseRoundedDecimal(grdSPrice.GetRowCellValue(rowHandle, grdSPrice.Columns(CallerVerifier.GetString2(-1144295311))), 8)

            taxAmount = amount * (AppHelper.ParseRoundedDecimal(grdSPrice.GetRowCellValue(rowHandle, grdSPrice.Columns(CallerVerifier.GetString2(-1144125052))), 8) / 100)

            total = amount + taxAmount

            ' Each write raises the grid's CellValueChanged, and the handler clears _isLoaded as
            ' it returns. The flag must therefore be set again before every write, or that write
            ' would be handled as a user edit.
            _isLoaded = True
            grdSPrice.SetRowCellValue(rowHandle, grdSPrice.Columns(CallerVerifier.GetString2(-1144010416)), amount)
            _isLoaded = True
            grdSPrice.SetRowCellValue(rowHandle, grdSPrice.Columns(CallerVerifier.GetString2(-1144110079)), taxAmount)
            _isLoaded = True
            grdSPrice.SetRowCellValue(rowHandle, grdSPrice.Columns(CallerVerifier.GetString2(-1144113078)), total)
        Catch ex As Exception

        Finally
            ' This runs in the Finally, so ob_SPPrice is refreshed from the total column even when
            ' a calculation above fails.
            ob_SPPrice.EditValue = GridHelper.SumGridColumnRounded(grdSPrice, CallerVerifier.GetString2(-1144113078), String.Empty, String.Empty, True)

        End Try

    End Sub

    Private Sub OnCellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdSPrice.CellValueChanged

        Try
            ' A set flag marks a write made by RecalculateRow. It is consumed here and the event
            ' is ignored.
            If _isLoaded Then
                _isLoaded = False : Return
            End If
            ' The match is on the column's Name property, not its FieldName. Only changes in this
            ' one column trigger a row recalculation.
            If e.Column.Name = CallerVerifier.GetString2(-1144225093) Then
                RecalculateRow(e.RowHandle)
            End If


        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Ignores sender and e, so OnDetailButtonClick can pass Nothing. The lookup grid opens only
    ''' when the focused row's id cell holds a value. That value is then converted with CInt, and
    ''' there is no Catch, so a non-numeric id throws to the caller.
    ''' </summary>
    Private Sub ShowFocusedDetail(ByVal sender As Object, ByVal e As EventArgs)
        Dim idValue As Object = grdSPrice.GetRowCellValue(grdSPrice.FocusedRowHandle, grdSPrice.Columns(CallerVerifier.GetString2(-1144853677)))
        If idValue IsNot Nothing AndAlso idValue IsNot DBNull.Value Then

            FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(grdSPrice.GetRowCellValue(grdSPrice.FocusedRowHandle, grdSPrice.Columns(CallerVerifier.GetString2(-1144853677)))), gridSPrice,
                  String.Empty, Nothing, False, Nothing, grdSPrice, Nothing, Nothing)

        End If
    End Sub

    Private Sub OnDetailButtonClick(ByVal sender As Object, ByVal e As EventArgs)
        ShowFocusedDetail(Nothing, Nothing)
    End Sub

    Private Sub ShowTaggedDetail(ByVal sender As Object, ByVal e As EventArgs)
        ' Tag is compared late-bound. Any Tag of zero or less skips the call, and a Tag of Nothing
        ' compares as 0, so it skips too.
        If ob_Cust.Tag > 0 Then
            FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(ob_Cust.Tag), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, Nothing)

        End If
    End Sub

    Private Sub ShowLookupDetail(sender As Object, e As EventArgs)
        ' The editor opens only when GridHelper.ValidateLookUpEdit accepts ob_Disc, and its
        ' EditValue is then passed through CInt as the id.
        If GridHelper.ValidateLookUpEdit(ob_Disc, String.Empty, False, False) Then


            FormLauncher.OpenGridEditor(Me, CInt(ob_Disc.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, Nothing)

        End If
    End Sub

    Private Sub RefreshLockState(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' The text built from cboCom's value between two fixed strings is kept in
            ' DataAccess.BaseUrl and passed to DataAccess2.ExecuteScalarByte, whose byte result
            ' becomes _actionMode. If cboCom has no value, ToString throws before either
            ' assignment, so both keep their previous values.
            DataAccess.BaseUrl = CallerVerifier.GetString2(-1142364738) & cboCom.EditValue.ToString() & CallerVerifier.GetString2(-1144100262)
            _actionMode = DataAccess2.ExecuteScalarByte(DataAccess.BaseUrl)


        Catch ex As Exception

        End Try


    End Sub

End Class
