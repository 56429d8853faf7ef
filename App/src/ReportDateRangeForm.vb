' ReportDateRangeForm collects a date range, an optional customer and agent, a set of checked
' columns and a sort field, then turns them into a report or a grid. Load fills the dates, either
' from editors passed by the caller or from database defaults, and checks feature permissions. It
' also sets the two picker buttons: TabIndex 1 with the value in Tag means a specific choice, and
' TabIndex 0 means all. CloseItems turns these settings into a filter string that GetTable splices
' into its query. GetTable then computes per-row amounts and returns a sorted copy of the result.
' PreviewButton places that table in a DataSet with related lookup tables and previews either a
' user-chosen layout or GroupedListReport4, while ExportButton opens the table in a GridForm8.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class ReportDateRangeForm
    Private cliente As String
    Private agente As String
    Private DataDB As DateEdit
    Private DataA As DateEdit
    Private RaggEsercizio As Integer
    Private FatturatoTotCli As Decimal
    ''' <summary>
    ''' All parameters are optional. A non-empty cli or isagente preselects the customer or agent in
    ''' Load, and the DateEdits supply initial dates.
    ''' </summary>
    Public Sub New(Optional cli As String = "", Optional Data_Da As DateEdit = Nothing, Optional Data_a As DateEdit = Nothing, Optional ByVal isagente As String = "")

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        cliente = cli
        ' The caller's editors are stored by reference, and their EditValue is read only when Load
        ' runs.
        DataDB = Data_Da
        DataA = Data_a
        agente = isagente
    End Sub
#Region "Funzioni cliente"



    ''' <summary>
    ''' Imposta il valore predefinito della data finale
    ''' </summary>
    Public Sub ApplyToDateDefault()
        Try
            ' Keeps the later of this fallback and the database scalar. A DBNull result leaves the
            ' fallback in place.
            Dim _DataA As Object = CDate("")
            DataAccess.BaseUrl = ""
            Dim dbdatab As Object = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            If dbdatab IsNot DBNull.Value Then
                ' Both operands are Object, so the comparison is late-bound and resolved at run
                ' time.
                If dbdatab > _DataA Then
                    _DataA = dbdatab
                End If
            End If
            ' AliceBlue marks that the fallback is still in use, and Azure marks that the database
            ' supplied a date.
            If _DataA = CDate("") Then
                ToDateEdit.BackColor = Color.AliceBlue
            Else
                ToDateEdit.BackColor = Color.Azure
            End If
            ' The empty Catch means any failure leaves the editor's previous value and colour
            ' untouched.
            ToDateEdit.EditValue = _DataA
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Imposta il valore predefinito della data iniziale
    ''' </summary>
    Public Sub ApplyFromDateDefault()
        Try
            ' This mirrors ApplyToDateDefault, but keeps the earlier of the two dates.
            Dim _DataDa As Object = CDate("")
            DataAccess.BaseUrl = ""
            Dim dbdatadba As Object = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            If dbdatadba IsNot DBNull.Value Then
                If dbdatadba < _DataDa Then
                    _DataDa = dbdatadba
                End If
            End If
            If _DataDa = CDate("") Then
                FromDateEdit.BackColor = Color.AliceBlue
            Else
                FromDateEdit.BackColor = Color.Azure
            End If
            FromDateEdit.EditValue = _DataDa
        Catch
        End Try
    End Sub

#End Region
#Region "Sub Load"
    Private Sub ReportDateRangeForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Close does not end this handler, so the code below still runs after a denied feature
            ' check.
            If Not MainMenuHelper.IsFeatureAllowed(132, "") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("") & 132 & "." & vbCrLf & AppHelper.AppInfo, TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' And, not AndAlso, evaluates both conditions every time.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.ActiveFilter(7)) = "0" Then
                XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' A caller-supplied editor takes precedence over the database default, and the same
            ' holds for the end date below.
            If DataDB IsNot Nothing Then
                FromDateEdit.EditValue = DataDB.EditValue
            Else
                ApplyFromDateDefault()
            End If
            If DataA IsNot Nothing Then
                ToDateEdit.EditValue = DataA.EditValue
            Else
                ApplyToDateDefault()
            End If

            SortFieldCombo.EditValue = TranslationModule.Translate("Data_Scad")

            ' TabIndex 1 with the customer in Tag is the flag that CloseItems and PreviewButton
            ' test for a single-customer filter.
            If cliente.Length > 0 Then
                LayoutButton.Text = TranslationModule.Translate("Cliente") & ": "
                LayoutButton.Tag = cliente
                LayoutButton.TabIndex = 1
            Else
                DataAccess.BaseUrl = ""
                ' In "all" mode the button text shows the integer count returned by the scalar
                ' query.
                LayoutButton.Text = String.Format("{0}: {1}", TranslationModule.Translate("Cliente"), DataAccess2.ExecuteScalarInt(DataAccess.BaseUrl))
                LayoutButton.Tag = String.Empty
                LayoutButton.TabIndex = 0
            End If
            If agente.Length > 0 Then
                ParametersButton.Text = TranslationModule.Translate("Da") & ": "
                ParametersButton.Tag = agente
                ParametersButton.TabIndex = 1
            Else
                DataAccess.BaseUrl = ""
                ParametersButton.Text = String.Format("{0}: {1}", TranslationModule.Translate("Da"), DataAccess2.ExecuteScalarInt(DataAccess.BaseUrl))
                ParametersButton.Tag = String.Empty
                ParametersButton.TabIndex = 0
            End If
            Dim selezionati As String = String.Empty
            ' GetValue with a Boolean default is coerced to Boolean, and And evaluates the stored
            ' list even when the flag is False.
            If DataAccess.RegistryStore.GetValue("", False) And DataAccess.RegistryStore.GetValue("", String.Empty).ToString.Length > 0 Then
                selezionati = DataAccess.RegistryStore.GetValue("", String.Empty).ToString.Replace(";", "','")
            End If
            ColumnSelector.Tag = "IN(-1" & IIf(selezionati.Length > 0, ",'" & selezionati & "'", String.Empty) & ")"

            GridHelper.BindCheckedComboBoxToQuery(ColumnSelector, CStr(ColumnSelector.Tag), "", "")
            DataAccess.BaseUrl = ""
            ' The concatenated column values become the checked items of ColumnSelector.
            ColumnSelector.EditValue = DataAccess2.ConcatenateColumn(DataAccess.BaseUrl, "", False)
            ColumnSelector.RefreshEditValue()



            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.ActiveFilter(5)) = "0" Then
                SearchTextEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "")
            Else
                SearchGroup.Visible = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
#End Region
#Region "FUNCTiONS"
    ''' <summary>
    ''' Returns the filter text, or String.Empty if building it throws. One case is a ColumnSelector
    ''' whose EditValue is Nothing.
    ''' </summary>
    Private Function CloseItems() As Object
        Try
            'selezione altre condizioni 
            Dim _SELECT_ As String = "OBI_DATAE <= '" & AppHelper.FormatQuotedDate(FromDateEdit.Text) & "' AND OBI_DATAD = '" & AppHelper.FormatQuotedDate(ToDateEdit.Text) & "' AND NOT EMPTY( art_datao) AND OBI_FATT <= Chiuso"
            ' TabIndex 0 means all customers, so only a space is appended. Otherwise the customer
            ' in Tag is added.
            If LayoutButton.TabIndex = 0 Then
                _SELECT_ = _SELECT_ & " "
            Else
                _SELECT_ += "" & LayoutButton.Tag & "'"
            End If
            If ParametersButton.TabIndex <> 0 Then _SELECT_ += "" & ParametersButton.Tag & "'"
            If ColumnSelector.EditValue.ToString = String.Empty Then
                _SELECT_ += ""
            Else
                _SELECT_ += "" & ColumnSelector.EditValue.ToString & "'"
            End If

            Return _SELECT_
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Returns Nothing when the query returns nothing or when any step throws. Callers treat
    ''' Nothing as "no data".
    ''' </summary>
    Private Function GetTable() As DataTable
        Try
            Dim qb_TAB As New DataTable

            Dim _q As String = "" & IIf(DataAccess.IsLocalMode, "", "") & "" _
            & DataAccess.BuildQualifiedPath("", "") & "" _
            & DataAccess.BuildQualifiedPath("", "") & "" _
            & DataAccess.BuildQualifiedPath("", "") & "" _
                & "" _
                    & "" _
                        & "" _
                            & "" _
                                & "" _
                                    & "" _
                                        & "" _
            & CloseItems() & "" _
            & IIf(DataAccess.IsLocalMode, "", "") & "" _
            & DataAccess.BuildQualifiedPath("", "") & "" _
            & DataAccess.BuildQualifiedPath("", "") & "" _
            & DataAccess.BuildQualifiedPath("", "") & "" _
            & "" & IIf(Not IncludeZeroCheck.Checked, "", String.Empty) & ""
            qb_TAB = DataAccess2.FillDataTable(_q, "")
            If qb_TAB Is Nothing Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(""), 10000)
                Return Nothing
            End If
            ' The four decimal columns must exist before the loop below writes into them.
            DataAccess.AddDecimalColumn(qb_TAB, "Imp_Dare", True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddDecimalColumn(qb_TAB, "", True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddDecimalColumn(qb_TAB, "Imp_Avere", True, String.Empty, Decimal.Zero, -1)
            DataAccess.AddDecimalColumn(qb_TAB, "", True, String.Empty, Decimal.Zero, -1)
            Me.Refresh()
            ProgressBar.Properties.Step = 1
            ProgressBar.Properties.PercentView = False
            ' One PerformStep per row moves the bar from 0 to Rows.Count, so it ends full.
            ProgressBar.Properties.Maximum = qb_TAB.Rows.Count
            ProgressBar.Properties.Minimum = 0
            ProgressBar.EditValue = 0
            For Each item As DataRow In qb_TAB.Rows
                ProgressBar.PerformStep()
                ' Null or empty cells count as 0.
                Dim TELEK As Decimal = If(Not AppHelper.IsNullOrEmptyValue(item("Agente")), CDec(item("Agente")), 0)
                Dim QTVEN As Decimal = If(Not AppHelper.IsNullOrEmptyValue(item("")), CDec(item("")), 0)
                Dim SCON As Decimal = If(Not AppHelper.IsNullOrEmptyValue(item("")), CDec(item("")), 0)
                ' For example, with TELEK 3 and QTVEN 10, Imp_Dare becomes 3.33 and Imp_Avere
                ' becomes 9.99. When TELEK is 0, all results are 0, because Decimal division by
                ' zero would throw.
                If TELEK <> 0 Then
                    QTVEN = Math.Round(QTVEN / TELEK, 2, MidpointRounding.AwayFromZero)
                    SCON = Math.Round(SCON / TELEK, 2, MidpointRounding.AwayFromZero)
                Else
                    QTVEN = 0
                    SCON = 0
                End If
                ' BeginEdit and EndEdit group the four writes into one row edit.
                item.BeginEdit()
                item("Imp_Dare") = QTVEN
                item("") = SCON
                item("Imp_Avere") = QTVEN * TELEK
                item("") = SCON * TELEK
                item.EndEdit()
            Next
            Dim drv As DataView = qb_TAB.DefaultView       'CREAZIONE VISTA
            ' The sort expression is the SortFieldCombo value followed by the direction fragment
            ' chosen by SortDescendingCheck.
            drv.Sort = SortFieldCombo.EditValue & IIf(SortDescendingCheck.Checked, "", "")
            ' ToTable materialises the rows in sorted order, so callers receive a new table
            ' detached from qb_TAB.
            Return drv.ToTable.Copy()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString)
            Return Nothing
        End Try
    End Function
#Region "stampa lista "

#End Region
#End Region

#Region "exp SIMB and arrow"

#End Region

    Private Sub PreviewButton_Click(sender As Object, e As EventArgs) Handles PreviewButton.Click
        Try
            ' A single-customer choice whose Tag reads 0 through the late-bound property stops the
            ' preview with a warning.
            If CallByName(LayoutButton.Tag, "", CallType.Get) = 0 And LayoutButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ' The running total is reset before each preview.
            FatturatoTotCli = 0
            Dim dbDATA As DataTable = GetTable() 'data base con i dati
            If dbDATA Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Dim ds As New DataSet       'CREAZIONE DATASET----------------------------------------------------------------------------------------------------
            ds.Tables.Add(dbDATA.Copy())
            ' AddRelation returns the DataSet, so each call is reassigned to ds before more tables
            ' are added.
            ds.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), "").Copy())
            ds.Tables.Add(DataAccess2.FillDataTable(ExportHelper.BuildLabelLine(String.Empty, String.Empty), "").Copy())
            ds = DataAccess2.AddRelation(ds, ds.Tables(""), ds.Tables(""), "", "", False, "")
            ds.Tables.Add(DataAccess2.FillDataTable(ReportExporter.GetStatusText(), "").Copy())
            ds = DataAccess2.AddRelation(ds, ds.Tables(""), ds.Tables(""), "", "", False, "")
            ' The wait form opens only after the data is gathered. Closing it in both Catch and
            ' Finally is harmless because CloseForm(False) does not throw when the form is already
            ' closed.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.ActiveFilter(5)) = "0" Then
                ' If no layout can be loaded from the path, nothing is previewed and no message is
                ' shown.
                Dim rpt As XtraReport = GridHelper.LoadReportLayout(SearchTextEdit.Text, False)
                If rpt IsNot Nothing Then
                    rpt.Parameters("").Value = FromDateEdit.EditValue
                    rpt.Parameters("").Value = ToDateEdit.EditValue
                    rpt.DataSource = ds
                    rpt.DataMember = ds.Tables("").TableName
                    TranslationModule.TranslateReport(rpt)
                    rpt.ShowPreview()
                End If
            Else
                Dim repo As New GroupedListReport4
                repo.Parameters("").Value = FromDateEdit.EditValue
                repo.Parameters("").Value = ToDateEdit.EditValue
                repo.DataSource = ds
                repo.DataMember = ds.Tables("").TableName
                TranslationModule.TranslateReport(repo)
                repo.ShowPreview()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString)
            SplashScreenManager.CloseForm(False)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ExportButton_Click(sender As Object, e As EventArgs) Handles ExportButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            ' This is the same single-customer guard as in PreviewButton_Click. The Finally block
            ' restores the cursor even on Exit Sub.
            If CallByName(LayoutButton.Tag, "", CallType.Get) = 0 And LayoutButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Dim dbDATA As DataTable = GetTable()      'data base con i dati
            If dbDATA Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Dim listName As New List(Of String)()           'dichiarazione lista
            Dim listQuery As New List(Of String)()           'dichiarazione lista
            Dim listPara As New List(Of String)
            listName.Add("")
            listQuery.Add("")
            listPara.Add("")
            listPara.Add("")
            ' A new GridForm8 is created and owned only when ActivateOwnedForm returns False.
            If Not FormLauncher.ActivateOwnedForm(Me, "") Then
                Dim window = New GridForm8(String.Empty, TranslationModule.Translate(""), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, listName, listQuery, listPara, Nothing, dbDATA)
                Me.AddOwnedForm(window)
                window.Show()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

#Region "grid e serial"

    ''' <summary>
    ''' Reset reapplies the database defaults even when the caller supplied date editors.
    ''' </summary>
    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles ResetButton.Click
        Try
            ApplyFromDateDefault()
            ApplyToDateDefault()
            DataAccess.BaseUrl = ""
            ColumnSelector.EditValue = DataAccess2.ConcatenateColumn(DataAccess.BaseUrl, "", False)
            ColumnSelector.RefreshEditValue()
        Catch
        End Try

    End Sub

    Private Sub ColumnSelector_EditValueChanged(sender As Object, e As EventArgs) Handles ColumnSelector.EditValueChanged
        Try
            Dim Exestored As Int16
            ' "a,b,c" gives 3, and an empty value gives 0. Errors are swallowed, leaving the label
            ' unchanged.
            Exestored = If(ColumnSelector.EditValue = String.Empty, 0, ColumnSelector.EditValue.ToString.Split(","c).Length)
            SelectedCountLabel.Text = String.Format("{0}: {1}", TranslationModule.Translate(""), Exestored)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The dialog receives LayoutButton itself and is shown modally, so the button's Text, Tag and
    ''' TabIndex are whatever it leaves them as.
    ''' </summary>
    Private Sub LayoutButton_Click(sender As Object, e As EventArgs) Handles LayoutButton.Click
        Dim win As New PageSelectorForm(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, LayoutButton, TranslationModule.Translate("Cliente"))
        Me.AddOwnedForm(win)
        win.ShowDialog()
    End Sub

    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        SearchTextEdit.Text = AppHelper.BrowseForFilteredFile("", SearchTextEdit.Text, False, "", String.Empty)
    End Sub

    Private Sub SortDescendingCheck_CheckedChanged(sender As Object, e As EventArgs) Handles SortDescendingCheck.CheckedChanged
        AppHelper.UpdateCheckLabel(SortDescendingCheck)
    End Sub
    Private Sub ParametersButton_Click(sender As Object, e As EventArgs) Handles ParametersButton.Click
        ' As with LayoutButton, the agent picker receives ParametersButton and is shown modally.
        Dim win As New RowPickerForm2(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, ParametersButton, TranslationModule.Translate("Da"), Nothing)
        Me.AddOwnedForm(win)
        win.ShowDialog()
    End Sub
#End Region

End Class
