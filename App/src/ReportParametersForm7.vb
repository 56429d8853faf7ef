' Collects a date range, a set of checked types and two include/exclude options, then turns them
' into one query string that feeds either a report preview or a separate grid form. On load, the
' start and end dates come from editors the caller supplies or from the extremes of database
' lookups. The From/To pair is then derived from the start date, and the type list is bound.
' BuildQuery splices the start/end range, the From/To range, an optional type clause and the
' BuildHandoverFilter clause into fixed fragments, and both output buttons call it. The
' checked-type count kept by the SelectionCombo change handler decides whether the type clause is
' left out, and DataAccess.ControlTypeName is shared state that the date lookups and the grid
' button overwrite.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI

Public NotInheritable Class ReportParametersForm7

    ''' <summary>
    ''' Preselected type list from the constructor. At load a non-empty value becomes
    ''' SelectionCombo's checked items, and an empty one means every item is checked.
    ''' </summary>
    Private Form_ab_von As String
    ''' <summary>
    ''' This field and the next are optional editors owned by the caller. Their values are copied
    ''' once at load, and Nothing means the database defaults are computed instead.
    ''' </summary>
    Private startDateSource_ As DevExpress.XtraEditors.DateEdit
    Private endDateSource_ As DevExpress.XtraEditors.DateEdit
    ''' <summary>
    ''' Number of checked entries in SelectionCombo, recomputed on every edit-value change and
    ''' compared with the item count by AllTypesSelected.
    ''' </summary>
    Private Lagertypengewählt_ As Integer

    ''' <summary>
    ''' Only stores the arguments. The source editors' values are not read until the Load handler
    ''' runs.
    ''' </summary>
    Public Sub New(Optional preselectedTypes As String = "", Optional startDateSource As DevExpress.XtraEditors.DateEdit = Nothing, Optional endDateSource As DevExpress.XtraEditors.DateEdit = Nothing)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Form_ab_von = preselectedTypes
        startDateSource_ = startDateSource
        endDateSource_ = endDateSource
    End Sub

#Region "Defaultwerte"

    ''' <summary>
    ''' Starts from a fixed baseline date and raises it to the latest non-null result of three
    ''' scalar queries, comparing late-bound Object values. Each query text is first written to the
    ''' shared DataAccess.ControlTypeName and executed from there, so that property holds the last
    ''' query afterwards. Example: baseline B, first query null, second D1 later than B, third D2
    ''' earlier than D1 gives D1 with an Azure background. If no result beats B, the editor shows B
    ''' in AliceBlue.
    ''' </summary>
    Public Sub SetDefaultEndDate()
        Try
            Dim maxDate As Object = CDate(CallerVerifier.GetString2(-1144842496))
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143491622)
            Dim value As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not value Is DBNull.Value Then
                If value > maxDate Then
                    maxDate = value
                End If
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142368720)
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not value Is DBNull.Value Then
                If value > maxDate Then
                    maxDate = value
                End If
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142368325)
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not value Is DBNull.Value Then
                If value > maxDate Then
                    maxDate = value
                End If
            End If
            ' The baseline is parsed again from the same string for this comparison, so equality
            ' here means no query result was later than it.
            If maxDate = CDate(CallerVerifier.GetString2(-1144842496)) Then
                EndDateEdit.BackColor = Color.AliceBlue
            Else
                EndDateEdit.BackColor = Color.Azure
            End If
            ' The editor value is written only after all three lookups succeed. Any earlier
            ' exception jumps to the empty Catch and leaves the previous value in place.
            EndDateEdit.EditValue = maxDate
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Mirror of SetDefaultEndDate for the lower bound. It keeps the earliest non-null of three
    ''' query results, starting from its own baseline, with the same AliceBlue/Azure colouring and
    ''' the same overwrite of DataAccess.ControlTypeName.
    ''' </summary>
    Public Sub SetDefaultStartDate()
        Try
            Dim minDate As Object = CDate(CallerVerifier.GetString2(-1144841779))
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143491799)
            Dim value As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not value Is DBNull.Value Then
                ' VB late binding compares the Object values here. A result that cannot be
                ' compared with a date throws, and the empty Catch swallows it.
                If value < minDate Then
                    minDate = value
                End If
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142368464)
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not value Is DBNull.Value Then
                If value < minDate Then
                    minDate = value
                End If
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142368069)
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not value Is DBNull.Value Then
                If value < minDate Then
                    minDate = value
                End If
            End If
            If minDate = CDate(CallerVerifier.GetString2(-1144841779)) Then
                StartDateEdit.BackColor = Color.AliceBlue
            Else
                StartDateEdit.BackColor = Color.Azure
            End If
            StartDateEdit.EditValue = minDate
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Derives the From/To pair from the start date and pushes the start one day past it. Example:
    ''' start at day D 14:00 gives From = To = D 14:00 and start = D+1 at midnight. Afterwards From
    ''' lies one calendar day before start, the offset the Validated handlers keep when
    ''' LinkDatesCheck is on. Setting DateTime in code raises no Validated event, so those handlers
    ''' do not fire here.
    ''' </summary>
    Private Sub changedat()
        Try
            ToDateEdit.DateTime = StartDateEdit.DateTime
            FromDateEdit.DateTime = StartDateEdit.DateTime
            ' Must come after the From assignment, because the new start is computed from From's
            ' date.
            StartDateEdit.DateTime = FromDateEdit.DateTime.Date.AddDays(1)
        Catch
        End Try
    End Sub

#End Region

#Region "Eigentlicher Code"

    ''' <summary>
    ''' Load handler, where order matters. Dates are set before changedat copies the start date, and
    ''' the option combos and type list are filled before the user can trigger BuildQuery.
    ''' </summary>
    Private Sub aktivzeit(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Feature check with an application-defined id. When it fails, the splash screen is
            ' closed first so the error box is not hidden behind it.
            If Not MainMenuHelper.IsFeatureAllowed(121, CallerVerifier.GetString2(-1144247508)) Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 121 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' A start value supplied by the caller also goes through changedat below. It therefore
            ' ends up one day later in StartDateEdit and becomes the From/To value.
            If startDateSource_ IsNot Nothing Then
                StartDateEdit.EditValue = startDateSource_.EditValue
            Else
                SetDefaultStartDate()
            End If
            If endDateSource_ IsNot Nothing Then
                EndDateEdit.EditValue = endDateSource_.EditValue
            Else
                SetDefaultEndDate()
            End If
            ' Runs whether the start date came from the caller or from SetDefaultStartDate.
            changedat()

            ' Uses the translated label, so GetInclusionOperator matches it and the first handover
            ' clause is active by default. The empty second combo yields no second clause.
            FirstOptionCombo.EditValue = TranslationModule.Translate("inkl.")
            SecondOptionCombo.EditValue = String.Empty

            ' The Tag carries the list query that BindCheckedComboBoxToQuery reads back through
            ' CStr.
            SelectionCombo.Tag = CallerVerifier.GetString2(-1143704327)

            GridHelper.BindCheckedComboBoxToQuery(SelectionCombo, CStr(SelectionCombo.Tag), CallerVerifier.GetString2(-1144101327), "inkl.")

            ' Setting EditValue or calling CheckAll raises SelectionCombo_EditValueChanged, which
            ' records the checked count that AllTypesSelected needs.
            If Form_ab_von.Length > 0 Then
                SelectionCombo.EditValue = Form_ab_von
            Else
                SelectionCombo.CheckAll()
            End If

            ' Same condition as in PreviewButton_Click. Only then is the file-path group visible
            ' and used as the report layout source; otherwise it is hidden and the built-in report
            ' is used.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "Zusammenfassung_Blue" Then
                TextAssistEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "_Liste_Kommentar")
            Else
                TextAssistGroup.Visible = False
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Placed in Finally so the form is translated even when loading failed part way.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Validates the selection, runs the query built from the current editors and shows the result
    ''' in a report preview, with the four dates as parameters.
    ''' </summary>
    Private Sub PreviewButton_Click(sender As Object, e As EventArgs) Handles PreviewButton.Click
        Try

            Cursor = Cursors.WaitCursor
            If (SelectionCombo.EditValue).ToString.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142370260)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' Exit Sub inside Try still runs the Finally, so the cursor is restored.
                Exit Sub
            End If

            Dim dt2 As New DataTable()
            ' Any failure here, including the OperationCanceledException raised inside
            ' BuildHandoverFilter, skips the preview.
            dt2 = DataAccess2.FillDataTable(BuildQuery(), CallerVerifier.GetString2(-1144192324))
            Dim ds2 As New DataSet
            ' The copy is a fresh table not owned by any DataSet, so adding it cannot fail on
            ' ownership.
            ds2.Tables.Add(dt2.Copy)
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "Zusammenfassung_Blue" Then
                ' The layout is loaded from the path in TextAssistEdit. When this returns Nothing,
                ' no preview appears and no message is shown.
                Dim reppp As DevExpress.XtraReports.UI.XtraReport = GridHelper.LoadReportLayout(TextAssistEdit.Text, False)
                If Not reppp Is Nothing Then
                    ' Both report paths set the same four parameters, so a layout file must define
                    ' parameters with these names.
                    reppp.Parameters(CallerVerifier.GetString2(-1144180139)).Value = StartDateEdit.EditValue
                    reppp.Parameters(CallerVerifier.GetString2(-1144179718)).Value = EndDateEdit.EditValue
                    reppp.Parameters(CallerVerifier.GetString2(-1144784501)).Value = ToDateEdit.EditValue
                    reppp.Parameters(CallerVerifier.GetString2(-1144784541)).Value = FromDateEdit.EditValue

                    reppp.DataSource = ds2
                    ' DataMember names the only table in ds2, so the report binds to it.
                    reppp.DataMember = ds2.Tables(0).TableName
                    TranslationModule.TranslateReport(reppp)
                    reppp.ShowPreview()
                End If
            Else
                Dim rep As New ParameterizedReport
                rep.Parameters(CallerVerifier.GetString2(-1144180139)).Value = StartDateEdit.EditValue
                rep.Parameters(CallerVerifier.GetString2(-1144179718)).Value = EndDateEdit.EditValue
                rep.Parameters(CallerVerifier.GetString2(-1144784501)).Value = ToDateEdit.EditValue
                rep.Parameters(CallerVerifier.GetString2(-1144784541)).Value = FromDateEdit.EditValue

                rep.DataSource = ds2
                rep.DataMember = ds2.Tables(0).TableName
                TranslationModule.TranslateReport(rep)
                rep.ShowPreview()
            End If
        Catch ex As OperationCanceledException
        Catch ex As Exception
            ' The silent OperationCanceledException catch above covers the case where
            ' BuildHandoverFilter has already shown its own message. Every other error goes
            ' through ShowTimedAlert.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Cursor = Cursors.Arrow
        End Try
    End Sub
    ''' <summary>
    ''' Builds the query text from fixed fragments. DataAccess.IsDirty only picks which fragment set
    ''' is used, and both branches share one structure: ten clauses bounded by the start/end
    ''' editors, ten by From/To, a type clause only when not every type is checked, then the
    ''' handover filter. Dates are taken from each editor's Text and quoted by FormatQuotedDate.
    ''' Keep the two branches in step when changing either.
    ''' </summary>
    Private Function BuildQuery() As String
        If DataAccess.IsDirty Then
            Return CallerVerifier.GetString2(-1142368239) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144790235) & AppHelper.FormatQuotedDate(EndDateEdit.Text) &
                CallerVerifier.GetString2(-1142367184) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144790235) & AppHelper.FormatQuotedDate(EndDateEdit.Text) &
                CallerVerifier.GetString2(-1142366639) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1143723198) & AppHelper.FormatQuotedDate(EndDateEdit.Text) &
                CallerVerifier.GetString2(-1142382446) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1143723198) & AppHelper.FormatQuotedDate(EndDateEdit.Text) &
                CallerVerifier.GetString2(-1142381912) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144790235) & AppHelper.FormatQuotedDate(EndDateEdit.Text) &
                CallerVerifier.GetString2(-1142381355) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144790235) & AppHelper.FormatQuotedDate(EndDateEdit.Text) &
                CallerVerifier.GetString2(-1142380864) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144790235) & AppHelper.FormatQuotedDate(EndDateEdit.Text) &
                CallerVerifier.GetString2(-1142380299) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144790235) & AppHelper.FormatQuotedDate(EndDateEdit.Text) &
                CallerVerifier.GetString2(-1142379802) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1142380027) & AppHelper.FormatQuotedDate(EndDateEdit.Text) &
                CallerVerifier.GetString2(-1142379521) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1142380027) & AppHelper.FormatQuotedDate(EndDateEdit.Text) &
                CallerVerifier.GetString2(-1142379706) & AppHelper.FormatQuotedDate(FromDateEdit.Text) & CallerVerifier.GetString2(-1142379123) & AppHelper.FormatQuotedDate(ToDateEdit.Text) &
                CallerVerifier.GetString2(-1142379167) & AppHelper.FormatQuotedDate(FromDateEdit.Text) & CallerVerifier.GetString2(-1142379123) & AppHelper.FormatQuotedDate(ToDateEdit.Text) &
                CallerVerifier.GetString2(-1142378617) & AppHelper.FormatQuotedDate(FromDateEdit.Text) & CallerVerifier.GetString2(-1142378046) & AppHelper.FormatQuotedDate(ToDateEdit.Text) &
                CallerVerifier.GetString2(-1142378068) & AppHelper.FormatQuotedDate(FromDateEdit.Text) & CallerVerifier.GetString2(-1142378046) & AppHelper.FormatQuotedDate(ToDateEdit.Text) &
                CallerVerifier.GetString2(-1142377490) & AppHelper.FormatQuotedDate(FromDateEdit.Text) & CallerVerifier.GetString2(-1142379123) & AppHelper.FormatQuotedDate(ToDateEdit.Text) &
                CallerVerifier.GetString2(-1142377442) & AppHelper.FormatQuotedDate(FromDateEdit.Text) & CallerVerifier.GetString2(-1142379123) & AppHelper.FormatQuotedDate(ToDateEdit.Text) &
                CallerVerifier.GetString2(-1142376933) & AppHelper.FormatQuotedDate(FromDateEdit.Text) & CallerVerifier.GetString2(-1142379123) & AppHelper.FormatQuotedDate(ToDateEdit.Text) &
                CallerVerifier.GetString2(-1142376423) & AppHelper.FormatQuotedDate(FromDateEdit.Text) & CallerVerifier.GetString2(-1142379123) & AppHelper.FormatQuotedDate(ToDateEdit.Text) &
                CallerVerifier.GetString2(-1142375931) & AppHelper.FormatQuotedDate(FromDateEdit.Text) & CallerVerifier.GetString2(-1141940416) & AppHelper.FormatQuotedDate(ToDateEdit.Text) &
                CallerVerifier.GetString2(-1142375622) & AppHelper.FormatQuotedDate(FromDateEdit.Text) & CallerVerifier.GetString2(-1141940416) & AppHelper.FormatQuotedDate(ToDateEdit.Text) &
                CallerVerifier.GetString2(-1142375296) &
                IIf(AllTypesSelected(), String.Empty, CallerVerifier.GetString2(-1144361782) & SelectionCombo.EditValue & CallerVerifier.GetString2(-1144051193)) &
                CallerVerifier.GetString2(-1144157973) & BuildHandoverFilter()
        Else
            ' Same layout as the branch above with different leading fragments. The separators
            ' between paired dates and the closing type and handover parts are shared.
            Return CallerVerifier.GetString2(-1142375349) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144790235) & AppHelper.FormatQuotedDate(EndDateEdit.Text) &
                CallerVerifier.GetString2(-1142367184) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144790235) & AppHelper.FormatQuotedDate(EndDateEdit.Text) &
                CallerVerifier.GetString2(-1142374438) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1143723198) & AppHelper.FormatQuotedDate(EndDateEdit.Text) &
                CallerVerifier.GetString2(-1142390766) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1143723198) & AppHelper.FormatQuotedDate(EndDateEdit.Text) &
                CallerVerifier.GetString2(-1142390226) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144790235) & AppHelper.FormatQuotedDate(EndDateEdit.Text) &
                CallerVerifier.GetString2(-1142389704) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144790235) & AppHelper.FormatQuotedDate(EndDateEdit.Text) &
                CallerVerifier.GetString2(-1142389192) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144790235) & AppHelper.FormatQuotedDate(EndDateEdit.Text) &
                CallerVerifier.GetString2(-1142388678) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144790235) & AppHelper.FormatQuotedDate(EndDateEdit.Text) &
                CallerVerifier.GetString2(-1142388167) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1142380027) & AppHelper.FormatQuotedDate(EndDateEdit.Text) &
                CallerVerifier.GetString2(-1142387921) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1142380027) & AppHelper.FormatQuotedDate(EndDateEdit.Text) &
                CallerVerifier.GetString2(-1142387577) & AppHelper.FormatQuotedDate(FromDateEdit.Text) & CallerVerifier.GetString2(-1142379123) & AppHelper.FormatQuotedDate(ToDateEdit.Text) &
                CallerVerifier.GetString2(-1142379167) & AppHelper.FormatQuotedDate(FromDateEdit.Text) & CallerVerifier.GetString2(-1142379123) & AppHelper.FormatQuotedDate(ToDateEdit.Text) &
                CallerVerifier.GetString2(-1142387181) & AppHelper.FormatQuotedDate(FromDateEdit.Text) & CallerVerifier.GetString2(-1142378046) & AppHelper.FormatQuotedDate(ToDateEdit.Text) &
                CallerVerifier.GetString2(-1142386604) & AppHelper.FormatQuotedDate(FromDateEdit.Text) & CallerVerifier.GetString2(-1142378046) & AppHelper.FormatQuotedDate(ToDateEdit.Text) &
                CallerVerifier.GetString2(-1142386078) & AppHelper.FormatQuotedDate(FromDateEdit.Text) & CallerVerifier.GetString2(-1142379123) & AppHelper.FormatQuotedDate(ToDateEdit.Text) &
                CallerVerifier.GetString2(-1142385561) & AppHelper.FormatQuotedDate(FromDateEdit.Text) & CallerVerifier.GetString2(-1142379123) & AppHelper.FormatQuotedDate(ToDateEdit.Text) &
                CallerVerifier.GetString2(-1142385032) & AppHelper.FormatQuotedDate(FromDateEdit.Text) & CallerVerifier.GetString2(-1142379123) & AppHelper.FormatQuotedDate(ToDateEdit.Text) &
                CallerVerifier.GetString2(-1142384522) & AppHelper.FormatQuotedDate(FromDateEdit.Text) & CallerVerifier.GetString2(-1142379123) & AppHelper.FormatQuotedDate(ToDateEdit.Text) &
                CallerVerifier.GetString2(-1142384050) & AppHelper.FormatQuotedDate(FromDateEdit.Text) & CallerVerifier.GetString2(-1141940416) & AppHelper.FormatQuotedDate(ToDateEdit.Text) &
                CallerVerifier.GetString2(-1142383758) & AppHelper.FormatQuotedDate(FromDateEdit.Text) & CallerVerifier.GetString2(-1141940416) & AppHelper.FormatQuotedDate(ToDateEdit.Text) &
                CallerVerifier.GetString2(-1142383448) &
                IIf(AllTypesSelected(), String.Empty, CallerVerifier.GetString2(-1144361782) & SelectionCombo.EditValue & CallerVerifier.GetString2(-1144051193)) &
                CallerVerifier.GetString2(-1144157973) & BuildHandoverFilter()
        End If
    End Function
    ''' <summary>
    ''' Builds the optional clause from the two include/exclude combos. Both empty gives an empty
    ''' string, only the first gives one clause, and both give two. Only the second set is refused
    ''' with a message and an OperationCanceledException, which the When filter lets through so the
    ''' button handlers stop quietly. Each clause's ending is chosen by its check box, and any other
    ''' exception returns an empty string, so the query then runs without a handover clause.
    ''' </summary>
    Private Function BuildHandoverFilter() As String
        Try
            Dim Ladedatum_ As String = String.Empty
            Dim Lieferdatum_ As String = String.Empty
            Ladedatum_ = GetInclusionOperator(FirstOptionCombo)
            Lieferdatum_ = GetInclusionOperator(SecondOptionCombo)
            If (Lieferdatum_.Length > 0 And Ladedatum_.Length = 0) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144791091)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            End If
            Dim accu As String
            If Ladedatum_.Length > 0 Then
                accu = CallerVerifier.GetString2(-1144148638) & Ladedatum_ & IIf(FirstOptionCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
            Else
                ' Without a first operator there is no clause at all, and the second combo is not
                ' looked at further.
                Return String.Empty
            End If
            If Lieferdatum_.Length > 0 Then
                ' The second clause is appended after a joining fragment, so it extends the first
                ' rather than replacing it.
                accu += CallerVerifier.GetString2(-1144066343) & Lieferdatum_ & IIf(SecondOptionCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
            End If
            Return accu
        Catch ex As Exception When Not TypeOf ex Is OperationCanceledException
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Maps the combo's displayed text to a query operator by comparing it with the translated
    ''' "exkl." and "inkl." labels, so the combo items must be those same translated strings. Any
    ''' other value, including the empty string set at load, returns an empty string, meaning no
    ''' clause.
    ''' </summary>
    Private Function GetInclusionOperator(cb As DevExpress.XtraEditors.ComboBoxEdit) As String
        Select Case cb.EditValue
            Case TranslationModule.Translate("exkl.") : Return CallerVerifier.GetString2(-1142236438)
            Case TranslationModule.Translate("inkl.") : Return CallerVerifier.GetString2(-1142286445)
            Case Else : Return String.Empty
        End Select
    End Function
    ''' <summary>
    ''' Counts checked items by splitting the comma-separated EditValue: "A, B, C" gives 3 and an
    ''' empty value gives 0. The count feeds AllTypesSelected and the label, and an exception leaves
    ''' the previous count.
    ''' </summary>
    Private Sub SelectionCombo_EditValueChanged(sender As Object, e As EventArgs) Handles SelectionCombo.EditValueChanged
        Try
            Dim Systemlager As Integer
            If SelectionCombo.EditValue = String.Empty Then Systemlager = 0 Else Systemlager = (SelectionCombo.EditValue).ToString.Split(","c).Length
            Lagertypengewählt_ = Systemlager
            SelectionLabel.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144152407)), Systemlager)

            SelectionCombo.RefreshEditValue()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' True only when the checked count equals the number of items. Example: with 5 items all
    ''' checked it returns True and BuildQuery drops the type clause. With 3 of 5 checked it returns
    ''' False and the checked values go into the query.
    ''' </summary>
    Private Function AllTypesSelected() As Boolean
        If SelectionCombo.Properties.Items.Count = Lagertypengewählt_ Then Return True
        Return False
    End Function
    ''' <summary>
    ''' Opens the built query in a grid form instead of a report, after the same empty-selection
    ''' check as the preview.
    ''' </summary>
    Private Sub OpenViewerButton_Click(sender As Object, e As EventArgs) Handles OpenViewerButton.Click
        Try
            Cursor = Cursors.WaitCursor
            If (SelectionCombo.EditValue).ToString.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142370260)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ' The query text is parked in the shared DataAccess.ControlTypeName and read back for
            ' the grid constructor. BuildHandoverFilter may throw OperationCanceledException here,
            ' which is caught silently below.
            DataAccess.ControlTypeName = BuildQuery()
            ' Three parallel lists, one entry each, are handed to GridForm8, so keep their entries
            ' aligned by index. The third holds the same key passed to BindCheckedComboBoxToQuery
            ' at load.
            Dim alle_spaltennamen As New List(Of String)
            Dim spaltenbezeichnung As New List(Of String)
            Dim fantasiebezeichnung As New List(Of String)

            alle_spaltennamen.Add(CallerVerifier.GetString2(-1142383246))
            spaltenbezeichnung.Add(CallerVerifier.GetString2(-1144357812))
            fantasiebezeichnung.Add(CallerVerifier.GetString2(-1144101327))
            ' A new grid form is created only when ActivateOwnedForm returns False. Otherwise
            ' nothing new is built, and the freshly built query text is not passed on.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144029664)) Then
                Dim neu = New GridForm8(DataAccess.ControlTypeName, TranslationModule.Translate(CallerVerifier.GetString2(-1142383296)), 1024, 728, String.Empty, String.Empty, True, True,
                                         True, True, True, True, True, True, True, True, alle_spaltennamen, spaltenbezeichnung, fantasiebezeichnung, Nothing, Nothing)
                ' As an owned form, the grid is minimized and closed together with this form.
                AddOwnedForm(neu)
                neu.Show()
            End If

        Catch ex As OperationCanceledException
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Cursor = Cursors.Arrow
        End Try
    End Sub
    ''' <summary>
    ''' Refreshes the check box's label. The checked state decides which ending BuildHandoverFilter
    ''' uses for the first clause.
    ''' </summary>
    Private Sub FirstOptionCheck_EditValueChanged(sender As Object, e As EventArgs) Handles FirstOptionCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(FirstOptionCheck)
    End Sub

    ''' <summary>
    ''' Same for the second clause.
    ''' </summary>
    Private Sub SecondOptionCheck_EditValueChanged(sender As Object, e As EventArgs) Handles SecondOptionCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(SecondOptionCheck)
    End Sub

    ''' <summary>
    ''' Recomputes both default dates from the database and checks every type. The From and To
    ''' editors are left as they are.
    ''' </summary>
    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles ResetButton.Click
        SetDefaultStartDate()
        SetDefaultEndDate()
        SelectionCombo.CheckAll()
    End Sub

    ''' <summary>
    ''' Opens a modal picker that receives SelectionCombo itself. If it changes the combo's value,
    ''' SelectionCombo_EditValueChanged updates the checked count.
    ''' </summary>
    Private Sub SelectItemsButton_Click(sender As Object, e As EventArgs) Handles SelectItemsButton.Click
        Dim FS As RowPickerForm2
        FS = New RowPickerForm2(String.Empty, 1024, 728, String.Empty, SelectionCombo, String.Empty, True, True,
                                            True, True, True, True, True, True, True, Nothing, String.Empty, Nothing)
        AddOwnedForm(FS)
        FS.ShowDialog()
    End Sub
    Private Sub TextAssistButton_Click(sender As Object, e As EventArgs) Handles TextAssistButton.Click
        ' Lets the user pick the layout file that PreviewButton loads when the text-assist group
        ' is visible. The returned value replaces the path text.
        TextAssistEdit.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144148186), TextAssistEdit.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub

    ''' <summary>
    ''' With LinkDatesCheck on, keeps start one day after From: From at day D 15:00 sets start to
    ''' D+1 at midnight. Validated fires only when the user leaves an editor, so this handler and
    ''' the next do not trigger each other.
    ''' </summary>
    Private Sub FromDateEdit_Validated(sender As Object, e As EventArgs) Handles FromDateEdit.Validated
        If LinkDatesCheck.Checked Then StartDateEdit.DateTime = FromDateEdit.DateTime.Date.AddDays(1)
    End Sub

    ''' <summary>
    ''' Reverse direction: start at day D sets From to D-1 at midnight, preserving the one-day
    ''' offset changedat sets up.
    ''' </summary>
    Private Sub StartDateEdit_Validated(sender As Object, e As EventArgs) Handles StartDateEdit.Validated
        If LinkDatesCheck.Checked Then FromDateEdit.DateTime = StartDateEdit.DateTime.Date.AddDays(-1)
    End Sub


#End Region

End Class
