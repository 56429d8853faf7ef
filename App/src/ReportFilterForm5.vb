' Lets the user pick a date range and checked lists of representatives and clients, then loads two
' related tables into a DataSet and shows them either as a report preview or in a grid viewer. On
' load it checks feature 145, fills the date editors from editors passed to the constructor or
' from scalar database lookups, and binds both checked combo boxes to queries kept in their Tag.
' The item combo's change handler keeps a checked count in nSoloRepresentanteSel. KmevValidar
' compares that count with the item total so the query builders leave out the selection text when
' every entry is checked. Both output buttons share the same fill-and-relate sequence and choose a
' SqlClient or OleDb adapter by DataAccess.IsDirty.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI

Public Class ReportFilterForm5
    ''' <summary>
    ''' Preselected item value applied at load; an empty string makes the form check every item
    ''' instead.
    ''' </summary>
    Private strCliente As String
    ''' <summary>
    ''' Caller-owned editors whose EditValue is read once during Load; Nothing means the date comes
    ''' from the database instead.
    ''' </summary>
    Dim _fechaInicio As DateEdit
    Dim _fechaFin As DateEdit
    ''' <summary>
    ''' Written by the ItemCombo change handler and read by KmevValidar to detect an all-checked
    ''' list.
    ''' </summary>
    Private nSoloRepresentanteSel As Integer
    ''' <summary>
    ''' Written by the RegionCombo change handler with the current client count.
    ''' </summary>
    Private nSoloclienteSel As Integer

    ''' <summary>
    ''' Only stores the arguments; they are read in Load, so passed editors must still hold their
    ''' values when the form loads.
    ''' </summary>
    Public Sub New(Optional strCliente As String = "", Optional fechaInicio As DateEdit = Nothing, Optional fechaFin As DateEdit = Nothing)
        InitializeComponent()
        Me.strCliente = strCliente
        Me._fechaInicio = fechaInicio
        Me._fechaFin = fechaFin
    End Sub


    ''' <summary>
    ''' Sets EndDate to the later of the fixed floor 01/01/2014 and the scalar looked up by the
    ''' TX_FEC_INI_CLI key. For example, a stored 15/03/2016 wins and turns the editor Azure, while
    ''' DBNull or an earlier date keeps the floor and AliceBlue. Any exception is swallowed and
    ''' leaves the editor as it was.
    ''' </summary>
    Public Sub UpdateEndDate()
        Try
            Dim dateMinima As Object = CDate("01/01/2014")
            ' The key is stored on the shared DataAccess.ControlTypeName and the same value is
            ' passed to the lookup.
            DataAccess.ControlTypeName = "TX_FEC_INI_CLI"
            Dim dateFechaTerm As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If dateFechaTerm IsNot DBNull.Value Then
                If dateFechaTerm > dateMinima Then
                    dateMinima = dateFechaTerm
                End If
            End If
            ' The colour shows whether the floor survived; a stored date exactly equal to the
            ' floor also gives AliceBlue.
            If dateMinima = CDate("01/01/2014") Then
                EndDate.BackColor = Color.AliceBlue
            Else
                EndDate.BackColor = Color.Azure
            End If
            EndDate.EditValue = dateMinima
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Mirror of UpdateEndDate for StartDate: it takes the earlier of the ceiling 01/01/2028 and
    ''' the TX_FEC_TERM_CLI lookup. AliceBlue means the ceiling was kept.
    ''' </summary>
    Public Sub UpdateStartDate()
        Try
            Dim dateMinima As Object = CDate("01/01/2028")
            DataAccess.ControlTypeName = "TX_FEC_TERM_CLI"
            Dim dateFechaTerm As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If dateFechaTerm IsNot DBNull.Value Then
                If dateFechaTerm < dateMinima Then
                    dateMinima = dateFechaTerm
                End If
            End If
            If dateMinima = CDate("01/01/2028") Then
                StartDate.BackColor = Color.AliceBlue
            Else
                StartDate.BackColor = Color.Azure
            End If
            StartDate.EditValue = dateMinima
        Catch ex As Exception
        End Try
    End Sub


    Private Sub ReportFilterForm5_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            If MainMenuHelper.IsFeatureAllowed(145, "ModZoho") = False Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Sin permiso para consultar el modulo") & 145 & "." & vbCrLf & AppHelper.AppInfo, TranslationModule.Translate("Advertencia"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' Select Case True takes the first true case, so an editor passed by the caller
            ' overrides the database default.
            Select Case True
                Case _fechaInicio IsNot Nothing
                    StartDate.EditValue = _fechaInicio.EditValue
                Case Else
                    UpdateStartDate()
            End Select
            Select Case True
                Case _fechaFin IsNot Nothing
                    EndDate.EditValue = _fechaFin.EditValue
                Case Else
                    UpdateEndDate()
            End Select
            ' The company code from DataAccess.ExportFolderName is concatenated into the query,
            ' which is bound with codDis as value and el_Nombre as display text.
            ItemCombo.Tag = "select El_Nombre from MA_USUARIOS where represen = true and Cía_Código = " & DataAccess.ExportFolderName & " order by el_Nombre"
            GridHelper.BindCheckedComboBoxToQuery(ItemCombo, CStr(ItemCombo.Tag), "codDis", "el_Nombre")
            RegionCombo.Tag = "select distinct tx_nom_cli from maclien order by tx_nom_cli"
            GridHelper.BindCheckedComboBoxToQuery(RegionCombo, CStr(RegionCombo.Tag), "TX_NOM_CLI", "TX_NOM_CLI")
            RegionCombo.CheckAll()
            ' Setting EditValue or calling CheckAll raises EditValueChanged, which refreshes the
            ' count label and nSoloRepresentanteSel before any button is used.
            If strCliente.Length > 0 Then
                ItemCombo.EditValue = strCliente
            Else
                ItemCombo.CheckAll()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs even when loading fails.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub PreviewButton_Click(sender As Object, e As EventArgs) Handles PreviewButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            ' An empty selection stops here; the Finally block still restores the cursor after the
            ' Return.
            If ItemCombo.EditValue.ToString.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Seleccione registros"), TranslationModule.Translate("Advertencia"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If
            Dim ds As New DataSet
            Dim dt As New DataTable
            ' A single adapter fills both tables. The first fill uses string_sel_loca into
            ' tb_representante; then CommandText is swapped to strFiltro_loca for
            ' tb_MTResolucionSE. Both tables must exist before AddRelation.
            If DataAccess.IsDirty Then
                Dim da As New SqlClient.SqlDataAdapter(string_sel_loca, DataAccess.Connection)
                ds = New DataSet
                da.Fill(ds, "tb_representante")
                da.SelectCommand.CommandText = strFiltro_loca
                da.Fill(ds, "tb_MTResolucionSE")
            Else
                DataAccess2.EnsureOpen(DataAccess2.SharedConnection)
                Dim da As New OleDb.OleDbDataAdapter(string_sel_loca, DataAccess2.ConnectionString)
                ds = New DataSet
                da.Fill(ds, "tb_representante")
                da.SelectCommand.CommandText = strFiltro_loca
                da.Fill(ds, "tb_MTResolucionSE")
            End If
            ' The el_Nombre values of the child table are joined and become an IN filter on
            ' codDis, shown as text; no filter is set when the join is empty.
            Dim strFiltroRepresentante As String = DataAccess2.JoinColumnValues(ds.Tables("tb_MTResolucionSE"), "el_Nombre")
            If strFiltroRepresentante.Length > 0 Then
                ds.Tables("tb_representante").DefaultView.RowFilter = "Convert(codDis, 'System.String') IN( " & strFiltroRepresentante
            End If
            ' Relates parent tb_representante to child tb_MTResolucionSE on el_Nombre and replaces
            ' ds with the returned DataSet.
            ds = DataAccess2.AddRelation(ds, ds.Tables("tb_representante"), ds.Tables("tb_MTResolucionSE"), "el_Nombre", "el_Nombre", False, "TX_NOM_CLI")
            ' Only when both conditions hold is the stored layout loaded; if it returns Nothing,
            ' no preview appears. Otherwise the built-in ListingReport9 is shown.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "Normevio" Then
                Dim coteReporte = GridHelper.LoadReportLayout("rptVisitaComercialGreen", True)
                If coteReporte Is Nothing = False Then
                    coteReporte.DataSource = ds
                    DevExpress.XtraReports.UI.XtraReportPreviewExtensions.ShowPreview(coteReporte)
                End If
            Else
                Dim coteReporte = New ListingReport9
                coteReporte.DataSource = ds
                coteReporte.ShowPreview()
            End If
        Catch ex As Exception

        Finally
            ' Runs on every exit, including the early Return and errors that the empty Catch
            ' silently discards.
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
    ''' <summary>
    ''' Builds the same DataSet as PreviewButton_Click and shows it in GridViewerForm4 instead of a
    ''' report.
    ''' </summary>
    Private Sub GridViewButton_Click(sender As Object, e As EventArgs) Handles GridViewButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            If ItemCombo.EditValue.ToString.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Seleccione registros"), TranslationModule.Translate("Advertencia"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If
            Dim ds As New DataSet
            Dim dt As New DataTable
            If DataAccess.IsDirty Then
                Dim da As New SqlClient.SqlDataAdapter(string_sel_loca, DataAccess.Connection)
                ds = New DataSet
                da.Fill(ds, "tb_representante")
                da.SelectCommand.CommandText = strFiltro_loca
                da.Fill(ds, "tb_MTResolucionSE")
            Else
                DataAccess2.EnsureOpen(DataAccess2.SharedConnection)
                Dim da As New OleDb.OleDbDataAdapter(string_sel_loca, DataAccess2.ConnectionString)
                ds = New DataSet
                da.Fill(ds, "tb_representante")
                da.SelectCommand.CommandText = strFiltro_loca
                da.Fill(ds, "tb_MTResolucionSE")
            End If
            Dim strFiltroRepresentante As String = DataAccess2.JoinColumnValues(ds.Tables("tb_MTResolucionSE"), "el_Nombre")
            If strFiltroRepresentante.Length > 0 Then
                ds.Tables("tb_representante").DefaultView.RowFilter = "Convert(codDis, 'System.String') IN( " & strFiltroRepresentante
            End If
            ds = DataAccess2.AddRelation(ds, ds.Tables("tb_representante"), ds.Tables("tb_MTResolucionSE"), "el_Nombre", "el_Nombre", False, "TX_NOM_CLI")
            ' The three lists are passed positionally to GridViewerForm4: el_Nombre in the first,
            ' codDis in the second, and both in the third.
            Dim listOCultar As New List(Of String)
            Dim listNCultar As New List(Of String)
            Dim listDesordenar As New List(Of String)
            listOCultar.Add("el_Nombre")
            listNCultar.Add("codDis")
            listDesordenar.Add("el_Nombre")
            listDesordenar.Add("codDis")
            ' The viewer is created only when ActivateOwnedForm returns False; it is added as an
            ' owned form of this dialog.
            If FormLauncher.ActivateOwnedForm(Me, "restringirExportarComo") = False Then
                Dim zRep As New GridViewerForm4(ds, "tb_representante", "tb_MTResolucionSE", "el_Nombre", "el_Nombre", TranslationModule.Translate("Resolución en SE"), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, listOCultar, listNCultar, listDesordenar, TranslationModule.Translate("Ana Torres"))
                Me.AddOwnedForm(zRep)
                zRep.Show()
            End If
        Catch ex As Exception

        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Joins ExportFolderName with the checked item text, or with nothing when every item is
    ''' checked. For example, with all 3 items checked only ExportFolderName remains. IIf evaluates
    ''' both branches every time.
    ''' </summary>
    Private Function string_sel_loca() As String
        Return CStr("" & DataAccess.ExportFolderName & "" & IIf(KmevValidar(), String.Empty, "" & ItemCombo.EditValue & "") & "")
    End Function

    ''' <summary>
    ''' Same selection rule as string_sel_loca but without the company prefix.
    ''' </summary>
    Private Function strFiltro_loca() As String
        Return CStr("" & IIf(KmevValidar(), String.Empty, "" & ItemCombo.EditValue & "") & "")
    End Function

    ''' <summary>
    ''' Counts checked entries by splitting EditValue on commas, so "A, B, C" gives 3 and an empty
    ''' value gives 0.
    ''' </summary>
    Private Sub ItemCombo_EditValueChanged(sender As Object, e As EventArgs) Handles ItemCombo.EditValueChanged
        Try
            Dim length As Integer
            If ItemCombo.EditValue = String.Empty Then
                length = 0
            Else
                length = ItemCombo.EditValue.ToString.Split(","c).Length
            End If
            nSoloRepresentanteSel = length
            ItemCountLabel.Text = (String.Format(vbCrLf & "{0} ({1} seleccionados)", TranslationModule.Translate("Reps"), length))
            ItemCombo.RefreshEditValue()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' True when the checked count equals the item count, which includes an empty list with nothing
    ''' checked.
    ''' </summary>
    Private Function KmevValidar() As Boolean
        If ItemCombo.Properties.Items.Count = nSoloRepresentanteSel Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Restores database defaults and checks every entry, ignoring any editors passed to the
    ''' constructor.
    ''' </summary>
    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles ResetButton.Click
        Me.UpdateStartDate()
        Me.UpdateEndDate()
        Me.ItemCombo.CheckAll()
        Me.RegionCombo.CheckAll()
    End Sub

    ''' <summary>
    ''' Same counting rule as ItemCombo_EditValueChanged, stored as a Short in nSoloclienteSel and
    ''' shown in RegionCountLabel.
    ''' </summary>
    Private Sub RegionCombo_EditValueChanged(sender As Object, e As EventArgs) Handles RegionCombo.EditValueChanged
        Try
            Dim length As Short
            If RegionCombo.EditValue = String.Empty Then
                length = 0
            Else
                length = CShort(RegionCombo.EditValue.ToString.Split(","c).Length)
            End If
            nSoloclienteSel = length
            RegionCountLabel.Text = (String.Format(vbCrLf & "{0} ({1} seleccionados)", TranslationModule.Translate("Clientes seleccionados:"), length))
            RegionCombo.RefreshEditValue()
        Catch ex As Exception

        End Try
    End Sub


End Class
