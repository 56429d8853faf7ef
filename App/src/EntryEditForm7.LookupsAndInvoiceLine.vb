' Builds one delimited invoice-line string from a data row, with VAT amounts worked out from a
' gross price. It also finds single rows in a DataTable by number or by code, and drives the
' form's lookup editors. Choosing a customer in LookUpEdit1 reads that customer's level and note
' and resolves _primaryColumn from the level. It then refreshes both search lookups, whose detail
' queries splice in _primaryColumn and fill a text box and an amount label. Both detail loaders
' share _detailsQuery and use DataAccess.IsDirty to pick a SQL Server reader or an OleDb reader.
' Smaller handlers hide the first popup grid column of a search lookup or open dialogs seeded with
' a lookup's current value.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting

Partial Public NotInheritable Class EntryEditForm7
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' OpenSearchResults must find this non-empty before it opens the print preview. If it is
    ''' Nothing, the Length check throws and the catch shows the exception text.
    ''' </summary>
    Private acol As String
    ''' <summary>
    ''' Passed as the kind argument to ComputeAmount by both OnPrimaryLookupChanged and
    ''' OnSecondaryLookupChanged, so the two amount labels use the same kind.
    ''' </summary>
    Private _lookupAmountKind As Byte
    ''' <summary>
    ''' Chooses the branch in ResolvePrimaryLabel. Only 0 makes the result depend on _primaryLevel.
    ''' </summary>
    Private _primaryMode As Integer
    ''' <summary>
    ''' Filled from the customer row in LoadCustomerDetails through CByte, so the stored level is in
    ''' the range 0 to 255.
    ''' </summary>
    Private _primaryLevel As Byte
    ''' <summary>
    ''' Spliced into the details query text in LoadLookupDetails. It is an empty string when mode 0
    ''' meets a level outside 1 to 3.
    ''' </summary>
    Private _primaryColumn As String
    ''' <summary>
    ''' Kind passed to ComputeAmount when UpdatePriceText fills PercentLabel2.
    ''' </summary>
    Private _priceAmountKind As Byte
    ''' <summary>
    ''' Read and written here only by ResolveSecondaryLabel, together with the two fields below.
    ''' </summary>
    Private _secondaryMode As Integer
    Private _secondaryLevel As Byte
    Private _secondaryColumn As String
    ''' <summary>
    ''' Shared query buffer. LoadLookupDetails and LoadCustomerDetails overwrite it before each
    ''' read, so it holds the text of the last detail query run.
    ''' </summary>
    Private _detailsQuery As String

    ''' <summary>
    ''' Appends the fields in a fixed order, with the same separator fragment between them. Callers
    ''' get an empty string both when the zero-rate VAT lookup is invalid and when any step throws,
    ''' so they cannot tell the two cases apart.
    ''' </summary>
    Private Function BuildInvoiceLine(lineNumber As Integer, row As Data.DataRow, description As String, note As String, Optional quantity As Decimal = 0, Optional grossPrice As Decimal = 0, Optional vatRate As Decimal = 0, Optional isFlagged As Boolean = False) As String
        Try
            Dim discountRate As Decimal = 0, amount As Decimal = 0, discount As Decimal = 0, netAmount As Decimal = 0, vatAmount As Decimal = 0
            Dim unitPrice As Decimal
            Dim total As Decimal = 0
            Dim line As String
            ' The line opens with the caller's lineNumber and a column of the source row, so row
            ' must contain that column or the catch returns an empty string.
            line = CallerVerifier.GetString2(-1144297157) & lineNumber.ToString & CallerVerifier.GetString2(-1144066343) & row(CallerVerifier.GetString2(-1144212385))
            line = line & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(description) & CallerVerifier.GetString2(-1144101247)
            ' A zero in this row column is replaced by a fixed fragment; any other value is
            ' written as it is. IIf evaluates both branches, so the column is read either way.
            line += CallerVerifier.GetString2(-1144066343) & IIf(row(CallerVerifier.GetString2(-1144296924)) = 0, CallerVerifier.GetString2(-1144224437), row(CallerVerifier.GetString2(-1144296924)))
            line += CallerVerifier.GetString2(-1144066343) & IIf(row(CallerVerifier.GetString2(-1144296947)) = 0, CallerVerifier.GetString2(-1144224437), row(CallerVerifier.GetString2(-1144296947)))
            line = line & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(vatRate)
            ' A zero rate requires a valid selection in GetLookUpEdit33 and writes its EditValue.
            ' A non-zero rate writes a fixed fragment in that position instead.
            If vatRate = 0 Then
                If Not GridHelper.ValidateLookUpEdit(GetLookUpEdit33, String.Empty, False, False) Then
                    XtraMessageBox.Show(CallerVerifier.GetString2(-1144296941), CallerVerifier.GetString2(-1144101147))
                    ' The message box has already been shown, so the empty result only tells the
                    ' caller to stop.
                    Return String.Empty
                Else
                    line = line & CallerVerifier.GetString2(-1144066343) & GetLookUpEdit33.EditValue.ToString
                End If
            Else
                line += CallerVerifier.GetString2(-1144255662)
            End If
            line = line & CallerVerifier.GetString2(-1144066343) & quantity.ToString
            ' Strips VAT from the gross price. With grossPrice 122, vatRate 22 and two rounding
            ' digits, 122 / 1.22 gives 100. A zero rate gives back grossPrice rounded, and a rate
            ' of -100 divides by zero and ends in the catch.
            unitPrice = Math.Round((grossPrice / (1 + (vatRate / 100))), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
            line = line & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(unitPrice)
            line = line & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(grossPrice)
            ' Each later amount is rounded to TaxPrecision before the next one uses it, so total
            ' is the sum of parts that are already rounded. Continuing the example with quantity 3
            ' gives amount 300, vatAmount 66 and total 366.
            amount = Math.Round((quantity * unitPrice), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
            ' discountRate stays 0 within this method, so discount is 0 and netAmount equals
            ' amount.
            discount = Math.Round((amount * (discountRate / 100)), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
            netAmount = Math.Round((amount - discount), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
            vatAmount = Math.Round((netAmount * (vatRate / 100)), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
            total = Math.Round((netAmount + vatAmount), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)

            line = line & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(amount)
            line = line & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(vatAmount)
            line = line & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(total)
            line = line & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(discountRate)
            line = line & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(discount)
            ' A non-empty note is escaped and wrapped in the same fragment that closes the
            ' description. An empty note writes a fixed placeholder.
            line += CallerVerifier.GetString2(-1144066343) & IIf(note.Length > 0, CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(note) & CallerVerifier.GetString2(-1144101247), CallerVerifier.GetString2(-1144100244))
            ' The flag chooses between DataAccess.ExportFolderName and a fixed fragment. The
            ' closing fragment is the same one that ends the row filters below.
            line += CallerVerifier.GetString2(-1144209865) & IIf(isFlagged, DataAccess.ExportFolderName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144100262)
            Return line
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Returns Nothing both when no row matches and when the filter throws, and shows an error
    ''' message in each case. Callers must therefore check for Nothing rather than catch.
    ''' </summary>
    Private Function FindRowByNumber(table As Data.DataTable, number As Integer) As Data.DataRow
        Try
            Dim view As Data.DataView = table.DefaultView
            ' The filter is set on the table's shared DefaultView and stays applied after the
            ' method returns. Anything else bound to that view sees the filtered rows.
            view.RowFilter = CallerVerifier.GetString2(-1144296548) & CStr(number) & CallerVerifier.GetString2(-1144100262)
            Dim found As Data.DataRow = Nothing
            ' ToTable copies the filtered rows into a new DataTable. The row returned belongs to
            ' that copy, so changes to it do not reach table.
            If view.Count > 0 Then found = view.ToTable.Rows(0)
            If found Is Nothing Then
                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144296606)), number), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return Nothing
            Else
                Return found
            End If
        Catch ex As Exception
            XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144296641)), number, CallerVerifier.GetString2(-1144108132), ex.Message.ToString),
                                TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Works like FindRowByNumber with a different filter column. The integer argument is matched
    ''' against that column, and the not-found and error messages are separate.
    ''' </summary>
    Private Function FindRowByCode(table As Data.DataTable, number As Integer) As Data.DataRow
        Try
            Dim view As Data.DataView = table.DefaultView
            view.RowFilter = CallerVerifier.GetString2(-1144296254) & CStr(number) & CallerVerifier.GetString2(-1144100262)
            Dim found As Data.DataRow = Nothing
            If view.Count > 0 Then found = view.ToTable.Rows(0)
            If found Is Nothing Then
                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144296227)), number), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return Nothing
            Else
                Return found
            End If
        Catch ex As Exception
            XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144296336)), number, CallerVerifier.GetString2(-1144108132), ex.Message.ToString),
                                TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function

    Private Sub HideFirstLookupColumn(sender As Object, e As EventArgs)
        ' Hides the first column of the popup grid view. A failed cast or a view with no columns
        ' yet is swallowed, and the lookup then shows all its columns.
        Try : CType(SearchLookUpEdit1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View.Columns(0).Visible = False : Catch : End Try
    End Sub

    Private Sub HideSecondLookupColumn(sender As Object, e As EventArgs)
        Try : CType(SearchLookUpEdit2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View.Columns(0).Visible = False : Catch : End Try
    End Sub

    Private Sub ShowHelpOnF9(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' The number 212 is appended to the translated text, and the same text appears on every F9
        ' press.
        If e.KeyCode = Keys.F9 Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 212, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub LoadLookupDetails(lookUp As SearchLookUpEdit, detailEdit As DevExpress.XtraEditors.TextEdit, otherLookUp As SearchLookUpEdit, amountLabel As LabelControl, kind As Byte)
        Try
            Try
                ' When the lookup has no valid value, the detail text box is cleared. The Finally
                ' block below still recomputes the amount label.
                If GridHelper.ValidateSearchLookUpEdit(lookUp, String.Empty, False, False) Then
                    ' _primaryColumn is put into the query, so ResolvePrimaryLabel must have run first. If
                    ' _primaryColumn is Nothing, Length throws and the timed alert is shown instead.
                    _detailsQuery = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295961), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144295986) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355336), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144295984) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296004), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144296059) &
                        IIf(_primaryColumn.Length > 0, _primaryColumn, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144296089) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296075), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144296105) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296141), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144296174) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295693), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144295714) &
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355419), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144295745) &
                        CallerVerifier.GetString2(-1144295808) & CInt(lookUp.EditValue).ToString & CallerVerifier.GetString2(-1144100262)
                    ' DataAccess.IsDirty chooses between the SQL Server reader and the OleDb
                    ' reader. Both branches run the same query text held in _detailsQuery.
                    If DataAccess.IsDirty Then
                        Dim sqlReader As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, _detailsQuery, True)
                        ' With no matching row, detailEdit keeps its previous Text and Tag.
                        If sqlReader.HasRows Then
                            sqlReader.Read()
                            detailEdit.Text = CStr(sqlReader(CallerVerifier.GetString2(-1144295887)))
                            ' Tag keeps the raw column value and Text its string form. A DBNull
                            ' makes CStr throw, which ends in the timed alert.
                            detailEdit.Tag = sqlReader(CallerVerifier.GetString2(-1144295887))
                        End If
                        sqlReader.Close() : sqlReader = Nothing
                    Else
                        Dim oleReader As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, _detailsQuery, True)
                        If oleReader.HasRows Then
                            oleReader.Read()
                            detailEdit.Text = CStr(oleReader(CallerVerifier.GetString2(-1144295887)))
                            detailEdit.Tag = oleReader(CallerVerifier.GetString2(-1144295887))
                        End If
                        oleReader.Close() : oleReader = Nothing
                    End If
                Else : detailEdit.Text = String.Empty : End If
            Catch ex As Exception
                ' The query, the reader and the conversions all fail into this alert. The outer
                ' Finally still runs, so the amount label is refreshed even after an error.
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144295936) & ex.Message.ToString, 10000)
            End Try
        Finally
            Try
                ' And evaluates both validations. The amount needs valid values in both
                ' otherLookUp and lookUp, but ComputeAmount uses only lookUp's value together with
                ' kind.
                If GridHelper.ValidateSearchLookUpEdit(otherLookUp, String.Empty, False, False) And GridHelper.ValidateSearchLookUpEdit(lookUp, String.Empty, False, False) Then
                    amountLabel.Text = ComputeAmount(kind, CInt(lookUp.EditValue)).ToString
                Else
                    amountLabel.Text = CallerVerifier.GetString2(-1144099316)
                End If
            Catch
                ' Any failure in ComputeAmount or in the integer conversion resets the label to
                ' the same fixed text used when a lookup is invalid.
                amountLabel.Text = CallerVerifier.GetString2(-1144099316)
            End Try
        End Try
    End Sub

    Private Sub OnPrimaryLookupChanged(sender As Object, e As EventArgs)
        ' Both lookup handlers pass SearchLookUpEdit5 as the other lookup and _lookupAmountKind as
        ' the kind. They differ only in the lookup, text box and label they fill, and both queries
        ' use _primaryColumn.
        LoadLookupDetails(SearchLookUpEdit1, TextEdit5, SearchLookUpEdit5, PercentLabel3, _lookupAmountKind)
    End Sub

    Private Sub UpdatePriceText()
        Try
            ' Uses the same rule as the Finally block of LoadLookupDetails: SearchLookUpEdit4 and
            ' SearchLookUpEdit3 must both be valid, and only SearchLookUpEdit3's value is priced.
            If GridHelper.ValidateSearchLookUpEdit(SearchLookUpEdit4, String.Empty, False, False) And GridHelper.ValidateSearchLookUpEdit(SearchLookUpEdit3, String.Empty, False, False) Then
                PercentLabel2.Text = ComputeAmount(_priceAmountKind, CInt(SearchLookUpEdit3.EditValue)).ToString
            Else
                PercentLabel2.Text = CallerVerifier.GetString2(-1144099316)
            End If
        Catch
            PercentLabel2.Text = CallerVerifier.GetString2(-1144099316)
        End Try
    End Sub

    Private Sub OnSecondaryLookupChanged(sender As Object, e As EventArgs)
        LoadLookupDetails(SearchLookUpEdit2, TextEdit4, SearchLookUpEdit5, GetLabel1, _lookupAmountKind)
    End Sub

    Private Sub ResolvePrimaryLabel()
        Try
            ' When _primaryMode is 0, the text depends on _primaryLevel, and any value other than 1 to 3 clears it.
            ' A _primaryMode value other than 0, 1 or 2 leaves _primaryColumn unchanged.
            If _primaryMode = 0 Then
                If _primaryLevel = 1 Then
                    _primaryColumn = CallerVerifier.GetString2(-1144232568)
                ElseIf _primaryLevel = 2 Then
                    _primaryColumn = CallerVerifier.GetString2(-1144232649)
                ElseIf _primaryLevel = 3 Then
                    _primaryColumn = CallerVerifier.GetString2(-1144232636)
                Else
                    _primaryColumn = String.Empty
                End If
            ElseIf _primaryMode = 1 Then
                ' Mode 1 writes the same text as mode 0 with level 2, and mode 2 writes the same
                ' text as mode 0 with level 1. For those two modes the customer's level has no
                ' effect.
                _primaryColumn = CallerVerifier.GetString2(-1144232649)
            ElseIf _primaryMode = 2 Then
                _primaryColumn = CallerVerifier.GetString2(-1144232568)
            End If
        Catch
        End Try
    End Sub

    Private Sub ResolveSecondaryLabel()
        Try
            ' This follows the same mapping as ResolvePrimaryLabel, using _secondaryMode and _secondaryLevel to set
            ' _secondaryColumn.
            If _secondaryMode = 0 Then
                If _secondaryLevel = 1 Then
                    _secondaryColumn = CallerVerifier.GetString2(-1144232568)
                ElseIf _secondaryLevel = 2 Then
                    _secondaryColumn = CallerVerifier.GetString2(-1144232649)
                ElseIf _secondaryLevel = 3 Then
                    _secondaryColumn = CallerVerifier.GetString2(-1144232636)
                Else
                    _secondaryColumn = String.Empty
                End If
            ElseIf _secondaryMode = 1 Then
                _secondaryColumn = CallerVerifier.GetString2(-1144232649)
            ElseIf _secondaryMode = 2 Then
                _secondaryColumn = CallerVerifier.GetString2(-1144232568)
            End If
        Catch
        End Try
    End Sub

    Private Sub LoadCustomerDetails(sender As Object, e As EventArgs)
        Try
            ' When no valid customer is chosen, nothing is read, but the Finally block still
            ' reruns label resolution and every refresh.
            If GridHelper.ValidateLookUpEdit(LookUpEdit1, String.Empty, False, False) Then
                _detailsQuery = CallerVerifier.GetString2(-1144295917) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295491), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144295550) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295574), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144295559) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295667), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144295662) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295174), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144295220) &
                    DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295255), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144295245) &
                    LookUpEdit1.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                If DataAccess.IsDirty Then
                    Dim sqlReader As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, _detailsQuery, True)
                    If sqlReader.HasRows Then
                        sqlReader.Read()
                        ' CByte throws for DBNull or for a value outside 0 to 255. The catch shows
                        ' the alert, and the Finally block then works with the previous
                        ' _primaryLevel.
                        _primaryLevel = CByte(sqlReader(CallerVerifier.GetString2(-1144295311)))
                        ' MemoEdit1 is written only when the field is non-empty. An empty field
                        ' leaves the previous customer's note in place.
                        If sqlReader(CallerVerifier.GetString2(-1144295346)).ToString.Length > 0 Then MemoEdit1.Text = CStr(sqlReader(CallerVerifier.GetString2(-1144295346)))
                    Else
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144295343)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ' Exit Sub still runs the Finally block. The labels and items are then
                        ' recalculated with _primaryLevel unchanged from the previous customer.
                        Exit Sub
                    End If
                    sqlReader.Close() : sqlReader = Nothing
                Else
                    Dim oleReader As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, _detailsQuery, True)
                    If oleReader.HasRows Then
                        oleReader.Read()
                        _primaryLevel = CByte(oleReader(CallerVerifier.GetString2(-1144295311)))
                        If oleReader(CallerVerifier.GetString2(-1144295346)).ToString.Length > 0 Then MemoEdit1.Text = CStr(oleReader(CallerVerifier.GetString2(-1144295346)))
                    Else
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144295343)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    oleReader.Close() : oleReader = Nothing
                End If
            End If
        Catch ex As Exception
            ' Errors from building the query, reading it or converting the level all end here,
            ' before the Finally block refreshes the form.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144294998) & ex.Message.ToString, 10000)
        Finally
            ' The order matters here. _primaryColumn is resolved from the _primaryLevel just read before the lookups
            ' rebuild their queries with it, and the item recalculations come last.
            ResolvePrimaryLabel()
            ' The two lookup handlers ignore sender and e, so Nothing is passed for both.
            OnPrimaryLookupChanged(Nothing, Nothing)
            OnSecondaryLookupChanged(Nothing, Nothing)
            RecalculateFirstItem(Nothing, Nothing)
            RecalculateSecondItem(Nothing, Nothing)
        End Try
    End Sub

    Private Sub OpenPrimaryDialog(sender As Object, e As EventArgs)
        ' Opens the dialog only when SearchLookUpEdit1 holds a valid value, and passes that value
        ' converted to an integer. Otherwise the click does nothing.
        If GridHelper.ValidateSearchLookUpEdit(SearchLookUpEdit1, String.Empty, False, False) Then FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(SearchLookUpEdit1.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Private Sub OpenSecondaryDialog(sender As Object, e As EventArgs)
        If GridHelper.ValidateSearchLookUpEdit(SearchLookUpEdit2, String.Empty, False, False) Then FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(SearchLookUpEdit2.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Private Sub OpenLookupWindow(sender As Object, e As EventArgs)
        ' Unlike the other open handlers, this one passes LookUpEdit1 without validating its value
        ' first.
        FormLauncher.OpenSelectedItemForm(LookUpEdit1)
    End Sub

    Private Sub OpenSearchResults(sender As Object, e As EventArgs)
        Try
            ' The Length check is inside the Try, so a missing acol is reported through the error
            ' message rather than the exclamation message.
            If acol.Length > 0 Then
                FormLauncher.OpenPrintPreview(Me, String.Empty, CallerVerifier.GetString2(-1144295002), CallerVerifier.GetString2(-1144295069) &
                       acol &
                       CallerVerifier.GetString2(-1144100262), False, True, False, False, True)
            Else : XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144295101)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub HideThirdLookupColumn(sender As Object, e As EventArgs)
        Try : CType(SearchLookUpEdit5.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View.Columns(0).Visible = False : Catch : End Try
    End Sub

    Private Sub HideFourthLookupColumn(sender As Object, e As EventArgs)
        Try : CType(SearchLookUpEdit4.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View.Columns(0).Visible = False : Catch : End Try
    End Sub

    Private Sub OpenSecondaryFilterDialog(sender As Object, e As EventArgs)
        Try
            ' A valid value opens the grid seeded with that value and the editor itself. Without
            ' one, the search dialog opens with True and 3 instead, and any exception from either
            ' call is swallowed.
            If GridHelper.ValidateSearchLookUpEdit(SearchLookUpEdit5, String.Empty, False, False) Then FormLauncher.OpenLookUpSearchGrid(Me, CInt(SearchLookUpEdit5.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, SearchLookUpEdit5, CallerVerifier.GetString2(-1144101327), Nothing) Else FormLauncher.OpenLookUpSearch(Me, SearchLookUpEdit5, True, Nothing, 3)
        Catch
        End Try
    End Sub

    Private Sub OpenPrimaryFilterDialog(sender As Object, e As EventArgs)
        Try
            ' Mirrors OpenSecondaryFilterDialog for SearchLookUpEdit4, except that the fallback
            ' search passes False where that handler passes True.
            If GridHelper.ValidateSearchLookUpEdit(SearchLookUpEdit4, String.Empty, False, False) Then FormLauncher.OpenLookUpSearchGrid(Me, CInt(SearchLookUpEdit4.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, SearchLookUpEdit4, CallerVerifier.GetString2(-1144101327), Nothing) Else FormLauncher.OpenLookUpSearch(Me, SearchLookUpEdit4, False, Nothing, 3)
        Catch
        End Try
    End Sub

    Private Sub HideFifthLookupColumn(sender As Object, e As EventArgs)
        Try : CType(SearchLookUpEdit3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View.Columns(0).Visible = False : Catch : End Try
    End Sub

    Private Sub OpenFilterDialogOnChange(sender As Object, e As EventArgs)
        ' Despite its name, this behaves like OpenPrimaryDialog: it opens the repository lookup
        ' grid for SearchLookUpEdit3's value, and only when that value is valid.
        If GridHelper.ValidateSearchLookUpEdit(SearchLookUpEdit3, String.Empty, False, False) Then FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(SearchLookUpEdit3.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, Nothing)
    End Sub

End Class
