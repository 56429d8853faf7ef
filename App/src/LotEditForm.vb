' Loads a source record by its id, checks that it has the related ids it needs and no pending
' entries, and then fills an entry form from several queries. The user adjusts three typed
' amounts, and the form keeps a running total and balance. Saving writes a header row in
' kas_nopinjaman, up to three amount rows and two follow-up statements, all in one transaction. It
' then updates the posting status and opens a print preview. LoadData fills the id fields that the
' two lookup buttons and SaveLoan depend on, and queryText and reader are reused by every query.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Public NotInheritable Class LotEditForm

    ''' <summary>
    ''' Id passed to the constructor; it keys every load query, the last statement in SaveLoan and
    ''' the posting status update after a save.
    ''' </summary>
    Private recordId As Integer
    ''' <summary>
    ''' Stays 0 when the second query fails or returns no row; LoadData then disables saving, and
    ''' LoadLoanDetails clears the detail fields for any value not above 0. Its value opens the
    ''' header valueList.
    ''' </summary>
    Private loanId As Integer = 0
    Private queryText As String
    ''' <summary>
    ''' firstId, secondId, thirdId and pendingCount all come from the first query in LoadData; a
    ''' zero id or a positive count blocks saving. firstId and secondId also drive the two lookup
    ''' buttons.
    ''' </summary>
    Private firstId As Integer
    Private secondId As Integer
    Private thirdId As Integer
    Private pendingCount As Integer
    ''' <summary>
    ''' Shared by both reader queries in LoadData and closed in each Finally; it keeps its last
    ''' value between uses.
    ''' </summary>
    Private reader As SqlDataReader
    Private loanTable As DataTable
    ''' <summary>
    ''' Identity of the header row inserted by SaveLoan; the click handler passes it to the print
    ''' preview after a successful save.
    ''' </summary>
    Private newLoanId As Integer

    Public Sub New(ByVal id As Integer)
        InitializeComponent()
        ' Only stores the id; all loading waits for the Load event.
        recordId = id
    End Sub

    Private Sub LotEditForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' LoadLookUps must run first because LoadData reads RecordLookUp.EditValue for the
        ' next-number label. Translation sits in Finally so it runs even when loading fails.
        Try
            LoadLookUps()
            LoadData()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub LoadData()
        Try
            ' Defaults date and time to now; both texts are written into the header row on save.
            DateEdit.DateTime = CDate(AppHelper.GetTodayShortDate())
            TimeEdit.EditValue = AppHelper.GetTimeOfDayText()
            Try
                ' Any exception sets all four values to 0, so a failed read is handled like a
                ' missing id by the checks below. With no rows, the fields keep their earlier
                ' values, which are 0 on first load.
                queryText = "" & recordId.ToString()
                reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, queryText, True)
                If reader.HasRows Then
                    reader.Read()
                    firstId = CInt(reader(""))
                    secondId = CInt(reader(""))
                    thirdId = CInt(reader(""))
                    pendingCount = CInt(reader(""))
                End If
            Catch ex As Exception
                firstId = 0
                secondId = 0
                thirdId = 0
                pendingCount = 0
            Finally
                If reader IsNot Nothing Then reader.Close()
            End Try
            ' Checked in order: the first failure shows a message, disables saving and returns, so
            ' nothing after it is loaded.
            If firstId = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                SaveButton.Enabled = False
                Return
            End If
            If secondId = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                SaveButton.Enabled = False
                Return
            End If
            If thirdId = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                SaveButton.Enabled = False
                Return
            End If
            If pendingCount > 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                SaveButton.Enabled = False
                Return
            End If
            Try
                ' The amount is made positive and rounded to 2 places, away from zero for a
                ' decimal value, e.g. -1234.565 becomes 1234.57. ValidateEntry later requires
                ' TotalEdit to equal this value exactly.
                queryText = "" & secondId.ToString()
                reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, queryText, True)
                If reader.HasRows Then
                    reader.Read()
                    loanId = CInt(reader(""))
                    ComputedEdit.EditValue = Math.Round(Math.Abs(reader("")), 2, MidpointRounding.AwayFromZero)
                End If
            Catch ex As Exception
                loanId = 0
                ComputedEdit.EditValue = 0
            Finally
                If reader IsNot Nothing Then reader.Close()
            End Try
            If loanId = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                SaveButton.Enabled = False
                Return
            End If
            Try
                queryText = "" & secondId.ToString()
                ' Each row's idkreditpilih and nomr go to SetAmountByType. Rows matching no
                ' configured type are ignored, and a later row of the same type overwrites an
                ' earlier one. A missing table or a query error blocks saving.
                loanTable = DataAccess.FillDataTable(queryText, "", DataAccess.Connection)
                If loanTable IsNot Nothing Then
                    For Each row As DataRow In loanTable.Rows
                        SetAmountByType(CInt(row("idkreditpilih")), CDec(row("nomr")))
                    Next
                Else
                    XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    SaveButton.Enabled = False
                    Return
                End If
            Catch ex As Exception
                XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                SaveButton.Enabled = False
                Return
            End Try
            ' Three scalar results are joined into NotesMemo; SaveLoan passes the memo text to
            ' AppendFieldToLists when building the header row.
            queryText = "" & recordId.ToString() & ""
            NotesMemo.Text = "" & DataAccess.QueryStringOnConnection(queryText, DataAccess.Connection)
            queryText = "" & recordId.ToString() & "'"
            NotesMemo.Text = NotesMemo.Text & "" & DataAccess.QueryStringOnConnection(queryText, DataAccess.Connection)
            queryText = "" & recordId.ToString() & "'"
            NotesMemo.Text = NotesMemo.Text & "" & DataAccess.QueryStringOnConnection(queryText, DataAccess.Connection)
            ' Shows max(nomor)+1 for the selected type, e.g. max 41 gives 42. This is only a
            ' preview; SaveLoan computes the number again inside its transaction.
            queryText = "SELECT max(kas_nopinjaman.nomor) FROM kas_nopinjaman WHERE kas_nopinjaman.tipe='" & RecordLookUp.EditValue.ToString() & "'"
            MarkLabel.Text = CStr(DataAccess.QueryIntOnConnection(queryText, DataAccess.Connection, 30) + 1)
            ' Runs last because it depends on loanId set above.
            LoadLoanDetails()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Matches typeId against three ids read from settings, each defaulting to 0 when absent, so a
    ''' missing setting matches type 0. Laptoppro fills AmountEdit, Angkot fills SecondAmountEdit
    ''' and Motor fills ThirdAmountEdit. Each assignment fires that editor's change handler and so
    ''' UpdateTotals. A non-numeric setting raises an alert.
    ''' </summary>
    Private Sub SetAmountByType(ByVal typeId As Integer, ByVal amount As Decimal)
        Try
            If typeId = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue("ID Jenis Laptoppro", 0))) Then
                AmountEdit.EditValue = Math.Round(amount, 2, MidpointRounding.AwayFromZero)
            ElseIf typeId = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue("ID Jenis Angkot", 0))) Then
                SecondAmountEdit.EditValue = Math.Round(amount, 2, MidpointRounding.AwayFromZero)
            ElseIf typeId = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue("ID Jenis Motor", 0))) Then
                ThirdAmountEdit.EditValue = Math.Round(amount, 2, MidpointRounding.AwayFromZero)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Each lookup's Tag is built first and then used as the binding source; saved values are
    ''' applied only after the lookups are bound. An exception stops the remaining bindings.
    ''' </summary>
    Private Sub LoadLookUps()
        Try
            RecordLookUp.Tag = "" & DataAccess.FormatLabelText("", String.Empty, False) & ""
            GridHelper.BindLookUpFromFile(RecordLookUp, CStr(RecordLookUp.Tag), "", "", String.Empty, False, 12)
            GridHelper.ApplySavedLookUpValue(RecordLookUp, "")
            ThirdLookUp.Tag = "" & DataAccess.FormatLabelText("", String.Empty, False) & ""
            GridHelper.BindLookUpFromFile(ThirdLookUp, CStr(ThirdLookUp.Tag), "", "", String.Empty, False, 12)
            SecondLookUp.Tag = "" & DataAccess.FormatLabelText("", String.Empty, False) & ""
            GridHelper.BindLookUpFromFile(SecondLookUp, CStr(SecondLookUp.Tag), "", "", String.Empty, False, 12)
            FirstLookUp.Tag = "" & DataAccess.FormatLabelText("", String.Empty, False) & ""
            GridHelper.BindLookUpFromFile(FirstLookUp, CStr(FirstLookUp.Tag), "", "", String.Empty, False, 12)
            GridHelper.ApplySavedLookUpValue(ThirdLookUp, "")
            GridHelper.ApplySavedLookUpValue(SecondLookUp, "")
            GridHelper.ApplySavedLookUpValue(FirstLookUp, "")
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Reads one row for loanId into the detail editors. If a column fails to read, an alert is
    ''' shown and the editors set before it keep their values. No row clears the text editors,
    ''' closes the reader and returns. A loanId not above 0 clears the editors and zeroes the base
    ''' value.
    ''' </summary>
    Private Sub LoadLoanDetails()
        Try
            If loanId > 0 Then
                queryText = "" & DataAccess.BuildQualifiedPath("", "") & "" & DataAccess.BuildQualifiedPath("", "0") & "" & DataAccess.BuildQualifiedPath("", "0") & "" & DataAccess.BuildQualifiedPath("", "") & "" & DataAccess.BuildQualifiedPath("", "0") & "" & DataAccess.BuildQualifiedPath("", "") & "" & DataAccess.BuildQualifiedPath("", "") & "" & DataAccess.BuildQualifiedPath("", "") & "" & DataAccess.BuildQualifiedPath("", "") & "" & DataAccess.BuildQualifiedPath("", "") & "" & loanId.ToString() & "'"
                Dim loanReader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, queryText, True)
                If loanReader.HasRows Then
                    loanReader.Read()
                    Try
                        TitleEdit.Text = CStr(loanReader(""))
                        IdentifierEdit.Text = CStr(loanReader(""))
                        TypeEdit.Text = CStr(loanReader(""))
                        AddressEdit.Text = CStr(loanReader(""))
                        NameEdit.Text = CStr(loanReader(""))
                        CodeEdit.Text = CStr(loanReader(""))
                        IdentifierEdit.Tag = loanReader("")
                        BaseValueEdit.EditValue = loanReader("")
                    Catch ex As Exception
                        GridHelper.ShowTimedAlert(TranslationModule.Translate(""), 10000)
                    End Try
                Else
                    TitleEdit.Text = String.Empty
                    IdentifierEdit.Text = String.Empty
                    TypeEdit.Text = String.Empty
                    AddressEdit.Text = String.Empty
                    NameEdit.Text = String.Empty
                    CodeEdit.Text = String.Empty
                    IdentifierEdit.Tag = "0"
                    XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    loanReader.Close()
                    Return
                End If
                loanReader.Close()
                loanReader = Nothing
            Else
                IdentifierEdit.Text = String.Empty
                TypeEdit.Text = String.Empty
                AddressEdit.Text = String.Empty
                NameEdit.Text = String.Empty
                CodeEdit.Text = String.Empty
                IdentifierEdit.Tag = "0"
                BaseValueEdit.EditValue = 0.0
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' Runs on every path, including the early Return: balance = base value minus total,
            ' e.g. 5000 - 3200 = 1800.
            BalanceEdit.EditValue = BaseValueEdit.EditValue - TotalEdit.EditValue
        End Try
    End Sub

    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveButton.Click
        Try
            ' Disabled while saving so a second click cannot start another save; Finally enables
            ' it again.
            SaveButton.Enabled = False
            If SaveLoan() Then
                ' Runs only after a committed save: marks the source record, previews the new row,
                ' refreshes the grid form and closes this form if the grid form exists, then
                ' passes recordId to the editor form if it exists.
                PostingService.UpdatePostingStatus(recordId, 16)
                ReportContext.PrintState.ShowPrintPreview(Me, newLoanId, False, True, True, True, True)
                If ServiceRegistry.GetDataGridForm3() IsNot Nothing Then
                    ServiceRegistry.GetDataGridForm3().RefreshPreservingFilter(Nothing, Nothing)
                    Me.Close()
                End If
                If ServiceRegistry.GetEntryEditorForm3() IsNot Nothing Then ServiceRegistry.GetEntryEditorForm3().SetMode(recordId)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            SaveButton.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in order, and the first failure shows its message and returns False. A type must
    ''' be chosen, at least one of the three lookups must be valid, each positive amount needs its
    ''' paired lookup, and the total must be nonzero and equal ComputedEdit.
    ''' </summary>
    Private Function ValidateEntry() As Boolean
        Try
            If Not GridHelper.ValidateLookUpEdit(RecordLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' Uses non-short-circuit And, so all three lookups are validated. The check fails only
            ' when none of them is valid.
            If Not GridHelper.ValidateLookUpEdit(ThirdLookUp, String.Empty, False, False) And Not GridHelper.ValidateLookUpEdit(SecondLookUp, String.Empty, False, False) And Not GridHelper.ValidateLookUpEdit(FirstLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' Pairs are AmountEdit with ThirdLookUp, SecondAmountEdit with SecondLookUp, and
            ' ThirdAmountEdit with FirstLookUp, the same pairs SaveLoan uses for the amount rows.
            If AmountEdit.EditValue > 0 And Not GridHelper.ValidateLookUpEdit(ThirdLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            If SecondAmountEdit.EditValue > 0 And Not GridHelper.ValidateLookUpEdit(SecondLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            If ThirdAmountEdit.EditValue > 0 And Not GridHelper.ValidateLookUpEdit(FirstLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            If TotalEdit.EditValue = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' Exact match: with ComputedEdit at 1500, amounts 1000 + 500 + 0 pass, but 1000 +
            ' 499.99 fails.
            If ComputedEdit.EditValue <> TotalEdit.EditValue Then
                XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            Return True
        Catch ex As Exception
            ' An error during validation, such as a null EditValue in a comparison, counts as
            ' invalid.
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Private Function SaveLoan() As Boolean
        Dim command As SqlCommand
        Dim tableName, valueList As String
        Try
            ' When this value equals a fixed number, saving is refused with an error message
            ' before validation.
            If MainMenuHelper.SentinelValue = 657893 Then
                XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            If Not ValidateEntry() Then
                Return False
            End If
            ' Only Yes continues; No and Cancel both abort without touching the database.
            If XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) <> DialogResult.Yes Then
                Return False
            End If
            Dim connection As New SqlConnection(DataAccess.ConnectionString)
            command = New SqlCommand()
            If connection.State = ConnectionState.Closed Then connection.Open()
            ' All statements use one command bound to this transaction, so any exception below
            ' rolls back every row written so far.
            Dim transaction As SqlTransaction = connection.BeginTransaction()
            command.Connection = connection
            command.Transaction = transaction
            Try
                Dim nextNumber As Integer
                Dim transactionNumber As String = String.Empty
                nextNumber = 0
                ' NULL or no result leaves 0, so the first number for a type is 1; max 41 gives
                ' 42. It is read inside the transaction so that rows saved after the form loaded
                ' are counted.
                queryText = "SELECT max(kas_nopinjaman.nomor) FROM kas_nopinjaman WHERE kas_nopinjaman.tipe='" & RecordLookUp.EditValue.ToString() & "'"
                command.CommandText = queryText
                Dim maxNumber As Object = command.ExecuteScalar()
                If maxNumber IsNot Nothing AndAlso Not IsDBNull(maxNumber) Then nextNumber = CInt(maxNumber)
                nextNumber = nextNumber + 1
                queryText = "SELECT kas_nopinjaman.nomortransaksi FROM kas_nopinjaman WHERE kas_nopinjaman.tipe='" & RecordLookUp.EditValue.ToString() & "'"
                command.CommandText = queryText
                ' ExecuteScalar returns the first column of the first matching row for the
                ' selected type.
                transactionNumber = CStr(command.ExecuteScalar())
                tableName = "kas_nopinjaman"
                ' Header values are loanId, type, date, time, transaction number and the next
                ' number; the notes text goes to AppendFieldToLists before the statement is built.
                valueList = loanId.ToString() & "," & RecordLookUp.EditValue.ToString() & "," & AppHelper.QuoteWithSuffix(DateEdit.Text, String.Empty) & "" & TimeEdit.Text & "" & transactionNumber & "" & nextNumber.ToString() & ""
                AppHelper.AppendFieldToLists(NotesMemo.Text, "", tableName, valueList, True, False, False)
                queryText = tableName & "" & valueList & "'"
                ' SCOPE_IDENTITY is appended so the same call returns the new row's id. A NULL
                ' result makes CInt throw, which rolls back.
                command.CommandText = queryText & "; SELECT SCOPE_IDENTITY()"
                newLoanId = CInt(command.ExecuteScalar())
                ' Amount rows are written only when a header id came back. Each one requires its
                ' lookup to be valid and its amount to be positive, and the amount text first goes
                ' through NormalizeDecimalPoint.
                If newLoanId > 0 Then
                    If GridHelper.ValidateLookUpEdit(ThirdLookUp, String.Empty, False, False) And AmountEdit.EditValue > 0 Then
                        tableName = ""
                        valueList = newLoanId.ToString() & "," & ThirdLookUp.EditValue.ToString() & "," & AppHelper.NormalizeDecimalPoint(CStr(AmountEdit.EditValue))
                        queryText = tableName & "" & valueList & "'"
                        command.CommandText = queryText
                        command.ExecuteNonQuery()
                    End If
                    If GridHelper.ValidateLookUpEdit(SecondLookUp, String.Empty, False, False) And SecondAmountEdit.EditValue > 0 Then
                        tableName = ""
                        valueList = newLoanId.ToString() & "," & SecondLookUp.EditValue.ToString() & "," & AppHelper.NormalizeDecimalPoint(CStr(SecondAmountEdit.EditValue))
                        queryText = tableName & "" & valueList & "'"
                        command.CommandText = queryText
                        command.ExecuteNonQuery()
                    End If
                    If GridHelper.ValidateLookUpEdit(FirstLookUp, String.Empty, False, False) And ThirdAmountEdit.EditValue > 0 Then
                        tableName = ""
                        valueList = newLoanId.ToString() & "," & FirstLookUp.EditValue.ToString() & "," & AppHelper.NormalizeDecimalPoint(CStr(ThirdAmountEdit.EditValue))
                        queryText = tableName & "" & valueList & "'"
                        command.CommandText = queryText
                        command.ExecuteNonQuery()
                    End If
                    ' Points the header's idpinjamanbaru at its own id.
                    queryText = "UPDATE kas_nopinjaman SET idpinjamanbaru = '" & newLoanId.ToString() & "' WHERE id='" & newLoanId.ToString() & "'"
                    command.CommandText = queryText
                    command.ExecuteNonQuery()
                    ' Links the new id with recordId through the last statement in the
                    ' transaction.
                    queryText = "" & newLoanId.ToString() & "" & recordId.ToString()
                    command.CommandText = queryText
                    command.ExecuteNonQuery()
                End If
                transaction.Commit()
                ' Runs only after the commit succeeds.
                SalesReports.ProcessRecordCount(CInt(RecordLookUp.EditValue))
                GridHelper.ShowWarningNotice(String.Empty)
                Return True
            Catch ex As Exception
                transaction.Rollback()
                XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            Finally
                ' Closes the connection on both success and rollback.
                connection.Close()
            End Try
        Catch ex As Exception
            ' Catches failures before the transaction exists, such as opening the connection.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
            Return False
        End Try
    End Function

    Private Sub LookupButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LookupButton.Click
        ' firstId is 0 when loading failed or found nothing, and then only an alert is shown.
        If firstId > 0 Then
            FormLauncher.OpenGridDetail(Me, firstId, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
        Else
            GridHelper.ShowTimedAlert(TranslationModule.Translate(""), 10000)
        End If
    End Sub

    Private Sub SearchButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SearchButton.Click
        ' Same as the other button, but uses secondId.
        If secondId > 0 Then
            FormLauncher.OpenGridDetail(Me, secondId, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
        Else
            GridHelper.ShowTimedAlert(TranslationModule.Translate(""), 10000)
        End If
    End Sub

    Private Sub AmountEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles AmountEdit.EditValueChanged
        ' A zero amount is shown in red. Every change recomputes the totals.
        If AmountEdit.EditValue = 0 Then
            AmountEdit.ForeColor = Color.Red
        Else
            AmountEdit.ForeColor = Color.Black
        End If
        UpdateTotals()
    End Sub

    Private Sub UpdateTotals()
        Try
            ' Total is the sum of the three amounts, e.g. 1000 + 250.5 + 0 = 1250.5, and with base
            ' 2000 the balance is 749.5. Exceptions are swallowed, so an unusable value leaves the
            ' previous totals in place.
            TotalEdit.EditValue = AmountEdit.EditValue + SecondAmountEdit.EditValue + ThirdAmountEdit.EditValue
            BalanceEdit.EditValue = BaseValueEdit.EditValue - TotalEdit.EditValue
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SecondAmountEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SecondAmountEdit.EditValueChanged
        ' Same rule as AmountEdit: red at zero, then totals are recomputed.
        If SecondAmountEdit.EditValue = 0 Then
            SecondAmountEdit.ForeColor = Color.Red
        Else
            SecondAmountEdit.ForeColor = Color.Black
        End If
        UpdateTotals()
    End Sub

    Private Sub ThirdAmountEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ThirdAmountEdit.EditValueChanged
        ' Same rule as AmountEdit for the third amount.
        If ThirdAmountEdit.EditValue = 0 Then
            ThirdAmountEdit.ForeColor = Color.Red
        Else
            ThirdAmountEdit.ForeColor = Color.Black
        End If
        UpdateTotals()
    End Sub

End Class
