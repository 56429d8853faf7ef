' Collects the parameters for a shipment listing report, then either previews it locally or passes
' a filter string to FormLauncher.ShowLicensedReport. On load the form checks a feature permission
' and edition conditions. It fills the date range from the caller's editors or from the extreme
' dates returned by three queries, and it binds two checked lists to queries stored in their Tag.
' The preview path builds SQL from the lists, the summary flag, the dates, an optional picked
' shipment and up to three sort levels, then fills a DataSet that feeds either a layout file or
' the built-in report. The listpFilters field is shared scratch state that each builder clears and
' refills.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class ReportParametersForm9

    Dim dataSpedizione As String

    ''' <summary>
    ''' Editors supplied by the caller. When set, Load copies their current EditValue into the
    ''' form's range once, instead of querying default dates.
    ''' </summary>
    Dim dateEdit1 As DevExpress.XtraEditors.DateEdit
    Dim dateEdit2 As DevExpress.XtraEditors.DateEdit

    Dim iDocument As Integer

    ''' <summary>
    ''' Shared by executeSearchOrdini, getReadSQLCommand and getSOLOReadSQLCommand. Each clears and
    ''' refills it, so it only ever holds the current product list, region list and optional summary
    ''' marker.
    ''' </summary>
    Dim listpFilters As New List(Of String)

    ''' <summary>
    ''' Every argument is optional, so the form can open without caller context. The editors are
    ''' only read later, during Load.
    ''' </summary>
    Public Sub New(Optional ByVal selectedDocument As String = "", Optional ByVal fromDocumentDate As DevExpress.XtraEditors.DateEdit = Nothing, Optional ByVal toDocumentDate As DevExpress.XtraEditors.DateEdit = Nothing)

        ' La chiamata è richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata InitializeComponent().
        Me.dataSpedizione = selectedDocument
        Me.dateEdit1 = fromDocumentDate
        Me.dateEdit2 = toDocumentDate
    End Sub

#Region " Metodi personalizzati "
    ''' <summary>
    ''' Sets the end date to the latest of three scalar query results and ignores DBNull ones. For
    ''' example, if the queries return a date A, DBNull and a later date B, dataMax ends at B and
    ''' the editor turns Azure. If all three are DBNull, dataMax keeps its starting value and the
    ''' editor turns AliceBlue, so the colour shows whether any data was found.
    ''' </summary>
    Public Sub SetDefaultEndDate()
        Try
            Dim dataMax As Object = CDate("01/01/1970")

            ' The query text goes through the shared DataAccess.ControlTypeName property, which
            ' every query in this form overwrites before passing it to DataAccess2.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144842473)
            Dim dataLetta As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not dataLetta Is DBNull.Value Then
                ' dataLetta and dataMax are declared As Object, so this comparison is late-bound.
                ' The DBNull test above keeps null results out of it.
                If dataLetta > dataMax Then dataMax = dataLetta
            End If

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144842126)
            dataLetta = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not dataLetta Is DBNull.Value Then
                If dataLetta > dataMax Then dataMax = dataLetta
            End If

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144793094)
            dataLetta = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not dataLetta Is DBNull.Value Then
                If dataLetta > dataMax Then dataMax = dataLetta
            End If

            ' Equality with the starting value means none of the three queries raised the maximum.
            If dataMax = CDate("01/01/1970") Then
                Me.EndDateEdit.BackColor = Color.AliceBlue
            Else
                Me.EndDateEdit.BackColor = Color.Azure
            End If

            ' The editor receives the starting value too when nothing was found, so it is never
            ' left empty after a successful run.
            EndDateEdit.EditValue = dataMax
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of SetDefaultEndDate: keeps the earliest of three query results. It starts from a
    ''' far-future value so that any real date replaces it, and it uses the same colour rule to show
    ''' whether data was found.
    ''' </summary>
    Public Sub SetDefaultStartDate()
        Try
            ' If a query fails, the empty Catch leaves the editor unchanged.
            Dim dataMin As Object = #12/31/2999#

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144841764)
            Dim dataLetta As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not dataLetta Is DBNull.Value Then
                If dataLetta < dataMin Then dataMin = dataLetta
            End If

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144841921)
            dataLetta = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not dataLetta Is DBNull.Value Then
                If dataLetta < dataMin Then dataMin = dataLetta
            End If

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144793255)
            dataLetta = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not dataLetta Is DBNull.Value Then
                If dataLetta < dataMin Then dataMin = dataLetta
            End If

            ' Still equal to the far-future start means every query returned DBNull.
            If dataMin = #12/31/2999# Then
                Me.StartDateEdit.BackColor = Color.AliceBlue
            Else
                Me.StartDateEdit.BackColor = Color.Azure
            End If

            StartDateEdit.EditValue = dataMin
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Event handler"
    ''' <summary>
    ''' Runs on Load. It performs the permission and edition checks, sets the dates, sort defaults
    ''' and picker state, then binds the two lists. Any exception here is shown as a timed alert
    ''' instead of stopping the form.
    ''' </summary>
    Private Sub start(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' Feature 127 must be allowed. Otherwise the splash screen is closed, the number 127
            ' is put into the error text, and the form is closed.
            If Not MainMenuHelper.IsFeatureAllowed(127, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(127) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' This same SentinelValue/CodeChars test, with other indices, appears again below and
            ' in executeSearch to choose between behaviours.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = CallerVerifier.GetString2(-1144101506) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144101514)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Called before any query is built. getReadSQLCommand and getSOLOReadSQLCommand later
            ' insert MainMenuHelper.EditionName three times into the SQL.
            Call MainMenuHelper.GetEditionName()

            ' Caller editors win over database defaults. Each bound is decided independently, so
            ' one can come from the caller and the other from the queries.
            If dateEdit1 IsNot Nothing Then
                StartDateEdit.EditValue = dateEdit1.EditValue
            Else
                SetDefaultStartDate()
            End If

            If dateEdit2 IsNot Nothing Then
                EndDateEdit.EditValue = dateEdit2.EditValue
            Else
                SetDefaultEndDate()
            End If

            SummaryCheck.Checked = True

            ' The first sort level starts on the translated blank entry and the other two start
            ' empty. getOrderValue maps both kinds of value to sort keys when the search runs.
            FirstFilterCombo.EditValue = TranslationModule.Translate(" ")
            SecondFilterCombo.EditValue = String.Empty
            ThirdFilterCombo.EditValue = String.Empty

            ' The caption shows a count returned by a scalar query next to the translated prompt.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144841593)
            PickerButton.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate("Cerca per numero spedizione ..."), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))
            PickerButton.Tag = String.Empty
            ' TabIndex serves as a mode flag that the search handlers read. 0 leaves the shipment
            ' clause out of the query. 1 with an empty Tag makes both search buttons refuse to
            ' run.
            PickerButton.TabIndex = 0

            Dim sDepositi As String = String.Empty
            ' The favourite-list preference applies only when its toggle is on and the list is
            ' non-empty. Semicolons become commas, so a stored "2;5" turns into "2,5" inside the
            ' extra clause.
            If DataAccess.SettingsKey.GetValue("tog_FEL_SelezDepositiPreferiti", False) And (DataAccess.SettingsKey.GetValue("cfg_FEL_ListaDepositiPreferiti", String.Empty).ToString.Length > 0) Then
                sDepositi = DataAccess.SettingsKey.GetValue("cfg_FEL_ListaDepositiPreferiti", String.Empty).ToString.Replace(";"c, ","c)
            End If
            ' The list's query text is kept in Tag and then passed to BindCheckedComboBoxToQuery.
            ' When there are no favourites, the IIf adds String.Empty and no extra clause appears.
            Me.ProductList.Tag = CallerVerifier.GetString2(-1144841649) & DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1144841647)) & CallerVerifier.GetString2(-1144841677) & IIf(sDepositi.Length > 0, CallerVerifier.GetString2(-1144841228) & sDepositi & CallerVerifier.GetString2(-1144051193), String.Empty) & CallerVerifier.GetString2(-1144841308)
            GridHelper.BindCheckedComboBoxToQuery(Me.ProductList, CStr(Me.ProductList.Tag), CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144246894))

            Dim sProgetti As String = String.Empty
            ' Same favourite-list rule as for ProductList, using the project preference keys.
            If DataAccess.SettingsKey.GetValue("tog_FEL_SelezProgettiPreferiti", False) And (DataAccess.SettingsKey.GetValue("cfg_FEL_ListaProgettiPreferiti", String.Empty).ToString.Length > 0) Then
                sProgetti = DataAccess.SettingsKey.GetValue("cfg_FEL_ListaProgettiPreferiti", String.Empty).ToString.Replace(";"c, ","c)
            End If
            Me.RegionList.Tag = CallerVerifier.GetString2(-1144841407) & DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1144841430)) & CallerVerifier.GetString2(-1144841418) & IIf(sProgetti.Length > 0, CallerVerifier.GetString2(-1144841013) & sProgetti & CallerVerifier.GetString2(-1144051193), String.Empty) & CallerVerifier.GetString2(-1144841051)
            GridHelper.BindCheckedComboBoxToQuery(Me.RegionList, CStr(Me.RegionList.Tag), CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144246894))
            ' When the edition test passes, a layout path under the user's name is proposed.
            ' Otherwise the path controls are hidden, and executeSearch then uses the built-in
            ' report.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = CallerVerifier.GetString2(-1144101506) Then
                PathEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, CallerVerifier.GetString2(-1145022406))
            Else
                PathGroup.Visible = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Placed in Finally so the form's captions are translated even when a step above
            ' throws.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Preview: builds SQL through getReadSQLCommand, fills a DataSet with the main result followed
    ''' by a settings summary table, and shows a report preview.
    ''' </summary>
    Private Sub executeSearch(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviewButton.Click
        Try
            Cursor = Cursors.WaitCursor
            ' Refuses to run when shipment mode is active but no shipment has been chosen yet.
            If PickerButton.Tag.ToString.Length = 0 And PickerButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144010352)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else

                Dim sSQL As String
                sSQL = getReadSQLCommand()

                Dim dtReportMensile As DataTable = New DataTable
                dtReportMensile = DataAccess2.FillDataTable(sSQL, "MESE_SQL")
                Dim dsData As DataSet = New DataSet()
                ' Copy hands the DataSet a separate table instance, since a DataTable can belong
                ' to only one DataSet at a time.
                dsData.Tables.Add(dtReportMensile.Copy)
                dsData.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), CallerVerifier.GetString2(-1144106252)).Copy)

                ' With the edition test passing, the layout file named in PathEdit is loaded. If
                ' loading returns Nothing, nothing is shown.
                If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = CallerVerifier.GetString2(-1144101506) Then
                    Dim report As XtraReport = GridHelper.LoadReportLayout(PathEdit.Text, False)

                    If report IsNot Nothing Then
                        ' Both branches set the same two date parameters and bind the first table,
                        ' the main query result, as DataMember.
                        report.Parameters("data_inizio").Value = Me.StartDateEdit.EditValue
                        report.Parameters("data_fine").Value = Me.EndDateEdit.EditValue

                        report.DataSource = dsData
                        report.DataMember = dsData.Tables(0).TableName

                        TranslationModule.TranslateReport(report)
                        report.ShowPreview()
                    End If
                Else

                    Dim rptListino = New SalesListingReport
                    rptListino.Parameters("data_inizio").Value = Me.StartDateEdit.EditValue
                    rptListino.Parameters("data_fine").Value = Me.EndDateEdit.EditValue

                    rptListino.DataSource = dsData
                    rptListino.DataMember = dsData.Tables(0).TableName

                    TranslationModule.TranslateReport(rptListino)
                    rptListino.ShowPreview()

                End If

            End If


        Catch ex As OperationCanceledException
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Errors in the preview are shown to the user, and the cursor is always restored.
            Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Instead of querying locally, it passes a filter string and the dates to
    ''' FormLauncher.ShowLicensedReport. The sort combos are not used on this path, because
    ''' getOrderFilter is never called here.
    ''' </summary>
    Private Sub executeSearchOrdini(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportButton.Click
        Try
            Cursor = Cursors.WaitCursor
            If PickerButton.Tag.ToString.Length = 0 And PickerButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144010352)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else

                ' Rebuilt here because listpFilters is shared with the SQL builders and may still
                ' hold values from an earlier run.
                listpFilters.Clear()
                listpFilters.Add(CStr(Me.ProductList.EditValue))
                listpFilters.Add(CStr(Me.RegionList.EditValue))
                If Me.SummaryCheck.Checked Then listpFilters.Add(CallerVerifier.GetString2(-1144806644))
                ' The shipment clause, with PickerButton.Tag inside, is appended only when
                ' TabIndex is not 0, as in the SQL builders.
                FormLauncher.ShowLicensedReport(Me, CStr(CallerVerifier.GetString2(-1144807845) & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(listpFilters))) & CallerVerifier.GetString2(-1144807901) & AppHelper.FormatQuotedDate(Me.StartDateEdit.Text) & CallerVerifier.GetString2(-1144807920) & AppHelper.FormatQuotedDate(Me.EndDateEdit.Text) & CallerVerifier.GetString2(-1144100262) & IIf(PickerButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1144807487) & PickerButton.Tag & CallerVerifier.GetString2(-1144051193))), CallerVerifier.GetString2(-1144195291), String.Empty)

            End If


        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Chooses between two query templates based on DataAccess.IsDirty. Both versions end with the
    ''' same dates, picker clause and getOrderFilter suffix.
    ''' </summary>
    Private Function getReadSQLCommand() As String
        If DataAccess.IsDirty Then
            Return getSOLOReadSQLCommand()
        Else
            listpFilters.Clear()
            listpFilters.Add(CStr(Me.ProductList.EditValue))
            listpFilters.Add(CStr(Me.RegionList.EditValue))
            If Me.SummaryCheck.Checked Then listpFilters.Add(CallerVerifier.GetString2(-1144806644))

            ' The three EditionName insertions and the fragment order must match the template.
            ' Only the leading fragment and the one after the third EditionName differ from
            ' getSOLOReadSQLCommand.
            Return CStr(CallerVerifier.GetString2(-1145022440) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144803770) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144803454) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144812459) & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(listpFilters))) & CallerVerifier.GetString2(-1144802807) & AppHelper.FormatQuotedDate(Me.StartDateEdit.Text) & CallerVerifier.GetString2(-1144802318) & AppHelper.FormatQuotedDate(Me.EndDateEdit.Text) & CallerVerifier.GetString2(-1144100262) & IIf(PickerButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1144802399) & PickerButton.Tag & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1144219520) & getOrderFilter())
        End If
    End Function

    ''' <summary>
    ''' Used when DataAccess.IsDirty is set. It builds the same filter list as getReadSQLCommand,
    ''' with a different leading fragment and a different filter fragment.
    ''' </summary>
    Private Function getSOLOReadSQLCommand() As String
        listpFilters.Clear()
        listpFilters.Add(CStr(Me.ProductList.EditValue))
        listpFilters.Add(CStr(Me.RegionList.EditValue))
        If Me.SummaryCheck.Checked Then listpFilters.Add(CallerVerifier.GetString2(-1144806644))

        Return CStr(CallerVerifier.GetString2(-1145035162) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144803770) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144803454) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144808336) & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(listpFilters))) & CallerVerifier.GetString2(-1144802807) & AppHelper.FormatQuotedDate(Me.StartDateEdit.Text) & CallerVerifier.GetString2(-1144802318) & AppHelper.FormatQuotedDate(Me.EndDateEdit.Text) & CallerVerifier.GetString2(-1144100262) & IIf(PickerButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1144802399) & PickerButton.Tag & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1144219520) & getOrderFilter())
    End Function

    ''' <summary>
    ''' Builds the ordering suffix from up to three sort levels. Each level appends its key and an
    ''' ascending or descending fragment chosen by its check box.
    ''' </summary>
    Private Function getOrderFilter() As String
        Try
            Dim sChoose As String
            Dim sTipo As String = String.Empty
            Dim sTipoSecondario As String
            Dim sTipoTerziario As String
            sTipoSecondario = String.Empty
            sTipoTerziario = String.Empty

            ' Pannello primario
            sTipo = Me.getOrderValue(FirstFilterCombo)
            ' Pannello secondario
            sTipoSecondario = Me.getOrderValue(SecondFilterCombo)
            sTipoTerziario = Me.getOrderValue(ThirdFilterCombo)

            ' Sort levels must be filled in order. A secondary or third level without a primary
            ' shows an error and cancels the search.
            If (sTipoSecondario.Length > 0 Or sTipoTerziario.Length > 0) And sTipo.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144791091)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Throwing here passes the exception filter below. The error has already been
                ' shown, and executeSearch catches this exception silently, so the preview is
                ' cancelled without a second message.
                Throw New OperationCanceledException()
            End If

            If sTipoTerziario.Length > 0 And sTipoSecondario.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144791091)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            End If

            ' With no primary level there is no ordering, and the method returns an empty suffix.
            If sTipo.Length > 0 Then
                sChoose = CStr(CallerVerifier.GetString2(-1144148638) & sTipo & IIf(Me.FirstFilterCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659)))
            Else
                Return String.Empty
            End If

            ' Later levels use the same separator fragment. For example, primary and secondary set
            ' with the third empty gives two keys and two direction fragments.
            If sTipoSecondario.Length > 0 Then sChoose = CStr(sChoose + (CallerVerifier.GetString2(-1144066343) & sTipoSecondario & IIf(Me.SecondFilterCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))))
            If sTipoTerziario.Length > 0 Then sChoose = CStr(sChoose + (CallerVerifier.GetString2(-1144066343) & sTipoTerziario & IIf(Me.ThirdFilterCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))))

            Return sChoose
        Catch ex As Exception When Not TypeOf ex Is OperationCanceledException
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Maps a combo's displayed text to a sort key. It compares against translated labels, so the
    ''' mapping holds in any UI language. An unmatched value returns empty, which means the level is
    ''' unused.
    ''' </summary>
    Private Function getOrderValue(ByVal combo As DevExpress.XtraEditors.ComboBoxEdit) As String
        Select Case combo.EditValue
            Case TranslationModule.Translate(" ")
                Return CallerVerifier.GetString2(-1144798663)

            Case TranslationModule.Translate("Cliente")
                Return CallerVerifier.GetString2(-1144798656)

            ' This label returns itself untranslated as the key.
            Case TranslationModule.Translate("Serie - Numero")
                Return "Serie - Numero"

            Case TranslationModule.Translate("Indirizzo di consegna")
                Return CallerVerifier.GetString2(-1144223305)

            Case TranslationModule.Translate("Data di spedizione")
                Return CallerVerifier.GetString2(-1144099841)

            Case Else
                Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' These three handlers only refresh the check box caption through AppHelper.UpdateCheckLabel,
    ''' so the direction shown matches the state that getOrderFilter reads.
    ''' </summary>
    Private Sub sortBy(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FirstFilterCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(FirstFilterCheck)
    End Sub

    Private Sub sortBysottocategoria(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecondFilterCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(SecondFilterCheck)
    End Sub

    Private Sub sortBydocumento(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThirdFilterCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(ThirdFilterCheck)
    End Sub

    ''' <summary>
    ''' Restores database-derived dates, not the editors passed to the constructor. It checks every
    ''' list item and re-enables the summary. The sort levels and the shipment picker are left
    ''' untouched.
    ''' </summary>
    Private Sub reset(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetButton.Click
        SetDefaultStartDate()

        SetDefaultEndDate()

        Me.ProductList.CheckAll()

        Me.RegionList.CheckAll()

        Me.SummaryCheck.Checked = True

    End Sub

    ''' <summary>
    ''' Shows how many items are selected by counting comma-separated entries. For example, "3,7,9"
    ''' gives 3.
    ''' </summary>
    Private Sub setLabelTotaleCategorie(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProductList.EditValueChanged
        Try
            Dim lenghtIdDocumento As Short
            ' An empty value is handled separately because splitting an empty string yields one
            ' element, which would show 1 instead of 0.
            If Me.ProductList.EditValue = String.Empty Then
                lenghtIdDocumento = 0
            Else
                lenghtIdDocumento = ProductList.EditValue.ToString.Split(CChar(",")).Length
            End If
            Me.ProductCountLabel.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate("Depositi selezionati"), lenghtIdDocumento)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same counting rule as the ProductList handler, applied to RegionList.
    ''' </summary>
    Private Sub setLabelTotaleSottocategorie(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegionList.EditValueChanged
        Try
            Dim lenghtIdDocumento As Short
            If Me.RegionList.EditValue = String.Empty Then
                lenghtIdDocumento = 0
            Else
                lenghtIdDocumento = RegionList.EditValue.ToString.Split(CChar(",")).Length
            End If
            Me.RegionCountLabel.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate("Progetti selezionati"), lenghtIdDocumento)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the shipment selector as an owned modal dialog and passes PickerButton to it. The
    ''' dialog is unowned and disposed once it closes.
    ''' </summary>
    Private Sub openPageSelector(ByVal sender As Object, ByVal e As System.EventArgs) Handles PickerButton.Click
        Dim oFolderSelect As PageSelectorForm = New PageSelectorForm(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, PickerButton, TranslationModule.Translate("Cerca per numero spedizione ..."))
        Me.AddOwnedForm(oFolderSelect)
        oFolderSelect.ShowDialog()
        Me.RemoveOwnedForm(oFolderSelect)
        oFolderSelect.Dispose()
    End Sub

    Private Sub cercaInternamente(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrowseButton.Click
        ' The chosen file replaces PathEdit.Text, which executeSearch later loads as the report
        ' layout.
        PathEdit.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144148186), PathEdit.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub
#End Region

End Class
