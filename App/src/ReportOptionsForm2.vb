' Lets the user choose a date range and a set of devices, then either previews a report or opens a
' grid viewer over the matching rows. On load it checks a feature permission, fills defaults
' through ResetButton_Click and decides whether a custom report layout path is offered.
' BuildReportQuery turns the date edits and checked items into a condition string.
' PrintButton_Click sends that string to DataAccess2.FillDataTable, while ViewButton_Click stores
' it in DataAccess.BaseUrl before opening GridForm8. The Tag and TabIndex of PickFilterButton are
' shared state: ResetButton_Click sets them to empty and 0, and both output buttons read them to
' decide whether to stop or to add an id filter.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class ReportOptionsForm2

    Private Sub ReportOptionsForm2_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' The splash screen is closed before the message box so the box is not hidden behind
            ' it.
            If Not MainMenuHelper.IsFeatureAllowed(115, "Informes de consumo detallado") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Su licencia no le permite el acceso al mÓdulo ") & 115 & " para el cliente " & AppHelper.AppInfo, TranslationModule.Translate("Advertencia"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            'Seteamos un rango de fechas por defecto
            Call ResetButton_Click(Nothing, Nothing)
            'Obtenemos el path por defecto para guardar
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.ActiveFilter(5)) = "" Then
                ' A custom layout path, built from the user name and a temp segment, is offered
                ' only when SentinelValue matches and ActiveFilter(5) is empty. PrintButton_Click
                ' repeats this same test to choose between that layout and DetailedSalesReport.
                Me.SearchTextEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "temp")
            Else
                ' Otherwise the path controls are hidden and printing always uses the built-in
                ' report class.
                Me.ButtonGroup.Visible = False
            End If
        Catch ex As Exception
            ' Load errors are shown as a timed alert for 10000 ms (ten seconds) rather than a
            ' modal box.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally so captions are translated even when loading failed part way.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Reads three combos through TraerFecha and rejects two combinations with a warning. It then
    ''' builds a chain of "fechor in(select fechor ...)" clauses joined by " and ". Each clause ends
    ''' in invertido=True or invertido=False depending on its own CheckEdit. Every rejection and
    ''' every exception returns an empty string, so a caller cannot tell them apart.
    ''' </summary>
    Private Function BuildPreviousRangeFilter() As String
        Try

            Dim hg, grupo, filtro As String
            Dim equipos As String = String.Empty
            hg = String.Empty
            grupo = String.Empty
            'Obtenemos los valores del equipos y el grupo que haya seleccionado el usuario
            equipos = TraerFecha(Me.ReportTypeComboBox)
            hg = TraerFecha(Me.CategoryComboBox)
            grupo = TraerFecha(Me.StatusComboBox)
            'Comprobamos que ha seleccionado equipos o selecciona un grupo, si no selecciono ninguno de los dos o selecciono solo un grupo salimos del metodo
            If (hg.Length > 0 Or grupo.Length > 0) And equipos.Length = 0 Then
                ' Reached when hg or grupo has a value but equipos is empty, for example when only
                ' the category combo is set.
                XtraMessageBox.Show(TranslationModule.Translate("Seleccione un equipo o en exclusiva un grupo"), TranslationModule.Translate("Advertencia"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return String.Empty
            End If
            'Si el usuario selecciono un grupo y no un equipo salimos del metodo
            If grupo.Length > 0 And hg.Length = 0 Then
                ' Reached when grupo has a value but hg is empty, so a status value requires a
                ' category value as well.
                XtraMessageBox.Show(TranslationModule.Translate("Seleccione un equipo o en exclusiva un grupo"), TranslationModule.Translate("Advertencia"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return String.Empty
            End If
            'Creamos el inicio del filtro
            If equipos.Length > 0 Then
                ' The equipos clause always comes first, and the other clauses are appended to it.
                ' With OptionOneCheck checked, the clause ends in " and invertido=True)".
                filtro = " fechor in(select fechor from chivatos where id in(" & equipos & IIf(Me.OptionOneCheck.Checked, " and invertido=True)", " and invertido=False)")
            Else
                Return String.Empty
            End If
            'Agregamos los demas filtros
            If hg.Length > 0 Then filtro += " and fechor in(select fechor from grupos_" & hg & IIf(Me.OptionTwoCheck.Checked, " and invertido=True)", " and invertido=False)")
            ' Both optional clauses use the grupos_ prefix, so hg and grupo each act as a
            ' table-name suffix. Each clause is added only when its value is non-empty.
            If grupo.Length > 0 Then filtro += " and fechor in(select fechor from grupos_" & grupo & IIf(Me.OptionThreeCheck.Checked, " and invertido=True)", " and invertido=False)")
            Return filtro
        Catch
            ' Any failure yields the same empty result as a validation stop.
            Return String.Empty
        End Try

    End Function
    ''<summary>
    ''Retornamos la fecha dependiendo de como este en el combo de fechas previas
    ''</summary> 
    Private Function TraerFecha(combo As ComboBoxEdit) As String
        ' Matches against translated captions, so the combo items must have been added through
        ' TranslationModule.Translate for any branch to match.
        Dim var As Object = combo.EditValue
        If var = TranslationModule.Translate("----------") Then
            ' The returned strings are date expressions that callers insert verbatim into query
            ' text. The dashes placeholder gives "Null" rather than an empty string, so a Length
            ' test counts it as a selection.
            Return "Null"
        ElseIf var = TranslationModule.Translate("Hoy") Then
            Return "Date()"
        ElseIf var = TranslationModule.Translate("Ayer") Then
            Return "DateAdd(""d"",-1,Date())"
        ElseIf var = TranslationModule.Translate("Esta semana") Then
            Return "DateAdd(""ww"",0,Date())"
        ElseIf var = TranslationModule.Translate("Semana pasada") Then
            Return "DateAdd(""ww"",-1,Date())"
        ElseIf var = TranslationModule.Translate("El mes pasado") Then
            Return "DateAdd(""m"",-1,Date())"
        ElseIf var = TranslationModule.Translate("El año pasado") Then
            Return "DateAdd(""yyyy"",-1,Date())"
        ElseIf var = TranslationModule.Translate("Este mes") Then
            Return "DateAdd(""yyyy"",Month(Date())-1,Date())"
        ElseIf var = TranslationModule.Translate("Este trimestre") Then
            Return "DateAdd(""yyyy"",Year(Date())-1900,Date())"
        Else
            ' Any value that matches no caption returns empty, which callers treat as no
            ' selection.
            Return String.Empty
        End If
    End Function
    ''' <summary>
    ''' All three checkboxes share UpdateInvertCaption, and their Checked state chooses
    ''' invertido=True or False in BuildPreviousRangeFilter.
    ''' </summary>
    Private Sub Check1_CheckedChanged(sender As Object, e As EventArgs) Handles OptionOneCheck.CheckedChanged
        UpdateInvertCaption(Me.OptionOneCheck)
    End Sub
    Private Sub Check2_CheckedChanged(sender As Object, e As EventArgs) Handles OptionTwoCheck.CheckedChanged
        UpdateInvertCaption(Me.OptionTwoCheck)
    End Sub
    Private Sub Check3_CheckedChanged(sender As Object, e As EventArgs) Handles OptionThreeCheck.CheckedChanged
        UpdateInvertCaption(Me.OptionThreeCheck)
    End Sub
    ''' <summary>
    ''' Shows the inversion state in the checkbox's own caption, and re-translates the caption on
    ''' every change.
    ''' </summary>
    Private Sub UpdateInvertCaption(check As CheckEdit)
        If check.Checked Then
            check.Text = TranslationModule.Translate("InversiÓn activa")
        Else
            check.Text = TranslationModule.Translate("Invertir")
        End If
    End Sub
    Private Sub PickFilterButton_Click(sender As Object, e As EventArgs) Handles PickFilterButton.Click
        ' The button itself is passed to SelectionForm3. PrintButton_Click and ViewButton_Click
        ' later read the button's Tag and TabIndex.
        Dim pol As New SelectionForm3("", 1024, 728, "", Nothing, "", True, True, True, True, True, True, True, True, True, Me.PickFilterButton, TranslationModule.Translate("Equipo"), Nothing)
        ' As an owned form the dialog stays above this form, and ShowDialog blocks until it
        ' closes.
        Me.AddOwnedForm(pol) : pol.ShowDialog()
    End Sub
    ''<summary>
    ''Retornamos la consulta del informe con el filtro de fechas
    ''</summary>
    Private Function BuildReportQuery() As String
        ' The BuildDisplayText results are concatenated ahead of the date condition. For example,
        ' dates 06/01/2019 and 30/07/2020 with items "3,7" end in "(fecha>=<quoted from> and
        ' fecha<=<quoted to>) and id in(3,7)". Empty items drop the id clause.
        ' ItemsCheckedComboBox.EditValue must not be Nothing, because ToString is called on it.
        Return "" & MainMenuHelper.BuildDisplayText("Date()", "", MainMenuHelper.FeatureOneEnabled, String.Empty) &
            "" & MainMenuHelper.BuildDisplayText("DateAdd(""d"",-1,Date())", "", MainMenuHelper.FeatureSevenEnabled, String.Empty) &
            "" & MainMenuHelper.BuildDisplayText("DateAdd(""yyyy"",-1,Date())", "", MainMenuHelper.FeatureFourEnabled, String.Empty) &
            "" & MainMenuHelper.BuildDisplayText("DateAdd(""yyyy"",Month(Date())-1,Date())", "", MainMenuHelper.FeatureFourEnabled, String.Empty) &
            "" & MainMenuHelper.BuildDisplayText("", "", MainMenuHelper.FeatureFourEnabled, String.Empty) &
            "" & MainMenuHelper.BuildDisplayText("", "", MainMenuHelper.FeatureEightEnabled, String.Empty) &
            "" & MainMenuHelper.BuildDisplayText("", "", MainMenuHelper.FeatureSixEnabled, String.Empty) &
            "" & MainMenuHelper.BuildDisplayText("", "", MainMenuHelper.FeatureEightEnabled, String.Empty) &
            "" & MainMenuHelper.BuildDisplayText("", "", MainMenuHelper.FeatureNineEnabled, String.Empty) &
            "" & MainMenuHelper.BuildDisplayText("", "", MainMenuHelper.FeatureEightEnabled, String.Empty) &
            "" & MainMenuHelper.BuildDisplayText("", "", MainMenuHelper.FeatureFourEnabled, String.Empty) &
            "" & MainMenuHelper.BuildDisplayText("", "", MainMenuHelper.FeatureFourEnabled, String.Empty) &
            "" & MainMenuHelper.BuildDisplayText("DateAdd(""ww"",-1,Date())", "", MainMenuHelper.FeatureThreeEnabled, String.Empty) &
            "" & MainMenuHelper.BuildDisplayText("DateAdd(""m"",-1,Date())", "", MainMenuHelper.FeatureThreeEnabled, String.Empty) &
            "" & MainMenuHelper.BuildDisplayText("", "", MainMenuHelper.FeatureThreeEnabled, String.Empty) &
            "" & MainMenuHelper.BuildDisplayText("", "", MainMenuHelper.FeatureThreeEnabled, String.Empty) &
            "" & MainMenuHelper.BuildDisplayText("", "", MainMenuHelper.FeatureThreeEnabled, String.Empty) &
            "" & MainMenuHelper.BuildDisplayText("", "", MainMenuHelper.FeatureThreeEnabled, String.Empty) &
            "(fecha>=" & AppHelper.FormatQuotedDate(Me.FromDateEdit.Text) & " and fecha<=" & AppHelper.FormatQuotedDate(Me.ToDateEdit.Text) & ")" &
            IIf(Me.ItemsCheckedComboBox.EditValue.ToString.Length > 0, " and id in(" & Me.ItemsCheckedComboBox.EditValue.ToString & ")", String.Empty) & "" & ""
    End Function
    Private Sub PrintButton_Click(sender As Object, e As EventArgs) Handles PrintButton.Click
        Try
            ' The wait form is shown first, and the Finally block closes it on every path,
            ' including the early Exit Sub.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' The report is blocked only when Tag is empty and TabIndex is 1. After a reset
            ' TabIndex is 0, so the check passes.
            If Me.PickFilterButton.Tag.ToString.Length = 0 And Me.PickFilterButton.TabIndex = 1 Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Seleccione un equipo o grupo para generar el informe"), TranslationModule.Translate("Advertencia"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Dim ds As DataSet
            Dim t As New DataTable
            'Obtenemos los datos para el informe
            t = DataAccess2.FillDataTable(BuildReportQuery(), "ConsumosHorasDesgloseSQL")
            ds = New DataSet
            ' Copies are added because a DataTable owned by another DataSet cannot be added. Table
            ' 0 holds the query rows and table 1 holds the "rmmo" summary.
            ds.Tables.Add(t.Copy())
            ds.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary, "rmmo").Copy)
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.ActiveFilter(5)) = "" Then
                ' The layout is loaded from the path in SearchTextEdit. If the result is Nothing,
                ' no preview is shown and no log is written.
                Dim report As XtraReport = GridHelper.LoadReportLayout(Me.SearchTextEdit.Text, False)
                If report IsNot Nothing Then
                    ' The loaded layout must define the parameters fechaDesde and fechaHasta, or
                    ' this line throws into the outer Catch.
                    report.Parameters($"fechaDesde").Value = Me.FromDateEdit.EditValue : report.Parameters($"fechaHasta").Value = Me.ToDateEdit.EditValue
                    report.DataSource = ds : report.DataMember = ds.Tables(0).TableName
                    Try
                        ' When IncludeAllCheck is unchecked the detail band is hidden, leaving
                        ' only the other bands. Any error here, such as a layout without a detail
                        ' band, is ignored so the preview still opens.
                        If Not Me.IncludeAllCheck.Checked Then
                            Dim detail As DetailBand = New DetailBand()
                            detail = report.Report.Bands.GetBandByType(GetType(DetailBand))
                            detail.Visible = False
                        End If
                    Catch
                    End Try
                    ' A nonzero TabIndex means a selection was made. Tag is appended after
                    ' "where", and the ids are comma-joined, giving for example "[id] In(4,9)".
                    If Me.PickFilterButton.TabIndex <> 0 Then
                        report.FilterString = "[id] In(" & DataAccess2.ConcatenateColumn("select id from chivatos where " & Me.PickFilterButton.Tag, ",", False) & ")"
                    End If
                    TranslationModule.TranslateReport(report)
                    ' Display the report
                    report.ShowPreview()
                    ' The access log is written only after the preview has been shown.
                    MainMenuHelper.WriteLog(11, TranslationModule.Translate("Acceso a consumo detallado"))
                End If
            Else
                ' This branch matches the layout branch but never hides the detail band.
                Dim report As DetailedSalesReport = New DetailedSalesReport
                report.Parameters($"fechaDesde").Value = Me.FromDateEdit.EditValue : report.Parameters($"fechaHasta").Value = Me.ToDateEdit.EditValue
                report.DataSource = ds : report.DataMember = ds.Tables(0).TableName
                If Me.PickFilterButton.TabIndex <> 0 Then
                    report.FilterString = "[id] In(" & DataAccess2.ConcatenateColumn("select id from chivatos where " & Me.PickFilterButton.Tag, ",", False) & ")"
                End If
                TranslationModule.TranslateReport(report)
                report.ShowPreview()
                MainMenuHelper.WriteLog(11, TranslationModule.Translate("Acceso a consumo detallado"))
            End If
        Catch ex As Exception
            ' The splash is closed before the error box, and closing it again in Finally is
            ' harmless.
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Advertencia"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub ViewButton_Click(ByVal sender As Object, e As EventArgs) Handles ViewButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            ' This is the same guard as printing, but the cursor is restored by Finally rather
            ' than a splash being closed.
            If Me.PickFilterButton.Tag.ToString.Length = 0 And Me.PickFilterButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate("Seleccione un equipo o grupo para generar el informe"), TranslationModule.Translate("Advertencia"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                ' The query travels to GridForm8 through DataAccess.BaseUrl.
                DataAccess.BaseUrl = BuildReportQuery()
            End If
            Dim tablas As New List(Of String)
            ' The viewer receives a single table name.
            tablas.Add("Consumos")

            ' A new viewer is created only when no owned "Visor de tablas" form could be
            ' activated, which prevents duplicate viewers.
            If Not FormLauncher.ActivateOwnedForm(Me, "Visor de tablas") Then
                Dim sqlf As New GridForm8(DataAccess.BaseUrl, TranslationModule.Translate("Consumos detallados para los equipos seleccionados"), 1024, 728, "", "", True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, tablas,
                           Nothing, Nothing)
                Me.AddOwnedForm(sqlf) : sqlf.Show()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Advertencia"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try

    End Sub
    Private Sub DirectoriosCSV(sender As Object, e As EventArgs) Handles ClearButton.Click
        ' Replaces SearchTextEdit, starting from its current text. This is the path that
        ' PrintButton_Click loads as the layout.
        Me.SearchTextEdit.Text = AppHelper.BrowseForFilteredFile("Seleccionar directorio para volcar los datos", Me.SearchTextEdit.Text, False, "", String.Empty)
    End Sub
    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles ResetButton.Click
        ' Load calls this with Nothing arguments. Exceptions are swallowed, so any later steps are
        ' skipped silently.
        Try
            Dim h As String = String.Empty
            'Comprobamos si ha seleccionado un rango desde lista
            If DataAccess.RegistryStore.GetValue("EncenderRangoPrevioEquipos", False) And DataAccess.RegistryStore.GetValue("RangoPrevioEquipos", String.Empty).ToString.Length > 0 Then
                Dim rango As String = "RangoPrevioEquipos"
                ' Used only when the switch is on and the list is non-empty. Semicolons become
                ' commas, so "3;7" becomes "3,7" for the IN list.
                h = DataAccess.RegistryStore.GetValue(rango, String.Empty).ToString.Replace(";"c, ","c)
            End If
            ' For example, with h = "3,7" the Tag becomes "id in(Select id from chivatos where id
            ' in(3,7) and mostrar_ordenador=True)". With an empty h, only the mostrar_ordenador
            ' test remains.
            Me.ItemsCheckedComboBox.Tag = "id in(Select id from chivatos where " & IIf(h.Length > 0, "id in(" & h & ") and mostrar_ordenador=True", "mostrar_ordenador=True") & ")"
            'Llenamos el combo de chivatos
            Call GridHelper.BindCheckedComboBoxToQuery(Me.ItemsCheckedComboBox, CStr(Me.ItemsCheckedComboBox.Tag), "id", "marca")
            ' BaseUrl is set and then passed as the query to ConcatenateColumn, whose comma-joined
            ' result becomes the checked items.
            DataAccess.BaseUrl = "$USUARIO_CONTROL"
            Me.ItemsCheckedComboBox.EditValue = DataAccess2.ConcatenateColumn(DataAccess.BaseUrl, ",", False) : Me.ItemsCheckedComboBox.RefreshEditValue()
            Me.FromDateEdit.EditValue = DataAccess2.ExecuteScalarObject("06/01/2019")
            Me.ToDateEdit.EditValue = DataAccess2.ExecuteScalarObject("30/07/2020")
            ' The default is "Hoy", which TraerFecha maps to Date().
            Me.ReportTypeComboBox.EditValue = TranslationModule.Translate("Hoy")
            DataAccess.BaseUrl = "$USUARIO_DORSANOR_Reports_Ontime_System"
            ' The caption is the translated "Equipo" followed by the integer returned for the
            ' BaseUrl value just set.
            Me.PickFilterButton.Text = String.Format("{0} {1}", TranslationModule.Translate("Equipo"), DataAccess2.ExecuteScalarInt(DataAccess.BaseUrl))
            ' Clearing Tag and setting TabIndex to 0 makes Print and View neither stop nor add a
            ' FilterString until a selection changes them.
            Me.PickFilterButton.Tag = String.Empty : Me.PickFilterButton.TabIndex = 0
        Catch

        End Try
    End Sub
End Class
