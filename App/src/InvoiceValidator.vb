' Holds shared serializer settings that leave out members whose value is Nothing, and a helper
' that turns empty or whitespace-only text into Nothing.
Imports Newtonsoft.Json

Partial Module InvoiceModels

    Partial Public NotInheritable Class InvoiceValidator

        Public Shared ReadOnly JsonSettings As New JsonSerializerSettings With {
            .NullValueHandling = NullValueHandling.Ignore
        }

        Public Shared Function NullIfWhiteSpace(text As String) As String

            If String.IsNullOrWhiteSpace(text) Then Return Nothing
            Return text
        End Function

    End Class

End Module
