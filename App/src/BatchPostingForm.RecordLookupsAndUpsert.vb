' Reads record data through query text and data tables, resolves row ids by a shared name column,
' finds or adds a detail record over either a SqlClient or an OleDb command, and drives a
' start-date toggle and a print preview. The data helpers catch their own errors, show any message
' in an error box, and hand back a fallback value (Nothing, 0 or a fixed string) rather than
' throwing. The two upsert methods share one flow and leave their statements in the shared command
' and in DataAccess.BaseUrl.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTab
Imports System.Drawing.Imaging
Imports System.Security.Permissions
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors.Controls

Partial Public NotInheritable Class BatchPostingForm
    Inherits XtraForm

    ''' <summary>
    ''' Read by the print handler: a non-empty value is placed into the preview's query text, and an
    ''' empty value brings up a warning instead.
    ''' </summary>
    Private _orderSource As String

    Private Function LoadRecordTable(ByVal idx As Integer) As DataTable
        Try
            ' The query text is kept in the form-level _queryText field, so it can still be read
            ' after this call returns; idx is inserted as text through CStr.
            _queryText = CallerVerifier.GetString2(-1143114042) + DatabaseHelper.LineSeparator + CallerVerifier.GetString2(-1143114083) + CStr(idx) + CallerVerifier.GetString2(-1143114163)
            LoadRecordTable = DatabaseHelper.FillTable(_queryText, CallerVerifier.GetString2(-1143114199), DatabaseHelper.BuildRecordText(0, String.Empty))
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Callers must check for Nothing, since a failed fill returns it after the message is
            ' shown.
            LoadRecordTable = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns 0 when idx has no row in dt or the linked row is missing from dtitem, 1 when the
    ''' linked row's flag column equals 0, and 2 for any other value. Rows.Find needs a primary key
    ''' on both tables; without one it throws, which lands in the catch and also gives 0.
    ''' </summary>
    Private Function GetRecordStatus(ByVal idx As Integer, ByVal dt As DataTable, ByVal dtitem As DataTable) As Integer
        Try
            Dim dr As DataRow = Nothing
            dr = dt.Rows.Find(idx)
            If Not dr Is Nothing Then
                Dim item As DataRow = dtitem.Rows.Find(dr(CallerVerifier.GetString2(-1144226634)))
                If item Is Nothing Then Return 0
                If item(CallerVerifier.GetString2(-1143114191)) = 0 Then Return 1
                Return 2
            Else
                Return 0
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Scans rows in order, so the first row whose name column matches wins. Because the result is
    ''' an Integer, Return Nothing gives 0, so "no match" and "an error" both come back as 0.
    ''' </summary>
    Private Function FindRowIdByName(ByVal dttemp As DataTable, ByVal namaitem As String) As Integer
        Try
            For Each drd As DataRow In dttemp.Rows
                If drd(CallerVerifier.GetString2(-1143153839)) = namaitem Then
                    Return drd(CallerVerifier.GetString2(-1144622751))
                End If
            Next
            Return Nothing
        Catch
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Matches on the same column as FindRowIdByName but returns a different id column; no match or
    ''' any error likewise gives 0.
    ''' </summary>
    Private Function FindRowIdByCode(ByVal dttemp As DataTable, ByVal namagog As String) As Integer
        Try
            For Each drd As DataRow In dttemp.Rows
                If drd(CallerVerifier.GetString2(-1143153839)) = namagog Then
                    Return drd(CallerVerifier.GetString2(-1144019105))
                End If
            Next
            Return Nothing
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Always replaces cmdx.CommandText, so a caller that reuses the command must set its text
    ''' again. An empty items value skips the database and returns the same fixed string as the
    ''' error path.
    ''' </summary>
    Private Function UpsertRecordSql(ByVal cmdx As SqlCommand, ByVal idtrans As String, ByVal iddetil As String, ByVal items As String, ByVal isinya As String,
                          ByVal nilaix As String, ByVal tipe As Short, IDUserItem As String, ByVal kelompok As String) As String
        Try
            If items.Length = 0 Then
                UpsertRecordSql = CallerVerifier.GetString2(-1144224437)
                Exit Function
            End If
            cmdx.CommandText = CallerVerifier.GetString2(-1144461151) + idtrans + CallerVerifier.GetString2(-1144461174) + iddetil +
                CallerVerifier.GetString2(-1144461159) + AppHelper.EscapeQuotes(items) + CallerVerifier.GetString2(-1144461161)
            ' When the lookup finds no row, ExecuteScalar returns Nothing and CInt(Nothing) is 0,
            ' which moves on to the add branch. For example, an existing match with id 57 returns
            ' "57" here.
            Dim r As Integer = CInt(cmdx.ExecuteScalar)
            If r > 0 Then
                UpsertRecordSql = CStr(r)
                Exit Function
            End If
            ' The statement is kept in the shared DataAccess.BaseUrl property as well as in the
            ' command, so the last built text stays readable there. items passes through
            ' TruncateWithWarning here, while the lookup above used EscapeQuotes.
            DataAccess.BaseUrl = CallerVerifier.GetString2(-1144506856) + idtrans + CallerVerifier.GetString2(-1144066716) + iddetil + CallerVerifier.GetString2(-1144066343) + isinya + CallerVerifier.GetString2(-1144461203) +
                    AppHelper.TruncateWithWarning(items, tipe, Nothing, IDUserItem, Nothing, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), kelompok) +
                    CallerVerifier.GetString2(-1144016215) + nilaix + CallerVerifier.GetString2(-1144100262)
            cmdx.CommandText = DataAccess.BaseUrl
            cmdx.ExecuteScalar()
            ' A second scalar query runs on the same command after the statement above, and its
            ' integer result becomes the return value.
            cmdx.CommandText = CallerVerifier.GetString2(-1144354481)
            r = CInt(cmdx.ExecuteScalar)
            UpsertRecordSql = CStr(r)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            UpsertRecordSql = CallerVerifier.GetString2(-1144224437)
        End Try
    End Function
    ''' <summary>
    ''' Follows the same steps as UpsertRecordSql; only the follow-up query at the end has different
    ''' text for the OleDb provider.
    ''' </summary>
    Private Function UpsertRecordOleDb(ByVal cmdx As OleDbCommand, ByVal idtrans As String, ByVal iddetil As String, ByVal items As String, ByVal isinya As String,
                          ByVal nilaix As String, ByVal tipe As Short, IDUserItem As String, ByVal kelompok As String) As String
        Try
            If items.Length = 0 Then
                UpsertRecordOleDb = CallerVerifier.GetString2(-1144224437)
                Exit Function
            End If
            cmdx.CommandText = CallerVerifier.GetString2(-1144461151) + idtrans + CallerVerifier.GetString2(-1144461174) + iddetil +
                CallerVerifier.GetString2(-1144461159) + AppHelper.EscapeQuotes(items) + CallerVerifier.GetString2(-1144461161)
            Dim r As Integer = CInt(cmdx.ExecuteScalar)
            If r > 0 Then
                UpsertRecordOleDb = CStr(r)
                Exit Function
            End If
            DataAccess.BaseUrl = CallerVerifier.GetString2(-1144506856) + idtrans + CallerVerifier.GetString2(-1144066716) + iddetil + CallerVerifier.GetString2(-1144066343) + isinya + CallerVerifier.GetString2(-1144461203) +
                AppHelper.TruncateWithWarning(items, tipe, Nothing, IDUserItem, Nothing, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), kelompok) +
                CallerVerifier.GetString2(-1144016215) + nilaix + CallerVerifier.GetString2(-1144100262)
            cmdx.CommandText = DataAccess.BaseUrl
            cmdx.ExecuteScalar()
            cmdx.CommandText = CallerVerifier.GetString2(-1144349263)
            r = CInt(cmdx.ExecuteScalar)
            UpsertRecordOleDb = CStr(r)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            UpsertRecordOleDb = CallerVerifier.GetString2(-1144224437)
        End Try
    End Function
    Private Sub SetEditorsVisible(ByVal status As Boolean)
        StartDateLabel.Visible = status
        StartDate.Visible = status
    End Sub

    Private Sub OnCheckBoxToggled(ByVal sender As Object, ByVal e As EventArgs) Handles EnableCheck.CheckedChanged
        ' A ticked box hides the start-date label and editor, and an unticked box shows them.
        SetEditorsVisible(Not EnableCheck.Checked)
    End Sub

    Private Sub OnPrintClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' _orderSource must hold a value: if it is Nothing, reading Length throws, and the
            ' catch shows that message instead of the warning.
            If _orderSource.Length > 0 Then
                FormLauncher.OpenPrintPreview(Me, String.Empty, CallerVerifier.GetString2(-1144295002), CallerVerifier.GetString2(-1144295069) + _orderSource + CallerVerifier.GetString2(-1144100262), False, True, False, False, True)
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144295101)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
