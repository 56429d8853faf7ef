' Loads shared DataTables from the database and defines the columns of in-memory work tables,
' keeping them all in public shared fields that the forms read. Each database load builds SQL by
' joining resource strings with names from BuildQualifiedPath, fills a table through
' DataAccess2.FillDataTable, then sets a primary key so callers can find rows by key with
' Rows.Find. The routines that show the DevExpress wait form close it in a Finally block, and
' query failures appear as a timed alert. The Initialize routines only add columns and keys to
' tables created by New at declaration.
Imports DataAccess, CallerVerifier

Public NotInheritable Class TableLoader

    ''' <summary>
    ''' Fields declared with New start as empty tables. The others are Nothing until a load assigns
    ''' them. When a fill throws, the assignment never happens, so the field keeps whatever it held
    ''' before.
    ''' </summary>
    Public Shared PrintTable As New DataTable, PrintDetailTable As New DataTable, ScanTable As New DataTable, ScanDetailTable As New DataTable,
        PickTable As New DataTable, PickDetailTable As New DataTable, ProductTable As DataTable, LinkedTable As DataTable, ListTable As DataTable, SettingsTable As DataTable,
        OrderTable As DataTable, DetailTable As DataTable, KeyedTable As DataTable, BasicTable As DataTable, ExtraTable As DataTable
    ' The tables the forms read and fill under their own names.
    Public Shared BarcodeTable As New DataTable
    Public Shared BarcodeFormatTable As New DataTable
    Public Shared PendingRows As New DataTable
    Public Shared RecordTable As New DataTable
    Public Shared LookupTable As New DataTable
    ''' <summary>
    ''' Declared without New, so it is Nothing until some code assigns it; readers must allow for
    ''' that.
    ''' </summary>
    Public Shared CustomerTable As DataTable
    Public Shared TaxRateTable As DataTable
    Public Shared AllocationTable As New DataTable
    Public Shared ItemTable As New DataTable
    Public Shared BundleNoteTable As New DataTable
    ''' <summary>
    ''' Declared without New like the other plain DataTable fields here, so it starts as Nothing.
    ''' </summary>
    Public Shared veriKumesiAH As DataTable
    Public Shared veriKumesiMOBISATIS As DataTable
    Public Shared ContactTable As New DataTable
    Public Shared RateTable As New DataTable
    Public Shared PriceTable As New DataTable
    Public Shared PaymentMethodTable As New DataTable
    Public Shared SaleRowTable As New DataTable
    Public Shared ItemsTable As DataTable
    Public Shared LocationTable As New DataTable
    Public Shared SourceTable As New DataTable
    Public Shared PaymentMethods As New DataTable
    Public Shared UsersTable As New DataTable
    Public Shared CurrentTable As New DataTable
    Public Shared ActiveTable As New DataTable
    Public Shared LoadedRows As New DataTable
    Public Shared DetailNotesTable As New DataTable
    Public Shared FixedComponentsTable As New DataTable
    Public Shared ServicesTable As New DataTable
    Public Shared PosSettingsTable As New DataTable
    Public Shared TerminalSettingsTable As New DataTable
    Public Shared ClassTable As New DataTable
    Public Shared DetailsTable As New DataTable
    Public Shared ScriptTable As New DataTable
    Public Shared LinkTable As New DataTable
    Public Shared PrimaryTable As New DataTable
    Public Shared SecondaryTable As New DataTable
    Public Shared AllocationsTable As New DataTable

    ' The imported CallerVerifier.GetString2, named here so that the unqualified calls below
    ' don't also find the resource module's GetString2().
    Private Shared Function GetString2(ByVal id As Integer) As String
        Return CallerVerifier.GetString2(id)
    End Function

    ''' <summary>
    ''' Reloads OrderTable, DetailTable, KeyedTable and BasicTable in that order inside one Try. If
    ''' any step throws, the later steps are skipped: tables loaded before the failure hold fresh
    ''' data and the rest keep their previous contents.
    ''' </summary>
    Shared Sub LoadCoreTables()
        Dim sql As String

        Call DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Nothing, GetType(WaitForm), True, True, False)
        Try
            ' This exact text is also built in LoadAllTables and in the Boolean overload. Keeping
            ' the three the same gives OrderTable the same columns and key no matter which routine
            ' loaded it last.
            sql = GetString2(-1141922897) + BuildQualifiedPath(GetString2(-1143344988), GetString2(-1144099316)) + GetString2(-1143561833) + BuildQualifiedPath(GetString2(-1144104207), GetString2(-1144100244)) + GetString2(-1141922930) + BuildQualifiedPath(GetString2(-1143049498), GetString2(-1144099316)) + GetString2(-1141922955)
            OrderTable = DataAccess2.FillDataTable(sql, GetString2(-1144031639))
            ' Setting the key throws if the column holds duplicate values. That exception lands in
            ' the Catch and skips every later load.
            OrderTable.PrimaryKey = New DataColumn() {OrderTable.Columns(GetString2(-1144101327))}

            ' The same composition is used in the Boolean overload, except for the leading string.
            sql = GetString2(-1144255011) + BuildQualifiedPath(GetString2(-1143562035), GetString2(-1144099316)) + GetString2(-1143562032) + BuildQualifiedPath(GetString2(-1142996599), GetString2(-1144100244)) + GetString2(-1141923040)
            DetailTable = DataAccess2.FillDataTable(sql, GetString2(-1144186404))
            DetailTable.PrimaryKey = New DataColumn() {DetailTable.Columns(GetString2(-1144101327))}

            ' When IsDirty is set, a fixed query string replaces the composed one. Either query
            ' must return the column used as the key on the next line.
            If IsDirty Then sql = GetString2(-1141923047) Else sql = GetString2(-1141922675) + BuildQualifiedPath(GetString2(-1142996599), GetString2(-1141922706)) + GetString2(-1141922691)
            KeyedTable = DataAccess2.FillDataTable(sql, GetString2(-1143883962))
            ' KeyedTable is keyed on a different column id from the other tables here, so lookups
            ' into it use a different key field.
            KeyedTable.PrimaryKey = New DataColumn() {KeyedTable.Columns(GetString2(-1143020957))}

            sql = GetString2(-1141922731)
            BasicTable = DataAccess2.FillDataTable(sql, GetString2(-1142991799))
            BasicTable.PrimaryKey = New DataColumn() {BasicTable.Columns(GetString2(-1144101327))}
        Catch ex As Exception
            ' The alert shows a prefix followed by the exception message, with the same 10000
            ' argument the other loaders pass.
            GridHelper.ShowTimedAlert(GetString2(-1141922501) + ex.Message.ToString, 10000)
        Finally
            ' Runs on success and on failure, so the wait form opened before the Try is always
            ' closed.
            Call DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub


    ''' <summary>
    ''' Swallows every error without any message. After a failure, SettingsTable keeps its earlier
    ''' value, or stays Nothing if it was never loaded, so callers must check for Nothing.
    ''' </summary>
    Shared Sub LoadSettingsTable()
        Try
            SettingsTable = DataAccess2.FillDataTable(GetString2(-1141922512), GetString2(-1144031639))
            SettingsTable.PrimaryKey = New DataColumn() {SettingsTable.Columns(GetString2(-1143404276))}

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Reloads OrderTable, ProductTable, LinkedTable and ListTable. As in LoadCoreTables, a failure
    ''' stops the remaining loads and leaves those tables unchanged.
    ''' </summary>
    Shared Sub LoadAllTables()
        Dim sql As String

        Try
            ' Here the wait form is shown inside the Try, so CloseForm in Finally still runs if
            ' showing it throws.
            Call DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Nothing, GetType(WaitForm), True, True, False)
            sql = GetString2(-1141922897) + BuildQualifiedPath(GetString2(-1143344988), GetString2(-1144099316)) + GetString2(-1143561833) + BuildQualifiedPath(GetString2(-1144104207), GetString2(-1144100244)) + GetString2(-1141922930) + BuildQualifiedPath(GetString2(-1143049498), GetString2(-1144099316)) + GetString2(-1141922955)
            OrderTable = DataAccess2.FillDataTable(sql, GetString2(-1144031639))
            OrderTable.PrimaryKey = New DataColumn() {OrderTable.Columns(GetString2(-1144101327))}

            ' Most joined names use the same second argument. Three pass ConfigFileName instead,
            ' and one appends MainMenuHelper.EditionName to its first argument, so the final SQL
            ' text depends on both values when this runs.
            sql = GetString2(-1143562142) + BuildQualifiedPath(GetString2(-1144791252), GetString2(-1144100244)) + GetString2(-1143073595) + BuildQualifiedPath(GetString2(-1144295961), GetString2(-1144100244)) + GetString2(-1143164381) + BuildQualifiedPath(GetString2(-1144355336), GetString2(-1144099316)) + GetString2(-1143850478) + BuildQualifiedPath(GetString2(-1143027545), GetString2(-1144099316)) + GetString2(-1143027583) + BuildQualifiedPath(GetString2(-1144296004), GetString2(-1144099316)) + GetString2(-1141922172) + BuildQualifiedPath(GetString2(-1144296075), GetString2(-1144099316)) + GetString2(-1141921818) + BuildQualifiedPath(GetString2(-1141921856), ConfigFileName) + GetString2(-1143018912) + BuildQualifiedPath(GetString2(-1141921881), ConfigFileName) + GetString2(-1141921917) + BuildQualifiedPath(GetString2(-1141921942), ConfigFileName) + GetString2(-1141921974) + BuildQualifiedPath(GetString2(-1144296141), GetString2(-1144100244)) + GetString2(-1143850151) + BuildQualifiedPath(GetString2(-1144295693), GetString2(-1144099316)) + GetString2(-1141921992) + BuildQualifiedPath(GetString2(-1143027640), GetString2(-1144099316)) + GetString2(-1141922024) + BuildQualifiedPath(GetString2(-1143018468), GetString2(-1144099316)) + GetString2(-1143018000) + BuildQualifiedPath(GetString2(-1143018025), GetString2(-1144099316)) + GetString2(-1141921561) + BuildQualifiedPath(GetString2(-1143027626), GetString2(-1144099316)) + GetString2(-1143027649) + BuildQualifiedPath(GetString2(-1143027710), GetString2(-1144099316)) + GetString2(-1143027223) + BuildQualifiedPath(GetString2(-1143027214), GetString2(-1144099316)) + GetString2(-1143027238) + BuildQualifiedPath(GetString2(-1143027283), GetString2(-1144099316)) + GetString2(-1143893690) + BuildQualifiedPath(GetString2(-1144355419), GetString2(-1144099316)) + GetString2(-1143027297) + BuildQualifiedPath(GetString2(-1143027353), GetString2(-1144099316)) + GetString2(-1143027387) + BuildQualifiedPath(GetString2(-1144791243) + MainMenuHelper.EditionName, GetString2(-1144099316)) + GetString2(-1141921587)
            ProductTable = DataAccess2.FillDataTable(sql, GetString2(-1144031639))
            ProductTable.PrimaryKey = New DataColumn() {ProductTable.Columns(GetString2(-1144101327))}
            sql = GetString2(-1141921783) + BuildQualifiedPath(GetString2(-1144123753), GetString2(-1144100244)) + GetString2(-1144295986) + BuildQualifiedPath(GetString2(-1144126548), GetString2(-1144099316)) + GetString2(-1143027144) + BuildQualifiedPath(GetString2(-1144233979), GetString2(-1144099316)) + GetString2(-1141921771)
            LinkedTable = DataAccess2.FillDataTable(sql, GetString2(-1144031639))
            ' LinkedTable is keyed on its own column id, not the one shared by most other tables.
            LinkedTable.PrimaryKey = New DataColumn() {LinkedTable.Columns(GetString2(-1144124964))}

            sql = GetString2(-1141921344)
            ListTable = DataAccess2.FillDataTable(sql, GetString2(-1144031639))
            ListTable.PrimaryKey = New DataColumn() {ListTable.Columns(GetString2(-1144101327))}

        Catch ex As Exception
            GridHelper.ShowTimedAlert(GetString2(-1141921355) + ex.Message.ToString, 10000)
        Finally
            Call DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Saves each SQL text in AppHelper.LastReportPath just before running it, so after an
    ''' exception that field holds the query that failed. BasicTable is always reloaded, with a
    ''' different query string than the parameterless overload uses. For example, False runs one
    ''' query and True runs four. No wait form is shown and nothing needs closing.
    ''' </summary>
    Shared Sub LoadCoreTables(ByVal loadAll As Boolean)

        Try
            AppHelper.LastReportPath = GetString2(-1141921406)
            BasicTable = DataAccess2.FillDataTable(AppHelper.LastReportPath, GetString2(-1142991799))
            BasicTable.PrimaryKey = New DataColumn() {BasicTable.Columns(GetString2(-1144101327))}

            If loadAll Then
                AppHelper.LastReportPath = GetString2(-1141922897) + BuildQualifiedPath(GetString2(-1143344988), GetString2(-1144099316)) + GetString2(-1143561833) + BuildQualifiedPath(GetString2(-1144104207), GetString2(-1144100244)) + GetString2(-1141922930) + BuildQualifiedPath(GetString2(-1143049498), GetString2(-1144099316)) + GetString2(-1141922955)
                OrderTable = DataAccess2.FillDataTable(AppHelper.LastReportPath, GetString2(-1144031639))
                OrderTable.PrimaryKey = New DataColumn() {OrderTable.Columns(GetString2(-1144101327))}

                ' Same structure as DetailTable's query in the parameterless LoadCoreTables, but
                ' with a different leading string.
                AppHelper.LastReportPath = GetString2(-1141921140) + BuildQualifiedPath(GetString2(-1143562035), GetString2(-1144099316)) + GetString2(-1143562032) + BuildQualifiedPath(GetString2(-1142996599), GetString2(-1144100244)) + GetString2(-1141923040)
                DetailTable = DataAccess2.FillDataTable(AppHelper.LastReportPath, GetString2(-1144186404))
                DetailTable.PrimaryKey = New DataColumn() {DetailTable.Columns(GetString2(-1144101327))}
                AppHelper.LastReportPath = GetString2(-1141921182)
                ' ExtraTable is only assigned here, so it stays Nothing until this runs with
                ' loadAll set.
                ExtraTable = DataAccess2.FillDataTable(AppHelper.LastReportPath, GetString2(-1144186404))
                ExtraTable.PrimaryKey = New DataColumn() {ExtraTable.Columns(GetString2(-1144101327))}

            End If
        Catch ex As Exception
            ' Tables filled before the failing query keep their new data, and the rest keep their
            ' previous contents.
            GridHelper.ShowTimedAlert(GetString2(-1141921198) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Defines columns only and runs no query. The three table pairs built by these routines share
    ''' one layout: three integer key columns with a decimal value, plus a detail table with one
    ''' integer and one string column.
    ''' </summary>
    Shared Sub InitializePrintTables()
        Try
            ' Exits early when the first element of FormLauncher.CodeChars equals this string. If
            ' CodeChars is empty or Nothing, the indexing throws, and the empty Catch leaves both
            ' tables without columns.
            If FormLauncher.CodeChars(0) = GetString2(-1144099316) Then Exit Sub

            PrintTable.TableName = GetString2(-1141921234)
            AddIntColumn(PrintTable, GetString2(-1144312971), -1, False, 0, False)
            AddIntColumn(PrintTable, GetString2(-1144313023), -1, False, 0, False)
            AddIntColumn(PrintTable, GetString2(-1144313005), -1, False, 0, False)
            AddDecimalColumn(PrintTable, GetString2(-1144234618), True, String.Empty, Decimal.Zero, -1)
            ' The composite key lets only one row exist for each combination of the three integer
            ' columns. A duplicate combination fails when the row is added.
            PrintTable.PrimaryKey = New DataColumn() {PrintTable.Columns(GetString2(-1144312971)), PrintTable.Columns(GetString2(-1144313023)), PrintTable.Columns(GetString2(-1144313005))}

            ' The detail table gets no primary key, so it accepts repeated rows and cannot be
            ' searched with Rows.Find.
            PrintDetailTable.TableName = GetString2(-1141921232)
            AddIntColumn(PrintDetailTable, GetString2(-1144518795), -1, False, 0, False)
            AddStringColumnWithDefault(PrintDetailTable, GetString2(-1144518844), False, -1)

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same layout and guard as InitializePrintTables, but each table gets its own TableName
    ''' string.
    ''' </summary>
    Shared Sub InitializeScanTables()
        Try
            If FormLauncher.CodeChars(0) = GetString2(-1144099316) Then Exit Sub

            ScanTable.TableName = GetString2(-1143022735)
            AddIntColumn(ScanTable, GetString2(-1144312971), -1, False, 0, False)
            AddIntColumn(ScanTable, GetString2(-1144313023), -1, False, 0, False)
            AddIntColumn(ScanTable, GetString2(-1144313005), -1, False, 0, False)
            AddDecimalColumn(ScanTable, GetString2(-1144234618), True, String.Empty, Decimal.Zero, -1)
            ScanTable.PrimaryKey = New DataColumn() {ScanTable.Columns(GetString2(-1144312971)), ScanTable.Columns(GetString2(-1144313023)), ScanTable.Columns(GetString2(-1144313005))}

            ScanDetailTable.TableName = GetString2(-1141921264)
            AddIntColumn(ScanDetailTable, GetString2(-1144518795), -1, False, 0, False)
            AddStringColumnWithDefault(ScanDetailTable, GetString2(-1144518844), False, -1)

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same layout and guard again. Any error is swallowed, leaving the tables partly built up to
    ''' the failing step.
    ''' </summary>
    Shared Sub InitializePickTables()
        Try
            If FormLauncher.CodeChars(0) = GetString2(-1144099316) Then Exit Sub

            ' Gets the same TableName string as PrintTable, and PickDetailTable below gets the
            ' same one as PrintDetailTable.
            PickTable.TableName = GetString2(-1141921234)
            AddIntColumn(PickTable, GetString2(-1144312971), -1, False, 0, False)
            AddIntColumn(PickTable, GetString2(-1144313023), -1, False, 0, False)
            AddIntColumn(PickTable, GetString2(-1144313005), -1, False, 0, False)
            AddDecimalColumn(PickTable, GetString2(-1144234618), True, String.Empty, Decimal.Zero, -1)
            PickTable.PrimaryKey = New DataColumn() {PickTable.Columns(GetString2(-1144312971)), PickTable.Columns(GetString2(-1144313023)), PickTable.Columns(GetString2(-1144313005))}

            PickDetailTable.TableName = GetString2(-1141921232)
            AddIntColumn(PickDetailTable, GetString2(-1144518795), -1, False, 0, False)
            AddStringColumnWithDefault(PickDetailTable, GetString2(-1144518844), False, -1)

        Catch
        End Try

    End Sub

End Class
