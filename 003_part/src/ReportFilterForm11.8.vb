Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Partial Public NotInheritable Class ReportFilterForm11
    Inherits XtraForm

    Private Function ResolveTagValue() As String
        Try
            _tagValue = CStr(GetSelectedItem().Tag)
            ' This tag value is tested before the non-empty branch, which would otherwise take it.
            If _tagValue = CallerVerifier.GetString2(-1143003005) Then
                Return CallerVerifier.GetString2(-1143014879)
            ElseIf _tagValue <> String.Empty Then
                _sqlQuery = String.Format(CallerVerifier.GetString2(-1142958682), _tagValue)
                Return DataAccess2.ConcatenateColumn(_sqlQuery, CallerVerifier.GetString2(-1144066343), False)
            Else
                ' A Nothing tag also lands here, since VB compares Nothing as equal to
                ' String.Empty.
                Return CallerVerifier.GetString2(-1142958677)
            End If
        Catch
            Return String.Empty
        End Try
    End Function

    Public NotInheritable Class ReportFilter
        Private _firstValue As String
        Private _secondValue As String
    End Class
End Class
