' Fills defaults into new grid rows, checks each row before the grid commits it, and sets up the
' search lookup popup shown in the KODU column. A row passes only if its required columns are
' filled. When Code05 is 2 and PriceFactor is nonzero, it must also pass a balance check that
' compares a total read from the database with the row's KDV value scaled by PriceFactor. Moving
' focus to KODU filters and sizes that column's popup, and any column whose Tag is an Integer caps
' the editor's text length. Date edits mark the form dirty, and the start date is checked against
' bounds read from the database.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Partial Public NotInheritable Class RecordEditForm5
    Inherits XtraForm

    ''' <summary>
    ''' Scales the row's KDV amount in the OnValidateRow balance check; while it is zero that check
    ''' is skipped entirely, whatever Code05 holds.
    ''' </summary>
    Public PriceFactor As Short

    ''' <summary>
    ''' Runs when the grid creates a row and writes a default into each listed column. The writes
    ''' share one Try, so an exception in any of them leaves the later columns unwritten and shows
    ''' no message.
    ''' </summary>
    Private Sub OnInitNewRow(ByVal sender As Object, ByVal e As InitNewRowEventArgs) Handles GridView1.InitNewRow
        Try

            ' Only a wholly new record gets a fresh DOVIZKODU here. On existing records the column
            ' keeps whatever the grid gave it, and OnValidateRow looks up Amount12 only when
            ' DOVIZKODU is not DBNull.
            If _isNewRecord2 Then
                SuppressNextCellChange = True
                GridView1.SetRowCellValue(GridView1.FocusedRowHandle, GridView1.Columns("DOVIZKODU"), NextSequenceNumber())
            End If
            ' SuppressNextCellChange is set again before every write, so each SetRowCellValue starts with it True
            ' whatever the previous write caused.
            SuppressNextCellChange = True
            GridView1.SetRowCellValue(GridView1.FocusedRowHandle, GridView1.Columns(CallerVerifier.GetString2(-1144125052)), 0.0)
            SuppressNextCellChange = True
            GridView1.SetRowCellValue(GridView1.FocusedRowHandle, GridView1.Columns("TICMIKTAR"), 0.0)
            SuppressNextCellChange = True
            GridView1.SetRowCellValue(GridView1.FocusedRowHandle, GridView1.Columns("OTVMIKTAR"), 0.0)
            SuppressNextCellChange = True
            ' TUR and CDVZ take the form's _defaultAmount and Bradezo as they are at the moment
            ' the row is created.
            GridView1.SetRowCellValue(GridView1.FocusedRowHandle, GridView1.Columns("TUR"), _defaultAmount)
            SuppressNextCellChange = True
            GridView1.SetRowCellValue(GridView1.FocusedRowHandle, GridView1.Columns("CDVZ"), Bradezo)
            SuppressNextCellChange = True
            ' SPKODU is set to DBNull explicitly, so a new row starts with no value in that column
            ' rather than an empty string or zero.
            GridView1.SetRowCellValue(GridView1.FocusedRowHandle, GridView1.Columns("SPKODU"), DBNull.Value)
            SuppressNextCellChange = True
            GridView1.SetRowCellValue(GridView1.FocusedRowHandle, GridView1.Columns("sipno"), CallerVerifier.GetString2(-1143014879))
            SuppressNextCellChange = True
            ' This write targets e.RowHandle, the handle the event passes for the new row, whereas
            ' the writes above target GridView1.FocusedRowHandle.
            GridView1.SetRowCellValue(e.RowHandle, GridView1.Columns("dvzkur"), 0.0)
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Runs before the grid commits a row. Every GridHelper check is handed e and all of them run
    ''' in sequence, because nothing here returns early. The balance check further down can set
    ''' e.Valid to False on its own.
    ''' </summary>
    Private Sub OnValidateRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles GridView1.ValidateRow
        Try
            Dim view As GridView
            view = CType(sender, GridView)

            GridHelper.ValidateNonZeroInteger(view, "KODU", e)
            GridHelper.ValidateNonEmptyString(view, "ADI", e)
            GridHelper.ValidateNonZeroInteger(view, CallerVerifier.GetString2(-1144212466), e)
            GridHelper.ValidateColumnNotEmpty(view, "KDV", e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144110079), e, True)
            GridHelper.ValidateColumnNotEmpty(view, "TUR", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "TICMIKTAR", e, True)
            GridHelper.ValidateColumnNotEmpty(view, "OTVMIKTAR", e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144010416), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144122903), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144125052), e, True)
            ' With Code04 equal to 2 this column must hold a nonzero decimal; otherwise it only
            ' has to be non-empty.
            If Code04 = 2 Then
                GridHelper.ValidateNonZeroDecimal(view, CallerVerifier.GetString2(-1144113078), e)
            Else
                GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144113078), e, True)
            End If

            ' Both conditions are always evaluated because the operator is And; the balance check
            ' runs only when both are true.
            If Code05 = 2 And PriceFactor <> 0 Then
                Dim araToplam As Decimal = 0
                ' When RegionLookUp2 passes ValidateLookUpEdit, the query is narrowed by its
                ' EditValue as well as by KODU; otherwise only KODU is used. Single quotes in both
                ' values are doubled before they are placed inside the SQL text.
                If GridHelper.ValidateLookUpEdit(RegionLookUp2, String.Empty, False, False) Then
                    araToplam = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1142773346) + GridView1.GetRowCellValue(e.RowHandle, GridView1.Columns("KODU")).ToString().Replace("'", "''") + CallerVerifier.GetString2(-1142773413) & Convert.ToString(RegionLookUp2.EditValue).Replace("'", "''") & CallerVerifier.GetString2(-1144100262))
                Else
                    araToplam = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144207669) + GridView1.GetRowCellValue(e.RowHandle, GridView1.Columns("KODU")).ToString().Replace("'", "''") + CallerVerifier.GetString2(-1144100262))
                End If
                ' vergi is the row's KDV value, read through AppHelper.ParseRoundedDecimal with 8
                ' as its second argument.
                Dim vergi As Decimal = AppHelper.ParseRoundedDecimal(GridView1.GetRowCellValue(e.RowHandle, GridView1.Columns.ColumnByFieldName("KDV")), 8)
                Dim stunkardi As String = GridView1.GetRowCellValue(e.RowHandle, GridView1.Columns.ColumnByFieldName("ADI"))
                ' Amount12 is reset on every validation, so a value from a previously checked row
                ' cannot carry over. On new records it stays 0, which means the whole KDV amount
                ' counts against the total.
                Amount12 = 0
                If Not _isNewRecord2 Then
                    If Not GridView1.GetRowCellValue(e.RowHandle, GridView1.Columns.ColumnByFieldName("DOVIZKODU")) Is DBNull.Value Then
                        Amount12 = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1142773459) + GridView1.GetRowCellValue(e.RowHandle, GridView1.Columns.ColumnByFieldName("DOVIZKODU")).ToString().Replace("'", "''") + CallerVerifier.GetString2(-1144100262))
                    End If
                End If
                ' The expression equals araToplam + (vergi - Amount12) * PriceFactor. For example,
                ' araToplam 10, vergi 15, Amount12 3 and PriceFactor -1 give 10 - 12 = -2, so the
                ' row is rejected; with PriceFactor 1 they give 22 and the row passes. Rounding to
                ' 3 places first means a result of -0.0004 becomes 0 and is accepted.
                If Math.Round(araToplam - ((vergi - Amount12) * PriceFactor * -1), 3, MidpointRounding.AwayFromZero) < 0 Then
                    e.Valid = False
                    ' The region code is shown in the message only when a region is selected;
                    ' otherwise ControlTypeName is cleared so text from an earlier failure is not
                    ' repeated.
                    If GridHelper.ValidateLookUpEdit(RegionLookUp2, String.Empty, False, False) Then
                        DataAccess.ControlTypeName = "Kodu:" + RegionLookUp2.Text
                    Else
                        DataAccess.ControlTypeName = String.Empty
                    End If
                    ' The error message names the row's ADI value, the region text if any, and
                    ' both compared amounts, and it is attached to the KDV column.
                    GridView1.SetColumnError(GridView1.Columns("KDV"), CallerVerifier.GetString2(-1144279679) + stunkardi + DataAccess.ControlTypeName + CallerVerifier.GetString2(-1142783162) + araToplam.ToString + CallerVerifier.GetString2(-1142783173) + vergi.ToString + CallerVerifier.GetString2(-1142783216))
                Else
                    ' On success the KDV error is cleared on the underlying DataRow of the
                    ' validated row.
                    Dim dRow As System.Data.DataRow
                    dRow = view.GetDataRow(e.RowHandle)
                    dRow.SetColumnError("KDV", String.Empty)
                End If
            End If
        Catch ex As Exception
            ' An exception here reports its message through ShowTimedAlert with 10000 as the
            ' duration argument; e.Valid keeps whatever the checks had set before the exception.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142631423) + ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Disposes DataView1 and sets it to Nothing, so calling this again does nothing.
    ''' </summary>
    Private Sub DisposeRowView(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If DataView1 IsNot Nothing Then
                DataView1.Dispose()
                DataView1 = Nothing
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Two independent Try blocks: the first sets up the KODU lookup popup, and the second sets the
    ''' editor's length limit. A failure in the first still lets the second run.
    ''' </summary>
    Private Sub OnFocusedColumnChanged(sender As Object, e As EventArgs)
        Try
            Dim View As GridView = DirectCast(sender, GridView)
            If View.FocusedColumn.FieldName = "KODU" Then
                If TypeOf View.ActiveEditor Is SearchLookUpEdit Then
                    ' PlateNumber, OwnerName and OwnerCode are read from CategoryLookUp2 before
                    ' the filter is built, because BuildAutoFilter needs them and OwnerCode is
                    ' compared with "MUSTERI".
                    PlateNumber = CategoryLookUp2.GetColumnValue(CallerVerifier.GetString2(-1144699691))
                    OwnerName = CategoryLookUp2.GetColumnValue("SPADI")
                    OwnerCode = CategoryLookUp2.GetColumnValue("TIP")
                    Dim ar As SearchLookUpEdit = CType(View.ActiveEditor, SearchLookUpEdit)
                    ' New records may only pick active rows (AKTIF = 1), optionally narrowed
                    ' further by the auto filter. Existing records clear and disable the filter so
                    ' that any row, inactive ones included, can be shown.
                    If _isNewRecord2 Then
                        Dim ActiveStr As String = "AKTIF = 1 "
                        Try
                            ' Status is loaded on first use. If loading it or building the auto
                            ' filter throws, the inner Catch keeps ActiveStr as just the AKTIF
                            ' condition, and that filter is still applied.
                            If InvoiceModels.Status Is Nothing Then DataImporter.LoadConfiguration()
                            If InvoiceModels.Status.AD_AutoFilterLinks Then
                                If PlateNumber.Length > 0 Then
                                    Text20 = DataImporter.BuildAutoFilter(PlateNumber, OwnerName, IIf(OwnerCode = "MUSTERI", True, False), CallerVerifier.GetString2(-1142782968))
                                    If Text20.Length > 0 Then
                                        ActiveStr = ActiveStr + " AND " + Text20 + CallerVerifier.GetString2(-1144100262)
                                    End If
                                End If
                            End If
                        Catch
                        End Try
                        CType(CType(ar.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View, DevExpress.XtraGrid.Views.Base.ColumnView).ActiveFilterString = ActiveStr
                        CType(CType(ar.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View, DevExpress.XtraGrid.Views.Base.ColumnView).ActiveFilterEnabled = True
                        ' Clearing the find text stops an earlier search from combining with the
                        ' new filter.
                        CType(CType(ar.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View, DevExpress.XtraGrid.Views.Base.ColumnView).ApplyFindFilter(String.Empty)
                    Else
                        CType(CType(ar.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View, DevExpress.XtraGrid.Views.Base.ColumnView).ActiveFilterString = String.Empty
                        CType(CType(ar.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View, DevExpress.XtraGrid.Views.Base.ColumnView).ActiveFilterEnabled = False
                    End If
                    ' PopulateViewColumns rebuilds the popup's columns, so the hiding and width
                    ' settings below must come after it to take effect on the rebuilt columns.
                    CType(ar.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).PopulateViewColumns()

                    Try
                        ' VERGISON and acik each sit in their own Try, so if either column is
                        ' absent the rest still runs. A missing AKTIF, EKLEMETAR or named column
                        ' instead falls to the Catch that shows the MEQ alert and calls
                        ' ShowCapacityWarning.
                        CType(CType(ar.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(0).Visible = False
                        CType(ar.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).BestFitMode = BestFitMode.None
                        CType(ar.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View.OptionsView.ColumnAutoWidth = False
                        CType(ar.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View.BestFitColumns()
                        CType(CType(ar.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(CallerVerifier.GetString2(-1144246832)).Width = 470
                        Try
                            CType(CType(ar.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View, DevExpress.XtraGrid.Views.Base.ColumnView).Columns("VERGISON").Width = 0
                        Catch
                        End Try
                        Try
                            CType(CType(ar.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View, DevExpress.XtraGrid.Views.Base.ColumnView).Columns("acik").Width = 0
                        Catch
                        End Try
                        CType(CType(ar.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View, DevExpress.XtraGrid.Views.Base.ColumnView).Columns("AKTIF").Width = 0
                        CType(CType(ar.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(CallerVerifier.GetString2(-1144230245)).Width = 0
                        CType(CType(ar.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View, DevExpress.XtraGrid.Views.Base.ColumnView).Columns("EKLEMETAR").Width = 70

                        Dim xo = CType(CType(ar.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(CallerVerifier.GetString2(-1144246832))
                        xo.AppearanceHeader.TextOptions.WordWrap = WordWrap.Wrap

                        ' The popup width is the sum of the visible column widths plus 50. Columns
                        ' set to Width 0 stay visible but add nothing, so a 470 column plus a 70
                        ' column and 0-width columns gives 540 + 50 = 590 before the other columns
                        ' are counted.
                        Dim ValidWidth As Integer = 0
                        For Each col As DevExpress.XtraGrid.Columns.GridColumn In CType(CType(ar.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View, DevExpress.XtraGrid.Views.Base.ColumnView).VisibleColumns
                            ValidWidth += col.Width
                        Next col
                        CType(ar.Properties, DevExpress.XtraEditors.Repository.RepositoryItemPopupBase).PopupFormWidth = ValidWidth + 50
                    Catch ex As Exception
                        GridHelper.ShowTimedAlert("MEQ" + ex.Message.ToString, 10000)
                        ExportHelper.ShowCapacityWarning()
                    End Try

                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("TX" + ex.Message.ToString, 10000)

        End Try
        Try
            ' An Integer Tag on the focused column becomes the text editor's MaxLength as an
            ' absolute value, so a Tag of -20 and a Tag of 20 both allow 20 characters. This part
            ' reads GridView1 rather than the sender.
            If TypeOf GridView1.FocusedColumn.Tag Is Integer Then
                If TypeOf GridView1.ActiveEditor Is TextEdit Then
                    CType(GridView1.ActiveEditor, TextEdit).Properties.MaxLength = Math.Abs(CType(GridView1.FocusedColumn, DevExpress.XtraGrid.Columns.GridColumn).Tag)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("vr" + ex.Message.ToString, 10000)
        End Try

    End Sub
    ''' <summary>
    ''' Sets widths by column position, positions 0 to 8, with position 7 addressed by the name
    ''' bakiye. If the lookup has fewer columns, the exception is swallowed and every later setting,
    ''' PopupFormWidth included, is skipped.
    ''' </summary>
    Private Sub ConfigureLookUpColumns(lookUp As DevExpress.XtraEditors.SearchLookUpEdit)
        Try
            CType(lookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View.OptionsView.ColumnAutoWidth = False
            CType(lookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).PopulateViewColumns()
            CType(CType(lookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(0).Visible = False
            CType(CType(lookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(1).Width = 100
            CType(CType(lookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(2).Width = 250
            CType(CType(lookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(3).Width = 160
            CType(CType(lookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(4).Width = 50
            CType(CType(lookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(5).Width = 100
            CType(CType(lookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(6).Width = 70
            CType(CType(lookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View, DevExpress.XtraGrid.Views.Base.ColumnView).Columns("bakiye").Width = 90
            CType(CType(lookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(8).Width = 90
            CType(CType(lookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View, DevExpress.XtraGrid.Views.Base.ColumnView).Columns("bakiye").DisplayFormat.FormatType = FormatType.Custom
            ' The format string is "n" followed by FormLauncher.ColorSchemeIndex; an index of 2
            ' gives "n2", which shows bakiye as a number with two decimals, aligned right.
            CType(CType(lookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View, DevExpress.XtraGrid.Views.Base.ColumnView).Columns("bakiye").DisplayFormat.FormatString = "n" + FormLauncher.ColorSchemeIndex.ToString
            CType(CType(lookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View, DevExpress.XtraGrid.Views.Base.ColumnView).Columns("bakiye").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
            ' The fixed 850 popup width is set before BestFitColumns and BestFitMode are applied.
            CType(lookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemPopupBase).PopupFormWidth = 850
            CType(lookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View.BestFitColumns()
            CType(lookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).BestFitMode = BestFitMode.BestFitResizePopup
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Marks the form dirty on every change, before the range check. Each non-empty date runs two
    ''' database queries for the lower and upper bounds. A date outside them only raises a warning;
    ''' the value is kept.
    ''' </summary>
    Private Sub CheckDateRange(sender As Object, e As EventArgs) Handles StartDateEdit.EditValueChanged
        _isDirty = True
        Try
            ' DateTime.MinValue is what an empty date editor reports, so the check is skipped
            ' while no date is chosen.
            If StartDateEdit.DateTime <> DateTime.MinValue Then
                If Not (StartDateEdit.DateTime >= DataAccess2.ExecuteScalarObject(CallerVerifier.GetString2(-1144153147)) And StartDateEdit.EditValue <= DataAccess2.ExecuteScalarObject(CallerVerifier.GetString2(-1144153203))) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Vade tarihi seçilen saklama vadesi aralığında değil."), TranslationModule.Translate("Uyarı!"),
                                                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                End If
            End If


        Catch

        End Try
    End Sub


    ''' <summary>
    ''' Only flags the form as changed; the edit itself is not inspected.
    ''' </summary>
    Private Sub MarkDateChecked(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Like MarkDateChecked, it only sets _isDirty to True.
    ''' </summary>
    Private Sub MarkDateChanged(sender As Object, e As EventArgs)
        _isDirty = True

    End Sub

End Class
