' Copies rows that exist in a source database but are missing from a master database, all inside
' one SQL Server transaction opened on the master connection. It tests both connection strings,
' loads one table from each, keys them on the same column, and collects the ids of source rows
' whose key has no match in master. For each id it re-reads the source row, builds an insert
' statement column by column through AppHelper, and runs it in the transaction. After a positive
' scalar read it also copies the related rows read from the source, tagged with that value.
' Progress and messages go to an optional DevExpress GridView log, an optional progress bar and
' the string rf, and True is returned only after a commit.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class DataImportHelper
    ' For Rollback with Transaction

    Public Shared Function SyncTableData(ConnectionString As String, MasterConnectionString As String, Optional TargetGrid As GridView = Nothing, Optional pbc As DevExpress.XtraEditors.ProgressBarControl = Nothing, Optional DeleteDataOnTarget As Boolean = False, Optional DisPlayMsg As Boolean = True) As Boolean
        ' rf collects a timestamped copy of each progress and failure message, built up by string
        ' concatenation. Messages also go to TargetGrid when a grid is supplied, but rf receives
        ' them whether or not there is one.
        Dim rf As String = String.Empty

        ' The outer Try covers the work done before the transaction exists, such as loading and
        ' keying the tables. It also catches anything thrown out of the inner Catch. Its handler
        ' logs the error, shows a box only when DisPlayMsg is True, and returns False.
        Try


            ' TargetGrid is optional and every grid call in this method is guarded by a Nothing
            ' check; this call runs once, before any log row is added.
            If Not TargetGrid Is Nothing Then
                GridHelper.BindNoteColumn(TargetGrid.GridControl, TargetGrid, False)
            End If
            ' This first range only applies until the missing ids are known, after which the bar
            ' is reset so each copied id advances it by one step.
            If Not pbc Is Nothing Then
                pbc.Properties.Step = 1
                pbc.Properties.PercentView = True
                pbc.Properties.Maximum = 4
                pbc.Properties.Minimum = 0
                pbc.EditValue = 0
            End If

            ' The source connection is tested first. On failure the method returns False before
            ' any connection is opened, so neither database is touched, and the error box appears
            ' only when DisPlayMsg is True.
            Dim pass As Boolean = DataAccess.TestConnectionString(ConnectionString, False)
            If pass = False Then
                If DisPlayMsg = True Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142131987)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' The failure text is added to rf even though the method returns straight after.
                rf += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142131987)), CallerVerifier.GetString2(-1144108132))
                Return False
            End If

            If Not TargetGrid Is Nothing Then
                GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142132122)), TargetGrid, Nothing, String.Empty, True)
            End If
            rf += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142132122)), CallerVerifier.GetString2(-1144108132))
            ' The master connection is tested only after the source test has passed and been
            ' logged. A failure here also returns False with nothing written.
            pass = DataAccess.TestConnectionString(MasterConnectionString, False)
            If pass = False Then
                If DisPlayMsg = True Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143904593)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                rf += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143904593)), CallerVerifier.GetString2(-1144108132))
                Return False
            End If

            If Not TargetGrid Is Nothing Then
                GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143948216)), TargetGrid, Nothing, String.Empty, True)
            End If
            rf += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143948216)), CallerVerifier.GetString2(-1144108132))
            ' dt1 and dt2 hold the full tables loaded from source and master. dt1c and dt2c start
            ' as schema-only clones, and dt2c is reused inside the loop to hold each single row
            ' re-read from the source.
            Dim dt1 As DataTable = Nothing
            Dim dt2 As DataTable = Nothing
            Dim dt1c As DataTable = Nothing
            Dim dt2c As DataTable = Nothing

            ' deIDs_f_dt2 receives the id value of every source row whose key is absent from
            ' master; its count drives the copy loop. deaIDs_f_dt2 receives the positive scalar
            ' value returned after each successful insert.
            Dim deIDs_f_dt2 As New List(Of Integer)
            Dim deaIDs_f_dt2 As New List(Of Integer)

            If Not TargetGrid Is Nothing Then
                GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142132205)), TargetGrid, Nothing, String.Empty, True)
            End If
            rf += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142132205)), CallerVerifier.GetString2(-1144108132))
            ' Source and master tables are filled with the same first argument and differ only in
            ' the second argument and the connection string; each whole table is held in memory
            ' for the comparison.
            dt1 = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1142130391), CallerVerifier.GetString2(-1142131828), ConnectionString)
            ' Clone copies columns and constraints but no rows, so the CODE count logged just
            ' below for dt1c is 0.
            dt1c = dt1.Clone
            ' Setting PrimaryKey throws if the loaded key column holds duplicate or null values,
            ' and that exception ends in the outer Catch before any transaction is opened.
            dt1.PrimaryKey = {dt1.Columns.Item(CallerVerifier.GetString2(-1144124964))}
            ' The clone is keyed on a second column, the one whose values are later collected as
            ' ids and used to re-read rows.
            dt1c.PrimaryKey = {dt1c.Columns.Item(CallerVerifier.GetString2(-1144101327))}
            If Not TargetGrid Is Nothing Then
                GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("ID row count : {0} | CODE row count : {1}"), dt1.Rows.Count, dt1c.Rows.Count), TargetGrid, Nothing, String.Empty, True)
            End If
            If Not TargetGrid Is Nothing Then
                GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142131872)), TargetGrid, Nothing, String.Empty, True)
            End If
            rf += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142131872)), CallerVerifier.GetString2(-1144108132))
            ' The master table comes from MasterConnectionString with its own second argument, and
            ' is the table searched by key below.
            dt2 = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1142130391), CallerVerifier.GetString2(-1142131909), MasterConnectionString)
            dt2c = dt2.Clone
            ' This key is what makes dt2.Rows.Find in the loop below work, since Find throws
            ' MissingPrimaryKeyException on a table without a primary key.
            dt2.PrimaryKey = {dt2.Columns.Item(CallerVerifier.GetString2(-1144124964))}
            dt2c.PrimaryKey = {dt2c.Columns.Item(CallerVerifier.GetString2(-1144101327))}
            If Not TargetGrid Is Nothing Then
                GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("ID row count : {0} | CODE row count : {1}"), dt2.Rows.Count, dt2c.Rows.Count), TargetGrid, Nothing, String.Empty, True)
            End If

            If Not TargetGrid Is Nothing Then
                GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("Old row count : {0}"), dt1.Rows.Count), TargetGrid, Nothing, String.Empty, True)
            End If
            ' The old row count is the number of source rows, before any comparison.
            rf += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate("Old row count : {0}"), dt1.Rows.Count), CallerVerifier.GetString2(-1144108132))
            Dim drw As DataRow
            ' Each source row's key is looked up in dt2, and rows missing from master contribute
            ' their id value. For example, source keys A, B, C with ids 5, 17, 9 against master
            ' keys A, C leave deIDs_f_dt2 = {17}. The id is added to a List(Of Integer) by
            ' implicit conversion, so a non-numeric value throws and ends in the outer Catch.
            For Each drw In dt1.Rows
                '#Region "Check by ID"
                _currentRow = dt2.Rows.Find(drw(CallerVerifier.GetString2(-1144124964)))
                ' Find returns Nothing only when dt2 has no row with this key value, so matching
                ' rows are skipped here.
                If _currentRow Is Nothing Then
                    deIDs_f_dt2.Add(drw(CallerVerifier.GetString2(-1144101327)))
                End If
                '#End Region
            Next

            ' This count is the number of ids the loop will copy. At 0 the loop body never runs,
            ' and the transaction commits with no inserts unless the confirmation below is
            ' refused.
            If Not TargetGrid Is Nothing Then
                GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("Change row count : {0}"), deIDs_f_dt2.Count), TargetGrid, Nothing, String.Empty, True)
            End If
            rf += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate("Change row count : {0}"), deIDs_f_dt2.Count), CallerVerifier.GetString2(-1144108132))

            ' All inserts go through conn and cmm on MasterConnectionString. The reads made during
            ' the loop go through DataAccess on ConnectionString, so only the writes to master
            ' belong to the transaction.
            Dim conn As New SqlClient.SqlConnection(MasterConnectionString)

            Dim cmm As New SqlClient.SqlCommand

            ' A newly created SqlConnection is Closed, so in practice only the Open call runs
            ' here.
            If conn.State = ConnectionState.Open Then conn.Close()
            If conn.State = ConnectionState.Closed Then conn.Open()
            Dim trans As SqlTransaction
            ' ReadUncommitted lets statements in this transaction see rows other transactions have
            ' not yet committed. cmm must carry trans as well as conn, because SqlCommand refuses
            ' to execute on a connection with a pending local transaction unless its Transaction
            ' is set.
            trans = conn.BeginTransaction(IsolationLevel.ReadUncommitted)
            cmm.Connection = conn
            cmm.Transaction = trans
            ' The inner Try owns the transaction. Every path out of it either commits or rolls
            ' back, and its Finally closes conn.
            Try

                If Not TargetGrid Is Nothing Then
                    ' This logs the number of ids about to be copied, with a fixed separator
                    ' between the translated text and the count.
                    GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142130170)) & CallerVerifier.GetString2(-1144118488) & deIDs_f_dt2.Count.ToString, TargetGrid, Nothing, String.Empty, True)
                End If
                rf += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142130170)) & CallerVerifier.GetString2(-1144118488) & deIDs_f_dt2.Count.ToString, CallerVerifier.GetString2(-1144108132))
                ' The progress range now equals the number of ids, one PerformStep per id. With
                ' {17} the maximum is 1 and a single step fills the bar; with no ids the maximum
                ' is 0 and the bar stays at 0.
                If Not pbc Is Nothing Then
                    pbc.Properties.Step = 1
                    pbc.Properties.PercentView = True
                    pbc.Properties.Maximum = deIDs_f_dt2.Count
                    pbc.Properties.Minimum = 0
                    pbc.EditValue = 0
                End If

                ' Ids are copied one at a time. A failing insert of the main row is logged and
                ' skipped, but an exception anywhere else in an iteration leaves the loop and
                ' rolls back every earlier insert.
                For i As Integer = 0 To deIDs_f_dt2.Count - 1
                    If Not pbc Is Nothing Then
                        pbc.PerformStep()
                    End If
                    If Not TargetGrid Is Nothing Then
                        ' The same count line is logged once per iteration, so a run with 17 ids
                        ' writes it 17 times.
                        GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate("Change row count : {0}   Re-check data : "), deIDs_f_dt2.Count), TargetGrid, Nothing, String.Empty, True)
                    End If
                    rf += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate("Change row count : {0}   Re-check data : "), deIDs_f_dt2.Count), CallerVerifier.GetString2(-1144108132))
                    ' The id is concatenated between two fixed strings to form the query that
                    ' re-reads this single row from the source database.
                    Dim sqlx = CallerVerifier.GetString2(-1142129794) & deIDs_f_dt2(i) & CallerVerifier.GetString2(-1144100262)
                    dt2c = DataAccess.FillDataTableFromConnString(sqlx, CallerVerifier.GetString2(-1144147403), ConnectionString)
                    dt2c.PrimaryKey = {dt2c.Columns.Item(CallerVerifier.GetString2(-1144101327))}
                    If Not dt2c Is Nothing Then
                        ' Only the first row of the result is used. An empty result makes
                        ' Rows.Item(0) throw, which goes to the transaction's Catch and rolls back
                        ' everything inserted so far.
                        drw = dt2c.Rows.Item(0)
                        ' fieldsx and cerValuesx start with fixed leading columns and three
                        ' values: ID_prefix through QuoteWithSuffix, plus the key column and one
                        ' more column through EscapeQuotes, joined by fixed separators.
                        Dim fieldsx As String = CallerVerifier.GetString2(-1142129880)
                        Dim cerValuesx As String = $"{AppHelper.QuoteWithSuffix(drw($"ID_prefix"), String.Empty)}{CallerVerifier.GetString2(-1144274041)}{AppHelper.EscapeQuotes(drw(CallerVerifier.GetString2(-1144124964)))}{CallerVerifier.GetString2(-1144274019)}{AppHelper.EscapeQuotes(drw(CallerVerifier.GetString2(-1144123753)))}{CallerVerifier.GetString2(-1144101247)}"
                        ' Each helper call below receives a row value, a target name and both
                        ' fieldsx and cerValuesx, and the two strings are then joined into one
                        ' statement. Keep every column handled by a single such call so the column
                        ' list and value list stay in step. The named source column must exist in
                        ' the re-read row, or the DataRow indexer throws ArgumentException.
                        AppHelper.AppendFieldToLists(drw($"ID_Name"), CallerVerifier.GetString2(-1142129438), fieldsx, cerValuesx, True, False, False)
                        AppHelper.AppendFieldIfNotEmpty(drw(CallerVerifier.GetString2(-1144233979)), CallerVerifier.GetString2(-1142131180), fieldsx, cerValuesx)
                        AppHelper.AppendDecimalField(drw($"ID_State_Code"), CallerVerifier.GetString2(-1143961802), fieldsx, cerValuesx)
                        AppHelper.AppendFieldIfNotEmpty(drw($"ID_Amphur_Code"), CallerVerifier.GetString2(-1142129412), fieldsx, cerValuesx)
                        AppHelper.AppendFieldIfNotEmpty(drw($"ID_Tambon_Code"), CallerVerifier.GetString2(-1142129464), fieldsx, cerValuesx)
                        AppHelper.AppendFieldIfNotEmpty(drw($"ID_MR_Code"), CallerVerifier.GetString2(-1142129446), fieldsx, cerValuesx)
                        AppHelper.AppendFieldIfNotEmpty(drw($"ID_ST_Code"), CallerVerifier.GetString2(-1142129452), fieldsx, cerValuesx)
                        AppHelper.AppendDecimalField(drw($"ID_Phone_Max9"), CallerVerifier.GetString2(-1142129498), fieldsx, cerValuesx)
                        AppHelper.AppendDecimalField(drw($"ID_Phone_T10"), CallerVerifier.GetString2(-1144929913), fieldsx, cerValuesx)
                        AppHelper.AppendFieldToLists(drw($"ID_Address"), CallerVerifier.GetString2(-1144495361), fieldsx, cerValuesx, True, False, False)
                        AppHelper.AppendFieldIfNotEmpty(drw($"ID_EBK_Code"), CallerVerifier.GetString2(-1142129522), fieldsx, cerValuesx)
                        AppHelper.AppendFieldIfNotEmpty(drw($"ID_Bank_Code"), CallerVerifier.GetString2(-1142129517), fieldsx, cerValuesx)
                        AppHelper.AppendFieldIfNotEmpty(drw($"ID_Bank_AccCode"), CallerVerifier.GetString2(-1142129565), fieldsx, cerValuesx)
                        AppHelper.AppendDecimalField(drw($"ID_Bank_Branch"), CallerVerifier.GetString2(-1142129549), fieldsx, cerValuesx)
                        AppHelper.AppendDecimalField(drw($"ID_Bank_AccName"), CallerVerifier.GetString2(-1144823170), fieldsx, cerValuesx)
                        AppHelper.AppendDecimalField(drw($"ID_Bank_AccNo"), CallerVerifier.GetString2(-1144823258), fieldsx, cerValuesx)
                        AppHelper.AppendDecimalField(drw($"ID_Branch_Code"), CallerVerifier.GetString2(-1142129593), fieldsx, cerValuesx)
                        AppHelper.AppendDecimalField(drw($"ID_BRN_Name"), CallerVerifier.GetString2(-1144823228), fieldsx, cerValuesx)
                        AppHelper.AppendDecimalField(drw($"ID_BR_Code"), CallerVerifier.GetString2(-1144823293), fieldsx, cerValuesx)
                        AppHelper.AppendDecimalField(drw($"ID_Group_Code"), CallerVerifier.GetString2(-1142129617), fieldsx, cerValuesx)
                        AppHelper.AppendDecimalField(drw($"ID_PST_CODE"), CallerVerifier.GetString2(-1143517207), fieldsx, cerValuesx)
                        AppHelper.AppendFieldToLists(drw($"ID_GP_Name"), CallerVerifier.GetString2(-1142129610), fieldsx, cerValuesx, True, False, False)
                        AppHelper.AppendDecimalField(drw($"ID_Sector_Business_Code"), CallerVerifier.GetString2(-1143961626), fieldsx, cerValuesx)
                        AppHelper.AppendDecimalField(drw($"ID_Sector_Branch_Code"), CallerVerifier.GetString2(-1143961609), fieldsx, cerValuesx)
                        AppHelper.AppendFieldToLists(drw($"ID_Sector_Name"), CallerVerifier.GetString2(-1142129660), fieldsx, cerValuesx, True, False, False)
                        ' The helper chosen for each column (boolean, quoted, decimal,
                        ' if-not-empty or the general one with flags True, False, False) decides
                        ' how its value is written, so changing the helper changes that column's
                        ' output.
                        AppHelper.AppendBooleanField(drw($"ID_Status_Stop_Sell"), CallerVerifier.GetString2(-1142129178), fieldsx, cerValuesx)
                        AppHelper.AppendQuotedField(drw($"ID_Status_Vat"), CallerVerifier.GetString2(-1143962095), fieldsx, cerValuesx)
                        AppHelper.AppendBooleanField(drw($"ID_Money_Type_SET"), CallerVerifier.GetString2(-1143021867), fieldsx, cerValuesx)
                        AppHelper.AppendFieldIfNotEmpty(drw($"ID_Status_tax"), CallerVerifier.GetString2(-1142129161), fieldsx, cerValuesx)
                        AppHelper.AppendDecimalField(drw($"ID_Type_Computer"), CallerVerifier.GetString2(-1142129214), fieldsx, cerValuesx)
                        AppHelper.AppendQuotedField(drw($"ID_Type_TH"), CallerVerifier.GetString2(-1143961357), fieldsx, cerValuesx)
                        AppHelper.AppendFieldIfNotEmpty(drw($"ID_Status_Master"), CallerVerifier.GetString2(-1143961394), fieldsx, cerValuesx)
                        AppHelper.AppendDecimalField(drw($"ID_CASH_BANK"), CallerVerifier.GetString2(-1143961383), fieldsx, cerValuesx)
                        AppHelper.AppendFieldToLists(drw($"ID_Payment_Credit"), CallerVerifier.GetString2(-1143961388), fieldsx, cerValuesx, True, False, False)
                        AppHelper.AppendFieldToLists(drw($"ID_Due_Day"), CallerVerifier.GetString2(-1144699272), fieldsx, cerValuesx, True, False, False)
                        AppHelper.AppendFieldIfNotEmpty(drw($"ID_status_link"), CallerVerifier.GetString2(-1142129199), fieldsx, cerValuesx)
                        AppHelper.AppendFieldIfNotEmpty(drw($"ID_Type_Sale"), CallerVerifier.GetString2(-1143961704), fieldsx, cerValuesx)
                        AppHelper.AppendDecimalField(drw($"ID_Type_Vat_Warehouse"), CallerVerifier.GetString2(-1143961750), fieldsx, cerValuesx)
                        AppHelper.AppendFieldToLists(drw($"ID_status_wh_V"), CallerVerifier.GetString2(-1143515597), fieldsx, cerValuesx, True, False, False)
                        AppHelper.AppendFieldToLists(drw($"ID_status_DataMaster"), CallerVerifier.GetString2(-1142129246), fieldsx, cerValuesx, True, False, False)
                        AppHelper.AppendFieldIfNotEmpty(drw($"ID_AW_limit"), CallerVerifier.GetString2(-1142129271), fieldsx, cerValuesx)
                        AppHelper.AppendBooleanField(drw($"ID_AW_limit_days"), CallerVerifier.GetString2(-1143018854), fieldsx, cerValuesx)
                        AppHelper.AppendBooleanField(drw($"ID_AW_limit_Net"), CallerVerifier.GetString2(-1143018942), fieldsx, cerValuesx)
                        AppHelper.AppendDecimalField(drw($"ID_T10_Company"), CallerVerifier.GetString2(-1144929931), fieldsx, cerValuesx)
                        AppHelper.AppendDecimalField(drw($"ID_printing_limit"), CallerVerifier.GetString2(-1143028051), fieldsx, cerValuesx)
                        AppHelper.AppendDecimalField(drw($"ID_printing_Stopsell"), CallerVerifier.GetString2(-1142129262), fieldsx, cerValuesx)
                        AppHelper.AppendDecimalField(drw($"ID_printing_Stopbill"), CallerVerifier.GetString2(-1142129312), fieldsx, cerValuesx)
                        AppHelper.AppendBooleanField(drw($"ID_Upd_By"), CallerVerifier.GetString2(-1142129335), fieldsx, cerValuesx)
                        AppHelper.AppendFieldIfNotEmpty(drw($"ID_Upd_Date"), CallerVerifier.GetString2(-1142129313), fieldsx, cerValuesx)
                        AppHelper.AppendFieldIfNotEmpty(drw($"ID_Time_Add"), CallerVerifier.GetString2(-1142129361), fieldsx, cerValuesx)
                        AppHelper.AppendDecimalField(drw($"ID_NO_Debtor_Normal"), CallerVerifier.GetString2(-1142129345), fieldsx, cerValuesx)
                        AppHelper.AppendDecimalField(drw($"ID_NO_Debtor_VIP"), CallerVerifier.GetString2(-1142129395), fieldsx, cerValuesx)
                        AppHelper.AppendDecimalField(drw($"ID_Debtor_Type"), CallerVerifier.GetString2(-1142129380), fieldsx, cerValuesx)
                        AppHelper.AppendDecimalField(drw($"ID_TYEPE_VIP_DB"), CallerVerifier.GetString2(-1142128926), fieldsx, cerValuesx)
                        AppHelper.AppendFieldIfNotEmpty(drw($"ID_Acc_Debtor_code"), CallerVerifier.GetString2(-1142128949), fieldsx, cerValuesx)
                        AppHelper.AppendBooleanField(drw($"ID_Acc_Payment_REV"), CallerVerifier.GetString2(-1142128942), fieldsx, cerValuesx)
                        AppHelper.AppendFieldIfNotEmpty(drw($"ID_Acc_supplier_code"), CallerVerifier.GetString2(-1142128964), fieldsx, cerValuesx)
                        AppHelper.AppendBooleanField(drw($"ID_Acc_supplier_PCH"), CallerVerifier.GetString2(-1142129021), fieldsx, cerValuesx)
                        AppHelper.AppendBooleanField(drw($"ID_Acc_Payment_PCH"), CallerVerifier.GetString2(-1142129005), fieldsx, cerValuesx)
                        AppHelper.AppendFieldIfNotEmpty(drw($"ID_Chk_Debtor_Normal"), CallerVerifier.GetString2(-1142129030), fieldsx, cerValuesx)
                        AppHelper.AppendFieldIfNotEmpty(drw($"ID_Type_Debtor_Normal"), CallerVerifier.GetString2(-1142129086), fieldsx, cerValuesx)
                        AppHelper.AppendFieldIfNotEmpty(drw($"ID_Time"), CallerVerifier.GetString2(-1143768990), fieldsx, cerValuesx)
                        AppHelper.AppendBooleanField(drw($"ID_Status_PD"), CallerVerifier.GetString2(-1142129068), fieldsx, cerValuesx)
                        AppHelper.AppendBooleanField(drw($"ID_Type_Aw_Cradit"), CallerVerifier.GetString2(-1143018957), fieldsx, cerValuesx)
                        AppHelper.AppendBooleanField(drw($"ID_Upd_Fn"), CallerVerifier.GetString2(-1142129095), fieldsx, cerValuesx)
                        AppHelper.AppendBooleanField(drw($"ID_Cradit_Status_P"), CallerVerifier.GetString2(-1142129138), fieldsx, cerValuesx)
                        ' Some source column names here come from GetString2 rather than literals;
                        ' the DataRow indexer looks up both kinds the same way.
                        AppHelper.AppendDecimalField(drw(CallerVerifier.GetString2(-1144228279)), CallerVerifier.GetString2(-1142988463), fieldsx, cerValuesx)
                        AppHelper.AppendFieldToLists(drw($"ID_Status_Branch_S"), CallerVerifier.GetString2(-1142129123), fieldsx, cerValuesx, True, False, False)
                        AppHelper.AppendFieldToLists(drw($"ID_status_link_BRNTO"), CallerVerifier.GetString2(-1142128672), fieldsx, cerValuesx, True, False, False)
                        AppHelper.AppendFieldIfNotEmpty(drw($"ID_NO_Branch_POS"), CallerVerifier.GetString2(-1142128654), fieldsx, cerValuesx)
                        AppHelper.AppendFieldIfNotEmpty(drw($"ID_PIN_Code"), CallerVerifier.GetString2(-1142128678), fieldsx, cerValuesx)
                        AppHelper.AppendFieldIfNotEmpty(drw($"ID_Brn_Type"), CallerVerifier.GetString2(-1142128723), fieldsx, cerValuesx)
                        AppHelper.AppendFieldIfNotEmpty(drw($"ID_Gp_Type"), CallerVerifier.GetString2(-1142128715), fieldsx, cerValuesx)
                        AppHelper.AppendFieldIfNotEmpty(drw($"ID_Due_Day_Brn"), CallerVerifier.GetString2(-1142128791), fieldsx, cerValuesx)
                        AppHelper.AppendBooleanField(drw($"ID_NO_Debtor_Vip_A"), CallerVerifier.GetString2(-1142128773), fieldsx, cerValuesx)
                        AppHelper.AppendFieldIfNotEmpty(drw($"ID_Status_ACC"), CallerVerifier.GetString2(-1142128822), fieldsx, cerValuesx)
                        AppHelper.AppendFieldToLists(drw($"ID_Branch_Code_Standand"), CallerVerifier.GetString2(-1142128804), fieldsx, cerValuesx, True, False, False)
                        AppHelper.AppendFieldIfNotEmpty(drw($"ID_Type_Debit"), CallerVerifier.GetString2(-1143961485), fieldsx, cerValuesx)
                        AppHelper.AppendDecimalField(drw($"ID_Debit_By_Branch"), CallerVerifier.GetString2(-1142128838), fieldsx, cerValuesx)
                        AppHelper.AppendDecimalField(drw($"ID_Debit_By_AccCode"), CallerVerifier.GetString2(-1142128884), fieldsx, cerValuesx)
                        AppHelper.AppendFieldToLists(drw($"ID_USER_MANAGER_id2"), CallerVerifier.GetString2(-1143599377), fieldsx, cerValuesx, True, False, False)    ' ไอดีผู้ใช้งาน
                        AppHelper.AppendFieldToLists(drw($"ID_Credit_LimitT"), CallerVerifier.GetString2(-1143515646), fieldsx, cerValuesx, True, False, False)
                        AppHelper.AppendFieldToLists(drw($"ID_Credit_Balance"), CallerVerifier.GetString2(-1143515631), fieldsx, cerValuesx, True, False, False)
                        AppHelper.AppendFieldToLists(drw($"ID_Credit_usedT"), CallerVerifier.GetString2(-1143515168), fieldsx, cerValuesx, True, False, False)
                        AppHelper.AppendFieldToLists(drw($"ID_Credit_NDSOpen"), CallerVerifier.GetString2(-1143515145), fieldsx, cerValuesx, True, False, False)
                        AppHelper.AppendFieldToLists(drw($"ID_Term_Credit"), CallerVerifier.GetString2(-1143515194), fieldsx, cerValuesx, True, False, False)
                        AppHelper.AppendFieldToLists(drw($"ID_Discount_Rate"), CallerVerifier.GetString2(-1143515179), fieldsx, cerValuesx, True, False, False)
                        AppHelper.AppendFieldToLists(drw($"ID_Credit_Limit_COD"), CallerVerifier.GetString2(-1143515228), fieldsx, cerValuesx, True, False, False)
                        AppHelper.AppendFieldToLists(drw($"ID_Credit_Balance_COD"), CallerVerifier.GetString2(-1143515253), fieldsx, cerValuesx, True, False, False)
                        AppHelper.AppendFieldToLists(drw($"ID_Credit_used_COD"), CallerVerifier.GetString2(-1143515239), fieldsx, cerValuesx, True, False, False)
                        AppHelper.AppendFieldToLists(drw($"ID_Credit_Limit_CR"), CallerVerifier.GetString2(-1143515281), fieldsx, cerValuesx, True, False, False)
                        AppHelper.AppendFieldToLists(drw($"ID_Credit_Balance_CR"), CallerVerifier.GetString2(-1143515267), fieldsx, cerValuesx, True, False, False)
                        AppHelper.AppendFieldToLists(drw($"ID_Credit_used_CR"), CallerVerifier.GetString2(-1143515325), fieldsx, cerValuesx, True, False, False)
                        AppHelper.AppendFieldToLists(drw(CallerVerifier.GetString2(-1144205224)), CallerVerifier.GetString2(-1143515311), fieldsx, cerValuesx, True, False, False)
                        AppHelper.AppendFieldToLists(drw($"AST_Credit_used_CR_WH"), CallerVerifier.GetString2(-1143515353), fieldsx, cerValuesx, True, False, False)
                        AppHelper.AppendFieldToLists(drw($"ID_Credit_Limit_CR_ALL"), CallerVerifier.GetString2(-1143515339), fieldsx, cerValuesx, True, False, False)
                        AppHelper.AppendFieldToLists(drw($"ID_Credit_Balance_CR_ALL"), CallerVerifier.GetString2(-1143515365), fieldsx, cerValuesx, True, False, False)
                        AppHelper.AppendFieldToLists(drw($"ID_Credit_Limit_All"), CallerVerifier.GetString2(-1143514903), fieldsx, cerValuesx, True, False, False)
                        AppHelper.AppendFieldToLists(drw($"ID_Credit_Balance_All"), CallerVerifier.GetString2(-1143514881), fieldsx, cerValuesx, True, False, False)
                        AppHelper.AppendDecimalField(drw($"Acode"), CallerVerifier.GetString2(-1142144790), fieldsx, cerValuesx)
                        AppHelper.AppendDecimalField(drw($"Cdate"), CallerVerifier.GetString2(-1142144779), fieldsx, cerValuesx)
                        AppHelper.AppendDecimalField(drw($"ID_Ac_File"), CallerVerifier.GetString2(-1144348928), fieldsx, cerValuesx)
                        AppHelper.AppendFieldToLists(drw($"Chk_Ac_File"), CallerVerifier.GetString2(-1142144808), fieldsx, cerValuesx, True, False, False)
                        AppHelper.AppendFieldIfNotEmpty(drw($"ID_Warehouse_Code"), CallerVerifier.GetString2(-1142144861), fieldsx, cerValuesx)
                        AppHelper.AppendFieldIfNotEmpty(drw($"ID_Warehouse_Name"), CallerVerifier.GetString2(-1142144844), fieldsx, cerValuesx)
                        AppHelper.AppendFieldIfNotEmpty(drw($"Cias"), CallerVerifier.GetString2(-1142144869), fieldsx, cerValuesx)
                        AppHelper.AppendFieldIfNotEmpty(drw($"Branch_Type"), CallerVerifier.GetString2(-1142144918), fieldsx, cerValuesx)
                        AppHelper.AppendBooleanField(drw($"Department_Class"), CallerVerifier.GetString2(-1142144903), fieldsx, cerValuesx)
                        AppHelper.AppendFieldToLists(drw($"Dacode"), CallerVerifier.GetString2(-1142144956), fieldsx, cerValuesx, True, False, False)
                        AppHelper.AppendFieldToLists(drw($"Wacode"), CallerVerifier.GetString2(-1142144965), fieldsx, cerValuesx, True, False, False)
                        AppHelper.AppendFieldToLists(drw($"Status_Link_Wh"), CallerVerifier.GetString2(-1143960927), fieldsx, cerValuesx, True, False, False)
                        AppHelper.AppendBooleanField(drw($"Customer_Link_Acode"), CallerVerifier.GetString2(-1142145010), fieldsx, cerValuesx)
                        AppHelper.AppendFieldIfNotEmpty(drw($"Price_Type"), CallerVerifier.GetString2(-1142145005), fieldsx, cerValuesx)
                        AppHelper.AppendFieldIfNotEmpty(drw($"Department"), CallerVerifier.GetString2(-1142144520), fieldsx, cerValuesx)
                        AppHelper.AppendFieldIfNotEmpty(drw($"Fetch_jobs_from"), CallerVerifier.GetString2(-1143957418), fieldsx, cerValuesx)
                        AppHelper.AppendBooleanField(drw($"Input_pattern"), CallerVerifier.GetString2(-1143960982), fieldsx, cerValuesx)

                        ' The final statement is fieldsx, a fixed joining string, cerValuesx and a
                        ' fixed closing string, the same closing string used by the re-read query.
                        sqlx = fieldsx & CallerVerifier.GetString2(-1144495455) & cerValuesx & CallerVerifier.GetString2(-1144100262)

                        ' A failed insert is logged with the row's key, and Continue For moves to
                        ' the next id. The scalar read and the related rows for that id are
                        ' skipped, while the transaction stays open and keeps the earlier inserts.
                        Try
                            cmm.CommandText = sqlx
                            cmm.ExecuteNonQuery()
                        Catch ex As Exception
                            If Not TargetGrid Is Nothing Then
                                GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142144549)) & CallerVerifier.GetString2(-1144118488) & drw(CallerVerifier.GetString2(-1144124964)), TargetGrid, Nothing, String.Empty, True)
                            End If
                            rf += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142144549)) & CallerVerifier.GetString2(-1144118488) & drw(CallerVerifier.GetString2(-1144124964)), CallerVerifier.GetString2(-1144108132))
                            Continue For
                        End Try
                        ' This fixed scalar command runs on cmm immediately after the insert, on
                        ' the same connection and transaction. Its result is converted to Integer,
                        ' and only values above 0 lead on to the related-row copy.
                        cmm.CommandText = CallerVerifier.GetString2(-1144354481)
                        Dim rowAflct As Integer = cmm.ExecuteScalar()
                        ' The positive value is recorded and becomes the first value of every
                        ' related row inserted below, tying those rows to the row just inserted.
                        If rowAflct > 0 Then
                            deaIDs_f_dt2.Add(rowAflct)

                            If Not TargetGrid Is Nothing Then
                                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142144658) & drw(CallerVerifier.GetString2(-1144124964)) & CallerVerifier.GetString2(-1142144679), TargetGrid, Nothing, String.Empty, True)
                            End If
                            rf += AppHelper.PrefixWithTimestamp(CallerVerifier.GetString2(-1142144658) & drw(CallerVerifier.GetString2(-1144124964)) & CallerVerifier.GetString2(-1142144679), CallerVerifier.GetString2(-1144108132))

                            ' The related-row query is built from this row's id column value and
                            ' runs against the source database.
                            sqlx = CallerVerifier.GetString2(-1142144720) & drw(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262)

                            ' DataAccess.CurrentReader is a shared field. The reader is opened
                            ' from ConnectionString, not on conn, so cmm can keep executing
                            ' inserts on conn while this reader is still open.
                            DataAccess.CurrentReader = DataAccess.OpenReader(ConnectionString, sqlx)
                            ' Finally closes the reader and clears the shared field even when a
                            ' related insert throws, so no open reader is left behind when the
                            ' exception reaches the transaction's Catch.
                            Try
                                If DataAccess.CurrentReader.HasRows Then
                                    While DataAccess.CurrentReader.Read()
                                        ' Each reader row starts fieldsx and cerValuesx afresh.
                                        ' The values are rowAflct, the escaped key value and
                                        ' Customer_ID_Branch through NormalizeDecimalPoint,
                                        ' followed by two more columns added by helpers.
                                        fieldsx = CallerVerifier.GetString2(-1142131131)
                                        cerValuesx = $"{rowAflct.ToString}{CallerVerifier.GetString2(-1144274041)}{AppHelper.EscapeQuotes(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144124964)))}{CallerVerifier.GetString2(-1144016215)}{AppHelper.NormalizeDecimalPoint(DataAccess.CurrentReader($"Customer_ID_Branch"))}{String.Empty}"
                                        AppHelper.AppendFieldToLists(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144123753)), CallerVerifier.GetString2(-1142131194), fieldsx, cerValuesx, True, False, False)
                                        AppHelper.AppendFieldIfNotEmpty(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144233979)), CallerVerifier.GetString2(-1142131180), fieldsx, cerValuesx)
                                        sqlx = fieldsx & CallerVerifier.GetString2(-1144495455) & cerValuesx & CallerVerifier.GetString2(-1144100262)
                                        cmm.CommandText = sqlx
                                        ' A failing related insert is not caught here, unlike the
                                        ' main insert above. It passes through the reader's
                                        ' Finally to the transaction's Catch and rolls back the
                                        ' whole run.
                                        cmm.ExecuteNonQuery()
                                        If Not TargetGrid Is Nothing Then
                                            GridHelper.AddTimestampedLogRow(String.Format(CallerVerifier.GetString2(-1142144340), DataAccess.CurrentReader(CallerVerifier.GetString2(-1144124964))), TargetGrid, Nothing, String.Empty, True)
                                        End If
                                        rf += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142144340)), DataAccess.CurrentReader(CallerVerifier.GetString2(-1144124964))), CallerVerifier.GetString2(-1144108132))
                                    End While
                                End If
                            Finally
                                DataAccess.CurrentReader.Close()
                                DataAccess.CurrentReader = Nothing
                            End Try
                        Else
                            ' A scalar result of 0 or less is logged with the same message as a
                            ' failed insert, yet the inserted row stays in the transaction and is
                            ' committed with the rest.
                            If Not TargetGrid Is Nothing Then
                                GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142144549)) & CallerVerifier.GetString2(-1144118488) & drw(CallerVerifier.GetString2(-1144124964)), TargetGrid, Nothing, String.Empty, True)
                            End If
                            rf += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142144549)) & CallerVerifier.GetString2(-1144118488) & drw(CallerVerifier.GetString2(-1144124964)), CallerVerifier.GetString2(-1144108132))
                        End If
                    Else
                        ' This branch runs only when the re-read returned Nothing; the id is
                        ' logged and the loop moves on.
                        If Not TargetGrid Is Nothing Then
                            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142144437)) & CallerVerifier.GetString2(-1144118488) & deIDs_f_dt2(i), TargetGrid, Nothing, String.Empty, True)
                        End If
                        rf += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142144437)) & CallerVerifier.GetString2(-1144118488) & deIDs_f_dt2(i), CallerVerifier.GetString2(-1144108132))
                    End If
                Next

                ' This completion message is written only when every iteration finished without an
                ' uncaught exception.
                If Not TargetGrid Is Nothing Then
                    GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142144494)), TargetGrid, Nothing, String.Empty, True)
                End If
                rf += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142144494)), CallerVerifier.GetString2(-1144108132))
                ' With DeleteDataOnTarget set, the user must confirm before the commit. The
                ' default button is the second one, No, and either No or Cancel rolls back every
                ' insert and returns False. This prompt is shown regardless of DisPlayMsg.
                If DeleteDataOnTarget = True Then
                    If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143956263)), TranslationModule.Translate(CallerVerifier.GetString2(-1143956418)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                    Else
                        trans.Rollback()
                        Return False
                    End If
                End If
                ' The commit happens only here. True is returned even when some ids were skipped
                ' after a failed insert; only the log records those.
                trans.Commit()
                Return True

            Catch ex As Exception
                ' The rollback undoes every insert of this run before anything is logged. The
                ' exception text is then written to both the grid and rf.
                trans.Rollback()
                If Not TargetGrid Is Nothing Then
                    GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142144035)), TargetGrid, Nothing, String.Empty, True)
                End If
                rf += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142144035)), CallerVerifier.GetString2(-1144108132))
                If Not TargetGrid Is Nothing Then
                    GridHelper.AddTimestampedLogRow($"{CallerVerifier.GetString2(-1142144120)}{ex.Message.ToString}", TargetGrid, Nothing, String.Empty, True)
                End If
                rf += AppHelper.PrefixWithTimestamp($"{CallerVerifier.GetString2(-1142144120)}{ex.Message.ToString}", CallerVerifier.GetString2(-1144108132))
                If Not TargetGrid Is Nothing Then
                    GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143905439)), TargetGrid, Nothing, String.Empty, True)
                End If
                rf += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143905439)), CallerVerifier.GetString2(-1144108132))
                If DisPlayMsg = True Then DevExpress.XtraEditors.XtraMessageBox.Show($"{CallerVerifier.GetString2(-1142144120)}{ex.Message.ToString}", TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            Finally
                ' This Finally runs on every exit from the inner Try, including the Return
                ' statements, after the commit or rollback has already been called.
                conn.Close()
            End Try

        Catch ex As Exception
            ' This handler is reached for failures before the transaction was opened, or for
            ' exceptions thrown from inside the inner Catch. No rollback is attempted here.
            If Not TargetGrid Is Nothing Then
                GridHelper.AddTimestampedLogRow($"{CallerVerifier.GetString2(-1142144124)}{ex.Message.ToString}", TargetGrid, Nothing, String.Empty, True)
            End If
            rf += AppHelper.PrefixWithTimestamp($"{CallerVerifier.GetString2(-1142144124)}{ex.Message.ToString}", CallerVerifier.GetString2(-1144108132))
            If Not TargetGrid Is Nothing Then
                GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143905439)), TargetGrid, Nothing, String.Empty, True)
            End If
            rf += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143905439)), CallerVerifier.GetString2(-1144108132))
            ' Unlike the other error boxes, this one is shown without a translated caption or
            ' icon.
            If DisPlayMsg = True Then DevExpress.XtraEditors.XtraMessageBox.Show($"{CallerVerifier.GetString2(-1142144124)}{ex.Message.ToString}")
            Return False
        End Try

    End Function
End Class
