' Loads one order's record into two parallel sections of the form, writes those fields back, and
' routes per-section actions. On Load, a query built from fixed fragments, qualified names and
' OrderId is run through either SqlClient or OLE DB, depending on DataAccess.IsDirty. The same
' read fills two id fields, _firstRecordId and ProfileId. The route handlers later use these ids
' to fetch a settings row, deserialize it into the shared TerminalConfig, and dispatch to a
' Run*Async method chosen by the section's lookup value. Load must therefore finish reading a row
' before any route handler runs, or the ids keep whatever value they held before.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Newtonsoft.Json

Partial Public NotInheritable Class ContactEditForm
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub LoadRecordDetails(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LookUpEdit1.Tag = CallerVerifier.GetString2(-1142584080)
            GridHelper.BindLookUpFromFile(LookUpEdit1, CStr(LookUpEdit1.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)
            ' Copying the Tag binds LookUpEdit2 to the same source and columns as LookUpEdit1, so
            ' both sections offer identical choices; changing only one Tag would make the lists
            ' diverge.
            LookUpEdit2.Tag = LookUpEdit1.Tag
            GridHelper.BindLookUpFromFile(LookUpEdit2, CStr(LookUpEdit2.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)
            ' _currentTitle holds the query text. Fixed fragments alternate with qualified names
            ' from BuildQualifiedPath, most built with one shared second argument and two with
            ' another. OrderId closes the text, so the query selects the current order's row.
            _currentTitle = CallerVerifier.GetString2(-1142583859) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144033291), CallerVerifier.GetString2(-1144100244)) &
                CallerVerifier.GetString2(-1142583852) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144109896), CallerVerifier.GetString2(-1144100244)) &
                CallerVerifier.GetString2(-1142583888) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144005550), CallerVerifier.GetString2(-1144100244)) &
                CallerVerifier.GetString2(-1142583920) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144033194), CallerVerifier.GetString2(-1144100244)) &
                CallerVerifier.GetString2(-1142584024) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144033276), CallerVerifier.GetString2(-1144100244)) &
                CallerVerifier.GetString2(-1142584062) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144033320), CallerVerifier.GetString2(-1144100244)) &
                CallerVerifier.GetString2(-1142583614) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144109962), CallerVerifier.GetString2(-1144100244)) &
                CallerVerifier.GetString2(-1142583634) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144005145), CallerVerifier.GetString2(-1144100244)) &
                CallerVerifier.GetString2(-1142583666) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142141103), CallerVerifier.GetString2(-1144100244)) &
                CallerVerifier.GetString2(-1142583738) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142141165), CallerVerifier.GetString2(-1144100244)) &
                CallerVerifier.GetString2(-1142583752) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144112021), CallerVerifier.GetString2(-1144099316)) &
                CallerVerifier.GetString2(-1144295550) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144127272), CallerVerifier.GetString2(-1144099316)) &
                CallerVerifier.GetString2(-1142583325) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142141689), CallerVerifier.GetString2(-1144100244)) &
                CallerVerifier.GetString2(-1142583349) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144102554), CallerVerifier.GetString2(-1144100244)) &
                CallerVerifier.GetString2(-1142583331) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142584862), CallerVerifier.GetString2(-1144100244)) &
                CallerVerifier.GetString2(-1142583390) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142584789), CallerVerifier.GetString2(-1144100244)) &
                CallerVerifier.GetString2(-1142583409) & OrderId.ToString() & CallerVerifier.GetString2(-1144100262)
            ' The two branches read identical columns into identical controls and differ only in
            ' the provider. A field added to one branch must be added to the other, or the form
            ' shows different data depending on IsDirty.
            If DataAccess.IsDirty Then
                Dim reader_sql As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, _currentTitle, True)
                Try
                    ' Only the first row is read. When nothing matches, the controls and both ids
                    ' keep their prior values, yet the button and prefix logic below still runs on
                    ' that prior text.
                    If reader_sql.HasRows Then
                        reader_sql.Read()
                        LookUpEdit1.EditValue = AppHelper.ConvertToIntOrZero(reader_sql(CallerVerifier.GetString2(-1144033164)))
                        ' A plain CStr on a DBNull column throws InvalidCastException. The Finally
                        ' closes the reader, the outer Catch shows an alert, and every control
                        ' after the failing column stays unfilled.
                        TextEdit2.Text = CStr(reader_sql(CallerVerifier.GetString2(-1142583473)))
                        TextEdit5.Text = CStr(reader_sql(CallerVerifier.GetString2(-1142583471)))
                        TextEdit1.Text = CStr(reader_sql(CallerVerifier.GetString2(-1142583489)))
                        MemoEdit3.Text = AppHelper.ToStringOrEmpty(reader_sql(CallerVerifier.GetString2(-1142583521)))
                        TextEdit4.Text = CStr(reader_sql(CallerVerifier.GetString2(-1142583045)))
                        TextEdit3.Text = CStr(reader_sql(CallerVerifier.GetString2(-1142583100)))
                        ' MemoEdit1 is assigned only when the column holds a value. Otherwise it
                        ' keeps its existing text, unlike TextEdit fields, which are always
                        ' overwritten.
                        If Not AppHelper.IsNullOrEmptyValue(reader_sql(CallerVerifier.GetString2(-1144005608))) Then
                            MemoEdit1.Text = CStr(reader_sql(CallerVerifier.GetString2(-1144005608)))
                        End If
                        ' This id is the settings key used by RouteFirstAction and
                        ' RouteThirdAction, so it must be read before those handlers run.
                        _firstRecordId = CInt(reader_sql(CallerVerifier.GetString2(-1142974386)))
                        LookUpEdit2.EditValue = AppHelper.ConvertToIntOrZero(reader_sql(CallerVerifier.GetString2(-1142584334)))
                        TextEdit7.Text = CStr(reader_sql(CallerVerifier.GetString2(-1142583135)))
                        TextEdit6.Text = CStr(reader_sql(CallerVerifier.GetString2(-1142583157)))
                        TextEdit8.Text = CStr(reader_sql(CallerVerifier.GetString2(-1142583151)))
                        MemoEdit4.Text = AppHelper.ToStringOrEmpty(reader_sql(CallerVerifier.GetString2(-1142583183)))
                        TextEdit10.Text = CStr(reader_sql(CallerVerifier.GetString2(-1142583203)))
                        TextEdit9.Text = CStr(reader_sql(CallerVerifier.GetString2(-1142583234)))
                        If Not AppHelper.IsNullOrEmptyValue(reader_sql(CallerVerifier.GetString2(-1144005203))) Then
                            MemoEdit2.Text = CStr(reader_sql(CallerVerifier.GetString2(-1144005203)))
                        End If
                        ' ProfileId is the settings key used by RouteSecondAction for the second
                        ' section.
                        ProfileId = CInt(reader_sql(CallerVerifier.GetString2(-1142583269)))
                        TextEdit11.Text = CStr(reader_sql(CallerVerifier.GetString2(-1144115105)))
                        TextEdit12.Text = CStr(reader_sql(CallerVerifier.GetString2(-1144110634)))
                        TextEdit13.Text = CStr(reader_sql(CallerVerifier.GetString2(-1142582807)))
                        TextEdit14.Text = CStr(reader_sql(CallerVerifier.GetString2(-1142582797)))
                    End If
                Finally
                    ' Closing in Finally releases the reader even when a cast above throws. The
                    ' exception then reaches the outer Catch with the reader already closed.
                    reader_sql.Close()
                End Try
                reader_sql = Nothing
            Else
                ' This branch mirrors the SqlClient branch column for column, but uses DataAccess2
                ' and its own connection string.
                Dim reader_ole As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, _currentTitle, True)
                Try
                    If reader_ole.HasRows Then
                        reader_ole.Read()
                        LookUpEdit1.EditValue = AppHelper.ConvertToIntOrZero(reader_ole(CallerVerifier.GetString2(-1144033164)))
                        TextEdit2.Text = CStr(reader_ole(CallerVerifier.GetString2(-1142583473)))
                        TextEdit5.Text = CStr(reader_ole(CallerVerifier.GetString2(-1142583471)))
                        TextEdit1.Text = CStr(reader_ole(CallerVerifier.GetString2(-1142583489)))
                        MemoEdit3.Text = AppHelper.ToStringOrEmpty(reader_ole(CallerVerifier.GetString2(-1142583521)))
                        TextEdit4.Text = CStr(reader_ole(CallerVerifier.GetString2(-1142583045)))
                        TextEdit3.Text = CStr(reader_ole(CallerVerifier.GetString2(-1142583100)))
                        If Not AppHelper.IsNullOrEmptyValue(reader_ole(CallerVerifier.GetString2(-1144005608))) Then
                            MemoEdit1.Text = CStr(reader_ole(CallerVerifier.GetString2(-1144005608)))
                        End If
                        _firstRecordId = CInt(reader_ole(CallerVerifier.GetString2(-1142974386)))
                        LookUpEdit2.EditValue = AppHelper.ConvertToIntOrZero(reader_ole(CallerVerifier.GetString2(-1142584334)))
                        TextEdit7.Text = CStr(reader_ole(CallerVerifier.GetString2(-1142583135)))
                        TextEdit6.Text = CStr(reader_ole(CallerVerifier.GetString2(-1142583157)))
                        TextEdit8.Text = CStr(reader_ole(CallerVerifier.GetString2(-1142583151)))
                        MemoEdit4.Text = AppHelper.ToStringOrEmpty(reader_ole(CallerVerifier.GetString2(-1142583183)))
                        TextEdit10.Text = CStr(reader_ole(CallerVerifier.GetString2(-1142583203)))
                        TextEdit9.Text = CStr(reader_ole(CallerVerifier.GetString2(-1142583234)))
                        If Not AppHelper.IsNullOrEmptyValue(reader_ole(CallerVerifier.GetString2(-1144005203))) Then
                            MemoEdit2.Text = CStr(reader_ole(CallerVerifier.GetString2(-1144005203)))
                        End If
                        ProfileId = CInt(reader_ole(CallerVerifier.GetString2(-1142583269)))
                        TextEdit11.Text = CStr(reader_ole(CallerVerifier.GetString2(-1144115105)))
                        TextEdit12.Text = CStr(reader_ole(CallerVerifier.GetString2(-1144110634)))
                        TextEdit13.Text = CStr(reader_ole(CallerVerifier.GetString2(-1142582807)))
                        TextEdit14.Text = CStr(reader_ole(CallerVerifier.GetString2(-1142582797)))
                    End If
                Finally
                    reader_ole.Close()
                End Try
                reader_ole = Nothing
            End If
            ' Enabling rules apply only when TextEdit11 and TextEdit12 both have text; otherwise
            ' the buttons and tabs keep their designer state. Example: TextEdit13 "" and
            ' TextEdit14 "x" enable SimpleButton9 and TabPage1 but disable SimpleButton10 and
            ' TabPage2.
            If TextEdit12.Text <> String.Empty And TextEdit11.Text <> String.Empty Then
                If TextEdit13.Text = String.Empty Then
                    SimpleButton9.Enabled = True
                    TabPage1.Enabled = True
                Else
                    SimpleButton9.Enabled = False
                    TabPage1.Enabled = False
                End If

                If TextEdit14.Text = String.Empty Then
                    SimpleButton10.Enabled = True
                    TabPage2.Enabled = True
                Else
                    SimpleButton10.Enabled = False
                    TabPage2.Enabled = False
                End If
            End If

            ' TextEdit2's prefix decides which action button appears. The first prefix shows
            ' SimpleButton4, the second shows neither, and any other non-empty text shows
            ' SimpleButton5. Empty text matches none and changes nothing. The branches only set
            ' Visible to True and never hide a button.
            If TextEdit2.Text.StartsWith(CallerVerifier.GetString2(-1144033427)) Then
                SimpleButton4.Visible = True
            ElseIf TextEdit2.Text.StartsWith(CallerVerifier.GetString2(-1144020967)) Then
                'Nothing
            ElseIf TextEdit2.Text.Length > 0 Then
                SimpleButton5.Visible = True
            End If
        Catch ex As Exception
            ' Any load failure, from the query or a cast, is reported in a timed alert with the
            ' exception message, using 10000 as the duration argument, and the form stays open.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a statement from the current control values and OrderId, stores it in the shared
    ''' DataAccess.ControlTypeName property, and runs it through DataAccess2. Unlike loading, it
    ''' does not consult IsDirty. Errors appear as a timed alert.
    ''' </summary>
    Private Sub BuildRecordSummary(sender As Object, e As EventArgs)
        Try
            ' Text fields go through EscapeQuotes, but the two lookup EditValues are concatenated
            ' as they are; a Nothing EditValue concatenates as an empty string. TextEdit11 to
            ' TextEdit14 and both ids are not part of this text.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144016943) & LookUpEdit1.EditValue &
                CallerVerifier.GetString2(-1144015718) & AppHelper.EscapeQuotes(TextEdit2.Text) &
                CallerVerifier.GetString2(-1142582843) & AppHelper.EscapeQuotes(TextEdit5.Text) &
                CallerVerifier.GetString2(-1144077529) & AppHelper.EscapeQuotes(MemoEdit1.Text) &
                CallerVerifier.GetString2(-1144016215) & CallerVerifier.GetString2(-1142582874) & AppHelper.EscapeQuotes(TextEdit1.Text) &
                CallerVerifier.GetString2(-1144027835) & AppHelper.EscapeQuotes(MemoEdit3.Text) &
                CallerVerifier.GetString2(-1144077568) & AppHelper.EscapeQuotes(TextEdit4.Text) &
                CallerVerifier.GetString2(-1144077084) & AppHelper.EscapeQuotes(TextEdit3.Text) &
                CallerVerifier.GetString2(-1144354406) & CallerVerifier.GetString2(-1142582885) & LookUpEdit2.EditValue &
                CallerVerifier.GetString2(-1142582935) & AppHelper.EscapeQuotes(TextEdit7.Text) &
                CallerVerifier.GetString2(-1142582921) & AppHelper.EscapeQuotes(TextEdit6.Text) &
                CallerVerifier.GetString2(-1144077124) & AppHelper.EscapeQuotes(MemoEdit2.Text) &
                CallerVerifier.GetString2(-1144016215) & CallerVerifier.GetString2(-1142582960) & AppHelper.EscapeQuotes(TextEdit8.Text) &
                CallerVerifier.GetString2(-1144027403) & AppHelper.EscapeQuotes(MemoEdit4.Text) &
                CallerVerifier.GetString2(-1144077155) & AppHelper.EscapeQuotes(TextEdit10.Text) &
                CallerVerifier.GetString2(-1144077199) & AppHelper.EscapeQuotes(TextEdit9.Text) &
                CallerVerifier.GetString2(-1143165451) & CallerVerifier.GetString2(-1143423908) & OrderId.ToString()
            ' The statement text stays in DataAccess.ControlTypeName after this call returns.
            DataAccess2.ExecuteWithStatus(DataAccess.ControlTypeName, 30, True, True, True)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144099734) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Alt+Shift+D clears four first-section fields and leaves the second section untouched.
    ''' Alt+Shift+F10 or Alt+Shift+E toggles whether TabControl1 is enabled. A form-level KeyDown
    ''' sees keys typed into child editors only when KeyPreview is on.
    ''' </summary>
    Private Sub HandleShortcutKeys(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.D And e.Alt And e.Shift Then
            MemoEdit1.Text = String.Empty
            TextEdit2.Text = String.Empty
            TextEdit1.Text = String.Empty
            MemoEdit3.Text = String.Empty
        ElseIf (e.KeyCode = Keys.F10 Or e.KeyCode = Keys.E) And e.Alt And e.Shift Then
            TabControl1.Enabled = Not TabControl1.Enabled
        End If
    End Sub

    Private Sub OpenFirstReport(sender As Object, e As EventArgs)
        Try
            ' The lookup value and MemoEdit1's text are parsed together and shown as text in an
            ' 890 by 700 window. The empty Catch means a Nothing lookup, which makes CInt throw,
            ' or a parse failure simply shows nothing.
            Dim CSM As PaymentGateway2.CardPaymentDetails = PaymentGateway2.ParseTransactionRecord(CInt(LookUpEdit1.EditValue), MemoEdit1.Text)
            Dim con As String = PaymentGateway2.FormatPaymentDetails(CSM)
            FormLauncher.ShowTextWindow(con, False, 890, 700, String.Empty)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenSecondReport(sender As Object, e As EventArgs)
        Try
            ' Same as OpenFirstReport, but for the second section: LookUpEdit2 with MemoEdit2, and
            ' failures are likewise silent.
            Dim CSM As PaymentGateway2.CardPaymentDetails = PaymentGateway2.ParseTransactionRecord(CInt(LookUpEdit2.EditValue), MemoEdit2.Text)
            Dim con As String = PaymentGateway2.FormatPaymentDetails(CSM)
            FormLauncher.ShowTextWindow(con, False, 890, 700, String.Empty)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub RouteFirstAction(sender As Object, e As EventArgs)
        ' The settings row is found by _firstRecordId and deserialized into TerminalConfig,
        ' replacing whatever a previous route left there. There is no Try, so a missing row or bad
        ' JSON propagates to the caller.
        Dim result As String = SqlClauseBuilder.FindRowValue(TableLoader.SettingsTable, CallerVerifier.GetString2(-1144019153), _firstRecordId)
        TerminalConfig = JsonConvert.DeserializeObject(Of PaymentGateway2.PosSettings2)(result, PaymentGateway2.JsonSettings)
        ' Lookup values choose the runner: 1 goes to RunFourthAsync and 6 to RunFifthAsync, both
        ' with SimpleButton5, while 4 goes to RunThirdAsync with SimpleButton4. Any other value,
        ' or Nothing, which compares as zero, does nothing after the settings load.
        If LookUpEdit1.EditValue = 1 Then
            RunFourthAsync(TextEdit2, MemoEdit1, SimpleButton5, TerminalConfig.POS_1155_ApiKey)
        ElseIf LookUpEdit1.EditValue = 6 Then
            RunFifthAsync(TextEdit2, MemoEdit1, SimpleButton5, TerminalConfig.POS_1155_ApiKey)
        ElseIf LookUpEdit1.EditValue = 4 Then
            RunThirdAsync(TextEdit2, MemoEdit1, SimpleButton4, TerminalConfig.POS_1155_ApiKey)
        End If
    End Sub

    ''' <summary>
    ''' Same routing for the second section: the key is ProfileId and the targets are TextEdit7,
    ''' MemoEdit2 and SimpleButton6. The branch tests LookUpEdit2's type.
    ''' </summary>
    Private Sub RouteSecondAction(sender As Object, e As EventArgs)
        ' TerminalConfig is shared with the other route handlers, so the handler that ran last
        ' decides its contents; this one also has no Try around the lookup or deserialization.
        Dim result As String = SqlClauseBuilder.FindRowValue(TableLoader.SettingsTable, CallerVerifier.GetString2(-1144019153), ProfileId)
        TerminalConfig = JsonConvert.DeserializeObject(Of PaymentGateway2.PosSettings2)(result, PaymentGateway2.JsonSettings)
        If LookUpEdit2.EditValue = 1 Then
            RunFourthAsync(TextEdit7, MemoEdit2, SimpleButton6, TerminalConfig.POS_1155_ApiKey)
        ElseIf LookUpEdit2.EditValue = 6 Then
            RunFifthAsync(TextEdit7, MemoEdit2, SimpleButton6, TerminalConfig.POS_1155_ApiKey)
        ElseIf LookUpEdit2.EditValue = 4 Then
            RunThirdAsync(TextEdit7, MemoEdit2, SimpleButton6, TerminalConfig.POS_1155_ApiKey)
        End If
    End Sub

    ''' <summary>
    ''' Uses the same key and first-section controls as RouteFirstAction, but values 1 and 6 go to
    ''' RunFirstAsync and RunSecondAsync, and every branch passes SimpleButton4. Example: value 6
    ''' runs RunSecondAsync with TextEdit2, MemoEdit1 and SimpleButton4. Value 4 matches
    ''' RouteFirstAction's branch exactly.
    ''' </summary>
    Private Sub RouteThirdAction(sender As Object, e As EventArgs)
        Dim result As String = SqlClauseBuilder.FindRowValue(TableLoader.SettingsTable, CallerVerifier.GetString2(-1144019153), _firstRecordId)
        TerminalConfig = JsonConvert.DeserializeObject(Of PaymentGateway2.PosSettings2)(result, PaymentGateway2.JsonSettings)
        If LookUpEdit1.EditValue = 1 Then
            RunFirstAsync(TextEdit2, MemoEdit1, SimpleButton4, TerminalConfig.POS_1155_ApiKey)
        ElseIf LookUpEdit1.EditValue = 6 Then
            RunSecondAsync(TextEdit2, MemoEdit1, SimpleButton4, TerminalConfig.POS_1155_ApiKey)
        ElseIf LookUpEdit1.EditValue = 4 Then
            RunThirdAsync(TextEdit2, MemoEdit1, SimpleButton4, TerminalConfig.POS_1155_ApiKey)
        End If
    End Sub

End Class
