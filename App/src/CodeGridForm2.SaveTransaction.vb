' Saves the current entry as two linked records inside one database transaction, once several
' checks pass and the user confirms. DataAccess.IsDirty chooses the driver: SqlClient when True,
' OLE DB otherwise. Both branches run the same order of steps. First they handle the LookupThree
' part with the form totals and one line for TextOne.Tag, and may update stored prices. Then they
' handle the LookupTwo part with one row per grid row, run follow-up statements for both new ids,
' and store the pair of ids in both directions. The totals written come from CalculateTotals and
' CalculateSubtotals, and TextOne.Tag comes from CalculateLine, so those must have run for the
' current selection. Any exception inside a branch rolls back its transaction and shows the
' message, and the branch's Finally closes its connection.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository

Partial Public NotInheritable Class CodeGridForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The checks run in a fixed order: the sentinel-gated code count, then the lock check, then
    ''' input validation, then the confirmation prompt. Each one can end the method before any
    ''' connection is opened. Exceptions raised outside the branch transactions reach the outer
    ''' handler at the end of the method and are only shown.
    ''' </summary>
    Private Sub RunSaveTransaction(sender As Object, e As EventArgs)
        Try
            ' HasEnoughCodes is consulted only when SentinelValue equals 657893. With any other
            ' value this check is skipped. A True result shows an error and stops the save.
            If MainMenuHelper.SentinelValue = 657893 Then
                If HasEnoughCodes() Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143050730)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Exit Sub
                End If
            End If
            ' A False result from CheckNotLocked ends the method here without any message from
            ' this code.
            If DataAccess2.CheckNotLocked = False Then
                Exit Sub
            End If
            ' Validation comes before the prompt, so invalid input is rejected without asking the
            ' user to confirm.
            If ValidateInput() = False Then
                Exit Sub
            End If
            ' Only Yes continues. No and Cancel both fall through to the end with nothing written.
            ' Button1, the default, is Yes.
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142364816)), TranslationModule.Translate(CallerVerifier.GetString2(-1142364447)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                Dim sQuery As String
                Dim oleCmd As OleDbCommand
                Dim sqlCmd As SqlCommand
                Dim i As Integer
                Dim j As Integer
                ' Under_Num starts at 0 and changes only inside the In_Exit blocks. The LookupTwo
                ' part does not reset it, so when that part's In_Exit is False, it writes whatever
                ' value the LookupThree part left.
                Dim Under_Num As Integer = 0
                Dim SqlReader As SqlDataReader
                Dim OleDbReader As OleDbDataReader
                Dim In_Exit As Boolean
                Dim TaxSourseId As Integer
                Dim lookupQuery As String
                Dim basePrice, oleBasePrice, taxRate, oleTaxRate As Decimal
                Dim Bud, Str, oleStr As String
                Dim SqlConn As SqlConnection
                Dim AccessConn As OleDbConnection
                Dim SetErr_Txt As String
                Dim price2, price3 As Decimal
                Dim oleErrText As String
                Dim olePrice2, olePrice3 As Decimal
                Dim SqlTrans As SqlTransaction
                Dim enteredPrice As Decimal
                Dim AccessTrans As OleDbTransaction
                Dim oleEnteredPrice As Decimal
                Dim ps, qw As Boolean
                ' True selects SqlClient with DataAccess.ConnectionString. False selects OLE DB
                ' with DataAccess2.ConnectionString. The same flag later drives each IIf in the
                ' price and follow-up statements. Inside this branch those IIf calls always take
                ' their first fragment, and inside the OLE DB branch always their second.
                If DataAccess.IsDirty = True Then
                    SqlConn = New SqlConnection(DataAccess.ConnectionString)
                    sqlCmd = New SqlCommand()
                    ' A freshly created connection is Closed, so it is opened here. This happens
                    ' before the inner Try, so an open failure goes to the outer handler, where no
                    ' transaction exists to roll back.
                    If SqlConn.State = ConnectionState.Closed Then
                        SqlConn.Open()
                    End If
                    ' One transaction covers every statement below. SqlClient requires a command
                    ' on a connection with a pending transaction to carry that transaction, which
                    ' is why sqlCmd gets it before first use.
                    SqlTrans = SqlConn.BeginTransaction()
                    sqlCmd.Connection = SqlConn
                    sqlCmd.Transaction = SqlTrans

                    Try
                        ' Resolves the id used for the LookupThree part. A result of 0 falls back
                        ' to the selected value itself. When no row is found, ExecuteScalar
                        ' returns Nothing, which converts to 0 and takes the same fallback. A
                        ' DBNull result fails the conversion and rolls everything back.
                        sQuery = CallerVerifier.GetString2(-1144355073) & LookupThree.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        sqlCmd.CommandText = sQuery
                        TaxSourseId = sqlCmd.ExecuteScalar
                        If TaxSourseId = 0 Then
                            TaxSourseId = LookupThree.EditValue
                        End If
                        sQuery = CallerVerifier.GetString2(-1144355187) & TaxSourseId.ToString & CallerVerifier.GetString2(-1144100262)
                        sqlCmd.CommandText = sQuery
                        ' Bud and In_Exit are both read for the resolved TaxSourseId, not for the
                        ' raw LookupThree value.
                        Bud = sqlCmd.ExecuteScalar
                        sQuery = CallerVerifier.GetString2(-1144511328) & TaxSourseId.ToString & CallerVerifier.GetString2(-1144100262)
                        sqlCmd.CommandText = sQuery
                        In_Exit = sqlCmd.ExecuteScalar
                        ' When In_Exit is True, the stored counter is read and incremented here.
                        ' For example, a stored 17 gives Under_Num 18. That value is written into
                        ' the statement below and later stored back for LookupThree, all within
                        ' the same transaction.
                        If In_Exit Then
                            sQuery = CallerVerifier.GetString2(-1144511385) & TaxSourseId.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlCmd.CommandText = sQuery
                            Under_Num = sqlCmd.ExecuteScalar
                            Under_Num += 1
                        End If
                        ' The first statement combines _pageIndex and _pageSize (both must be
                        ' non-zero, which OnFormLoad enforces), LookupThree, Bud, Under_Num,
                        ' today's date, the current time, LookupOne, and six totals from
                        ' TextThirteen through TextEight. Each amount passes through
                        ' AppHelper.NormalizeDecimalPoint before being joined into the text. The
                        ' statement ends with LookupSix.
                        sQuery = CallerVerifier.GetString2(-1142364452) & _pageIndex.ToString & CallerVerifier.GetString2(-1144066343) & _pageSize.ToString & CallerVerifier.GetString2(-1144066343) & LookupThree.EditValue & CallerVerifier.GetString2(-1144185606) & Bud & CallerVerifier.GetString2(-1144016215) & Under_Num.ToString & CallerVerifier.GetString2(-1144279618) & AppHelper.SwapDayMonthFormat(AppHelper.GetTodayShortDate) & CallerVerifier.GetString2(-1144279628) & AppHelper.GetTimeOfDayText & CallerVerifier.GetString2(-1144016215) & LookupOne.EditValue.ToString & CallerVerifier.GetString2(-1144120393) & AppHelper.NormalizeDecimalPoint(TextThirteen.EditValue) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(TextTwelve.EditValue) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(TextEleven.EditValue) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(TextTen.EditValue) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(TextNine.EditValue) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(TextEight.EditValue) & CallerVerifier.GetString2(-1144066343) & LookupSix.EditValue & CallerVerifier.GetString2(-1144100262)
                        sqlCmd.CommandText = sQuery
                        ' ExecuteScalar is used only to run the statement, and its result is
                        ' discarded.
                        sqlCmd.ExecuteScalar()
                        ' The fixed query that fills _firstId runs on the same command, connection
                        ' and transaction, directly after the statement above. _firstId must be
                        ' greater than zero for the LookupThree part to continue.
                        sqlCmd.CommandText = CallerVerifier.GetString2(-1144354481)
                        _firstId = sqlCmd.ExecuteScalar
                        If _firstId > 0 Then
                            ' The line statement begins with _firstId and TextOne.Tag, the id
                            ' CalculateLine stored for the selected LookupOne value. Each value
                            ' read below is appended to this text in turn.
                            sQuery = CallerVerifier.GetString2(-1142364178) & _firstId.ToString & CallerVerifier.GetString2(-1144066343) & TextOne.Tag
                            lookupQuery = CallerVerifier.GetString2(-1142364323) & TextOne.Tag & CallerVerifier.GetString2(-1144100262)
                            sqlCmd.CommandText = lookupQuery
                            ' The text value is passed through AppHelper.EscapeQuotes and placed
                            ' between fixed fragments. The code value after it is appended through
                            ' ToString.
                            _lookupText = sqlCmd.ExecuteScalar
                            sQuery = sQuery & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(_lookupText) & CallerVerifier.GetString2(-1144101247)
                            lookupQuery = CallerVerifier.GetString2(-1143434430) & TextOne.Tag & CallerVerifier.GetString2(-1144100262)
                            sqlCmd.CommandText = lookupQuery
                            _resultCode = sqlCmd.ExecuteScalar
                            sQuery = sQuery & CallerVerifier.GetString2(-1144066343) & _resultCode.ToString
                            ' The rate is read again inside the transaction for TextOne.Tag rather
                            ' than reusing the _taxRate field. It feeds both the line amounts
                            ' below and the written rate itself.
                            lookupQuery = CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144209580) & TextOne.Tag & CallerVerifier.GetString2(-1144100262)
                            sqlCmd.CommandText = lookupQuery
                            taxRate = sqlCmd.ExecuteScalar
                            sQuery = sQuery & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(taxRate)
                            sQuery = sQuery & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(SpinOne.EditValue)
                            ' _maximum and _minimum are reused for five values in turn: unit
                            ' price, unit price with tax, line amount, line tax, and line total.
                            ' With a unit price of 10, a rate of 20, quantity 3 and
                            ' ColorSchemeIndex 2, they are 10, 12, 30, 6 and 36. ColorSchemeIndex
                            ' serves as the Math.Round digit count, the same value OnFormLoad
                            ' appends to TextFourteen's mask.
                            _maximum = TextFourteen.EditValue
                            sQuery = sQuery & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(_maximum)
                            _minimum = _maximum + _maximum * taxRate / 100
                            sQuery = sQuery & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(_minimum)
                            _minimum = Math.Round(_maximum * SpinOne.EditValue, FormLauncher.ColorSchemeIndex)
                            sQuery = sQuery & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(_minimum)
                            _maximum = Math.Round(_minimum * taxRate / 100, FormLauncher.ColorSchemeIndex)
                            sQuery = sQuery & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(_maximum)
                            sQuery = sQuery & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(_minimum + _maximum)
                            ' A closing fragment ends the line statement before it runs.
                            sQuery &= CallerVerifier.GetString2(-1142364392)
                            sqlCmd.CommandText = sQuery
                            sqlCmd.ExecuteNonQuery()
                            ' Any LookupFour value other than 3 allows the price update below.
                            ' Value 1 always uses the entered price. Value 2 uses it only when it
                            ' is greater than the stored base price. Any other value keeps the
                            ' stored base price. For example, under value 2, an entered 15 over a
                            ' stored 12 gives 15, while an entered 10 skips the update.
                            If LookupFour.EditValue <> 3 Then
                                sQuery = CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1142363926) & TextOne.Tag & CallerVerifier.GetString2(-1144100262)
                                ' The row is read through DataAccess.ExecuteQueryReader with the
                                ' connection string, not through sqlCmd. Only its first row is
                                ' used, and no rows means no price update.
                                SqlReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sQuery, True)
                                If SqlReader.HasRows Then
                                    SqlReader.Read()
                                    SetErr_Txt = String.Empty
                                    ' price2 and price3 are loaded from the row, but they are
                                    ' replaced whenever their percentage column is non-zero.
                                    enteredPrice = TextFourteen.EditValue
                                    taxRate = SqlReader.Item(CallerVerifier.GetString2(-1144125052))
                                    basePrice = SqlReader.Item(CallerVerifier.GetString2(-1144232832))
                                    price2 = SqlReader.Item(CallerVerifier.GetString2(-1144232732))
                                    price3 = SqlReader.Item(CallerVerifier.GetString2(-1144232197))
                                    ps = False
                                    If LookupFour.EditValue = 1 Then
                                        basePrice = enteredPrice
                                    ElseIf LookupFour.EditValue = 2 Then
                                        If enteredPrice > basePrice Then
                                            basePrice = enteredPrice
                                        Else
                                            ps = True
                                        End If
                                    End If
                                    If Not ps Then
                                        ' The base price with tax is rounded to QuantityPrecision.
                                        ' For example, a base of 15 at a rate of 20 gives 18.
                                        Dim TmpPrice As Decimal = Math.Round(basePrice + basePrice * taxRate / 100, FormLauncher.QuantityPrecision)
                                        Str = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144273650) & AppHelper.NormalizeDecimalPoint(basePrice) & CallerVerifier.GetString2(-1144273648) & AppHelper.NormalizeDecimalPoint(TmpPrice) & String.Empty
                                        ' A zero percentage leaves that price out of the statement
                                        ' and adds a note to SetErr_Txt instead. A non-zero
                                        ' percentage marks up the base price. For example, 15 at
                                        ' 10 gives 16.5, and with a rate of 20 the price with tax
                                        ' is 19.8.
                                        If SqlReader(CallerVerifier.GetString2(-1144232317)) = 0 Then
                                            SetErr_Txt += CallerVerifier.GetString2(-1142364080) & SqlReader.Item(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1144108132)
                                        Else
                                            price2 = Math.Round(basePrice + basePrice * SqlReader(CallerVerifier.GetString2(-1144232317)) / 100, FormLauncher.QuantityPrecision)
                                            Dim TmpPrice2 As Decimal = Math.Round(price2 + price2 * taxRate / 100, FormLauncher.QuantityPrecision)
                                            Str &= CallerVerifier.GetString2(-1144273154) & AppHelper.NormalizeDecimalPoint(price2) & CallerVerifier.GetString2(-1144273191) & AppHelper.NormalizeDecimalPoint(TmpPrice2)
                                        End If
                                        If SqlReader(CallerVerifier.GetString2(-1144010712)) = 0 Then
                                            SetErr_Txt += CallerVerifier.GetString2(-1142363769) & SqlReader.Item(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1144108132)
                                        Else
                                            price3 = Math.Round(basePrice + basePrice * SqlReader(CallerVerifier.GetString2(-1144010712)) / 100, FormLauncher.QuantityPrecision)
                                            Dim TmpPrice3 As Decimal = Math.Round(price3 + price3 * taxRate / 100, FormLauncher.QuantityPrecision)
                                            Str &= CallerVerifier.GetString2(-1144273224) & AppHelper.NormalizeDecimalPoint(price3) & CallerVerifier.GetString2(-1144273276) & AppHelper.NormalizeDecimalPoint(TmpPrice3)
                                        End If
                                        ' The statement is closed with TextOne.Tag and runs on
                                        ' sqlCmd, so it commits or rolls back with everything
                                        ' else.
                                        Str += CallerVerifier.GetString2(-1144132016) & TextOne.Tag & CallerVerifier.GetString2(-1144100262)
                                        sqlCmd.CommandText = Str
                                        sqlCmd.ExecuteNonQuery()
                                    End If
                                End If
                            End If
                            ' The incremented counter is stored back keyed by
                            ' LookupThree.EditValue, even when TaxSourseId came from the lookup
                            ' query.
                            If In_Exit Then
                                sQuery = CallerVerifier.GetString2(-1144510890) & Under_Num.ToString & CallerVerifier.GetString2(-1144354543) & LookupThree.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlCmd.CommandText = sQuery
                                sqlCmd.ExecuteNonQuery()
                            End If
                        Else
                            ' When no id came back for the first part, a warning is shown and the
                            ' method ends. The Finally block still closes the connection.
                            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142363406)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If

                        ' The LookupTwo part repeats the id, Bud, In_Exit and counter steps with
                        ' the second lookup. Its statement then carries LookupOne and LookupFive
                        ' instead of the form totals.
                        sQuery = CallerVerifier.GetString2(-1144355073) & LookupTwo.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        sqlCmd.CommandText = sQuery
                        TaxSourseId = sqlCmd.ExecuteScalar
                        If TaxSourseId = 0 Then
                            TaxSourseId = LookupTwo.EditValue
                        End If
                        sQuery = CallerVerifier.GetString2(-1144355187) & TaxSourseId.ToString & CallerVerifier.GetString2(-1144100262)
                        sqlCmd.CommandText = sQuery
                        Bud = sqlCmd.ExecuteScalar
                        sQuery = CallerVerifier.GetString2(-1144511328) & TaxSourseId.ToString & CallerVerifier.GetString2(-1144100262)
                        sqlCmd.CommandText = sQuery
                        In_Exit = sqlCmd.ExecuteScalar
                        If In_Exit Then
                            sQuery = CallerVerifier.GetString2(-1144511385) & TaxSourseId.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlCmd.CommandText = sQuery
                            Under_Num = sqlCmd.ExecuteScalar
                            Under_Num += 1
                        End If
                        sQuery = CallerVerifier.GetString2(-1142363531) & _pageIndex.ToString & CallerVerifier.GetString2(-1144066343) & _pageSize.ToString & CallerVerifier.GetString2(-1144066343) & LookupTwo.EditValue & CallerVerifier.GetString2(-1144185606) & Bud & CallerVerifier.GetString2(-1144016215) & Under_Num.ToString & CallerVerifier.GetString2(-1144279618) & AppHelper.SwapDayMonthFormat(AppHelper.GetTodayShortDate) & CallerVerifier.GetString2(-1144279628) & AppHelper.GetTimeOfDayText & CallerVerifier.GetString2(-1144016215) & LookupOne.EditValue.ToString & CallerVerifier.GetString2(-1144066343) & LookupFive.EditValue & CallerVerifier.GetString2(-1144100262)
                        sqlCmd.CommandText = sQuery
                        sqlCmd.ExecuteScalar()
                        sqlCmd.CommandText = CallerVerifier.GetString2(-1144354481)
                        ' The same fixed id query fills _maxCount. A value above zero is needed
                        ' before any grid row is written.
                        _maxCount = sqlCmd.ExecuteScalar
                        If _maxCount > 0 Then
                            ' One statement is run per grid data row, from DataRowCount, so an
                            ' empty grid writes none. The columns read here are those LoadRecord
                            ' lays out. Text columns pass through EscapeQuotes, and amount columns
                            ' pass through NormalizeDecimalPoint.
                            For i = 0 To DataGridView.DataRowCount - 1
                                sQuery = CallerVerifier.GetString2(-1143767166) & _maxCount.ToString & CallerVerifier.GetString2(-1144066343) & DataGridView.GetRowCellValue(i, DataGridView.Columns(CallerVerifier.GetString2(-1144853677)))
                                sQuery = sQuery & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(DataGridView.GetRowCellValue(i, DataGridView.Columns(CallerVerifier.GetString2(-1144123753)))) & CallerVerifier.GetString2(-1144101247)
                                sQuery += CallerVerifier.GetString2(-1144066343) & DataGridView.GetRowCellValue(i, DataGridView.Columns(CallerVerifier.GetString2(-1144212466)))
                                sQuery = sQuery & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(DataGridView.GetRowCellValue(i, DataGridView.Columns(CallerVerifier.GetString2(-1144125052))))
                                sQuery = sQuery & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(DataGridView.GetRowCellValue(i, DataGridView.Columns(CallerVerifier.GetString2(-1144126548))))
                                sQuery = sQuery & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(DataGridView.GetRowCellValue(i, DataGridView.Columns(CallerVerifier.GetString2(-1144110079))))
                                sQuery = sQuery & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(DataGridView.GetRowCellValue(i, DataGridView.Columns(CallerVerifier.GetString2(-1144295311))))
                                sQuery = sQuery & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(DataGridView.GetRowCellValue(i, DataGridView.Columns(CallerVerifier.GetString2(-1144863899))))
                                sQuery = sQuery & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(DataGridView.GetRowCellValue(i, DataGridView.Columns(CallerVerifier.GetString2(-1144010416))))
                                sQuery = sQuery & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(DataGridView.GetRowCellValue(i, DataGridView.Columns(CallerVerifier.GetString2(-1144113078))))
                                sQuery = sQuery & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(DataGridView.GetRowCellValue(i, DataGridView.Columns(CallerVerifier.GetString2(-1144123118)))) & CallerVerifier.GetString2(-1144101247)
                                sQuery &= CallerVerifier.GetString2(-1142364392)
                                sqlCmd.CommandText = sQuery
                                sqlCmd.ExecuteNonQuery()
                            Next
                            ' As in the first part, the incremented counter is stored back, this
                            ' time keyed by LookupTwo.EditValue.
                            If In_Exit Then
                                sQuery = CallerVerifier.GetString2(-1144510890) & Under_Num.ToString & CallerVerifier.GetString2(-1144354543) & LookupTwo.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlCmd.CommandText = sQuery
                                sqlCmd.ExecuteNonQuery()
                            End If
                        Else
                            ' No id for the second part shows a different warning and ends the
                            ' method. The Finally block still closes the connection.
                            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142363192)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If

                        ' The follow-up statements run first for _firstId and then in the same
                        ' order for _maxCount. FormLauncher.ColorSchemeIndex is embedded four
                        ' times, the same value used above as the Math.Round digit count.
                        sQuery = CallerVerifier.GetString2(-1144354088) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354208) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353827) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142158931) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144510646) & _firstId.ToString & CallerVerifier.GetString2(-1144100262)
                        sqlCmd.CommandText = sQuery
                        sqlCmd.ExecuteNonQuery()
                        sQuery = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & _firstId.ToString
                        sqlCmd.CommandText = sQuery
                        sqlCmd.ExecuteNonQuery()

                        sQuery = CallerVerifier.GetString2(-1144353112) & _firstId.ToString & CallerVerifier.GetString2(-1144100262)
                        sqlCmd.CommandText = sQuery
                        sqlCmd.ExecuteNonQuery()
                        ' This branch only runs when IsDirty is True, so IIf always picks its
                        ' first fragment here. IIf evaluates both fragments regardless.
                        sQuery = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144277653) & CallerVerifier.GetString2(-1144277634) & CallerVerifier.GetString2(-1144277379) & CallerVerifier.GetString2(-1144277136) & CallerVerifier.GetString2(-1144276866) & CallerVerifier.GetString2(-1144276613) & CallerVerifier.GetString2(-1144510311) & CallerVerifier.GetString2(-1144510432) & _firstId.ToString & CallerVerifier.GetString2(-1144100262)
                        sqlCmd.CommandText = sQuery
                        sqlCmd.ExecuteNonQuery()

                        sQuery = CallerVerifier.GetString2(-1144509510) & _firstId.ToString & CallerVerifier.GetString2(-1144100262)
                        sqlCmd.CommandText = sQuery
                        sqlCmd.ExecuteNonQuery()


                        sQuery = CallerVerifier.GetString2(-1144354088) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354208) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353827) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354043) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353703) & _maxCount.ToString & CallerVerifier.GetString2(-1144100262)
                        sqlCmd.CommandText = sQuery
                        sqlCmd.ExecuteNonQuery()
                        sQuery = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & _maxCount.ToString
                        sqlCmd.CommandText = sQuery
                        sqlCmd.ExecuteNonQuery()


                        sQuery = CallerVerifier.GetString2(-1144353112) & _maxCount.ToString & CallerVerifier.GetString2(-1144100262)
                        sqlCmd.CommandText = sQuery
                        sqlCmd.ExecuteNonQuery()
                        sQuery = CallerVerifier.GetString2(-1144509510) & _maxCount.ToString & CallerVerifier.GetString2(-1144100262)
                        sqlCmd.CommandText = sQuery
                        sqlCmd.ExecuteNonQuery()
                        sQuery = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144277653) & CallerVerifier.GetString2(-1144277634) & CallerVerifier.GetString2(-1144277379) & CallerVerifier.GetString2(-1144277136) & CallerVerifier.GetString2(-1144276866) & CallerVerifier.GetString2(-1144276613) & CallerVerifier.GetString2(-1144510311) & CallerVerifier.GetString2(-1144510432) & _maxCount.ToString & CallerVerifier.GetString2(-1144100262)
                        sqlCmd.CommandText = sQuery
                        sqlCmd.ExecuteNonQuery()
                        ' This statement runs for _maxCount only and has no counterpart for
                        ' _firstId.
                        sQuery = CallerVerifier.GetString2(-1144509953) & _maxCount.ToString & CallerVerifier.GetString2(-1144100262)
                        sqlCmd.CommandText = sQuery
                        sqlCmd.ExecuteNonQuery()


                        ' The same statement runs twice with the ids swapped, storing (_firstId,
                        ' _maxCount) and then (_maxCount, _firstId). This links each record to the
                        ' other.
                        sQuery = CallerVerifier.GetString2(-1143406014) & _firstId.ToString & CallerVerifier.GetString2(-1144066343) & _maxCount.ToString & CallerVerifier.GetString2(-1144100262)
                        sqlCmd.CommandText = sQuery
                        sqlCmd.ExecuteNonQuery()
                        sQuery = CallerVerifier.GetString2(-1143406014) & _maxCount.ToString & CallerVerifier.GetString2(-1144066343) & _firstId.ToString & CallerVerifier.GetString2(-1144100262)
                        sqlCmd.CommandText = sQuery
                        sqlCmd.ExecuteNonQuery()
                        ' Commit comes only after every statement above has succeeded. ButtonTwo
                        ' and ButtonThree become visible only on this path.
                        SqlTrans.Commit()
                        ButtonTwo.Visible = True
                        ButtonThree.Visible = True
                        DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142363315)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Catch ex As Exception
                        ' Any failure inside the transaction undoes all of its statements,
                        ' including the counter write-backs, before the message is shown.
                        SqlTrans.Rollback()
                        XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Finally
                        ' Runs on success, failure and each Exit Sub inside this Try.
                        SqlConn.Close()
                    End Try
                Else
                    ' The OLE DB branch uses DataAccess2.ConnectionString and mirrors the
                    ' SqlClient steps. Several statements use their own fragments: the id lookup,
                    ' Bud, the date and time separators, and the fixed id query.
                    AccessConn = New OleDbConnection(DataAccess2.ConnectionString)
                    oleCmd = New OleDbCommand()
                    If AccessConn.State = ConnectionState.Closed Then
                        AccessConn.Open()
                    End If
                    AccessTrans = AccessConn.BeginTransaction()
                    oleCmd.Connection = AccessConn
                    oleCmd.Transaction = AccessTrans
                    Try
                        sQuery = CallerVerifier.GetString2(-1144349925) & LookupThree.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        oleCmd.CommandText = sQuery
                        ' As in the SqlClient branch, Nothing from ExecuteScalar converts to 0 and
                        ' falls back to the selected LookupThree value.
                        TaxSourseId = oleCmd.ExecuteScalar
                        If TaxSourseId = 0 Then
                            TaxSourseId = LookupThree.EditValue
                        End If
                        sQuery = CallerVerifier.GetString2(-1144509307) & TaxSourseId.ToString & CallerVerifier.GetString2(-1144100262)
                        oleCmd.CommandText = sQuery
                        Bud = oleCmd.ExecuteScalar
                        sQuery = CallerVerifier.GetString2(-1144511328) & TaxSourseId.ToString & CallerVerifier.GetString2(-1144100262)
                        oleCmd.CommandText = sQuery
                        In_Exit = oleCmd.ExecuteScalar
                        If In_Exit Then
                            sQuery = CallerVerifier.GetString2(-1144511385) & TaxSourseId.ToString & CallerVerifier.GetString2(-1144100262)
                            oleCmd.CommandText = sQuery
                            Under_Num = oleCmd.ExecuteScalar
                            Under_Num += 1
                        End If
                        sQuery = CallerVerifier.GetString2(-1142363372) & _pageIndex.ToString & CallerVerifier.GetString2(-1144066343) & _pageSize.ToString & CallerVerifier.GetString2(-1144066343) & LookupThree.EditValue & CallerVerifier.GetString2(-1144185606) & Bud & CallerVerifier.GetString2(-1144016215) & Under_Num.ToString & CallerVerifier.GetString2(-1144275105) & AppHelper.SwapDayMonthFormat(AppHelper.GetTodayShortDate) & CallerVerifier.GetString2(-1144165470) & AppHelper.GetTimeOfDayText & CallerVerifier.GetString2(-1144016215) & LookupOne.EditValue.ToString & CallerVerifier.GetString2(-1144120393) & AppHelper.NormalizeDecimalPoint(TextThirteen.EditValue) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(TextTwelve.EditValue) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(TextEleven.EditValue) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(TextTen.EditValue) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(TextNine.EditValue) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(TextEight.EditValue) & CallerVerifier.GetString2(-1144066343) & LookupSix.EditValue & CallerVerifier.GetString2(-1144100262)
                        oleCmd.CommandText = sQuery
                        oleCmd.ExecuteScalar()
                        oleCmd.CommandText = CallerVerifier.GetString2(-1144349263)
                        _firstId = oleCmd.ExecuteScalar
                        If _firstId > 0 Then
                            sQuery = CallerVerifier.GetString2(-1142364178) & _firstId.ToString & CallerVerifier.GetString2(-1144066343) & TextOne.Tag
                            lookupQuery = CallerVerifier.GetString2(-1142363081) & TextOne.Tag & CallerVerifier.GetString2(-1144100262)
                            oleCmd.CommandText = lookupQuery
                            _lookupText = oleCmd.ExecuteScalar
                            sQuery = sQuery & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(_lookupText) & CallerVerifier.GetString2(-1144101247)
                            lookupQuery = CallerVerifier.GetString2(-1142362687) & TextOne.Tag & CallerVerifier.GetString2(-1144100262)
                            oleCmd.CommandText = lookupQuery
                            _resultCode = oleCmd.ExecuteScalar
                            sQuery = sQuery & CallerVerifier.GetString2(-1144066343) & _resultCode.ToString
                            lookupQuery = CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144209580) & TextOne.Tag & CallerVerifier.GetString2(-1144100262)
                            oleCmd.CommandText = lookupQuery
                            oleTaxRate = oleCmd.ExecuteScalar
                            sQuery = sQuery & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(oleTaxRate)
                            sQuery = sQuery & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(SpinOne.EditValue)
                            _maximum = TextFourteen.EditValue
                            sQuery = sQuery & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(_maximum)
                            ' The same five-step sequence as the SqlClient branch, using
                            ' oleTaxRate. A unit price of 10, rate 20, quantity 3 and two digits
                            ' give 10, 12, 30, 6 and 36.
                            _minimum = _maximum + _maximum * oleTaxRate / 100
                            sQuery = sQuery & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(_minimum)
                            _minimum = Math.Round(_maximum * SpinOne.EditValue, FormLauncher.ColorSchemeIndex)
                            sQuery = sQuery & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(_minimum)
                            _maximum = Math.Round(_minimum * oleTaxRate / 100, FormLauncher.ColorSchemeIndex)
                            sQuery = sQuery & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(_maximum)
                            sQuery = sQuery & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(_minimum + _maximum)
                            sQuery &= CallerVerifier.GetString2(-1142364392)
                            oleCmd.CommandText = sQuery
                            oleCmd.ExecuteNonQuery()

                            If LookupFour.EditValue <> 3 Then
                                sQuery = CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1142363926) & TextOne.Tag & CallerVerifier.GetString2(-1144100262)
                                ' Here the row comes from DataAccess2.ExecuteReaderOnConnection,
                                ' and qw plays the role that ps plays in the SqlClient branch.
                                OleDbReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sQuery, True)
                                If OleDbReader.HasRows Then
                                    OleDbReader.Read()
                                    oleErrText = String.Empty
                                    oleEnteredPrice = TextFourteen.EditValue
                                    oleTaxRate = OleDbReader.Item(CallerVerifier.GetString2(-1144125052))
                                    oleBasePrice = OleDbReader.Item(CallerVerifier.GetString2(-1144232832))
                                    olePrice2 = OleDbReader.Item(CallerVerifier.GetString2(-1144232732))
                                    olePrice3 = OleDbReader.Item(CallerVerifier.GetString2(-1144232197))
                                    qw = False
                                    If LookupFour.EditValue = 1 Then
                                        oleBasePrice = oleEnteredPrice
                                    ElseIf LookupFour.EditValue = 2 Then
                                        If oleEnteredPrice > oleBasePrice Then
                                            oleBasePrice = oleEnteredPrice
                                        Else
                                            qw = True
                                        End If
                                    End If
                                    If Not qw Then
                                        Dim TmpPrice As Decimal = Math.Round(oleBasePrice + oleBasePrice * oleTaxRate / 100, FormLauncher.QuantityPrecision)
                                        ' IsDirty is False in this branch, so IIf always picks its
                                        ' second fragment.
                                        oleStr = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144273650) & AppHelper.NormalizeDecimalPoint(oleBasePrice) & CallerVerifier.GetString2(-1144273648) & AppHelper.NormalizeDecimalPoint(TmpPrice) & String.Empty
                                        If OleDbReader(CallerVerifier.GetString2(-1144232317)) = 0 Then
                                            oleErrText += CallerVerifier.GetString2(-1142364080) & OleDbReader.Item(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1144108132)
                                        Else
                                            olePrice2 = Math.Round(oleBasePrice + oleBasePrice * OleDbReader(CallerVerifier.GetString2(-1144232317)) / 100, FormLauncher.QuantityPrecision)
                                            Dim TmpPrice2 As Decimal = Math.Round(olePrice2 + olePrice2 * oleTaxRate / 100, FormLauncher.QuantityPrecision)
                                            oleStr &= CallerVerifier.GetString2(-1144273154) & AppHelper.NormalizeDecimalPoint(olePrice2) & CallerVerifier.GetString2(-1144273191) & AppHelper.NormalizeDecimalPoint(TmpPrice2)
                                        End If
                                        If OleDbReader(CallerVerifier.GetString2(-1144010712)) = 0 Then
                                            oleErrText += CallerVerifier.GetString2(-1142363769) & OleDbReader.Item(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1144108132)
                                        Else
                                            olePrice3 = Math.Round(oleBasePrice + oleBasePrice * OleDbReader(CallerVerifier.GetString2(-1144010712)) / 100, FormLauncher.QuantityPrecision)
                                            Dim TmpPrice3 As Decimal = Math.Round(olePrice3 + olePrice3 * oleTaxRate / 100, FormLauncher.QuantityPrecision)
                                            oleStr &= CallerVerifier.GetString2(-1144273224) & AppHelper.NormalizeDecimalPoint(olePrice3) & CallerVerifier.GetString2(-1144273276) & AppHelper.NormalizeDecimalPoint(TmpPrice3)
                                        End If
                                        oleStr += CallerVerifier.GetString2(-1144132016) & TextOne.Tag & CallerVerifier.GetString2(-1144100262)
                                        oleCmd.CommandText = oleStr
                                        oleCmd.ExecuteNonQuery()
                                    End If
                                End If
                            End If
                            If In_Exit Then
                                sQuery = CallerVerifier.GetString2(-1144510890) & Under_Num.ToString & CallerVerifier.GetString2(-1144354543) & LookupThree.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                                oleCmd.CommandText = sQuery
                                oleCmd.ExecuteNonQuery()
                            End If
                        Else
                            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142363406)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If

                        sQuery = CallerVerifier.GetString2(-1144349925) & LookupTwo.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        oleCmd.CommandText = sQuery
                        TaxSourseId = oleCmd.ExecuteScalar
                        If TaxSourseId = 0 Then
                            TaxSourseId = LookupTwo.EditValue
                        End If
                        sQuery = CallerVerifier.GetString2(-1144509307) & TaxSourseId.ToString & CallerVerifier.GetString2(-1144100262)
                        oleCmd.CommandText = sQuery
                        Bud = oleCmd.ExecuteScalar
                        sQuery = CallerVerifier.GetString2(-1144511328) & TaxSourseId.ToString & CallerVerifier.GetString2(-1144100262)
                        oleCmd.CommandText = sQuery
                        In_Exit = oleCmd.ExecuteScalar
                        If In_Exit Then
                            sQuery = CallerVerifier.GetString2(-1144511385) & TaxSourseId.ToString & CallerVerifier.GetString2(-1144100262)
                            oleCmd.CommandText = sQuery
                            Under_Num = oleCmd.ExecuteScalar
                            Under_Num += 1
                        End If
                        sQuery = CallerVerifier.GetString2(-1142362739) & _pageIndex.ToString & CallerVerifier.GetString2(-1144066343) & _pageSize.ToString & CallerVerifier.GetString2(-1144066343) & LookupTwo.EditValue & CallerVerifier.GetString2(-1144185606) & Bud & CallerVerifier.GetString2(-1144016215) & Under_Num.ToString & CallerVerifier.GetString2(-1144275105) & AppHelper.SwapDayMonthFormat(AppHelper.GetTodayShortDate) & CallerVerifier.GetString2(-1144165470) & AppHelper.GetTimeOfDayText & CallerVerifier.GetString2(-1144016215) & LookupOne.EditValue.ToString & CallerVerifier.GetString2(-1144066343) & LookupFive.EditValue & CallerVerifier.GetString2(-1144100262)
                        oleCmd.CommandText = sQuery
                        oleCmd.ExecuteScalar()
                        oleCmd.CommandText = CallerVerifier.GetString2(-1144349263)
                        _maxCount = oleCmd.ExecuteScalar
                        If _maxCount > 0 Then
                            For j = 0 To DataGridView.DataRowCount - 1
                                sQuery = CallerVerifier.GetString2(-1143767166) & _maxCount.ToString & CallerVerifier.GetString2(-1144066343) & DataGridView.GetRowCellValue(j, DataGridView.Columns(CallerVerifier.GetString2(-1144853677)))
                                sQuery = sQuery & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(DataGridView.GetRowCellValue(j, DataGridView.Columns(CallerVerifier.GetString2(-1144123753)))) & CallerVerifier.GetString2(-1144101247)
                                sQuery += CallerVerifier.GetString2(-1144066343) & DataGridView.GetRowCellValue(j, DataGridView.Columns(CallerVerifier.GetString2(-1144212466)))
                                sQuery = sQuery & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(DataGridView.GetRowCellValue(j, DataGridView.Columns(CallerVerifier.GetString2(-1144125052))))
                                sQuery = sQuery & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(DataGridView.GetRowCellValue(j, DataGridView.Columns(CallerVerifier.GetString2(-1144126548))))
                                sQuery = sQuery & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(DataGridView.GetRowCellValue(j, DataGridView.Columns(CallerVerifier.GetString2(-1144110079))))
                                sQuery = sQuery & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(DataGridView.GetRowCellValue(j, DataGridView.Columns(CallerVerifier.GetString2(-1144295311))))
                                sQuery = sQuery & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(DataGridView.GetRowCellValue(j, DataGridView.Columns(CallerVerifier.GetString2(-1144863899))))
                                sQuery = sQuery & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(DataGridView.GetRowCellValue(j, DataGridView.Columns(CallerVerifier.GetString2(-1144010416))))
                                sQuery = sQuery & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(DataGridView.GetRowCellValue(j, DataGridView.Columns(CallerVerifier.GetString2(-1144113078))))
                                sQuery = sQuery & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(DataGridView.GetRowCellValue(j, DataGridView.Columns(CallerVerifier.GetString2(-1144123118)))) & CallerVerifier.GetString2(-1144101247)
                                sQuery &= CallerVerifier.GetString2(-1142364392)
                                oleCmd.CommandText = sQuery
                                oleCmd.ExecuteNonQuery()
                            Next
                            If In_Exit Then
                                sQuery = CallerVerifier.GetString2(-1144510890) & Under_Num.ToString & CallerVerifier.GetString2(-1144354543) & LookupTwo.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                                oleCmd.CommandText = sQuery
                                oleCmd.ExecuteNonQuery()
                            End If
                        Else
                            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142363192)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If

                        ' The OLE DB follow-up statements also embed a path from
                        ' DataAccess.BuildQualifiedPath. Four statements then run for each id,
                        ' first _firstId and then _maxCount, in place of the SqlClient set.
                        sQuery = CallerVerifier.GetString2(-1144349287) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348982) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144349090) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348738) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144508837) & _firstId.ToString
                        oleCmd.CommandText = sQuery
                        oleCmd.ExecuteNonQuery()
                        sQuery = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & _firstId.ToString
                        oleCmd.CommandText = sQuery
                        oleCmd.ExecuteNonQuery()

                        sQuery = CallerVerifier.GetString2(-1144508455) & _firstId.ToString & CallerVerifier.GetString2(-1144100262)
                        oleCmd.CommandText = sQuery
                        oleCmd.ExecuteNonQuery()
                        sQuery = CallerVerifier.GetString2(-1144298779) & _firstId.ToString & CallerVerifier.GetString2(-1144100262)
                        oleCmd.CommandText = sQuery
                        oleCmd.ExecuteNonQuery()
                        sQuery = CallerVerifier.GetString2(-1144298497) & _firstId.ToString & CallerVerifier.GetString2(-1144153456)
                        oleCmd.CommandText = sQuery
                        oleCmd.ExecuteNonQuery()
                        sQuery = CallerVerifier.GetString2(-1144298284) & _firstId.ToString & CallerVerifier.GetString2(-1144100262)
                        oleCmd.CommandText = sQuery
                        oleCmd.ExecuteNonQuery()


                        sQuery = CallerVerifier.GetString2(-1144349287) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348982) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144349090) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348738) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144508837) & _maxCount.ToString
                        oleCmd.CommandText = sQuery
                        oleCmd.ExecuteNonQuery()
                        sQuery = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & _maxCount.ToString
                        oleCmd.CommandText = sQuery
                        oleCmd.ExecuteNonQuery()

                        sQuery = CallerVerifier.GetString2(-1144508455) & _maxCount.ToString & CallerVerifier.GetString2(-1144100262)
                        oleCmd.CommandText = sQuery
                        oleCmd.ExecuteNonQuery()
                        sQuery = CallerVerifier.GetString2(-1144298779) & _maxCount.ToString & CallerVerifier.GetString2(-1144100262)
                        oleCmd.CommandText = sQuery
                        oleCmd.ExecuteNonQuery()
                        sQuery = CallerVerifier.GetString2(-1144298497) & _maxCount.ToString & CallerVerifier.GetString2(-1144153456)
                        oleCmd.CommandText = sQuery
                        oleCmd.ExecuteNonQuery()
                        sQuery = CallerVerifier.GetString2(-1144298284) & _maxCount.ToString & CallerVerifier.GetString2(-1144100262)
                        oleCmd.CommandText = sQuery
                        oleCmd.ExecuteNonQuery()

                        ' As in the SqlClient branch, the two ids are stored in both orders before
                        ' commit.
                        sQuery = CallerVerifier.GetString2(-1143406014) & _firstId.ToString & CallerVerifier.GetString2(-1144066343) & _maxCount.ToString & CallerVerifier.GetString2(-1144100262)
                        oleCmd.CommandText = sQuery
                        oleCmd.ExecuteNonQuery()
                        sQuery = CallerVerifier.GetString2(-1143406014) & _maxCount.ToString & CallerVerifier.GetString2(-1144066343) & _firstId.ToString & CallerVerifier.GetString2(-1144100262)
                        oleCmd.CommandText = sQuery
                        oleCmd.ExecuteNonQuery()
                        ' ButtonTwo and ButtonThree are shown only after this commit succeeds.
                        AccessTrans.Commit()
                        ButtonTwo.Visible = True
                        ButtonThree.Visible = True
                        DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142363315)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Catch ex As Exception
                        ' Rolls back every OLE DB statement of this save before the error is
                        ' shown.
                        AccessTrans.Rollback()
                        XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Finally
                        AccessConn.Close()
                    End Try
                End If
            End If
        Catch ex As Exception
            ' Reached by failures outside the branch transactions, such as a connection that
            ' cannot open. Nothing has been written in those cases.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

End Class
