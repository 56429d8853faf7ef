' Shows the details of the row focused in RecordEditForm5's main grid, which it reaches through
' ServiceRegistry, and fills its own editors and grids from database queries. On load the form
' registers itself, restores its bounds, sets editor masks and reads anCurrentt, then fills the
' header editors from RecordEditForm5's code and translates the form. LoadEntry, LoadItemGrid,
' RefreshDetails and LoadBatchGrid take the focused row's key into idCursDetineri or TargetId,
' build query text and bind the results. DataAccess.IsDirty picks the SQL Server reader path or
' the OleDb one, and several queries are left in the shared DataAccess.ControlTypeName before they
' run.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO
Imports DevExpress.XtraGrid.Columns

Partial Public NotInheritable Class AllocationForm3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' CodeEdit, TitleEdit, TotalEdit and ValueEdit take the four columns that LoadDetailFields
    ''' reads. DetailsTab is hidden when RecordEditForm5 has no code text.
    ''' </summary>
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

    ''' <summary>
    ''' Key of the focused main-grid row, set by LoadFocusedRow. Zero means no usable row: LoadEntry
    ''' stops early and RefreshDetails shows its empty caption with Grid38 unbound.
    ''' </summary>
    Public idCursDetineri As Integer
    Public denCursDetineri As String
    ''' <summary>
    ''' Read once in HandleFormLoad and spliced into every rate query. It stays zero if the load
    ''' fails before that read.
    ''' </summary>
    Private anCurrentt As Short
    ' The documents list OpenFocusedRowItem reads: no piece creates or fills it (not in the source).
    Friend WithEvents DocumentsGridView As DevExpress.XtraGrid.Views.Grid.GridView

    ' RecordEditForm5, whose detail window this is, names these members otherwise:
    ' the balance and total editors UpdateBalance fills, the target's name, tab control and page,
    ' the target key (TargetId) and the loads keyed on it.
    Public SelectedRowHandle As Integer
    Friend ReadOnly Property BalanceTextEdit As DevExpress.XtraEditors.TextEdit
        Get
            Return TextBox06
        End Get
    End Property
    Friend ReadOnly Property TotalAmountTextEdit As DevExpress.XtraEditors.TextEdit
        Get
            Return TextBox04
        End Get
    End Property
    Friend ReadOnly Property TypeNameTextEdit As DevExpress.XtraEditors.TextEdit
        Get
            Return TextBox11
        End Get
    End Property
    Friend ReadOnly Property DetailTabControl As DevExpress.XtraTab.XtraTabControl
        Get
            Return TabControl01
        End Get
    End Property
    Friend ReadOnly Property FirstTabPage As DevExpress.XtraTab.XtraTabPage
        Get
            Return TabPage03
        End Get
    End Property
    ''' <summary>
    ''' Reads and writes TargetId directly, so setting it before LoadHistory chooses which rows
    ''' LoadBatchGrid queries.
    ''' </summary>
    Public Property SelectedItemId As Integer
        Get
            Return TargetId
        End Get
        Set(value As Integer)
            TargetId = value
        End Set
    End Property
    ''' <summary>
    ''' LoadDetails and RefreshTotals both delegate to LoadEditors, so any change there affects the
    ''' first fill and the recomputation after a price edit alike.
    ''' </summary>
    Public Sub LoadDetails()
        LoadEditors()
    End Sub
    Public Sub LoadHistory()
        LoadBatchGrid()
    End Sub
    ' Called after a price of the focused row changed: the target's totals are summed again.
    Public Sub RefreshTotals()
        LoadEditors()
    End Sub
    ' Called when the focused row is no target group: empties what LoadDetails and LoadHistory fill.
    Public Sub ClearDetails()
        ' TargetId is reset as well, so LoadHistory called without a new SelectedItemId queries
        ' with key 0.
        TargetId = 0
        TextBox11.Text = String.Empty
        ' Assigning Nothing through the shared BaseEdit type empties text editors and spin boxes
        ' alike. Add any new detail editor to this array so it is cleared too.
        For Each edit As DevExpress.XtraEditors.BaseEdit In New DevExpress.XtraEditors.BaseEdit() {TextBox15, TextBox17, TextBox19, TextBox21, TextBox23, SpinBox25, SpinBox27}
            edit.EditValue = Nothing
        Next
        ' Only the history grid is unbound here; Grid32, Grid38 and Grid47 keep their rows.
        Grid29.DataSource = Nothing
    End Sub

    ''' <summary>
    ''' Saves the bounds that RestoreFormBounds reads on the next load and unchecks
    ''' RecordEditForm5's DetailViewCheckItem so that toggle matches the closed window. Any failure
    ''' is ignored, so closing always completes.
    ''' </summary>
    Private Sub HandleFormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            ServiceRegistry.GetRecordEditForm5().DetailViewCheckItem.Checked = False
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Hides TabPage57 when feature 211 is not allowed; if the check throws, the tab keeps its
    ''' current visibility.
    ''' </summary>
    Private Sub HideUnlessAllowed()
        Try

            If Not MainMenuHelper.IsFeatureAllowed(211, CallerVerifier.GetString2(-1144247508)) Then TabPage57.Visible = False

        Catch ex As Exception

        End Try
    End Sub
    Private Sub HandleFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ServiceRegistry.SetAllocationForm3(Me)
            FormLauncher.RestoreFormBounds(Me, 533, 544)

            ' The same mask text, a fixed prefix followed by FormLauncher.ColorSchemeIndex, is
            ' applied to five text editors and SpinBox25; SpinBox27 keeps its own mask. An
            ' exception on any line skips the remaining assignments.
            TextBox21.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) & FormLauncher.ColorSchemeIndex.ToString
            TextBox23.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) & FormLauncher.ColorSchemeIndex.ToString
            TextBox15.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) & FormLauncher.ColorSchemeIndex.ToString
            TextBox19.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) & FormLauncher.ColorSchemeIndex.ToString
            TextBox17.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) & FormLauncher.ColorSchemeIndex.ToString
            SpinBox25.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144186436) & FormLauncher.ColorSchemeIndex.ToString
            ' GetByteByLookup's result is stored in a Short; BuildRateFilter and RefreshDetails
            ' later splice it in with CStr.
            anCurrentt = DataAccess2.GetByteByLookup(CallerVerifier.GetString2(-1142082361))
        Catch ex As Exception
            ' A setup failure is shown to the user instead of aborting the load.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' The Finally block fills the header editors and translates the form even when the
            ' setup above failed part-way.
            Call LoadDetailFields()
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Runs its query only when RecordEditForm5's CodeTextEdit has text, otherwise hiding
    ''' DetailsTab. The query joins four qualified table paths and filters on that code after
    ''' AppHelper.EscapeQuotes has processed it.
    ''' </summary>
    Private Sub LoadDetailFields()
        Try
            If ServiceRegistry.GetRecordEditForm5().CodeTextEdit.Text.Length > 0 Then
                Dim sqlCert As String = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143958388), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142722407) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143958426), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142722463) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143958493), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142722488) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143018658), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142722479) & AppHelper.EscapeQuotes(ServiceRegistry.GetRecordEditForm5().CodeTextEdit.Text) & CallerVerifier.GetString2(-1144100262)
                ' True reads through DataAccess with a SqlDataReader, false through DataAccess2
                ' with an OleDbDataReader. Both branches copy the same four columns from the first
                ' row only; with no rows the editors keep whatever they held before.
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

    ''' <summary>
    ''' The query embeds TargetId and stays in DataAccess.ControlTypeName, overwriting earlier query
    ''' text there. One column is then hidden and four get translated captions. For TargetId 42, the
    ''' text "42" sits between the two fixed parts.
    ''' </summary>
    Public Sub LoadBatchGrid()
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142790677) & TargetId.ToString & CallerVerifier.GetString2(-1144253922)
            Grid29.DataSource = DataAccess2.FillDataTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144099859))
            GridView30.Columns(CallerVerifier.GetString2(-1144853677)).Visible = False
            GridView30.Columns(CallerVerifier.GetString2(-1144123753)).Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144246832))
            GridView30.Columns(CallerVerifier.GetString2(-1144126548)).Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144234618))
            GridView30.Columns(CallerVerifier.GetString2(-1144212035)).Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143394968))
            GridView30.Columns(CallerVerifier.GetString2(-1144010416)).Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144099913))
            GridView30.OptionsView.ColumnAutoWidth = True

            ' The total is summed from the rows just bound, so this must follow the DataSource
            ' assignment; the footer summary goes on the same column.
            _columnTotal = GridHelper.SumGridColumnRounded(GridView30, CallerVerifier.GetString2(-1144010416), String.Empty, String.Empty, True)
            GridHelper.AddFooterSummary(GridView30, CallerVerifier.GetString2(-1144010416), TranslationModule.Translate(CallerVerifier.GetString2(-1142790800)), 2)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' DocumentMode 1 and any value other than 2 or 3 give the same label, so mode 0 or 4 reads
    ''' like mode 1. An exception yields an empty caption.
    ''' </summary>
    Private Function GetRateTypeLabel() As String
        Try
            If ServiceRegistry.GetRecordEditForm5().DocumentMode = 1 Then
                Return TranslationModule.Translate(CallerVerifier.GetString2(-1144823392))
            ElseIf ServiceRegistry.GetRecordEditForm5().DocumentMode = 2 Then
                Return TranslationModule.Translate(CallerVerifier.GetString2(-1144823792))
            ElseIf ServiceRegistry.GetRecordEditForm5().DocumentMode = 3 Then
                Return TranslationModule.Translate(CallerVerifier.GetString2(-1144232838))
            Else
                Return TranslationModule.Translate(CallerVerifier.GetString2(-1144823392))
            End If
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' _currentCode comes from RecordEditForm5's DocumentName, or a fixed fallback when that is
    ''' empty. The item query runs only when CollectIdChain returns a non-empty chain for
    ''' idCursDetineri; otherwise the grid is unbound.
    ''' </summary>
    Public Sub LoadItemGrid()
        Try
            If ServiceRegistry.GetRecordEditForm5().DocumentName.Length > 0 Then
                _currentCode = ServiceRegistry.GetRecordEditForm5().DocumentName
            Else
                _currentCode = CallerVerifier.GetString2(-1144232732)
            End If
            Dim dataCell As String = ExportHelper.CollectIdChain(CallerVerifier.GetString2(-1144197126), idCursDetineri)
            If dataCell.Length > 0 Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142722133) & _currentCode & CallerVerifier.GetString2(-1142722295) & _currentCode & CallerVerifier.GetString2(-1142722287) & dataCell & CallerVerifier.GetString2(-1143060296)
                Grid32.DataSource = DataAccess2.FillDataTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144099859))
                GridView33.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
                ' GetRateTypeLabel is evaluated again for each caption. The second caption is that
                ' label, a fixed separator and a translated suffix.
                GridView33.Columns(CallerVerifier.GetString2(-1144212035)).Caption = GetRateTypeLabel()
                GridView33.Columns(CallerVerifier.GetString2(-1142790215)).Caption = GetRateTypeLabel() & CallerVerifier.GetString2(-1144118488) & TranslationModule.Translate(CallerVerifier.GetString2(-1144232585))
                GridView33.OptionsView.ColumnAutoWidth = True
                ' Runs after binding and before formatting and widths, because it writes into the
                ' bound rows' cells.
                RecalculateAllRows()
                GridHelper.FormatNumericColumnRight(GridView33, CallerVerifier.GetString2(-1144212035))
                GridHelper.FormatNumericColumnRight(GridView33, CallerVerifier.GetString2(-1142790215))
                GridView33.Columns(CallerVerifier.GetString2(-1144246835)).Width = 55
                GridView33.Columns(CallerVerifier.GetString2(-1144250686)).Width = 170
                GridView33.Columns(CallerVerifier.GetString2(-1144212035)).Width = 50
                GridView33.Columns(CallerVerifier.GetString2(-1142790215)).Width = 50
                GridView33.Columns(CallerVerifier.GetString2(-1144249026)).Width = 45
                GridView33.Columns(CallerVerifier.GetString2(-1144211503)).Width = 100
            Else
                Grid32.DataSource = Nothing
            End If
        Catch ex As Exception
            ' Unlike most handlers here, failures are shown, behind a fixed prefix.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144508128) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' For each data row from 0 to DataRowCount - 1, reads the row's id from the hidden column and
    ''' writes ReadDecimalForId's result into one column before RecalculateRow. An exception here
    ''' leaves the loop, so later rows keep their values.
    ''' </summary>
    Private Sub RecalculateAllRows()
        Try
            Dim TotalUnitPrice As Decimal
            For i As Integer = 0 To GridView33.DataRowCount - 1
                TotalUnitPrice = ExportHelper.ReadDecimalForId(CInt(GridView33.GetRowCellValue(i, GridView33.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144101327)))))
                GridView33.SetRowCellValue(i, GridView33.Columns(CallerVerifier.GetString2(-1144249026)), TotalUnitPrice)
                RecalculateRow(i)
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Prices one item row from its id and RecordEditForm5's state; every failure is swallowed and
    ''' leaves the row as far as it got.
    ''' </summary>
    Private Sub RecalculateRow(rowHandle As Integer)

        Dim accountId As Integer
        Dim unitAmount As Decimal
        Dim itemCodsiruta As Integer
        Dim extraAmount As Decimal

        Try

            accountId = 0
            ' A row without an id gets zero in both price columns and nothing else.
            If GridView33.GetRowCellValue(rowHandle, GridView33.Columns(CallerVerifier.GetString2(-1144101327))) Is DBNull.Value Then
                GridView33.SetRowCellValue(rowHandle, GridView33.Columns(CallerVerifier.GetString2(-1144212035)), 0)
                GridView33.SetRowCellValue(rowHandle, GridView33.Columns(CallerVerifier.GetString2(-1142790215)), 0)
                Exit Sub
            End If
            itemCodsiruta = CInt(GridView33.GetRowCellValue(rowHandle, GridView33.Columns(CallerVerifier.GetString2(-1144101327))))
            ' This decimal, read per item with MainMenuHelper.EditionName in the query, enters
            ' only the second price formula below.
            Dim cotaTVASyntheses As Decimal = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144209580) & itemCodsiruta.ToString & CallerVerifier.GetString2(-1144100262))
            ' Overwrites the _currentCode that LoadItemGrid set, so an empty DocumentName here
            ' skips the price writes even though LoadItemGrid used its fallback.
            _currentCode = ServiceRegistry.GetRecordEditForm5().DocumentName

            ' Amounts are read only when all four conditions hold, otherwise both are zero. VB's
            ' And evaluates every operand, so each property is read even when an earlier one is
            ' false.
            If _currentCode.Length > 0 And FormLauncher.ShowTotals And FormLauncher.LineCount > 0 And ServiceRegistry.GetRecordEditForm5().ReadAmountsEnabled Then
                ' accountId is the product lookup's value when that lookup validates, and 0
                ' otherwise.
                If GridHelper.ValidateSearchLookUpEdit(ServiceRegistry.GetRecordEditForm5().ProductSearchLookUp, String.Empty, False, False) Then
                    accountId = CInt(ServiceRegistry.GetRecordEditForm5().ProductSearchLookUp.EditValue)
                Else
                    accountId = 0
                End If
                ' Passing Nothing cast to SqlCommand or OleDbCommand makes VB pick the ReadAmounts
                ' overload for the active provider; both fill unitAmount and extraAmount by
                ' reference.
                If DataAccess.IsDirty Then
                    ExportHelper.ReadAmounts(itemCodsiruta, accountId, FormLauncher.LineCount, unitAmount, extraAmount, ServiceRegistry.GetRecordEditForm5().StartDateEdit.DateTime, CType(Nothing, SqlCommand), Nothing)
                Else
                    ExportHelper.ReadAmounts(itemCodsiruta, accountId, FormLauncher.LineCount, unitAmount, extraAmount, ServiceRegistry.GetRecordEditForm5().StartDateEdit.DateTime, CType(Nothing, OleDbCommand), Nothing)
                End If
            Else
                unitAmount = 0
                extraAmount = 0
            End If

            ' Only a non-empty code with a positive amount writes anything. Both amounts zero, an
            ' empty code, or a negative amount with the other at zero all leave the row as it
            ' stands.
            If _currentCode.Length > 0 And unitAmount = 0 And extraAmount = 0 Then
            ElseIf _currentCode.Length > 0 And (unitAmount > 0 Or extraAmount > 0) Then
                GridView33.SetRowCellValue(rowHandle, GridView33.Columns(CallerVerifier.GetString2(-1144212035)), Math.Round(unitAmount, FormLauncher.RoundingDigits))
                ' With unitAmount 100, cotaTVASyntheses 19 and RoundingDigits 2, the result is 100
                ' + 100 * (1 + 19) / 100 = 120.00.
                GridView33.SetRowCellValue(rowHandle, GridView33.Columns(CallerVerifier.GetString2(-1142790215)), Math.Round(unitAmount + unitAmount * (1 + cotaTVASyntheses) / 100, FormLauncher.RoundingDigits))
                GridView33.SetRowCellValue(rowHandle, GridView33.Columns(CallerVerifier.GetString2(-1144123361)), extraAmount)
                ' The last cell gets the string BuildReportSql returns, using the same item,
                ' account, line count and start date plus KeepOriginalPrice.
                GridView33.SetRowCellValue(rowHandle, GridView33.Columns(CallerVerifier.GetString2(-1144211503)), ExportHelper.BuildReportSql(itemCodsiruta, accountId, FormLauncher.LineCount, ServiceRegistry.GetRecordEditForm5().KeepOriginalPrice, ServiceRegistry.GetRecordEditForm5().StartDateEdit.DateTime))
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The order matters. LoadFocusedRow must set idCursDetineri first, and zero stops everything.
    ''' UpdateBalance reads the TextBox04 value set just before it, and LoadItemGrid needs the id
    ''' too.
    ''' </summary>
    Public Sub LoadEntry()
        Try

            LoadFocusedRow()
            If idCursDetineri = 0 Then Exit Sub

            TextBox09.Text = denCursDetineri
            TextBox04.EditValue = ExportHelper.ReadDecimalForId(idCursDetineri)

            UpdateBalance()

            LoadItemGrid()

            ConfigureGrid()

            ' The picture is loaded only when _imagePath names an existing file; otherwise the
            ' previous image is cleared.
            If File.Exists(_imagePath) Then
                Picture55.Image = System.Drawing.Image.FromFile(_imagePath)
            Else
                Picture55.Image = Nothing
            End If


        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Group rows are skipped. Otherwise the balance is TextBox04 + DocumentSign * cell: with 500,
    ''' sign -1 and cell 120 it is 500 - 120 = 380, and with sign 1 it is 620.
    ''' </summary>
    Private Sub UpdateBalance()
        Try
            Dim rowPartHandler As Integer = ServiceRegistry.GetRecordEditForm5().MainGridView.FocusedRowHandle
            If Not ServiceRegistry.GetRecordEditForm5().MainGridView.IsGroupRow(rowPartHandler) Then
                TextBox06.EditValue = TextBox04.EditValue - (-1 * ServiceRegistry.GetRecordEditForm5().DocumentSign * ServiceRegistry.GetRecordEditForm5().MainGridView.GetRowCellValue(rowPartHandler, ServiceRegistry.GetRecordEditForm5().MainGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144126548))))
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A group row resets the id, name and image path to empty values. Otherwise the id and name
    ''' come from the focused row of RecordEditForm5's MainGridView, and the image path from a
    ''' scalar query keyed on the id. A failed read leaves the earlier values in place.
    ''' </summary>
    Private Sub LoadFocusedRow()
        Try

            Dim rowPartHandler As Integer = ServiceRegistry.GetRecordEditForm5().MainGridView.FocusedRowHandle

            If GridView30.IsGroupRow(rowPartHandler) Then
                idCursDetineri = 0
                denCursDetineri = String.Empty
                _imagePath = String.Empty
            Else
                Dim idColumn As GridColumn = ServiceRegistry.GetRecordEditForm5().MainGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144315611))
                idCursDetineri = CInt(ServiceRegistry.GetRecordEditForm5().MainGridView.GetRowCellValue(rowPartHandler, idColumn))
                denCursDetineri = CStr(ServiceRegistry.GetRecordEditForm5().MainGridView.GetRowCellValue(rowPartHandler, ServiceRegistry.GetRecordEditForm5().MainGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144123753))))
                _imagePath = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1142790250) & CStr(idCursDetineri) & CallerVerifier.GetString2(-1144100262))
            End If

        Catch exx As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Both branches embed anCurrentt and the product lookup's EditValue but use different middle
    ''' pieces, and only the SQL Server branch appends an extra fixed tail.
    ''' </summary>
    Private Function BuildRateFilter() As String
        If DataAccess.IsDirty Then
            Return CallerVerifier.GetString2(-1142790312) & CStr(anCurrentt) & CallerVerifier.GetString2(-1142722004) & ServiceRegistry.GetRecordEditForm5().ProductSearchLookUp.EditValue & CallerVerifier.GetString2(-1144051193) & CallerVerifier.GetString2(-1142785551)
        Else
            Return CallerVerifier.GetString2(-1142790312) & CStr(anCurrentt) & CallerVerifier.GetString2(-1142733766) & ServiceRegistry.GetRecordEditForm5().ProductSearchLookUp.EditValue & CallerVerifier.GetString2(-1144051193)
        End If
    End Function

    ''' <summary>
    ''' Works only when the product lookup validates. It then fills Grid47, hides six columns and
    ''' right-aligns three before filling the per-row grid. An invalid lookup unbinds Grid47 but
    ''' leaves Grid38 and Group37 as they were.
    ''' </summary>
    Public Sub RefreshDetails()
        Try
            If GridHelper.ValidateSearchLookUpEdit(ServiceRegistry.GetRecordEditForm5().ProductSearchLookUp, String.Empty, False, False) Then
                _owner = ServiceRegistry.GetRecordEditForm5().ProductSearchLookUp.Text
                Grid47.DataSource = DataAccess2.FillDataTable(BuildRateFilter(), CallerVerifier.GetString2(-1144099859))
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
                ' Re-reads the focused row so the caption and Grid38 follow the main grid's
                ' current focus.
                LoadFocusedRow()
                If idCursDetineri = 0 Then
                    Group37.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1142729373))
                    Grid38.DataSource = Nothing
                Else
                    ' The translated template receives _owner and then denCursDetineri as its
                    ' first two format arguments.
                    Group37.Text = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142729440)), _owner, denCursDetineri)
                    ' This query text replaces whatever LoadBatchGrid or LoadItemGrid left in
                    ' DataAccess.ControlTypeName. It is keyed on anCurrentt, the product and
                    ' idCursDetineri.
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142790312) & CStr(anCurrentt) & CallerVerifier.GetString2(-1142728969) & ServiceRegistry.GetRecordEditForm5().ProductSearchLookUp.EditValue.ToString & CallerVerifier.GetString2(-1143897060) & idCursDetineri.ToString & CallerVerifier.GetString2(-1142728938)
                    Grid38.DataSource = DataAccess2.FillDataTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144099859))
                    GridView39.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
                    GridHelper.FormatAlternateNumericColumn(GridView39, CallerVerifier.GetString2(-1144234618))
                    GridHelper.FormatNumericColumnRight(GridView39, CallerVerifier.GetString2(-1144795576))
                    GridHelper.FormatNumericColumnRight(GridView39, CallerVerifier.GetString2(-1142462952))
                    GridHelper.FormatNumericColumnRight(GridView39, CallerVerifier.GetString2(-1143361819))
                    GridView39.OptionsView.ColumnAutoWidth = True
                End If
            Else
                Grid47.DataSource = Nothing
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
