' Builds SQL text from company, type and depot ids and a report date, runs it, and returns either
' two totals, a decimal, or a translated label followed by a scalar string. Each builder stores
' its query in the shared DataAccess.ControlTypeName before running it, so after any call that
' property holds the last query built here. FormLauncher.HasChanges and DataAccess.IsDirty decide
' which fragments are joined. Most methods catch every error and fall back to 0 or an empty
' string, so callers cannot tell a failure from a real zero or empty result.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class ExportHelper


    ''' <summary>
    ''' Fills totalAmount and totalVolume for one company, type and depot on reportDate. Every error
    ''' is caught: both totals are put back to 0, and the message is written to memo when one is
    ''' given, or else shown as a timed alert.
    ''' </summary>
    Public Shared Sub ReadAmounts(ByVal companyId As Integer, ByVal typeId As Integer, ByVal depotId As Integer, ByRef totalAmount As Decimal, ByRef totalVolume As Decimal, ByVal reportDate As DateTime, ByVal command As SqlClient.SqlCommand, ByVal memo As MemoEdit)

        Try
            ' The totals are ByRef, so they are reset before any early exit; a caller that passes
            ' in old values never gets them back unchanged.
            totalAmount = 0
            totalVolume = 0
            ' A type of 0 runs no query and leaves both totals at 0.
            If typeId = 0 Then Exit Sub

            ' When the element at index 1 of FormLauncher.CodeChars equals this fixed string, a
            ' translated alert is shown for 10 seconds and nothing is queried.
            If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144099316) Then
                totalAmount = 0
                totalVolume = 0
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143883270)), 10000)
                Exit Sub
            End If

            ' With HasChanges the query leaves typeId out and filters only by depot, company and
            ' date; otherwise typeId is placed before the depot. In both cases reportDate appears
            ' twice, formatted the same way and passed through QuoteWithSuffix with an empty
            ' suffix.
            If FormLauncher.HasChanges Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143882437) & depotId.ToString() & CallerVerifier.GetString2(-1143883153) & companyId.ToString() & CallerVerifier.GetString2(-1143883194) & AppHelper.QuoteWithSuffix(Format(reportDate, CallerVerifier.GetString2(-1144116678)), String.Empty) & CallerVerifier.GetString2(-1143883213) & AppHelper.QuoteWithSuffix(Format(reportDate, CallerVerifier.GetString2(-1144116678)), String.Empty) & CallerVerifier.GetString2(-1143883244)
            Else
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143882121) & typeId.ToString() & CallerVerifier.GetString2(-1143881848) & depotId.ToString() & CallerVerifier.GetString2(-1143883153) & companyId.ToString() & CallerVerifier.GetString2(-1143883194) & AppHelper.QuoteWithSuffix(Format(reportDate, CallerVerifier.GetString2(-1144116678)), String.Empty) & CallerVerifier.GetString2(-1143883213) & AppHelper.QuoteWithSuffix(Format(reportDate, CallerVerifier.GetString2(-1144116678)), String.Empty) & CallerVerifier.GetString2(-1143883244)
            End If

            ' Without a caller command, a new reader is opened on DataAccess.ConnectionString;
            ' with one, the caller's command and its connection are reused.
            If command Is Nothing Then
                Dim reader As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                ' The reader has already shown its error, and both totals stay 0.
                If reader Is Nothing Then Exit Sub
                Try
                    If reader.HasRows Then
                        reader.Read()
                        ' Only the first row is read. If the amount converts but the volume does not,
                        ' the catch below puts totalAmount back to 0 as well.
                        totalAmount = CDec(reader(CallerVerifier.GetString2(-1144212035)))
                        totalVolume = CDec(reader(CallerVerifier.GetString2(-1144123361)))
                    End If
                Finally
                    ' Closing in Finally releases the reader even when a CDec conversion throws;
                    ' the outer Catch then resets both totals.
                    reader.Close()
                End Try
                reader = Nothing
            Else
                ' The caller's CommandText is overwritten and not restored, so the command holds
                ' this query after the call.
                command.CommandText = DataAccess.ControlTypeName
                ' Unlike the other branch there is no Nothing check here; SqlCommand.ExecuteReader
                ' either returns a reader or throws into the outer Catch.
                Dim reader As SqlClient.SqlDataReader = command.ExecuteReader
                Try
                    If reader.HasRows Then
                        reader.Read()
                        ' A DBNull in either column makes CDec throw, so a row with a null volume
                        ' still ends with both totals at 0.
                        totalAmount = CDec(reader(CallerVerifier.GetString2(-1144212035)))
                        totalVolume = CDec(reader(CallerVerifier.GetString2(-1144123361)))
                    End If
                Finally
                    reader.Close()
                End Try
                reader = Nothing
            End If

        Catch ex As Exception
            totalAmount = 0
            totalVolume = 0
            ' Messages are appended with a newline, so repeated failures pile up in the memo; with
            ' no memo each one shows as a 10000 ms alert.
            If memo IsNot Nothing Then memo.Text &= ex.Message & Environment.NewLine Else GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try


    End Sub

    ''' <summary>
    ''' Returns a translated label plus the query's scalar text. It returns an empty string for type
    ''' 0 or any error, and a translated message without querying when the code check matches.
    ''' </summary>
    Public Shared Function BuildReportSql(ByVal companyId As Integer, ByVal typeId As Integer, ByVal depotId As Integer, ByVal includeAll As Boolean, ByVal reportDate As DateTime) As String
        Try
            If typeId = 0 Then Return String.Empty
            If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144099316) Then Return TranslationModule.Translate(CallerVerifier.GetString2(-1143881952))

            Dim customerFilter As String = String.Empty
            ' The Else binds to the inner If: with includeAll True the filter stays empty, and
            ' otherwise IsDirty picks which closing fragment follows the translated text.
            If Not includeAll Then If DataAccess.IsDirty Then customerFilter = CallerVerifier.GetString2(-1143165451) & TranslationModule.Translate(CallerVerifier.GetString2(-1144256874)) & CallerVerifier.GetString2(-1143881957) Else customerFilter = CallerVerifier.GetString2(-1143165451) & TranslationModule.Translate(CallerVerifier.GetString2(-1144256874)) & CallerVerifier.GetString2(-1143897901)

            ' The default fragment is replaced only when IsDirty is set; the same fragment is used
            ' in all four queries below.
            Dim activeFilter As String = CallerVerifier.GetString2(-1143897980)
            If DataAccess.IsDirty Then activeFilter = CallerVerifier.GetString2(-1143898028)

            ' HasChanges and IsDirty give four query shapes. The HasChanges pair has no typeId,
            ' and the clean (not dirty) queries quote dates with FormatQuotedDate instead of
            ' QuoteWithSuffix.
            If FormLauncher.HasChanges Then
                If DataAccess.IsDirty Then
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143897658) & activeFilter & CallerVerifier.GetString2(-1144118488) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143897686) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143897721) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144118488) & customerFilter & CallerVerifier.GetString2(-1143897785) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143897812) & depotId.ToString() & CallerVerifier.GetString2(-1143883153) & companyId.ToString() & CallerVerifier.GetString2(-1143883194) & AppHelper.QuoteWithSuffix(Format(reportDate, CallerVerifier.GetString2(-1144116678)), String.Empty) & CallerVerifier.GetString2(-1143883213) & AppHelper.QuoteWithSuffix(Format(reportDate, CallerVerifier.GetString2(-1144116678)), String.Empty) & CallerVerifier.GetString2(-1143897571)
                Else
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143897658) & activeFilter & CallerVerifier.GetString2(-1144118488) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143897173) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143897245) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144118488) & customerFilter & CallerVerifier.GetString2(-1143897785) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143897293) & depotId.ToString() & CallerVerifier.GetString2(-1143897060) & companyId.ToString() & CallerVerifier.GetString2(-1143883194) & AppHelper.FormatQuotedDate(Format(reportDate, CallerVerifier.GetString2(-1144116678))) & CallerVerifier.GetString2(-1143883213) & AppHelper.FormatQuotedDate(Format(reportDate, CallerVerifier.GetString2(-1144116678))) & CallerVerifier.GetString2(-1143897571)
                End If
                ' The HasChanges result uses a different translated label from the one used at the
                ' end of the other branch.
                Return TranslationModule.Translate(CallerVerifier.GetString2(-1143896629)) & DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName)
            Else
                If DataAccess.IsDirty Then
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143897658) & activeFilter & CallerVerifier.GetString2(-1144118488) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143897686) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143897721) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144118488) & customerFilter & CallerVerifier.GetString2(-1143896660) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143896693) & CStr(typeId) & CallerVerifier.GetString2(-1143881848) & depotId.ToString() & CallerVerifier.GetString2(-1143883153) & companyId.ToString() & CallerVerifier.GetString2(-1143883194) & AppHelper.QuoteWithSuffix(Format(reportDate, CallerVerifier.GetString2(-1144116678)), String.Empty) & CallerVerifier.GetString2(-1143883213) & AppHelper.QuoteWithSuffix(Format(reportDate, CallerVerifier.GetString2(-1144116678)), String.Empty) & CallerVerifier.GetString2(-1143897571)
                Else
                    ' This shape repeats type, depot, company and date in two groups, with a third
                    ' date placed before the first group, so changing one filter means editing
                    ' each copy.
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143897658) & activeFilter & CallerVerifier.GetString2(-1144118488) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143897173) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143897245) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144118488) & customerFilter & CallerVerifier.GetString2(-1143896660) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143896486) & AppHelper.FormatQuotedDate(Format(reportDate, CallerVerifier.GetString2(-1144116678))) & CallerVerifier.GetString2(-1143882510) & typeId.ToString() & CallerVerifier.GetString2(-1143882584) & depotId.ToString() & CallerVerifier.GetString2(-1143882598) & companyId.ToString() & CallerVerifier.GetString2(-1143882637) & AppHelper.FormatQuotedDate(Format(reportDate, CallerVerifier.GetString2(-1144116678))) & CallerVerifier.GetString2(-1143882668) & AppHelper.FormatQuotedDate(Format(reportDate, CallerVerifier.GetString2(-1144116678))) & CallerVerifier.GetString2(-1143882510) & typeId.ToString() & CallerVerifier.GetString2(-1143882584) & depotId.ToString() & CallerVerifier.GetString2(-1143882598) & companyId.ToString() & CallerVerifier.GetString2(-1143882637) & AppHelper.FormatQuotedDate(Format(reportDate, CallerVerifier.GetString2(-1144116678))) & CallerVerifier.GetString2(-1143896318)
                End If
                Return TranslationModule.Translate(CallerVerifier.GetString2(-1143895932)) & DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName)
            End If


        Catch
            ' Errors from building or running the query also end here, so an empty string can mean
            ' type 0, a failed query or an empty result.
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' branchId is only checked against 0 and never goes into the query.
    ''' </summary>
    Public Shared Function QueryDecimal(ByVal companyId As Integer, ByVal typeId As Integer, ByVal branchId As Integer, ByVal depotId As Integer) As Decimal
        Try
            ' Or evaluates both sides, which is harmless here because both are plain integer
            ' comparisons; either id being 0 returns 0 without a query.
            If branchId = 0 Or typeId = 0 Then Return 0
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143895945) & CStr(typeId) & CallerVerifier.GetString2(-1143895634) & depotId.ToString() & CallerVerifier.GetString2(-1143895655) & companyId.ToString() & CallerVerifier.GetString2(-1143895693)
            Return DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
        Catch
            ' A failed query also returns 0, the same value as a zero result.
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' There is no guard against typeId being 0, so the query runs for any type.
    ''' </summary>
    Public Shared Function BuildStatusSql(ByVal companyId As Integer, ByVal typeId As Integer, ByVal depotId As Integer) As String

        Try
            ' The prefix fragment depends on IsDirty, and the test below picks one of two queries
            ' that differ in a single fragment after the third DefaultBackgroundPath.
            Dim tablePrefix As String = CallerVerifier.GetString2(-1143567961)
            If DataAccess.IsDirty Then tablePrefix = CallerVerifier.GetString2(-1143567974)

            If DataAccess.IsDirty Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143897658) & tablePrefix & CallerVerifier.GetString2(-1144118488) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143895754) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143895791) & CStr(typeId) & CallerVerifier.GetString2(-1143895634) & depotId.ToString() & CallerVerifier.GetString2(-1143895655) & companyId.ToString() & CallerVerifier.GetString2(-1143895693)
            Else
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143897658) & tablePrefix & CallerVerifier.GetString2(-1144118488) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143895754) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143895067) & CStr(typeId) & CallerVerifier.GetString2(-1143895634) & depotId.ToString() & CallerVerifier.GetString2(-1143895655) & companyId.ToString() & CallerVerifier.GetString2(-1143895693)
            End If

            ' Any failure, including in ExecuteScalarString, returns an empty string in place of
            ' the label and value.
            Return TranslationModule.Translate(CallerVerifier.GetString2(-1143894804)) & DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName)
        Catch
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Returns True as soon as one prefix matches the start of text. For example, "AB12" with
    ''' prefixes {"X", "AB"} fails on "X", matches "AB" and returns True. An empty list returns
    ''' False.
    ''' </summary>
    Private Shared Function StartsWithAny(ByVal text As String, ByVal prefixes As List(Of String)) As Boolean

        Try
            For Each prefix As String In prefixes
                ' The length test keeps Substring from throwing when a prefix is longer than text.
                ' For example, "A" against "AB" is skipped, not an error.
                If text.Length >= prefix.Length AndAlso text.Substring(0, prefix.Length) = prefix Then
                    Return True
                End If
            Next

            Return False
        Catch
            ' A Nothing text, list or list item throws here and returns False, which also stops
            ' the loop before any later prefix that would have matched.
            Return False
        End Try

    End Function
End Class
