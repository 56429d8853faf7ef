' Reacts to cell edits in the line grid of a record-editing form by branching on the name of the
' changed column. When an item is chosen, the handler loads that item's fields with one query,
' either through SqlClient when DataAccess.IsDirty is set or through OleDb otherwise. It may
' replace the item's name, id and value with those of another item, writes the derived values into
' the same row, and clears the line when the item cell is empty or zero. The other columns convert
' between related values of the row and then call RecalculateRow, UpdateTotalForRow or the form's
' recalculation methods. Form fields such as SuppressNextCellChange, _isFillingLine and Flag23
' carry state between the nested change events that each SetRowCellValue raises. The values loaded
' for the item (Number25, Number19, Amount06 and others) are also kept on the form for later
' steps.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class RecordEditForm5
    Inherits DevExpress.XtraEditors.XtraForm

#Region "ΟΡΙΣΜΟΣ ΕΓΓΡΑΦΩΝ ΣΤΟ GRID ΔΕΔΟΜΕΝΩΝ: "

    ''' <summary>
    ''' Dispatches on the name of the changed column. Every SetRowCellValue raises this event again,
    ''' so each internal write is preceded by SuppressNextCellChange = True. The guard below then swallows exactly
    ''' one event per flag. A write that sets the flag but raises no event leaves it set, and the
    ''' next real edit is swallowed. Writes made without the flag, or with _isFillingLine instead, are
    ''' handled like user edits.
    ''' </summary>
    Private Sub HandleCellValueChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles BandedGridView1.CellValueChanged
        ' Every branch runs inside this Try, so an exception from a query, a conversion or a grid
        ' write is reported as a timed alert instead of escaping the grid event. The Finally block
        ' runs in every case.
        Try
            ' While _isLoading is set, change events do nothing here apart from the Finally block,
            ' so filling the grid with stored rows starts no lookups.
            If Me._isLoading Then Exit Sub

            ' These locals start at zero on each event and only the item branch fills them.
            ' TmPrice in particular stays 0 unless a replacement-item query returns a row.
            Dim prmItem As Integer
            Dim TmPrice As Decimal
            Dim price As Decimal = 0
            If Me._priceMode = 0 Then
                price = 0
            End If
            ' The loading check comes first, so a flag that was set earlier is not consumed by
            ' events raised during loading. It is cleared before the exit, so one flag covers
            ' exactly one event.
            If Me.SuppressNextCellChange Then
                Me.SuppressNextCellChange = False
                Exit Sub
            End If
            ' prmItem stays 0 when the item cell is empty, and a value of 0 sends the item branch
            ' to the clearing code instead of a lookup.
            prmItem = 0

            ' Flag23 is raised before the write so that later line fills take the lookup that uses
            ' Text21. It also keeps the cell that a fill otherwise clears at its end. This write
            ' has no SuppressNextCellChange, so its own change event is handled.
            If e.Column.Name = CallerVerifier.GetString2(-1143027718) Then
                ' Nothing in this handler clears Flag23 again, so once set it steers every later
                ' item fill on this form into the Text21 lookup.
                Me.Flag23 = True
                ' The write targets the focused row, not e.RowHandle, and stores Number10 in the
                ' item column.
                BandedGridView1.SetRowCellValue(BandedGridView1.FocusedRowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144315611)), Me.Number10)
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1143027767) Then
                ' IsNullOrEmptyValue keeps prmItem at 0 for a DBNull or empty cell, where a direct
                ' conversion to Integer would fail.
                If Not AppHelper.IsNullOrEmptyValue(BandedGridView1.GetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144315611)))) Then
                    prmItem = BandedGridView1.GetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144315611)))
                End If
                ' Only a positive id is looked up. Zero or a negative value reaches the Else
                ' branch, which clears every field of the line.
                If prmItem > 0 Then
                    ' The item id is inserted into the SQL text as a plain integer. A true result
                    ' means the line is replaced by SelectRow2 for this item instead of being
                    ' filled in place.
                    Dim skvirina As Boolean = DataAccess2.ExecuteScalarBool(CallerVerifier.GetString2(-1142783970) & prmItem.ToString & CallerVerifier.GetString2(-1144100262))

                    If skvirina Then
                        ' -2147483647 is the DevExpress handle of the new item row. A row still
                        ' being added is dropped and replaced without a question, while an
                        ' existing row needs confirmation.
                        If e.RowHandle = -2147483647 Then
                            BandedGridView1.DeleteRow(e.RowHandle)
                            Me.SelectRow2(prmItem, False)
                        Else
                            Dim ans = XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142783550)), TranslationModule.Translate(CallerVerifier.GetString2(-1142783727)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                            ' Only Yes deletes the row and calls SelectRow2. No and Cancel leave
                            ' the row unchanged, and control goes on to the focus and editor steps
                            ' at the end of the item branch.
                            If ans = DialogResult.Yes Then
                                BandedGridView1.DeleteRow(e.RowHandle)
                                Me.SelectRow2(prmItem, False)
                            End If
                        End If
                    Else
                        ' These defaults stay in place when the item query returns no row, so the
                        ' fill then writes an empty name and zero values. The form fields reset
                        ' here would otherwise keep the values of the previously chosen item.
                        Dim MsName As String = String.Empty
                        Dim MsItem As Integer = 0
                        Dim MsItemType As Integer = 0
                        Dim MsItemSec As Integer = 0
                        Dim MsWeight As Decimal = 0
                        Dim MsPriceK As Decimal = 0
                        Me.Number21 = 0
                        Me.Number25 = 0
                        Me.Number19 = 0
                        Me.Amount06 = 0
                        Dim MsPriceN As Decimal = 0
                        Dim MsPriceD As Decimal = 0
                        TmPrice = 0
                        Dim MsJwt As String = String.Empty

                        ' The query text is built by concatenation. Each part that uses
                        ' DocumentName is added only when the name is non-empty, and the edition
                        ' name from MainMenuHelper is joined into one qualified path. The item id
                        ' closes the statement. The same text is sent to whichever provider is
                        ' chosen next.
                        Dim sql2 As String = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295961), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144295986) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355336), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144295984) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296004), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144296059) & IIf(Me.DocumentName.Length > 0, Me.DocumentName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144296089) & IIf(Me.DocumentName.Length > 0, Me.DocumentName & CallerVerifier.GetString2(-1143027923), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143027492) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296075), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144296105) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296141), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144296174) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295693), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144295714) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143027626), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143027649) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143027640), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294008) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143027710), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143027223) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143027214), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143027238) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143027283), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143027275) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355419), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142783302) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143027353), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143027387) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144791243) & MainMenuHelper.EditionName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143027393) & CallerVerifier.GetString2(-1143027427) & prmItem.ToString & CallerVerifier.GetString2(-1144100262)

                        ' IsDirty chooses the provider: DataAccess returns a SqlDataReader, and
                        ' DataAccess2 returns an OleDbDataReader. Both branches read the same
                        ' named fields in the same order into the same variables.
                        If DataAccess.IsDirty Then
                            Dim info0 As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sql2, True)
                            Try
                                ' Only the first row is read. With no rows, every variable keeps
                                ' the default set above.
                                If info0.HasRows Then
                                    info0.Read()
                                    ' Each field is assigned through late-bound conversion to the
                                    ' variable's type. A DBNull field therefore raises an
                                    ' exception, which the outer Catch reports, and no later field
                                    ' is read.
                                    MsName = info0.Item(CallerVerifier.GetString2(-1144295887))
                                    MsItem = info0.Item(CallerVerifier.GetString2(-1144296924))
                                    Me.Number25 = info0.Item(CallerVerifier.GetString2(-1143027910))
                                    Me.Flag32 = info0.Item(CallerVerifier.GetString2(-1144230262))
                                    MsItemSec = info0.Item(CallerVerifier.GetString2(-1144296947))
                                    MsWeight = info0.Item(CallerVerifier.GetString2(-1143020938))
                                    MsPriceN = info0.Item(CallerVerifier.GetString2(-1143027133))
                                    MsPriceD = info0.Item(CallerVerifier.GetString2(-1143027105))
                                    MsItemType = info0.Item(CallerVerifier.GetString2(-1143027786))
                                    MsJwt = info0.Item(CallerVerifier.GetString2(-1143027816))
                                    MsPriceK = info0.Item(CallerVerifier.GetString2(-1143027865))
                                    price = info0.Item(CallerVerifier.GetString2(-1143027891))
                                    Me.Amount02 = info0.Item(CallerVerifier.GetString2(-1143027874))
                                    Me.Number21 = info0.Item(CallerVerifier.GetString2(-1143021028))
                                    Me.Amount06 = info0.Item(CallerVerifier.GetString2(-1143027750))
                                    ' A zero value gives 0 directly. Any other value is converted
                                    ' to text and passed to Integer.Parse, so it has to hold a
                                    ' whole number, or the parse throws.
                                    If info0.Item(CallerVerifier.GetString2(-1143027958)) = 0 Then
                                        Me.Number19 = 0
                                    Else
                                        Me.Number19 = Integer.Parse(info0.Item(CallerVerifier.GetString2(-1143027958)))
                                    End If
                                End If
                            Finally
                                ' Closing the reader in Finally releases it even when one of the
                                ' conversions above throws.
                                info0.Close()
                                info0 = Nothing
                            End Try
                        Else
                            Dim info0 As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sql2, True)
                            Try
                                If info0.HasRows Then
                                    info0.Read()
                                    MsName = info0.Item(CallerVerifier.GetString2(-1144295887))
                                    MsItem = info0.Item(CallerVerifier.GetString2(-1144296924))
                                    Me.Number25 = info0.Item(CallerVerifier.GetString2(-1143027910))
                                    Me.Flag32 = info0.Item(CallerVerifier.GetString2(-1144230262))
                                    MsItemSec = info0.Item(CallerVerifier.GetString2(-1144296947))
                                    MsWeight = info0.Item(CallerVerifier.GetString2(-1143020938))
                                    MsPriceN = info0.Item(CallerVerifier.GetString2(-1143027133))
                                    MsPriceD = info0.Item(CallerVerifier.GetString2(-1143027105))
                                    MsItemType = info0.Item(CallerVerifier.GetString2(-1143027786))
                                    MsJwt = info0.Item(CallerVerifier.GetString2(-1143027816))
                                    MsPriceK = info0.Item(CallerVerifier.GetString2(-1143027865))
                                    price = info0.Item(CallerVerifier.GetString2(-1143027891))
                                    Me.Amount02 = info0.Item(CallerVerifier.GetString2(-1143027874))
                                    Me.Number21 = info0.Item(CallerVerifier.GetString2(-1143021028))
                                    Me.Amount06 = info0.Item(CallerVerifier.GetString2(-1143027750))
                                    If info0.Item(CallerVerifier.GetString2(-1143027958)) = 0 Then
                                        Me.Number19 = 0
                                    Else
                                        Me.Number19 = Integer.Parse(info0.Item(CallerVerifier.GetString2(-1143027958)))
                                    End If
                                End If
                            Finally
                                info0.Close()
                                info0 = Nothing
                            End Try
                        End If

                        ' Text28 is looked up by Number25 only when Number25 is positive.
                        ' Otherwise it becomes empty, and that empty text is later written to the
                        ' row.
                        If Me.Number25 > 0 Then
                            Me.Text28 = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144311230) & Me.Number25.ToString)
                        Else
                            Me.Text28 = String.Empty
                        End If

                        If Me.Flag23 Then
                            ' This query finds an item by Text21 and returns its name, a value and
                            ' an id. Number13 is cleared first, so a query without a row falls
                            ' back to MsItem below.
                            sql2 = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144295986) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144126548), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143027144) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144233979), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142783357) & Me.Text21 & CallerVerifier.GetString2(-1144101318)
                            Me.Number13 = 0
                            If DataAccess.IsDirty Then
                                Dim info1 As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sql2, True)
                                If info1.HasRows Then
                                    info1.Read()
                                    Me.Text25 = info1.Item(CallerVerifier.GetString2(-1144295887))
                                    TmPrice = info1.Item(CallerVerifier.GetString2(-1143027160))
                                    Me.Number13 = info1.Item(CallerVerifier.GetString2(-1144296924))
                                    ' A found row whose value is 0 is stored as 1, so a found row
                                    ' never writes 0 through TmPrice. For example, a stored 0
                                    ' becomes 1 and a stored 6 stays 6. When no row is found,
                                    ' TmPrice remains 0.
                                    If TmPrice = 0 Then
                                        TmPrice = 1
                                    End If
                                Else
                                    Me.Text25 = String.Empty
                                End If
                                info1.Close()
                                info1 = Nothing
                            Else
                                Dim info1 As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sql2, True)
                                If info1.HasRows Then
                                    info1.Read()
                                    Me.Text25 = info1.Item(CallerVerifier.GetString2(-1144295887))
                                    TmPrice = info1.Item(CallerVerifier.GetString2(-1143027160))
                                    Me.Number13 = info1.Item(CallerVerifier.GetString2(-1144296924))
                                    If TmPrice = 0 Then
                                        TmPrice = 1
                                    End If
                                Else
                                    Me.Text25 = String.Empty
                                End If
                                info1.Close()
                                info1 = Nothing
                            End If
                            ' An empty result, whether from a missing row or from an empty name,
                            ' falls back to the item's own name from the first query.
                            If Me.Text25.Length = 0 Then
                                Me.Text25 = MsName
                            End If
                            Me.SuppressNextCellChange = True
                            BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144123753)), Me.Text25)
                            If Me.Number13 = 0 Then
                                Me.Number13 = MsItem
                            End If
                            Me.SuppressNextCellChange = True
                            BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144212466)), Me.Number13)

                            Me.SuppressNextCellChange = True
                            ' A zero MsItemSec is written as DBNull instead of 0. An empty cell in
                            ' this column is one of the conditions for the default assignment
                            ' after the gross value is computed.
                            BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144127086)), IIf(MsItemSec = 0, DBNull.Value, MsItemSec))
                            Me.SuppressNextCellChange = True
                            If Me._defaultAmount = 0 Then
                                BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144123361)), MsWeight)
                            End If
                            Me.SuppressNextCellChange = True
                            BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144747068)), IIf(MsItemType = 0, DBNull.Value, MsItemType))
                            ' _isFillingLine is used instead of SuppressNextCellChange, so the event from this write is
                            ' still handled, but the box quantity branch skips recalculation while
                            ' _isFillingLine is set. The last write of the fill clears _isFillingLine and writes
                            ' this column again, so recalculation runs once, after all fields are
                            ' in place.
                            Me._isFillingLine = True
                            BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144126548)), TmPrice)
                        Else
                            ' tmpx0 holds a second item id found through _findFilterText. It stays
                            ' 0 when the filter text is empty or the scalar query finds nothing,
                            ' and 0 selects the plain fill with the item's own values.
                            Dim tmpx0 As Integer = 0
                            If Me._findFilterText <> String.Empty Then
                                ' The query text is stored in DataAccess.ControlTypeName before it
                                ' is run. It holds both the item id and the filter text.
                                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142783417) & prmItem.ToString & CallerVerifier.GetString2(-1143026764) & Me._findFilterText & CallerVerifier.GetString2(-1144101318)
                                tmpx0 = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                            End If

                            If tmpx0 = 0 Then
                                Me.SuppressNextCellChange = True
                                BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144123753)), MsName)
                                Me.SuppressNextCellChange = True
                                BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144212466)), MsItem)
                                Me.SuppressNextCellChange = True
                                If Me._defaultAmount = 0 Then
                                    BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144123361)), MsWeight)
                                End If
                                Me.SuppressNextCellChange = True
                                BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144747068)), IIf(MsItemType = 0, DBNull.Value, MsItemType))
                                Me.SuppressNextCellChange = True
                                BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144123118)), MsJwt)
                                Me._isFillingLine = True
                                ' The value comes from the settings key, with a default from
                                ' GetString2 when the setting is absent. This is the same value
                                ' that the final write of the fill uses again.
                                BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144126548)), DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143026799), CallerVerifier.GetString2(-1144101506)))
                                Me.SuppressNextCellChange = True
                                ' This clears the column that the box quantity branch computes
                                ' from the box size, so no product from an earlier item remains.
                                BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1143018658)), 0.0)
                                Me.SuppressNextCellChange = True
                                BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144229648)), price)
                                Me.SuppressNextCellChange = True
                                BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1143016827)), Me.Text28)
                                Me.SuppressNextCellChange = True
                                BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144397672)), Me.Number25)
                                Me.SuppressNextCellChange = True
                                BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144127086)), IIf(MsItemSec = 0, DBNull.Value, MsItemSec))
                            Else
                                ' This is the same query shape as the Text21 lookup, but it
                                ' selects the row by the id tmpx0 found through the filter text.
                                sql2 = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144295986) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144126548), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143027144) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144233979), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142783473) & tmpx0.ToString & CallerVerifier.GetString2(-1144100262)

                                ' Both outputs are cleared before the query, so a missing row
                                ' falls back to MsName and MsItem instead of keeping values from
                                ' an earlier fill.
                                Me.Text25 = String.Empty
                                Me.Number13 = 0
                                If DataAccess.IsDirty Then
                                    Dim info2 As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sql2, True)
                                    If info2.HasRows Then
                                        info2.Read()
                                        Me.Text25 = info2.Item(CallerVerifier.GetString2(-1144295887))
                                        TmPrice = info2.Item(CallerVerifier.GetString2(-1143027160))
                                        Me.Number13 = info2.Item(CallerVerifier.GetString2(-1144296924))
                                        If TmPrice = 0 Then
                                            TmPrice = 1
                                        End If
                                    End If
                                    info2.Close()
                                    info2 = Nothing
                                Else
                                    Dim info2 As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sql2, True)
                                    If info2.HasRows Then
                                        info2.Read()
                                        Me.Text25 = info2.Item(CallerVerifier.GetString2(-1144295887))
                                        TmPrice = info2.Item(CallerVerifier.GetString2(-1143027160))
                                        Me.Number13 = info2.Item(CallerVerifier.GetString2(-1144296924))
                                        If TmPrice = 0 Then
                                            TmPrice = 1
                                        End If
                                    End If
                                    info2.Close()
                                    info2 = Nothing
                                End If
                                If Me.Text25.Length = 0 Then
                                    Me.Text25 = MsName
                                End If
                                Me.SuppressNextCellChange = True
                                BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144123753)), Me.Text25)
                                If Me.Number13 = 0 Then
                                    Me.Number13 = MsItem
                                End If
                                Me.SuppressNextCellChange = True
                                BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144212466)), Me.Number13)
                                Me.SuppressNextCellChange = True
                                If Me._defaultAmount = 0 Then
                                    BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144123361)), MsWeight)
                                End If

                                ' In this path the _isFillingLine write comes before the remaining
                                ' fields. _isFillingLine stays set until the final write of the
                                ' fill, so the handled event from this write still skips
                                ' recalculation.
                                Me._isFillingLine = True
                                BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144126548)), TmPrice)

                                Me.SuppressNextCellChange = True
                                BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144747068)), IIf(MsItemType = 0, DBNull.Value, MsItemType))
                                Me.SuppressNextCellChange = True
                                BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144229648)), price)
                                Me.SuppressNextCellChange = True
                                BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1143016827)), Me.Text28)
                                Me.SuppressNextCellChange = True
                                BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144397672)), Me.Number25)
                                Me.SuppressNextCellChange = True
                                BandedGridView1.SetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144123118), MsJwt)
                                Me.SuppressNextCellChange = True
                                BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144127086)), IIf(MsItemSec = 0, DBNull.Value, MsItemSec))
                            End If
                        End If

                        ' With _priceMode 0, the value read from the query is discarded. For
                        ' example, a queried price of 8.50 is still written as 0 below.
                        If Me._priceMode = 0 Then price = 0
                        ' The result is written to the percentage column that the gross
                        ' computation later reads as Amount03.
                        Me.Amount04 = Me.QuerySourcePrice(prmItem.ToString)

                        ' The setting defaults to 1 when it is missing. In that case the queried
                        ' MsPriceN is replaced by ProcessingState.ExcludeVat applied to MsPriceD
                        ' and Amount06.
                        If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517303), 1) = 1 Then
                            MsPriceN = ProcessingState.ExcludeVat(MsPriceD, Me.Amount06)
                        End If
                        ' Whichever fill path ran before, these writes give their columns the
                        ' final values. Some of them repeat values that the tmpx0 path already
                        ' wrote.
                        Me.SuppressNextCellChange = True
                        BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144125052)), Me.Amount04)
                        Me.SuppressNextCellChange = True
                        BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144123118)), MsJwt)

                        Me.SuppressNextCellChange = True
                        BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1143018658)), 0.0)

                        Me.SuppressNextCellChange = True
                        BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144229648)), price)

                        Me.SuppressNextCellChange = True
                        BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1143016827)), Me.Text28)

                        Me.SuppressNextCellChange = True
                        BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144397672)), Me.Number25)

                        ' Only an item weight of exactly -999 takes this branch. The row then gets
                        ' the rounded MsPriceN and an amount of 0.0, which overrides the weight
                        ' written during the fill.
                        If MsWeight = -999 Then
                            Me.SuppressNextCellChange = True
                            BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144212035)), Math.Round(MsPriceN, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
                            Me.SuppressNextCellChange = True
                            BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144123361)), 0.0)

                        ElseIf FormLauncher.IsVisibleOnly Then
                            Me.SuppressNextCellChange = True
                            BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144212035)), Math.Round(MsPriceN, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
                            ' newprice4 and fpaKind8 start at zero and empty and are written to
                            ' the row after BuildAmountDescription. fpaKind8 is written only when
                            ' AllowEdit is on and the text is non-empty.
                            Dim newprice4 As Decimal = 0
                            Dim fpaKind8 As String = String.Empty
                            Dim custmid As Integer = 0
                            ' custmid stays 0 when the lookup editor holds no valid value.
                            If GridHelper.ValidateSearchLookUpEdit(Me.ProductSearchLookUp, String.Empty, False, False) Then
                                custmid = CType(Me.ProductSearchLookUp.EditValue, Integer)
                            End If
                            ExportHelper.BuildAmountDescription(Me._defaultAmount, Me.Amount17, MsWeight, MsPriceK, newprice4, fpaKind8, custmid, prmItem, Me.Number20, Me.Number21)
                            Me.SuppressNextCellChange = True
                            BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144123361)), newprice4)
                            If FormLauncher.AllowEdit And fpaKind8 <> String.Empty Then
                                Me.SuppressNextCellChange = True
                                BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144123118)), fpaKind8)
                            End If
                        Else
                            ' Price lists are consulted only when there is a document name or the
                            ' busy flag is set, totals are shown, the line count is positive and
                            ' ReadAmountsEnabled is set. Otherwise both outputs are zeroed so that one
                            ' of the other branches below applies.
                            If (Me.DocumentName.Length > 0 Or FormLauncher.IsBusy) And FormLauncher.ShowTotals And FormLauncher.LineCount > 0 And Me.ReadAmountsEnabled Then
                                ' Number14 stays on the form and is also passed to BuildReportSql
                                ' below. It is 0 when the lookup editor does not validate.
                                If GridHelper.ValidateSearchLookUpEdit(Me.ProductSearchLookUp, String.Empty, False, False) Then
                                    Me.Number14 = CType(Me.ProductSearchLookUp.EditValue, Integer)
                                Else
                                    Me.Number14 = 0
                                End If
                                ' The command argument is Nothing in both calls, typed as
                                ' SqlCommand or OleDbCommand to match the provider that IsDirty
                                ' selects.
                                If DataAccess.IsDirty Then
                                    Call ExportHelper.ReadAmounts(prmItem, Me.Number14, FormLauncher.LineCount, Me._supplyPrice, Me.Amount18, Me.StartDateEdit.DateTime, CType(Nothing, SqlCommand), CType(Nothing, MemoEdit))
                                Else
                                    Call ExportHelper.ReadAmounts(prmItem, Me.Number14, FormLauncher.LineCount, Me._supplyPrice, Me.Amount18, Me.StartDateEdit.DateTime, CType(Nothing, OleDbCommand), CType(Nothing, MemoEdit))
                                End If
                            Else
                                Me._supplyPrice = 0
                                Me.Amount18 = 0
                            End If

                            ' The price branches are tried in this order: document name with both
                            ' outputs at zero, then any positive output, then neither. Rounding
                            ' uses FormLauncher.RoundingDigits with midpoints away from zero, so
                            ' 4.565 at 2 digits becomes 4.57.
                            If Me.DocumentName.Length > 0 And Me._supplyPrice = 0 And Me.Amount18 = 0 Then
                                Dim TmpSignn As Short = 1
                                ' The price is negated for item Number07 while _reversalMode is
                                ' positive. For example, MsPriceN 5.00 is written as -5.00.
                                If Me._reversalMode > 0 And prmItem = Me.Number07 Then
                                    TmpSignn = -1
                                End If
                                Me.SuppressNextCellChange = True
                                BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144212035)), Math.Round(MsPriceN * TmpSignn, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
                            ElseIf (Me.DocumentName.Length > 0 Or FormLauncher.IsBusy) And (Me._supplyPrice > 0 Or Me.Amount18 > 0) Then
                                ' Without KeepOriginalPrice, the supply price replaces the item
                                ' price. With it, the price from the item query is kept. In both
                                ' cases the amount column receives Amount18.
                                If Not Me.KeepOriginalPrice Then
                                    Me.SuppressNextCellChange = True
                                    BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144212035)), Math.Round(Me._supplyPrice, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
                                Else
                                    Me.SuppressNextCellChange = True
                                    BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144212035)), Math.Round(MsPriceN, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
                                End If
                                Me.SuppressNextCellChange = True
                                BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144123361)), Me.Amount18)
                                ' fpaKind7 is written only when non-empty. Otherwise the column
                                ' keeps the MsJwt value written earlier.
                                Dim fpaKind7 As String = ExportHelper.BuildReportSql(prmItem, Me.Number14, FormLauncher.LineCount, Me.KeepOriginalPrice, Me.StartDateEdit.DateTime)
                                If fpaKind7 <> String.Empty Then
                                    Me.SuppressNextCellChange = True
                                    BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144123118)), fpaKind7)
                                End If

                            Else
                                ' With KeepOriginalPrice, the price cell keeps whatever it held before.
                                If Not Me.KeepOriginalPrice Then
                                    Me.SuppressNextCellChange = True
                                    BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144212035)), 0.0)
                                End If
                                Me.SuppressNextCellChange = True
                                ' The amount column falls back to the form's _defaultAmount when
                                ' no price list applied.
                                BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144123361)), Me._defaultAmount)
                            End If
                        End If

                        ' The percentage is read with 8 decimals. The gross value is net + net ×
                        ' rate / 100, rounded away from zero. For example, net 10.00 at 24 gives
                        ' 10.00 + 2.40 = 12.40. This write carries no SuppressNextCellChange.
                        Me.Amount03 = AppHelper.ParseRoundedDecimal(BandedGridView1.GetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144125052))), 8)
                        Me.Amount05 = Math.Round(AppHelper.ParseRoundedDecimal(BandedGridView1.GetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144212035))), FormLauncher.RoundingDigits) + (AppHelper.ParseRoundedDecimal(BandedGridView1.GetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144212035))), FormLauncher.RoundingDigits) * (Me.Amount03 / 100)), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                        BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144212110)), Me.Amount05)

                        ' The default is applied only when the rate is zero and the column is
                        ' empty. The first choice is a positive Number18, then a positive
                        ' Number19, then the status default if it has a value. For example,
                        ' Number18 0 and Number19 7 give 7. With none of these, the cell is left
                        ' untouched.
                        If Me.Amount03 = 0 And BandedGridView1.GetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144127086))) Is DBNull.Value Then
                            If Me.Number18 > 0 Then
                                Me.SuppressNextCellChange = True
                                BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144345480)), Me.Number18)
                            ElseIf Me.Number19 > 0 Then
                                Me.SuppressNextCellChange = True
                                BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144345480)), Me.Number19)
                            Else
                                Dim FpaModIdDefault As Integer? = InvoiceModels.Status.AD_FPA_EKTOS_Id_Default
                                If FpaModIdDefault.HasValue Then
                                    Me.SuppressNextCellChange = True
                                    BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144345480)), InvoiceModels.Status.AD_FPA_EKTOS_Id_Default)
                                End If
                            End If
                        End If

                        ' For the new item row, SelectRowDetails runs before the closing write, so
                        ' its work happens before the recalculation that write starts.
                        If BandedGridView1.IsNewItemRow(e.RowHandle) Then
                            Me.SelectRowDetails(e.RowHandle)
                        End If
                        ' Clearing _isFillingLine before this last write lets its event run the
                        ' recalculation and totals that were skipped while the fields were being
                        ' filled.
                        Me._isFillingLine = False
                        BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144126548)), DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143026799), CallerVerifier.GetString2(-1144101506)))
                    End If
                Else
                    ' With no item, every line field is cleared. The last write carries no SuppressNextCellChange.
                    Me.SuppressNextCellChange = True
                    BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144123753)), DBNull.Value)
                    Me.SuppressNextCellChange = True
                    BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144212466)), DBNull.Value)
                    Me.SuppressNextCellChange = True
                    BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144123361)), 0.0)
                    Me.SuppressNextCellChange = True
                    BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144122903)), 0.0)
                    Me.SuppressNextCellChange = True
                    BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144125052)), 0.0)
                    Me.SuppressNextCellChange = True
                    BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144212035)), 0.0)
                    Me.SuppressNextCellChange = True
                    BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144747068)), DBNull.Value)
                    Me.SuppressNextCellChange = True
                    BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144123118)), String.Empty)
                    Me.SuppressNextCellChange = True
                    BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144229648)), 0.0)
                    Me.SuppressNextCellChange = True
                    BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1143016827)), DBNull.Value)
                    Me.SuppressNextCellChange = True
                    BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144397672)), DBNull.Value)
                    Me.SuppressNextCellChange = True
                    BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144127086)), DBNull.Value)
                    Me.SuppressNextCellChange = True
                    BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144345480)), DBNull.Value)
                    ' This write stores the integer 0, and because no flag is set, its change
                    ' event runs through this handler as an edit of that column.
                    BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144212110)), 0)
                End If

                If Not Me.Flag23 Then
                    Me.SuppressNextCellChange = True
                    BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144309511)), DBNull.Value)
                End If
                ' Focus, commit and editor opening happen after a fill, after the clearing of the
                ' line, and also after the delete-and-select path or a declined question.
                BandedGridView1.FocusedColumn = BandedGridView1.Columns(CallerVerifier.GetString2(-1144212466))
                BandedGridView1.UpdateCurrentRow()
                BandedGridView1.ShowEditor()
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225093) Then
                '-------------------- Επιλογη Quantity Box -----------------------------
                If Not AppHelper.IsNullOrEmptyValue(BandedGridView1.GetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144315611)))) Then
                    prmItem = BandedGridView1.GetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144315611)))
                End If
                ' The box size is read for the item. With an empty item cell, the query runs with
                ' id 0. The product goes into the box column, for example box size 12 × 3 = 36.
                Dim boxQty As Decimal = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1142783031) & prmItem.ToString & CallerVerifier.GetString2(-1144100262))
                Me.SuppressNextCellChange = True
                BandedGridView1.SetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1143018658), boxQty * BandedGridView1.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144126548)))
                ' The second value is the first column divided by the looked-up Amount02, for
                ' example 24 / 6 = 4. A zero Amount02 writes 0.0 instead of dividing by zero.
                If Me._useBoxQuantity Then
                    Me.Amount02 = Me.LookupPrice(prmItem)
                    If Me.Amount02 = 0 Then
                        Me.SuppressNextCellChange = True
                        BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1143016839)), 0.0)
                    Else
                        Me.SuppressNextCellChange = True
                        BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1143016839)), BandedGridView1.GetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144126548))) / Me.Amount02)
                    End If
                End If

                ' This is skipped while _isFillingLine is set, which means for the write made in the
                ' middle of a line fill.
                If Not Me._isFillingLine Then
                    Me.RecalculateRow(e.RowHandle)
                    Me.UpdateTotalForRow(e.RowHandle)

                    ' The row is edited only when the first character of FormLauncher.CodeChars
                    ' matches the configured value. OpenRowEditor runs only when CardId is
                    ' non-zero and _isNewRecord2 is set.
                    If FormLauncher.CodeChars(0) = CallerVerifier.GetString2(-1144101506) Then

                        Me.EditRow(e.RowHandle)
                        If Me.CardId <> 0 Then
                            If Me._isNewRecord2 Then Me.OpenRowEditor(e.RowHandle)
                        End If

                    End If
                End If

            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144889558) Then

                ' This is the inverse of the box quantity branch: the first column is set to the
                ' second column × Amount02, for example 4 × 6 = 24. The flag stops that write from
                ' starting the box branch. When _useBoxQuantity is off, editing this column does
                ' nothing.
                If Me._useBoxQuantity Then
                    If Not AppHelper.IsNullOrEmptyValue(BandedGridView1.GetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144315611)))) Then
                        prmItem = BandedGridView1.GetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144315611)))
                    End If

                    Me.Amount02 = Me.LookupPrice(prmItem)
                    If Me.Amount02 = 0 Then
                        Me.SuppressNextCellChange = True
                        BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144126548)), 0.0)
                    Else
                        Me.SuppressNextCellChange = True
                        BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144126548)), BandedGridView1.GetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1143016839))) * Me.Amount02)
                    End If
                    Me.RecalculateRow(e.RowHandle)
                    Me.UpdateTotalForRow(e.RowHandle)
                End If
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225143) Then
                ' Only a recalculation of the row and its total is needed here; no other cell is
                ' written.
                Me.RecalculateRow(e.RowHandle)
                Me.UpdateTotalForRow(e.RowHandle)
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225128) Then
                ' This is the same gross-from-net calculation as in the item fill. Here the write
                ' is suppressed, and the row is recalculated without UpdateTotalForRow.
                Me.Amount03 = AppHelper.ParseRoundedDecimal(BandedGridView1.GetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144125052))), 8)
                Me.Amount05 = Math.Round(AppHelper.ParseRoundedDecimal(BandedGridView1.GetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144212035))), FormLauncher.RoundingDigits) + (AppHelper.ParseRoundedDecimal(BandedGridView1.GetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144212035))), FormLauncher.RoundingDigits) * (Me.Amount03 / 100)), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                Me.SuppressNextCellChange = True
                BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144212110)), Me.Amount05)
                If Me.Amount03 = 0 And BandedGridView1.GetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144127086))) Is DBNull.Value Then
                    If Me.Number18 > 0 Then
                        Me.SuppressNextCellChange = True
                        BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144345480)), Me.Number18)
                    ElseIf Me.Number19 > 0 Then
                        Me.SuppressNextCellChange = True
                        BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144345480)), Me.Number19)
                    Else
                        Dim FpaModIdDefault As Integer? = InvoiceModels.Status.AD_FPA_EKTOS_Id_Default
                        If FpaModIdDefault.HasValue Then
                            Me.SuppressNextCellChange = True
                            BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144345480)), InvoiceModels.Status.AD_FPA_EKTOS_Id_Default)
                        End If
                    End If
                End If
                Me.RecalculateRow(e.RowHandle)
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225173) Then
                ' RecalculateRow runs after ApplyMarkupToRow, so it works on whatever the markup
                ' step has left in the row.
                Me.ApplyMarkupToRow(e.RowHandle)
                Me.RecalculateRow(e.RowHandle)
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225154) Then
                Me.Amount03 = AppHelper.ParseRoundedDecimal(BandedGridView1.GetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144125052))), 8)
                ' This computes net from gross as gross / (1 + rate / 100), the inverse of the
                ' fill calculation. For example, 12.40 at 24 gives 12.40 / 1.24 = 10.00. A rate of
                ' -100 makes the divisor zero, and the exception is reported by the Catch block.
                Me.Amount05 = Math.Round(AppHelper.ParseRoundedDecimal(e.Value, FormLauncher.RoundingDigits) / (1 + (Me.Amount03 / 100)), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)

                Me.SuppressNextCellChange = True
                BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144212035)), Me.Amount05)

                Me.RecalculateRow(e.RowHandle)
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144886021) Then
                ' These three calls take no row handle, so the row they work on is chosen inside
                ' each method.
                Me.RecalculateFromPrice()
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144886072) Then
                Me.RecalculateMargin()
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1143026485) Then
                Me.RecalculatePercent()
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1142783078) Then
                Me.SuppressNextCellChange = True
                ' The percentage column is set to 0.0 without raising a handled event, and the row
                ' is then recalculated with the zero rate.
                BandedGridView1.SetRowCellValue(e.RowHandle, BandedGridView1.Columns(CallerVerifier.GetString2(-1144125052)), 0.0)
                Me.RecalculateRow(e.RowHandle)
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1143026467) Then
                Me.RecalculateRow(e.RowHandle)
            End If
        Catch ex As Exception
            ' The alert text is a fixed prefix followed by the exception message. It is shown for
            ' 10000 milliseconds.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142988528) & ex.Message.ToString, 10000)
        Finally
            ' Finally also runs after the early Exit Sub for loading and for swallowed internal
            ' writes. With _usePoleDisplay set, this is therefore called for those events as well.
            If Me._usePoleDisplay Then
                Me.WriteRowPoleValues(e.RowHandle)
            End If
        End Try
    End Sub

#End Region

End Class
