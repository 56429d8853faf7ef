' Supplies the form with its data tables, a look-up-or-insert step for keyed records, and its menu
' handlers. Each loader builds a query from GetString2 pieces, often splicing in the
' _filePathsText given to the constructor. It stores the query in the shared _exportPath field and
' passes it to DatabaseHelper.FillTable or DataAccess2.FillDataTable. Any exception becomes
' Nothing, so callers must test the result. GetStatusCode relies on Rows.Find, which needs primary
' keys like those LoadKeyedTable and LoadCodeTable set. The two save functions run the same
' lookup, insert and follow-up query sequence on a command the caller owns.
Imports DevExpress.XtraEditors
Imports System.Data.OleDb

Partial Public NotInheritable Class BatchProcessForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Read only by OnPrintClick, which needs a non-empty value. While it is Nothing, the Length
    ''' test there throws, and that handler's Catch shows the error message.
    ''' </summary>
    Private part_no As String

#Region "Data Acquisitions"
    ''' <summary>
    ''' mpl_index is concatenated as its decimal text between two fixed pieces; for example, 7
    ''' becomes "7". Unlike the other DatabaseHelper loaders, it passes the text from
    ''' BuildRecordText(0, String.Empty) as the third argument, where the others pass
    ''' _connectionString.
    ''' </summary>
    Private Function LoadDetailTable(mpl_index As Integer) As DataTable
        Dim result As DataTable
        Try
            ' Every loader overwrites the shared _exportPath, so after any of them runs, the field
            ' holds only the last query text built.
            _exportPath = CallerVerifier.GetString2(-1143114042) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143114083) & mpl_index & CallerVerifier.GetString2(-1143114163)
            result = DatabaseHelper.FillTable(_exportPath, CallerVerifier.GetString2(-1143114199), DatabaseHelper.BuildRecordText(0, String.Empty))
        Catch ex As Exception
            ' A failure while building the text and one while filling the table both return
            ' Nothing, so a caller sees the same result for either.
            result = Nothing
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Returns 0, 1 or 2 from two primary-key lookups: posx finds a row in bcnf, one column of that
    ''' row is the key into kr, and one column of the kr row decides. For example, if bcnf row 5
    ''' points at a kr row whose tested column is 0, posx = 5 gives 1; if that column is 3, it gives
    ''' 2. Rows.Find throws on a table without a primary key, and the Catch turns that into 0.
    ''' </summary>
    Private Function GetStatusCode(posx As Integer, bcnf As DataTable, kr As DataTable) As Integer
        Dim i_stndx As Integer
        Try
            Dim mainrow As DataRow = Nothing
            mainrow = bcnf.Rows.Find(posx)
            If mainrow IsNot Nothing Then
                Dim currency As DataRow = kr.Rows.Find(mainrow(CallerVerifier.GetString2(-1144226634)))
                If currency Is Nothing Then
                    ' Gives the same 0 as a missing bcnf row, so callers cannot tell a missing
                    ' link from a missing main row.
                    i_stndx = 0
                Else
                    ' Only an exact 0 in this column gives 1; every other value gives 2.
                    If currency(CallerVerifier.GetString2(-1143114191)) = 0 Then
                        i_stndx = 1
                    Else
                        i_stndx = 2
                    End If
                End If
            Else
                i_stndx = 0
            End If
        Catch ex As Exception
            i_stndx = 0
        End Try
        Return i_stndx
    End Function

    ''' <summary>
    ''' Joins fixed pieces with LineSeparator after each one except the last, so the query text
    ''' spans several lines. No parameter or _filePathsText enters it, so each call sends the same
    ''' text. Its first piece and two later pieces are also used by LoadFullTable, so changing those
    ''' pieces alters both queries.
    ''' </summary>
    Private Function LoadMasterTable() As DataTable
        Dim result As DataTable
        Try
            _exportPath = CallerVerifier.GetString2(-1144140264) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143114227) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143113747) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143113777) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143113827) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143113862) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143113915) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143113952) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143113976) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143113968) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143113481) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143113517) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143113561) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143113599) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143176721) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143176718) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143113608)
            ' Uses _connectionString as its third argument, where LoadDetailTable passes
            ' BuildRecordText.
            result = DatabaseHelper.FillTable(_exportPath, CallerVerifier.GetString2(-1143113638), _connectionString)
        Catch ex As Exception
            result = Nothing
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Builds the longest query from fixed pieces, with _filePathsText spliced in only between the
    ''' last two. If _filePathsText is Nothing, the &amp; operator treats it as empty text, so the
    ''' query is still built.
    ''' </summary>
    Private Function LoadFullTable() As DataTable
        Dim result As DataTable
        Try
            _exportPath = CallerVerifier.GetString2(-1144140264) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143176990) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143177016) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143177045) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143177040) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143176480) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143177113) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143177149) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143176504) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143176534) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143176567) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143176556) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143176589) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143176610) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143176642) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143176700) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143176224) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143176244) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143176287) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143176310) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143113686) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143113667) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143176384) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143176411) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143176422) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143175943) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143175970) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143176013) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143176035) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143176077) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143176110) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143176138) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143176176) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143175689) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143175762) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143175801) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143175814) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143175842) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143175876) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143175920) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143175477) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143175468) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143175543) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143175569) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143175614) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143175645) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143175679) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143175169) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143175209) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143175242) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143175273) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143175312) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143175332) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143175363) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143175397) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143174938) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143174975) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143175006) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143175039) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143175019) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143175049) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143175086) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143113697) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143176721) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143176718) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143176750) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143176784) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143176801) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143175144) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143113242) & DatabaseHelper.LineSeparator &
                CallerVerifier.GetString2(-1143113252) & _filePathsText & CallerVerifier.GetString2(-1144219520)
            ' Uses the same fill call as LoadMasterTable but a different second argument.
            result = DatabaseHelper.FillTable(_exportPath, CallerVerifier.GetString2(-1143174159), _connectionString)
        Catch ex As Exception
            result = Nothing
        End Try
        Return result
    End Function

    ''' <summary>
    ''' A two-line query whose second line places _filePathsText between fixed text. It ends with
    ''' the same closing piece as LoadTableByFilter, the insert in the save functions, and
    ''' OnPrintClick.
    ''' </summary>
    Private Function LoadFilteredTable() As DataTable
        Dim result As DataTable
        Try
            _exportPath = CallerVerifier.GetString2(-1143113281) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143113434) & _filePathsText & CallerVerifier.GetString2(-1144100262)
            result = DatabaseHelper.FillTable(_exportPath, CallerVerifier.GetString2(-1144032503), _connectionString)
        Catch ex As Exception
            result = Nothing
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Ends with the same closing piece as LoadDetailTable, with _filePathsText standing where
    ''' mpl_index stands there.
    ''' </summary>
    Private Function LoadLookupTable() As DataTable
        Dim result As DataTable
        Try
            _exportPath = CallerVerifier.GetString2(-1143113453) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143113082) & _filePathsText & CallerVerifier.GetString2(-1143114163)
            result = DatabaseHelper.FillTable(_exportPath, CallerVerifier.GetString2(-1143113091), _connectionString)
        Catch ex As Exception
            result = Nothing
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Reads through DataAccess2.FillDataTable with no third argument. The text is built around
    ''' DataAccess.ConfigFileName and DataAccess.AppDataFolderName instead of _filePathsText.
    ''' </summary>
    Private Function LoadConfigTable() As DataTable
        Dim result As DataTable
        Try
            _exportPath = CallerVerifier.GetString2(-1143113137) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1143112762) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144051193)
            result = DataAccess2.FillDataTable(_exportPath, CallerVerifier.GetString2(-1143015324))
        Catch ex As Exception
            result = Nothing
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Sets a one-column primary key after filling, which is what lets Rows.Find work on the
    ''' returned table.
    ''' </summary>
    Private Function LoadKeyedTable() As DataTable
        Dim result As DataTable
        Try
            ' The middle of the text comes from DataAccess.BuildQualifiedPath applied to two fixed
            ' pieces, not from any form field.
            _exportPath = CallerVerifier.GetString2(-1143112796) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143112856), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143112834)
            Dim table As DataTable = DataAccess2.FillDataTable(_exportPath, CallerVerifier.GetString2(-1144242785))
            table.PrimaryKey = New DataColumn() {table.Columns(CallerVerifier.GetString2(-1144101327))}
            ' result is assigned only after the key is set. If the fill or the key setup throws,
            ' the caller gets Nothing, never an unkeyed table.
            result = table
        Catch ex As Exception
            result = Nothing
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Same pattern as LoadKeyedTable, but the query is one fixed piece with nothing spliced in, so
    ''' every call asks for the same rows.
    ''' </summary>
    Private Function LoadCodeTable() As DataTable
        Dim result As DataTable
        Try
            _exportPath = CallerVerifier.GetString2(-1143112870)
            Dim table As DataTable = DataAccess2.FillDataTable(_exportPath, CallerVerifier.GetString2(-1144031639))
            table.PrimaryKey = New DataColumn() {table.Columns(CallerVerifier.GetString2(-1144314380))}
            result = table
        Catch ex As Exception
            result = Nothing
        End Try
        Return result
    End Function

    ''' <summary>
    ''' An empty group_id returns Nothing without building a query or touching _exportPath. A
    ''' Nothing group_id makes Length throw, which also ends in Nothing.
    ''' </summary>
    Private Function LoadTableByFilter(group_id As String) As DataTable
        Dim result As DataTable
        Try
            If group_id.Length > 0 Then
                _exportPath = CallerVerifier.GetString2(-1143112575) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143112630) & _filePathsText & CallerVerifier.GetString2(-1143112671) & group_id & CallerVerifier.GetString2(-1144100262)
                result = DatabaseHelper.FillTable(_exportPath, CallerVerifier.GetString2(-1143112691), _connectionString)
            Else
                result = Nothing
            End If
        Catch ex As Exception
            result = Nothing
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Scans the rows in order, and the first row whose tested column equals value wins. With
    ''' duplicate values, the earliest row's id is returned.
    ''' </summary>
    Private Function FindRowId(table As DataTable, value As String) As Integer
        Try
            For Each row As DataRow In table.Rows
                If row(CallerVerifier.GetString2(-1143153839)) = value Then
                    Return CInt(row(CallerVerifier.GetString2(-1144622751)))
                End If
            Next
            ' Reached when no row matches, including when the table is empty. 0 is also the error
            ' result, for example when CInt meets a DBNull id, so 0 cannot tell not-found from
            ' failure.
            Return 0
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Tests the same column as FindRowId but returns a different column. The two differ only in
    ''' which id comes back, and both use 0 for not found or error.
    ''' </summary>
    Private Function FindCodeRowId(table As DataTable, value As String) As Integer
        Try
            For Each row As DataRow In table.Rows
                If row(CallerVerifier.GetString2(-1143153839)) = value Then
                    Return CInt(row(CallerVerifier.GetString2(-1144019105)))
                End If
            Next
            Return 0
        Catch ex As Exception
            Return 0
        End Try
    End Function
#End Region

#Region "Accounting Functions"

    ''' <summary>
    ''' Returns, as text, the key of the row matching IndexID, group_id and CurrencyID, inserting
    ''' that row first when none exists. The lookup must run first so an existing key is reused.
    ''' After the insert, a fixed follow-up query on the same command supplies the returned value.
    ''' An empty CurrencyID returns a fixed piece without any query.
    ''' </summary>
    Private Function SaveRecordOleDb(mng As OleDbCommand, IndexID As String, group_id As String, CurrencyID As String, CurrencyName As String, keyStup As String, maxLength As Short, boss As String, gde As String) As String
        Try
            If CurrencyID.Length = 0 Then
                Return CallerVerifier.GetString2(-1144224437)
            Else
                mng.CommandText = CallerVerifier.GetString2(-1144461151) & IndexID & CallerVerifier.GetString2(-1144461174) & AppHelper.EscapeQuotes(group_id) & CallerVerifier.GetString2(-1144461159) & AppHelper.EscapeQuotes(CurrencyID) & CallerVerifier.GetString2(-1144461161)
                ' When the lookup finds no row, ExecuteScalar gives Nothing. Nothing converts to
                ' 0, which leads to the insert branch.
                Dim foreignSourceKey As Integer = mng.ExecuteScalar
                If foreignSourceKey > 0 Then
                    ' The Integer leaves through the String return type as its decimal text; for
                    ' example, 42 becomes "42".
                    Return foreignSourceKey
                Else
                    ' The insert text is stored in DataAccess.ControlTypeName before it is
                    ' assigned to the command, so that shared value still holds this statement
                    ' after the call. CurrencyID passes through TruncateWithWarning with
                    ' maxLength, boss and gde, while group_id, CurrencyName and keyStup pass
                    ' through EscapeQuotes.
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144506856) & IndexID & CallerVerifier.GetString2(-1144066716) & AppHelper.EscapeQuotes(group_id) & CallerVerifier.GetString2(-1144066343) & AppHelper.EscapeQuotes(CurrencyName) & CallerVerifier.GetString2(-1144461203) &
                            AppHelper.TruncateWithWarning(CurrencyID, maxLength, Nothing, boss, Nothing, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), gde) &
                            CallerVerifier.GetString2(-1144016215) & AppHelper.EscapeQuotes(keyStup) & CallerVerifier.GetString2(-1144100262)
                    mng.CommandText = DataAccess.ControlTypeName
                    ' The insert's own scalar result is discarded; only the follow-up query's
                    ' result is returned.
                    mng.ExecuteScalar()
                    mng.CommandText = CallerVerifier.GetString2(-1144349263)
                    foreignSourceKey = mng.ExecuteScalar
                    Return foreignSourceKey
                End If
            End If
        Catch ex As Exception
            ' Errors are shown here rather than rethrown, so the caller sees only the fixed return
            ' piece, the same one an empty CurrencyID gives.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return CallerVerifier.GetString2(-1144224437)
        End Try
    End Function

    ''' <summary>
    ''' Runs the same steps as SaveRecordOleDb on a SqlCommand. Apart from the command type, the
    ''' only difference is the follow-up query piece, so edits to one function should be mirrored in
    ''' the other.
    ''' </summary>
    Private Function SaveRecordSql(mng As SqlClient.SqlCommand, IndexID As String, group_id As String, CurrencyID As String, CurrencyName As String, keyStup As String, maxLength As Short, boss As String, gde As String) As String
        Try
            If CurrencyID.Length = 0 Then
                Return CallerVerifier.GetString2(-1144224437)
            Else
                mng.CommandText = CallerVerifier.GetString2(-1144461151) & IndexID & CallerVerifier.GetString2(-1144461174) & AppHelper.EscapeQuotes(group_id) & CallerVerifier.GetString2(-1144461159) & AppHelper.EscapeQuotes(CurrencyID) & CallerVerifier.GetString2(-1144461161)
                Dim foreignSourceKey As Integer = mng.ExecuteScalar
                If foreignSourceKey > 0 Then
                    Return foreignSourceKey
                Else
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144506856) & IndexID & CallerVerifier.GetString2(-1144066716) & AppHelper.EscapeQuotes(group_id) & CallerVerifier.GetString2(-1144066343) & AppHelper.EscapeQuotes(CurrencyName) & CallerVerifier.GetString2(-1144461203) &
                            AppHelper.TruncateWithWarning(CurrencyID, maxLength, Nothing, boss, Nothing, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), gde) &
                            CallerVerifier.GetString2(-1144016215) & AppHelper.EscapeQuotes(keyStup) & CallerVerifier.GetString2(-1144100262)
                    mng.CommandText = DataAccess.ControlTypeName
                    mng.ExecuteScalar()
                    ' This follow-up piece is the one that differs from SaveRecordOleDb.
                    mng.CommandText = CallerVerifier.GetString2(-1144354481)
                    foreignSourceKey = mng.ExecuteScalar
                    Return foreignSourceKey
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return CallerVerifier.GetString2(-1144224437)
        End Try
    End Function
#End Region

#Region "Menu"
    ''' <summary>
    ''' Both start-date controls always take the same visibility, so they show and hide together.
    ''' </summary>
    Private Sub SetButtonsVisible(visible As Boolean)
        StartDateLabel.Visible = visible
        StartDateEdit.Visible = visible
    End Sub

    Private Sub OnToggleVisibility(obj As Object, e As EventArgs) Handles EnableCheck.CheckedChanged
        ' Checking EnableCheck hides the start-date controls, and unchecking it shows them again.
        SetButtonsVisible(Not EnableCheck.Checked)
    End Sub

    ''' <summary>
    ''' Opens a print preview whose filter text wraps part_no between two fixed pieces. An empty
    ''' part_no shows a translated warning instead of opening the preview.
    ''' </summary>
    Private Sub OnPrintClick(sender As Object, e As EventArgs)
        Try
            If part_no.Length > 0 Then
                FormLauncher.OpenPrintPreview(Me, String.Empty, CallerVerifier.GetString2(-1144295002), CallerVerifier.GetString2(-1144295069) & part_no & CallerVerifier.GetString2(-1144100262), False, True, False, False, True)
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144295101)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' When ActivateOwnedForm returns True, no new form is made. Otherwise a new DataGridForm27
    ''' sized 1024 by 728 becomes an owned form and is shown without blocking this one.
    ''' </summary>
    Private Sub OnOpenEditorClick(sender As Object, e As EventArgs)
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143155453)) Then
                Dim gridForm As New DataGridForm27(CallerVerifier.GetString2(-1143112680), CallerVerifier.GetString2(-1144201643), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, String.Empty)
                ' An owned form is closed and minimized together with this form.
                AddOwnedForm(gridForm)
                gridForm.Show()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the same piece to ActivateOwnedForm as the other two open handlers; only the first
    ''' DataGridForm27 argument differs.
    ''' </summary>
    Private Sub OnOpenListClick(sender As Object, e As EventArgs)
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143155453)) Then
                Dim gridForm As New DataGridForm27(CallerVerifier.GetString2(-1143112242), CallerVerifier.GetString2(-1144201643), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, String.Empty)
                AddOwnedForm(gridForm)
                gridForm.Show()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Third copy of the open pattern, differing again only in the first DataGridForm27 argument,
    ''' so a change to one handler's flow likely belongs in all three.
    ''' </summary>
    Private Sub OnOpenReportClick(sender As Object, e As EventArgs)
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143155453)) Then
                Dim gridForm As New DataGridForm27(CallerVerifier.GetString2(-1143155436), CallerVerifier.GetString2(-1144201643), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, String.Empty)
                AddOwnedForm(gridForm)
                gridForm.Show()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

End Class
