' Loads legend entries from a stored JSON setting and checks whether a date range is free for a
' given yp. IsDateRangeAvailable builds an in-memory grid with one row keyed by yp and one column
' per day. It fills the cells from two database queries, then scans the requested nights. The
' check fails on any occupied cell whose trailing number is not one of the allowed ids, which
' ParseTrailingNumber extracts. LegendItems is module-wide shared state that LoadLegendItems
' replaces on each call.
Imports Newtonsoft.Json

Module BookingRules

    ''' <summary>
    ''' Plain data holder; Services stays Nothing until something assigns it.
    ''' </summary>
    Public NotInheritable Class AppEntry
        Public Property Proelefsi As String
        Public Property IconPath As String
        Public Property Services As List(Of String)

    End Class


    ''' <summary>
    ''' Shared by every caller of the module. LoadLegendItems clears this list and then assigns a
    ''' new instance, so a reference taken before a reload keeps pointing at the old, emptied list.
    ''' </summary>
    Public LegendItems As New List(Of LegendItem)
    Public Sub LoadLegendItems()
        Try
            ' Clearing first means an empty setting and a failed parse both leave the list empty
            ' rather than holding stale entries.
            LegendItems.Clear()
            Dim json As String = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143334074), String.Empty)
            If json.Length = 0 Then
                Return
            End If
            ' Replaces the list object instead of filling it; a JSON literal null leaves
            ' LegendItems as Nothing.
            LegendItems = JsonConvert.DeserializeObject(Of List(Of LegendItem))(json, PaymentGateway2.JsonSettings)

        Catch exc As Exception
            ' Errors are shown in a timed alert and not rethrown, so callers cannot tell a failed
            ' load from an empty setting.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143334102) & exc.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Deserialization target for the legend JSON; Json.NET maps keys onto these property names.
    ''' </summary>
    Public NotInheritable Class LegendItem
        Public Property Description As String
        Public Property Meres As Integer
        Public Property Color As String
        Public Property Orientation As Integer

    End Class


    ''' <summary>
    ''' Returns True when each night from datain up to, but not including, datafi is either free for
    ''' yp or held only by occupancyIDexclude or by the id looked up when exclexterior is set. An
    ''' empty or foreign key in the results, a failed date conversion or any exception shows a
    ''' message and returns False, so False means occupied or not checkable.
    ''' </summary>
    Public Function IsDateRangeAvailable _
        ( _
            ByVal datain As DateTime, _
            ByVal datafi As DateTime, _
            ByVal yp As Integer, _
            ByVal occupancyIDexclude As Integer, _
            ByVal exclexterior As Boolean, _
            ByVal view As Boolean _
        ) _
        As Boolean
        Try
            Dim wrow As DataRow
            Dim newoccupancyID As Integer = 0
            ' When exclexterior is False, newoccupancyID stays 0. That value also matches cells
            ' whose text has no separator, because ParseTrailingNumber returns 0 for them.
            If exclexterior Then
                ' The query text is stored in the shared DataAccess.ControlTypeName before it
                ' runs, so that field holds this query afterwards.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143334111) & occupancyIDexclude.ToString & CallerVerifier.GetString2(-1144100262)
                newoccupancyID = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            End If
            Dim datainS As String = Format(datain, CallerVerifier.GetString2(-1144116678))
            Dim datafiS As String = Format(datafi, CallerVerifier.GetString2(-1144116678))
            Dim accoplabel As String = String.Empty

            ' With occupancyIDexclude of 0 or less the fragment stays empty and both queries run
            ' without it.
            If occupancyIDexclude > 0 Then
                accoplabel = CallerVerifier.GetString2(-1143333690) & occupancyIDexclude.ToString & CallerVerifier.GetString2(-1144219520)
            End If
            ' t is a one-row grid: a key column holding yp, plus one string column per day whose
            ' default value is the same marker the final scan treats as a free day.
            Dim t As New DataTable

            t.TableName = CallerVerifier.GetString2(-1144192324)
            DataAccess.AddIntColumn(t, CallerVerifier.GetString2(-1144101327), -1, False, 0, False)
            DataAccess.AddIntColumn(t, CallerVerifier.GetString2(-1143333701), -1, False, 0, False)
            t.PrimaryKey = New DataColumn() {t.Columns(CallerVerifier.GetString2(-1143333701))}

            Dim Daux As DateTime = datain
            Dim h, k As String
            ' Columns cover datain through datafi inclusive, so 10th to 13th gives columns for 10,
            ' 11, 12 and 13, although the final scan stops before the 13th.
            While Daux <= datafi
                h = CallerVerifier.GetString2(-1143333706) & Format(Daux, CallerVerifier.GetString2(-1144116678))
                k = AppHelper.GetGreekWeekdayName(Daux) & CallerVerifier.GetString2(-1144118488) & Format(Daux, CallerVerifier.GetString2(-1144116678))
                DataAccess.AddStringColumn(t, h, True, 0, k, CallerVerifier.GetString2(-1143333757), -1)
                Daux = Daux.AddDays(1)
            End While

            ' The single row's key is yp, so Rows.Find later matches only result rows whose key
            ' equals yp.
            wrow = t.NewRow()
            wrow(CallerVerifier.GetString2(-1144101327)) = 1
            wrow(CallerVerifier.GetString2(-1143333701)) = yp
            t.Rows.Add(wrow)

            Dim cri As String = CallerVerifier.GetString2(-1143333782) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043021) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144041771) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143283539) & FormLauncher.ColumnCount.ToString & CallerVerifier.GetString2(-1143283191) & DataAccess.FalseText & CallerVerifier.GetString2(-1143282719) & yp.ToString & CallerVerifier.GetString2(-1144155616) & accoplabel & CallerVerifier.GetString2(-1143282725) & AppHelper.FormatValueForQuery(datafiS) & CallerVerifier.GetString2(-1143282848) & AppHelper.FormatValueForQuery(datainS) & CallerVerifier.GetString2(-1143282849)
            Dim dt As DataTable = DataAccess2.FillDataTable(cri, CallerVerifier.GetString2(-1143282934))
            dt.PrimaryKey = New DataColumn() {dt.Columns(CallerVerifier.GetString2(-1143282918))}

            Dim arc As DataRow
            For Each row As DataRow In dt.Rows
                ' A row with an empty key, or with a key other than yp (Find returns Nothing),
                ' aborts the whole check with an error box and False.
                If AppHelper.IsNullOrEmptyValue(row(CallerVerifier.GetString2(-1143333701))) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143282927) & row(CallerVerifier.GetString2(-1144106731)) & CallerVerifier.GetString2(-1143282434), CallerVerifier.GetString2(-1144101147),
                    System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                    Return False
                End If

                arc = t.Rows.Find(row(CallerVerifier.GetString2(-1143333701)))
                h = String.Empty
                If arc Is Nothing Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143282927) & row(CallerVerifier.GetString2(-1144106731)) & CallerVerifier.GetString2(-1143282434), CallerVerifier.GetString2(-1144101147),
                    System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                    Return False
                End If
                ' EndEdit sits in Finally, so it runs even when the Catch returns early.
                arc.BeginEdit()
                Try
                    Daux = CDate(row(CallerVerifier.GetString2(-1144058935)))
                    Dim Dauxf As DateTime = CDate(row(CallerVerifier.GetString2(-1144058909)))

                    ' The end date is exclusive: a row from the 12th to the 14th marks only the
                    ' 12th and 13th.
                    Dauxf = Dauxf.AddDays(-1)
                    While Daux <= Dauxf
                        h = CallerVerifier.GetString2(-1143333706) & Format(Daux, CallerVerifier.GetString2(-1144116678))
                        ' Days outside the requested range have no column, and writing to a
                        ' missing column throws. The empty Catch skips those days, so rows that
                        ' only partly overlap still mark the days inside the range.
                        Try
                            ' A later row, or the second query, can overwrite the same day's cell,
                            ' and the last write wins. The final scan reads the number after the
                            ' last separator in this text.
                            arc(h) = CallerVerifier.GetString2(-1143282517) & Format(row(CallerVerifier.GetString2(-1144099448)), CallerVerifier.GetString2(-1144186118)) & CallerVerifier.GetString2(-1144120496) & Format(row(CallerVerifier.GetString2(-1144102885)), CallerVerifier.GetString2(-1143282500)) & CallerVerifier.GetString2(-1144346843) & row(CallerVerifier.GetString2(-1144058935)) & CallerVerifier.GetString2(-1144120496) & row(CallerVerifier.GetString2(-1144058909)) & CallerVerifier.GetString2(-1144120496) & row(CallerVerifier.GetString2(-1144046671)) & CallerVerifier.GetString2(-1144126082) & row(CallerVerifier.GetString2(-1144101327))
                        Catch
                        End Try
                        Daux = Daux.AddDays(1)
                    End While

                Catch ex As Exception
                    ' h names the day being written when the failure happened; it was reset before
                    ' each row, so a failure in the date conversions shows an empty day.
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143282546) & row(CallerVerifier.GetString2(-1144106731)) & CallerVerifier.GetString2(-1143282581) & h & CallerVerifier.GetString2(-1143282572), 10000)
                    Return False
                Finally
                    arc.EndEdit()
                End Try
            Next

            ' The second query follows the same pattern with different constants. Its rows pass
            ' the same key checks, and its cells can overwrite those from the first pass.
            cri = CallerVerifier.GetString2(-1143282679) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043021) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144041771) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143281624) & DataAccess.FalseText & CallerVerifier.GetString2(-1143280714) & FormLauncher.LineCount.ToString & CallerVerifier.GetString2(-1143282719) & yp.ToString & CallerVerifier.GetString2(-1144155616) & accoplabel & CallerVerifier.GetString2(-1143282725) & AppHelper.FormatValueForQuery(datafiS) & CallerVerifier.GetString2(-1143282848) & AppHelper.FormatValueForQuery(datainS) & CallerVerifier.GetString2(-1143282849)
            dt = DataAccess2.FillDataTable(cri, CallerVerifier.GetString2(-1143280792))
            dt.PrimaryKey = New DataColumn() {dt.Columns(CallerVerifier.GetString2(-1143282918))}
            For Each row As DataRow In dt.Rows
                If AppHelper.IsNullOrEmptyValue(row(CallerVerifier.GetString2(-1143333701))) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143280775) & row(CallerVerifier.GetString2(-1144106731)) & CallerVerifier.GetString2(-1143282434), CallerVerifier.GetString2(-1144101147),
                    System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                    Return False
                End If

                arc = t.Rows.Find(row(CallerVerifier.GetString2(-1143333701)))
                h = String.Empty
                If arc Is Nothing Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143282927) & row(CallerVerifier.GetString2(-1144106731)) & CallerVerifier.GetString2(-1143282434), CallerVerifier.GetString2(-1144101147),
                    System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                    Return False
                End If
                arc.BeginEdit()
                Try
                    Daux = CDate(row(CallerVerifier.GetString2(-1144058935)))
                    Dim Dauxf As DateTime = CDate(row(CallerVerifier.GetString2(-1144058909)))

                    Dauxf = Dauxf.AddDays(-1)
                    While Daux <= Dauxf
                        h = CallerVerifier.GetString2(-1143333706) & Format(Daux, CallerVerifier.GetString2(-1144116678))
                        Try
                            arc(h) = CallerVerifier.GetString2(-1143280828) & Format(row(CallerVerifier.GetString2(-1144099448)), CallerVerifier.GetString2(-1144186118)) & CallerVerifier.GetString2(-1144120496) & Format(row(CallerVerifier.GetString2(-1144102885)), CallerVerifier.GetString2(-1143282500)) & CallerVerifier.GetString2(-1144346843) & row(CallerVerifier.GetString2(-1144058935)) & CallerVerifier.GetString2(-1144120496) & row(CallerVerifier.GetString2(-1144058909)) & CallerVerifier.GetString2(-1144120496) & row(CallerVerifier.GetString2(-1144046671)) & CallerVerifier.GetString2(-1144126082) & row(CallerVerifier.GetString2(-1144101327))
                        Catch
                        End Try
                        Daux = Daux.AddDays(1)
                    End While
                Catch ex As Exception
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143282546) & row(CallerVerifier.GetString2(-1144106731)) & CallerVerifier.GetString2(-1143282581) & h & CallerVerifier.GetString2(-1143282572), 10000)
                    Return False
                Finally
                    arc.EndEdit()
                End Try
            Next

            ' The scan runs from datain up to but excluding datafi, so a request ending on the day
            ' another row starts is not a conflict.
            Dim row0 = t.Rows(0)
            Daux = datain
            While Daux < datafi
                h = CallerVerifier.GetString2(-1143333706) & Format(Daux, CallerVerifier.GetString2(-1144116678))
                ' Cells still holding the column default are free. Any other cell passes only if
                ' its trailing number equals newoccupancyID or occupancyIDexclude.
                If row0(h) <> CallerVerifier.GetString2(-1143333757) Then
                    ' The two empty Case branches accept the day and move on. A non-numeric tail
                    ' makes ParseTrailingNumber throw, which reaches the outer Catch and returns
                    ' False.
                    Select Case ParseTrailingNumber(row0(h))
                        Case newoccupancyID
                        Case occupancyIDexclude
                        Case Else
                            Return False
                    End Select

                End If
                Daux = Daux.AddDays(1)
            End While
            Return True
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, CallerVerifier.GetString2(-1144101147),
            System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the text after the last separator converted to Integer, or 0 when the separator is
    ''' absent; a cell ending in the separator then 42 gives 42. An empty or non-numeric tail makes
    ''' the implicit conversion throw, and a Nothing argument throws as well.
    ''' </summary>
    Public Function ParseTrailingNumber(ByVal operluID As String) As Integer
        Dim id As Integer = operluID.LastIndexOf(CallerVerifier.GetString2(-1144066343))
        If id > -1 Then
            Return operluID.Substring(id + 1, operluID.Length - id - 1)
        Else
            Return 0
        End If
    End Function
End Module
