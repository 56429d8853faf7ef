' Maps the selected item's tag to display text and holds a pair of report filter strings.
' ResolveTagValue returns one of two fixed strings or the result of a query built from the tag,
' and stores both the tag and that query in form fields. ReportFilter keeps two strings written by
' its setters and returned by its getters.
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Partial Public NotInheritable Class ReportFilterForm11
    Inherits XtraForm

    Private Function ResolveTagValue() As String
        _tagValue = CStr(SelectedItem.Tag)
        ' VB string comparison treats Nothing as equal to an empty string, so a tag of Nothing
        ' falls through to the Else branch.
        If _tagValue = CallerVerifier.GetString2(-1143003005) Then
            Return CallerVerifier.GetString2(-1143014879)
        ElseIf _tagValue <> String.Empty Then
            ' The tag is substituted into the query format, and the query is kept in _sqlQuery.
            _sqlQuery = String.Format(CallerVerifier.GetString2(-1142958682), _tagValue)
            Return DataAccess2.ConcatenateColumn(_sqlQuery, CallerVerifier.GetString2(-1144066343), False)
        Else
            Return CallerVerifier.GetString2(-1142958677)
        End If
    End Function

    Public NotInheritable Class ReportFilter
        Private _firstValue As String
        Private _secondValue As String

        ' The filter expression and the folder key ReadFilterSettings gives it, read back by the
        ' report queries.
        Public Sub SetFilterExpression(ByVal value As String)
            _firstValue = value
        End Sub

        Public Sub SetFolderKey(ByVal value As String)
            _secondValue = value
        End Sub

        ''' <summary>
        ''' GetModelId and GetPeriodFilter both return whatever SetFilterExpression last stored.
        ''' </summary>
        Public Function GetModelId() As String
            Return _firstValue
        End Function

        Public Function GetPeriodFilter() As String
            Return _firstValue
        End Function

        ''' <summary>
        ''' Returns the value from SetFolderKey, or Nothing if it was never called.
        ''' </summary>
        Public Function GetBranchId() As String
            Return _secondValue
        End Function
    End Class
End Class
