' Resolves and saves records for the import helper. The two lookups chain a primary-key search in
' mbKHTBL into a second search in mbLKTBL, keeping the found rows in shared fields. The two save
' methods first query a table by code and return the existing id when it is positive. Otherwise
' they run an insert command and then a second fixed command, both on the same SqlCommand, and
' return that command's scalar result as the new id.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient

Public NotInheritable Partial Class DataImportHelper

    ''' <summary>
    ''' Shared by every call and overwritten on each lookup, together with _currentRow, so the found
    ''' row is only valid until the next call.
    ''' </summary>
    Private Shared _lookupRow As DataRow


    ''' <summary>
    ''' Always returns Nothing, which is 0 as an Integer. The results come back through the ByRef
    ''' arguments, and both are set to 0 on any miss or exception. For example, if mbMaKH is not a
    ''' key in mbKHTBL, both outputs are 0.
    ''' </summary>
    Private Shared Function LookupIds(mbKHTBL As DataTable, mbLKTBL As DataTable, mbMaKH As Integer, ByRef mbLoaikhID As Integer, ByRef mbNguoiQLID As Integer) As Integer
        Try
            ' Rows.Find needs a primary key on mbKHTBL. Without one it throws, and the Catch
            ' zeroes both outputs.
            _currentRow = mbKHTBL.Rows.Find(mbMaKH)
            If _currentRow Is Nothing Then
                mbLoaikhID = 0
                mbNguoiQLID = 0
                Return Nothing
            End If
            _lookupRow = mbLKTBL.Rows.Find(_currentRow(CallerVerifier.GetString2(-1144124964)))
            If _lookupRow Is Nothing Then
                mbLoaikhID = 0
                mbNguoiQLID = 0
                Return Nothing
            End If
            mbLoaikhID = _lookupRow(CallerVerifier.GetString2(-1144101327))
            ' A DBNull in this column gives mbNguoiQLID = 0 instead of a cast error.
            If _lookupRow(CallerVerifier.GetString2(-1143562035)) IsNot DBNull.Value Then
                mbNguoiQLID = _lookupRow(CallerVerifier.GetString2(-1143562035))
            Else
                mbNguoiQLID = 0
            End If
        Catch
            mbLoaikhID = 0
            mbNguoiQLID = 0
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Follows the same two-step row chain as LookupIds, but returns the single column value
    ''' directly. An exception returns Nothing.
    ''' </summary>
    Private Shared Function LookupValue(mbKHTBL As DataTable, mbLKTBL As DataTable, mbMaKH As Integer) As Integer
        Try
            _currentRow = mbKHTBL.Rows.Find(mbMaKH)
            If _currentRow Is Nothing Then
                Return String.Empty
            End If
            _lookupRow = mbLKTBL.Rows.Find(_currentRow(CallerVerifier.GetString2(-1144124964)))
            If _lookupRow Is Nothing Then
                Return String.Empty
            End If
            Return _lookupRow(CallerVerifier.GetString2(-1144101327))
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns a fixed string for an empty code and after any error, so callers see the same value
    ''' in both cases.
    ''' </summary>
    Private Shared Function SaveRecordByCode(ByVal mbCmd As SqlCommand, ByVal mbTBL As String, ByVal mbFM As String, ByVal mbMaCT As String, ByVal mbDoID As Short, ByVal mbMyGrid As String, ByVal mbFM1 As String) As String
        Try
            If mbMaCT.Length = 0 Then
                Return CallerVerifier.GetString2(-1144224437)
            End If
            mbCmd.CommandText = CallerVerifier.GetString2(-1144461151) & mbTBL & CallerVerifier.GetString2(-1144461174) & mbFM & CallerVerifier.GetString2(-1144461159) & AppHelper.EscapeQuotes(mbMaCT) & CallerVerifier.GetString2(-1144461161)
            ' Under late binding, a missing row converts to 0, which sends the method into the
            ' insert path.
            Dim mbid As Integer = mbCmd.ExecuteScalar()
            If mbid > 0 Then
                Return mbid
            End If

            ' The insert text is kept in DataAccess.BaseUrl before it runs, so that shared value
            ' is replaced on each insert.
            DataAccess.BaseUrl = CallerVerifier.GetString2(-1144506856) & mbTBL & CallerVerifier.GetString2(-1144066716) & mbFM & CallerVerifier.GetString2(-1144461203) & AppHelper.TruncateWithWarning(mbMaCT, mbDoID, Nothing, mbMyGrid, Nothing, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), mbFM1) & CallerVerifier.GetString2(-1144101318)

            mbCmd.CommandText = DataAccess.BaseUrl
            mbCmd.ExecuteScalar()

            ' Must run after the insert on the same command, because its scalar result is returned
            ' as the new id.
            mbCmd.CommandText = CallerVerifier.GetString2(-1144354481)
            mbid = mbCmd.ExecuteScalar()
            Return mbid
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143904214) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return CallerVerifier.GetString2(-1144224437)
        End Try
    End Function

    ''' <summary>
    ''' Works like SaveRecordByCode, but the insert also carries mbID and mbMyGrid.
    ''' </summary>
    Private Shared Function SaveRecordWithParent(ByVal mbCmd As SqlCommand, ByVal mbTBL As String, ByVal mbFM As String, ByVal mbMaCT As String, ByVal mbID As String, ByVal mbMyGrid As String, ByVal mbDoID As Short, ByVal mbFM1 As String, ByVal mbFMMag As String) As String
        Try
            If mbMaCT.Length = 0 Then
                Return CallerVerifier.GetString2(-1144224437)
            End If
            mbCmd.CommandText = CallerVerifier.GetString2(-1144461151) & mbTBL & CallerVerifier.GetString2(-1144461174) & mbFM & CallerVerifier.GetString2(-1144461159) & AppHelper.EscapeQuotes(mbMaCT) & CallerVerifier.GetString2(-1144461161)
            Dim mbIDCT As Integer = mbCmd.ExecuteScalar()
            If mbIDCT > 0 Then
                Return mbIDCT
            Else
                ' If mbMyGrid equals the fixed return string, no insert is made.
                If mbMyGrid = CallerVerifier.GetString2(-1144224437) Then
                    Return CallerVerifier.GetString2(-1144224437)
                End If
                DataAccess.BaseUrl = CallerVerifier.GetString2(-1144506856) & mbTBL & CallerVerifier.GetString2(-1144066716) & mbFM & CallerVerifier.GetString2(-1144066343) & mbID & CallerVerifier.GetString2(-1144461203) & AppHelper.TruncateWithWarning(mbMaCT, mbDoID, Nothing, mbFM1, Nothing, TranslationModule.Translate(CallerVerifier.GetString2(-1144504622)), mbFMMag) & CallerVerifier.GetString2(-1144016215) & mbMyGrid & CallerVerifier.GetString2(-1144100262)
                mbCmd.CommandText = DataAccess.BaseUrl
                mbCmd.ExecuteScalar()
                mbCmd.CommandText = CallerVerifier.GetString2(-1144354481)
                mbIDCT = mbCmd.ExecuteScalar()
                Return mbIDCT
            End If
        Catch ex As Exception
            ' Shows the error in a dialog and returns the fixed string instead of rethrowing.
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143904218) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return CallerVerifier.GetString2(-1144224437)
        End Try
    End Function

End Class
