' Copies records that exist in a source company database but are missing from a target one, all
' inside one target transaction, and logs every step. SyncDatabase first checks both connection
' strings. It then loads key tables from both databases, compares them through DataTable
' primary-key lookups and collects the source keys still to be copied. Next it writes the missing
' issued and received headers with their child rows, followed by the od_DF rows with their od_PF
' lines, remapping parent keys through parallel lists of old and new IDs or through LookupIds and
' LookupValue. A recorded error, a declined confirmation or an exception rolls the transaction
' back. Otherwise closing statements run, the transaction commits and a follow-up statement built
' from the transferred od_DF keys runs on the source; the final block stores the log and may mail
' ms_Report.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient

Partial Public NotInheritable Class DataImportHelper

#Region "_Metody"
    ''' <summary>
    ''' Returns True only when the target transaction has been committed. Validation failures,
    ''' recorded errors, a declined confirmation and caught exceptions all return False, with one
    ''' exception noted at the inner Catch. logView and progressBar may be Nothing, and every use of
    ''' them is guarded. includeIssued and includeReceived choose which record families are compared
    ''' and copied. With includeReceived off, od_DF rows keep their source parent keys unchanged;
    ''' with includeIssued off, od_PF lines keep theirs. showMessages gates only the error message
    ''' boxes, and askToConfirm adds a prompt just before commit.
    ''' </summary>
    Public Shared Function SyncDatabase(ByVal sourceConnection As String, ByVal targetConnection As String, ByVal companyNumber As Integer, ByVal logView As GridView, ByVal progressBar As ProgressBarControl, ByVal askToConfirm As Boolean, ByVal showMessages As Boolean, ByVal includeIssued As Boolean, Optional ByVal includeReceived As Boolean = False) As Boolean
        ' Runs once, before any log row is added, so the grid is prepared before the first
        ' AddTimestampedLogRow call writes to it.
        If Not logView Is Nothing Then GridHelper.BindNoteColumn(logView.GridControl, logView, False)
        Dim odr As DataRow
        ' ms_Report collects every logged step as timestamped text. It becomes the mail body in
        ' the final block, and it is what AppendTextLog receives when no grid is given, so it
        ' keeps growing even on the early exits.
        Dim ms_Report As String = String.Empty
        Dim p_Command As SqlCommand
        Dim odrd As DataRow
        Dim od_SQL, od_WC As String
        ' oList_ID_Add and oList_ID_AddPF hold the source keys still to be copied, in the order
        ' their rows appear in the source tables. Their positions are matched later to
        ' oList_ID_NewAdd and oList_ID_NewAddPF whenever a dependent row needs its parent's new
        ' key.
        Dim oList_ID_AddPF, oList_ID_Add As List(Of Integer)
        Dim ms_Odeslat As String
        Dim iIndex As Integer
        ' b_Error is the flag that chooses rollback over commit after the copy phases. It is set
        ' only by checks inside the loops. Exceptions do not set it; they take the Catch path,
        ' which rolls back on its own.
        Dim b_Error As Boolean
        Dim od_Main, od_Add_Faktura As DataTable
        Dim Ri, Ti As Integer
        Dim od_ProductCheck, od_FakturaCheck As DataTable
        Dim p_Connection As SqlConnection
        Dim od_MainCheck, od_Add_FakturaCheck As DataTable
        Dim ms_Info, ms_CisloFaktury As String
        Dim t_Product, t_ProductPF, od_DF As DataTable
        ' When nonzero, iAieIDCasSkSr replaces the per-row value written to one column of each
        ' od_DF insert. In the closing statements it also replaces iAieIDDoc.
        Dim iAieIDCasSkSr As Integer
        Dim od_Product, od_Faktura As DataTable
        ' p_Command uses this one transaction for every write to the target, so a single Rollback
        ' undoes every target change of the run, including writes made by the helpers that receive
        ' p_Command.
        Dim p_Transaction As SqlTransaction
        Dim iMainID, iDetailID As Integer
        ' ms_Log is set once from the target and appended to both mail subjects. It is still empty
        ' when the method exits during connection validation, so those mails carry only the
        ' subject prefix.
        Dim ms_Log As String = String.Empty

        ' This outer Try has only a Finally and no Catch of its own. That Finally stores the log
        ' and may send mail on every exit path, including the early Exit Function returns during
        ' validation.
        Try
            Dim iProductID As Integer
            Dim od_PF As DataTable
            Dim bTableCheck As Boolean
            Dim ms_LastValues As String
            Dim iap_ID, iAieIDDoc As Integer
            ' A failure before the target transaction opens, such as a table load, a primary-key
            ' assignment, settings parsing or opening the connection, is handled by the matching
            ' Catch further down. That Catch logs the message and returns False; no transaction
            ' exists yet to roll back.
            Try
                oList_ID_AddPF = New List(Of Integer)
                Dim oList_ID_NewAddPF As New List(Of Integer)
                ' oList_ID_DetailPole_Add and oList_ID_MainPole_Add are parallel lists. Entry n
                ' pairs a source child key with the key returned for its copy in the target, so
                ' IndexOf on the first list gives the position to read in the second.
                Dim oList_ID_DetailPole_Add As New List(Of Integer)
                Dim oList_ID_MainPole_Add As New List(Of Integer)
                ' oIDsTrasferEmail collects the source keys of od_DF rows whose insert returned a
                ' positive ID. After commit, these keys become the IN list of the follow-up
                ' statement run on the source.
                Dim oIDsTrasferEmail As New List(Of Integer)
                ' oIDMain stays -1 unless bTableCheck is true. Every statement that uses it runs
                ' under bTableCheck as well.
                Dim oIDMain As Integer = -1
                oList_ID_Add = New List(Of Integer)
                Dim oList_ID_NewAdd As New List(Of Integer)
                ms_LastValues = String.Empty
                Dim iva_ID As Integer
                Dim ms_SQL_01 As String = String.Empty
                ms_CisloFaktury = String.Empty
                t_Product = Nothing
                t_ProductPF = Nothing
                b_Error = False

                ' The first progress phase has four steps. The bar jumps to 3 once od_DF has
                ' loaded and to 4 once od_PF has loaded. Each copy phase later resets Maximum to
                ' its own item count and steps once per item.
                If Not progressBar Is Nothing Then
                    progressBar.Properties.Step = 1
                    progressBar.Properties.PercentView = True
                    progressBar.Properties.Maximum = 4
                    progressBar.Properties.Minimum = 0
                    progressBar.EditValue = 0
                End If

                'Kontrola ID Firmy
                If sourceConnection = String.Empty Then
                    ' An empty source string fails before any connection attempt. The same message
                    ' parts go to the grid, to an optional message box and to ms_Report. The
                    ' return then passes through the outer Finally, so the report is still stored
                    ' and the failure mail can still be sent.
                    If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142143723)), logView, Nothing, String.Empty, True)
                    If showMessages Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142143466)) & CallerVerifier.GetString2(-1144108132) & TranslationModule.Translate(CallerVerifier.GetString2(-1142143053)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    ms_Report &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142143466)) & CallerVerifier.GetString2(-1144108132) & TranslationModule.Translate(CallerVerifier.GetString2(-1142143053)), CallerVerifier.GetString2(-1144108132))
                    SyncDatabase = False
                    Exit Function
                ElseIf DataAccess.TestConnectionString(sourceConnection, False) = False Then
                    ' TestConnectionString is reached only for a non-empty string. When it returns
                    ' False, the method takes the same exit path with a single translated message.
                    If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142144112)), logView, Nothing, String.Empty, True)
                    If showMessages Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142144112)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    ms_Report &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142144112)), CallerVerifier.GetString2(-1144108132))
                    SyncDatabase = False
                    Exit Function
                Else
                    If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(TranslationModule.Translate(CallerVerifier.GetString2(-1143948528))), logView, Nothing, String.Empty, True)
                    ' The success line goes to ms_Report too, so the mailed report shows which
                    ' checks passed before any later failure.
                    ms_Report &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143948528)), CallerVerifier.GetString2(-1144108132))
                End If

                'Kontrola Connection String cílové firmy
                If targetConnection = String.Empty Then
                    ' The target checks mirror the source checks. Both finish before any table is
                    ' read, so a bad target connection ends the run before anything is loaded or
                    ' written.
                    If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143905508)), logView, Nothing, String.Empty, True)
                    If showMessages Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143905261)) & CallerVerifier.GetString2(-1144108132) & TranslationModule.Translate(CallerVerifier.GetString2(-1143904836)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    ms_Report &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143905261)) & CallerVerifier.GetString2(-1144108132) & TranslationModule.Translate(CallerVerifier.GetString2(-1143904836)), CallerVerifier.GetString2(-1144108132))
                    SyncDatabase = False
                    Exit Function
                ElseIf DataAccess.TestConnectionString(targetConnection, False) = False Then
                    If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143904593)), logView, Nothing, String.Empty, True)
                    If showMessages Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143904593)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    ms_Report &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143904593)), CallerVerifier.GetString2(-1144108132))
                    SyncDatabase = False
                    Exit Function
                Else
                    If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143948216)), logView, Nothing, String.Empty, True)
                    ms_Report &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143948216)), CallerVerifier.GetString2(-1144108132))
                End If

                'Kontrola Databáze - tabulek
                bTableCheck = DataAccess.IsNumberedOptionSet(targetConnection, companyNumber)
                ' bTableCheck comes from DataAccess.IsNumberedOptionSet for this companyNumber on
                ' the target and is logged as its True/False text. It later decides whether
                ' oIDMain is read and whether the closing statements run after the copy.
                If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142142806)) & CallerVerifier.GetString2(-1142142843) & bTableCheck, logView, Nothing, String.Empty, True)
                ms_Report &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142142806)) & CallerVerifier.GetString2(-1142142843) & bTableCheck, CallerVerifier.GetString2(-1144108132))

                ' iAieIDDoc is a number read from the target for companyNumber. The GetString2
                ' query text is completed with it, and the string result becomes ms_Log, which
                ' labels the report and both mail subjects.
                iAieIDDoc = DataAccess.ReadNumberedIntAlt(targetConnection, companyNumber)
                ms_Log = DataAccess.QueryStringWithConnectionString(CallerVerifier.GetString2(-1142142874) & iAieIDDoc, targetConnection, True)

                ms_Info = TranslationModule.Translate(CallerVerifier.GetString2(-1142142889)) & ms_Log
                ms_Report &= AppHelper.PrefixWithTimestamp(ms_Info, CallerVerifier.GetString2(-1144108132))

                If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(ms_Info, logView, Nothing, String.Empty, True)

                ' iAieIDCasSkSr comes from a second read for the same companyNumber. A value of 0
                ' means no override: each od_DF insert then takes that column's value from its own
                ' source row.
                iAieIDCasSkSr = DataAccess.ReadNumberedInt(targetConnection, companyNumber)

                ' The same query text as for ms_Log is completed with iAieIDCasSkSr instead. Its
                ' result is only logged and reported; it is not kept in a variable.
                ms_Info = TranslationModule.Translate(CallerVerifier.GetString2(-1142142948)) & DataAccess.QueryStringWithConnectionString(CallerVerifier.GetString2(-1142142874) & iAieIDCasSkSr, targetConnection, True)
                ms_Report &= AppHelper.PrefixWithTimestamp(ms_Info, CallerVerifier.GetString2(-1144108132))

                If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(ms_Info, logView, Nothing, String.Empty, True)

                If bTableCheck Then
                    'Doklady - Hlavní pole
                    oIDMain = DataAccess.QueryIntWithConnectionString(CallerVerifier.GetString2(-1143561662), targetConnection, 30, True)
                    If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143947837) & oIDMain.ToString, logView, Nothing, String.Empty, True)
                    ms_Report &= AppHelper.PrefixWithTimestamp(CallerVerifier.GetString2(-1143947837) & oIDMain.ToString, CallerVerifier.GetString2(-1144108132))
                End If

                od_Main = Nothing
                od_ProductCheck = Nothing
                od_MainCheck = Nothing
                od_Product = Nothing

                'Vydané faktury
                If includeIssued Then
                    If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142132205)), logView, Nothing, String.Empty, True)
                    ms_Report &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142132205)), CallerVerifier.GetString2(-1144108132))
                    ' od_Main and od_MainCheck are two source loads with the same first argument
                    ' but different second arguments. Each is keyed on a different column: od_Main
                    ' on the column used for matching against the target (the match column below),
                    ' od_MainCheck on the other key column. Rows.Find throws when a table has no
                    ' PrimaryKey, which is why every fill is followed at once by a key assignment.
                    od_Main = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1142130391), CallerVerifier.GetString2(-1142131828), sourceConnection)
                    ' Assigning PrimaryKey throws when the chosen column holds duplicates or
                    ' nulls. That exception reaches the outer Catch and ends the run with False
                    ' before any target write.
                    od_Main.PrimaryKey = New DataColumn() {od_Main.Columns(CallerVerifier.GetString2(-1144124964))}
                    od_MainCheck = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1142130391), CallerVerifier.GetString2(-1142131821), sourceConnection)
                    od_MainCheck.PrimaryKey = New DataColumn() {od_MainCheck.Columns(CallerVerifier.GetString2(-1144101327))}

                    ' Each count line carries two numbers, one for each of the two tables just
                    ' loaded, so a mismatch between the paired loads shows in the log.
                    If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947601)), od_Main.Rows.Count, od_MainCheck.Rows.Count), logView, Nothing, String.Empty, True)
                    ms_Report &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947601)), od_Main.Rows.Count, od_MainCheck.Rows.Count), CallerVerifier.GetString2(-1144108132))

                    If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142131872)), logView, Nothing, String.Empty, True)
                    ms_Report &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142131872)), CallerVerifier.GetString2(-1144108132))
                    ' od_ProductCheck and od_Product come from identical target loads but are
                    ' keyed on different columns. od_ProductCheck is keyed on the match column
                    ' searched below; od_Product is keyed on the other key column.
                    od_ProductCheck = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1142130391), CallerVerifier.GetString2(-1142131909), targetConnection)
                    od_ProductCheck.PrimaryKey = New DataColumn() {od_ProductCheck.Columns(CallerVerifier.GetString2(-1144124964))}
                    od_Product = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1142130391), CallerVerifier.GetString2(-1142131909), targetConnection)
                    od_Product.PrimaryKey = New DataColumn() {od_Product.Columns(CallerVerifier.GetString2(-1144101327))}

                    If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947601)), od_ProductCheck.Rows.Count, od_Product.Rows.Count), logView, Nothing, String.Empty, True)
                    ms_Report &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947601)), od_ProductCheck.Rows.Count, od_Product.Rows.Count), CallerVerifier.GetString2(-1144108132))

                    ' The number logged here is the count of source rows to be compared, not the
                    ' number that will be copied; that number follows after the loop.
                    If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142130412)), od_Main.Rows.Count), logView, Nothing, String.Empty, True)
                    ms_Report &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142130412)), od_Main.Rows.Count), CallerVerifier.GetString2(-1144108132))
                    ' A source row counts as missing when its match-column value is not a key of
                    ' od_ProductCheck. In that case its key-column value is queued. For example,
                    ' if od_Main holds match values A, B, C with keys 10, 11, 12 and only B exists
                    ' in the target, oList_ID_Add becomes {10, 12}, in od_Main's row order.
                    For Each odr In od_Main.Rows
                        ' _currentRow is a class field, not a local variable. Each lookup
                        ' overwrites it, and after the loop it holds the result of the last
                        ' lookup.
                        _currentRow = od_ProductCheck.Rows.Find(odr(CallerVerifier.GetString2(-1144124964)))
                        If _currentRow Is Nothing Then
                            oList_ID_Add.Add(CInt(odr(CallerVerifier.GetString2(-1144101327))))
                        End If
                    Next
                    If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142130035)), oList_ID_Add.Count), logView, Nothing, String.Empty, True)
                    ms_Report &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142130035)), oList_ID_Add.Count), CallerVerifier.GetString2(-1144108132))
                End If

                od_Add_Faktura = Nothing
                od_FakturaCheck = Nothing
                od_Add_FakturaCheck = Nothing
                od_Faktura = Nothing
                'PF Faktury
                If includeReceived Then
                    If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143947908)), logView, Nothing, String.Empty, True)
                    ms_Report &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143947908)), CallerVerifier.GetString2(-1144108132))
                    'Doklady - Hlavní pole
                    od_Add_Faktura = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1143947979), CallerVerifier.GetString2(-1143947535), sourceConnection)
                    ' The received family follows the same pattern as the issued one: two source
                    ' loads keyed on the match and key columns, two target loads, and a comparison
                    ' that fills oList_ID_AddPF. Here the two target loads use different second
                    ' arguments, unlike od_ProductCheck and od_Product.
                    od_Add_Faktura.PrimaryKey = New DataColumn() {od_Add_Faktura.Columns(CallerVerifier.GetString2(-1144124964))}
                    od_Add_FakturaCheck = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1143947979), CallerVerifier.GetString2(-1143947579), sourceConnection)
                    ' od_Add_FakturaCheck keeps the key-column index. The od_DF phase passes it to
                    ' LookupIds when a parent was not copied in this run.
                    od_Add_FakturaCheck.PrimaryKey = New DataColumn() {od_Add_FakturaCheck.Columns(CallerVerifier.GetString2(-1144101327))}

                    If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947601)), od_Add_Faktura.Rows.Count, od_Add_FakturaCheck.Rows.Count), logView, Nothing, String.Empty, True)
                    ms_Report &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947601)), od_Add_Faktura.Rows.Count, od_Add_FakturaCheck.Rows.Count), CallerVerifier.GetString2(-1144108132))

                    If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143947622)), logView, Nothing, String.Empty, True)
                    ms_Report &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143947622)), CallerVerifier.GetString2(-1144108132))

                    od_FakturaCheck = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1143947979), CallerVerifier.GetString2(-1143947695), targetConnection)
                    od_FakturaCheck.PrimaryKey = New DataColumn() {od_FakturaCheck.Columns(CallerVerifier.GetString2(-1144124964))}
                    od_Faktura = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1143947979), CallerVerifier.GetString2(-1143947739), targetConnection)
                    od_Faktura.PrimaryKey = New DataColumn() {od_Faktura.Columns(CallerVerifier.GetString2(-1144101327))}

                    If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947601)), od_FakturaCheck.Rows.Count, od_Faktura.Rows.Count), logView, Nothing, String.Empty, True)
                    ms_Report &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947601)), od_FakturaCheck.Rows.Count, od_Faktura.Rows.Count), CallerVerifier.GetString2(-1144108132))

                    If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947761)), od_Add_Faktura.Rows.Count), logView, Nothing, String.Empty, True)
                    ms_Report &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947761)), od_Add_Faktura.Rows.Count), CallerVerifier.GetString2(-1144108132))
                    ' The comparison works as in the issued loop. For example, source keys 501 and
                    ' 502 whose match values are absent from od_FakturaCheck yield oList_ID_AddPF
                    ' = {501, 502}.
                    For Each odr In od_Add_Faktura.Rows
                        _currentRow = od_FakturaCheck.Rows.Find(odr(CallerVerifier.GetString2(-1144124964)))
                        If _currentRow Is Nothing Then
                            oList_ID_AddPF.Add(CInt(odr(CallerVerifier.GetString2(-1144101327))))
                        End If
                    Next
                    If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947356)), oList_ID_AddPF.Count), logView, Nothing, String.Empty, True)
                    ms_Report &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947356)), oList_ID_AddPF.Count), CallerVerifier.GetString2(-1144108132))
                End If
                ' Processes pending window messages so the log grid and progress bar repaint
                ' between the long loads. All of this work runs on the calling thread.
                Application.DoEvents()
                Dim od_MainPole_ID As DataView
                Dim oIDS As List(Of String)
                Dim iva_DetailID, iap_BillingID As Integer
                Dim iRpDPTyp As Integer = 0
                ' The setting is parsed only when it is non-empty. A non-numeric value makes
                ' Integer.Parse throw, and the outer Catch turns that into a False result. An
                ' absent or empty setting leaves iRpDPTyp at 0, and that 0 is still spliced into
                ' both the od_DF and the od_PF filter.
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144451123), String.Empty) <> String.Empty Then
                    iRpDPTyp = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144451123))))
                End If
                If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143947507)) & iRpDPTyp.ToString, logView, Nothing, String.Empty, True)
                ms_Report &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143947507)) & iRpDPTyp.ToString, CallerVerifier.GetString2(-1144108132))
                ' od_WC holds filter text here. Inside each copy loop it is reassigned as a column
                ' list, so the two uses never overlap.
                od_WC = CallerVerifier.GetString2(-1142142511) & iRpDPTyp.ToString & CallerVerifier.GetString2(-1144100262)

                ' od_DF rows drive the third copy phase. They are keyed on the key column, so a
                ' duplicate there stops the run through the outer Catch.
                od_DF = DataAccess.FillDataTableFromConnString(od_WC, CallerVerifier.GetString2(-1144829984), sourceConnection)
                od_DF.PrimaryKey = New DataColumn() {od_DF.Columns(CallerVerifier.GetString2(-1144101327))}
                ' The od_DF and od_PF counts are logged to the grid only; unlike most steps, they
                ' are not added to ms_Report.
                If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142142624)) & CallerVerifier.GetString2(-1144118488) & od_DF.Rows.Count.ToString, logView, Nothing, String.Empty, True)
                If Not progressBar Is Nothing Then
                    progressBar.EditValue = 3
                End If
                Application.DoEvents()
                od_WC = CallerVerifier.GetString2(-1142142661) & iRpDPTyp.ToString & CallerVerifier.GetString2(-1144100262)

                ' od_PF is loaded once with the same iRpDPTyp value. Each od_DF row later filters
                ' it through DefaultView instead of querying the source again.
                od_PF = DataAccess.FillDataTableFromConnString(od_WC, CallerVerifier.GetString2(-1144746991), sourceConnection)
                od_PF.PrimaryKey = New DataColumn() {od_PF.Columns(CallerVerifier.GetString2(-1144101327))}
                If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142141908)) & CallerVerifier.GetString2(-1144118488) & od_PF.Rows.Count.ToString, logView, Nothing, String.Empty, True)
                If Not progressBar Is Nothing Then
                    progressBar.EditValue = 4
                End If
                Application.DoEvents()

                'Vytvoření transakčního připojení
                p_Connection = New SqlConnection(targetConnection)
                p_Command = New SqlCommand()

                ' BeginTransaction needs an open connection, so the connection state is brought to
                ' Open before the transaction starts.
                If p_Connection.State = ConnectionState.Open Then p_Connection.Close()
                If p_Connection.State = ConnectionState.Closed Then p_Connection.Open()

                ' The transaction is opened with ReadUncommitted. Every insert, helper write and
                ' closing statement below runs in it, so one Commit or one Rollback covers the
                ' whole run.
                p_Transaction = p_Connection.BeginTransaction(IsolationLevel.ReadUncommitted)

                p_Command.Connection = p_Connection
                ' A SqlCommand on a connection with a pending local transaction must have its
                ' Transaction set, or execution throws. Every statement below reuses this one
                ' command and only swaps CommandText.
                p_Command.Transaction = p_Transaction

                ' The Finally of this Try closes the connection on every path that got this far.
                ' Closing a connection whose transaction is still pending discards that
                ' transaction.
                Try
                    ' An exception from any statement that has no Try of its own lands in the
                    ' Catch below, which rolls back and returns False.
                    Try
                        If includeIssued Then
                            If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142130170)) & oList_ID_Add.Count.ToString, logView, Nothing, String.Empty, True)
                            ms_Report &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142130170)) & oList_ID_Add.Count.ToString, CallerVerifier.GetString2(-1144108132))

                            ' The bar is rescaled to the number of issued keys. For example, three
                            ' keys give Maximum 3, and PerformStep moves it to 1, 2 and 3.
                            If Not progressBar Is Nothing Then
                                progressBar.Properties.Step = 1
                                progressBar.Properties.PercentView = True
                                progressBar.Properties.Maximum = oList_ID_Add.Count
                                progressBar.Properties.Minimum = 0
                                progressBar.EditValue = 0
                            End If

                            ' Ri walks oList_ID_Add by index. The success and failure branches
                            ' below each add one entry to oList_ID_NewAdd, which keeps the
                            ' positions of the two lists matched for the IndexOf lookups in the
                            ' od_PF phase.
                            For Ri = 0 To oList_ID_Add.Count - 1

                                If Not progressBar Is Nothing Then
                                    progressBar.PerformStep()
                                End If
                                If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142129717)), oList_ID_Add(Ri)), logView, Nothing, String.Empty, True)
                                ms_Report &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142129717)), oList_ID_Add(Ri)), CallerVerifier.GetString2(-1144108132))

                                ' The GetString2 query text is completed with the current source
                                ' key and a closing fragment, and the matching source row is
                                ' loaded as t_Product.
                                od_SQL = CallerVerifier.GetString2(-1142129794) & oList_ID_Add(Ri) & CallerVerifier.GetString2(-1144100262)
                                t_Product = DataAccess.FillDataTableFromConnString(od_SQL, CallerVerifier.GetString2(-1144147403), sourceConnection)
                                t_Product.PrimaryKey = New DataColumn() {t_Product.Columns(CallerVerifier.GetString2(-1144101327))}

                                'Faktura z databáze
                                If Not t_Product Is Nothing Then
                                    ' Only the first row is used, because the query selects by a
                                    ' single source key. The header comes entirely from this row.
                                    odr = t_Product.Rows(0)

                                    'Hlavička
                                    od_WC = CallerVerifier.GetString2(-1142129880)
                                    ' ms_Odeslat starts with three leading values: a quoted one
                                    ' and two escaped text values. od_WC starts with the matching
                                    ' fixed column list. Every Append call below extends both
                                    ' strings together, so the Nth column in od_WC and the Nth
                                    ' value in ms_Odeslat always describe the same field. Adding
                                    ' or reordering a field therefore means changing one call,
                                    ' never editing the two strings separately. CStr on a null
                                    ' column throws here, so these three source columns must hold
                                    ' values.
                                    ms_Odeslat = AppHelper.QuoteWithSuffix(CStr(odr(CallerVerifier.GetString2(-1144232891))), String.Empty) & CallerVerifier.GetString2(-1144274041) & AppHelper.EscapeQuotes(CStr(odr(CallerVerifier.GetString2(-1144124964)))) & CallerVerifier.GetString2(-1144274019) & AppHelper.EscapeQuotes(CStr(odr(CallerVerifier.GetString2(-1144123753)))) & CallerVerifier.GetString2(-1144101247)

                                    ' Four helpers build the lists: AppendFieldToLists,
                                    ' AppendFieldIfNotEmpty, AppendDecimalField and
                                    ' AppendBooleanField. Each takes the source value first, then
                                    ' the target column name, then the two strings. Some
                                    ' AppendFieldToLists calls pass the extra True, False, False
                                    ' arguments and others omit them, so the omitted ones use the
                                    ' helper's declared defaults.
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144233524)), CallerVerifier.GetString2(-1142129438), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144233979)), CallerVerifier.GetString2(-1142131180), od_WC, ms_Odeslat)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144123361)), CallerVerifier.GetString2(-1143961802), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1143998369)), CallerVerifier.GetString2(-1142129412), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144232469)), CallerVerifier.GetString2(-1142129464), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144233595)), CallerVerifier.GetString2(-1142129446), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144232516)), CallerVerifier.GetString2(-1142129452), od_WC, ms_Odeslat)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1143740077)), CallerVerifier.GetString2(-1142129498), od_WC, ms_Odeslat)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144233878)), CallerVerifier.GetString2(-1144929913), od_WC, ms_Odeslat)
                                    ' This source-to-target column pair recurs in the received
                                    ' header with the same arguments. A change to one header may
                                    ' therefore need the same change in the other.
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144237197)), CallerVerifier.GetString2(-1144495361), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144231981)), CallerVerifier.GetString2(-1142129522), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144232081)), CallerVerifier.GetString2(-1142129517), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144232159)), CallerVerifier.GetString2(-1142129565), od_WC, ms_Odeslat)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144232832)), CallerVerifier.GetString2(-1142129549), od_WC, ms_Odeslat)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144232197)), CallerVerifier.GetString2(-1144823170), od_WC, ms_Odeslat)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144232732)), CallerVerifier.GetString2(-1144823258), od_WC, ms_Odeslat)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144232636)), CallerVerifier.GetString2(-1142129593), od_WC, ms_Odeslat)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144232649)), CallerVerifier.GetString2(-1144823228), od_WC, ms_Odeslat)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144232568)), CallerVerifier.GetString2(-1144823293), od_WC, ms_Odeslat)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144010712)), CallerVerifier.GetString2(-1142129617), od_WC, ms_Odeslat)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144232317)), CallerVerifier.GetString2(-1143517207), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144010703)), CallerVerifier.GetString2(-1142129610), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144148102)), CallerVerifier.GetString2(-1143961626), od_WC, ms_Odeslat)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144148107)), CallerVerifier.GetString2(-1143961609), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144241429)), CallerVerifier.GetString2(-1142129660), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendBooleanField(odr(CallerVerifier.GetString2(-1142129173)), CallerVerifier.GetString2(-1142129178), od_WC, ms_Odeslat)
                                    ' This AppendFieldToLists call omits the trailing flags, so it
                                    ' runs with the helper's default options, unlike its
                                    ' neighbours.
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144148117)), CallerVerifier.GetString2(-1143962095), od_WC, ms_Odeslat)
                                    AppHelper.AppendBooleanField(odr(CallerVerifier.GetString2(-1144227334)), CallerVerifier.GetString2(-1143021867), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144226690)), CallerVerifier.GetString2(-1142129161), od_WC, ms_Odeslat)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144279391)), CallerVerifier.GetString2(-1142129214), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1143961370)), CallerVerifier.GetString2(-1143961357), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144397672)), CallerVerifier.GetString2(-1143961394), od_WC, ms_Odeslat)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1143016839)), CallerVerifier.GetString2(-1143961383), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1143016827)), CallerVerifier.GetString2(-1143961388), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144105421)), CallerVerifier.GetString2(-1144699272), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144675035)), CallerVerifier.GetString2(-1142129199), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144226630)), CallerVerifier.GetString2(-1143961704), od_WC, ms_Odeslat)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144227034)), CallerVerifier.GetString2(-1143961750), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144204765)), CallerVerifier.GetString2(-1143515597), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144237114)), CallerVerifier.GetString2(-1142129246), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144237450)), CallerVerifier.GetString2(-1142129271), od_WC, ms_Odeslat)
                                    AppHelper.AppendBooleanField(odr(CallerVerifier.GetString2(-1144237684)), CallerVerifier.GetString2(-1143018854), od_WC, ms_Odeslat)
                                    AppHelper.AppendBooleanField(odr(CallerVerifier.GetString2(-1144237889)), CallerVerifier.GetString2(-1143018942), od_WC, ms_Odeslat)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144226975)), CallerVerifier.GetString2(-1144929931), od_WC, ms_Odeslat)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144238201)), CallerVerifier.GetString2(-1143028051), od_WC, ms_Odeslat)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144238272)), CallerVerifier.GetString2(-1142129262), od_WC, ms_Odeslat)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144238148)), CallerVerifier.GetString2(-1142129312), od_WC, ms_Odeslat)
                                    AppHelper.AppendBooleanField(odr(CallerVerifier.GetString2(-1144227144)), CallerVerifier.GetString2(-1142129335), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144226634)), CallerVerifier.GetString2(-1142129313), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144227095)), CallerVerifier.GetString2(-1142129361), od_WC, ms_Odeslat)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144682745)), CallerVerifier.GetString2(-1142129345), od_WC, ms_Odeslat)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144682729)), CallerVerifier.GetString2(-1142129395), od_WC, ms_Odeslat)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144682272)), CallerVerifier.GetString2(-1142129380), od_WC, ms_Odeslat)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144682256)), CallerVerifier.GetString2(-1142128926), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144238677)), CallerVerifier.GetString2(-1142128949), od_WC, ms_Odeslat)
                                    AppHelper.AppendBooleanField(odr(CallerVerifier.GetString2(-1144238660)), CallerVerifier.GetString2(-1142128942), od_WC, ms_Odeslat)
                                    'Intrastat
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144227789)), CallerVerifier.GetString2(-1142128964), od_WC, ms_Odeslat)
                                    AppHelper.AppendBooleanField(odr(CallerVerifier.GetString2(-1144238897)), CallerVerifier.GetString2(-1142129021), od_WC, ms_Odeslat)
                                    AppHelper.AppendBooleanField(odr(CallerVerifier.GetString2(-1144239936)), CallerVerifier.GetString2(-1142129005), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144239134)), CallerVerifier.GetString2(-1142129030), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144239723)), CallerVerifier.GetString2(-1142129086), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144227774)), CallerVerifier.GetString2(-1143768990), od_WC, ms_Odeslat)
                                    AppHelper.AppendBooleanField(odr(CallerVerifier.GetString2(-1144227913)), CallerVerifier.GetString2(-1142129068), od_WC, ms_Odeslat)
                                    AppHelper.AppendBooleanField(odr(CallerVerifier.GetString2(-1144240223)), CallerVerifier.GetString2(-1143018957), od_WC, ms_Odeslat)
                                    AppHelper.AppendBooleanField(odr(CallerVerifier.GetString2(-1144227868)), CallerVerifier.GetString2(-1142129095), od_WC, ms_Odeslat)
                                    AppHelper.AppendBooleanField(odr(CallerVerifier.GetString2(-1144234313)), CallerVerifier.GetString2(-1142129138), od_WC, ms_Odeslat)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144228279)), CallerVerifier.GetString2(-1142988463), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144249907)), CallerVerifier.GetString2(-1142129123), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144249874)), CallerVerifier.GetString2(-1142128672), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144234168)), CallerVerifier.GetString2(-1142128654), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144250294)), CallerVerifier.GetString2(-1142128678), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144234482)), CallerVerifier.GetString2(-1142128723), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144234065)), CallerVerifier.GetString2(-1142128715), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1142128739)), CallerVerifier.GetString2(-1142128791), od_WC, ms_Odeslat)
                                    AppHelper.AppendBooleanField(odr(CallerVerifier.GetString2(-1144240569)), CallerVerifier.GetString2(-1142128773), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144240149)), CallerVerifier.GetString2(-1142128822), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144228606)), CallerVerifier.GetString2(-1142128804), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144228118)), CallerVerifier.GetString2(-1143961485), od_WC, ms_Odeslat)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144235813)), CallerVerifier.GetString2(-1142128838), od_WC, ms_Odeslat)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144236168)), CallerVerifier.GetString2(-1142128884), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144204718)), CallerVerifier.GetString2(-1143599377), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144204735)), CallerVerifier.GetString2(-1143515646), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144204688)), CallerVerifier.GetString2(-1143515631), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144204585)), CallerVerifier.GetString2(-1143515168), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144204602)), CallerVerifier.GetString2(-1143515145), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144204555)), CallerVerifier.GetString2(-1143515194), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144204572)), CallerVerifier.GetString2(-1143515179), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144204996)), CallerVerifier.GetString2(-1143515228), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144205012)), CallerVerifier.GetString2(-1143515253), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144204884)), CallerVerifier.GetString2(-1143515239), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144204836)), CallerVerifier.GetString2(-1143515281), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144204852)), CallerVerifier.GetString2(-1143515267), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144204804)), CallerVerifier.GetString2(-1143515325), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144205224)), CallerVerifier.GetString2(-1143515311), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144205240)), CallerVerifier.GetString2(-1143515353), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144205192)), CallerVerifier.GetString2(-1143515339), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144205208)), CallerVerifier.GetString2(-1143515365), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144205150)), CallerVerifier.GetString2(-1143514903), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144205102)), CallerVerifier.GetString2(-1143514881), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144240867)), CallerVerifier.GetString2(-1142144790), od_WC, ms_Odeslat)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144241402)), CallerVerifier.GetString2(-1142144779), od_WC, ms_Odeslat)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144229648)), CallerVerifier.GetString2(-1144348928), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144241928)), CallerVerifier.GetString2(-1142144808), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144229977)), CallerVerifier.GetString2(-1142144861), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144230215)), CallerVerifier.GetString2(-1142144844), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144230860)), CallerVerifier.GetString2(-1142144869), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144230762)), CallerVerifier.GetString2(-1142144918), od_WC, ms_Odeslat)
                                    AppHelper.AppendBooleanField(odr(CallerVerifier.GetString2(-1144230262)), CallerVerifier.GetString2(-1142144903), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1142144952)), CallerVerifier.GetString2(-1142144956), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1142144938)), CallerVerifier.GetString2(-1142144965), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144207338)), CallerVerifier.GetString2(-1143960927), od_WC, ms_Odeslat, True, False, False)
                                    'Projekt
                                    AppHelper.AppendBooleanField(odr(CallerVerifier.GetString2(-1144249795)), CallerVerifier.GetString2(-1142145010), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144025505)), CallerVerifier.GetString2(-1144016202), od_WC, ms_Odeslat, True, False, False)
                                    'Splatnost po
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144106641)), CallerVerifier.GetString2(-1142141465), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144123428)), CallerVerifier.GetString2(-1142141450), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144123405)), CallerVerifier.GetString2(-1142141498), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144231079)), CallerVerifier.GetString2(-1142145005), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144230953)), CallerVerifier.GetString2(-1142144520), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144127086)), CallerVerifier.GetString2(-1143957418), od_WC, ms_Odeslat)
                                    AppHelper.AppendBooleanField(odr(CallerVerifier.GetString2(-1144226110)), CallerVerifier.GetString2(-1143960982), od_WC, ms_Odeslat)

                                    ' Every insert in this method is assembled the same way: the
                                    ' column list, a GetString2 joining fragment, the value list
                                    ' and a closing fragment.
                                    od_SQL = od_WC & CallerVerifier.GetString2(-1144495455) & ms_Odeslat & CallerVerifier.GetString2(-1144100262)
                                    ' Only the header insert and its ID read are guarded here. On
                                    ' a failure the error is logged, iva_ID becomes 0 and the loop
                                    ' moves on to the next source key. A rejected header therefore
                                    ' does not set b_Error and does not abort the run.
                                    Try
                                        p_Command.CommandText = od_SQL
                                        p_Command.ExecuteNonQuery()

                                        ' Right after the insert, a GetString2 scalar query runs
                                        ' on the same command, and its integer result is used as
                                        ' the new header's key for the child inserts. If the
                                        ' result is DBNull, CInt throws and the Catch sets iva_ID
                                        ' to 0.
                                        p_Command.CommandText = CallerVerifier.GetString2(-1144354481)
                                        iva_ID = CInt(p_Command.ExecuteScalar())
                                    Catch
                                        ' The failure is logged with the source row's match-column
                                        ' value, so the log names the failed header by the value
                                        ' used to compare it with the target.
                                        If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142144549)) & CallerVerifier.GetString2(-1144118488) & odr(CallerVerifier.GetString2(-1144124964)), logView, Nothing, String.Empty, True)
                                        ms_Report &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142144549)) & CallerVerifier.GetString2(-1144118488) & odr(CallerVerifier.GetString2(-1144124964)), CallerVerifier.GetString2(-1144108132))
                                        iva_ID = 0
                                    End Try
                                    ' Only a positive key counts as success. A 0 from the Catch,
                                    ' or any other non-positive result, takes the failure branch.
                                    If iva_ID > 0 Then
                                        ' The new key is added at position Ri, so
                                        ' oList_ID_NewAdd(i) is the target key for source key
                                        ' oList_ID_Add(i).
                                        oList_ID_NewAdd.Add(iva_ID)
                                        If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142141483)), odr(CallerVerifier.GetString2(-1144124964))), logView, Nothing, String.Empty, True)
                                        ms_Report &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142141483)), odr(CallerVerifier.GetString2(-1144124964))), CallerVerifier.GetString2(-1144108132))
                                        ' The child rows are selected from the source by the
                                        ' header's key-column value.
                                        od_SQL = CallerVerifier.GetString2(-1142144720) & odr(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262)
                                        ' DataAccess.CurrentReader is a shared field. This reader
                                        ' reads from sourceConnection, while the inserts below go
                                        ' through p_Command on the target connection.
                                        DataAccess.CurrentReader = DataAccess.OpenReader(sourceConnection, od_SQL)
                                        Try

                                            If DataAccess.CurrentReader.HasRows Then
                                                Do While DataAccess.CurrentReader.Read
                                                    od_WC = CallerVerifier.GetString2(-1142131131)
                                                    ' Each child's value list starts with iva_ID, which
                                                    ' links it to the header just inserted. An escaped
                                                    ' text value follows, then a value passed through
                                                    ' NormalizeDecimalPoint. CStr throws on a null
                                                    ' column, so both source columns must hold values.
                                                    ms_Odeslat = iva_ID.ToString & CallerVerifier.GetString2(-1144274041) & AppHelper.EscapeQuotes(CStr(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144124964)))) & CallerVerifier.GetString2(-1144016215) & AppHelper.NormalizeDecimalPoint(CStr(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144126548)))) & String.Empty

                                                    AppHelper.AppendFieldToLists(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144123753)), CallerVerifier.GetString2(-1142131194), od_WC, ms_Odeslat, True, False, False)

                                                    AppHelper.AppendFieldIfNotEmpty(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144233979)), CallerVerifier.GetString2(-1142131180), od_WC, ms_Odeslat)

                                                    ' Child inserts have no Try of their own. A failing
                                                    ' child insert throws to the outer Catch, which
                                                    ' rolls back the whole run rather than skipping that
                                                    ' child.
                                                    od_SQL = od_WC & CallerVerifier.GetString2(-1144495455) & ms_Odeslat & CallerVerifier.GetString2(-1144100262)
                                                    p_Command.CommandText = od_SQL
                                                    p_Command.ExecuteNonQuery()
                                                    If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142144340)), DataAccess.CurrentReader(CallerVerifier.GetString2(-1144124964))), logView, Nothing, String.Empty, True)
                                                    ms_Report &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142144340)), DataAccess.CurrentReader(CallerVerifier.GetString2(-1144124964))), CallerVerifier.GetString2(-1144108132))
                                                Loop
                                            End If
                                        Finally
                                            ' The Finally closes and clears the shared reader even
                                            ' when a child insert throws, so CurrentReader does
                                            ' not stay set after this header.
                                            DataAccess.CurrentReader.Close()
                                            DataAccess.CurrentReader = Nothing
                                        End Try
                                    Else
                                        If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142144549)) & CallerVerifier.GetString2(-1144118488) & odr(CallerVerifier.GetString2(-1144124964)), logView, Nothing, String.Empty, True)
                                        ms_Report &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142144549)) & CallerVerifier.GetString2(-1144118488) & odr(CallerVerifier.GetString2(-1144124964)), CallerVerifier.GetString2(-1144108132))
                                        ' The failure branch still adds 0, keeping oList_ID_NewAdd
                                        ' matched to oList_ID_Add. The od_PF phase accepts only
                                        ' positive entries from this list and sends anything else
                                        ' to LookupValue.
                                        oList_ID_NewAdd.Add(0)
                                    End If
                                Else
                                    If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142144437)) & CallerVerifier.GetString2(-1144118488) & oList_ID_Add(Ri), logView, Nothing, String.Empty, True)
                                    ms_Report &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142144437)) & CallerVerifier.GetString2(-1144118488) & oList_ID_Add(Ri), CallerVerifier.GetString2(-1144108132))
                                End If
                            Next
                            ' The phase-end line is logged after all issued keys have been
                            ' handled, including those whose header failed and was skipped.
                            If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142144494)), logView, Nothing, String.Empty, True)
                            ms_Report &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142144494)), CallerVerifier.GetString2(-1144108132))
                        End If

                        'PF Faktury
                        If includeReceived Then
                            ' The received phase repeats the issued pattern with t_ProductPF,
                            ' iap_ID and oList_ID_NewAddPF. Its child rows, however, are
                            ' validated, remapped and recorded in the parallel line lists.
                            If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143962587)) & oList_ID_AddPF.Count.ToString, logView, Nothing, String.Empty, True)
                            ms_Report &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143962587)) & oList_ID_AddPF.Count.ToString, CallerVerifier.GetString2(-1144108132))

                            If Not progressBar Is Nothing Then
                                progressBar.Properties.Step = 1
                                progressBar.Properties.PercentView = True
                                ' The bar is rescaled to the number of received keys, just as for
                                ' the issued phase.
                                progressBar.Properties.Maximum = oList_ID_AddPF.Count
                                progressBar.Properties.Minimum = 0
                                progressBar.EditValue = 0
                            End If

                            ' Ti walks oList_ID_AddPF by index. The success and failure branches
                            ' below each add one entry to oList_ID_NewAddPF, which keeps the
                            ' positions matched for the od_DF phase.
                            For Ti = 0 To oList_ID_AddPF.Count - 1

                                If Not progressBar Is Nothing Then
                                    progressBar.PerformStep()
                                End If
                                If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143962130)), oList_ID_AddPF(Ti)), logView, Nothing, String.Empty, True)
                                ms_Report &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143962130)), oList_ID_AddPF(Ti)), CallerVerifier.GetString2(-1144108132))

                                ' The GetString2 query text is completed with the received source
                                ' key, and the matching row is loaded as t_ProductPF.
                                od_SQL = CallerVerifier.GetString2(-1143962223) & oList_ID_AddPF(Ti) & CallerVerifier.GetString2(-1144100262)
                                t_ProductPF = DataAccess.FillDataTableFromConnString(od_SQL, CallerVerifier.GetString2(-1144368560), sourceConnection)
                                t_ProductPF.PrimaryKey = New DataColumn() {t_ProductPF.Columns(CallerVerifier.GetString2(-1144101327))}

                                'Faktura z databáze
                                If Not t_ProductPF Is Nothing Then
                                    ' Only the first row is used as the received header, since the
                                    ' query selects by one key.
                                    odr = t_ProductPF.Rows(0)

                                    'Hlavička
                                    od_WC = CallerVerifier.GetString2(-1143962292)
                                    ' The received header starts with a quoted value and one
                                    ' escaped value. Several of the Append calls below reuse
                                    ' target column names from the issued header, fed from the
                                    ' same source columns.
                                    ms_Odeslat = AppHelper.QuoteWithSuffix(CStr(odr(CallerVerifier.GetString2(-1144232891))), String.Empty) & CallerVerifier.GetString2(-1144274041) & AppHelper.EscapeQuotes(CStr(odr(CallerVerifier.GetString2(-1144102463)))) & CallerVerifier.GetString2(-1144101247)

                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144333463)), CallerVerifier.GetString2(-1143962355), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144105847)), CallerVerifier.GetString2(-1142996912), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144339634)), CallerVerifier.GetString2(-1142996615), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144333234)), CallerVerifier.GetString2(-1142996948), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144181363)), CallerVerifier.GetString2(-1142996988), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144328619)), CallerVerifier.GetString2(-1143962349), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144181346)), CallerVerifier.GetString2(-1142996483), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1143961873)), CallerVerifier.GetString2(-1143961869), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144328739)), CallerVerifier.GetString2(-1143961915), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144181396)), CallerVerifier.GetString2(-1142996567), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144339952)), CallerVerifier.GetString2(-1142996667), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144216597)), CallerVerifier.GetString2(-1143768971), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1143961903)), CallerVerifier.GetString2(-1143961947), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1143635855)), CallerVerifier.GetString2(-1143961969), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1143961959)), CallerVerifier.GetString2(-1143961961), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144237197)), CallerVerifier.GetString2(-1144495361), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144124964)), CallerVerifier.GetString2(-1143962013), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1142982715)), CallerVerifier.GetString2(-1144355741), od_WC, ms_Odeslat)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1143961997)), CallerVerifier.GetString2(-1143962048), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144223682)), CallerVerifier.GetString2(-1143962069), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1143962053)), CallerVerifier.GetString2(-1143962097), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144909681)), CallerVerifier.GetString2(-1142996674), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144293758)), CallerVerifier.GetString2(-1142996713), od_WC, ms_Odeslat)
                                    ' Like its counterpart in the issued header, this
                                    ' AppendFieldToLists call runs without the trailing flags.
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144148117)), CallerVerifier.GetString2(-1143962095), od_WC, ms_Odeslat)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144148102)), CallerVerifier.GetString2(-1143961626), od_WC, ms_Odeslat)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144148107)), CallerVerifier.GetString2(-1143961609), od_WC, ms_Odeslat)
                                    AppHelper.AppendBooleanField(odr(CallerVerifier.GetString2(-1144227334)), CallerVerifier.GetString2(-1143021867), od_WC, ms_Odeslat)
                                    AppHelper.AppendBooleanField(odr(CallerVerifier.GetString2(-1144913848)), CallerVerifier.GetString2(-1143961657), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144475685)), CallerVerifier.GetString2(-1143961644), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144231516)), CallerVerifier.GetString2(-1143961677), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144226630)), CallerVerifier.GetString2(-1143961704), od_WC, ms_Odeslat)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144227034)), CallerVerifier.GetString2(-1143961750), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144204765)), CallerVerifier.GetString2(-1143515597), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144364389)), CallerVerifier.GetString2(-1142985599), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144911170)), CallerVerifier.GetString2(-1142996599), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144238201)), CallerVerifier.GetString2(-1143028051), od_WC, ms_Odeslat)
                                    'Odběratel
                                    AppHelper.AppendBooleanField(odr(CallerVerifier.GetString2(-1144913825)), CallerVerifier.GetString2(-1143961735), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144117435)), CallerVerifier.GetString2(-1143961791), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144333513)), CallerVerifier.GetString2(-1143961774), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144333447)), CallerVerifier.GetString2(-1143961824), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144123361)), CallerVerifier.GetString2(-1143961802), od_WC, ms_Odeslat)
                                    AppHelper.AppendBooleanField(odr(CallerVerifier.GetString2(-1143372764)), CallerVerifier.GetString2(-1143839971), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144904570)), CallerVerifier.GetString2(-1142994111), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1143961850)), CallerVerifier.GetString2(-1143961833), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1143961370)), CallerVerifier.GetString2(-1143961357), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144397672)), CallerVerifier.GetString2(-1143961394), od_WC, ms_Odeslat)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1143016839)), CallerVerifier.GetString2(-1143961383), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1143016827)), CallerVerifier.GetString2(-1143961388), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144105421)), CallerVerifier.GetString2(-1144699272), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendBooleanField(odr(CallerVerifier.GetString2(-1143961433)), CallerVerifier.GetString2(-1143961422), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1143961469)), CallerVerifier.GetString2(-1143961452), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144228118)), CallerVerifier.GetString2(-1143961485), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1143961536)), CallerVerifier.GetString2(-1143961508), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1143961554)), CallerVerifier.GetString2(-1143961538), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1143961588)), CallerVerifier.GetString2(-1143961582), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1143363301)), CallerVerifier.GetString2(-1143961114), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1143961100)), CallerVerifier.GetString2(-1143961121), od_WC, ms_Odeslat, True, False, False)
                                    'Kontakt
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144390225)), CallerVerifier.GetString2(-1142996265), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144390300)), CallerVerifier.GetString2(-1142996346), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144390087)), CallerVerifier.GetString2(-1143961184), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144651672)), CallerVerifier.GetString2(-1143961161), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144651706)), CallerVerifier.GetString2(-1143961210), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1143961195)), CallerVerifier.GetString2(-1143961224), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1143961279)), CallerVerifier.GetString2(-1143961260), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1143759855)), CallerVerifier.GetString2(-1143961283), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1143961343)), CallerVerifier.GetString2(-1143961315), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1143960849)), CallerVerifier.GetString2(-1143960837), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1143960843)), CallerVerifier.GetString2(-1143960895), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144647558)), CallerVerifier.GetString2(-1143960877), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144207338)), CallerVerifier.GetString2(-1143960927), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1143960912)), CallerVerifier.GetString2(-1143960954), od_WC, ms_Odeslat, True, False, False)
                                    AppHelper.AppendBooleanField(odr(CallerVerifier.GetString2(-1144226110)), CallerVerifier.GetString2(-1143960982), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144110453)), CallerVerifier.GetString2(-1142141576), od_WC, ms_Odeslat)
                                    AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144025505)), CallerVerifier.GetString2(-1144016202), od_WC, ms_Odeslat, True, False, False)

                                    ' The received header insert uses the same four-part layout as
                                    ' the issued one.
                                    od_SQL = od_WC & CallerVerifier.GetString2(-1144495455) & ms_Odeslat & CallerVerifier.GetString2(-1144100262)
                                    ' As in the issued phase, a failed header insert or ID read
                                    ' only logs the error and sets iap_ID to 0, and the loop
                                    ' continues with the next key.
                                    Try
                                        p_Command.CommandText = od_SQL
                                        p_Command.ExecuteNonQuery()

                                        p_Command.CommandText = CallerVerifier.GetString2(-1144354481)
                                        iap_ID = CInt(p_Command.ExecuteScalar())
                                    Catch
                                        If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143961063)) & CallerVerifier.GetString2(-1144118488) & odr(CallerVerifier.GetString2(-1144124964)), logView, Nothing, String.Empty, True)
                                        ms_Report &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143961063)) & CallerVerifier.GetString2(-1144118488) & odr(CallerVerifier.GetString2(-1144124964)), CallerVerifier.GetString2(-1144108132))
                                        iap_ID = 0
                                    End Try
                                    ' A positive iap_ID is added at position Ti of
                                    ' oList_ID_NewAddPF and becomes the parent key of every line
                                    ' inserted below.
                                    If iap_ID > 0 Then
                                        oList_ID_NewAddPF.Add(iap_ID)
                                        If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143960660)), odr(CallerVerifier.GetString2(-1144124964))), logView, Nothing, String.Empty, True)
                                        ms_Report &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143960660)), odr(CallerVerifier.GetString2(-1144124964))), CallerVerifier.GetString2(-1144108132))

                                        ' The lines of this received header are selected from the
                                        ' source by its key-column value.
                                        od_SQL = CallerVerifier.GetString2(-1142143866) & odr(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262)
                                        DataAccess.CurrentReader = DataAccess.OpenReader(sourceConnection, od_SQL)
                                        Try

                                            If DataAccess.CurrentReader.HasRows Then
                                                Do While DataAccess.CurrentReader.Read
                                                    od_WC = CallerVerifier.GetString2(-1142994092)

                                                    ' Two required columns are checked before anything
                                                    ' is built. If either is null or empty, the line is
                                                    ' logged with its header's match value, b_Error is
                                                    ' set and the whole received phase stops, so the run
                                                    ' ends in rollback.
                                                    If AppHelper.IsNullOrEmptyValue(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144123753))) Or AppHelper.IsNullOrEmptyValue(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117404))) Then
                                                        If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143960572)), odr(CallerVerifier.GetString2(-1144124964))), logView, Nothing, String.Empty, True)
                                                        ms_Report &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143960572)), odr(CallerVerifier.GetString2(-1144124964))), CallerVerifier.GetString2(-1144108132))
                                                        b_Error = True
                                                        ' GoTo Konec leaves the Do loop, the Try and the
                                                        ' For. The Finally still closes the reader on the
                                                        ' way out, and Konec writes the phase-end line.
                                                        GoTo Konec
                                                    End If
                                                    ' The line's value list starts with iap_ID, followed
                                                    ' by the two escaped values that have just been
                                                    ' checked for content.
                                                    ms_Odeslat = CStr(iap_ID) & CallerVerifier.GetString2(-1144274041) & AppHelper.EscapeQuotes(CStr(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144123753)))) & CallerVerifier.GetString2(-1144274019) & AppHelper.EscapeQuotes(CStr(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117404)))) & CallerVerifier.GetString2(-1144101247)

                                                    AppHelper.AppendFieldToLists(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117424)), CallerVerifier.GetString2(-1143960139), od_WC, ms_Odeslat, True, False, False)
                                                    AppHelper.AppendFieldToLists(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117386)), CallerVerifier.GetString2(-1143960186), od_WC, ms_Odeslat, True, False, False)
                                                    AppHelper.AppendFieldToLists(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117398)), CallerVerifier.GetString2(-1142993681), od_WC, ms_Odeslat, True, False, False)
                                                    AppHelper.AppendFieldToLists(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117435)), CallerVerifier.GetString2(-1143961791), od_WC, ms_Odeslat, True, False, False)
                                                    AppHelper.AppendFieldIfNotEmpty(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144390225)), CallerVerifier.GetString2(-1142996265), od_WC, ms_Odeslat)
                                                    AppHelper.AppendFieldIfNotEmpty(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144390300)), CallerVerifier.GetString2(-1142996346), od_WC, ms_Odeslat)
                                                    AppHelper.AppendFieldToLists(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144098548)), CallerVerifier.GetString2(-1142993713), od_WC, ms_Odeslat, True, False, False)
                                                    AppHelper.AppendFieldToLists(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144118496)), CallerVerifier.GetString2(-1142993704), od_WC, ms_Odeslat, True, False, False)
                                                    AppHelper.AppendFieldToLists(DataAccess.CurrentReader(CallerVerifier.GetString2(-1143961343)), CallerVerifier.GetString2(-1143961315), od_WC, ms_Odeslat, True, False, False)

                                                    ' ms_CisloFaktury is settled in three cases. If the
                                                    ' first column is null but the second is not,
                                                    ' SaveRecordWithParent runs with the GetString2
                                                    ' default string as the parent value. If both are
                                                    ' null, that default string is used directly. If the
                                                    ' first column has a value, SaveRecordByCode saves
                                                    ' it, and its returned string is the parent value
                                                    ' for SaveRecordWithParent. Both helpers receive
                                                    ' p_Command, which carries the open transaction.
                                                    If DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117347)) Is DBNull.Value Then
                                                        If Not DataAccess.CurrentReader(CallerVerifier.GetString2(-1144181384)) Is DBNull.Value Then
                                                            ms_CisloFaktury = SaveRecordWithParent(p_Command, CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144181384), CStr(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144181384))), CallerVerifier.GetString2(-1144117347), CallerVerifier.GetString2(-1144224437), 40S, CallerVerifier.GetString2(-1144234784), String.Empty)
                                                        Else
                                                            ms_CisloFaktury = CallerVerifier.GetString2(-1144224437)
                                                        End If
                                                    Else
                                                        ms_SQL_01 = SaveRecordByCode(p_Command, CallerVerifier.GetString2(-1144609939), CallerVerifier.GetString2(-1144117347), CStr(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117347))), 40S, CallerVerifier.GetString2(-1144118350), String.Empty)
                                                        ms_CisloFaktury = SaveRecordWithParent(p_Command, CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144181384), CStr(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144181384))), CallerVerifier.GetString2(-1144117347), ms_SQL_01, 40S, CallerVerifier.GetString2(-1144234784), String.Empty)
                                                    End If

                                                    ' The value is appended only when it differs from
                                                    ' the default string. In the case where both columns
                                                    ' are null, it is never appended.
                                                    If ms_CisloFaktury <> CallerVerifier.GetString2(-1144224437) Then
                                                        AppHelper.AppendFieldIfNotEmpty(ms_CisloFaktury, CallerVerifier.GetString2(-1142993665), od_WC, ms_Odeslat)
                                                    End If

                                                    od_SQL = od_WC & CallerVerifier.GetString2(-1144495455) & ms_Odeslat & CallerVerifier.GetString2(-1144100262)
                                                    ' Unlike a header failure, a failed line insert sets
                                                    ' b_Error and jumps to Konec. One bad line therefore
                                                    ' aborts the received phase and forces a rollback.
                                                    Try
                                                        p_Command.CommandText = od_SQL
                                                        p_Command.ExecuteNonQuery()

                                                        ' The success line names the inserted line by its
                                                        ' second checked column.
                                                        If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143960213)), DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117404))), logView, Nothing, String.Empty, True)
                                                        ms_Report &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143960213)), DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117404))), CallerVerifier.GetString2(-1144108132))
                                                    Catch
                                                        ' The failure line names both the line and its
                                                        ' parent header by their match values.
                                                        If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143960258)), DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117404)), odr(CallerVerifier.GetString2(-1144124964))), logView, Nothing, String.Empty, True)
                                                        ms_Report &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143960258)), DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117404)), odr(CallerVerifier.GetString2(-1144124964))), CallerVerifier.GetString2(-1144108132))
                                                        b_Error = True
                                                        GoTo Konec
                                                    End Try

                                                    ' The scalar read for the new line key sits outside
                                                    ' the Try above. If it fails, the exception goes to
                                                    ' the outer Catch.
                                                    p_Command.CommandText = CallerVerifier.GetString2(-1144354481)
                                                    iap_BillingID = CInt(p_Command.ExecuteScalar())
                                                    oList_ID_DetailPole_Add.Add(CInt(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144101327))))
                                                    oList_ID_MainPole_Add.Add(iap_BillingID)

                                                    ' IIf chooses one of two GetString2 fragments
                                                    ' according to the shared DataAccess.IsDirty flag.
                                                    ' The statement then embeds the new line key and the
                                                    ' new header key, and it runs inside the same
                                                    ' transaction.
                                                    od_SQL = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1142993758) & iap_BillingID.ToString() & CallerVerifier.GetString2(-1144132016) & iap_ID.ToString() & CallerVerifier.GetString2(-1144100262)
                                                    p_Command.CommandText = od_SQL
                                                    p_Command.ExecuteNonQuery()
                                                Loop
                                            End If
                                        Finally
                                            DataAccess.CurrentReader.Close()
                                            DataAccess.CurrentReader = Nothing
                                        End Try
                                    Else
                                        If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143961063)) & CallerVerifier.GetString2(-1144118488) & odr(CallerVerifier.GetString2(-1144124964)), logView, Nothing, String.Empty, True)
                                        ms_Report &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143961063)) & CallerVerifier.GetString2(-1144118488) & odr(CallerVerifier.GetString2(-1144124964)), CallerVerifier.GetString2(-1144108132))
                                        ' The failure branch adds 0 so that oList_ID_NewAddPF
                                        ' stays position-matched with oList_ID_AddPF.
                                        oList_ID_NewAddPF.Add(0)
                                    End If
                                Else
                                    If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143959940)) & CallerVerifier.GetString2(-1144118488) & oList_ID_AddPF(Ti), logView, Nothing, String.Empty, True)
                                    ms_Report &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143959940)) & CallerVerifier.GetString2(-1144118488) & oList_ID_AddPF(Ti), CallerVerifier.GetString2(-1144108132))
                                End If
                            Next
' Konec is reached both at the normal end of the loop and through the GoTo jumps. It only writes
' the phase-end line; the b_Error check after it decides what happens next.
Konec:
                            If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143960037)), logView, Nothing, String.Empty, True)
                            ms_Report &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143960037)), CallerVerifier.GetString2(-1144108132))
                        End If

                        ' The od_DF phase runs only when no earlier phase set b_Error. Otherwise
                        ' control goes straight to the rollback below.
                        If Not b_Error Then

                            If Not progressBar Is Nothing Then
                                progressBar.Properties.Step = 1
                                progressBar.Properties.PercentView = True
                                ' The bar is rescaled to the number of od_DF rows, and each row
                                ' steps it once.
                                progressBar.Properties.Maximum = od_DF.Rows.Count
                                progressBar.Properties.Minimum = 0
                                progressBar.EditValue = 0
                            End If

                            If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143959265)), logView, Nothing, String.Empty, True)
                            ms_Report &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143959265)), CallerVerifier.GetString2(-1144108132))
                            ' Each od_DF row is inserted as a new target row with remapped parent
                            ' keys, and then its od_PF lines are inserted under the new row.
                            For Each odr In od_DF.Rows

                                If Not progressBar Is Nothing Then
                                    progressBar.PerformStep()
                                End If
                                ' Processing messages for each row keeps the UI responsive during
                                ' what may be the longest phase.
                                Application.DoEvents()

                                od_WC = CallerVerifier.GetString2(-1143958842)

                                ' With includeReceived on, a parent copied in this run is found in
                                ' oList_ID_AddPF, and its new key is read at the same index of
                                ' oList_ID_NewAddPF. For example, AddPF {501, 502} with NewAddPF
                                ' {9001, 9002} gives iMainID 9002 for a row referencing 502. A
                                ' parent that was not copied now is resolved through LookupIds.
                                If includeReceived Then
                                    iIndex = oList_ID_AddPF.IndexOf(CInt(odr(CallerVerifier.GetString2(-1144216835))))
                                    If iIndex > -1 Then
                                        iMainID = oList_ID_NewAddPF(iIndex)
                                        ' The row's line reference must then have been copied too.
                                        ' It is looked up in oList_ID_DetailPole_Add, and its new
                                        ' key is read at the same index of oList_ID_MainPole_Add.
                                        iIndex = oList_ID_DetailPole_Add.IndexOf(CInt(odr(CallerVerifier.GetString2(-1143775879))))
                                        If iIndex > -1 Then
                                            iDetailID = oList_ID_MainPole_Add(iIndex)
                                        Else
                                            iDetailID = 0
                                            b_Error = True
                                            ' Exit For leaves the od_DF loop with b_Error set.
                                            ' Rows already inserted in this phase are undone by
                                            ' the rollback that follows.
                                            Exit For
                                        End If
                                    Else
                                        ' iMainID and iDetailID are passed to LookupIds and read
                                        ' afterwards. Only iMainID = 0 counts as a failure; an
                                        ' iDetailID of 0 is written as the default string further
                                        ' down.
                                        LookupIds(od_Add_FakturaCheck, od_FakturaCheck, CInt(odr(CallerVerifier.GetString2(-1144216835))), iMainID, iDetailID)

                                        If iMainID = 0 Then
                                            ' The log line carries the unresolved parent reference
                                            ' taken from the od_DF row.
                                            If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143959722)) & odr(CallerVerifier.GetString2(-1144216835)), logView, Nothing, String.Empty, True)
                                            ms_Report &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143959722)) & odr(CallerVerifier.GetString2(-1144216835)), CallerVerifier.GetString2(-1144108132))
                                            b_Error = True
                                            Exit For
                                        End If

                                    End If
                                Else
                                    ' Without includeReceived, nothing was remapped, so both
                                    ' references are taken from the source row as they are.
                                    iMainID = CInt(odr(CallerVerifier.GetString2(-1144216835)))
                                    iDetailID = CInt(odr(CallerVerifier.GetString2(-1143775879)))
                                End If

                                ' IIf writes the GetString2 default string in place of a zero
                                ' iDetailID. For example, iDetailID 0 writes that string and 88
                                ' writes 88. iMainID is always written as a number. The first
                                ' value is quoted, and the two odr values between separators are
                                ' spliced without escaping.
                                ms_Odeslat = AppHelper.QuoteWithSuffix(CStr(odr(CallerVerifier.GetString2(-1144104745))), String.Empty) & CallerVerifier.GetString2(-1144185606) & odr(CallerVerifier.GetString2(-1144118301)) & CallerVerifier.GetString2(-1144016215) & iMainID & CallerVerifier.GetString2(-1144066343) & IIf(iDetailID = 0, CallerVerifier.GetString2(-1144224437), iDetailID) & CallerVerifier.GetString2(-1144066343) & odr(CallerVerifier.GetString2(-1144118778)) & CallerVerifier.GetString2(-1144185606) & odr(CallerVerifier.GetString2(-1144104207)) & CallerVerifier.GetString2(-1144101247)
                                AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144105497)), CallerVerifier.GetString2(-1143958940), od_WC, ms_Odeslat)

                                ' ms_LastValues is a snapshot of this row's value list taken at
                                ' this point, before the remaining fields are appended. The inner
                                ' Catch writes it to the log so a failure can be traced to the
                                ' od_DF row being processed. It stays empty when a failure happens
                                ' in an earlier phase.
                                ms_LastValues = ms_Odeslat
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144355584)), CallerVerifier.GetString2(-1143958966), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144355564)), CallerVerifier.GetString2(-1143958948), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144123118)), CallerVerifier.GetString2(-1144488434), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144853197)), CallerVerifier.GetString2(-1143049498), od_WC, ms_Odeslat)
                                AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144112021)), CallerVerifier.GetString2(-1144295491), od_WC, ms_Odeslat)
                                AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144127272)), CallerVerifier.GetString2(-1143959003), od_WC, ms_Odeslat)
                                AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144109908)), CallerVerifier.GetString2(-1143959030), od_WC, ms_Odeslat)
                                AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144109958)), CallerVerifier.GetString2(-1143959036), od_WC, ms_Odeslat)
                                AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144396810)), CallerVerifier.GetString2(-1143959359), od_WC, ms_Odeslat)

                                ' A nonzero iAieIDCasSkSr overrides this column for every row. For
                                ' example, with iAieIDCasSkSr 7, every inserted row gets 7,
                                ' whatever the source row holds.
                                If iAieIDCasSkSr = 0 Then
                                    AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144149713)), CallerVerifier.GetString2(-1143815888), od_WC, ms_Odeslat)
                                Else
                                    ' The integer itself is passed as the value, so
                                    ' AppendFieldIfNotEmpty receives a number here instead of a
                                    ' DataRow field.
                                    AppHelper.AppendFieldIfNotEmpty(iAieIDCasSkSr, CallerVerifier.GetString2(-1143815888), od_WC, ms_Odeslat)
                                End If

                                AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144010416)), CallerVerifier.GetString2(-1143959018), od_WC, ms_Odeslat)
                                AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144122903)), CallerVerifier.GetString2(-1143958553), od_WC, ms_Odeslat)
                                AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144110079)), CallerVerifier.GetString2(-1143958582), od_WC, ms_Odeslat)
                                AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144113078)), CallerVerifier.GetString2(-1143958566), od_WC, ms_Odeslat)
                                AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1143958616)), CallerVerifier.GetString2(-1143958601), od_WC, ms_Odeslat)
                                AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1143958628)), CallerVerifier.GetString2(-1143958661), od_WC, ms_Odeslat)
                                AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1143016839)), CallerVerifier.GetString2(-1143961383), od_WC, ms_Odeslat)
                                AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1143958720)), CallerVerifier.GetString2(-1143958691), od_WC, ms_Odeslat)
                                AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144226630)), CallerVerifier.GetString2(-1143961704), od_WC, ms_Odeslat)
                                AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144397593)), CallerVerifier.GetString2(-1143958744), od_WC, ms_Odeslat)
                                AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1143958726)), CallerVerifier.GetString2(-1143958730), od_WC, ms_Odeslat)
                                AppHelper.AppendBooleanField(odr(CallerVerifier.GetString2(-1143958784)), CallerVerifier.GetString2(-1143958766), od_WC, ms_Odeslat)
                                AppHelper.AppendBooleanField(odr(CallerVerifier.GetString2(-1143958302)), CallerVerifier.GetString2(-1143958286), od_WC, ms_Odeslat)
                                AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1143958336)), CallerVerifier.GetString2(-1143958307), od_WC, ms_Odeslat)
                                AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1143958360)), CallerVerifier.GetString2(-1143958337), od_WC, ms_Odeslat)
                                AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1143958388)), CallerVerifier.GetString2(-1143958382), od_WC, ms_Odeslat)
                                AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1143958426)), CallerVerifier.GetString2(-1143958453), od_WC, ms_Odeslat)
                                AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1143018658)), CallerVerifier.GetString2(-1143958434), od_WC, ms_Odeslat)
                                AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1143958493)), CallerVerifier.GetString2(-1143958477), od_WC, ms_Odeslat)
                                AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1143958527)), CallerVerifier.GetString2(-1143958038), od_WC, ms_Odeslat)
                                'Dopravce
                                AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1144227034)), CallerVerifier.GetString2(-1143961750), od_WC, ms_Odeslat)
                                AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1143362857)), CallerVerifier.GetString2(-1143959343), od_WC, ms_Odeslat)
                                AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1143362874)), CallerVerifier.GetString2(-1143959392), od_WC, ms_Odeslat)
                                AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1143362827)), CallerVerifier.GetString2(-1143958031), od_WC, ms_Odeslat)
                                AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1143362844)), CallerVerifier.GetString2(-1143958080), od_WC, ms_Odeslat)
                                AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1143362837)), CallerVerifier.GetString2(-1143958057), od_WC, ms_Odeslat)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144204765)), CallerVerifier.GetString2(-1143515597), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144204718)), CallerVerifier.GetString2(-1143599377), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144204735)), CallerVerifier.GetString2(-1143515646), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144204688)), CallerVerifier.GetString2(-1143515631), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1143363291)), CallerVerifier.GetString2(-1144016224), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1143363301)), CallerVerifier.GetString2(-1143961114), od_WC, ms_Odeslat)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1143362410)), CallerVerifier.GetString2(-1143958106), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1143362340)), CallerVerifier.GetString2(-1143958136), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1143362323)), CallerVerifier.GetString2(-1143958126), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1143362754)), CallerVerifier.GetString2(-1143958172), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1143362737)), CallerVerifier.GetString2(-1143958194), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1143362664)), CallerVerifier.GetString2(-1143958192), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144204342)), CallerVerifier.GetString2(-1143958214), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144204314)), CallerVerifier.GetString2(-1143958260), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144204782)), CallerVerifier.GetString2(-1143958250), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144204786)), CallerVerifier.GetString2(-1143957768), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1143363004)), CallerVerifier.GetString2(-1143957822), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1143362922)), CallerVerifier.GetString2(-1143957845), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144228118)), CallerVerifier.GetString2(-1143961485), od_WC, ms_Odeslat)
                                AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144343143)), CallerVerifier.GetString2(-1143957828), od_WC, ms_Odeslat)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144102554)), CallerVerifier.GetString2(-1143383395), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144102524)), CallerVerifier.GetString2(-1143957885), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144207338)), CallerVerifier.GetString2(-1143960927), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendBooleanField(odr(CallerVerifier.GetString2(-1143957857)), CallerVerifier.GetString2(-1143957909), od_WC, ms_Odeslat)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1143960912)), CallerVerifier.GetString2(-1143960954), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1143957915)), CallerVerifier.GetString2(-1143957902), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1143957939)), CallerVerifier.GetString2(-1143957926), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1143957931)), CallerVerifier.GetString2(-1143957984), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144049340)), CallerVerifier.GetString2(-1142141630), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144025505)), CallerVerifier.GetString2(-1144016202), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1142141604)), CallerVerifier.GetString2(-1142141656), od_WC, ms_Odeslat, True, False, False)
                                'Splatnost po
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144106641)), CallerVerifier.GetString2(-1142141465), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144030665)), CallerVerifier.GetString2(-1142141638), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1142141689)), CallerVerifier.GetString2(-1142141673), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1142141211)), CallerVerifier.GetString2(-1142141234), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1142141227)), CallerVerifier.GetString2(-1142141255), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144033291)), CallerVerifier.GetString2(-1142141309), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144005608)), CallerVerifier.GetString2(-1142141292), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144109896)), CallerVerifier.GetString2(-1142141327), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144005550)), CallerVerifier.GetString2(-1142141346), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144005581)), CallerVerifier.GetString2(-1142141379), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144033194)), CallerVerifier.GetString2(-1142141416), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144033276)), CallerVerifier.GetString2(-1142140936), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144033320)), CallerVerifier.GetString2(-1142140988), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144005203)), CallerVerifier.GetString2(-1142141011), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144109962)), CallerVerifier.GetString2(-1142141046), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144005145)), CallerVerifier.GetString2(-1142141033), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1144005184)), CallerVerifier.GetString2(-1142141066), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1142141103)), CallerVerifier.GetString2(-1142141133), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1142141165)), CallerVerifier.GetString2(-1142140679), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1144464847)), CallerVerifier.GetString2(-1142140731), od_WC, ms_Odeslat)
                                AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1143964809)), CallerVerifier.GetString2(-1142140754), od_WC, ms_Odeslat)
                                AppHelper.AppendBooleanField(odr(CallerVerifier.GetString2(-1144103058)), CallerVerifier.GetString2(-1142140745), od_WC, ms_Odeslat)
                                AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1142140781)), CallerVerifier.GetString2(-1142140830), od_WC, ms_Odeslat)
                                AppHelper.AppendDecimalField(odr(CallerVerifier.GetString2(-1142140809)), CallerVerifier.GetString2(-1142140858), od_WC, ms_Odeslat)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1142140885)), CallerVerifier.GetString2(-1142140892), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1142140917)), CallerVerifier.GetString2(-1142140924), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1142140437)), CallerVerifier.GetString2(-1142140444), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldToLists(odr(CallerVerifier.GetString2(-1142140469)), CallerVerifier.GetString2(-1142140476), od_WC, ms_Odeslat, True, False, False)
                                AppHelper.AppendFieldIfNotEmpty(odr(CallerVerifier.GetString2(-1143957967)), CallerVerifier.GetString2(-1143958014), od_WC, ms_Odeslat)

                                ' The od_DF insert has no Try of its own. A failure goes to the
                                ' outer Catch and rolls back everything written so far.
                                od_SQL = od_WC & CallerVerifier.GetString2(-1144495455) & ms_Odeslat & CallerVerifier.GetString2(-1144100262)
                                p_Command.CommandText = od_SQL
                                p_Command.ExecuteNonQuery()

                                p_Command.CommandText = CallerVerifier.GetString2(-1144354481)
                                ' The scalar read after the insert gives the new row's key, which
                                ' becomes the parent of every od_PF line below.
                                iva_DetailID = CInt(p_Command.ExecuteScalar())

                                ' Only a positive key continues. Otherwise this row's lines, the
                                ' companyNumber statement and its entry in the transfer list are
                                ' skipped, and b_Error is not set.
                                If iva_DetailID > 0 Then
                                    oIDsTrasferEmail.Add(CInt(odr(CallerVerifier.GetString2(-1144101327))))

                                    ' DefaultView is od_PF's single shared view, so each
                                    ' assignment to RowFilter replaces the previous row's filter.
                                    ' ToTable copies the matching lines, and the inner loop reads
                                    ' that copy rather than the view.
                                    od_MainPole_ID = od_PF.DefaultView
                                    od_MainPole_ID.RowFilter = CallerVerifier.GetString2(-1143957999) & odr(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262)

                                    Dim t_ProductPage As DataTable = od_MainPole_ID.ToTable()
                                    ' Each od_PF line is inserted under iva_DetailID. Its product
                                    ' reference is remapped first when includeIssued is on.
                                    For Each odrd In t_ProductPage.Rows
                                        If includeIssued Then
                                            ' A line's parent reference is looked up in
                                            ' oList_ID_Add, and a hit with a positive new key uses
                                            ' that key. For example, Add {10, 12} with NewAdd
                                            ' {4001, 0} maps 10 to 4001. Both 12, whose copy
                                            ' failed, and any value not in the list fall back to
                                            ' LookupValue over od_MainCheck and od_ProductCheck.
                                            iIndex = oList_ID_Add.IndexOf(CInt(odrd(CallerVerifier.GetString2(-1144315611))))
                                            If iIndex > -1 AndAlso oList_ID_NewAdd(iIndex) > 0 Then
                                                iProductID = oList_ID_NewAdd(iIndex)
                                            Else
                                                iProductID = LookupValue(od_MainCheck, od_ProductCheck, CInt(odrd(CallerVerifier.GetString2(-1144315611))))
                                                ' A LookupValue result of 0 logs the line's
                                                ' reference and text, sets b_Error and stops.
                                                If iProductID = 0 Then
                                                    If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142140501)), odrd(CallerVerifier.GetString2(-1144315611)), odrd(CallerVerifier.GetString2(-1144123753))), logView, Nothing, String.Empty, True)
                                                    ms_Report &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142140501)), odrd(CallerVerifier.GetString2(-1144315611)), odrd(CallerVerifier.GetString2(-1144123753))), CallerVerifier.GetString2(-1144108132))
                                                    b_Error = True
                                                    ' This Exit For leaves only the inner line loop. The
                                                    ' b_Error check right after it then leaves the od_DF
                                                    ' loop.
                                                    Exit For
                                                End If
                                            End If
                                        Else
                                            ' Without includeIssued, the line keeps the reference
                                            ' read from the source.
                                            iProductID = CInt(odrd(CallerVerifier.GetString2(-1144315611)))
                                        End If

                                        od_WC = CallerVerifier.GetString2(-1143957531)
                                        ' The line's value list starts with iva_DetailID,
                                        ' iProductID, an escaped text value and one raw value,
                                        ' followed by nine values passed through
                                        ' NormalizeDecimalPoint. CStr throws on a null column, so
                                        ' each od_PF line needs values in all these columns, or
                                        ' the run ends in the outer Catch.
                                        ms_Odeslat = iva_DetailID.ToString & CallerVerifier.GetString2(-1144066343) & CStr(iProductID) & CallerVerifier.GetString2(-1144274041) & AppHelper.EscapeQuotes(CStr(odrd(CallerVerifier.GetString2(-1144123753)))) & CallerVerifier.GetString2(-1144016215) & odrd(CallerVerifier.GetString2(-1144212466)) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(odrd(CallerVerifier.GetString2(-1144125052)))) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(odrd(CallerVerifier.GetString2(-1144126548)))) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(odrd(CallerVerifier.GetString2(-1144212035)))) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(odrd(CallerVerifier.GetString2(-1144212110)))) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(odrd(CallerVerifier.GetString2(-1144010416)))) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(odrd(CallerVerifier.GetString2(-1144110079)))) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(odrd(CallerVerifier.GetString2(-1144113078)))) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(odrd(CallerVerifier.GetString2(-1144123361)))) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(odrd(CallerVerifier.GetString2(-1144122903))))

                                        AppHelper.AppendBooleanField(odrd(CallerVerifier.GetString2(-1144746504)), CallerVerifier.GetString2(-1143957725), od_WC, ms_Odeslat)
                                        AppHelper.AppendFieldToLists(odrd(CallerVerifier.GetString2(-1144123118)), CallerVerifier.GetString2(-1144488434), od_WC, ms_Odeslat, True, False, False)
                                        AppHelper.AppendFieldToLists(odrd(CallerVerifier.GetString2(-1144309511)), CallerVerifier.GetString2(-1143957709), od_WC, ms_Odeslat, True, False, False)
                                        AppHelper.AppendFieldToLists(odrd(CallerVerifier.GetString2(-1143016827)), CallerVerifier.GetString2(-1143961388), od_WC, ms_Odeslat, True, False, False)
                                        AppHelper.AppendFieldIfNotEmpty(odrd(CallerVerifier.GetString2(-1144506837)), CallerVerifier.GetString2(-1143957757), od_WC, ms_Odeslat)
                                        AppHelper.AppendFieldIfNotEmpty(odrd(CallerVerifier.GetString2(-1144747068)), CallerVerifier.GetString2(-1143957731), od_WC, ms_Odeslat)
                                        AppHelper.AppendFieldIfNotEmpty(odrd(CallerVerifier.GetString2(-1144397672)), CallerVerifier.GetString2(-1143961394), od_WC, ms_Odeslat)
                                        AppHelper.AppendFieldIfNotEmpty(odrd(CallerVerifier.GetString2(-1143957265)), CallerVerifier.GetString2(-1143957276), od_WC, ms_Odeslat)
                                        AppHelper.AppendFieldToLists(odrd(CallerVerifier.GetString2(-1143957915)), CallerVerifier.GetString2(-1143957902), od_WC, ms_Odeslat, True, False, False)
                                        AppHelper.AppendDecimalField(odrd(CallerVerifier.GetString2(-1143016839)), CallerVerifier.GetString2(-1143961383), od_WC, ms_Odeslat)
                                        AppHelper.AppendFieldIfNotEmpty(odrd(CallerVerifier.GetString2(-1144226630)), CallerVerifier.GetString2(-1143961704), od_WC, ms_Odeslat)
                                        AppHelper.AppendFieldIfNotEmpty(odrd(CallerVerifier.GetString2(-1144397593)), CallerVerifier.GetString2(-1143958744), od_WC, ms_Odeslat)
                                        AppHelper.AppendBooleanField(odrd(CallerVerifier.GetString2(-1143957257)), CallerVerifier.GetString2(-1143957300), od_WC, ms_Odeslat)
                                        AppHelper.AppendBooleanField(odrd(CallerVerifier.GetString2(-1143957281)), CallerVerifier.GetString2(-1143957292), od_WC, ms_Odeslat)
                                        'Jednotka
                                        AppHelper.AppendDecimalField(odrd(CallerVerifier.GetString2(-1144229648)), CallerVerifier.GetString2(-1144348928), od_WC, ms_Odeslat)
                                        AppHelper.AppendDecimalField(odrd(CallerVerifier.GetString2(-1143958388)), CallerVerifier.GetString2(-1143958382), od_WC, ms_Odeslat)
                                        AppHelper.AppendDecimalField(odrd(CallerVerifier.GetString2(-1143018658)), CallerVerifier.GetString2(-1143958434), od_WC, ms_Odeslat)
                                        AppHelper.AppendFieldIfNotEmpty(odrd(CallerVerifier.GetString2(-1143957337)), CallerVerifier.GetString2(-1143957366), od_WC, ms_Odeslat)
                                        AppHelper.AppendFieldIfNotEmpty(odrd(CallerVerifier.GetString2(-1144745669)), CallerVerifier.GetString2(-1143957357), od_WC, ms_Odeslat)
                                        AppHelper.AppendBooleanField(odrd(CallerVerifier.GetString2(-1143957382)), CallerVerifier.GetString2(-1143957427), od_WC, ms_Odeslat)
                                        AppHelper.AppendFieldIfNotEmpty(odrd(CallerVerifier.GetString2(-1144127086)), CallerVerifier.GetString2(-1143957418), od_WC, ms_Odeslat)
                                        AppHelper.AppendFieldIfNotEmpty(odrd(CallerVerifier.GetString2(-1144345480)), CallerVerifier.GetString2(-1143957445), od_WC, ms_Odeslat)
                                        AppHelper.AppendFieldIfNotEmpty(odrd(CallerVerifier.GetString2(-1143957501)), CallerVerifier.GetString2(-1143957483), od_WC, ms_Odeslat)
                                        AppHelper.AppendDecimalField(odrd(CallerVerifier.GetString2(-1143956995)), CallerVerifier.GetString2(-1143957049), od_WC, ms_Odeslat)
                                        AppHelper.AppendFieldIfNotEmpty(odrd(CallerVerifier.GetString2(-1143957073)), CallerVerifier.GetString2(-1143957063), od_WC, ms_Odeslat)
                                        AppHelper.AppendFieldToLists(odrd(CallerVerifier.GetString2(-1144025505)), CallerVerifier.GetString2(-1144016202), od_WC, ms_Odeslat, True, False, False)

                                        ' The line insert has no Try of its own, so any failure
                                        ' rolls back the whole run through the outer Catch.
                                        od_SQL = od_WC & CallerVerifier.GetString2(-1144495455) & ms_Odeslat & CallerVerifier.GetString2(-1144100262)
                                        p_Command.CommandText = od_SQL
                                        p_Command.ExecuteNonQuery()
                                    Next
                                    If b_Error Then Exit For
                                    ' Runs once for each od_DF row whose insert succeeded and
                                    ' whose lines all resolved, with companyNumber appended to a
                                    ' GetString2 statement. It runs inside the transaction, so a
                                    ' later rollback undoes it as well.
                                    od_SQL = CallerVerifier.GetString2(-1142140596) & companyNumber
                                    p_Command.CommandText = od_SQL
                                    p_Command.ExecuteNonQuery()
                                End If
                            Next
                        End If

                        ' Reached with b_Error set by any phase: the received-phase checks, the
                        ' od_DF key checks or the line lookups. Rollback undoes every write made
                        ' through p_Command, the result is False, and the Finally closes the
                        ' connection.
                        If b_Error Then
                            p_Transaction.Rollback()
                            If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143959540)), logView, Nothing, String.Empty, True)
                            ms_Report &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143959540)), CallerVerifier.GetString2(-1144108132))
                            SyncDatabase = False
                        Else
                            ' This line is logged before the closing statements and before any
                            ' confirmation, so it appears even if the run is later declined.
                            If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143957170)), logView, Nothing, String.Empty, True)
                            ms_Report &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143957170)), CallerVerifier.GetString2(-1144108132))

                            ' The closing statements run only when bTableCheck was true at the
                            ' start of the run, and always after all rows are written.
                            If bTableCheck Then
                                ' A positive iAieIDCasSkSr replaces iAieIDDoc from here on. For
                                ' example, iAieIDDoc 3 with iAieIDCasSkSr 7 gives 7 below. ms_Log
                                ' was already built from the original iAieIDDoc, so the mail
                                ' subject keeps that value.
                                If iAieIDCasSkSr > 0 Then iAieIDDoc = iAieIDCasSkSr
                                If includeIssued Then
                                    ' This statement runs only when the issued family was part of
                                    ' this run.
                                    od_SQL = CallerVerifier.GetString2(-1141932811)
                                    p_Command.CommandText = od_SQL
                                    p_Command.ExecuteNonQuery()
                                End If

                                'Hlavní pole
                                od_SQL = CallerVerifier.GetString2(-1143559218)
                                ' These statements run in this order inside the transaction, and
                                ' most are completed with oIDMain. Any failure throws into the
                                ' Catch and undoes the copied rows as well.
                                p_Command.CommandText = od_SQL
                                p_Command.ExecuteNonQuery()

                                ' FormLauncher.ColorSchemeIndex is spliced into this statement
                                ' four times, ahead of oIDMain.
                                od_SQL = CallerVerifier.GetString2(-1143558959) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354208) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353827) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354043) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143559041) & oIDMain.ToString
                                p_Command.CommandText = od_SQL
                                p_Command.ExecuteNonQuery()

                                od_SQL = CallerVerifier.GetString2(-1143558772) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143558532) & oIDMain.ToString
                                p_Command.CommandText = od_SQL
                                p_Command.ExecuteNonQuery()

                                od_SQL = CallerVerifier.GetString2(-1143558261) & oIDMain.ToString & CallerVerifier.GetString2(-1144100262)
                                p_Command.CommandText = od_SQL
                                p_Command.ExecuteNonQuery()

                                ' This is the only closing statement that uses iAieIDDoc, which
                                ' may have been replaced by iAieIDCasSkSr just above.
                                od_SQL = CallerVerifier.GetString2(-1143557760) & iAieIDDoc.ToString & CallerVerifier.GetString2(-1143557301) & oIDMain.ToString & CallerVerifier.GetString2(-1144100262)
                                p_Command.CommandText = od_SQL
                                p_Command.ExecuteNonQuery()

                                od_SQL = CallerVerifier.GetString2(-1143557344) & oIDMain.ToString
                                p_Command.CommandText = od_SQL
                                p_Command.ExecuteNonQuery()

                                od_SQL = CallerVerifier.GetString2(-1143904480) & oIDMain.ToString
                                p_Command.CommandText = od_SQL
                                p_Command.ExecuteNonQuery()
                                ' This log line is not passed through TranslationModule, unlike
                                ' most others.
                                If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142140188), logView, Nothing, String.Empty, True)
                                ms_Report &= AppHelper.PrefixWithTimestamp(CallerVerifier.GetString2(-1142140188), CallerVerifier.GetString2(-1144108132))
                                ' This line goes to the grid only, not to ms_Report, so it does
                                ' not reach the stored text log or the mails.
                                If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(CallerVerifier.GetString2(-1142140289), targetConnection, oIDMain, iAieIDDoc), logView, Nothing, String.Empty, True)
                            End If

                            ' The prompt comes after every statement has run but before commit, so
                            ' declining discards everything. Button2 makes No the default. No,
                            ' Cancel and closing the box all count as not Yes. Exit Function still
                            ' passes through both Finally blocks, which close the connection,
                            ' store the log and may send the failure mail.
                            If askToConfirm Then
                                If XtraMessageBox.Show(CallerVerifier.GetString2(-1143956263), CallerVerifier.GetString2(-1143956418), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                                    p_Transaction.Rollback()
                                    SyncDatabase = False
                                    Exit Function
                                End If
                            End If

                            ' Once this commit succeeds, the target changes are final, whatever
                            ' the follow-up below does.
                            p_Transaction.Commit()
                            If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143955975)), logView, Nothing, String.Empty, True)
                            ms_Report &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143955975)), CallerVerifier.GetString2(-1144108132))
                            'Prenos byl proveden!
                            oIDS = New List(Of String)
                            ' oIDS holds one statement: a GetString2 prefix followed by an IN
                            ' clause that BuildInClauseFromIntegers builds from oIDsTrasferEmail
                            ' on the key column.
                            oIDS.Add(CallerVerifier.GetString2(-1143956109) & AppHelper.BuildInClauseFromIntegers(oIDsTrasferEmail, CallerVerifier.GetString2(-1144101327)))

                            ' The follow-up runs on sourceConnection, separately from
                            ' p_Transaction and after the target commit. A False result is only
                            ' logged, and the method still returns True.
                            If DataAccess.ExecuteBatchInTransaction(Nothing, oIDS, 300, sourceConnection, Nothing, IsolationLevel.Unspecified) Then
                                If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142140354)), logView, Nothing, String.Empty, True)
                                ms_Report &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142140354)), CallerVerifier.GetString2(-1144108132))
                            Else
                                If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142140021)), logView, Nothing, String.Empty, True)
                                ms_Report &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142140021)), CallerVerifier.GetString2(-1144108132))
                            End If

                            If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143905683)), logView, Nothing, String.Empty, True)
                            ms_Report &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143905683)), CallerVerifier.GetString2(-1144108132))

                            ' This is shown even when showMessages is False, because that flag
                            ' gates only the error message boxes.
                            GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143905784)), 5000)
                            SyncDatabase = True
                        End If
                    Catch ex As Exception
                        ' SqlTransaction.Connection becomes Nothing once the transaction has been
                        ' committed or rolled back. This check therefore skips Rollback when the
                        ' exception comes after Commit, for example from the source follow-up. In
                        ' that case the target keeps the committed data while the function returns
                        ' False.
                        If Not p_Transaction.Connection Is Nothing Then p_Transaction.Rollback()
                        ' ms_LastValues shows the partial value list of the last od_DF row
                        ' reached. It is empty when the failure happened before the od_DF phase.
                        If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143905348)) & ms_LastValues, logView, Nothing, String.Empty, True)
                        ms_Report &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143905348)) & ms_LastValues, CallerVerifier.GetString2(-1144108132))
                        If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143905387) & ex.Message.ToString, logView, Nothing, String.Empty, True)
                        ms_Report &= AppHelper.PrefixWithTimestamp(CallerVerifier.GetString2(-1143905387) & ex.Message.ToString, CallerVerifier.GetString2(-1144108132))
                        If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143905439)), logView, Nothing, String.Empty, True)
                        ms_Report &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143905439)), CallerVerifier.GetString2(-1144108132))

                        If showMessages Then
                            ' This message box shows the raw exception text and appears only with
                            ' showMessages.
                            XtraMessageBox.Show(CallerVerifier.GetString2(-1143905387) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                        SyncDatabase = False
                    End Try
                Finally
                    ' The connection closes here on every path past the transaction start,
                    ' including the confirmation exit. A transaction still pending at this point
                    ' is discarded.
                    p_Connection.Close()
                End Try
            Catch ex As Exception
                ' Only failures before the transaction opened reach this Catch, because later ones
                ' are handled by the inner Catch. Nothing has been written to the target yet at
                ' this stage.
                If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143905536) & ex.Message.ToString, logView, Nothing, String.Empty, True)
                ms_Report &= AppHelper.PrefixWithTimestamp(CallerVerifier.GetString2(-1143905536) & ex.Message.ToString, CallerVerifier.GetString2(-1144108132))
                If Not logView Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143905439)), logView, Nothing, String.Empty, True)
                ms_Report &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143905439)), CallerVerifier.GetString2(-1144108132))

                If showMessages Then
                    ' Unlike the other error boxes, this one has no caption and no icon argument.
                    XtraMessageBox.Show(CallerVerifier.GetString2(-1143905536) & ex.Message.ToString)
                End If
                SyncDatabase = False
            End Try
        Finally

            ' The log writers and the mail run on every exit, including the early validation
            ' returns. Any exception here is swallowed, so the caller sees the return value
            ' already set.
            Try
                If Not logView Is Nothing Then
                    ' With a grid, AppendGridLog receives the grid and progress bar, and ms_Report
                    ' is not passed. Without a grid, the accumulated ms_Report text goes to
                    ' AppendTextLog.
                    AppendGridLog(logView, progressBar)
                Else
                    AppendTextLog(ms_Report)
                End If
                Try
                    ' The value set so far for SyncDatabase chooses the mail: one settings key is
                    ' read on failure and another on success. An absent key reads as String.Empty,
                    ' length 0, so nothing is sent. When set, the key's value, a GetString2 prefix
                    ' plus ms_Log, and ms_Report are passed to SendMailBackground.
                    If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142140130), String.Empty).ToString.Length > 0 And Not SyncDatabase Then
                        MailSender.SendMailBackground(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142140130), String.Empty)), CallerVerifier.GetString2(-1142139654) & ms_Log, ms_Report, String.Empty, False, String.Empty)
                    End If
                    ' The success mail uses its own settings key and prefix but the same ms_Log
                    ' suffix and ms_Report body as the failure mail.
                    If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142139713), String.Empty).ToString.Length > 0 And SyncDatabase Then
                        MailSender.SendMailBackground(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142139713), String.Empty)), CallerVerifier.GetString2(-1142139751) & ms_Log, ms_Report, String.Empty, False, String.Empty)
                    End If
                Catch
                End Try
            Catch
            End Try
        End Try
    End Function
#End Region

End Class
