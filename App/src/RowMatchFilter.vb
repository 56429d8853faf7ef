''' <summary>
''' Picks the rows of one id in the variance table: MatchesIdAndTitle the row of the first query
''' (kind 1), MatchesIdAndLabel the row of the second (kind 2). A new filter starts from the
''' previous one's id.
''' </summary>
Public NotInheritable Class RowMatchFilter
    Public RowId As Integer

    Public Sub New(ByVal previous As RowMatchFilter)
        If previous IsNot Nothing Then RowId = previous.RowId
    End Sub

    Public Function MatchesIdAndTitle(ByVal row As DataRow) As Boolean
        Return Matches(row, 1)
    End Function

    Public Function MatchesIdAndLabel(ByVal row As DataRow) As Boolean
        Return Matches(row, 2)
    End Function

    Private Function Matches(ByVal row As DataRow, ByVal kind As Integer) As Boolean
        Return Convert.ToInt32(row(CallerVerifier.GetString2(-1142992954))) = RowId AndAlso Convert.ToInt32(row(CallerVerifier.GetString2(-1142960523))) = kind
    End Function
End Class
