' Keeps the rows of _gridView2 consistent as cells change. The handler picks a branch from the
' edited column's Name. It then either fills a row from database queries keyed by productId,
' blanks the row, or hands off to the class's recalculation methods. For a product number it runs
' a scalar check that may delete the row. Otherwise it reads a product row and a unit lookup
' through SqlClient or OleDb, chosen by DataAccess.IsDirty, and writes the results plus a derived
' price. Each SetRowCellValue raises CellValueChanged again, so _flag11, _flag7 and _flag13 steer
' those nested calls, and fields such as _amount1 to _amount5, _number1, _number11 and
' _stringValue1 carry results between steps and between calls.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base

Partial Public NotInheritable Class RecordEditForm2
    Inherits XtraForm

    ''' <summary>
    ''' Runs after every value change in _gridView2, including changes made by SetRowCellValue
    ''' inside this handler. Each write below either sets _flag11 first so its echo is swallowed, or
    ''' deliberately lets the handler run again for the written column.
    ''' </summary>
    Private Sub OnGridCellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles _gridView2.CellValueChanged

        Dim unitFactor As Decimal
        ' Each of the three row lookups has a SqlClient reader and an OleDb reader because
        ' DataAccess.IsDirty picks the provider per query. Only one reader of each pair is used in
        ' a call.
        Dim sqlReader As SqlClient.SqlDataReader
        Dim oleReader As OleDb.OleDbDataReader
        Dim nameSqlReader As SqlClient.SqlDataReader
        Dim nameOleReader As OleDb.OleDbDataReader
        Dim codeSqlReader As SqlClient.SqlDataReader
        Dim codeOleReader As OleDb.OleDbDataReader
        Dim productId As Integer
        Dim unitId As Integer
        Dim minPrice As Decimal
        Dim matchedId As Integer
        Dim unitPrice As Decimal

        ' Any exception from the queries, casts or grid calls below lands in the Catch at the end.
        ' Cells already written before the failure keep their new values.
        Try

            ' While IsLoading is True nothing is recalculated, so cells filled during loading keep
            ' the values they were given.
            If IsLoading Then
                Exit Sub
            End If

            ' unitPrice stays 0 unless the product read below supplies one. The same ActiveState
            ' test is applied again after that read, so with ActiveState 0 the unit price written
            ' to the row is always 0.
            unitPrice = 0
            If ActiveState = 0 Then
                unitPrice = 0
            End If

            ' 访问时不执行, 修改代码行顺序
            If _flag11 Then
                ' _flag11 is a one-shot suppressor. Code sets it to True right before a
                ' SetRowCellValue; the event raised by that write arrives here, clears the flag
                ' and leaves, so the written cell does not trigger its own branch. The flag must
                ' be set immediately before its write, because the next event of any kind consumes
                ' it.
                _flag11 = False
                Exit Sub
            End If

            '输入产品型号后显示型号名称, 基本单位, 单位系数
            If e.Column.Name = CallerVerifier.GetString2(-1143027718) Then
                '标记正在输入产品编码
                _flag13 = True
                ' Puts _existingCount into the cell that the next branch reads as productId, on
                ' the focused row. No _flag11 is set, so the grid raises CellValueChanged for this
                ' write and the handler runs again for that column with _flag13 now True.
                _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144315611)), _existingCount)
            ElseIf e.Column.Name = CallerVerifier.GetString2(-1143027767) Then '选择产品型号
                ' productId stays 0 when AppHelper.IsNullOrEmptyValue reports the cell empty. A
                ' value of 0 or below skips all queries and takes the Else path that blanks the
                ' row.
                productId = 0 '清空当前行产品序号
                If AppHelper.IsNullOrEmptyValue(_gridView2.GetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144315611)))) = False Then
                    productId = _gridView2.GetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144315611)))
                End If
                If productId > 0 Then
                    ' findProduct is the Boolean result of a scalar query built around productId.
                    ' When it is True the row is removed, after confirmation on existing rows,
                    ' instead of being filled.
                    Dim findProduct As Boolean = DataAccess2.ExecuteScalarBool(CallerVerifier.GetString2(-1142717202) + productId.ToString + CallerVerifier.GetString2(-1144100262))
                    Dim xh As String = ""
                    Dim salesAmount As Decimal
                    Dim minAmount As Decimal
                    Dim packSn As String

                    If findProduct Then
                        ' -2147483647 is the DevExpress new-item row handle
                        ' (GridControl.NewItemRowHandle). That row is discarded without asking,
                        ' while a row already in the grid is deleted only when the user answers
                        ' Yes.
                        If e.RowHandle = -2147483647 Then
                            _gridView2.DeleteRow(e.RowHandle)
                            SetActiveRow(productId, False)
                        Else
                            ' The dialog is YesNoCancel with Yes as the default. Only Yes deletes
                            ' the row and calls SetActiveRow(productId, False); No and Cancel both
                            ' leave the row as it is.
                            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142783550)), TranslationModule.Translate(CallerVerifier.GetString2(-1142783727)), System.Windows.Forms.MessageBoxButtons.YesNoCancel, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then
                                _gridView2.DeleteRow(e.RowHandle)
                                SetActiveRow(productId, False)
                            End If
                        End If
                    Else
                        ' These resets matter because the query below may return no rows. In that
                        ' case xh stays empty and unitId, the prices and unitFactor stay 0, while
                        ' the fields _amount5, _number11 and _flag15 keep whatever an earlier call
                        ' left in them.
                        xh = String.Empty
                        unitId = 0
                        salesAmount = 0
                        minAmount = 0
                        minPrice = 0
                        unitFactor = 0
                        ' packSn is CategoryLabel when it is non-empty, otherwise the fallback
                        ' text from CallerVerifier.GetString2. It is spliced into the query
                        ' together with a second CategoryLabel-dependent piece.
                        packSn = IIf(CategoryLabel.Length > 0, CategoryLabel, CallerVerifier.GetString2(-1144099316))
                        ' The query joins several DataAccess.BuildQualifiedPath pieces, one of
                        ' them built with MainMenuHelper.EditionName, and ends with productId.
                        Dim head3 As String = CallerVerifier.GetString2(-1144044582) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144295986) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144233979), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1144295984) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144123361), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1142717277) + packSn + CallerVerifier.GetString2(-1143893593) + IIf(CategoryLabel.Length > 0, CategoryLabel + CallerVerifier.GetString2(-1143027923), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1143027492) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143027626), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1142717258) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143027214), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1143027238) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143027283), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1142717288) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144791243) + MainMenuHelper.EditionName, CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1143027393) + CallerVerifier.GetString2(-1142717342) + productId.ToString + CallerVerifier.GetString2(-1144100262)

                        '从产品表中读取编号产品信息
                        If DataAccess.IsDirty Then
                            ' With DataAccess.IsDirty True the query goes through SqlClient on
                            ' DataAccess.ConnectionString; otherwise it goes through OleDb on
                            ' DataAccess2.ConnectionString. Both branches read the same nine
                            ' columns into the same variables, so a change to one branch must be
                            ' mirrored in the other.
                            sqlReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, head3, True)
                            If sqlReader.HasRows Then

                                ' Only the first row is read; any further rows returned by the
                                ' query are ignored.
                                sqlReader.Read()
                                ' Each column is assigned through implicit conversion, so a DBNull
                                ' in any of these columns throws and sends the whole handler to
                                ' the Catch.
                                xh = sqlReader(CallerVerifier.GetString2(-1144295887))
                                unitId = sqlReader(CallerVerifier.GetString2(-1144296924))
                                _amount5 = sqlReader(CallerVerifier.GetString2(-1143027750))
                                salesAmount = sqlReader(CallerVerifier.GetString2(-1143027803))
                                minPrice = sqlReader(CallerVerifier.GetString2(-1143027133))
                                minAmount = sqlReader(CallerVerifier.GetString2(-1143027105))
                                unitPrice = sqlReader(CallerVerifier.GetString2(-1143027891))
                                _number11 = sqlReader(CallerVerifier.GetString2(-1143027910))
                                _flag15 = sqlReader(CallerVerifier.GetString2(-1144230262))
                            End If
                            sqlReader.Close()
                            sqlReader = Nothing
                        Else
                            oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, head3, True)
                            If oleReader.HasRows Then
                                oleReader.Read()
                                xh = oleReader(CallerVerifier.GetString2(-1144295887))
                                unitId = oleReader(CallerVerifier.GetString2(-1144296924))
                                _amount5 = oleReader(CallerVerifier.GetString2(-1143027750))
                                salesAmount = oleReader(CallerVerifier.GetString2(-1143027803))
                                minPrice = oleReader(CallerVerifier.GetString2(-1143027133))
                                minAmount = oleReader(CallerVerifier.GetString2(-1143027105))
                                unitPrice = oleReader(CallerVerifier.GetString2(-1143027891))
                                _number11 = oleReader(CallerVerifier.GetString2(-1143027910))
                                _flag15 = oleReader(CallerVerifier.GetString2(-1144230262))
                            End If
                            oleReader.Close()
                            oleReader = Nothing
                        End If

                        ' A positive _number11 from the product row selects a second scalar lookup
                        ' for _stringValue19. Otherwise _stringValue19 becomes empty. Both values
                        ' are written into the row later.
                        If _number11 > 0 Then
                            _stringValue19 = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144311230) + _number11.ToString)
                        Else
                            _stringValue19 = String.Empty
                        End If

                        ' When _flag13 is True (it is set by the first branch), the unit details
                        ' come from a lookup keyed by _stringValue16. Its single quotes are
                        ' doubled so the text stays inside its quoted SQL literal. Otherwise they
                        ' come from _findFilterText or the product row itself.
                        If _flag13 Then
                            head3 = CallerVerifier.GetString2(-1144044582) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144295986) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144126548), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1143027144) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144233979), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1143027198) + Replace(_stringValue16, "'", "''") + CallerVerifier.GetString2(-1144101318)
                            If DataAccess.IsDirty Then
                                nameSqlReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, head3, True)
                                If nameSqlReader.HasRows Then
                                    nameSqlReader.Read()
                                    _stringValue1 = nameSqlReader(CallerVerifier.GetString2(-1144295887))
                                    unitFactor = nameSqlReader(CallerVerifier.GetString2(-1143027160))
                                    _number1 = nameSqlReader(CallerVerifier.GetString2(-1144296924))
                                    ' A stored factor of 0 becomes 1. When no row is found,
                                    ' unitFactor keeps the 0 from the reset above and _number1
                                    ' keeps its previous value.
                                    If unitFactor = 0 Then
                                        unitFactor = 1
                                    End If
                                Else
                                    _stringValue1 = String.Empty
                                End If
                                nameSqlReader.Close()
                                nameSqlReader = Nothing
                            Else
                                nameOleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, head3, True)
                                If nameOleReader.HasRows Then
                                    nameOleReader.Read()
                                    _stringValue1 = nameOleReader(CallerVerifier.GetString2(-1144295887))
                                    unitFactor = nameOleReader(CallerVerifier.GetString2(-1143027160))
                                    _number1 = nameOleReader(CallerVerifier.GetString2(-1144296924))
                                    If unitFactor = 0 Then
                                        unitFactor = 1
                                    End If
                                Else
                                    _stringValue1 = String.Empty
                                End If
                                nameOleReader.Close()
                                nameOleReader = Nothing
                            End If
                            '根据型号填写型号名称确定单位
                            '根据型号名称填写单位确定单位
                            If _stringValue1.Length = 0 Then
                                ' With no match, the cell falls back to xh from the product read,
                                ' and _number1 below falls back to unitId when it is 0.
                                _stringValue1 = xh
                            End If

                            _flag11 = True
                            _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144123753)), _stringValue1)
                            If _number1 = 0 Then
                                _number1 = unitId
                            End If

                            _flag11 = True
                            _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144212466)), _number1)
                            ' The flag set two lines up is consumed by the previous write's event,
                            ' so this factor write re-enters the handler for its column.
                            _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144126548)), unitFactor)
                        Else
                            matchedId = 0
                            ' matchedId is looked up only when _findFilterText is non-empty. The
                            ' query text is stored in DataAccess.ControlTypeName before
                            ' DataAccess2.ExecuteScalarInt runs it.
                            If _findFilterText <> String.Empty Then
                                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142783417) + productId.ToString + CallerVerifier.GetString2(-1143026764) + Replace(_findFilterText, "'", "''") + CallerVerifier.GetString2(-1144101318)
                                matchedId = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                            End If
                            ' With matchedId 0 the row takes xh and unitId straight from the
                            ' product read and a factor of 1.
                            If matchedId = 0 Then
                                _flag11 = True
                                _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144123753)), xh)
                                _flag11 = True
                                _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144212466)), unitId)
                                _flag7 = True
                                ' _flag7 is raised instead of _flag11, so this write does re-enter
                                ' the handler, and the branch guarded by _flag7 = False skips its
                                ' recalculation. _flag7 stays True until it is cleared just before
                                ' the final factor write at the end of this path.
                                _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144126548)), 1)
                                _flag11 = True
                                _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1143016827)), _stringValue19)
                                _flag11 = True
                                _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144397672)), _number11)
                            Else
                                ' This is the same unit lookup as the _flag13 path, but keyed by
                                ' matchedId; its fallbacks to xh and unitId below behave the same
                                ' way.
                                head3 = CallerVerifier.GetString2(-1144044582) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1144295986) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144126548), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1143027144) + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144233979), CallerVerifier.GetString2(-1144099316)) + CallerVerifier.GetString2(-1143026819) + matchedId.ToString + CallerVerifier.GetString2(-1144100262)
                                If DataAccess.IsDirty Then
                                    codeSqlReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, head3, True)
                                    If codeSqlReader.HasRows Then
                                        codeSqlReader.Read()
                                        _stringValue1 = codeSqlReader(CallerVerifier.GetString2(-1144295887))
                                        unitFactor = codeSqlReader(CallerVerifier.GetString2(-1143027160))
                                        _number1 = codeSqlReader(CallerVerifier.GetString2(-1144296924))
                                        If unitFactor = 0 Then
                                            unitFactor = 1
                                        End If
                                    Else
                                        _stringValue1 = String.Empty
                                    End If
                                    codeSqlReader.Close()
                                    codeSqlReader = Nothing
                                Else
                                    codeOleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, head3, True)
                                    If codeOleReader.HasRows Then
                                        codeOleReader.Read()
                                        _stringValue1 = codeOleReader(CallerVerifier.GetString2(-1144295887))
                                        unitFactor = codeOleReader(CallerVerifier.GetString2(-1143027160))
                                        _number1 = codeOleReader(CallerVerifier.GetString2(-1144296924))
                                        If unitFactor = 0 Then
                                            unitFactor = 1
                                        End If
                                    Else
                                        _stringValue1 = String.Empty
                                    End If
                                    codeOleReader.Close()
                                    codeOleReader = Nothing
                                End If
                                '根据型号填写型号名称确定单位
                                '根据型号名称填写单位确定单位
                                If _stringValue1.Length = 0 Then
                                    _stringValue1 = xh
                                End If

                                _flag11 = True
                                _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144123753)), _stringValue1)
                                If _number1 = 0 Then
                                    _number1 = unitId
                                End If

                                _flag11 = True
                                _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144212466)), _number1)
                                _flag7 = True
                                _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144126548)), unitFactor)
                                _flag11 = True
                                _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1143016827)), _stringValue19)
                                _flag11 = True
                                _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144397672)), _number11)
                            End If
                        End If
                        ' This runs after the product read, so ActiveState 0 overrides any price
                        ' the reader supplied.
                        If ActiveState = 0 Then
                            unitPrice = 0
                        End If
                        ' _amount4 for this product is written into the row below. That cell is
                        ' read back later as the percentage _amount2 in the price formula.
                        _amount4 = QueryRowValue(productId.ToString)
                        ' When the setting is absent, the default 1 applies and minPrice is
                        ' replaced by ProcessingState.ExcludeVat(minAmount, _amount5). Any other
                        ' stored value keeps the minPrice read from the product row.
                        If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517303), 1) = 1 Then
                            minPrice = ProcessingState.ExcludeVat(minAmount, _amount5)
                        Else
                            minPrice = minPrice
                        End If

                        _flag11 = True
                        _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144125052)), _amount4)

                        _flag11 = True
                        ' This cell is refilled, with ExportHelper.BuildStatusSql, only when a
                        ' positive _amount1 is found below.
                        _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144123118)), String.Empty)

                        '写入单价
                        _flag11 = True
                        _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144229648)), unitPrice)

                        _flag11 = True
                        _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1143016827)), _stringValue19)

                        _flag11 = True
                        _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144397672)), _number11)

                        ' warehouseId and shlCompanyId stay 0 unless their lookup passes
                        ' validation; a 0 is passed on to ExportHelper as it is.
                        Dim warehouseId As Integer = 0
                        Dim shlCompanyId As Integer = 0

                        ' And does not short-circuit, so every operand is evaluated. _amount1 is
                        ' queried only when CategoryLabel is set, _publicFlag1 is True, _number5
                        ' is positive and IsActive is True. Otherwise it is forced to 0, so the
                        ' choice below falls back to minPrice or 0.
                        If CategoryLabel.Length > 0 And _publicFlag1 And _number5 > 0 And IsActive = True Then

                            If GridHelper.ValidateSearchLookUpEdit(SearchLookUp, String.Empty, False, False) = True Then
                                warehouseId = SearchLookUp.EditValue
                            End If

                            If GridHelper.ValidateLookUpEdit(FirstLookUp, String.Empty, False, False) = True Then
                                shlCompanyId = FirstLookUp.EditValue
                            End If

                            _amount1 = ExportHelper.QueryDecimal(productId, warehouseId, shlCompanyId, _number5)
                        Else
                            _amount1 = 0
                        End If

                        ' There are three outcomes. With CategoryLabel set and _amount1 = 0,
                        ' minPrice is written. With CategoryLabel set and _amount1 > 0, _amount1
                        ' is written plus the status text. With an empty CategoryLabel or a
                        ' negative _amount1, 0 is written. Math.Round here rounds to even: with
                        ' FormLauncher.RoundingDigits = 2, 12.345 becomes 12.34.
                        If CategoryLabel.Length > 0 And _amount1 = 0 Then
                            _flag11 = True
                            _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144212035)), Math.Round(minPrice, FormLauncher.RoundingDigits))
                        ElseIf CategoryLabel.Length > 0 And _amount1 > 0 Then
                            _flag11 = True
                            _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144212035)), Math.Round(_amount1, FormLauncher.RoundingDigits))
                            _flag11 = True
                            _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144123118)), ExportHelper.BuildStatusSql(productId, warehouseId, _number5))
                        Else
                            _flag11 = True
                            _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144212035)), 0)
                        End If

                        ' _amount2 is the percentage just written from _amount4, read back through
                        ' AppHelper.ParseRoundedDecimal to 8 digits.
                        _amount2 = AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144125052))), 8)

                        ' _amount3 is p + p × _amount2 / 100, where p is the price cell written
                        ' above, rounded away from zero. For example, p = 10.25 and _amount2 = 6
                        ' give 10.865, which is stored as 10.87 with 2 digits.
                        _amount3 = Math.Round(AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144212035))), FormLauncher.RoundingDigits) + AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144212035))), FormLauncher.RoundingDigits) * (_amount2 / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                        ' No _flag11 precedes this write, so the handler runs again for this
                        ' column.
                        _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144212110)), _amount3)

                        '增加一个空白行
                        If _gridView2.IsNewItemRow(e.RowHandle) Then
                            ' This runs only for the new-item row, before the factor cell is reset
                            ' below.
                            RefreshGroupSelection(e.RowHandle)
                        End If

                        ' _flag7 is cleared and _flag11 is not set, so the event this write raises
                        ' reaches the handler with _flag7 False. Whatever factor was written
                        ' earlier in this path, the cell ends at 1.
                        _flag7 = False
                        _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144126548)), 1)

                    End If

                Else

                    ' For a productId of 0 or below, every looked-up cell is emptied: text and key
                    ' cells become DBNull and amount cells become 0.0 or 0, so nothing from a
                    ' previous product remains in the row.
                    _flag11 = True
                    _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144123753)), DBNull.Value)

                    _flag11 = True
                    _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144212466)), DBNull.Value)
                    _flag11 = True
                    _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144123361)), 0.0)
                    _flag11 = True
                    _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1143362181)), 0.0)
                    _flag11 = True
                    _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1143362161)), 0.0)
                    _flag11 = True
                    _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1143362093)), 0.0)
                    _flag11 = True
                    _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144122903)), 0.0)
                    _flag11 = True
                    _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144125052)), 0)
                    _flag11 = True
                    _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144212035)), 0.0)
                    _flag11 = True
                    _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144123118)), String.Empty)

                    '写入单价
                    _flag11 = True
                    _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144229648)), 0.0)
                    _flag11 = True
                    _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1143016827)), DBNull.Value)

                    _flag11 = True
                    ' The final write in this block, after the comment below, has no _flag11, so
                    ' the handler runs once more for that column with 0.0.
                    _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144397672)), DBNull.Value)

                    '写入超低报价
                    _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144212110)), 0.0)

                End If

                '输入后定位到数量输入单元格
                If _flag13 = False Then
                    ' When _flag13 is False this cell is emptied; when it is True the cell's
                    ' content is left alone.
                    _flag11 = True
                    _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144309511)), DBNull.Value)
                End If
                ' Focus moves to the column written with _number1 or unitId above, the row is
                ' committed with UpdateCurrentRow, and the editor opens on that cell. This happens
                ' whatever the productId outcome was.
                _gridView2.FocusedColumn = _gridView2.Columns(CallerVerifier.GetString2(-1144212466))
                _gridView2.UpdateCurrentRow()
                _gridView2.ShowEditor()

            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225093) Then

                '代码输入且不是选择时进行转换
                If _flag7 = False Then
                    ' This runs when _flag7 is False, either from a user edit or from the final
                    ' factor write of the product branch. RecalculateRowAmounts runs before
                    ' UpdateRowAmount for this row.
                    RecalculateRowAmounts(e.RowHandle)

                    UpdateRowAmount(e.RowHandle)

                    ' Detail loading happens only when the first element of FormLauncher.CodeChars
                    ' equals the CallerVerifier text. OpenItemSelection follows only for a nonzero
                    ' Multiplier.
                    If FormLauncher.CodeChars(0) = CallerVerifier.GetString2(-1144101506) Then
                        LoadRowDetails(e.RowHandle)
                        If Multiplier <> 0 Then
                            OpenItemSelection(e.RowHandle)
                        End If
                    End If

                End If

            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225143) Then
                ' This is the same pair of row recalculations as the factor branch, but without
                ' the _flag7 guard or the detail loading.
                RecalculateRowAmounts(e.RowHandle)

                UpdateRowAmount(e.RowHandle)

            ElseIf e.Column.Name = CallerVerifier.GetString2(-1142717386) Or e.Column.Name = CallerVerifier.GetString2(-1142717436) Or e.Column.Name = CallerVerifier.GetString2(-1142716950) Then
                ' Any of these three columns triggers RecalculateRowTotal and nothing else.
                RecalculateRowTotal(e.RowHandle)

            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225128) Then
                ' _amount3 is rebuilt from the price and percentage cells with the same formula as
                ' the product path, but Math.Round is given no MidpointRounding, so it rounds to
                ' even. For example, p = 10.25 and _amount2 = 6 give 10.865, which is stored as
                ' 10.86. RecalculateRowAmounts runs after the write.
                _amount2 = AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144125052))), 8)

                _amount3 = Math.Round(AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144212035))), FormLauncher.RoundingDigits) + AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144212035))), FormLauncher.RoundingDigits) * (_amount2 / 100), FormLauncher.RoundingDigits)

                _flag11 = True
                _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144212110)), _amount3)
                RecalculateRowAmounts(e.RowHandle)

            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225173) Then
                ' ApplyTaxToRow runs before RecalculateRowAmounts for the same row.
                ApplyTaxToRow(e.RowHandle)

                RecalculateRowAmounts(e.RowHandle)

            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144225154) Then
                ' This is the inverse of the price formula: the new e.Value is divided by 1 +
                ' _amount2 / 100 and rounded away from zero. For example, _amount2 = 13 and
                ' e.Value = 11.30 give a price of 10.00; with _amount2 = 0 the price is e.Value
                ' rounded.
                _amount2 = AppHelper.ParseRoundedDecimal(_gridView2.GetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144125052))), 8)
                '输入金额自动计算超低报价单价
                _amount3 = Math.Round(AppHelper.ParseRoundedDecimal(e.Value, FormLauncher.RoundingDigits) / (1 + (_amount2 / 100)), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)

                ' _flag11 keeps the price cell's own branch from running, so RecalculateRowAmounts
                ' is the only follow-up.
                _flag11 = True
                _gridView2.SetRowCellValue(e.RowHandle, _gridView2.Columns(CallerVerifier.GetString2(-1144212035)), _amount3)
                RecalculateRowAmounts(e.RowHandle)

            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144886021) Then
                ' This recalculation takes no row handle, unlike the row-level branches.
                RecalculateDifferenceColumns()

            ElseIf e.Column.Name = CallerVerifier.GetString2(-1144886072) Then
                ' As above, this runs without e.RowHandle.
                RecalculateBalanceColumns()

            ElseIf e.Column.Name = CallerVerifier.GetString2(-1143026485) Then
                ' RecalculateFocusedPercent is also not given e.RowHandle.
                RecalculateFocusedPercent()

            ElseIf e.Column.Name = CallerVerifier.GetString2(-1143026467) Then
                ' Only RecalculateRowAmounts runs for this column.
                RecalculateRowAmounts(e.RowHandle)
            End If
        Catch ex As Exception
            ' Every failure ends here. The exception message, after a CallerVerifier prefix, is
            ' shown through GridHelper.ShowTimedAlert with a duration argument of 10000, and the
            ' exception is not rethrown.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143028028) + ex.Message.ToString, 10000)
        End Try

    End Sub


End Class
