' Collects a date range, a checked list of ID_RFL entries and two optional ID filters, then builds
' one SQL query over the sales views and either previews it as a report or opens it in a grid
' form. Load fills the controls from date editors passed by the caller, from stored settings or
' from database scalars. The selector buttons keep their chosen IDs in Tag and use TabIndex as a
' flag: 0 means no filter and 1 means filter by Tag. getSelectQuery reads these controls directly,
' so both output buttons check the flags before building the query. Each database call first
' stores its key in the shared DataAccess.ControlTypeName, and every later call overwrites it.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class DateRangeReportForm8
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Holds an ID list given by the caller. When it is not empty, Load and Reset put it in
    ''' SelectionButton.Tag and turn that filter on.
    ''' </summary>
    Private formular As String
    Dim CsearchDateFrom As DateEdit
    Dim CsearchDateTo As DateEdit
    Dim nrCriterii As Integer
    Private lstCriterii As List(Of String) = New List(Of String)
#Region "Metoda Initializare Formular"

    ''' <summary>
    ''' All arguments are optional. Date editors left as Nothing make Load fall back to the
    ''' database-derived defaults instead of copying their values.
    ''' </summary>
    Sub New(Optional formularQuery As String = "", Optional CsearchDateFrom As DateEdit = Nothing, Optional CsearchDateTo As DateEdit = Nothing)
        MyBase.New()
        InitializeComponent()
        formular = formularQuery
        Me.CsearchDateFrom = CsearchDateFrom
        Me.CsearchDateTo = CsearchDateTo
    End Sub
#End Region

#Region "Actualizare Data Pana la"

    Public Sub SetToDateDefault()
        Try
            ' Uses 2020-01-01 as a lower bound. The database value replaces it only when it is
            ' later, so the result is never earlier than this date.
            Dim di As Object = CDate("2020-1-1")
            DataAccess.ControlTypeName = "SEL_DATA_MINIMA"
            Dim adt1 = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            ' An empty database result comes back as DBNull and leaves the bound in place. For
            ' example, a result of 2023-05-10 becomes the To date, while 2018-03-01 is ignored.
            If adt1 IsNot DBNull.Value Then
                If (adt1 > di) Then
                    di = adt1
                End If
            End If
            ' The colour shows where the value came from: AliceBlue means the fixed fallback date,
            ' Azure means a value read from the database.
            If di = CDate("2020-1-1") Then
                ToDate.BackColor = Color.AliceBlue
            Else
                ToDate.BackColor = Color.Azure
            End If
            ToDate.EditValue = di
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
#End Region

#Region "Actualizare Data De la"

    Public Sub SetFromDateDefault()
        Try
            ' Uses 2019-12-31 as an upper bound. The database value replaces it only when it is
            ' earlier, so 2019-03-01 would be taken and 2021-06-01 ignored.
            Dim di As Object = CDate("2019-12-31")
            DataAccess.ControlTypeName = "SEL_DATA_MAXIMA"
            Dim adt1 = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If adt1 IsNot DBNull.Value Then
                If (adt1 < di) Then
                    di = adt1
                End If
            End If
            If adt1 IsNot DBNull.Value Then
                If (adt1 < di) Then
                    di = adt1
                End If
            End If
            ' Uses the same colour rule as the To date: AliceBlue for the fallback value, Azure
            ' for a value from the database.
            If di = CDate("2019-12-31") Then
                FromDate.BackColor = Color.AliceBlue
            Else
                FromDate.BackColor = Color.Azure
            End If
            FromDate.EditValue = di
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
#End Region

#Region "Incarcare Formular"
    Private Sub DateRangeReportForm8_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            'verificare acces formular
            If MainMenuHelper.IsFeatureAllowed(112, "ADM_vanz_retrieveExport") = False Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("msM00") & CStr(112) & "msM033" & AppHelper.AppInfo, TranslationModule.Translate("aAt00000"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Close()
            End If

            ' Dates passed from the calling form take priority. Only a missing editor triggers the
            ' database lookup, and each date is decided on its own.
            If CsearchDateFrom IsNot Nothing Then
                FromDate.EditValue = CsearchDateFrom.EditValue
            Else
                SetFromDateDefault()
            End If

            If CsearchDateTo IsNot Nothing Then
                ToDate.EditValue = CsearchDateTo.EditValue
            Else
                SetToDateDefault()
            End If
            Dim values As String = String.Empty
            ' The stored selection is a semicolon list and is turned into a comma list so it fits
            ' an SQL IN clause. For example, 3;7;9 becomes WHERE ID_RFL IN (3,7,9). The And
            ' operator evaluates both settings reads.
            If DataAccess.SettingsKey.GetValue("multiselectie_activare", False) And DataAccess.SettingsKey.GetValue("multiselectie_select", String.Empty).ToString.Length > 0 Then
                values = DataAccess.SettingsKey.GetValue("multiselectie_select", String.Empty).ToString.Replace(";"c, ","c)
            End If
            ' The Tag keeps the query text that feeds the checked list, with ID_RFL as the value
            ' and NUME_RFL as the shown text.
            ItemsComboBox.Tag = "ToateValorile" & IIf(values.Length > 0, " WHERE ID_RFL IN (" & values & ")", String.Empty) & " ORDER BY NUME_RFL"
            GridHelper.BindCheckedComboBoxToQuery(ItemsComboBox, CStr(ItemsComboBox.Tag), "ID_RFL", "NUME_RFL")
            DataAccess.ControlTypeName = "Depozite"
            ' Preselects the value string returned for the Depozite key. RefreshEditValue then
            ' updates the shown text and raises the count update in
            ' ItemsComboBox_EditValueChanged.
            ItemsComboBox.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, "NUME_RFL", False)
            ItemsComboBox.RefreshEditValue()

            ' A caller-supplied list turns the SelectionButton filter on with TabIndex 1.
            ' Otherwise the filter stays off with TabIndex 0, and the caption shows the count
            ' returned for ID_LG.
            If formular.Length > 0 Then
                SelectionButton.Tag = formular
                SelectionButton.TabIndex = 1
                SelectionButton.Text = String.Format(TranslationModule.Translate("asM00168"), TranslationModule.Translate("Toti"))
            Else
                DataAccess.ControlTypeName = "ID_LG"
                SelectionButton.Text = String.Format(TranslationModule.Translate("asM00167"), TranslationModule.Translate("Toti"), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))
                SelectionButton.Tag = String.Empty
                SelectionButton.TabIndex = 0
            End If

            ' The key combines a fixed prefix with DataAccess.AppDataFolderName. The returned
            ' count appears in the caption, and TabIndex 0 leaves the ID_DVZ filter off.
            DataAccess.ControlTypeName = "ID_DVZ = " & DataAccess.AppDataFolderName
            SimpleButton6.Text = TranslationModule.Translate("Toti") & " (" & DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName) & ")"
            SimpleButton6.Tag = String.Empty
            SimpleButton6.TabIndex = 0
            ' The custom report path and its FilterGroup are shown only when both of these values
            ' match. In every other case the built-in report is used.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "BD" Then
                FirmaPV.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "Filtru_dupa_Afirmatii")
            Else
                FilterGroup.Visible = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally
            ' Runs whether setup succeeded or threw, so the form is translated even after an
            ' alert.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

#End Region

#Region "Butonul de Preview Report"
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PrintButton.Click
        Try
            Cursor = Cursors.WaitCursor
            ' An active filter (TabIndex 1) with an empty Tag would produce an empty IN list, so
            ' the user is warned instead. Return still passes through Finally, which resets the
            ' cursor.
            If SelectionButton.Tag.ToString.Length = 0 And SelectionButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate("asM00169"), TranslationModule.Translate("aAt00000"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
            If SimpleButton6.Tag.Length = 0 And SimpleButton6.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate("aAt00061"), TranslationModule.Translate("aAt00000"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            Dim selectQuery As New DataTable
            ' The query is built fresh from the current control values on each click.
            selectQuery = DataAccess2.FillDataTable(getSelectQuery(), "VenzariPeriodice")

            Dim dsPreview As New DataSet
            ' Both tables are copied because a DataTable can belong to only one DataSet, and a
            ' copy belongs to none. The second table holds the settings summary shown with the
            ' report.
            dsPreview.Tables.Add(selectQuery.Copy)
            dsPreview.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), "Linii_Identificare").Copy)

            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "BD" Then
                ' Loads the layout file whose path is in FirmaPV. When it returns Nothing, no
                ' preview is shown and nothing is logged.
                Dim report As XtraReport = GridHelper.LoadReportLayout(FirmaPV.Text, False)
                If report IsNot Nothing Then

                    ' The layout is expected to define the P_datade and P_datape parameters, which
                    ' receive the raw editor values.
                    report.Parameters("P_datade").Value = FromDate.EditValue
                    report.Parameters("P_datape").Value = ToDate.EditValue

                    report.DataSource = dsPreview
                    ' Binds the report to the first table, which holds the sales rows. The summary
                    ' table stays reachable through the DataSet.
                    report.DataMember = dsPreview.Tables(0).TableName
                    TranslationModule.TranslateReport(report)
                    report.ShowPreview()
                    MainMenuHelper.WriteLog(11, TranslationModule.Translate("ams00019"))
                End If
            Else
                ' This built-in report gets the same parameters, data binding, translation and log
                ' entry as the custom layout.
                Dim report As GroupedSalesReport2 = New GroupedSalesReport2
                report.Parameters("P_datade").Value = FromDate.EditValue
                report.Parameters("P_datape").Value = ToDate.EditValue
                report.DataSource = dsPreview
                report.DataMember = dsPreview.Tables(0).TableName
                TranslationModule.TranslateReport(report)
                report.ShowPreview()
                MainMenuHelper.WriteLog(11, TranslationModule.Translate("ams00019"))
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("aAt00000"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Both branches build the same SELECT and differ only in the source view: V_VANZARI_DISTINCT
    ''' when DataAccess.IsDirty is set, V_VANZARI otherwise. BETWEEN includes both end dates, and
    ''' rows come back sorted by year and then week.
    ''' </summary>
    Private Function getSelectQuery() As String
        If DataAccess.IsDirty Then
            Return "SELECT " & MainMenuHelper.BuildDisplayText("A.DENUMIRE", "DENUMIRE", MainMenuHelper.PrimaryDisplayEnabled, String.Empty) & ", " & MainMenuHelper.BuildDisplayText("G.DENUMIRE", "GRUPA", MainMenuHelper.FeatureSevenEnabled, String.Empty) &
                   ", S.COD_ART, S.NUME_RFL, S.SAPTAMANA, S.AN, S.CANTITATE, S.VALOARE, S.NR_DOC FROM V_VANZARI_DISTINCT S LEFT JOIN ARTICOLE A ON A.COD_ART = S.COD_ART LEFT JOIN GRUPE G ON G.ID_GRUPA = A.ID_GRUPA WHERE (S.DATA BETWEEN " & AppHelper.FormatQuotedDate(FromDate.Text) &
                   " AND " & AppHelper.FormatQuotedDate(ToDate.Text) & ")" &
                   IIf(SelectionButton.TabIndex = 0, String.Empty, " AND S.ID_LG IN (" & SelectionButton.Tag & ")") &
                   " AND S.ID_RFL IN (" & ItemsComboBox.EditValue & ")" &
                   IIf(SimpleButton6.TabIndex = 0, " AND 1 = 1", " AND S.ID_DVZ IN (" & SimpleButton6.Tag & ")") &
                   " ORDER BY S.AN, S.SAPTAMANA"
        Else
            Return "SELECT " & MainMenuHelper.BuildDisplayText("A.DENUMIRE", "DENUMIRE", MainMenuHelper.PrimaryDisplayEnabled, String.Empty) & ", " & MainMenuHelper.BuildDisplayText("G.DENUMIRE", "GRUPA", MainMenuHelper.FeatureSevenEnabled, String.Empty) &
                   ", S.COD_ART, S.NUME_RFL, S.SAPTAMANA, S.AN, S.CANTITATE, S.VALOARE, S.NR_DOC FROM V_VANZARI S LEFT JOIN ARTICOLE A ON A.COD_ART = S.COD_ART LEFT JOIN GRUPE G ON G.ID_GRUPA = A.ID_GRUPA WHERE (S.DATA BETWEEN " & AppHelper.FormatQuotedDate(FromDate.Text) &
                   " AND " & AppHelper.FormatQuotedDate(ToDate.Text) & ")" &
                   IIf(SelectionButton.TabIndex = 0, String.Empty, " AND S.ID_LG IN (" & SelectionButton.Tag & ")") &
                   " AND S.ID_RFL IN (" & ItemsComboBox.EditValue & ")" &
                   IIf(SimpleButton6.TabIndex = 0, " AND 1 = 1", " AND S.ID_DVZ IN (" & SimpleButton6.Tag & ")") &
                   " ORDER BY S.AN, S.SAPTAMANA"
        End If
    End Function
#End Region

#Region "Butonul de Afisare Grila"
    Private Sub DesignerButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DesignerButton.Click
        Try
            Cursor = Cursors.WaitCursor
            ' Uses the same filter checks as the preview button, so the grid never receives a
            ' query with an empty active IN list.
            If SelectionButton.Tag.ToString.Length = 0 And SelectionButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate("asM00169"), TranslationModule.Translate("aAt00000"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
            If SimpleButton6.Tag.Length = 0 And SimpleButton6.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate("aAt00061"), TranslationModule.Translate("aAt00000"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            ' keyText0 and keyText1 are parallel lists in which each column name and its caption
            ' share an index. keyText2 lists the numeric columns CANTITATE, VALOARE and NR_DOC.
            Dim keyText0 As List(Of String) = New List(Of String)
            Dim keyText1 As List(Of String) = New List(Of String)
            Dim keyText2 As List(Of String) = New List(Of String)

            keyText0.Add("COD_ART") : keyText1.Add("Cod Articol")
            keyText0.Add("DENUMIRE") : keyText1.Add("Denumire")
            keyText0.Add("GRUPA") : keyText1.Add("Grupa")
            keyText0.Add("NUME_RFL") : keyText1.Add("Depozit")
            keyText0.Add("SAPTAMANA") : keyText1.Add("Saptamana")
            keyText0.Add("AN") : keyText1.Add("An")
            keyText0.Add("CANTITATE") : keyText1.Add("Cantitate")
            keyText0.Add("VALOARE") : keyText1.Add("Valoare")
            keyText0.Add("NR_DOC") : keyText1.Add("Nr. Documente")

            keyText2.Add("CANTITATE") : keyText2.Add("VALOARE") : keyText2.Add("NR_DOC")

            ' A new grid is built only when ActivateOwnedForm returns False for the N0001 key. The
            ' query travels through the shared ControlTypeName into a 1024 by 728 GridForm8 owned
            ' by this form.
            If Not FormLauncher.ActivateOwnedForm(Me, "N0001") Then
                DataAccess.ControlTypeName = getSelectQuery()
                Dim form As GridForm8 = New GridForm8(DataAccess.ControlTypeName, TranslationModule.Translate("L0093"), 1024, 728, String.Empty, String.Empty,
                                   True, True, True, True, True, True, True, True, True, True,
                                   keyText0, keyText1, keyText2, Nothing, Nothing)
                AddOwnedForm(form)
                form.Show()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("aAt00000"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor = Cursors.Arrow
        End Try
    End Sub
#End Region

#Region "Butonul Reset Selectii"
    ''' <summary>
    ''' Restores the database-derived dates even when the form was opened with date editors, then
    ''' resets the list and both filters the same way Load does.
    ''' </summary>
    Private Sub ResetButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ResetButton.Click
        Try
            SetFromDateDefault()
            SetToDateDefault()

            DataAccess.ControlTypeName = "Depozite"
            ItemsComboBox.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, "NUME_RFL", False)
            ItemsComboBox.RefreshEditValue()

            DataAccess.ControlTypeName = "ID_DVZ = " & DataAccess.AppDataFolderName
            SimpleButton6.Text = TranslationModule.Translate("Toti") & " (" & DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName) & ")"
            SimpleButton6.Tag = String.Empty
            SimpleButton6.TabIndex = 0

            If formular.Length > 0 Then
                SelectionButton.Tag = formular
                SelectionButton.TabIndex = 1
                SelectionButton.Text = String.Format(TranslationModule.Translate("asM00168"), TranslationModule.Translate("Toti"))
            Else
                DataAccess.ControlTypeName = "ID_LG"
                SelectionButton.Text = String.Format(TranslationModule.Translate("asM00167"), TranslationModule.Translate("Toti"), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))
                SelectionButton.Tag = String.Empty
                SelectionButton.TabIndex = 0
            End If
        Catch
        End Try

    End Sub
#End Region

#Region "Actualizare Numar Articole Selectate"

    Private Sub ItemsComboBox_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ItemsComboBox.EditValueChanged
        Try
            Dim nr As Short
            ' Counts the selected entries by splitting on commas. For example, 3,7,9 gives 3 and
            ' an empty value gives 0.
            If ItemsComboBox.EditValue = String.Empty Then
                nr = 0
            Else
                nr = ItemsComboBox.EditValue.ToString.Split(","c).Length
            End If
            SelectionCountLabel.Text = TranslationModule.Translate("Nr. Articole Selectate") & " (" & nr.ToString & ")"
        Catch : End Try
    End Sub
#End Region

    Private Sub SelectionButton_Click(sender As Object, e As EventArgs) Handles SelectionButton.Click
        ' The dialog receives SelectionButton itself together with the translated Toti label.
        ' PrintButton and getSelectQuery later read that button's Tag and TabIndex.
        Dim selectorAfirmBD As New SelectionForm3(String.Empty, 1024, 728, String.Empty, Nothing,
                                      String.Empty,
                                      True, True, True, True, True, True,
                                      True, True, True, SelectionButton, TranslationModule.Translate("Toti"), Nothing)
        AddOwnedForm(selectorAfirmBD)
        selectorAfirmBD.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here.
        selectorAfirmBD.Dispose()
    End Sub

    Private Sub FilterButton_Click(sender As Object, e As EventArgs) Handles FilterButton.Click
        ' Stores the chosen repx layout path in FirmaPV, which PrintButton loads when the custom
        ' report path is active.
        FirmaPV.Text = AppHelper.BrowseForFilteredFile("Selectare raport", FirmaPV.Text, False, "Raport (*.repx)|*.repx", String.Empty)
    End Sub

    Private Sub SimpleButton6_Click(sender As Object, e As EventArgs) Handles SimpleButton6.Click
        ' Works like the SelectionButton selector, but passes SimpleButton6 and an untranslated
        ' Toti label. SimpleButton6 then supplies the ID_DVZ filter.
        Dim selectorPagini As New PageSelectorForm(String.Empty, 1024, 728, String.Empty, Nothing,
                                      String.Empty,
                                      True, True, True, True, True, True,
                                      True, True, True, SimpleButton6, "Toti")
        AddOwnedForm(selectorPagini)
        selectorPagini.ShowDialog()
        ' Disposes the dialog for the same reason as the other selector: a form shown with
        ' ShowDialog stays undisposed after it closes.
        selectorPagini.Dispose()
    End Sub
End Class
