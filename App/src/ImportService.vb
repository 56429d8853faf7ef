' Builds one batch of database statements from a header row and a destination table, sends it
' through DataAccess2.ExecuteSqlBatch and updates tables and snapshot files with the result.
' ImportBatch and ImportBatchSafe each wrap one of two near-identical builders. Each builder
' clears the Shared statement list, loads options through LoadAccountSettings and stops when
' ValidateBatch fails. It then adds row, follow-up and notice statements in that order. The
' builders read tick and difference columns that ApplyRateAdjustments and its sibling methods add
' and fill. Other members sum, look up and update rows in main-form tables, read and write XML
' under MainMenuHelper.LastQuery, and print reports.
Imports System.Text
Imports System.IO
Imports System.Xml
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

''' <summary>
''' All members are Shared, so the class is used without an instance. Every caller works on the same
''' statement list, option fields and file list.
''' </summary>
Public NotInheritable Class ImportService

    ''' <summary>
    ''' Shared state with no locking. The option fields are filled by LoadAccountSettings and read
    ''' by both batch builders, so they carry over from one batch to the next. linkedId is reset to
    ''' 0 there on every call. Two batches must never be built at the same time.
    ''' </summary>
    Shared linkedId As Integer, optionEnabled As Boolean, optionBlocked As Boolean, optionClosed As Boolean
    Shared optionExtra As Boolean, optionLevel As Short, optionFlag As Boolean, optionValue As Integer
    Shared resetCounter As Integer

    ''' <summary>
    ''' Holds the statement texts of the batch being built. Each builder clears it first, then adds
    ''' the per-row, follow-up and notice statements in that order, and passes the list to
    ''' ExecuteSqlBatch. The order of the Add calls is therefore the order in which the statements
    ''' are handed over.
    ''' </summary>
    Shared statements As New List(Of String)
    ''' <summary>
    ''' Holds the full paths of the files found by LoadAvailableFiles. The list is cleared at the
    ''' start of each load, so when the folder is missing it ends up empty rather than holding the
    ''' previous load's paths.
    ''' </summary>
    Public Shared AvailableFiles As New List(Of String)

#Region " Public Functions"


    ''' <summary>
    ''' Reads the per-account options for the header's id into the Shared option fields and, when
    ''' the options allow it, sets linkedId through ResolveLinkedId. It returns nothing, so the
    ''' calling builder goes on to ValidateBatch even after a missing row, an alert or an exception
    ''' here. Only cells of the first row of dtbMain are changed, even though the table is passed
    ''' ByRef.
    ''' </summary>
    Private Shared Sub LoadAccountSettings(ByRef dtbMain As DataTable)
        Try
            ' The counter, linkedId and the header column are cleared before the lookup, so they
            ' stay cleared on every exit path, including the early returns and the Catch.
            resetCounter = 0
            linkedId = 0
            dtbMain.Rows(0).BeginEdit()
            dtbMain.Rows(0)(CallerVerifier.GetString2(-1144104207)) = String.Empty
            dtbMain.Rows(0).EndEdit()

            ' optionValue is cleared here but the other option fields are not. When the lookup
            ' below finds no row, they keep the values from an earlier batch while optionValue
            ' reads 0.
            optionValue = 0

            ' Only a positive header id triggers the lookup. For 0 or a negative id, only
            ' optionExtra and optionClosed are cleared, the other options keep earlier values, and
            ' linkedId stays 0.
            If dtbMain.Rows(0)(CallerVerifier.GetString2(-1144118778)) > 0 Then
                Dim strSql As String
                ' ToIdText passes the id through CInt, so only an integer's text is placed in the
                ' query text. A non-numeric value throws, which ends in the Catch with the timed
                ' alert.
                strSql = CallerVerifier.GetString2(-1143738820) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295574), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143738855) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143015514), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143738384) & ToIdText(dtbMain.Rows(0)(CallerVerifier.GetString2(-1144118778))) & CallerVerifier.GetString2(-1144100262)

                ' DataAccess.IsDirty picks either the SqlClient reader or the OleDb reader. Both
                ' branches read the same seven columns in the same order, so a column added or
                ' renamed in one branch must be changed in the other as well.
                If DataAccess.IsDirty Then
                    Using dtrReader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, strSql, True)
                        If dtrReader.HasRows Then
                            ' Only the first row is read; any further rows returned for the same
                            ' id are ignored.
                            dtrReader.Read()
                            ' Each assignment converts the late-bound reader value to the field's
                            ' type. A DBNull in one of these columns makes its conversion throw,
                            ' so the fields assigned before it are updated and the rest keep their
                            ' old values.
                            optionEnabled = dtrReader(CallerVerifier.GetString2(-1144901792))
                            optionLevel = CShort(dtrReader(CallerVerifier.GetString2(-1143015307)))
                            optionFlag = dtrReader(CallerVerifier.GetString2(-1143015355))
                            optionValue = dtrReader(CallerVerifier.GetString2(-1143015378))
                            optionExtra = dtrReader(CallerVerifier.GetString2(-1144374668))
                            optionClosed = dtrReader(CallerVerifier.GetString2(-1144901818))
                            optionBlocked = dtrReader(CallerVerifier.GetString2(-1144901846))
                        Else
                            ' A missing settings row shows a message box and leaves the Sub early.
                            ' ResolveLinkedId is then not called, and linkedId stays 0 for this
                            ' batch.
                            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144295343)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If
                    End Using
                Else
                    Using dtrReadera As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, strSql, True)
                        If dtrReadera.HasRows Then
                            dtrReadera.Read()
                            optionEnabled = dtrReadera(CallerVerifier.GetString2(-1144901792))
                            optionLevel = CShort(dtrReadera(CallerVerifier.GetString2(-1143015307)))
                            optionFlag = dtrReadera(CallerVerifier.GetString2(-1143015355))
                            optionValue = dtrReadera(CallerVerifier.GetString2(-1143015378))
                            optionExtra = dtrReadera(CallerVerifier.GetString2(-1144374668))
                            optionClosed = dtrReadera(CallerVerifier.GetString2(-1144901818))
                            optionBlocked = dtrReadera(CallerVerifier.GetString2(-1144901846))
                        Else
                            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144295343)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If
                    End Using
                End If

                ' linkedId is resolved only when the option is enabled and not blocked. The
                ' blocked case and the disabled case both show the same timed alert for 10000 ms
                ' and leave linkedId at 0.
                If optionEnabled And Not optionBlocked Then
                    ResolveLinkedId(dtbMain, False)
                ElseIf optionBlocked Then
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143738525) + TranslationModule.Translate(CallerVerifier.GetString2(-1143015059)), 10000)
                Else
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143738525) + TranslationModule.Translate(CallerVerifier.GetString2(-1143015059)), 10000)
                End If
            Else
                optionExtra = False
                optionClosed = False
            End If
        Catch ex As Exception
            ' Any exception, including a failed conversion of a reader value, is shown as a timed
            ' alert. The builder still continues with whatever values were set so far.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143738525) + ex.Message.ToString, 10000)
        End Try
    End Sub


    ''' <summary>
    ''' Looks up a linked id for the header through a scalar query. The query text is assembled in
    ''' the Shared DataAccess.ControlTypeName, the same field the builders later use for each row
    ''' statement. This runs before that row loop, so the two uses do not overlap.
    ''' </summary>
    Private Shared Sub ResolveLinkedId(ByVal dtbMain As DataTable, ByVal bln As Boolean)
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144742068) & ToIdText(dtbMain.Rows(0)(CallerVerifier.GetString2(-1144118778))) & CallerVerifier.GetString2(-1144100262)
            linkedId = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            ' A scalar result of 0 falls back to the header id itself. If the query throws, the
            ' Catch leaves linkedId at 0, as reset by LoadAccountSettings.
            If linkedId = 0 Then linkedId = CInt(dtbMain.Rows(0)(CallerVerifier.GetString2(-1144118778)))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Converts a value to Integer and back to text. CInt rounds halves to even, so a value of 2.5
    ''' gives "2" and 3.5 gives "4". Non-numeric text or a value outside the Integer range throws,
    ''' which the caller's Catch handles.
    ''' </summary>
    Private Shared Function ToIdText(ByVal value As Object) As String
        Return CStr(CInt(value))
    End Function

    ''' <summary>
    ''' Runs its checks in a fixed order and stops at the first one that fails, showing that check's
    ''' message and returning False. An exception also returns False but shows no message, so a
    ''' caller cannot tell a thrown error from a failed check.
    ''' </summary>
    Private Shared Function ValidateBatch(ByVal dtbMain As DataTable, ByVal dtbMainRows As DataTable) As Boolean
        Try
            ' An empty destination table is rejected before any sum is taken.
            If dtbMainRows.Rows.Count = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144743082)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            ' The weighted total is summed over ticked rows from the difference column filled by
            ' ApplyRateAdjustments and its siblings. A total of 0 means there is nothing to send,
            ' and ComputeWeightedTotal also returns 0 when it throws, which blocks the batch here.
            Dim weightedTotal As Decimal = ComputeWeightedTotal(dtbMainRows, CallerVerifier.GetString2(-1143738504), CallerVerifier.GetString2(-1144746651))
            If weightedTotal = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143738537)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            ' The two header amounts together must not exceed the weighted total. For a total of
            ' 100, amounts 60 and 50 give 110 and are rejected, while 60 and 40 give 100 and pass.
            If dtbMain.Rows(0)(CallerVerifier.GetString2(-1144109908)) + dtbMain.Rows(0)(CallerVerifier.GetString2(-1144109958)) > weightedTotal Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143738272)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            ' Each of the three header id columns checked next must be non-zero. They are the same
            ' three ids that the builders write at the start of the header statement.
            If dtbMain.Rows(0)(CallerVerifier.GetString2(-1144118778)) = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144743163)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If dtbMain.Rows(0)(CallerVerifier.GetString2(-1144216835)) = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144742734)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If dtbMain.Rows(0)(CallerVerifier.GetString2(-1143775879)) = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144742839)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            ' The approval check applies only when CodeChars(8) matches the given text. It then
            ' fails when RequireApproval is set on the main form and the header column is zero. It
            ' is the only check whose message uses the error icon rather than the information
            ' icon.
            If CStr(FormLauncher.CodeChars(8)) = CallerVerifier.GetString2(-1144099316) Then
                If ServiceRegistry.GetMainForm2().RequireApproval And dtbMain.Rows(0)(CallerVerifier.GetString2(-1144396810)) = 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144742890)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End If

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Wraps BuildAndRunBatch so that any exception the builder lets through becomes 0. A return of
    ''' 0 therefore covers refused gates, validation stops, a failed batch and errors alike. A
    ''' positive value is the id returned by ExecuteSqlBatch.
    ''' </summary>
    Public Shared Function ImportBatch(ByVal dtbMain As DataTable, ByVal dtbMainRows As DataTable, ByVal dtbHeader As DataTable, ByVal dtbDestines As DataTable, ByVal bln As Boolean) As Integer
        Try
            Return BuildAndRunBatch(dtbMain, dtbMainRows, dtbHeader, dtbDestines, bln)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Wraps BuildAndRunBatchAlt in the same way as ImportBatch. That builder differs from
    ''' BuildAndRunBatch only in the detail column it hands to ApplyReceivedQuantities and in the
    ''' prefix of its alert texts.
    ''' </summary>
    Public Shared Function ImportBatchSafe(ByVal dtbMain As DataTable, ByVal dtbMainRows As DataTable, ByVal dtbHeader As DataTable, ByVal dtbDestines As DataTable, ByVal bln As Boolean) As Integer
        Try
            Return BuildAndRunBatchAlt(dtbMain, dtbMainRows, dtbHeader, dtbDestines, bln)
        Catch ex As Exception
            Return 0
        End Try
    End Function


#End Region

#Region "Private Functions"


    ''' <summary>
    ''' Starts a print job for the given id through ReportContext.PrintJobRunner; ids of 0 or below
    ''' do nothing. On an exception the splash form is closed first, so it does not stay in front of
    ''' the error message.
    ''' </summary>
    Public Shared Sub ShowGridForm(ByVal lKinisiID As Integer, ByVal frmF As XtraForm)
        Try
            If lKinisiID > 0 Then
                ReportContext.PrintJobRunner.RunPrintJob(frmF, lKinisiID, False, False, False, 0D, 0D, True, True, False, True, String.Empty, String.Empty, 0, Nothing)
            End If
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the header statement and the list of follow-up statements, sends them in one call and
    ''' updates the tables with the result. LoadAccountSettings runs before any statement that
    ''' embeds linkedId is added. All text is built before ExecuteSqlBatch, so an exception while
    ''' building sends nothing. The return value is the positive result of ExecuteSqlBatch, or 0.
    ''' </summary>
    Private Shared Function BuildAndRunBatchAlt(ByVal dtbMain As DataTable, ByVal dtbMainRows As DataTable, ByVal dtbHeader As DataTable, ByVal dtbDestines As DataTable, ByVal bln As Boolean) As Integer
        Dim dtrRow As DataRow, dtrRowa As Integer, dtrRowaa As Integer, strNoticaCreation As String, lstNotices As List(Of String)
        Dim strClosedText As String, strTxt As String, intFirst As Integer, intSecond As Integer

        Try
            ' Only one of two gates applies. When MainMenuHelper.SentinelValue equals 657893, the
            ' batch stops if IsLicenseExceeded returns True. For any other value, it stops when
            ' CodeChars(6) matches the given text.
            If MainMenuHelper.SentinelValue = 657893 Then
                If ProcessingState.IsLicenseExceeded() Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143050730)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return 0
                End If
            ElseIf CStr(FormLauncher.CodeChars(6)) = CallerVerifier.GetString2(-1144099316) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143050079)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return 0
            End If

            ' The Shared list still holds the previous batch's statements until it is cleared
            ' here. Skipping this step would resend them together with the new batch.
            statements.Clear()

            ' The date and time are read once, so the header statement carries a single timestamp.
            strClosedText = AppHelper.GetTodayShortDate()
            strTxt = AppHelper.GetTimeOfDayText()

            ' LoadAccountSettings is given dtbHeader rather than dtbMain, so its column reset and
            ' its linkedId lookup both work on the header table.
            LoadAccountSettings(dtbHeader)
            ' The destination table becomes ValidateBatch's row table, so its row count and
            ' weighted total decide whether anything is sent.
            If Not ValidateBatch(dtbHeader, dtbDestines) Then
                Return 0
            End If

            lstNotices = New List(Of String)
            ' The list column holds ids separated by commas: "12,15" gives two items, and an empty
            ' cell gives an empty list. Each item goes through ToIdText before ExecuteSqlBatch
            ' runs, so a non-numeric item aborts the whole batch in the Catch with nothing sent.
            If dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144204688)).ToString.Length > 0 Then lstNotices = dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144204688)).ToString.Split(","c).ToList

            ' The header statement is built in strNoticaCreation from fixed fragments, the three
            ' header ids, the date and time, and counts, texts and amounts. It is passed to
            ' ExecuteSqlBatch separately from the statements list.
            strNoticaCreation = CallerVerifier.GetString2(-1144692470)
            strNoticaCreation = strNoticaCreation & CallerVerifier.GetString2(-1143737905)
            strNoticaCreation = strNoticaCreation & CallerVerifier.GetString2(-1143737988)
            strNoticaCreation = strNoticaCreation & CallerVerifier.GetString2(-1144495455)
            strNoticaCreation = strNoticaCreation & ToIdText(dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144118778))) & CallerVerifier.GetString2(-1144066343) & ToIdText(dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144216835))) & CallerVerifier.GetString2(-1144066343) & ToIdText(dtbHeader.Rows(0)(CallerVerifier.GetString2(-1143775879))) & CallerVerifier.GetString2(-1144066343)
            ' The date text from GetTodayShortDate passes through SwapDayMonthFormat, and the time
            ' text through EscapeQuotes, before both are embedded.
            strNoticaCreation = strNoticaCreation & CallerVerifier.GetString2(-1144691741) & DataAccess.LogFolderName & AppHelper.SwapDayMonthFormat(strClosedText) & DataAccess.LogFolderName & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(strTxt) & CallerVerifier.GetString2(-1144016215)

            strNoticaCreation = strNoticaCreation & ProcessingState.FormatCount(CInt(dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144853197))))
            strNoticaCreation = strNoticaCreation & ProcessingState.FormatCount(CInt(dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144396810))))
            strNoticaCreation = strNoticaCreation & ProcessingState.FormatCount(CInt(dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144149713))))
            strNoticaCreation = strNoticaCreation & ProcessingState.FormatCount(CInt(dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144226630))))
            strNoticaCreation = strNoticaCreation & ProcessingState.FormatCount(CInt(dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144397593))))

            strNoticaCreation = strNoticaCreation & ProcessingState.FormatText(CStr(dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144204765))))
            strNoticaCreation = strNoticaCreation & ProcessingState.FormatText(CStr(dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144204718))))
            strNoticaCreation = strNoticaCreation & ProcessingState.FormatText(CStr(dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144355584))))
            strNoticaCreation = strNoticaCreation & ProcessingState.FormatText(CStr(dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144355564))))

            ' A zero in the first header amount writes 0 in place of the paired id column, so that
            ' id column is read only when its amount is non-zero. For example, amount 0 with id 17
            ' puts 0 into the statement. The second amount and id pair below works the same way.
            If dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144109908)) = 0 Then
                intFirst = 0
            Else
                intFirst = CInt(dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144112021)))
            End If
            strNoticaCreation = strNoticaCreation & ProcessingState.FormatCount(intFirst)
            If dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144109958)) = 0 Then
                intSecond = 0
            Else
                intSecond = CInt(dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144127272)))
            End If
            strNoticaCreation = strNoticaCreation & ProcessingState.FormatCount(intSecond)

            strNoticaCreation = strNoticaCreation & ProcessingState.FormatAmount(CDec(dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144109908))))
            strNoticaCreation = strNoticaCreation & ProcessingState.FormatAmount(CDec(dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144109958))))

            ' IIf evaluates both branches before choosing and returns Object, which the & operator
            ' turns into text. The Boolean header column decides which fragment is used.
            strNoticaCreation = strNoticaCreation & IIf(CBool(dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144344265))), DataAccess.AppDataFolderName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144209865)

            strNoticaCreation = strNoticaCreation & ProcessingState.FormatText(ProcessingState.PrimaryRecord.bjvw)
            ' Exactly one trailing character is cut from the text built so far before the closing
            ' fragment is appended. The last fragment appended before this point must therefore
            ' end in a character that can be dropped.
            strNoticaCreation = strNoticaCreation.Substring(0, strNoticaCreation.Length - 1) & CallerVerifier.GetString2(-1144100262)

            ' The five decimals are reused for each row and overwritten before use, so no value
            ' carries over from one row to the next.
            Dim dcm1 As Decimal = 0.0@, dcm2 As Decimal = 0.0@, dcm3 As Decimal = 0.0@, dcm4 As Decimal = 0.0@
            Dim dcmY As Decimal = 0.0@
            For Each dtrRow In dtbDestines.Rows
                ' A row is sent only when its tick column is True and its difference column is
                ' non-zero. Unticked rows and zero differences add no statement.
                If dtrRow(CallerVerifier.GetString2(-1144258481)) = True And dtrRow(CallerVerifier.GetString2(-1143738504)) <> 0 Then
                    ' Each step is rounded to FormLauncher.RoundingDigits, away from zero. The
                    ' chain is: difference times the multiplier column, a first percentage of
                    ' that, the remainder, a second percentage of the remainder, then the
                    ' remainder plus that part. With difference 10, multiplier 2.345, percentages
                    ' 10 and 24, and 2 digits, this gives 23.45, 2.35 (from 2.345), 21.10, 5.06
                    ' (from 5.064) and 26.16.
                    dcm1 = Math.Round(dtrRow(CallerVerifier.GetString2(-1143738504)) * dtrRow(CallerVerifier.GetString2(-1144212035)), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                    dcm2 = Math.Round(dcm1 * (dtrRow(CallerVerifier.GetString2(-1144123361)) / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                    dcm3 = Math.Round(dcm1 - dcm2, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                    dcm4 = Math.Round(dcm3 * (dtrRow(CallerVerifier.GetString2(-1144125052)) / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                    ' Because each step is rounded, the order of rounding matters. Rounding only
                    ' once at the end of the example above would give 23.45 × 0.9 × 1.24 =
                    ' 26.1702, which rounds to 26.17 instead of 26.16.
                    dcmY = Math.Round(dcm3 + dcm4, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)

                    ' Each row statement is assembled in the Shared DataAccess.ControlTypeName and
                    ' copied into the list after its closing fragment. Texts go through
                    ' EscapeQuotes and ids through ToIdText. Decimals go through CStr, which
                    ' formats with the current culture, and then through NormalizeDecimalPoint.
                    ' The values follow a fixed order, so a new value must be placed at the
                    ' matching position among the fragments.
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143738109) & ToIdText(dtrRow(CallerVerifier.GetString2(-1144315611)))
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(CStr(dtrRow(CallerVerifier.GetString2(-1144123753)))) & CallerVerifier.GetString2(-1144101247)
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144066343) & ToIdText(dtrRow(CallerVerifier.GetString2(-1144212466)))
                    ' The second percentage, the difference and the multiplier are written as
                    ' stored, next to the computed dcm4, dcm1 and dcmY. The statement thus carries
                    ' both the inputs and the rounded results.
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(dtrRow(CallerVerifier.GetString2(-1144125052))))
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(dtrRow(CallerVerifier.GetString2(-1143738504))))
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(dcm4))
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(dtrRow(CallerVerifier.GetString2(-1144212035))))
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(dtrRow(CallerVerifier.GetString2(-1144212110))))
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(dcm1))
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(dcmY))
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(CStr(dtrRow(CallerVerifier.GetString2(-1144123118)))) & CallerVerifier.GetString2(-1144101247)
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(dtrRow(CallerVerifier.GetString2(-1144123361))))
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(dcm2))
                    ' A zero in this id column writes a fixed fragment instead of the number. IIf
                    ' still evaluates ToIdText on the zero, which gives "0" without throwing.
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144066343) & IIf(dtrRow(CallerVerifier.GetString2(-1144747068)) = 0, CallerVerifier.GetString2(-1144224437), ToIdText(dtrRow(CallerVerifier.GetString2(-1144747068))))
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(dtrRow(CallerVerifier.GetString2(-1144746541))))
                    ' The Boolean column selects whether DataAccess.ExportFolderName or
                    ' DataAccess.FalseText is written.
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144066343) & IIf(CBool(dtrRow(CallerVerifier.GetString2(-1144745687))), DataAccess.ExportFolderName, DataAccess.FalseText)
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(dtrRow(CallerVerifier.GetString2(-1144745651))))
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144066343) & ToIdText(dtrRow(CallerVerifier.GetString2(-1144746598)))
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(dtrRow(CallerVerifier.GetString2(-1144746651))))

                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144150650)

                    ' Only rows that passed the tick and non-zero test reach the list, so the
                    ' number of row statements equals the number of such rows.
                    statements.Add(DataAccess.ControlTypeName)
                End If
            Next

            ' linkedId is Shared and only ResolveLinkedId assigns it. That happens only when
            ' LoadAccountSettings found the option enabled and not blocked. Otherwise 0, as reset
            ' by LoadAccountSettings, goes into these statements.
            statements.Add(CallerVerifier.GetString2(-1144691715) & linkedId.ToString & CallerVerifier.GetString2(-1144100262))


            ' DataAccess.IsDirty chooses between two sets of follow-up statements: eight in this
            ' branch and seven in the other. Either set gains three more when CodeChars(1)
            ' matches. Both sets embed linkedId and FormLauncher.ColorSchemeIndex in their own
            ' fragments.
            If DataAccess.IsDirty Then
                statements.Add(CallerVerifier.GetString2(-1144691838) & linkedId.ToString & CallerVerifier.GetString2(-1144691503))
                statements.Add(CallerVerifier.GetString2(-1144354088) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144354208) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144353827) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144354043) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144691569))
                statements.Add(CallerVerifier.GetString2(-1144353437) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144691264))
                statements.Add(CallerVerifier.GetString2(-1143047996))
                statements.Add(CallerVerifier.GetString2(-1144691268))

                statements.Add(CallerVerifier.GetString2(-1143737853))
                statements.Add(CallerVerifier.GetString2(-1144690696))
                statements.Add(CallerVerifier.GetString2(-1144690260))

                If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                    statements.Add(CallerVerifier.GetString2(-1144689991))
                    ' PendingAmount is formatted by ToString, which uses the current culture, then
                    ' by NormalizeDecimalPoint, and is inserted twice into the same statement.
                    statements.Add(CallerVerifier.GetString2(-1144351023) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144351153) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144689907))
                    statements.Add(CallerVerifier.GetString2(-1144689642))
                End If
            Else
                statements.Add(CallerVerifier.GetString2(-1144688952) & linkedId.ToString & CallerVerifier.GetString2(-1144691503))
                ' Unlike the other branch, this statement also places a qualified path from
                ' DataAccess.BuildQualifiedPath between the index values.
                statements.Add(CallerVerifier.GetString2(-1144349287) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144348982) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144349090) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144348738) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144689093))
                statements.Add(CallerVerifier.GetString2(-1144353437) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144691264))
                statements.Add(CallerVerifier.GetString2(-1143775401))
                statements.Add(CallerVerifier.GetString2(-1144688608))
                statements.Add(CallerVerifier.GetString2(-1144688335))
                statements.Add(CallerVerifier.GetString2(-1143737328) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1143736994))


                If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                    statements.Add(CallerVerifier.GetString2(-1144687810))
                    statements.Add(CallerVerifier.GetString2(-1144297797) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297555) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144687143))
                    statements.Add(CallerVerifier.GetString2(-1144686860))
                End If
            End If

            ' Two statements are added per notice id, in list order, after all follow-up
            ' statements, so a list of n ids adds 2n statements.
            If lstNotices.Count > 0 Then
                For dtrRowa = 0 To lstNotices.Count - 1
                    statements.Add(CallerVerifier.GetString2(-1144686773) & ToIdText(lstNotices(dtrRowa)) & CallerVerifier.GetString2(-1144100262))
                    statements.Add(CallerVerifier.GetString2(-1144509247) & ToIdText(lstNotices(dtrRowa)) & CallerVerifier.GetString2(-1144686841))
                Next
            End If

            ' Everything is sent in one ExecuteSqlBatch call, with the header statement passed
            ' separately from the list. A result above 0 is treated as the new id. A result of 0
            ' or less shows the failure alert and returns 0 without touching the tables.
            dtrRowaa = DataAccess2.ExecuteSqlBatch(Nothing, strNoticaCreation, True, statements, 0, Nothing, String.Empty, Nothing, True)

            If dtrRowaa > 0 Then
                ' With bln set, ApplyReceivedQuantities adds the sent differences to the detail
                ' rows and performs the id append and the snapshot itself. Without it, only the id
                ' append and the snapshot below run, and the detail rows are left unchanged.
                If bln Then
                    ' Here the sent amounts are added to the column that ComputeLineDifferences
                    ' subtracts. For example, base 100 with 30 already added, plus 70 sent, gives
                    ' 100. The remainder is then 0, so ComputeLineDifferences unticks that row.
                    ApplyReceivedQuantities(dtbMain, dtbMainRows, dtbHeader, dtbDestines, dtrRowaa, CallerVerifier.GetString2(-1144745716))
                Else
                    dtbMain.Rows(0).BeginEdit()
                    ' The new id is appended to dtbMain's list column after a separator, or
                    ' becomes its only content when the column is empty. For "12" and new id 20,
                    ' the column then holds both ids.
                    If dtbMain.Rows(0)(CallerVerifier.GetString2(-1144204688)).ToString.Length > 0 Then
                        dtbMain.Rows(0)(CallerVerifier.GetString2(-1144204688)) = dtbMain.Rows(0)(CallerVerifier.GetString2(-1144204688)) & CallerVerifier.GetString2(-1144066343) & dtrRowaa.ToString
                    Else
                        dtbMain.Rows(0)(CallerVerifier.GetString2(-1144204688)) = dtrRowaa.ToString
                    End If
                    dtbMain.Rows(0).EndEdit()

                    ' SaveTableSnapshot picks its file from the id in this dtbMain column. Its
                    ' result is ignored, so a failed save still returns the new id.
                    SaveTableSnapshot(dtbMain, dtbMainRows, CInt(dtbMain.Rows(0)(CallerVerifier.GetString2(-1144226630))))
                End If
            Else
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143736651) & TranslationModule.Translate(CallerVerifier.GetString2(-1143736702)), 10000)
                Return 0
            End If

            Return dtrRowaa
        Catch ex As Exception
            ' An exception raised after ExecuteSqlBatch has returned also ends here with 0, for
            ' example while updating dtbMain, even though the batch was already sent.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143736651) & ex.Message.ToString, 10000)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Follows the same sequence as BuildAndRunBatchAlt step for step. It differs only in the
    ''' column passed to ApplyReceivedQuantities on success and in the prefix of its alert texts.
    ''' Keeping the two builders in step means editing both.
    ''' </summary>
    Private Shared Function BuildAndRunBatch(ByVal dtbMain As DataTable, ByVal dtbMainRows As DataTable, ByVal dtbHeader As DataTable, ByVal dtbDestines As DataTable, ByVal bln As Boolean) As Integer
        Dim dtrRow As DataRow, dtrRowa As Integer, dtrRowaa As Integer, strNoticaCreation As String, lstNotices As List(Of String)
        Dim strClosedText As String, strTxt As String, intFirst As Integer, intSecond As Integer

        Try
            ' The same gate as in BuildAndRunBatchAlt: the IsLicenseExceeded test applies only
            ' when SentinelValue equals 657893, and the CodeChars(6) test otherwise.
            If MainMenuHelper.SentinelValue = 657893 Then
                If ProcessingState.IsLicenseExceeded() Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143050730)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return 0
                End If
            ElseIf CStr(FormLauncher.CodeChars(6)) = CallerVerifier.GetString2(-1144099316) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143050079)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return 0
            End If

            ' Cleared for the same reason as in the other builder: the Shared list would otherwise
            ' still carry the previous batch's statements.
            statements.Clear()

            strClosedText = AppHelper.GetTodayShortDate()
            strTxt = AppHelper.GetTimeOfDayText()

            ' LoadAccountSettings must run before the statements that embed linkedId are added,
            ' because it resets linkedId and may resolve it.
            LoadAccountSettings(dtbHeader)
            If Not ValidateBatch(dtbHeader, dtbDestines) Then
                Return 0
            End If

            lstNotices = New List(Of String)
            If dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144204688)).ToString.Length > 0 Then lstNotices = dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144204688)).ToString.Split(","c).ToList

            ' The header statement layout matches the one in BuildAndRunBatchAlt fragment for
            ' fragment, including the one-character trim before its closing fragment.
            strNoticaCreation = CallerVerifier.GetString2(-1144692470)
            strNoticaCreation = strNoticaCreation & CallerVerifier.GetString2(-1143737905)
            strNoticaCreation = strNoticaCreation & CallerVerifier.GetString2(-1143737988)
            strNoticaCreation = strNoticaCreation & CallerVerifier.GetString2(-1144495455)
            strNoticaCreation = strNoticaCreation & ToIdText(dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144118778))) & CallerVerifier.GetString2(-1144066343) & ToIdText(dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144216835))) & CallerVerifier.GetString2(-1144066343) & ToIdText(dtbHeader.Rows(0)(CallerVerifier.GetString2(-1143775879))) & CallerVerifier.GetString2(-1144066343)
            strNoticaCreation = strNoticaCreation & CallerVerifier.GetString2(-1144691741) & DataAccess.LogFolderName & AppHelper.SwapDayMonthFormat(strClosedText) & DataAccess.LogFolderName & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(strTxt) & CallerVerifier.GetString2(-1144016215)

            strNoticaCreation = strNoticaCreation & ProcessingState.FormatCount(CInt(dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144853197))))
            strNoticaCreation = strNoticaCreation & ProcessingState.FormatCount(CInt(dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144396810))))
            strNoticaCreation = strNoticaCreation & ProcessingState.FormatCount(CInt(dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144149713))))
            strNoticaCreation = strNoticaCreation & ProcessingState.FormatCount(CInt(dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144226630))))
            strNoticaCreation = strNoticaCreation & ProcessingState.FormatCount(CInt(dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144397593))))

            strNoticaCreation = strNoticaCreation & ProcessingState.FormatText(CStr(dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144204765))))
            strNoticaCreation = strNoticaCreation & ProcessingState.FormatText(CStr(dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144204718))))
            strNoticaCreation = strNoticaCreation & ProcessingState.FormatText(CStr(dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144355584))))
            strNoticaCreation = strNoticaCreation & ProcessingState.FormatText(CStr(dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144355564))))

            ' As in the other builder, a zero header amount writes 0 instead of the paired id, and
            ' the id column is read only when its amount is non-zero.
            If dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144109908)) = 0 Then
                intFirst = 0
            Else
                intFirst = CInt(dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144112021)))
            End If
            strNoticaCreation = strNoticaCreation & ProcessingState.FormatCount(intFirst)
            If dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144109958)) = 0 Then
                intSecond = 0
            Else
                intSecond = CInt(dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144127272)))
            End If
            strNoticaCreation = strNoticaCreation & ProcessingState.FormatCount(intSecond)

            strNoticaCreation = strNoticaCreation & ProcessingState.FormatAmount(CDec(dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144109908))))
            strNoticaCreation = strNoticaCreation & ProcessingState.FormatAmount(CDec(dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144109958))))

            strNoticaCreation = strNoticaCreation & IIf(CBool(dtbHeader.Rows(0)(CallerVerifier.GetString2(-1144344265))), DataAccess.AppDataFolderName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144209865)

            strNoticaCreation = strNoticaCreation & ProcessingState.FormatText(ProcessingState.PrimaryRecord.bjvw)
            strNoticaCreation = strNoticaCreation.Substring(0, strNoticaCreation.Length - 1) & CallerVerifier.GetString2(-1144100262)

            Dim dcm1 As Decimal = 0.0@, dcm2 As Decimal = 0.0@, dcm3 As Decimal = 0.0@, dcm4 As Decimal = 0.0@
            Dim dcmY As Decimal = 0.0@
            ' Same row filter and per-step rounding chain as in BuildAndRunBatchAlt. Both builders
            ' send the same statement layout, so both chains must stay identical.
            For Each dtrRow In dtbDestines.Rows
                If dtrRow(CallerVerifier.GetString2(-1144258481)) = True And dtrRow(CallerVerifier.GetString2(-1143738504)) <> 0 Then
                    dcm1 = Math.Round(dtrRow(CallerVerifier.GetString2(-1143738504)) * dtrRow(CallerVerifier.GetString2(-1144212035)), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                    dcm2 = Math.Round(dcm1 * (dtrRow(CallerVerifier.GetString2(-1144123361)) / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                    dcm3 = Math.Round(dcm1 - dcm2, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                    dcm4 = Math.Round(dcm3 * (dtrRow(CallerVerifier.GetString2(-1144125052)) / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                    dcmY = Math.Round(dcm3 + dcm4, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)

                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143738109) & ToIdText(dtrRow(CallerVerifier.GetString2(-1144315611)))
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(CStr(dtrRow(CallerVerifier.GetString2(-1144123753)))) & CallerVerifier.GetString2(-1144101247)
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144066343) & ToIdText(dtrRow(CallerVerifier.GetString2(-1144212466)))
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(dtrRow(CallerVerifier.GetString2(-1144125052))))
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(dtrRow(CallerVerifier.GetString2(-1143738504))))
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(dcm4))
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(dtrRow(CallerVerifier.GetString2(-1144212035))))
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(dtrRow(CallerVerifier.GetString2(-1144212110))))
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(dcm1))
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(dcmY))
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(CStr(dtrRow(CallerVerifier.GetString2(-1144123118)))) & CallerVerifier.GetString2(-1144101247)
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(dtrRow(CallerVerifier.GetString2(-1144123361))))
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(dcm2))
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144066343) & IIf(dtrRow(CallerVerifier.GetString2(-1144747068)) = 0, CallerVerifier.GetString2(-1144224437), ToIdText(dtrRow(CallerVerifier.GetString2(-1144747068))))
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(dtrRow(CallerVerifier.GetString2(-1144746541))))
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144066343) & IIf(CBool(dtrRow(CallerVerifier.GetString2(-1144745687))), DataAccess.ExportFolderName, DataAccess.FalseText)
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(dtrRow(CallerVerifier.GetString2(-1144745651))))
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144066343) & ToIdText(dtrRow(CallerVerifier.GetString2(-1144746598)))
                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(dtrRow(CallerVerifier.GetString2(-1144746651))))

                    DataAccess.ControlTypeName = DataAccess.ControlTypeName & CallerVerifier.GetString2(-1144150650)

                    statements.Add(DataAccess.ControlTypeName)
                End If
            Next

            statements.Add(CallerVerifier.GetString2(-1144691715) & linkedId.ToString & CallerVerifier.GetString2(-1144100262))


            ' The choice between the two follow-up sets depends on DataAccess.IsDirty, as in the
            ' other builder, and is made after the linkedId statement has been added.
            If DataAccess.IsDirty Then
                statements.Add(CallerVerifier.GetString2(-1144691838) & linkedId.ToString & CallerVerifier.GetString2(-1144691503))
                statements.Add(CallerVerifier.GetString2(-1144354088) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144354208) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144353827) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144354043) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144691569))
                statements.Add(CallerVerifier.GetString2(-1144353437) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144691264))
                statements.Add(CallerVerifier.GetString2(-1143047996))
                statements.Add(CallerVerifier.GetString2(-1144691268))
                statements.Add(CallerVerifier.GetString2(-1143737853))
                statements.Add(CallerVerifier.GetString2(-1144690696))
                statements.Add(CallerVerifier.GetString2(-1144690260))

                If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                    statements.Add(CallerVerifier.GetString2(-1144689991))
                    statements.Add(CallerVerifier.GetString2(-1144351023) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144351153) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144689907))
                    statements.Add(CallerVerifier.GetString2(-1144689642))
                End If
            Else
                statements.Add(CallerVerifier.GetString2(-1144688952) & linkedId.ToString & CallerVerifier.GetString2(-1144691503))
                statements.Add(CallerVerifier.GetString2(-1144349287) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144348982) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144349090) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144348738) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144689093))
                statements.Add(CallerVerifier.GetString2(-1144353437) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144691264))
                statements.Add(CallerVerifier.GetString2(-1143775401))
                statements.Add(CallerVerifier.GetString2(-1144688608))
                statements.Add(CallerVerifier.GetString2(-1144688335))
                statements.Add(CallerVerifier.GetString2(-1143737328) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1143736994))

                If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                    statements.Add(CallerVerifier.GetString2(-1144687810))
                    statements.Add(CallerVerifier.GetString2(-1144297797) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297555) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144687143))
                    statements.Add(CallerVerifier.GetString2(-1144686860))
                End If
            End If

            ' Each notice id adds its pair of statements here. The ids are converted before
            ' sending, so a bad id stops the batch before anything reaches the database.
            If lstNotices.Count > 0 Then
                For dtrRowa = 0 To lstNotices.Count - 1
                    statements.Add(CallerVerifier.GetString2(-1144686773) & ToIdText(lstNotices(dtrRowa)) & CallerVerifier.GetString2(-1144100262))
                    statements.Add(CallerVerifier.GetString2(-1144509247) & ToIdText(lstNotices(dtrRowa)) & CallerVerifier.GetString2(-1144686841))
                Next
            End If

            dtrRowaa = DataAccess2.ExecuteSqlBatch(Nothing, strNoticaCreation, True, statements, 0, Nothing, String.Empty, Nothing, True)

            ' A positive result is handled as the new id, exactly as in BuildAndRunBatchAlt.
            If dtrRowaa > 0 Then
                If bln Then
                    ' Here the sent amounts are added to the column that ApplyRateAdjustments,
                    ' ApplyAmountDifferences and SumRows subtract from the base column. For
                    ' example, base 100 with 30 already added, plus 70 sent, leaves a remainder of
                    ' 0 for that row on the next ApplyRateAdjustments.
                    ApplyReceivedQuantities(dtbMain, dtbMainRows, dtbHeader, dtbDestines, dtrRowaa, CallerVerifier.GetString2(-1144746651))
                Else
                    dtbMain.Rows(0).BeginEdit()
                    If dtbMain.Rows(0)(CallerVerifier.GetString2(-1144204688)).ToString.Length > 0 Then
                        dtbMain.Rows(0)(CallerVerifier.GetString2(-1144204688)) = dtbMain.Rows(0)(CallerVerifier.GetString2(-1144204688)) & CallerVerifier.GetString2(-1144066343) & dtrRowaa.ToString
                    Else
                        dtbMain.Rows(0)(CallerVerifier.GetString2(-1144204688)) = dtrRowaa.ToString
                    End If
                    dtbMain.Rows(0).EndEdit()

                    SaveTableSnapshot(dtbMain, dtbMainRows, CInt(dtbMain.Rows(0)(CallerVerifier.GetString2(-1144226630))))
                End If
            Else
                ' The alert uses this builder's own prefix, which is how its messages can be told
                ' apart from those of BuildAndRunBatchAlt.
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143736755) & TranslationModule.Translate(CallerVerifier.GetString2(-1143736702)), 10000)
                Return 0
            End If

            Return dtrRowaa
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143736755) & ex.Message.ToString, 10000)
            Return 0
        Finally

        End Try

    End Function

    ''' <summary>
    ''' Sums, over rows whose tick column is True and whose strProperty value is above 0, that value
    ''' × scaling column ÷ base column. When strProperty is the difference column, its value is used
    ''' as is. For any other column, strPropertyDifference is subtracted first. Only the final sum
    ''' is rounded to 2 places, and any exception returns 0.
    ''' </summary>
    Public Shared Function ComputeWeightedTotal(ByVal dtbMain As DataTable, ByVal strProperty As String, ByVal strPropertyDifference As String) As Decimal
        Try
            Dim dcm As Decimal = 0.0@
            Dim dtr As DataRow

            For Each dtr In dtbMain.Rows
                If dtr(CallerVerifier.GetString2(-1144258481)) = True And dtr(strProperty) > 0 Then
                    If strProperty = CallerVerifier.GetString2(-1143738504) Then
                        ' A row with difference 30, scaling value 500 and base 100 adds 30 × 500 ÷
                        ' 100 = 150; three such rows give 450.00.
                        dcm = dcm + dtr(strProperty) * dtr(CallerVerifier.GetString2(-1144113078)) / dtr(CallerVerifier.GetString2(-1144126548))
                    Else
                        ' When strProperty is the base column itself, the filter above requires
                        ' the divisor to be above 0. For example, base 100, subtracted column 30
                        ' and scaling 500 add 70 × 500 ÷ 100 = 350.
                        dcm = dcm + (dtr(strProperty) - dtr(strPropertyDifference)) * dtr(CallerVerifier.GetString2(-1144113078)) / dtr(CallerVerifier.GetString2(-1144126548))
                    End If
                End If
            Next

            ComputeWeightedTotal = Math.Round(dcm, 2, MidpointRounding.AwayFromZero)
        Catch ex As Exception
            ComputeWeightedTotal = 0.0@
        End Try

    End Function

    ''' <summary>
    ''' For every ticked destination row, it adds that row's difference to column strSeira of each
    ''' detail row with the same id. It then recomputes dtbMain's amount, appends lCreatedNoticaID,
    ''' saves the snapshot and reloads totals from that file. Every destination row is compared with
    ''' every detail row, so duplicate ids each receive the addition. Exceptions are swallowed,
    ''' which can leave only some rows updated.
    ''' </summary>
    Private Shared Sub ApplyReceivedQuantities(ByVal dtbMain As DataTable, ByVal dtbMainRows As DataTable, ByVal dtbHeader As DataTable, ByVal dtbDestines As DataTable, ByVal lCreatedNoticaID As Integer, ByVal strSeira As String)
        Try
            Dim dtrRow As DataRow, dtrMainRow As DataRow, strFullName As String

            For Each dtrRow In dtbDestines.Rows
                If dtrRow(CallerVerifier.GetString2(-1144258481)) = True Then
                    For Each dtrMainRow In dtbMainRows.Rows
                        If dtrRow(CallerVerifier.GetString2(-1144101327)) = dtrMainRow(CallerVerifier.GetString2(-1144101327)) Then
                            dtrMainRow.BeginEdit()
                            dtrMainRow(strSeira) = dtrMainRow(strSeira) + dtrRow(CallerVerifier.GetString2(-1143738504))
                            dtrMainRow.EndEdit()
                        End If
                    Next
                End If
            Next

            dtbMain.Rows(0).BeginEdit()
            ' The amount is recomputed from the updated detail rows as the weighted remainder over
            ' ticked rows. Rows without a True tick add nothing, and a detail table lacking the
            ' tick column gives 0.
            dtbMain.Rows(0)(CallerVerifier.GetString2(-1144109908)) = ComputeWeightedTotal(dtbMainRows, CallerVerifier.GetString2(-1144126548), CallerVerifier.GetString2(-1144746651))
            If dtbMain.Rows(0)(CallerVerifier.GetString2(-1144204688)).ToString.Length > 0 Then
                dtbMain.Rows(0)(CallerVerifier.GetString2(-1144204688)) = dtbMain.Rows(0)(CallerVerifier.GetString2(-1144204688)) & CallerVerifier.GetString2(-1144066343) & lCreatedNoticaID.ToString
            Else
                dtbMain.Rows(0)(CallerVerifier.GetString2(-1144204688)) = lCreatedNoticaID.ToString
            End If
            dtbMain.Rows(0).EndEdit()

            SaveTableSnapshot(dtbMain, dtbMainRows, CInt(dtbMain.Rows(0)(CallerVerifier.GetString2(-1144226630))))

            ' The file path is looked up again through KeepLatestFile after SaveTableSnapshot has
            ' written, so SaveFileTotals reads the file as it stands after the save.
            strFullName = AppHelper.CombinePathSegments(MainMenuHelper.LastQuery, ProcessingState.KeepLatestFile(CInt(dtbMain.Rows(0)(CallerVerifier.GetString2(-1144226630)))))
            SaveFileTotals(strFullName, CInt(dtbMain.Rows(0)(CallerVerifier.GetString2(-1144226630))))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Writes dtbMain, and dtbDetails when given, as one XML dataset under
    ''' MainMenuHelper.LastQuery. It either replaces the latest file for lMainID or creates one
    ''' named by BuildStatementName. It returns True on success; any exception shows an alert for
    ''' 4000 ms and returns False.
    ''' </summary>
    Public Shared Function SaveTableSnapshot(ByVal dtbMain As DataTable, ByVal dtbDetails As DataTable, ByVal lMainID As Integer) As Boolean
        Try
            Dim dtsDataSet As New DataSet
            Dim strFullName As String

            dtsDataSet = New DataSet
            ' The copy is taken before FillNullColumnsWithDefaults is called on the live first
            ' row, so whatever that call changes is not in the saved file.
            dtsDataSet.Tables.Add(dtbMain.Copy)

            DataAccess.FillNullColumnsWithDefaults(dtbMain.Rows(0), False)

            If Not dtbDetails Is Nothing Then dtsDataSet.Tables.Add(dtbDetails.Copy)

            strFullName = AppHelper.CombinePathSegments(MainMenuHelper.LastQuery, ProcessingState.KeepLatestFile(lMainID))

            ' When the combined path is empty, a new name from BuildStatementName is used.
            ' Otherwise, the existing file is deleted and rewritten under the same name, and that
            ' name is then passed to RenameAndGetName.
            If strFullName.Length = 0 Then
                strFullName = ProcessingState.BuildStatementName(lMainID, CallerVerifier.GetString2(-1144099316), 1)
                AppHelper.SaveDataSetAsXml(dtsDataSet, strFullName, False)
            Else
                AppHost.FileSystemHelper.FileSystem.DeleteFile(strFullName)
                AppHelper.SaveDataSetAsXml(dtsDataSet, strFullName, False)
                strFullName = ProcessingState.RenameAndGetName(strFullName, False)
            End If

            SaveTableSnapshot = True
        Catch ex As Exception
            GridHelper.ShowAlertIfEnabled(ex.Message.ToString, 4000)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Refills the tick and difference columns on dtbDestines itself and returns a copy, so the
    ''' caller's table changes too. Each row's remainder is the base column minus the subtracted
    ''' column, and rows with remainder 0 are left as the fresh columns set them. Without an
    ''' exclusion list, every non-zero remainder is taken whole. With a list, a matching entry caps
    ''' the remainder, and non-zero rows not in the list are unticked.
    ''' </summary>
    Public Shared Function ApplyRateAdjustments(ByVal dtbDestines As DataTable, ByVal notIncludedDestines As List(Of String), ByVal includedDestines As List(Of String)) As DataTable
        Dim dtrRow As DataRow, dcm As Decimal

        Try
            ' Removing and re-adding the two columns discards any values left by an earlier call
            ' or by one of the sibling methods.
            If dtbDestines.Columns.Contains(CallerVerifier.GetString2(-1144258481)) Then dtbDestines.Columns.Remove(CallerVerifier.GetString2(-1144258481))
            If dtbDestines.Columns.Contains(CallerVerifier.GetString2(-1143738504)) Then dtbDestines.Columns.Remove(CallerVerifier.GetString2(-1143738504))

            DataAccess.AddBoolColumn(dtbDestines, CallerVerifier.GetString2(-1144258481), True, 0, False)
            DataAccess.AddDecimalColumn(dtbDestines, CallerVerifier.GetString2(-1143738504), True, String.Empty, 0D, -1)

            For Each dtrRow In dtbDestines.Rows
                dcm = dtrRow(CallerVerifier.GetString2(-1144126548)) - dtrRow(CallerVerifier.GetString2(-1144746651))

                If dcm <> 0.0@ Then
                    dtrRow.BeginEdit()

                    If notIncludedDestines Is Nothing Then
                        dtrRow(CallerVerifier.GetString2(-1143738504)) = dcm
                    ElseIf notIncludedDestines.Count = 0 Then
                        dtrRow(CallerVerifier.GetString2(-1143738504)) = dcm
                    Else
                        ' The two lists are read as parallel lists: the id's position in
                        ' notIncludedDestines selects the text at the same position in
                        ' includedDestines. A shorter second list throws, and the function then
                        ' returns Nothing.
                        Dim index As Integer = notIncludedDestines.IndexOf(CStr(dtrRow(CallerVerifier.GetString2(-1144101327))))

                        If index > -1 Then
                            ' Points are replaced by commas before Convert.ToDecimal, which parses
                            ' with the current culture. The text "12.5" becomes "12,5" and reads
                            ' as 12.5 only where the comma is the decimal separator.
                            Dim netWeight As Decimal = Convert.ToDecimal(includedDestines(index).Replace("."c, ","c))

                            ' The smaller of the two values is used: remainder 40 with listed
                            ' value 25 gives 25, while listed value 50 gives 40.
                            If netWeight > dcm Then
                                dtrRow(CallerVerifier.GetString2(-1143738504)) = dcm
                            Else
                                dtrRow(CallerVerifier.GetString2(-1143738504)) = netWeight
                            End If
                        Else
                            dtrRow(CallerVerifier.GetString2(-1144258481)) = False
                        End If
                    End If

                    dtrRow.EndEdit()
                End If
            Next

            ApplyRateAdjustments = dtbDestines.Copy
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Resets the columns the same way as ApplyRateAdjustments, but subtracts a different column
    ''' and uses no lists. A non-zero remainder is written, and a zero remainder unticks the row.
    ''' The caller's table is changed in place and a copy is returned; an exception returns Nothing.
    ''' </summary>
    Public Shared Function ComputeDifferences(ByVal dtbDestines As DataTable) As DataTable
        Dim dtrRow As DataRow, dcm As Decimal

        Try
            If dtbDestines.Columns.Contains(CallerVerifier.GetString2(-1144258481)) Then dtbDestines.Columns.Remove(CallerVerifier.GetString2(-1144258481))
            If dtbDestines.Columns.Contains(CallerVerifier.GetString2(-1143738504)) Then dtbDestines.Columns.Remove(CallerVerifier.GetString2(-1143738504))

            DataAccess.AddBoolColumn(dtbDestines, CallerVerifier.GetString2(-1144258481), True, 0, False)
            DataAccess.AddDecimalColumn(dtbDestines, CallerVerifier.GetString2(-1143738504), True, String.Empty, 0D, -1)

            For Each dtrRow In dtbDestines.Rows
                dcm = dtrRow(CallerVerifier.GetString2(-1144126548)) - dtrRow(CallerVerifier.GetString2(-1144746541))

                dtrRow.BeginEdit()

                If dcm <> 0.0@ Then
                    dtrRow(CallerVerifier.GetString2(-1143738504)) = dcm
                Else
                    dtrRow(CallerVerifier.GetString2(-1144258481)) = False
                End If

                dtrRow.EndEdit()
            Next

            ComputeDifferences = dtbDestines.Copy
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Identical to ComputeDifferences except for the subtracted column, which is the one that
    ''' BuildAndRunBatchAlt's ApplyReceivedQuantities call adds to. Rows whose remainder has reached
    ''' 0 after a sent batch become unticked.
    ''' </summary>
    Public Shared Function ComputeLineDifferences(ByVal dtbDestines As DataTable) As DataTable
        Dim dtrRow As DataRow, dcm As Decimal

        Try
            If dtbDestines.Columns.Contains(CallerVerifier.GetString2(-1144258481)) Then dtbDestines.Columns.Remove(CallerVerifier.GetString2(-1144258481))
            If dtbDestines.Columns.Contains(CallerVerifier.GetString2(-1143738504)) Then dtbDestines.Columns.Remove(CallerVerifier.GetString2(-1143738504))

            DataAccess.AddBoolColumn(dtbDestines, CallerVerifier.GetString2(-1144258481), True, 0, False)
            DataAccess.AddDecimalColumn(dtbDestines, CallerVerifier.GetString2(-1143738504), True, String.Empty, 0D, -1)

            For Each dtrRow In dtbDestines.Rows
                dcm = dtrRow(CallerVerifier.GetString2(-1144126548)) - dtrRow(CallerVerifier.GetString2(-1144745716))

                dtrRow.BeginEdit()

                If dcm <> 0.0@ Then
                    dtrRow(CallerVerifier.GetString2(-1143738504)) = dcm
                Else
                    dtrRow(CallerVerifier.GetString2(-1144258481)) = False
                End If

                dtrRow.EndEdit()
            Next

            ComputeLineDifferences = dtbDestines.Copy
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads a dataset written with its schema, takes the detail table by name, fills the
    ''' difference column with each row's full remainder and returns the weighted total. A missing
    ''' table makes Tables(name) return Nothing and the Copy call throw, so the result is 0, as it
    ''' is for any other failure.
    ''' </summary>
    Public Shared Function ReadTotalFromXml(ByVal strPathFile As String) As Decimal
        Try
            Dim dtsDataSet As New DataSet
            dtsDataSet = New DataSet()
            dtsDataSet.ReadXml(strPathFile, XmlReadMode.ReadSchema)

            Dim dtbDestines As DataTable = dtsDataSet.Tables(CallerVerifier.GetString2(-1144746991)).Copy
            ' No lists are passed, so every non-zero remainder is used whole. ApplyRateAdjustments
            ' works on a copy here, leaving dtbDestines itself untouched.
            Dim dtbDestinesFinal As DataTable = ApplyRateAdjustments(dtbDestines.Copy, Nothing, Nothing)
            ReadTotalFromXml = ComputeWeightedTotal(dtbDestinesFinal, CallerVerifier.GetString2(-1143738504), CallerVerifier.GetString2(-1144746651))
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Rows.Find needs a primary key on dtbMain. Without one it throws and the function returns
    ''' False, the same result as an id that is not found.
    ''' </summary>
    Public Shared Function UpdateRowInt(ByVal dtbMain As DataTable, ByVal strProperty As String, ByVal lID As Integer, ByVal lValue As Integer) As Boolean
        Dim dtrRow As DataRow

        Try
            dtrRow = dtbMain.Rows.Find(lID)
            If dtrRow Is Nothing Then Return False

            dtrRow.BeginEdit()
            dtrRow(strProperty) = lValue
            dtrRow.EndEdit()

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Uses the same lookup and result rules as UpdateRowInt, writing a Decimal instead.
    ''' </summary>
    Public Shared Function UpdateRowDecimal(ByVal dtbMain As DataTable, ByVal strProperty As String, ByVal lID As Integer, ByVal dcmValue As Decimal) As Boolean
        Dim dtrRow As DataRow

        Try
            dtrRow = dtbMain.Rows.Find(lID)
            If dtrRow Is Nothing Then Return False

            dtrRow.BeginEdit()
            dtrRow(strProperty) = dcmValue
            dtrRow.EndEdit()

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes four totals into the row found by lID within one edit. The last value is written only
    ''' when it is above 0, so passing 0 keeps whatever that column already holds.
    ''' </summary>
    Public Shared Function UpdateRowValues(ByVal dtbMain As DataTable, ByVal lID As Integer, ByVal dcmTotalWeight As Decimal, ByVal dcmTotalBoxes As Decimal, ByVal lTotalPallets As Integer, ByVal dcmTotalNotTransformableRemedy As Decimal, ByVal lInvoiceID As Integer) As Boolean
        Dim dtrRow As DataRow

        Try
            dtrRow = dtbMain.Rows.Find(lID)
            If dtrRow Is Nothing Then Return False

            dtrRow.BeginEdit()
            dtrRow(CallerVerifier.GetString2(-1144926059)) = dcmTotalWeight
            dtrRow(CallerVerifier.GetString2(-1144357670)) = dcmTotalBoxes
            dtrRow(CallerVerifier.GetString2(-1143074408)) = lTotalPallets
            dtrRow(CallerVerifier.GetString2(-1143074445)) = dcmTotalNotTransformableRemedy
            If lInvoiceID > 0 Then dtrRow(CallerVerifier.GetString2(-1144854105)) = lInvoiceID
            dtrRow.EndEdit()

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when the row exists and this column is above 0. A missing row or any
    ''' exception gives False.
    ''' </summary>
    Public Shared Function HasPositiveAmount(ByVal dtbMain As DataTable, ByVal lID As Integer) As Boolean
        Dim dtrRow As DataRow

        Try
            dtrRow = dtbMain.Rows.Find(lID)
            If dtrRow Is Nothing Then Return False

            If dtrRow(CallerVerifier.GetString2(-1144357670)) > 0 Then Return True Else Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sums the detail rows with SumRows and stores the four totals on the CategoriesTable row for
    ''' lMainID. Passing 0 as the last value leaves that row's link column as it is. Exceptions are
    ''' swallowed.
    ''' </summary>
    Public Shared Sub SaveRowTotals(ByVal dtbProto As DataTable, ByVal lMainID As Integer)
        Dim dcmW As Decimal, dcmQ As Decimal, lCounter As Integer, dcmQITitl As Decimal

        Try
            SumRows(dtbProto, dcmW, dcmQ, lCounter, dcmQITitl)
            UpdateRowValues(ServiceRegistry.GetMainForm2().CategoriesTable, lMainID, dcmW, dcmQ, lCounter, dcmQITitl, 0)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns its results only through the ByRef arguments; the function's own return value is
    ''' never assigned, so it is 0. Over all rows, with no tick filter and no rounding, it sums the
    ''' scaling column, counts the rows, sums the base column, and sums (base − subtracted) ×
    ''' scaling ÷ base.
    ''' </summary>
    Public Shared Function SumRows(ByVal dtbProto As DataTable, ByRef dcmW As Decimal, ByRef dcmQ As Decimal, ByRef lCounter As Integer, ByRef dcmQITitl As Decimal) As Decimal
        Dim dtrRow As DataRow, lCounterY As Integer
        Dim dcmWY As Decimal
        Dim dcmQY As Decimal
        Dim dcmQIY As Decimal
        dcmWY = 0.0@
        dcmQY = 0.0@
        lCounterY = 0
        dcmQIY = 0.0@

        Try
            For Each dtrRow In dtbProto.Rows
                dcmWY = dcmWY + dtrRow(CallerVerifier.GetString2(-1144113078))
                lCounterY = lCounterY + 1
                dcmQIY = dcmQIY + dtrRow(CallerVerifier.GetString2(-1144126548))
                ' A row with base 100, subtracted 30 and scaling 500 adds 500, 1, 100 and 350 to
                ' the four running values.
                dcmQY = dcmQY + (dtrRow(CallerVerifier.GetString2(-1144126548)) - dtrRow(CallerVerifier.GetString2(-1144746651))) * dtrRow(CallerVerifier.GetString2(-1144113078)) / dtrRow(CallerVerifier.GetString2(-1144126548))
            Next

            ' The results are built in locals and copied to the ByRef arguments only after the
            ' whole loop has finished.
            dcmW = dcmWY
            dcmQ = dcmQY
            lCounter = lCounterY
            dcmQITitl = dcmQIY
        Catch ex As Exception
            dcmW = 0.0@
            dcmQY = 0.0@
            lCounter = 0
            dcmQITitl = 0.0@
        End Try

    End Function

    ''' <summary>
    ''' Sums one column over all rows, with no tick filter, and rounds to 2 places away from zero;
    ''' Nothing gives 0. SaveDataSetXml embeds this total in the file name.
    ''' </summary>
    Public Shared Function SumAmounts(ByVal dtbMain As DataTable) As Decimal
        Try
            If dtbMain Is Nothing Then Return 0.0@

            Dim dcm As Decimal = 0.0@
            Dim dtr As DataRow

            For Each dtr In dtbMain.Rows
                dcm = dcm + dtr(CallerVerifier.GetString2(-1144113078))
            Next

            Return Math.Round(dcm, 2, MidpointRounding.AwayFromZero)
        Catch ex As Exception
            Return 0.0@
        End Try
    End Function

    ''' <summary>
    ''' Zeros five columns of dtbDecor's first row, then sums three columns of dtbDecorsv into the
    ''' first three. The fourth becomes first minus second, the fifth becomes fourth plus third, and
    ''' the fifth is copied into the amount column. The edit opens before the Try and closes in
    ''' Finally, so an early exit or an exception still ends it.
    ''' </summary>
    Public Shared Sub RecalculateTotals(ByVal dtbDecor As DataTable, ByVal dtbDecorsv As DataTable)
        dtbDecor.Rows(0).BeginEdit()
        Try
            dtbDecor.Rows(0)(CallerVerifier.GetString2(-1143775928)) = 0
            dtbDecor.Rows(0)(CallerVerifier.GetString2(-1143775905)) = 0
            dtbDecor.Rows(0)(CallerVerifier.GetString2(-1143775951)) = 0
            dtbDecor.Rows(0)(CallerVerifier.GetString2(-1143775954)) = 0
            dtbDecor.Rows(0)(CallerVerifier.GetString2(-1144939980)) = 0

            ' With no detail table, the five columns stay at 0.
            If dtbDecorsv Is Nothing Then Exit Sub

            Dim dtrAdd As DataRow

            For Each dtrAdd In dtbDecorsv.Rows
                dtbDecor.Rows(0)(CallerVerifier.GetString2(-1143775928)) = dtbDecor.Rows(0)(CallerVerifier.GetString2(-1143775928)) + dtrAdd(CallerVerifier.GetString2(-1144010416))
                dtbDecor.Rows(0)(CallerVerifier.GetString2(-1143775905)) = dtbDecor.Rows(0)(CallerVerifier.GetString2(-1143775905)) + dtrAdd(CallerVerifier.GetString2(-1144122903))
                dtbDecor.Rows(0)(CallerVerifier.GetString2(-1143775951)) = dtbDecor.Rows(0)(CallerVerifier.GetString2(-1143775951)) + dtrAdd(CallerVerifier.GetString2(-1144110079))
            Next

            ' FormLauncher.ColorSchemeIndex supplies the number of decimal places. With sums of
            ' 200, 20 and 48, the fourth column becomes 200 − 20 = 180 and the fifth becomes 180 +
            ' 48 = 228, which is also copied to the amount column.
            dtbDecor.Rows(0)(CallerVerifier.GetString2(-1143775954)) = Math.Round(dtbDecor.Rows(0)(CallerVerifier.GetString2(-1143775928)) - dtbDecor.Rows(0)(CallerVerifier.GetString2(-1143775905)), FormLauncher.ColorSchemeIndex, MidpointRounding.AwayFromZero)
            dtbDecor.Rows(0)(CallerVerifier.GetString2(-1144939980)) = Math.Round(dtbDecor.Rows(0)(CallerVerifier.GetString2(-1143775954)) + dtbDecor.Rows(0)(CallerVerifier.GetString2(-1143775951)), FormLauncher.ColorSchemeIndex, MidpointRounding.AwayFromZero)
            dtbDecor.Rows(0)(CallerVerifier.GetString2(-1144109908)) = dtbDecor.Rows(0)(CallerVerifier.GetString2(-1144939980))
        Catch ex As Exception

        Finally
            dtbDecor.Rows(0).EndEdit()
        End Try
    End Sub

    ''' <summary>
    ''' Reads totals from the XML file and stores them on the CategoriesTable row for lMainID. The
    ''' lIsPallet value from ReadFileTotals is passed in UpdateRowValues' last position, so it is
    ''' written only when above 0. The preset 0 leaves that column as it is.
    ''' </summary>
    Public Shared Sub SaveFileTotals(ByVal strPathFile As String, ByVal lMainID As Integer)
        Dim lTotalPallets As Integer, lIsPalletB As Integer
        Dim dcmTotalWeightF As Decimal, dcmTotalBoxesF As Decimal
        Try
            lTotalPallets = 0
            Dim dcmTotalRemedyF As Decimal = 0.0@
            lIsPalletB = 0
            ReadFileTotals(strPathFile, dcmTotalWeightF, dcmTotalBoxesF, lTotalPallets, dcmTotalRemedyF, lIsPalletB)
            UpdateRowValues(ServiceRegistry.GetMainForm2().CategoriesTable, lMainID, dcmTotalWeightF, dcmTotalBoxesF, lTotalPallets, dcmTotalRemedyF, lIsPalletB)
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " Private Functions"


    ''' <summary>
    ''' Reads the dataset with its schema, takes lIsPallet from the first row of one table, and gets
    ''' the sums from another table through SumRows. The inner Try lets a missing table, row or
    ''' column leave lIsPallet as the caller set it without abandoning the sums. The return value is
    ''' never assigned, so it is 0.
    ''' </summary>
    Public Shared Function ReadFileTotals(ByVal strPathFile As String, ByRef dcmW As Decimal, ByRef dcmQ As Decimal, ByRef lCounter As Integer, ByRef dcmQI As Decimal, ByRef lIsPallet As Integer) As Decimal
        Try
            Dim dtsDataSet As New DataSet
            dtsDataSet = New DataSet()
            dtsDataSet.ReadXml(strPathFile, XmlReadMode.ReadSchema)

            Try
                lIsPallet = dtsDataSet.Tables(CallerVerifier.GetString2(-1144747002)).Rows(0)(CallerVerifier.GetString2(-1144396810))
            Catch ex As Exception
            End Try

            Dim dtbProto As DataTable

            ' A missing detail table passes Nothing to SumRows, whose For Each then throws and is
            ' caught inside SumRows.
            If dtsDataSet.Tables(CallerVerifier.GetString2(-1144746991)) Is Nothing Then dtbProto = Nothing Else dtbProto = dtsDataSet.Tables(CallerVerifier.GetString2(-1144746991)).Copy
            SumRows(dtbProto, dcmW, dcmQ, lCounter, dcmQI)
        Catch ex As Exception
            dcmW = 0.0@
            dcmQ = 0.0@
            lCounter = 0
            dcmQI = 0.0@
        End Try

    End Function

    ''' <summary>
    ''' Reads the current number with a scalar query, then runs a second statement, passing 30 as
    ''' its last argument. It returns the number read plus one, so the result comes from the value
    ''' as it was before the second statement ran. The Long is narrowed to Integer on return, and
    ''' any exception, including an overflow there, returns 0.
    ''' </summary>
    Public Shared Function NextSequenceNumber() As Integer
        Dim lNewKeyM As Long, strSql As String, strNewKeyM As String, lResult As Integer

        Try
            lNewKeyM = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143736742))
            strSql = CallerVerifier.GetString2(-1143736815)
            strNewKeyM = String.Empty
            lResult = 0
            DataAccess2.ExecuteNonQueryWithProgress(strSql, strNewKeyM, lResult, 30)
            NextSequenceNumber = lNewKeyM + 1
        Catch ex As Exception
            NextSequenceNumber = 0
        End Try

    End Function

    ''' <summary>
    ''' Uses the same read-then-run pattern as NextSequenceNumber with its own pair of statements; 0
    ''' again means failure.
    ''' </summary>
    Public Shared Function NextBatchNumber() As Integer
        Dim lNewKeyM As Long, strSql As String, strNewKeyM As String, lResult As Integer

        Try
            lNewKeyM = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143736439))
            strSql = CallerVerifier.GetString2(-1143736508)
            strNewKeyM = String.Empty
            lResult = 0
            DataAccess2.ExecuteNonQueryWithProgress(strSql, strNewKeyM, lResult, 30)
            NextBatchNumber = lNewKeyM + 1
        Catch ex As Exception
            NextBatchNumber = 0
        End Try
    End Function

    ''' <summary>
    ''' Lists the files in MainMenuHelper.LastQuery that match a fixed pattern and stores their full
    ''' paths in AvailableFiles. A missing folder shows a message and leaves the list empty. Other
    ''' exceptions are swallowed, keeping whatever was added so far. GetFiles promises no particular
    ''' order.
    ''' </summary>
    Public Shared Sub LoadAvailableFiles()
        Dim dirInfo As DirectoryInfo = Nothing, flinfo As FileInfo() = Nothing, fInfo As FileInfo
        Try
            AvailableFiles.Clear()

            dirInfo = New DirectoryInfo(MainMenuHelper.LastQuery)

            If dirInfo.Exists = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144191210)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            flinfo = dirInfo.GetFiles(CallerVerifier.GetString2(-1143736118))

            For Each fInfo In flinfo
                AvailableFiles.Add(AppHelper.CombinePathSegments(MainMenuHelper.LastQuery, fInfo.Name))
            Next
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Finds the UnitsTable row by primary key and returns one text column. A missing row returns
    ''' an empty string, and so does a DBNull value, because CStr throws on it and the Catch handles
    ''' it.
    ''' </summary>
    Public Shared Function GetCustomerName(ByVal lMainID As Integer) As String
        Try
            Dim dtrRow As DataRow

            dtrRow = ServiceRegistry.GetMainForm2().UnitsTable.Rows.Find(lMainID)
            If dtrRow Is Nothing Then Return String.Empty

            Return CStr(dtrRow(CallerVerifier.GetString2(-1144216597)))
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Uses the same lookup pattern as GetCustomerName, reading another column from
    ''' CategoriesTable.
    ''' </summary>
    Public Shared Function GetSupplierName(ByVal lMainID As Integer) As String
        Dim dtrRow As DataRow

        Try
            dtrRow = ServiceRegistry.GetMainForm2().CategoriesTable.Rows.Find(lMainID)
            If dtrRow Is Nothing Then Return String.Empty

            Return CStr(dtrRow(CallerVerifier.GetString2(-1144859866)))
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Uses the same pattern on TaxesTable; a missing row or any exception gives an empty string.
    ''' </summary>
    Public Shared Function GetPeriodName(ByVal lMainID As Integer) As String
        Dim dtrRow As DataRow

        Try
            dtrRow = ServiceRegistry.GetMainForm2().TaxesTable.Rows.Find(lMainID)
            If dtrRow Is Nothing Then Return String.Empty

            Return CStr(dtrRow(CallerVerifier.GetString2(-1144246894)))
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Uses the same pattern on CurrenciesTable; BuildReportTable calls it once for each detail
    ''' row.
    ''' </summary>
    Public Shared Function GetProjectName(ByVal lMainID As Integer) As String
        Dim dtrRow As DataRow

        Try
            dtrRow = ServiceRegistry.GetMainForm2().CurrenciesTable.Rows.Find(lMainID)
            If dtrRow Is Nothing Then Return String.Empty

            Return CStr(dtrRow(CallerVerifier.GetString2(-1144122413)))
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' GetStatusName, GetStatusCode and GetStatusId all read the same SuppliersTable row.
    ''' BuildReportTable calls GetStatusName and GetStatusId for each row, so each row costs two
    ''' lookups.
    ''' </summary>
    Public Shared Function GetStatusName(ByVal lMainID As Integer) As String
        Dim dtrRow As DataRow

        Try
            dtrRow = ServiceRegistry.GetMainForm2().SuppliersTable.Rows.Find(lMainID)
            If dtrRow Is Nothing Then Return String.Empty

            Return CStr(dtrRow(CallerVerifier.GetString2(-1143020910)))
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    Public Shared Function GetStatusCode(ByVal lMainID As Integer) As String
        Dim dtrRow As DataRow

        Try
            dtrRow = ServiceRegistry.GetMainForm2().SuppliersTable.Rows.Find(lMainID)
            If dtrRow Is Nothing Then Return String.Empty

            Return CStr(dtrRow(CallerVerifier.GetString2(-1144295887)))
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Returns 0 for a missing row or on any exception, and a caller cannot tell that apart from a
    ''' stored 0.
    ''' </summary>
    Public Shared Function GetStatusId(ByVal lMainID As Integer) As Integer
        Dim dtrRow As DataRow

        Try
            dtrRow = ServiceRegistry.GetMainForm2().SuppliersTable.Rows.Find(lMainID)
            If dtrRow Is Nothing Then Return 0

            Return CInt(dtrRow(CallerVerifier.GetString2(-1143736097)))
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Follows the link stored in the CategoriesTable row to a UnitsTable row and reports its id
    ''' and text column through the ByRef arguments. Both outputs are assigned only when both rows
    ''' are found; otherwise they keep the caller's values, so callers should preset them.
    ''' </summary>
    Public Shared Sub FindCustomerForAccount(ByVal lMainID As Integer, ByRef lProyliesID As Integer, ByRef strProyliesKwdikas As String)
        Dim dtrRow As DataRow, dtrProylieseis As DataRow

        Try
            dtrRow = ServiceRegistry.GetMainForm2().CategoriesTable.Rows.Find(lMainID)
            If dtrRow Is Nothing Then Exit Sub

            dtrProylieseis = ServiceRegistry.GetMainForm2().UnitsTable.Rows.Find(dtrRow(CallerVerifier.GetString2(-1144854105)))
            If dtrProylieseis Is Nothing Then Exit Sub

            lProyliesID = CInt(dtrRow(CallerVerifier.GetString2(-1144854105)))
            strProyliesKwdikas = CStr(dtrProylieseis(CallerVerifier.GetString2(-1144216597)))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Writes the link id into the CategoriesTable row, or DBNull when lProyliesID is 0. After an
    ''' exception, control falls through the empty Catch to the end of the function, which then
    ''' returns False, the Boolean default.
    ''' </summary>
    Public Shared Function SetAccountLink(ByVal lMainID As Integer, ByVal lProyliesID As Integer) As Boolean
        Dim dtrRow As DataRow

        Try
            dtrRow = ServiceRegistry.GetMainForm2().CategoriesTable.Rows.Find(lMainID)
            If dtrRow Is Nothing Then Return False

            dtrRow.BeginEdit()

            If lProyliesID = 0 Then dtrRow(CallerVerifier.GetString2(-1144854105)) = DBNull.Value Else dtrRow(CallerVerifier.GetString2(-1144854105)) = lProyliesID

            dtrRow.EndEdit()

            Return True
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Counts the CategoriesTable rows whose status column is 3, 4 or 5. If anything throws, 40 is
    ''' returned in place of a count, and CheckRecordLimit then compares that value with the limit.
    ''' </summary>
    Public Shared Function CountActiveRecords() As Integer
        Dim dtrRow As DataRow, intCounter As Integer

        Try
            intCounter = 0
            For Each dtrRow In ServiceRegistry.GetMainForm2().CategoriesTable.Rows
                If dtrRow(CallerVerifier.GetString2(-1144058722)) = 3 Or dtrRow(CallerVerifier.GetString2(-1144058722)) = 4 Or dtrRow(CallerVerifier.GetString2(-1144058722)) = 5 Then intCounter = intCounter + 1
            Next

            Return intCounter
        Catch ex As Exception
            Return 40
        End Try
    End Function

    ''' <summary>
    ''' Returns the latest file for lMainID after three checks, each of which shows a message and
    ''' returns an empty string on failure. The id must be non-zero, the file must exist, and the
    ''' flag that ExtractFlag reads from the name must be in FileNamesToPrintName. With bln set, the
    ''' name returned is the one RenameAndGetName gives back.
    ''' </summary>
    Public Shared Function ResolveBackupFile(ByVal lMainID As Integer, ByVal FileNamesToPrintName As List(Of String), ByVal bln As Boolean) As String
        Try
            Dim strFullName As String, strDataSetText As String

            If lMainID = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143037126)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return String.Empty
            End If

            strFullName = AppHelper.CombinePathSegments(MainMenuHelper.LastQuery, ProcessingState.KeepLatestFile(lMainID))

            If IO.File.Exists(strFullName) = False Then
                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144746913)), strFullName), CallerVerifier.GetString2(-1144101147))
                Return String.Empty
            End If

            strDataSetText = ProcessingState.ExtractFlag(strFullName)

            If FileNamesToPrintName.Contains(strDataSetText) = False Then
                GridHelper.ShowAlertIfEnabled(TranslationModule.Translate(CallerVerifier.GetString2(-1143736160)), 4000)
                Return String.Empty
            End If

            If bln Then
                strFullName = ProcessingState.RenameAndGetName(strFullName, True)
                Return strFullName
            End If

            Return strFullName
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Fills a table from one of two sources chosen by DataAccess.IsDirty. The table gets the same
    ''' name that ReadTotalFromXml, ReadFileTotals and SaveDataSetXml look up, so a dataset holding
    ''' it can be saved and read back by them. Exceptions return Nothing.
    ''' </summary>
    Public Shared Function LoadTable() As DataTable
        Dim strTableName As String

        Try
            If DataAccess.IsDirty Then strTableName = CallerVerifier.GetString2(-1143736279) Else strTableName = CallerVerifier.GetString2(-1143735306)
            Return DataAccess2.FillDataTable(strTableName, CallerVerifier.GetString2(-1144746991))
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Sums the detail table's scaling column, embeds that total in the file name through
    ''' BuildFileName, and writes the dataset with its schema as UTF-16 text. The returned name is
    ''' the one actually written, which may differ from strFullName. An exception shows an alert and
    ''' returns an empty string.
    ''' </summary>
    Public Shared Function SaveDataSetXml(ByVal dtsProto As DataSet, ByVal strFullName As String) As String
        Dim dcmNetoProto As Decimal, strFullNameFinal As String

        Try
            dcmNetoProto = SumAmounts(dtsProto.Tables(CallerVerifier.GetString2(-1144746991)))
            strFullNameFinal = BuildFileName(strFullName, dcmNetoProto)
            ' The Using block closes the writer even if WriteXml throws, so a failed write does
            ' not keep the file open.
            Using xtwFile As New XmlTextWriter(strFullNameFinal, System.Text.Encoding.Unicode)

                dtsProto.WriteXml(xtwFile, XmlWriteMode.WriteSchema)

                xtwFile.Flush()
            End Using

            Return strFullNameFinal
        Catch ex As Exception
            GridHelper.ShowAlertIfEnabled(ex.Message.ToString, 4000)
            Return String.Empty
        End Try

    End Function

    ''' <summary>
    ''' Replaces the 9 characters at offsets 9–17 of the file name with the amount digits,
    ''' zero-padded to 9; for example, digits 123456 become 000123456. The amount is always
    ''' formatted with two decimal places, so the digit count does not vary with scale. A name shorter than 18
    ''' characters throws, and the input is returned unchanged.
    ''' </summary>
    Public Shared Function BuildFileName(ByVal strNameFile As String, ByVal dcmNeto As Decimal) As String
        Dim strNetoNotFileName As String, dcmNetoNot As Decimal, strNet As String

        Try
            dcmNetoNot = Math.Round(dcmNeto, 2, MidpointRounding.AwayFromZero)
            strNet = dcmNetoNot.ToString("F2").Replace(CallerVerifier.GetString2(-1144066343), String.Empty)
            ' Removing the folder prefix makes the offsets count from the start of the bare file
            ' name. A name not under LastQuery is left whole, and the offsets then count from the
            ' start of the full path.
            strNetoNotFileName = strNameFile.Replace(MainMenuHelper.LastQuery & CallerVerifier.GetString2(-1144129081), String.Empty)
            ' PadLeft never shortens, so an amount text longer than nine characters makes the name
            ' longer rather than overwriting the characters after offset 17.
            strNetoNotFileName = strNetoNotFileName.Substring(0, 9) & strNet.PadLeft(9, "0"c) & strNetoNotFileName.Substring(18, strNetoNotFileName.Length - 18)
            ' The rebuilt name is placed under LastQuery, whatever folder strNameFile had.
            Return AppHelper.CombinePathSegments(MainMenuHelper.LastQuery, strNetoNotFileName)
        Catch ex As Exception
            Return strNameFile
        End Try

    End Function

    ''' <summary>
    ''' Stops at the first row whose subtracted column is non-zero. An empty table gives False, and
    ''' so does any exception.
    ''' </summary>
    Public Shared Function HasNonZeroBalance(ByVal dtbResult As DataTable) As Boolean
        Dim dtbrRow As DataRow

        Try
            For Each dtbrRow In dtbResult.Rows
                If dtbrRow(CallerVerifier.GetString2(-1144746651)) <> 0 Then Return True
            Next

            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function


#End Region

    ''' <summary>
    ''' Adds the tick column, the difference column and a third Boolean column without removing any
    ''' existing ones. It then writes base minus subtracted into the difference column for non-zero
    ''' rows. Unlike ComputeDifferences, it does not untick zero rows. The caller's table is changed
    ''' and a copy returned; an exception returns Nothing.
    ''' </summary>
    Public Shared Function ApplyAmountDifferences(ByVal dtbResult As DataTable) As DataTable
        Dim dcm As Decimal

        Try
            DataAccess.AddBoolColumn(dtbResult, CallerVerifier.GetString2(-1144258481), True, 0, False)
            DataAccess.AddDecimalColumn(dtbResult, CallerVerifier.GetString2(-1143738504), True, String.Empty, 0D, -1)
            DataAccess.AddBoolColumn(dtbResult, CallerVerifier.GetString2(-1143734880), True, 1, False)

            For Each dtbr As DataRow In dtbResult.Rows
                dcm = dtbr(CallerVerifier.GetString2(-1144126548)) - dtbr(CallerVerifier.GetString2(-1144746651))

                If dcm <> 0.0@ Then
                    dtbr.BeginEdit()
                    dtbr(CallerVerifier.GetString2(-1143738504)) = dcm
                    dtbr.EndEdit()
                End If
            Next

            Return dtbResult.Copy
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Adds the same three columns as ApplyAmountDifferences, with different arguments for the
    ''' third, and changes no row values. The caller's table gains the columns too, and the copy
    ''' returned carries them.
    ''' </summary>
    Public Shared Function ClearDifferences(ByVal dtbResult As DataTable) As DataTable
        Try
            DataAccess.AddBoolColumn(dtbResult, CallerVerifier.GetString2(-1144258481), True, 0, False)
            DataAccess.AddDecimalColumn(dtbResult, CallerVerifier.GetString2(-1143738504), True, String.Empty, 0D, -1)
            DataAccess.AddBoolColumn(dtbResult, CallerVerifier.GetString2(-1143734880), False, 0, False)

            Return dtbResult.Copy
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Allows one more record when the active count plus one does not exceed the main form's arvz.
    ''' One is subtracted when strCurPath equals either of two texts. With 10 active and arvz 10, 11
    ''' &gt; 10 blocks, but a matching path gives 9 + 1 = 10 and passes. Exceptions return True.
    ''' </summary>
    Public Shared Function CheckRecordLimit(ByVal strCurPath As String) As Boolean
        Dim l As Integer

        Try
            l = CountActiveRecords()

            If strCurPath = CallerVerifier.GetString2(-1144033896) Or strCurPath = CallerVerifier.GetString2(-1144110061) Then l = l - 1

            If l + 1 > ServiceRegistry.GetMainForm2().arvz Then
                DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143734850)), ServiceRegistry.GetMainForm2().arvz), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            Return True
        Catch ex As Exception
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Only hides the button; a button whose text is filled later is not made visible again here.
    ''' </summary>
    Public Shared Sub HideEmptyButton(ByVal btn As DevExpress.XtraEditors.SimpleButton)
        Try
            If btn.Text = String.Empty Then btn.Visible = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds a dataset with one row of print details plus a settings table. It prints that dataset
    ''' for every PaymentsTable row that has both a printer and a report file and, when a list is
    ''' given, whose id is in it; Nothing prints all. An exception stops the loop after the earlier
    ''' prints and shows an alert for 4000 ms.
    ''' </summary>
    Public Shared Sub PrintReports(ByVal strPathFile As String, ByVal xtraTabName As String, ByVal strFormType As String, ByVal bln As Boolean, ByVal strSenderName As String, ByVal strSenderEmail As String, ByVal brhTitleNoticaIDs As List(Of Integer))
        Dim dtb As DataTable, newPrintReport As AlnoLin.Printing.PrintReport, dtr As DataRow, dtrCopy As DataRow, dtsPrint As DataSet
        Try
            dtsPrint = New DataSet

            dtb = New DataTable
            dtb.TableName = CallerVerifier.GetString2(-1144340245)

            DataAccess.AddStringColumnWithDefault(dtb, CallerVerifier.GetString2(-1143734629), True, -1)
            DataAccess.AddStringColumnWithDefault(dtb, CallerVerifier.GetString2(-1143734636), True, -1)
            DataAccess.AddStringColumnWithDefault(dtb, CallerVerifier.GetString2(-1143734683), True, -1)
            DataAccess.AddStringColumn(dtb, CallerVerifier.GetString2(-1143734666), True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtb, CallerVerifier.GetString2(-1143734713), True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtb, CallerVerifier.GetString2(-1144099425), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dtb, CallerVerifier.GetString2(-1144744764), False, 0, String.Empty, String.Empty, -1)

            ' The date and time are read once, so every print from this call carries the same
            ' timestamp.
            dtr = dtb.NewRow
            dtr(CallerVerifier.GetString2(-1144099425)) = AppHelper.GetTodayShortDate()
            dtr(CallerVerifier.GetString2(-1144744764)) = AppHelper.GetTimeOfDayText()
            dtr(CallerVerifier.GetString2(-1143734629)) = strPathFile
            dtr(CallerVerifier.GetString2(-1143734636)) = xtraTabName
            dtr(CallerVerifier.GetString2(-1143734683)) = strFormType
            dtr(CallerVerifier.GetString2(-1143734666)) = strSenderName
            dtr(CallerVerifier.GetString2(-1143734713)) = strSenderEmail

            dtb.Rows.Add(dtr)
            dtsPrint.Tables.Add(dtb)
            dtsPrint.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), CallerVerifier.GetString2(-1144106252)).Copy)

            Dim bl As Boolean

            For Each dtrCopy In ServiceRegistry.GetMainForm2().PaymentsTable.Rows
                bl = False
                If brhTitleNoticaIDs Is Nothing Then
                    bl = True
                ElseIf brhTitleNoticaIDs.Contains(CInt(dtrCopy(CallerVerifier.GetString2(-1144101327)))) Then
                    bl = True
                End If

                If dtrCopy(CallerVerifier.GetString2(-1144743612)).ToString.Length > 0 And dtrCopy(CallerVerifier.GetString2(-1143734704)).ToString.Length > 0 And bl Then
                    newPrintReport = New AlnoLin.Printing.PrintReport
                    newPrintReport.PrintToFile = False
                    newPrintReport.FileNameToPrint = String.Empty
                    newPrintReport.PrintToPrinter1 = True
                    newPrintReport.NoPrintingAnyReport = False
                    newPrintReport.NumberΟfCopies = 1

                    newPrintReport.PrintingPrinters = {CStr(dtrCopy(CallerVerifier.GetString2(-1144743612)))}
                    newPrintReport.ReportFileNames = {CStr(dtrCopy(CallerVerifier.GetString2(-1143734704)))}
                    newPrintReport.CopyDescriptions = {CStr(dtrCopy(CallerVerifier.GetString2(-1144747068)))}

                    ' With bln set, the dataset is also written as XML with schema to the startup
                    ' folder, named from the row's id and another column, before that row prints.
                    ' Rows with the same pair of values write over the same file.
                    If bln Then dtsPrint.WriteXml(AppHelper.CombinePathSegments(Application.StartupPath, CallerVerifier.GetString2(-1143734727) & dtrCopy(CallerVerifier.GetString2(-1144101327)).ToString & CallerVerifier.GetString2(-1144076964) & dtrCopy(CallerVerifier.GetString2(-1144747068)).ToString & CallerVerifier.GetString2(-1144109581)), XmlWriteMode.WriteSchema)

                    newPrintReport.Print(dtsPrint)
                End If
            Next

        Catch ex As Exception
            GridHelper.ShowAlertIfEnabled(ex.Message.ToString, 4000)
        End Try
    End Sub


    ''' <summary>
    ''' Counts the rows whose base column differs from strTitle. An empty table gives 0, and any
    ''' exception also returns 0.
    ''' </summary>
    Public Shared Function CountDifferingRows(ByVal dtbResult As DataTable, ByVal strTitle As String) As Integer
        Dim lTot As Integer

        Try
            lTot = 0

            For Each dtr As DataRow In dtbResult.Rows
                If dtr(CallerVerifier.GetString2(-1144126548)) - dtr(strTitle) <> 0 Then lTot = lTot + 1
            Next

            Return lTot
        Catch ex As Exception
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Keeps the ids in order of first appearance. Contains scans the list each time, so the cost
    ''' grows with the number of rows times the number of distinct ids.
    ''' </summary>
    Public Shared Function GetDistinctIds(ByVal dtbResult As DataTable) As List(Of Integer)
        Try
            Dim lstIds As New List(Of Integer)
            For Each dtrw As DataRow In dtbResult.Rows
                If Not lstIds.Contains(CInt(dtrw(CallerVerifier.GetString2(-1144747068)))) Then lstIds.Add(CInt(dtrw(CallerVerifier.GetString2(-1144747068))))
            Next

            Return lstIds
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Filters dtbDetails to lMainID, copies the matching rows into a new table, and adds numbered,
    ''' looked-up and computed columns. It returns that table, or Nothing when no row matches or on
    ''' an exception.
    ''' </summary>
    Public Shared Function BuildReportTable(ByVal lMainID As Integer, ByVal dtbDetails As DataTable) As DataTable
        Try
            Dim dtv As DataView = dtbDetails.DefaultView
            ' The filter is set on dtbDetails.DefaultView, which everything using that table's
            ' default view shares, and it stays in place after this method returns.
            dtv.RowFilter = CallerVerifier.GetString2(-1144745252) & CStr(lMainID) & CallerVerifier.GetString2(-1143734780)
            If dtv.Count > 0 Then
                Dim dtbResultA As DataTable, dtr As DataRow
                dtbResultA = dtv.ToTable.Copy
                dtbResultA.TableName = CallerVerifier.GetString2(-1144745337)
                DataAccess.AddIntColumn(dtbResultA, CallerVerifier.GetString2(-1143734286), -1, False, 0, False)
                DataAccess.AddStringColumn(dtbResultA, CallerVerifier.GetString2(-1144246835), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(dtbResultA, CallerVerifier.GetString2(-1144745368), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(dtbResultA, CallerVerifier.GetString2(-1144234618), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(dtbResultA, CallerVerifier.GetString2(-1144745347), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddDecimalColumn(dtbResultA, CallerVerifier.GetString2(-1143734335), True, String.Empty, 0D, -1)
                DataAccess.AddDecimalColumn(dtbResultA, CallerVerifier.GetString2(-1143734356), True, String.Empty, 0D, -1)
                DataAccess.AddDecimalColumn(dtbResultA, CallerVerifier.GetString2(-1143734388), True, String.Empty, 0D, -1)
                DataAccess.AddDecimalColumn(dtbResultA, CallerVerifier.GetString2(-1144745406), True, String.Empty, 0D, -1)
                DataAccess.AddIntColumn(dtbResultA, CallerVerifier.GetString2(-1143734407), -1, False, 0, False)

                Dim lCounterI As Integer = 0

                For Each dtr In dtbResultA.Rows
                    dtr.BeginEdit()
                    lCounterI = lCounterI + 1
                    ' Numbering starts at 1 and follows the filtered view's order, not the sort
                    ' set afterwards.
                    dtr(CallerVerifier.GetString2(-1143734286)) = lCounterI
                    dtr(CallerVerifier.GetString2(-1144246835)) = GetStatusName(CInt(dtr(CallerVerifier.GetString2(-1144315611))))
                    dtr(CallerVerifier.GetString2(-1143734407)) = GetStatusId(CInt(dtr(CallerVerifier.GetString2(-1144315611))))
                    dtr(CallerVerifier.GetString2(-1144745368)) = GetProjectName(CInt(dtr(CallerVerifier.GetString2(-1144212466))))
                    ' The column receives the same text as its own name.
                    dtr(CallerVerifier.GetString2(-1144234618)) = CallerVerifier.GetString2(-1144234618)
                    dtr(CallerVerifier.GetString2(-1144745347)) = New String("-"c, 50)
                    ' Each amount is reduced by the row's first percentage and rounded to 3 places
                    ' away from zero: 12.50 with 10 percent gives 12.50 − 1.25 = 11.25.
                    dtr(CallerVerifier.GetString2(-1143734335)) = Math.Round(dtr(CallerVerifier.GetString2(-1144212035)) - dtr(CallerVerifier.GetString2(-1144212035)) * (dtr(CallerVerifier.GetString2(-1144123361)) / 100), 3, MidpointRounding.AwayFromZero)
                    dtr(CallerVerifier.GetString2(-1143734356)) = Math.Round(dtr(CallerVerifier.GetString2(-1144212110)) - dtr(CallerVerifier.GetString2(-1144212110)) * (dtr(CallerVerifier.GetString2(-1144123361)) / 100), 3, MidpointRounding.AwayFromZero)
                    dtr(CallerVerifier.GetString2(-1143734388)) = dtr(CallerVerifier.GetString2(-1144010416)) - dtr(CallerVerifier.GetString2(-1144122903))
                    ' This column is the base column minus the column that ComputeDifferences
                    ' subtracts; BuildReportTableAlt writes the base column alone here.
                    dtr(CallerVerifier.GetString2(-1144745406)) = dtr(CallerVerifier.GetString2(-1144126548)) - dtr(CallerVerifier.GetString2(-1144746541))
                    dtr.EndEdit()
                Next
                Dim dtvA As DataView = dtbResultA.DefaultView
                ' Sort is set on the result's DefaultView, while the Rows collection keeps the
                ' unsorted order. Callers that need the sorted order must read the view.
                dtvA.Sort = CallerVerifier.GetString2(-1143734407)
                Return dtbResultA
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Built the same way as BuildReportTable, with a different filter expression and with the base
    ''' column copied unchanged into the last computed column. The filter again stays on
    ''' dtbDetails.DefaultView after return.
    ''' </summary>
    Public Shared Function BuildReportTableAlt(ByVal lMainID As Integer, ByVal dtbDetails As DataTable) As DataTable
        Try
            Dim dtv As DataView = dtbDetails.DefaultView
            dtv.RowFilter = CallerVerifier.GetString2(-1143734444) & CStr(lMainID) & CallerVerifier.GetString2(-1144100262)
            If dtv.Count > 0 Then
                Dim dtbResultA As DataTable, dtr As DataRow
                dtbResultA = dtv.ToTable.Copy
                dtbResultA.TableName = CallerVerifier.GetString2(-1144745337)
                DataAccess.AddIntColumn(dtbResultA, CallerVerifier.GetString2(-1143734286), -1, False, 0, False)
                DataAccess.AddStringColumn(dtbResultA, CallerVerifier.GetString2(-1144246835), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(dtbResultA, CallerVerifier.GetString2(-1144745368), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(dtbResultA, CallerVerifier.GetString2(-1144234618), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(dtbResultA, CallerVerifier.GetString2(-1144745347), False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddDecimalColumn(dtbResultA, CallerVerifier.GetString2(-1143734335), True, String.Empty, 0D, -1)
                DataAccess.AddDecimalColumn(dtbResultA, CallerVerifier.GetString2(-1143734356), True, String.Empty, 0D, -1)
                DataAccess.AddDecimalColumn(dtbResultA, CallerVerifier.GetString2(-1143734388), True, String.Empty, 0D, -1)
                DataAccess.AddDecimalColumn(dtbResultA, CallerVerifier.GetString2(-1144745406), True, String.Empty, 0D, -1)
                DataAccess.AddIntColumn(dtbResultA, CallerVerifier.GetString2(-1143734407), -1, False, 0, False)

                Dim lCounterI As Integer = 0

                For Each dtr In dtbResultA.Rows
                    dtr.BeginEdit()
                    lCounterI = lCounterI + 1
                    dtr(CallerVerifier.GetString2(-1143734286)) = lCounterI
                    dtr(CallerVerifier.GetString2(-1144246835)) = GetStatusName(CInt(dtr(CallerVerifier.GetString2(-1144315611))))
                    dtr(CallerVerifier.GetString2(-1143734407)) = GetStatusId(CInt(dtr(CallerVerifier.GetString2(-1144315611))))
                    dtr(CallerVerifier.GetString2(-1144745368)) = GetProjectName(CInt(dtr(CallerVerifier.GetString2(-1144212466))))
                    dtr(CallerVerifier.GetString2(-1144234618)) = CallerVerifier.GetString2(-1144234618)
                    dtr(CallerVerifier.GetString2(-1144745347)) = New String("-"c, 50)
                    dtr(CallerVerifier.GetString2(-1143734335)) = Math.Round(dtr(CallerVerifier.GetString2(-1144212035)) - dtr(CallerVerifier.GetString2(-1144212035)) * (dtr(CallerVerifier.GetString2(-1144123361)) / 100), 3, MidpointRounding.AwayFromZero)
                    dtr(CallerVerifier.GetString2(-1143734356)) = Math.Round(dtr(CallerVerifier.GetString2(-1144212110)) - dtr(CallerVerifier.GetString2(-1144212110)) * (dtr(CallerVerifier.GetString2(-1144123361)) / 100), 3, MidpointRounding.AwayFromZero)
                    dtr(CallerVerifier.GetString2(-1143734388)) = dtr(CallerVerifier.GetString2(-1144010416)) - dtr(CallerVerifier.GetString2(-1144122903))
                    dtr(CallerVerifier.GetString2(-1144745406)) = dtr(CallerVerifier.GetString2(-1144126548))
                    dtr.EndEdit()
                Next
                Dim dtvA As DataView = dtbResultA.DefaultView
                dtvA.Sort = CallerVerifier.GetString2(-1143734407)
                Return dtbResultA
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Sets the subtracted column to the base column on rows whose id column equals dcmNetB and
    ''' whose two columns differ. A later ComputeDifferences then finds a remainder of 0 for those
    ''' rows and unticks them. Exceptions stop the loop silently, leaving earlier rows changed.
    ''' </summary>
    Public Shared Sub ResetReceivedAmounts(ByVal dtbDestinesFinal As DataTable, ByVal dcmNetB As Integer)
        Try
            For Each dtr As DataRow In dtbDestinesFinal.Rows
                If dtr(CallerVerifier.GetString2(-1144746541)) <> dtr(CallerVerifier.GetString2(-1144126548)) And dtr(CallerVerifier.GetString2(-1144747068)) = dcmNetB Then
                    dtr.BeginEdit()
                    dtr(CallerVerifier.GetString2(-1144746541)) = dtr(CallerVerifier.GetString2(-1144126548))
                    dtr.EndEdit()
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub


End Class
