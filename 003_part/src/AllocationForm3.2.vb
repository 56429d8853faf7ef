Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO
Imports DevExpress.XtraGrid.Columns

Partial Public NotInheritable Class AllocationForm3
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents RowGrid As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DetailsTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ValueEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalLabel As DevExpress.XtraEditors.LabelControl

    Public idCursDetineri As Integer
    Public denCursDetineri As String
    Private anCurrentt As Short

    Private Sub HandleFormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            ServiceRegistry.GetSlot08().AllocationMenuItem.Checked = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub HideUnlessAllowed()
        Try

            If Not MainMenuHelper.IsFeatureAllowed(211, CallerVerifier.GetString2(-1144247508)) Then GetTabPage57.Visible = False

        Catch ex As Exception

        End Try
    End Sub
    Private Sub HandleFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ServiceRegistry.SetSlot22(Me)
            FormLauncher.RestoreFormBounds(Me, 533, 544)

            TextBox21.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) & FormLauncher.ColorSchemeIndex.ToString
            TextBox23.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) & FormLauncher.ColorSchemeIndex.ToString
            TextBox15.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) & FormLauncher.ColorSchemeIndex.ToString
            TextBox19.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) & FormLauncher.ColorSchemeIndex.ToString
            TextBox17.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) & FormLauncher.ColorSchemeIndex.ToString
            SpinBox25.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) & FormLauncher.ColorSchemeIndex.ToString
            anCurrentt = DataAccess2.GetByteByLookup(CallerVerifier.GetString2(-1142082361))
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Call LoadDetailFields()
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub LoadDetailFields()
        Try
            If ServiceRegistry.GetSlot08().CodeFilterEdit.Text.Length > 0 Then
                Dim sqlCert As String = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143958388), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142722407) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143958426), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142722463) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143958493), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142722488) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143018658), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142722479) & ServiceRegistry.GetSlot08().CodeFilterEdit.Text & CallerVerifier.GetString2(-1144100262)
                If DataAccess.IsDirty Then
                    Dim rezim As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sqlCert, True)
                    If rezim.HasRows Then
                        rezim.Read()
                        TitleEdit.EditValue = rezim(CallerVerifier.GetString2(-1142722531))
                        CodeEdit.EditValue = rezim(CallerVerifier.GetString2(-1142722078))
                        TotalEdit.EditValue = rezim(CallerVerifier.GetString2(-1142722058))
                        ValueEdit.EditValue = rezim(CallerVerifier.GetString2(-1142722107))

                    End If
                    rezim.Close()
                    rezim = Nothing
                Else
                    Dim rezim As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sqlCert, True)
                    If rezim.HasRows Then
                        rezim.Read()
                        TitleEdit.EditValue = rezim(CallerVerifier.GetString2(-1142722531))
                        CodeEdit.EditValue = rezim(CallerVerifier.GetString2(-1142722078))
                        TotalEdit.EditValue = rezim(CallerVerifier.GetString2(-1142722058))
                        ValueEdit.EditValue = rezim(CallerVerifier.GetString2(-1142722107))

                    End If
                    rezim.Close()
                    rezim = Nothing
                End If
            Else
                DetailsTab.PageVisible = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Sub LoadBatchGrid()
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142790677) & TargetId.ToString & CallerVerifier.GetString2(-1144253922)
            Grid38.DataSource = DataAccess2.FillDataTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144099859))
            RowGrid.Columns(CallerVerifier.GetString2(-1144853677)).Visible = False
            RowGrid.Columns(CallerVerifier.GetString2(-1144123753)).Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144246832))
            RowGrid.Columns(CallerVerifier.GetString2(-1144126548)).Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144234618))
            RowGrid.Columns(CallerVerifier.GetString2(-1144212035)).Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143394968))
            RowGrid.Columns(CallerVerifier.GetString2(-1144010416)).Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144099913))
            RowGrid.OptionsView.ColumnAutoWidth = True

            _columnTotal = GridHelper.SumGridColumnRounded(RowGrid, CallerVerifier.GetString2(-1144010416), String.Empty, String.Empty, True)
            GridHelper.AddFooterSummary(RowGrid, CallerVerifier.GetString2(-1144010416), TranslationModule.Translate(CallerVerifier.GetString2(-1142790800)), 2)
        Catch ex As Exception
        End Try
    End Sub

    Private Function GetRateTypeLabel() As String
        Try
            If ServiceRegistry.GetSlot08().PeriodType = 1 Then
                Return TranslationModule.Translate(CallerVerifier.GetString2(-1144823392))
            ElseIf ServiceRegistry.GetSlot08().PeriodType = 2 Then
                Return TranslationModule.Translate(CallerVerifier.GetString2(-1144823792))
            ElseIf ServiceRegistry.GetSlot08().PeriodType = 3 Then
                Return TranslationModule.Translate(CallerVerifier.GetString2(-1144232838))
            Else
                Return TranslationModule.Translate(CallerVerifier.GetString2(-1144823392))
            End If
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function
    Public Sub LoadItemGrid()
        Try
            If ServiceRegistry.GetSlot08().SelectedCode.Length > 0 Then
                _currentCode = ServiceRegistry.GetSlot08().SelectedCode
            Else
                _currentCode = CallerVerifier.GetString2(-1144232732)
            End If
            Dim dataCell As String = ExportHelper.CollectIdChain(CallerVerifier.GetString2(-1144197126), idCursDetineri)
            If dataCell.Length > 0 Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142722133) & _currentCode & CallerVerifier.GetString2(-1142722295) & _currentCode & CallerVerifier.GetString2(-1142722287) & dataCell & CallerVerifier.GetString2(-1143060296)
                Grid32.DataSource = DataAccess2.FillDataTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144099859))
                GetGridView33.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
                GetGridView33.Columns(CallerVerifier.GetString2(-1144212035)).Caption = GetRateTypeLabel()
                GetGridView33.Columns(CallerVerifier.GetString2(-1142790215)).Caption = GetRateTypeLabel() & CallerVerifier.GetString2(-1144118488) & TranslationModule.Translate(CallerVerifier.GetString2(-1144232585))
                GetGridView33.OptionsView.ColumnAutoWidth = True
                RecalculateAllRows()
                GridHelper.FormatNumericColumnRight(GetGridView33, CallerVerifier.GetString2(-1144212035))
                GridHelper.FormatNumericColumnRight(GetGridView33, CallerVerifier.GetString2(-1142790215))
                GetGridView33.Columns(CallerVerifier.GetString2(-1144246835)).Width = 55
                GetGridView33.Columns(CallerVerifier.GetString2(-1144250686)).Width = 170
                GetGridView33.Columns(CallerVerifier.GetString2(-1144212035)).Width = 50
                GetGridView33.Columns(CallerVerifier.GetString2(-1142790215)).Width = 50
                GetGridView33.Columns(CallerVerifier.GetString2(-1144249026)).Width = 45
                GetGridView33.Columns(CallerVerifier.GetString2(-1144211503)).Width = 100
            Else
                Grid32.DataSource = Nothing
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144508128) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub RecalculateAllRows()
        Try
            Dim TotalUnitPrice As Decimal
            For i As Integer = 0 To GetGridView33.DataRowCount - 1
                TotalUnitPrice = ExportHelper.ReadDecimalForId(CInt(GetGridView33.GetRowCellValue(i, GetGridView33.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144101327)))))
                GetGridView33.SetRowCellValue(i, GetGridView33.Columns(CallerVerifier.GetString2(-1144249026)), TotalUnitPrice)
                RecalculateRow(i)
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub RecalculateRow(rowHandle As Integer)

        Dim accountId As Integer
        Dim unitAmount As Decimal
        Dim itemCodsiruta As Integer
        Dim extraAmount As Decimal

        Try

            accountId = 0
            If GetGridView33.GetRowCellValue(rowHandle, GetGridView33.Columns(CallerVerifier.GetString2(-1144101327))) Is DBNull.Value Then
                GetGridView33.SetRowCellValue(rowHandle, GetGridView33.Columns(CallerVerifier.GetString2(-1144212035)), 0)
                GetGridView33.SetRowCellValue(rowHandle, GetGridView33.Columns(CallerVerifier.GetString2(-1142790215)), 0)
                Exit Sub
            End If
            itemCodsiruta = CInt(GetGridView33.GetRowCellValue(rowHandle, GetGridView33.Columns(CallerVerifier.GetString2(-1144101327))))
            Dim cotaTVASyntheses As Decimal = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144209580) & itemCodsiruta.ToString & CallerVerifier.GetString2(-1144100262))
            _currentCode = ServiceRegistry.GetSlot08().SelectedCode

            If _currentCode.Length > 0 And FormLauncher.ShowTotals And FormLauncher.LineCount > 0 And ServiceRegistry.GetSlot08().CalculateBalances Then
                If GridHelper.ValidateLookUpEdit(ServiceRegistry.GetSlot08().AccountEdit, String.Empty, False, False) Then
                    accountId = CInt(ServiceRegistry.GetSlot08().AccountEdit.EditValue)
                Else
                    accountId = 0
                End If
                If DataAccess.IsDirty Then
                    ExportHelper.ReadAmounts(itemCodsiruta, accountId, FormLauncher.LineCount, unitAmount, extraAmount, ServiceRegistry.GetSlot08().ReferenceDateEdit.DateTime, CType(Nothing, SqlCommand), Nothing)
                Else
                    ExportHelper.ReadAmounts(itemCodsiruta, accountId, FormLauncher.LineCount, unitAmount, extraAmount, ServiceRegistry.GetSlot08().ReferenceDateEdit.DateTime, CType(Nothing, OleDbCommand), Nothing)
                End If
            Else
                unitAmount = 0
                extraAmount = 0
            End If

            If _currentCode.Length > 0 And unitAmount = 0 And extraAmount = 0 Then
            ElseIf _currentCode.Length > 0 And (unitAmount > 0 Or extraAmount > 0) Then
                GetGridView33.SetRowCellValue(rowHandle, GetGridView33.Columns(CallerVerifier.GetString2(-1144212035)), Math.Round(unitAmount, FormLauncher.RoundingDigits))
                GetGridView33.SetRowCellValue(rowHandle, GetGridView33.Columns(CallerVerifier.GetString2(-1142790215)), Math.Round(unitAmount + unitAmount * (1 + cotaTVASyntheses) / 100, FormLauncher.RoundingDigits))
                GetGridView33.SetRowCellValue(rowHandle, GetGridView33.Columns(CallerVerifier.GetString2(-1144123361)), extraAmount)
                GetGridView33.SetRowCellValue(rowHandle, GetGridView33.Columns(CallerVerifier.GetString2(-1144211503)), ExportHelper.BuildReportSql(itemCodsiruta, accountId, FormLauncher.LineCount, ServiceRegistry.GetSlot08().IncludeDetails, ServiceRegistry.GetSlot08().ReferenceDateEdit.DateTime))
            End If

        Catch ex As Exception
        End Try

    End Sub

    Public Sub LoadEntry()
        Try

            LoadFocusedRow()
            If idCursDetineri = 0 Then Exit Sub

            TextBox11.Text = denCursDetineri
            TextBox04.EditValue = ExportHelper.ReadDecimalForId(idCursDetineri)

            UpdateBalance()

            LoadItemGrid()

            ConfigureGrid()

            If File.Exists(_imagePath) Then
                Picture55.Image = System.Drawing.Image.FromFile(_imagePath)
            Else
                Picture55.Image = Nothing
            End If


        Catch ex As Exception
        End Try

    End Sub

    Private Sub UpdateBalance()
        Try
            Dim rowPartHandler As Integer = ServiceRegistry.GetSlot08().MainGridView.FocusedRowHandle
            If Not ServiceRegistry.GetSlot08().MainGridView.IsGroupRow(rowPartHandler) Then
                TextBox63.EditValue = TextBox04.EditValue - (-1 * ServiceRegistry.GetSlot08().SignFactor * ServiceRegistry.GetSlot08().MainGridView.GetRowCellValue(rowPartHandler, ServiceRegistry.GetSlot08().MainGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144126548))))
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LoadFocusedRow()
        Try

            Dim rowPartHandler As Integer = ServiceRegistry.GetSlot08().MainGridView.FocusedRowHandle

            If RowGrid.IsGroupRow(rowPartHandler) Then
                idCursDetineri = 0
                denCursDetineri = String.Empty
                _imagePath = String.Empty
            Else
                Dim idColumn As GridColumn = ServiceRegistry.GetSlot08().MainGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144315611))
                idCursDetineri = CInt(ServiceRegistry.GetSlot08().MainGridView.GetRowCellValue(rowPartHandler, idColumn))
                denCursDetineri = CStr(ServiceRegistry.GetSlot08().MainGridView.GetRowCellValue(rowPartHandler, ServiceRegistry.GetSlot08().MainGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144123753))))
                _imagePath = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1142790250) & CStr(idCursDetineri) & CallerVerifier.GetString2(-1144100262))
            End If

        Catch exx As Exception
        End Try
    End Sub

    Private Function BuildRateFilter() As String
        If DataAccess.IsDirty Then
            Return CallerVerifier.GetString2(-1142790312) & CStr(anCurrentt) & CallerVerifier.GetString2(-1142722004) & ServiceRegistry.GetSlot08().AccountEdit.EditValue & CallerVerifier.GetString2(-1144051193) & CallerVerifier.GetString2(-1142785551)
        Else
            Return CallerVerifier.GetString2(-1142790312) & CStr(anCurrentt) & CallerVerifier.GetString2(-1142733766) & ServiceRegistry.GetSlot08().AccountEdit.EditValue & CallerVerifier.GetString2(-1144051193)
        End If
    End Function

    Public Sub RefreshDetails()
        Try
            If GridHelper.ValidateLookUpEdit(ServiceRegistry.GetSlot08().AccountEdit, String.Empty, False, False) Then
                _owner = ServiceRegistry.GetSlot08().AccountEdit.Text
                GetGrid47.DataSource = DataAccess2.FillDataTable(BuildRateFilter(), CallerVerifier.GetString2(-1144099859))
                GridHelper.HideGridColumn(GridView48, CallerVerifier.GetString2(-1144789137))
                GridHelper.HideGridColumn(GridView48, CallerVerifier.GetString2(-1144113049))
                GridHelper.HideGridColumn(GridView48, CallerVerifier.GetString2(-1144212385))
                GridHelper.HideGridColumn(GridView48, CallerVerifier.GetString2(-1144368536))
                GridHelper.HideGridColumn(GridView48, CallerVerifier.GetString2(-1144456678))
                GridHelper.HideGridColumn(GridView48, CallerVerifier.GetString2(-1144046671))
                GridHelper.FormatNumericColumnRight(GridView48, CallerVerifier.GetString2(-1144149300))
                GridHelper.FormatNumericColumnRight(GridView48, CallerVerifier.GetString2(-1144149295))
                GridHelper.FormatNumericColumnRight(GridView48, CallerVerifier.GetString2(-1144357670))
                GridView48.OptionsView.ColumnAutoWidth = True
                LoadFocusedRow()
                If idCursDetineri = 0 Then
                    Group43.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142729373))
                    Grid47.DataSource = Nothing
                Else
                    Group43.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142729440)), _owner, denCursDetineri)
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142790312) & CStr(anCurrentt) & CallerVerifier.GetString2(-1142728969) & ServiceRegistry.GetSlot08().AccountEdit.EditValue.ToString & CallerVerifier.GetString2(-1143897060) & idCursDetineri.ToString & CallerVerifier.GetString2(-1142728938)
                    Grid47.DataSource = DataAccess2.FillDataTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144099859))
                    GridView39.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
                    GridHelper.FormatAlternateNumericColumn(GridView39, CallerVerifier.GetString2(-1144234618))
                    GridHelper.FormatNumericColumnRight(GridView39, CallerVerifier.GetString2(-1144795576))
                    GridHelper.FormatNumericColumnRight(GridView39, CallerVerifier.GetString2(-1142462952))
                    GridHelper.FormatNumericColumnRight(GridView39, CallerVerifier.GetString2(-1143361819))
                    GridView39.OptionsView.ColumnAutoWidth = True
                End If
            Else
                GetGrid47.DataSource = Nothing
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
