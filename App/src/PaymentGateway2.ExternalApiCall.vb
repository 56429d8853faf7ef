' Fetches a list of carrier entries from an external HTTP endpoint and returns them re-serialized
' as a JSON string. The endpoint and bearer token come from CachedConfig, which is loaded first if
' the endpoint is still Nothing. The response's "data" object is read entry by entry into
' CarrierInfo objects, and that list is then serialized with Newtonsoft.Json. Every failure path
' shows an alert and returns "", so callers must treat "" as "no result".
#Region "Globals"
Partial Module PaymentGateway2

    Public Async Function por_ext_ApiCallAsync() As Task(Of String)
        Try

            Dim apiResponse As String
            ' The endpoint doubles as the loaded-config marker, so configuration is read only once
            ' and later calls reuse the cached values.
            If CachedConfig.ASP_EndPoint Is Nothing Then LoadConfig()
            Using client As New System.Net.Http.HttpClient

                ' The URL is plain string concatenation with no separator added, so the configured
                ' endpoint must end in a way that joins correctly with the path.
                Using request = New Net.Http.HttpRequestMessage(Net.Http.HttpMethod.Get, CachedConfig.ASP_EndPoint & Apis.ApiEnpoints _
                   .getDeiktesDwsisKerdous)
                request.Headers.Add("user-token", "<USER_TOKEN>")
                request.Headers.Add("company-token", "<USER_TOKEN>")
                request.Headers.Add("item-type", "PRODUCT")
                request.Headers.Add("Authorization", "Bearer " & CachedConfig.ASP_APIToken)

                Using response = Await client.SendAsync(request)


                    Try
                        ' A non-success status only shows the status name for 10 seconds.
                        ' Execution goes on, and the error body is still read and parsed.
                        response.EnsureSuccessStatusCode()
                    Catch ex As Exception
                        GridHelper.ShowTimedAlert(response.StatusCode.ToString, 10000)
                    End Try

                    Dim exexp As Exception = Nothing
                    apiResponse = String.Empty
                    Try
                        ' If reading fails, the error is shown and the function returns "".
                        apiResponse = Await response.Content.ReadAsStringAsync()
                    Catch ex As Exception
                        exexp = ex
                    End Try

                    If exexp IsNot Nothing Then
                        GridHelper.ShowErrorAlert("resError:" & exexp.ToString, 5000)
                        Return ""
                    End If
                    If apiResponse <> String.Empty Then
                        ' A body that is not JSON, or whose "data" is missing or not an object,
                        ' throws here and lands in the outer Catch.
                        Dim jsonParse2 As Text.Json.Nodes.JsonNode = Text.Json.JsonSerializer.Deserialize(Of Text.Json.Nodes.JsonNode)(apiResponse)

                        Dim _apotelesma = jsonParse2("data").AsObject()
                        Dim _kerdosCategories As New List(Of CarrierInfo)
                        ' The keys of "data" are dropped and only each value's slug and uuid are
                        ' kept, in object order. For example, two entries give a two-element list,
                        ' and an empty object gives "[]".
                        For Each kv As KeyValuePair(Of String, Text.Json.Nodes.JsonNode) In _apotelesma.AsEnumerable()
                            Dim _kerdosCategory As New CarrierInfo With {
                                    .slug = kv.Value("slug"),
                                    .uuid = kv.Value("uuid")
                                }
                            _kerdosCategories.Add(_kerdosCategory)
                        Next
                        Return Newtonsoft.Json.JsonConvert.SerializeObject(_kerdosCategories)
                    Else
                        Return ""
                    End If
                End Using
                End Using
            End Using

        Catch ex As Exception
            ' Network, parse and config failures all end here with the message shown and ""
            ' returned.
            GridHelper.ShowTimedAlert("Error : " & ex.Message.ToString, 10000)

            Return ""
        End Try
    End Function

End Module
#End Region
