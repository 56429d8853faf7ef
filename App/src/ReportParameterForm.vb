' This form collects a date range, a set of status values and an optional tag filter, then builds
' SQL from those controls and previews a report bound to the result. Load checks a permission and
' seeds the dates, either from the caller's DateEdits or from the min/max now_data in TabNeviOrd.
' It then fills and fully checks the status combo. PickerButton doubles as state: its Tag holds
' the tag list and its TabIndex (0 or 1) decides whether the query builders add a now_tag In
' clause. Preview fills a header table MYSOURCE and a detail table MYCLIENTE, related on
' Preventivo, and shows either a .repx layout or ListingReport6.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class ReportParameterForm
    ''' <summary>
    ''' Tag list passed in by the caller; when non-empty it is copied into PickerButton.Tag at load
    ''' and on reset, which switches the tag filter on.
    ''' </summary>
    Private customTag As String
    Private reportMode As Integer
    ''' <summary>
    ''' When supplied, their EditValue seeds this form's own date editors instead of the database
    ''' min/max.
    ''' </summary>
    Private sourceStartDate, sourceEndDate As DateEdit

    ''' <summary>
    ''' Load reads customTag.Length, so it relies on a non-Nothing string; the default is an empty
    ''' string, meaning no preset tag filter.
    ''' </summary>
    Public Sub New(Optional ByVal sCustom As String = "", Optional ByVal _deaDa As DateEdit = Nothing, Optional ByVal _deaA As DateEdit = Nothing)
        InitializeComponent()
        customTag = sCustom
        sourceStartDate = _deaDa
        sourceEndDate = _deaA
    End Sub

    Private Sub ReportParameterForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load '*** FORM ***
        Try

            ' Permission 113 gate: on denial the splash screen is closed, a message is shown and
            ' Close is called.
            If Not MainMenuHelper.IsFeatureAllowed(113, "Riepilogo Ordini Produzione") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Attenzione, utente non abilitato al Permesso n. ") & 113 & ". Visione non possibile." & vbCrLf & vbCrLf & "Procedura: " & AppHelper.AppInfo, TranslationModule.Translate("Controllo Permessi"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Each date is seeded independently; for example, if only the start editor is passed,
            ' the end date still comes from max(now_data).
            If Not sourceStartDate Is Nothing Then
                StartDateEdit.EditValue = sourceStartDate.EditValue
            Else
                ApplyStartDateLimit()
            End If

            If Not sourceEndDate Is Nothing Then
                EndDateEdit.EditValue = sourceEndDate.EditValue
            Else
                ApplyEndDateLimit()
            End If

            Dim sCdc As String = String.Empty
            ' Both settings are required; the semicolon list becomes comma-separated so it fits
            ' SQL IN, e.g. "A;B" gives "dea_cod In (A,B)", with values inserted exactly as stored.
            If DataAccess.SettingsKey.GetValue("ViewCodCliFor", False) And DataAccess.SettingsKey.GetValue("CodCliFor", String.Empty).ToString.Length > 0 Then
                sCdc = DataAccess.SettingsKey.GetValue("CodCliFor", String.Empty).ToString.Replace(";"c, ","c)
            End If

            ' The query is kept in Tag and handed to the binding helper. Group by yields one row
            ' per distinct non-empty dea_utgriz. CheckAll then selects every status by default,
            ' since Preview refuses to run with none checked.
            StatusCheckedComboBox.Tag = "Select dea_utgriz as COLUMN_VALUE from TabDieLav Where dea_utgriz <> '' " & IIf(sCdc.Length > 0, " And dea_cod In (" & sCdc & ")", String.Empty) & " Group by dea_utgriz Order by dea_utgriz"
            GridHelper.BindCheckedComboBoxToQuery(StatusCheckedComboBox, CStr(StatusCheckedComboBox.Tag), "COLUMN_VALUE", "ComboValue")
            StatusCheckedComboBox.CheckAll()

            ' TabIndex 1 makes the query builders add the now_tag In clause using Tag; TabIndex 0
            ' omits it.
            If customTag.Length > 0 Then
                PickerButton.Tag = customTag
                PickerButton.TabIndex = 1 'Per ora lo uso come flag per mandare avanti o meno il recordset.
                PickerButton.Text = String.Format("Indicato Intestazione", TranslationModule.Translate("Indicato Intestazione"))
            Else
                ' The scalar result of this query is passed as the second String.Format argument
                ' for the button caption.
                DataAccess.ControlTypeName = "select mag_art as Cliente from TabMag Where (mag_wco > 0 Or Mag_wha > 0)"
                PickerButton.Text = String.Format("Indicato Intestazione" & vbCrLf & "(In base al tag definito in {1} oppure il Cliente Finale associato al preventivo)", TranslationModule.Translate("Indicato Intestazione"), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))
                PickerButton.Tag = String.Empty
                PickerButton.TabIndex = 0
            End If

            ' The same sentinel and CodeChars(5) test appears again in PreviewButton_Click and
            ' decides between the layout file and ListingReport6, so both places must change
            ' together; otherwise the path group is hidden.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "age" Then
                TextFilterEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "ORPS")
            Else
                TextFilterGroup.Visible = False
            End If

        Catch ex As Exception
            ' Errors show as a timed alert for 10000 ms; the Finally block still translates the
            ' form.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Starts from a 1900-01-01 floor and takes max(now_data) when it is non-null and later. On an
    ''' empty table MAX returns NULL, so the floor stays and AliceBlue marks the fallback, while
    ''' Azure marks a database value. Any exception is swallowed and leaves the editor unchanged.
    ''' </summary>
    Public Sub ApplyEndDateLimit()
        Try
            Dim dTemp As Object = CDate("01/01/1900")

            DataAccess.ControlTypeName = "Select max(now_data) as ColValue from TabNeviOrd"
            Dim dPilotato As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not dPilotato Is DBNull.Value Then
                ' Object-to-Object comparison is resolved late-bound at run time.
                If dPilotato > dTemp Then
                    dTemp = dPilotato
                End If
            End If

            If Not dPilotato Is DBNull.Value Then
                If dPilotato > dTemp Then
                    dTemp = dPilotato
                End If
            End If

            If dTemp = CDate("01/01/1900") Then
                EndDateEdit.BackColor = Color.AliceBlue
            Else
                EndDateEdit.BackColor = Color.Azure
            End If

            EndDateEdit.EditValue = dTemp
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Mirror of ApplyEndDateLimit: a 2099-12-31 ceiling, replaced by min(now_data) when that is
    ''' non-null and earlier, with the same colour rule.
    ''' </summary>
    Public Sub ApplyStartDateLimit()
        Try
            ' A VB date literal is always month/day/year, independent of culture.
            Dim dTemp As Object = #12/31/2099#
            DataAccess.ControlTypeName = "Select min(now_data) as ColValue from TabNeviOrd"
            Dim dPilotato As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not dPilotato Is DBNull.Value Then
                If dPilotato < dTemp Then
                    dTemp = dPilotato
                End If
            End If

            If dTemp = #12/31/2099# Then
                StartDateEdit.BackColor = Color.AliceBlue
            Else
                StartDateEdit.BackColor = Color.Azure
            End If

            StartDateEdit.EditValue = dTemp
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Header rows for MYSOURCE. Each optional column goes through BuildDisplayText with its
    ''' feature flag. Unlike the two filter builders, this query has no status or date condition,
    ''' only the tag clause; any narrowing happens later through RowFilter.
    ''' </summary>
    Private Function BuildHeaderQuery() As String
        Return "Select t_doc.now_idtes as Preventivo, t_doc.now_opn as Colonna1, t_doc.now_data as Colonna2, t_doc.now_desor as Colonna3, " & _
               MainMenuHelper.BuildDisplayText("t_doc.now_codfo", "Colonna20", MainMenuHelper.FeatureOneEnabled, String.Empty) & ", " & _
               MainMenuHelper.BuildDisplayText("not_nodo", "Colonna21", MainMenuHelper.FeatureSevenEnabled, String.Empty) & " , " & _
               MainMenuHelper.BuildDisplayText("t_doc.now_codin", "Colonna23", MainMenuHelper.FeatureThreeEnabled, String.Empty) & " , " & _
               MainMenuHelper.BuildDisplayText("t_doc.now_desin", "Colonna24", MainMenuHelper.FeatureThreeEnabled, String.Empty) & " , " & _
               MainMenuHelper.BuildDisplayText("t_doc.now_codem", "Colonna25", MainMenuHelper.FeatureThreeEnabled, String.Empty) & " , " & _
               MainMenuHelper.BuildDisplayText("t_doc.now_desem", "Colonna26", MainMenuHelper.FeatureFourEnabled, String.Empty) & ", " & _
               MainMenuHelper.BuildDisplayText("t_doc.notr_codtr", "Colonna27", MainMenuHelper.FeatureFourEnabled, String.Empty) & " , " & _
               MainMenuHelper.BuildDisplayText("t_doc.notr_dattr", "Colonna28", MainMenuHelper.FeatureFiveEnabled, String.Empty) & ", " & _
               MainMenuHelper.BuildDisplayText("t_doc.notr_codst", "Colonna29", MainMenuHelper.FeatureSixEnabled, String.Empty) & _
               ", t_doc.notr_destr as Colonna30, t_doc.notr_inizio as Colonna31, t_doc.notr_fine as Colonna32, t_qta.notr_qttr as Colonna33" & _
               " From TabNeviOrd AS t_doc Inner JOIN TabNeviOrdTab_1 AS t_qta ON t_doc.now_idtes = t_qta.now_idtes" & _
               IIf(PickerButton.TabIndex = 0, String.Empty, " Where t_doc.now_tag In (" & PickerButton.Tag & ")")
    End Function

    ''' <summary>
    ''' Detail rows for MYCLIENTE. The checked-combo EditValue goes straight inside IN, and the
    ''' dates come from the editors' Text via FormatQuotedDate. The SQL is also left in
    ''' DataAccess.ControlTypeName as a side effect.
    ''' </summary>
    Public Function BuildFilterClause() As String
        DataAccess.ControlTypeName = "Select t_doc.now_idtes as Preventivo, t_doc.*, t_qta.notr_qttr From " & DataAccess.ExportFolderName & _
             "TabNeviOrd AS t_doc Inner JOIN TabNeviOrdTab_1 AS t_qta ON t_doc.now_idtes = t_qta.now_idtes Where t_doc.now_stato in ( " & StatusCheckedComboBox.EditValue & _
             ") And t_doc.now_data >= " & AppHelper.FormatQuotedDate(StartDateEdit.Text) & " And t_doc.now_data <= " & AppHelper.FormatQuotedDate(EndDateEdit.Text) & " " & _
             IIf(PickerButton.TabIndex = 0, String.Empty, " And t_doc.now_tag In (" & PickerButton.Tag & ")") & _
             " Order by now_opn "
        Return DataAccess.ControlTypeName
    End Function

    ''' <summary>
    ''' Same WHERE as BuildFilterClause but selects only Preventivo; Preview uses it to build the
    ''' header row filter.
    ''' </summary>
    Public Function BuildAlternateFilterClause() As String
        DataAccess.ControlTypeName = "Select t_doc.now_idtes as Preventivo From " & DataAccess.ExportFolderName & _
             "TabNeviOrd AS t_doc Inner JOIN TabNeviOrdTab_1 AS t_qta ON t_doc.now_idtes = t_qta.now_idtes Where t_doc.now_stato in ( " & StatusCheckedComboBox.EditValue & _
             ") And t_doc.now_data >= " & AppHelper.FormatQuotedDate(StartDateEdit.Text) & " And t_doc.now_data <= " & AppHelper.FormatQuotedDate(EndDateEdit.Text) & " " & _
             IIf(PickerButton.TabIndex = 0, String.Empty, " And t_doc.now_tag In (" & PickerButton.Tag & ")") & _
             " Order by now_opn "
        Return DataAccess.ControlTypeName
    End Function

    Private Sub PreviewButton_Click(sender As Object, e As EventArgs) Handles PreviewButton.Click
        Try
            Cursor = Cursors.WaitCursor
            ' An empty EditValue means no status is checked; Exit Sub still runs Finally, so the
            ' cursor is restored.
            If StatusCheckedComboBox.EditValue.ToString.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Attenzione, impossibile continuare. Non ci sono stati selezionati." & vbNewLine & "Procedura interrotta."), TranslationModule.Translate("Controllo Permessi"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            Dim ds As New DataSet
            Dim ccdocum_r As XtraReport
            Dim cpdocumAHVP_V As ListingReport6
            Dim odaCli As SqlClient.SqlDataAdapter
            Dim odaClo As OleDb.OleDbDataAdapter
            Dim dt As New DataTable

            ' IsDirty picks SqlClient with DataAccess.ConnectionString, otherwise OleDb with
            ' DataAccess2. Each adapter is reused by swapping CommandText, so both tables come
            ' from the same connection string.
            If DataAccess.IsDirty Then

                odaCli = New SqlClient.SqlDataAdapter(BuildHeaderQuery(), DataAccess.ConnectionString)
                ds = New DataSet

                odaCli.Fill(ds, "MYSOURCE")

                odaCli.SelectCommand.CommandText = BuildFilterClause()
                odaCli.Fill(ds, "MYCLIENTE")

            Else

                DataAccess2.EnsureOpen(DataAccess2.SharedConnection)
                odaClo = New OleDb.OleDbDataAdapter(BuildHeaderQuery(), DataAccess2.ConnectionString)
                ds = New DataSet

                odaClo.Fill(ds, "MYSOURCE")

                odaClo.SelectCommand.CommandText = BuildFilterClause()
                odaClo.Fill(ds, "MYCLIENTE")

            End If

            ' Copy yields a table with no owning DataSet, which Tables.Add requires.
            ds.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), "TabDatDef").Copy) 'tabella base aggiunta per datasource
            ' Parent MYSOURCE and child MYCLIENTE are linked on Preventivo under the name
            ' MYRELAZIONE.
            ds = DataAccess2.AddRelation(ds, ds.Tables("MYSOURCE"), ds.Tables("MYCLIENTE"), "Preventivo", "Preventivo", False, "MYRELAZIONE")

            ' With DateFilterCheck unchecked, header rows are narrowed to the Preventivo values
            ' matching status, date and tag. If none match, listArt is empty, no filter is set,
            ' and every header row shows.
            If Not DateFilterCheck.Checked Then
                dt = DataAccess2.FillDataTable(BuildAlternateFilterClause(), "MYFILTRO")
                Dim listArt As String = DataAccess2.JoinColumnValues(dt, "Preventivo")
                If listArt.Length > 0 Then
                    ' listArt is appended directly after "in", so it must already be a complete
                    ' parenthesised list.
                    ds.Tables("MYSOURCE").DefaultView.RowFilter = "Preventivo in " & listArt
                End If
            End If

            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "age" Then
                ' The layout path comes from TextFilterEdit; if loading returns Nothing, nothing
                ' is shown and nothing is logged.
                ccdocum_r = GridHelper.LoadReportLayout(TextFilterEdit.Text, False)
                If Not ccdocum_r Is Nothing Then

                    ccdocum_r.Parameters("DataDa").Value = StartDateEdit.EditValue
                    ccdocum_r.Parameters("DataA").Value = EndDateEdit.EditValue
                    ccdocum_r.DataSource = ds
                    ' Tables(0) is MYSOURCE because it was filled first.
                    ccdocum_r.DataMember = ds.Tables(0).TableName

                    TranslationModule.TranslateReport(ccdocum_r)

                    ccdocum_r.ShowPreview()
                    ' Log entry 11 is written only after a preview has been shown.
                    MainMenuHelper.WriteLog(11, TranslationModule.Translate("Riepilogo Ordini Produzione tra le Date"))

                End If
            Else
                cpdocumAHVP_V = New ListingReport6

                cpdocumAHVP_V.Parameters("DataDa").Value = StartDateEdit.EditValue
                cpdocumAHVP_V.Parameters("DataA").Value = EndDateEdit.EditValue
                cpdocumAHVP_V.DataSource = ds
                ' Same binding as the layout branch: the header table is the main member, and
                ' MYCLIENTE and TabDatDef are reachable through the DataSet.
                cpdocumAHVP_V.DataMember = ds.Tables(0).TableName

                TranslationModule.TranslateReport(cpdocumAHVP_V)

                cpdocumAHVP_V.ShowPreview()
                MainMenuHelper.WriteLog(11, TranslationModule.Translate("Riepilogo Ordini Produzione tra le Date"))

            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Controllo Permessi"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Reset: dates return to the database min/max, even when the caller supplied editors, every
    ''' status is rechecked, and the picker state is restored exactly as in Load.
    ''' </summary>
    Private Sub SelectButton_Click(sender As Object, e As EventArgs) Handles SelectButton.Click
        ApplyStartDateLimit()
        ApplyEndDateLimit()
        StatusCheckedComboBox.CheckAll()

        If customTag.Length > 0 Then
            PickerButton.Tag = customTag
            PickerButton.TabIndex = 1 'Per ora lo uso come flag per mandare avanti o meno il recordset.
            PickerButton.Text = String.Format("Indicato Intestazione", TranslationModule.Translate("Indicato Intestazione"))
        Else
            DataAccess.ControlTypeName = "select mag_art as Cliente from TabMag Where (mag_wco > 0 Or Mag_wha > 0)"
            PickerButton.Text = String.Format("Indicato Intestazione" & vbCrLf & "(In base al tag definito in {1} oppure il Cliente Finale associato al preventivo)", TranslationModule.Translate("Indicato Intestazione"), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))
            PickerButton.Tag = String.Empty
            PickerButton.TabIndex = 0
        End If

    End Sub

    Private Sub TextFilterBrowseButton_Click(sender As Object, e As EventArgs) Handles TextFilterBrowseButton.Click
        ' The current path is passed as the starting value, and only .repx files are offered.
        TextFilterEdit.Text = AppHelper.BrowseForFilteredFile("Seleziona Report", TextFilterEdit.Text, False, "Report (*.repx)|*.repx", String.Empty)
    End Sub

    Private Sub PickerButton_Click(sender As Object, e As EventArgs) Handles PickerButton.Click
        ' The button itself is handed to SelectionForm3 with a translated title; the dialog is
        ' owned by this form, shown modally, and disposed after it closes.
        Dim aForm As SelectionForm3 = New SelectionForm3(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, PickerButton, TranslationModule.Translate("Indicato Intestazione"), Nothing)
        Me.AddOwnedForm(aForm)
        aForm.ShowDialog()
        aForm.Dispose()

    End Sub
End Class
