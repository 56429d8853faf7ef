' Handles the record form's line grid: it reloads header fields for the chosen document and
' partner, adds, selects and deletes rows, validates a code cell and reprices every row.
' OnRefreshClick and RecalculateRows use SqlClient when DataAccess.IsDirty is True and OleDb
' through DataAccess2 otherwise, and read only the first row of each result. Several queries are
' built as text and kept in the shared DataAccess.ControlTypeName, which other handlers in this
' class overwrite, so it holds only the latest query. Deletion goes through OnDeleteRows, which
' checks HasUnmatchedSelection before it asks for confirmation. In RecalculateRows every grid
' write except the last sets SuppressNextCellChange first.
Imports AlnoLin
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class RecordEditForm5
    Inherits XtraForm

    ''' <summary>
    ''' Find-panel text of a search lookup popup, captured by OnFindFilterCloseUp when the popup
    ''' closes.
    ''' </summary>
    Private _findFilterText As String
    ''' <summary>
    ''' When above 0, RecalculateRows negates the catalog price of rows whose article equals
    ''' Number07, in its document-pricing branch.
    ''' </summary>
    Private _reversalMode As Short
    ''' <summary>
    ''' RecalculateRows calls ExportHelper.ReadAmounts only when this is True and three more
    ''' conditions hold: ShowTotals, a positive LineCount, and either a DocumentName or IsBusy.
    ''' </summary>
    Public ReadAmountsEnabled As Boolean
    ''' <summary>
    ''' When True, RecalculateRows keeps the catalog unit price and document number instead of the
    ''' supply price, and its fallback branch leaves the price and description cells as they are.
    ''' </summary>
    Public KeepOriginalPrice As Boolean
    ''' <summary>
    ''' ExportHelper's line writer: the document's partner is the customer chosen in
    ''' ProductSearchLookUp, 0 when none is, as the line pricing here reads it.
    ''' </summary>
    Friend ReadOnly Property PartnerId As Integer
        Get
            ' This is the same test and cast that RecalculateRows uses to fill Number14, but the
            ' property stores nothing.
            If GridHelper.ValidateSearchLookUpEdit(ProductSearchLookUp, String.Empty, False, False) Then Return CInt(ProductSearchLookUp.EditValue)
            Return 0
        End Get
    End Property
    ''' <summary>
    ''' Passed to ExportHelper.ReadAmounts with Amount18 and read right after it. RecalculateRows
    ''' zeroes both when the call's conditions fail, and their values choose the row's pricing
    ''' branch.
    ''' </summary>
    Private _supplyPrice As Decimal

    ''' <summary>
    ''' Marks the form dirty on every call, even when the lookups fail and the fields are only
    ''' cleared.
    ''' </summary>
    Private Sub OnRefreshClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            _isDirty = True

            ' The header fields load only when both a document number and a partner are chosen. If
            ' either is missing they are cleared, so they never go on showing an earlier document.
            ' This And evaluates both sides.
            If GridHelper.ValidateLookUpEdit(NrDoc, String.Empty, False, False) = True And GridHelper.ValidateSearchLookUpEdit(ProductSearchLookUp, String.Empty, False, False) = True Then
                ' The partner and document values are joined into the query text. The result goes
                ' into DataAccess.ControlTypeName, which both provider branches below read.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142767963) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489890), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144489928) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489972), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1142104987) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489476), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1142104995) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489844), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144489835) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489863), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1142105050) & ProductSearchLookUp.EditValue.ToString & CallerVerifier.GetString2(-1142104726) & NrDoc.EditValue.ToString & CallerVerifier.GetString2(-1144051193)
                ' IsDirty picks the provider: True reads through SqlClient and False through
                ' OleDb. Both branches fill the same six fields from the same column names.
                If DataAccess.IsDirty Then
                    Dim MySql As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                    Try
                        ' Only the first row is used. With no rows, the six fields keep whatever
                        ' they showed before.
                        If MySql.HasRows Then
                            MySql.Read()
                            OwnerTextEdit.Text = MySql(CallerVerifier.GetString2(-1144117404))
                            TotalTva.Text = MySql(CallerVerifier.GetString2(-1144489344))
                            DataIesire.Text = MySql(CallerVerifier.GetString2(-1142104759))
                            Responsabil.Text = MySql(CallerVerifier.GetString2(-1142104741))
                            TextEditor04.Text = MySql(CallerVerifier.GetString2(-1144489285))
                            CodObiectiv.Text = MySql(CallerVerifier.GetString2(-1144489292))
                        End If
                    Finally
                        ' Finally closes the reader even when an assignment above throws, such as
                        ' when a value fails to convert to text.
                        MySql.Close()
                    End Try
                    MySql = Nothing
                Else
                    Dim MyRd As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                    Try
                        If MyRd.HasRows Then
                            MyRd.Read()
                            OwnerTextEdit.Text = MyRd(CallerVerifier.GetString2(-1144117404))
                            TotalTva.Text = MyRd(CallerVerifier.GetString2(-1144489344))
                            DataIesire.Text = MyRd(CallerVerifier.GetString2(-1142104759))
                            Responsabil.Text = MyRd(CallerVerifier.GetString2(-1142104741))
                            TextEditor04.Text = MyRd(CallerVerifier.GetString2(-1144489285))
                            CodObiectiv.Text = MyRd(CallerVerifier.GetString2(-1144489292))
                        End If
                    Finally
                        MyRd.Close()
                    End Try
                    MyRd = Nothing
                End If
                ' The second lookup is skipped while the form is loading.
                If Not _isLoading Then
                    ' A document number other than Number23 is looked up by query. Number23 itself
                    ' takes its text from GetStringByLookup.
                    If NrDoc.EditValue <> Number23 Then
                        _query = CallerVerifier.GetString2(-1142767969) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489844), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1142768055) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489863), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1142768039) & NrDoc.EditValue.ToString & CallerVerifier.GetString2(-1144051193)

                        EmailTextEdit3.Text = DataAccess2.ExecuteScalarString(_query)
                    Else
                        EmailTextEdit3.Text = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1144355564))
                    End If
                End If
            Else
                Call ClearTextFields()
            End If
        Catch ex As Exception
            ' Any failure ends the refresh with a 10000 ms alert. Fields already assigned keep
            ' their new values.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460322) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' AddNewRow raises GridView1.InitNewRow, where OnInitNewRow writes the new row's default
    ''' values.
    ''' </summary>
    Private Sub OnAddNewRow(ByVal sender As Object, ByVal e As EventArgs)
        GridView1.AddNewRow()
    End Sub

    ''' <summary>
    ''' Delete calls OnDeleteRows with no sender or arguments, so the same group widening, checks
    ''' and confirmation apply.
    ''' </summary>
    Private Sub OnGridKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Delete Then
            OnDeleteRows(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the selection holds only some of the rows that share a positive value in
    ''' the key column, so such a set can only be deleted whole. For example, if three rows carry 5
    ''' and two are selected, CountRowsWithValue gives 3 and CountMatches gives 2, so the result is
    ''' True. Rows with DBNull, 0 or a negative value are ignored.
    ''' </summary>
    Private Function HasUnmatchedSelection() As Boolean
        ' If anything throws, the empty Catch ends the function without a Return, so it yields
        ' False, the Boolean default, and the caller moves on to the prompt.
        Try
            Dim selectedIds As New List(Of String)
            Dim MyRow As DataRow
            Dim I As Integer
            For I = 0 To GridView1.SelectedRowsCount - 1
                ' Group rows are skipped, since only data rows carry the key value.
                If GridView1.IsGroupRow(GridView1.GetSelectedRows()(I)) = False Then
                    MyRow = GridView1.GetDataRow(GridView1.GetSelectedRows()(I))
                    If Not MyRow.Item(CallerVerifier.GetString2(-1144506837)) Is DBNull.Value Then
                        If MyRow.Item(CallerVerifier.GetString2(-1144506837)) > 0 Then
                            selectedIds.Add(MyRow.Item(CallerVerifier.GetString2(-1144506837)))
                        End If
                    End If
                End If
            Next
            ' A value that appears in several selected rows is checked once per row, and each
            ' check gives the same answer.
            For I = 0 To selectedIds.Count - 1
                If CountRowsWithValue(selectedIds(I)) <> CountMatches(selectedIds, selectedIds(I)) Then
                    Return True
                End If
            Next
            Return False
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Converts each list entry to Double and counts those equal to value. A non-numeric entry
    ''' throws, and the Catch in HasUnmatchedSelection absorbs it.
    ''' </summary>
    Private Function CountMatches(ByVal values As List(Of String), ByVal value As Integer) As Integer
        Dim count As Integer = 0
        For i As Integer = 0 To values.Count - 1
            If CDbl(values(i)) = value Then
                count += 1
            End If
        Next
        Return count
    End Function

    ''' <summary>
    ''' Counts the data rows of the whole grid, not just the selection, whose key column equals
    ''' value. Row handles 0 to DataRowCount - 1 cover every data row. An exception returns 0, which
    ''' differs from any nonzero selected count and so reports a mismatch.
    ''' </summary>
    Private Function CountRowsWithValue(ByVal value As Integer) As Integer
        Try
            Dim count As Integer = 0
            For i As Integer = 0 To GridView1.DataRowCount - 1
                If Not GridView1.GetRowCellValue(i, GridView1.Columns(CallerVerifier.GetString2(-1144506837))) Is DBNull.Value Then
                    If GridView1.GetRowCellValue(i, GridView1.Columns(CallerVerifier.GetString2(-1144506837))) = value Then
                        count += 1
                    End If
                End If
            Next
            Return count
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Private Sub OnDeleteRows(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' A single focused group row is widened into its leaf data rows, so deleting on a
            ' group removes everything under it.
            If GridView1.IsGroupRow(GridView1.FocusedRowHandle) And GridView1.SelectedRowsCount = 1 Then
                Dim rowHandles As New List(Of Integer)
                GridHelper.CollectLeafRowHandles(GridView1, GridView1.FocusedRowHandle, rowHandles, True)
                GridView1.ClearSelection()
                For i As Integer = 0 To rowHandles.Count - 1
                    GridView1.SelectRow(rowHandles(i))
                Next
            End If
            ' The partial-selection check runs before the prompt, so the user is never asked to
            ' confirm a delete that would then be refused.
            If HasUnmatchedSelection() Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142767736)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' The default button is No, and both No and Cancel leave without deleting.
            If Not XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Exit Sub
            End If
            GridHelper.DeleteSelectedRowsWithSync(GridView1, _pendingItems, Text16, Numbers1, Amounts1, _isNewRecord2, 1)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144847412) & ex.Message.ToString, 10000)
        Finally
            ' Finally also runs after each Exit Sub above, so totals are recalculated whether rows
            ' were deleted, refused or the prompt was cancelled.
            Call CalculateTotals()
        End Try
    End Sub

    Private Sub OnSelectAll(ByVal sender As Object, ByVal e As EventArgs)
        GridView1.SelectAll()
    End Sub

    Private Sub OnClearSelection(ByVal sender As Object, ByVal e As EventArgs)
        GridView1.ClearSelection()
    End Sub

    Private Sub OnFindFilterCloseUp(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.CloseUpEventArgs)
        ' The sender is cast to SearchLookUpEdit, so this handler fits only such editors. It saves
        ' the popup view's find text so that text outlives the popup closing.
        _findFilterText = CType(CType(CType(sender, DevExpress.XtraEditors.SearchLookUpEdit).Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View, DevExpress.XtraGrid.Views.Base.ColumnView).FindFilterText
    End Sub

    ''' <summary>
    ''' Accepts a value in the code column only when a scalar query on it returns a number above 0,
    ''' and then keeps the value in Text21. Otherwise the cell is rejected with a translated error,
    ''' and Text21 keeps its earlier value.
    ''' </summary>
    Private Sub OnValidateCodeEditor(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs)
        Try
            Dim view As GridView = CType(sender, GridView)
            If view.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144309511) Then
                ' EscapeQuotes is applied to the typed value before it is joined into the query
                ' text, which is stored in the shared ControlTypeName.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143892491) & AppHelper.EscapeQuotes(e.Value.ToString) & CallerVerifier.GetString2(-1144101318)
                Number10 = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                If Number10 > 0 Then
                    Text21 = CStr(e.Value)
                Else
                    e.Valid = False
                    e.ErrorText = TranslationModule.Translate(CallerVerifier.GetString2(-1143023942))
                End If
            Else
                ' Focusing any other column resets Flag23.
                Flag23 = False
            End If
        Catch ex As Exception
            ' Any exception, including one from a null e.Value, rejects the cell and shows the
            ' exception message as the error.
            e.Valid = False
            e.ErrorText = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Reprices every data row from the article catalog and the current partner, showing a wait
    ''' form and a row counter in EditItem01 while it runs. For each row with an article id above 0
    ''' it reads status, available amount, unit price, document number and Number21. It then picks
    ''' one branch to set the price, amount and description cells, and finally recomputes the gross
    ''' price from the tax rate.
    ''' </summary>
    Private Sub RecalculateRows()
        Try
            Dim i As Integer
            Dim sqlReader As SqlDataReader
            Dim oleReader As OleDbDataReader
            Dim articleId As Integer
            Dim unitPrice As Decimal
            Dim documentNumber As String
            Dim statusValue As Decimal
            Dim sqlText As String
            Dim availableAmount As Decimal
            Dim description As String
            Dim sign As Short
            Dim reportText As String

            ' Without a valid partner nothing is recalculated. Number14 keeps the partner id for
            ' the ExportHelper calls in the loop. The Exit Sub below still runs the Finally.
            If GridHelper.ValidateSearchLookUpEdit(ProductSearchLookUp, String.Empty, False, False) Then
                Number14 = CInt(ProductSearchLookUp.EditValue)
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144332756)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            EditItem01.Visibility = BarItemVisibility.Always
            ' Progress counts row handles, so the bar's range is 0 to DataRowCount - 1. EditItem01
            ' is refreshed on each row to repaint it.
            ProgressBar01.Maximum = GridView1.DataRowCount - 1
            ProgressBar01.Minimum = 0
            ProgressBar01.PercentView = False
            EditItem01.EditValue = 0
            EditItem01.Caption = CallerVerifier.GetString2(-1142783815)
            articleId = 0
            unitPrice = 0
            statusValue = 0
            availableAmount = 0
            documentNumber = String.Empty
            Number21 = 0
            For i = 0 To GridView1.DataRowCount - 1
                EditItem01.EditValue = i
                EditItem01.Refresh()
                If GridView1.IsGroupRow(i) = False Then
                    ' All per-row values, Number21 included, are reset so that a row whose query
                    ' returns nothing does not inherit the previous row's data.
                    articleId = 0
                    unitPrice = 0
                    statusValue = 0
                    availableAmount = 0
                    documentNumber = String.Empty
                    Number21 = 0
                    ' A null or empty article cell leaves articleId at 0, and the row is skipped
                    ' entirely, the gross price step included.
                    If AppHelper.IsNullOrEmptyValue(GridView1.GetRowCellValue(i, CallerVerifier.GetString2(-1144315611))) = False Then
                        articleId = GridView1.GetRowCellValue(i, CallerVerifier.GetString2(-1144315611))
                    End If
                    If articleId > 0 Then
                        ' A non-empty DocumentName replaces the default part of the query text,
                        ' and the article id is appended near the end.
                        sqlText = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296004), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144296059) & IIf(DocumentName.Length > 0, DocumentName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144296089) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296141), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144296174) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295693), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142783904) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143027640), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142783936) & CallerVerifier.GetString2(-1144295808) & articleId.ToString & CallerVerifier.GetString2(-1144100262)
                        ' As in OnRefreshClick, IsDirty picks SqlClient or OleDb. Only the first
                        ' row is read, and without rows the values stay 0 and empty.
                        If DataAccess.IsDirty Then
                            sqlReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sqlText, True)
                            Try
                                If sqlReader.HasRows Then
                                    sqlReader.Read()
                                    statusValue = sqlReader(CallerVerifier.GetString2(-1143020938))
                                    availableAmount = sqlReader(CallerVerifier.GetString2(-1143027865))
                                    unitPrice = sqlReader(CallerVerifier.GetString2(-1143027133))
                                    documentNumber = sqlReader(CallerVerifier.GetString2(-1143027816))
                                    Number21 = sqlReader(CallerVerifier.GetString2(-1143021028))
                                End If
                            Finally
                                sqlReader.Close()
                            End Try
                            sqlReader = Nothing
                        Else
                            oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sqlText, True)
                            Try
                                If oleReader.HasRows Then
                                    oleReader.Read()
                                    statusValue = oleReader(CallerVerifier.GetString2(-1143020938))
                                    availableAmount = oleReader(CallerVerifier.GetString2(-1143027865))
                                    unitPrice = oleReader(CallerVerifier.GetString2(-1143027133))
                                    documentNumber = oleReader(CallerVerifier.GetString2(-1143027816))
                                    Number21 = oleReader(CallerVerifier.GetString2(-1143021028))
                                End If
                            Finally
                                oleReader.Close()
                            End Try
                            oleReader = Nothing
                        End If
                        ' Status -999 forces the catalog price and a zero amount, and every other
                        ' setting is ignored.
                        If statusValue = -999 Then
                            SuppressNextCellChange = True
                            GridView1.SetRowCellValue(i, CallerVerifier.GetString2(-1144212035), Math.Round(unitPrice, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
                            SuppressNextCellChange = True
                            GridView1.SetRowCellValue(i, GridView1.Columns(CallerVerifier.GetString2(-1144123361)), 0.0)
                        ElseIf FormLauncher.IsVisibleOnly Then
                            SuppressNextCellChange = True
                            GridView1.SetRowCellValue(i, CallerVerifier.GetString2(-1144212035), Math.Round(unitPrice, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
                            Dim amount As Decimal = 0
                            description = String.Empty
                            ExportHelper.BuildAmountDescription(_defaultAmount, Amount17, statusValue, availableAmount, amount, description, Number14, articleId, Number20, Number21)
                            SuppressNextCellChange = True
                            GridView1.SetRowCellValue(i, CallerVerifier.GetString2(-1144123361), amount)
                            If FormLauncher.AllowEdit And description <> String.Empty Then
                                SuppressNextCellChange = True
                                GridView1.SetRowCellValue(i, CallerVerifier.GetString2(-1144123118), description)
                            End If
                        Else
                            ' When any of the four conditions fails, _supplyPrice and Amount18 are
                            ' zeroed so the branches below fall back to document or default
                            ' pricing. The typed Nothing command selects the SqlClient or OleDb
                            ' overload to match IsDirty.
                            If (DocumentName.Length > 0 Or FormLauncher.IsBusy) And FormLauncher.ShowTotals And FormLauncher.LineCount > 0 And ReadAmountsEnabled Then
                                If DataAccess.IsDirty Then
                                    Call ExportHelper.ReadAmounts(articleId, Number14, FormLauncher.LineCount, _supplyPrice, Amount18, StartDateEdit.DateTime, CType(Nothing, SqlCommand), CType(Nothing, MemoEdit))
                                Else
                                    Call ExportHelper.ReadAmounts(articleId, Number14, FormLauncher.LineCount, _supplyPrice, Amount18, StartDateEdit.DateTime, CType(Nothing, OleDbCommand), CType(Nothing, MemoEdit))
                                End If
                            Else
                                _supplyPrice = 0
                                Amount18 = 0
                            End If
                            ' With a DocumentName and no supply price or amount, the catalog price
                            ' is used, negated for article Number07 in reversal mode. For example,
                            ' a unit price of 12.345 with RoundingDigits 2 and sign -1 gives
                            ' -12.35, because ties round away from zero.
                            If DocumentName.Length > 0 And _supplyPrice = 0 And Amount18 = 0 Then
                                sign = 1
                                If _reversalMode > 0 And articleId = Number07 Then
                                    sign = -1
                                End If
                                SuppressNextCellChange = True
                                GridView1.SetRowCellValue(i, CallerVerifier.GetString2(-1144212035), Math.Round(unitPrice * sign, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
                                SuppressNextCellChange = True
                                GridView1.SetRowCellValue(i, CallerVerifier.GetString2(-1144123118), documentNumber)
                            ElseIf (DocumentName.Length > 0 Or FormLauncher.IsBusy) And (_supplyPrice > 0 Or Amount18 > 0) Then
                                If KeepOriginalPrice = False Then
                                    SuppressNextCellChange = True
                                    GridView1.SetRowCellValue(i, CallerVerifier.GetString2(-1144212035), Math.Round(_supplyPrice, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
                                Else
                                    SuppressNextCellChange = True
                                    GridView1.SetRowCellValue(i, CallerVerifier.GetString2(-1144212035), Math.Round(unitPrice, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
                                    SuppressNextCellChange = True
                                    GridView1.SetRowCellValue(i, CallerVerifier.GetString2(-1144123118), documentNumber)
                                End If
                                SuppressNextCellChange = True
                                GridView1.SetRowCellValue(i, CallerVerifier.GetString2(-1144123361), Amount18)
                                reportText = ExportHelper.BuildReportSql(articleId, Number14, FormLauncher.LineCount, KeepOriginalPrice, StartDateEdit.DateTime)
                                If reportText <> String.Empty Then
                                    SuppressNextCellChange = True
                                    GridView1.SetRowCellValue(i, CallerVerifier.GetString2(-1144123118), reportText)
                                End If
                            Else
                                ' Fallback: with KeepOriginalPrice False the price is zeroed and
                                ' the description is set to the document number. The amount always
                                ' becomes _defaultAmount.
                                If KeepOriginalPrice = False Then
                                    SuppressNextCellChange = True
                                    GridView1.SetRowCellValue(i, CallerVerifier.GetString2(-1144212035), 0.0)
                                    SuppressNextCellChange = True
                                    GridView1.SetRowCellValue(i, CallerVerifier.GetString2(-1144123118), documentNumber)
                                End If
                                SuppressNextCellChange = True
                                GridView1.SetRowCellValue(i, CallerVerifier.GetString2(-1144123361), _defaultAmount)
                            End If
                        End If
                        ' Gross price = price + price × rate / 100, rounded to RoundingDigits, so
                        ' a price of 100 and a rate of 19 give 119. The price is read back from
                        ' the grid, so it is whatever a branch above wrote, or the existing cell
                        ' when the fallback kept it.
                        Amount03 = AppHelper.ParseRoundedDecimal(GridView1.GetRowCellValue(i, CallerVerifier.GetString2(-1144125052)), 8)
                        Amount05 = Math.Round(AppHelper.ParseRoundedDecimal(GridView1.GetRowCellValue(i, CallerVerifier.GetString2(-1144212035)), FormLauncher.RoundingDigits) + (AppHelper.ParseRoundedDecimal(GridView1.GetRowCellValue(i, CallerVerifier.GetString2(-1144212035)), FormLauncher.RoundingDigits) * (Amount03 / 100)), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                        ' This is the only write in the loop without SuppressNextCellChange set
                        ' before it.
                        GridView1.SetRowCellValue(i, CallerVerifier.GetString2(-1144212110), Amount05)
                    End If
                End If
            Next
            ' Shown for 5000 ms once every row has been processed.
            GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142783959)), 5000)
        Catch ex As Exception
            ' An exception stops the loop, and the rows already processed keep their new values.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142988540) & ex.Message.ToString, 10000)
        Finally
            ' The wait form is closed and the progress item hidden on every exit path, including
            ' the early exit for a missing partner.
            SplashScreenManager.CloseForm(False)
            EditItem01.Visibility = BarItemVisibility.Never
        End Try
    End Sub

End Class
