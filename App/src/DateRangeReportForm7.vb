' Collects a date range, imported lots, deposits and two sort levels, then builds a driver report
' table and opens it in a print preview. On load, the two date editors are filled either from the
' editors passed to the constructor or from the earliest and latest DT_Carregamento. Three checked
' combo boxes are bound to queries kept in their Tag, and all deposits are checked unless a branch
' code was given. PrintButton_Click calls FC_Traz_Relat, which runs BuildQueryText, fills four
' computed columns per row through SalesReports.ComputeTotals, sets maxMes and sorts by FS_Ordena.
' DataAccess.ControlTypeName is shared scratch text that is overwritten before each query that
' uses it.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class DateRangeReportForm7
    ''' <summary>
    ''' Branch code from the constructor; when it is non-empty it becomes the deposit selection on
    ''' load instead of checking every deposit.
    ''' </summary>
    Private IDFilial As String
    ''' <summary>
    ''' Count of comma-separated deposits currently selected, kept by
    ''' SelectedPagesCombo_EditValueChanged and compared with the item count in QtdExercChange.
    ''' </summary>
    Private FL_QtdExercEig As Integer
    ''' <summary>
    ''' Caller's editors whose values seed FromDate and StartDate; Nothing means the date is derived
    ''' from the data instead.
    ''' </summary>
    Private dedatainicio As DateEdit
    Private dedatafim As DateEdit

    ''' <summary>
    ''' Summed Valor Total Fechados divided by the absolute summed Exercícios Abertos from the last
    ''' FC_Traz_Relat run; it is sent as the Ajustepercentual report parameter and is set to 0 when
    ''' that divisor is zero.
    ''' </summary>
    Private maxMes As Decimal
    ''' <summary>
    ''' Every argument is optional; the default empty pFL has length 0, so the load handler checks
    ''' all deposits.
    ''' </summary>
    Sub New(Optional ByVal pFL As String = "", Optional ByVal pDI As DateEdit = Nothing, Optional ByVal pDF As DateEdit = Nothing)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        IDFilial = pFL
        Me.dedatainicio = pDI
        Me.dedatafim = pDF
    End Sub
    Private Sub Fi_Local_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' When feature 139 is not allowed, the splash screen is closed and an error message is
            ' shown before the form is closed.
            If Not MainMenuHelper.IsFeatureAllowed(139, "") Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("  Biblioteca:  ") & 139 & "     Indisponível. Entre em contato com o VALVOTRO  ID:" & AppHelper.AppInfo, TranslationModule.Translate("Atenção !"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' pDI feeds FromDate and pDF feeds StartDate; without them, ClampEndDate puts the
            ' earliest loading date in FromDate and ClampStartDate puts the latest in StartDate.
            If dedatainicio IsNot Nothing Then
                FromDate.EditValue = dedatainicio.EditValue
            Else
                ClampEndDate()
            End If
            If dedatafim IsNot Nothing Then
                StartDate.EditValue = dedatafim.EditValue
            Else
                ClampStartDate()
            End If
            Dim wLoteRom As String = String.Empty
            ' The lot filter is used only when importing is enabled and a lot list is configured;
            ' each semicolon-separated lot is quoted on its own.
            If DataAccess.SettingsKey.GetValue("confg_importa", False) And DataAccess.SettingsKey.GetValue("confg_lote_entconhec", String.Empty).ToString.Length > 0 Then
                ' Example: a setting of A;B becomes A','B, and the quotes added around it in the
                ' query below turn it into lote_rom in ('A','B').
                wLoteRom = DataAccess.SettingsKey.GetValue("confg_lote_entconhec", String.Empty).ToString.Replace(";", "','")
            End If
            ' The query is kept in Tag so that the same text can seed the initial checked values
            ' below; without a lot list, only the RG_ATIVO filter applies.
            PagesCombo.Tag = "select distinct LOTE_ROM 'Codigo' , LOTE_ROM 'Lote Importado', CONVERT(VARCHAR(10),ent.RG_DATACAD,103) 'Data de Cadastro'  from ENTCONHEC ent where " & IIf(wLoteRom.Length > 0, "lote_rom in ('" & wLoteRom & "') and ", String.Empty) & "RG_ATIVO=1 order by 1 desc"


            GridHelper.BindCheckedComboBoxToQuery(PagesCombo, PagesCombo.Tag, "Lote Importado", "Data de Cadastro")

            ' The initial PagesCombo value is built from the same query through
            ' DataAccess2.ConcatenateColumn, joined with commas.
            DataAccess.ControlTypeName = PagesCombo.Tag.ToString
            PagesCombo.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, ",", False)
            PagesCombo.RefreshEditValue()
            Me.SelectedPagesCombo.Tag = " SELECT CODIGO 'Codigo',dsname 'Deposito'," & MainMenuHelper.BuildDisplayText("Codigo", "DEPOSITO", MainMenuHelper.UseUserData, String.Empty) & " FROM FILIAIS where DEPOSITOADM=1 and RG_ATIVO=1 ORDER BY DSNAME"

            GridHelper.BindCheckedComboBoxToQuery(SelectedPagesCombo, Me.SelectedPagesCombo.Tag, "EMP RODESPOSITO", "DEPOSITO")
            ' A passed branch code replaces the check-all default.
            If Me.IDFilial.Length > 0 Then
                Me.SelectedPagesCombo.EditValue = Me.IDFilial
            Else
                SelectedPagesCombo.CheckAll()
            End If


            ' An empty OrderCombo makes FS_Aplica_Padr3 return an empty string, so by default
            ' there is no second sort level.
            Me.OrderCombo.EditValue = String.Empty
            Me.RangeCombo.Tag = " SELECT CODIGO 'Codigo',LOTE 'LOTE' FROM LOTE_DE_ROMANEIO where RG_ATIVO=1 ORDER BY codigo"

            GridHelper.BindCheckedComboBoxToQuery(RangeCombo, RangeCombo.Tag, "Lote Importado", "Data de Cadastro")

            ' RangeCombo's starting value is produced the same way as PagesCombo's, but from this
            ' separate query rather than from its Tag.
            DataAccess.ControlTypeName = "select Codigo from LOTE_DE_ROMANEIO where codigo is null and Ident_estatistica in (select Codigo from filiais where rg_ativo=1  )"
            RangeCombo.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, ",", False)
            RangeCombo.RefreshEditValue()


            ' The same condition is tested in PrintButton_Click: when it holds, NameEdit holds a
            ' layout path built from the user name and RELAT_MOTORISTAS; otherwise HeaderGroup is
            ' hidden and the built-in SalesOrderReport is used.
            If MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(5) = "FENLAREL" Then
                NameEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "RELAT_MOTORISTAS")
            Else
                HeaderGroup.Visible = False
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' The form is translated even when loading threw.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try

    End Sub
    ''' <summary>
    ''' Shows the latest DT_Carregamento in StartDate, starting from the 1900 floor and keeping the
    ''' later value; a DBNull result leaves the floor in place and turns the editor AliceBlue
    ''' instead of Azure.
    ''' </summary>
    Public Sub ClampStartDate()

        Try
            ' Day and month are both 01, so the parsed value does not depend on the culture's date
            ' order.
            Dim pd As Object = CDate("01/01/1900")

            DataAccess.ControlTypeName = "max(DT_Carregamento)"
            Dim pValor As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)

            If Not (pValor Is DBNull.Value) Then

                ' The comparison is late-bound on Object values, so pValor must be something
                ' comparable with a date.
                If pValor > pd Then
                    pd = pValor
                End If

            End If

            If Not (pValor Is DBNull.Value) Then

                If pValor > pd Then
                    pd = pValor
                End If

            End If

            If pd = CDate("01/01/1900") Then
                StartDate.BackColor = Color.AliceBlue
            Else
                StartDate.BackColor = Color.Azure
            End If
            StartDate.EditValue = pd

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of ClampStartDate for FromDate: it uses min(DT_Carregamento), starts from the 2050
    ''' ceiling and keeps the earlier value, and the AliceBlue colour marks that no date was found.
    ''' </summary>
    Public Sub ClampEndDate()
        Try
            Dim pd As Object = CDate("01/01/2050")

            DataAccess.ControlTypeName = "min(DT_Carregamento)"
            Dim pValor As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)

            If Not (pValor Is DBNull.Value) Then

                If pValor < pd Then
                    pd = pValor
                End If

            End If

            If pd = CDate("01/01/2050") Then
                FromDate.BackColor = Color.AliceBlue
            Else
                FromDate.BackColor = Color.Azure
            End If
            FromDate.EditValue = pd

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the exec call for p_Proc_Fin_Relat_Motoristas from the user's branch text, three
    ''' DefaultBackgroundPath pairs, the checked lots and both dates; it stores the text in
    ''' DataAccess.ControlTypeName and also returns it.
    ''' </summary>
    Public Function BuildQueryText() As String

        ' The deposit list is appended only when QtdExercChange is False; when every deposit is
        ' checked, the argument is left out entirely.
        DataAccess.ControlTypeName = "exec p_Proc_Fin_Relat_Motoristas '" & MainMenuHelper.BuildDisplayText("Codigo", "filial", MainMenuHelper.UseUserData, String.Empty) & "', " & DataAccess.DefaultBackgroundPath & "" & DataAccess.DefaultBackgroundPath & ", " & DataAccess.DefaultBackgroundPath & "" & DataAccess.DefaultBackgroundPath & ", " & DataAccess.DefaultBackgroundPath & "" & DataAccess.DefaultBackgroundPath & ", '" & SqlLiteralText(PagesCombo.EditValue) & "', " & AppHelper.FormatQuotedDate(FromDate.Text) & ", " & AppHelper.FormatQuotedDate(StartDate.Text) & "" & IIf(QtdExercChange(), String.Empty, ", '" & SqlLiteralText(SelectedPagesCombo.EditValue) & "' ")

        Return DataAccess.ControlTypeName
    End Function

    ''' <summary>
    ''' Doubles each single quote so that the value fits inside a '...' literal, for example O'Neil
    ''' becomes O''Neil; Nothing becomes an empty string.
    ''' </summary>
    Private Shared Function SqlLiteralText(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Builds the DataView sort text: the first level comes from GroupCombo and the second from
    ''' OrderCombo, and CustomRangeCheck and MonthCheck add desc to each. Example: filial with
    ''' CustomRangeCheck checked and CLIENTE ALFA unchecked gives filial desc,CLIENTE ALFA. A second
    ''' level without a first shows a message and returns empty, meaning no sort.
    ''' </summary>
    Private Function FS_Ordena() As String
        Try
            Dim casord As String = String.Empty
            Dim cas_lin As String = String.Empty

            casord = FS_Aplica_Padr3(GroupCombo)
            cas_lin = FS_Aplica_Padr3(OrderCombo)

            If cas_lin.Length > 0 And casord.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("  Ordene também o primeiro nível:  "), TranslationModule.Translate("Atenção !"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                FS_Ordena = String.Empty
                Exit Function
            End If

            If casord.Length > 0 Then
                FS_Ordena = casord & IIf(CustomRangeCheck.Checked, " desc", String.Empty)
            Else
                FS_Ordena = String.Empty
                Exit Function
            End If
            If cas_lin.Length > 0 Then
                FS_Ordena += "," & cas_lin & IIf(MonthCheck.Checked, " desc", String.Empty)
            End If

        Catch
            FS_Ordena = String.Empty

        End Try
    End Function

    ''' <summary>
    ''' Maps the translated display text back to a column name; CLIENTE DELTA and CLIENTE GENÉRICO
    ''' map to the two computed value columns. An unmatched or empty value returns an empty string.
    ''' </summary>
    Private Function FS_Aplica_Padr3(Ord As ComboBoxEdit) As String

        Select Case Ord.EditValue
            Case TranslationModule.Translate("CLIENTE ALFA")
                Return "CLIENTE ALFA"
            Case TranslationModule.Translate("CLIENTE GAMA")
                Return "CLIENTE GAMA"
            Case TranslationModule.Translate("filial")
                Return "filial"
            Case TranslationModule.Translate("CLIENTE BETA")
                Return "CLIENTE BETA"
            Case TranslationModule.Translate("CLIENTE DELTA")
                Return "Valor Total Fechados"
            Case TranslationModule.Translate("CLIENTE GENÉRICO")
                Return "Valor Total Abertos"
            Case Else
                Return String.Empty
        End Select

    End Function

    Private Function FC_Traz_Relat() As DataTable
        Try
            Dim gDtaBl As New DataTable

            gDtaBl = DataAccess2.FillDataTable(BuildQueryText(), "Query de preenchimento")


            ' The four columns that the loop below fills for each row.
            DataAccess.AddDecimalColumn(gDtaBl, "Exercícios Fechados", True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(gDtaBl, "Exercícios Abertos", True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(gDtaBl, "Valor Total Fechados", True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(gDtaBl, "Valor Total Abertos", True, String.Empty, 0D, -1)
            ' One step per row, so the bar reaches Maximum after the last row; with zero rows the
            ' loop does nothing.
            ProgressBar.Properties.Step = 1
            ProgressBar.Properties.PercentView = False
            ProgressBar.Properties.Maximum = gDtaBl.Rows.Count
            ProgressBar.Properties.Minimum = 0
            ProgressBar.EditValue = 0
            Dim exercFechados As Decimal = 0
            Dim exercAbertos As Decimal = 0
            Dim ValorFechado As Decimal = 0
            Dim Total As Decimal = 0
            Dim bRode2 As Decimal = 0
            Dim bRode1 As Decimal = 0
            For Each bRow As DataRow In gDtaBl.Rows
                ProgressBar.PerformStep()
                ProgressBar.Update()
                bRow.BeginEdit()
                Try

                    ' The four totals are reset before each call and a failing call is swallowed,
                    ' so a row whose call fails gets zeros.
                    exercFechados = 0
                    exercAbertos = 0
                    bRode2 = 0
                    bRode1 = 0
                    ' CInt on EMP RODESPOSITO throws for non-numeric values; the throw is
                    ' swallowed, so such a row gets zeros.
                    SalesReports.ComputeTotals(CInt(bRow("EMP RODESPOSITO")), exercFechados, exercAbertos, bRode2, bRode1, UseRangeCheck.Checked, AppHelper.FormatQuotedDate(OptionEndDate.Text), AppHelper.FormatQuotedDate(OptionStartDate.Text), RangeCombo.EditValue)
                Catch
                End Try

                bRow("Exercícios Fechados") = exercFechados
                bRow("Exercícios Abertos") = exercAbertos
                bRow("Valor Total Fechados") = bRode2
                bRow("Valor Total Abertos") = bRode1
                ' Only closed value and open count are summed, for maxMes. Example: bRode2 totals
                ' 300 and exercAbertos totals -60, so maxMes is 300 / 60 = 5.
                ValorFechado = ValorFechado + bRode2
                Total = Total + exercAbertos
                bRow.EndEdit()

            Next
            ' A zero open total, including an empty result, returns Nothing, and PrintButton_Click
            ' then exits without a preview.
            If Total = 0 Then
                GridHelper.ShowTimedAlert("Erro na soma de totais", 10000)
                maxMes = 0
                Return Nothing
            Else
                maxMes = ValorFechado / Math.Abs(Total)
            End If

            ' An empty sort text leaves the row order unchanged; ToTable returns a new table in
            ' view order.
            gDtaBl.DefaultView.Sort = FS_Ordena()
            gDtaBl.AcceptChanges()
            Return gDtaBl.DefaultView.ToTable
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return Nothing
        End Try
    End Function

    Private Sub PrintButton_Click(sender As Object, e As EventArgs) Handles PrintButton.Click

        Try
            Me.Cursor = Cursors.WaitCursor

            ' With no lots checked, the handler warns and exits; Finally still restores the
            ' cursor.
            If Me.PagesCombo.EditValue.ToString.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("   NENHUM CLIENTE SELECIONADO"), TranslationModule.Translate("Atenção !"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            Dim dtaBl As New DataTable
            dtaBl = FC_Traz_Relat()
            If dtaBl Is Nothing Then
                Exit Sub
            End If

            Dim dst As New DataSet

            ' Table 0 holds the report rows and table 1 holds the Layout settings summary;
            ' DataMember points the report at table 0.
            dst.Tables.Add(dtaBl.Copy)
            dst.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), "Layout").Copy)
            If MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(5) = "FENLAREL" Then
                ' When the layout file cannot be loaded, the result is Nothing and nothing is
                ' previewed or logged.
                Dim preport As DevExpress.XtraReports.UI.XtraReport = GridHelper.LoadReportLayout(NameEdit.Text, False)
                If preport IsNot Nothing Then
                    preport.Parameters("DataInicio").Value = FromDate.EditValue
                    preport.Parameters("DataFim").Value = StartDate.EditValue
                    preport.Parameters("Ajustepercentual").Value = maxMes

                    ' Simplificado mirrors UseRangeCheck, which is also passed to ComputeTotals.
                    If Not UseRangeCheck.Checked Then
                        preport.Parameters("Simplificado").Value = TranslationModule.Translate("Completado")
                    Else
                        preport.Parameters("Simplificado").Value = TranslationModule.Translate("SIMPLIFICADO")
                    End If

                    preport.DataSource = dst
                    preport.DataMember = dst.Tables(0).TableName
                    TranslationModule.TranslateReport(preport)
                    DevExpress.XtraReports.UI.XtraReportPreviewExtensions.ShowPreview(preport)
                    MainMenuHelper.WriteLog(11, TranslationModule.Translate("Mapa de Motoristas"))
                End If

            Else
                Dim prep As New SalesOrderReport

                prep.Parameters("DataInicio").Value = FromDate.EditValue
                prep.Parameters("DataFim").Value = StartDate.EditValue
                prep.Parameters("Ajustepercentual").Value = maxMes

                If Not UseRangeCheck.Checked Then
                    prep.Parameters("Simplificado").Value = TranslationModule.Translate("Completado")
                Else
                    prep.Parameters("Simplificado").Value = TranslationModule.Translate("SIMPLIFICADO")
                End If

                prep.DataSource = dst
                prep.DataMember = dst.Tables(0).TableName
                TranslationModule.TranslateReport(prep)
                DevExpress.XtraReports.UI.XtraReportPreviewExtensions.ShowPreview(prep)
                MainMenuHelper.WriteLog(11, TranslationModule.Translate("Mapa de Motoristas"))
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Atenção !"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try

    End Sub

    ''' <summary>
    ''' Re-derives both dates from the data and checks all lots; the deposit and range selections
    ''' are kept.
    ''' </summary>
    Private Sub ResetButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetButton.Click
        ClampEndDate()
        ClampStartDate()
        PagesCombo.CheckAll()
    End Sub

    Private Sub BrowseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseButton.Click
        NameEdit.Text = AppHelper.BrowseForFilteredFile("Relatório Financeiro", NameEdit.Text, False, "   até  ", String.Empty)
    End Sub


    Private Sub SelectedPagesCombo_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectedPagesCombo.EditValueChanged
        Try


            ' Comparing Nothing with String.Empty is True in VB, so an unset value counts as 0;
            ' for example 1,4,7 counts as 3.
            Dim pQtd As Integer = If(SelectedPagesCombo.EditValue = String.Empty, 0, SelectedPagesCombo.EditValue.ToString.Split(","c).Length)
            FL_QtdExercEig = pQtd
            PagesLabel.Text = String.Format("Exerceícios {0} Selecionados: {1}", TranslationModule.Translate("Deposito"), pQtd)

            SelectedPagesCombo.RefreshEditValue()
        Catch
            ' Nenhum erro sera apresentado.
        End Try
    End Sub
    ''' <summary>
    ''' True when the selected count equals the number of items, including when both are 0;
    ''' BuildQueryText then omits the deposit argument.
    ''' </summary>
    Private Function QtdExercChange() As Boolean
        If SelectedPagesCombo.Properties.Items.Count = FL_QtdExercEig Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub SelectPagesButton_Click(sender As Object, e As EventArgs) Handles SelectPagesButton.Click
        ' SelectedPagesCombo is handed to the selection dialog, which is owned by this form, shown
        ' modally and disposed once it closes.
        Dim tpClien As New SelectionForm3(String.Empty, 1024, 728, String.Empty, SelectedPagesCombo, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, Nothing)
        AddOwnedForm(tpClien)
        tpClien.ShowDialog()
        tpClien.Dispose()

    End Sub

    ''' <summary>
    ''' Changes the caption and shows OptionsGroup only in simplified mode.
    ''' </summary>
    Private Sub UseRangeCheck_CheckedChanged(sender As Object, e As EventArgs) Handles UseRangeCheck.CheckedChanged
        If UseRangeCheck.Checked Then
            UseRangeCheck.Text = TranslationModule.Translate("Simplificado")
        Else
            UseRangeCheck.Text = TranslationModule.Translate("Juntar Romaneios em um único registro (Mesmo Remetente, cidade-uf e Cliente)")
        End If
        OptionsGroup.Visible = UseRangeCheck.Checked
    End Sub

    ''' <summary>
    ''' FromDate is copied to OptionEndDate and StartDate to OptionStartDate; both option dates are
    ''' passed to ComputeTotals.
    ''' </summary>
    Private Sub FromDate_EditValueChanged(sender As Object, e As EventArgs) Handles FromDate.EditValueChanged
        Me.OptionEndDate.DateTime = Me.FromDate.DateTime
    End Sub

    Private Sub StartDate_EditValueChanged(sender As Object, e As EventArgs) Handles StartDate.EditValueChanged
        Me.OptionStartDate.DateTime = Me.StartDate.DateTime
    End Sub

    ''' <summary>
    ''' Refreshes the caption of the check box that adds desc to the first sort level.
    ''' </summary>
    Private Sub CustomRangeCheck_EditValueChanged(sender As Object, e As EventArgs) Handles CustomRangeCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(CustomRangeCheck)
    End Sub


    ''' <summary>
    ''' Refreshes the caption of the check box that adds desc to the second sort level.
    ''' </summary>
    Private Sub MonthCheck_EditValueChanged(sender As Object, e As EventArgs) Handles MonthCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(MonthCheck)
    End Sub
End Class
