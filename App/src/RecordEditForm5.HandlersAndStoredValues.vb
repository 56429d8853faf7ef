' Handles the toolbar, editor and line-item grid events of a record edit form, and keeps a small
' keyed store of decimal amounts used to adjust prices in bulk. Most handlers pass the focused
' grid row's KaynakTalepVeDurum_rID, MalzemeTalebiKalemi_rID or Malzeme_rID cell to FormLauncher
' helpers, which open a lookup picker or a detail window. GetStoredValue and StoreValue treat
' Numbers1 and Amounts1 as parallel lists matched by index. ApplyBulkChange reads and extends
' those lists and rewrites IndirimIlkUniteFiyati on rows whose TedarikSiraNo_value equals
' CurrentRowHandle. It then recalculates totals and reports the outcome in BulkChangeApplied.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Partial Public NotInheritable Class RecordEditForm5
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Değişkenler"


    ''' <summary>
    ''' ApplyBulkChange reads this only when DocumentKind is 0: 1 selects "Tedarikçi", 3 selects
    ''' "Marka/Model", and 2 or any other value selects "Marka/Model/Tedarikçi".
    ''' </summary>
    Public GroupingMode As Byte

    ''' <summary>
    ''' DataTreeForm (opened by OnExportClick) hands over the bill of material chosen in its tree
    ''' and shows its success alert when IsConnectLocal is set. The code of that update is not in
    ''' the source, so SetProfileGroup does nothing and IsConnectLocal stays False.
    ''' </summary>
    Public IsConnectLocal As Boolean

    Public Sub SetProfileGroup(ByVal groupId As Integer, ByVal isExport As Boolean)
    End Sub

#End Region

    ''' <summary>
    ''' Handled takes whatever AcceptDigitsOnlyKey returns, so a True result suppresses the
    ''' keystroke; if the helper throws, Handled is left untouched and the key passes through.
    ''' </summary>
    Private Sub OnNumericKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        Try
            e.Handled = AppHelper.AcceptDigitsOnlyKey(sender, e.KeyChar)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Whitespace-only input becomes an empty string; non-blank text keeps its leading and trailing
    ''' spaces, because only the test trims.
    ''' </summary>
    Private Sub EnsureTextDefault(ByVal sender As Object, ByVal e As System.EventArgs)

        If Me.NameTextEdit2.Text.Trim.Length = 0 Then
            Me.NameTextEdit2.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' A zero _selectedId means nothing is selected, so the user is warned and nothing opens. If
    ''' ActivateOwnedForm finds and activates an existing owned window, no second one is created.
    ''' Otherwise a RecordGridForm63 is built for _selectedId and added to OwnedForms, which lets a
    ''' later click find it.
    ''' </summary>
    Private Sub OpenDetailItem(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            'eğer madde seçilmemişse, on ekran iptali

            If _selectedId = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("kdkdkdi3urjeifnejfhknejk48r84492n49fnen6f997135782908"), TranslationModule.Translate("kdi3u1975342n49fnen6f9971357829"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144852064)) = False Then
                Dim gridForm As New RecordGridForm63("XrmGrupListesiniİptalEt", "Malzeme_rID", TranslationModule.Translate("XrmGrubuİptalEtDir"), "xrm_madde_grubu_iptalet", True, True, True, Nothing, CStr(_selectedId))
                AddOwnedForm(gridForm)
                gridForm.Show()
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub ApplyRoundingToEdit(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' The value is rounded to two places with halves going away from zero, so 12.125
            ' becomes 12.13 and -12.125 becomes -12.13. If the conversion or the rounding throws,
            ' the catch swallows it, RecalculateAmounts is skipped and the totals stay as they
            ' were.
            Me.EmailTextEdit.EditValue = Math.Round(Me.QuantityTextEdit3.EditValue, 2, MidpointRounding.AwayFromZero)
            RecalculateAmounts()
        Catch
        End Try
    End Sub

    Private Sub OnToggleAllClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        ConfigureLookupEditor(True)

    End Sub

    Private Sub ShowLookupPicker(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        FormLauncher.OpenRepositoryLookUp(Me, RepoSearchLookUp1, Nothing)

    End Sub

    ''' <summary>
    ''' This runs on every activation, so ServiceRegistry is handed whichever RecordEditForm5
    ''' instance was last brought to the front.
    ''' </summary>
    Private Sub RegisterWindow(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ServiceRegistry.SetRecordEditForm5(Me)
    End Sub

    ''' <summary>
    ''' ReloadData and ReloadOnLoad both call OpenLookupEditor with Nothing for sender and args, so
    ''' that method must not depend on either argument.
    ''' </summary>
    Private Sub ReloadData(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        OpenLookupEditor(Nothing, Nothing)

    End Sub

    Private Sub OpenFilterPicker(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        ' The product search lookup opens with False, Nothing and 3; OpenFilterPickerFromEdit
        ' makes the same call from a plain control event.
        FormLauncher.OpenLookUpSearch(Me, Me.ProductSearchLookUp, False, Nothing, 3)

    End Sub

    ''' <summary>
    ''' Same action as ShowLookupPicker, with the signature used by ordinary control events instead
    ''' of bar item clicks.
    ''' </summary>
    Private Sub OnLookupPicker(ByVal sender As Object, ByVal e As System.EventArgs)

        FormLauncher.OpenRepositoryLookUp(Me, RepoSearchLookUp1, Nothing)

    End Sub

    Private Sub OpenFilterPickerFromEdit(ByVal sender As Object, ByVal e As System.EventArgs)

        FormLauncher.OpenLookUpSearch(Me, Me.ProductSearchLookUp, False, Nothing, 3)

    End Sub

    Private Sub ReloadOnLoad(ByVal sender As Object, ByVal e As System.EventArgs)

        OpenLookupEditor(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' When sender is not a GridView or args is not a DXMouseEventArgs, CalcHitInfo fails inside
    ''' the inner Try and info stays Nothing. That happens when OnGridMouseClick passes Nothing. In
    ''' that case only the focused row decides which picker opens. A real hit on the cell whose
    ''' column caption is "İnd.İl.U." opens the record detail instead.
    ''' </summary>
    Private Sub OnGridMouseDown(ByVal sender As Object, ByVal args As System.EventArgs)
        Try
            Dim e As DXMouseEventArgs = TryCast(args, DXMouseEventArgs)
            Dim View As GridView = TryCast(sender, GridView)
            Dim info As GridHitInfo = Nothing
            Try
                info = View.CalcHitInfo(e.Location)
            Catch
            End Try


            If info Is Nothing Then

                ' A DBNull KaynakTalepVeDurum_rID on the focused row opens the plain repository
                ' lookup. Any other value is cast to Integer and seeds the grid-bound lookup,
                ' together with MainGrid, grid_Kalemler_View and RepoSearchLookUp1.
                If Me.grid_Kalemler_View.GetRowCellValue(Me.grid_Kalemler_View.FocusedRowHandle, Me.grid_Kalemler_View.Columns("KaynakTalepVeDurum_rID")) Is DBNull.Value Then
                    FormLauncher.OpenRepositoryLookUp(Me, RepoSearchLookUp1, Nothing)
                Else
                    FormLauncher.OpenRepositoryLookUpGrid(Me, CType(Me.grid_Kalemler_View.GetRowCellValue(Me.grid_Kalemler_View.FocusedRowHandle, Me.grid_Kalemler_View.Columns("KaynakTalepVeDurum_rID")), Integer), Me.MainGrid, String.Empty, Nothing, False, Nothing, Me.grid_Kalemler_View, RepoSearchLookUp1, Nothing)
                End If

                Exit Sub

            End If

            If info.InRow OrElse info.InRowCell Then
                Dim colCaption As String
                ' A row hit outside any cell has no column, and its "N/A" caption never matches,
                ' so such a hit falls through to the focused-row picker below.
                colCaption = If(info.Column Is Nothing, "N/A", info.Column.GetCaption)
                If colCaption = "İnd.İl.U." Then
                    OpenSelectedRecordDetail(Nothing, Nothing)
                    Exit Sub
                End If

            End If

            If Me.grid_Kalemler_View.GetRowCellValue(Me.grid_Kalemler_View.FocusedRowHandle, Me.grid_Kalemler_View.Columns("KaynakTalepVeDurum_rID")) Is DBNull.Value Then
                FormLauncher.OpenRepositoryLookUp(Me, RepoSearchLookUp1, Nothing)
            Else
                FormLauncher.OpenRepositoryLookUpGrid(Me, CType(Me.grid_Kalemler_View.GetRowCellValue(Me.grid_Kalemler_View.FocusedRowHandle, Me.grid_Kalemler_View.Columns("KaynakTalepVeDurum_rID")), Integer), Me.MainGrid, String.Empty, Nothing, False, Nothing, Me.grid_Kalemler_View, RepoSearchLookUp1, Nothing)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("işlem gerçekleştirilemedi." & ex.Message.ToString, 10000)
        End Try
    End Sub


    Private Sub OnGridMouseClick(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Passing Nothing makes the hit test fail, so a click always takes the focused-row path
        ' and never reaches the caption check.
        OnGridMouseDown(Nothing, Nothing)

    End Sub

    Private Sub MarkDirty2(ByVal sender As Object, ByVal e As System.EventArgs)

        _isDirty = True
    End Sub

    Private Sub OnSelectAllRows(ByVal sender As Object, ByVal e As System.EventArgs)

        SetColumnForAllRows(True)

    End Sub


    ''' <summary>
    ''' Writes value into the IndirimParaBirimi column of every data row. Setting True is allowed
    ''' only while Ekremes is True; otherwise a warning is shown and no row changes. Any error
    ''' inside the loop is swallowed, so rows written before it keep the new value.
    ''' </summary>
    Private Sub SetColumnForAllRows(ByVal value As Boolean)
        Try

            Try
                If value = True And Ekremes = False Then
                    XtraMessageBox.Show(TranslationModule.Translate("9d8d8dutun98oplu1ef682asdas85kve"), TranslationModule.Translate("kdi3u1975342n49fnen6f9971357829"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                ' The wait form and BeginUpdate are undone in the outer Finally, which runs on
                ' every exit path, including when an exception is swallowed.
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                Dim grid_kolonu As GridColumn = Me.grid_Kalemler_View.Columns.ColumnByFieldName("IndirimParaBirimi")
                Me.MainGrid.BeginUpdate()
                ' DataRowCount counts only data rows, so handles 0 to DataRowCount - 1 cover each
                ' data row once, without group rows or the new-item row.
                For r As Integer = 0 To Me.grid_Kalemler_View.DataRowCount - 1
                    ' The flag is set again before every SetRowCellValue, so each row's write sees
                    ' it set and not only the first one.
                    SuppressNextCellChange = True
                    Me.grid_Kalemler_View.SetRowCellValue(r, grid_kolonu, value)

                Next
            Catch
            End Try

        Finally
            Me.MainGrid.EndUpdate()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OnClearAllRows(ByVal sender As Object, ByVal e As System.EventArgs)

        SetColumnForAllRows(False)

    End Sub

    Private Sub OnSelectAllRowsItem(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        SetColumnForAllRows(True)
    End Sub

    Private Sub OnClearAllRowsItem(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        SetColumnForAllRows(False)
    End Sub


    Private Sub OnRefreshClick2(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Delegates to OnSaveItemClickAsync, passing Nothing for both arguments.
        OnSaveItemClickAsync(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Opens the detail window for the focused row's MalzemeTalebiKalemi_rID. A DBNull value and a
    ''' zero value both give the same warning, which names the row by its rownumbernumber cell.
    ''' </summary>
    Private Sub OnShowSummaryClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            If Me.grid_Kalemler_View.GetRowCellValue(Me.grid_Kalemler_View.FocusedRowHandle, Me.grid_Kalemler_View.Columns("MalzemeTalebiKalemi_rID")) Is DBNull.Value Then
                XtraMessageBox.Show(TranslationModule.Translate("998765soırn") & Me.grid_Kalemler_View.GetRowCellValue(Me.grid_Kalemler_View.FocusedRowHandle, Me.grid_Kalemler_View.Columns("rownumbernumber")).ToString, TranslationModule.Translate("kdi3u1975342n49fnen6f9971357829"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ElseIf Me.grid_Kalemler_View.GetRowCellValue(Me.grid_Kalemler_View.FocusedRowHandle, Me.grid_Kalemler_View.Columns("MalzemeTalebiKalemi_rID")) = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("998765soırn") & Me.grid_Kalemler_View.GetRowCellValue(Me.grid_Kalemler_View.FocusedRowHandle, Me.grid_Kalemler_View.Columns("rownumbernumber")).ToString, TranslationModule.Translate("kdi3u1975342n49fnen6f9971357829"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                FormLauncher.OpenGridDetail(Me, CType(Me.grid_Kalemler_View.GetRowCellValue(Me.grid_Kalemler_View.FocusedRowHandle, Me.grid_Kalemler_View.Columns("MalzemeTalebiKalemi_rID")), Integer), Nothing, String.Empty, Nothing, True, Nothing, False, False, True)

            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("işlem gerçekleştirilemedi." & ex.Message.ToString, 10000)
        End Try
    End Sub


    ''' <summary>
    ''' Builds command text from the focused row's Malzeme_rID and stores it in the shared
    ''' DataAccess.ControlTypeName, so later readers of that field see this text. ExecuteScalarInt
    ''' then resolves it to an id. A result of 0 is treated as not found and reported with the row
    ''' number; any other id opens the detail window.
    ''' </summary>
    Private Sub OnOpenRecordClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If Me.grid_Kalemler_View.GetRowCellValue(Me.grid_Kalemler_View.FocusedRowHandle, Me.grid_Kalemler_View.Columns("Malzeme_rID")) Is DBNull.Value Then
                XtraMessageBox.Show(TranslationModule.Translate("iiutdi3u19345jdjdhtlyjh482212n49fnen6f99"), TranslationModule.Translate("kdi3u1975342n49fnen6f9971357829"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                DataAccess.ControlTypeName = "liib787454rn1oyjlasjn" & CInt(Me.grid_Kalemler_View.GetRowCellValue(Me.grid_Kalemler_View.FocusedRowHandle, Me.grid_Kalemler_View.Columns("Malzeme_rID"))).ToString & "sqleT"
                Dim secilenID As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                If secilenID = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("9nubir584r87n49fnen6f9971357829") & Me.grid_Kalemler_View.GetRowCellValue(Me.grid_Kalemler_View.FocusedRowHandle, Me.grid_Kalemler_View.Columns("rownumbernumber")).ToString, TranslationModule.Translate("kdi3u1975342n49fnen6f9971357829"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    FormLauncher.OpenGridDetail(Me, secilenID, Nothing, String.Empty, Nothing, True, Nothing, False, False, True)

                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("işlem gerçekleştirilemedi." & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Nothing opens unless ProductSearchLookUp passes ValidateSearchLookUpEdit. After that, an
    ''' owned window that is already open is activated, or a new DataTreeForm is built with 1 and
    ''' CategoryName. The splash is closed in Finally on every path, and errors in between are
    ''' swallowed.
    ''' </summary>
    Private Sub OnExportClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Try
                If Not GridHelper.ValidateSearchLookUpEdit(Me.ProductSearchLookUp, String.Empty, False, False) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Geçerli bir madde grubu kodu bulunamadı"), TranslationModule.Translate("kdi3u1975342n49fnen6f9971357829"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, "XltmGrupKodunaGoreMalzemeTalebi") = True Then
                    Dim treeForm As New DataTreeForm(1, CategoryName)
                    MyBase.AddOwnedForm(treeForm)
                    treeForm.Show()

                End If
            Catch
            End Try

        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Finds key in Numbers1 and returns the Amounts1 entry at the same index, so the two lists
    ''' must stay aligned. A missing key or an exception returns Nothing, which for Decimal is 0, so
    ''' a missing key looks like a stored zero. For example, with Numbers1 {7, 12} and Amounts1
    ''' {1.5, 2}, key 12 gives 2 and key 9 gives 0.
    ''' </summary>
    Public Function GetStoredValue(ByVal key As Integer) As Decimal
        'fiyat döndür
        Try
            Dim index As Integer = Numbers1.IndexOf(key)
            If index >= 0 Then
                Return Amounts1.Item(index)
            Else
                Return Nothing
            End If
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Only overwrites an entry whose key already exists; an unknown key is ignored, so
    ''' ApplyBulkChange appends new pairs itself.
    ''' </summary>
    Sub StoreValue(ByVal key As Integer, ByVal value As Decimal)
        'fiyat değiştir
        Try
            Dim index As Integer = Numbers1.IndexOf(key)
            If index >= 0 Then
                Amounts1(index) = value
            End If
            Exit Sub
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Adjusts IndirimIlkUniteFiyati on every row whose TedarikSiraNo_value equals
    ''' CurrentRowHandle. If that handle is already stored and clearSequence is False, the entered
    ''' amount is added to the stored one. Otherwise fetched rows are appended and prices are
    ''' multiplied by the entered factor. SelectRowDetails in Finally runs after every exit,
    ''' including the early ones.
    ''' </summary>
    Sub ApplyBulkChange(ByVal clearSequence As Boolean)
        Try
            ' Zero means no sequence number is selected. BulkChangeApplied is left False so callers can see
            ' nothing was applied.
            If CurrentRowHandle = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("d9nkjsn659745993kdjk85"), TranslationModule.Translate("kdi3u1975342n49fnen6f9971357829"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                BulkChangeApplied = False
                Exit Sub
            End If

            Dim gtab As DataTable
            Dim rga As DataRow
            If Numbers1.Contains(CurrentRowHandle) And Not clearSequence Then
                Dim storedAmount As Decimal = GetStoredValue(CurrentRowHandle)

                Dim girilendeger As String = InputBox(TranslationModule.Translate("09nfnsn5956422kdkow"), TranslationModule.Translate("pbbkjskeji8453879757"), "0", 300, 300)
                ' The zero test parses the text to 8 decimal places with ParseRoundedDecimal, but
                ' the arithmetic below converts the raw text with CDbl.
                If AppHelper.ParseRoundedDecimal(girilendeger, 8) = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("nbbp9dms673ihsdkseo78458134"), TranslationModule.Translate("kdi3u1975342n49fnen6f9971357829"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    BulkChangeApplied = False
                    Exit Sub
                End If
                Dim sequenceColumn As GridColumn = Me.grid_Kalemler_View.Columns.ColumnByFieldName("TedarikSiraNo_value")
                Dim priceColumn As GridColumn = Me.grid_Kalemler_View.Columns.ColumnByFieldName("IndirimIlkUniteFiyati")
                Dim sourceColumn As GridColumn = Me.grid_Kalemler_View.Columns.ColumnByFieldName("KaynakTalepVeDurum_rID")

                For i = 0 To grid_Kalemler_View.DataRowCount - 1

                    If Not grid_Kalemler_View.GetRowCellValue(i, sequenceColumn) Is DBNull.Value Then
                        If Me.grid_Kalemler_View.GetRowCellValue(i, sequenceColumn) = CurrentRowHandle Then
                            If storedAmount <> 0 Then
                                ' Each price p becomes p / stored × (stored + entered), rounded to
                                ' FormLauncher.RoundingDigits. With stored 1.2 and entered 0.3, a
                                ' price of 12 gives ratio 10 and then 15. When the stored amount
                                ' is 0, prices stay as they are, but the stored amount is still
                                ' increased below.
                                Dim ratio As Decimal = CType(Me.grid_Kalemler_View.GetRowCellValue(i, priceColumn) / storedAmount, Decimal)
                                grid_Kalemler_View.SetRowCellValue(i, priceColumn, Math.Round(CDbl(ratio) * (CDbl(storedAmount) + CDbl(girilendeger)), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
                            End If
                        End If
                    End If
                Next

                StoreValue(CurrentRowHandle, CDec(storedAmount + CDbl(girilendeger)))
            Else
                Dim gtipal As String = String.Empty
                ' A DocumentKind other than 0, 1 or 2 leaves the grouping label empty, and the
                ' empty label is still put into the command text.
                If DocumentKind = 0 Then
                    If GroupingMode = 1 Then
                        gtipal = "Tedarikçi"
                    ElseIf GroupingMode = 2 Then
                        gtipal = "Marka/Model/Tedarikçi"
                    ElseIf GroupingMode = 3 Then
                        gtipal = "Marka/Model"
                    Else
                        gtipal = "Marka/Model/Tedarikçi"
                    End If
                ElseIf DocumentKind = 1 Then
                    gtipal = "Marka/Model/Tedarikçi"
                ElseIf DocumentKind = 2 Then
                    gtipal = "Tedarikçi"
                End If

                ' The grouping label appears twice in the text. ExportFolderName is included only
                ' when Ekremes is True, and DataAccess.IsDirty chooses between two forms of the
                ' middle piece.
                If DataAccess.IsDirty Then
                    DataAccess.ControlTypeName = "nfjndkcnjnckjnk4  " & gtipal & "klkcnejn4" & gtipal & CallerVerifier.GetString2(-1142779603) & IIf(Ekremes, DataAccess.ExportFolderName, "") & "enkmnf877ıop4kk" & "klkcnejn5" & "klkcnejn6" & CurrentRowHandle.ToString & "sqleT"
                Else
                    DataAccess.ControlTypeName = "nfjndkcnjnckjnk4  " & gtipal & "klkcnejn4" & gtipal & CallerVerifier.GetString2(-1142779603) & IIf(Ekremes, DataAccess.ExportFolderName, "") & "enkmnf877ıop4kk" & CallerVerifier.GetString2(-1142778706) & "klkcnejn6" & CurrentRowHandle.ToString & "sqleT"
                End If

                gtab = DataAccess2.FillDataTable(DataAccess.ControlTypeName, "kjankciib")

                ' A Nothing table stops the change before any input is asked for, so the grid
                ' stays as it was.
                If gtab Is Nothing Then
                    XtraMessageBox.Show(TranslationModule.Translate("jpıouıhhioö8j4urrjeıohıhllkhf"), TranslationModule.Translate("kdi3u1975342n49fnen6f9971357829"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    BulkChangeApplied = False
                    Exit Sub
                End If

                Dim multiplierText As String

                multiplierText = InputBox(TranslationModule.Translate("09nfnsn5956422kdkow"), TranslationModule.Translate("pbbkjskeji8453879757"), "0", 300, 300)
                If AppHelper.ParseRoundedDecimal(multiplierText, 8) = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("nbbp9dms673ihsdkseo78458134"), TranslationModule.Translate("kdi3u1975342n49fnen6f9971357829"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    BulkChangeApplied = False
                    Exit Sub
                End If

                ' Each fetched row is passed to the data source's AddNew, late-bound through
                ' DataSource's Object type, before the loop below scans the rows.
                For Each rga In gtab.Rows
                    Me.MainGrid.DataSource.AddNew(rga)
                Next

                _isDirty = True

                For i = 0 To grid_Kalemler_View.DataRowCount - 1
                    rga = grid_Kalemler_View.GetDataRow(i)

                    If Not grid_Kalemler_View.GetRowCellValue(i, grid_Kalemler_View.Columns("TedarikSiraNo_value")) Is DBNull.Value Then
                        If Me.grid_Kalemler_View.GetRowCellValue(i, grid_Kalemler_View.Columns("TedarikSiraNo_value")) = CurrentRowHandle Then
                            ' Clearing the sequence happens before the price write, but both use
                            ' the same index i, so the row still gets its new price. After
                            ' clearing, that row no longer matches this handle.
                            If clearSequence = True Then
                                Me.grid_Kalemler_View.SetRowCellValue(i, grid_Kalemler_View.Columns("TedarikSiraNo_value"), DBNull.Value)
                            End If
                            ' Multiplies the current price by the parsed factor, so a factor of
                            ' 1.2 turns a price of 10 into 12.
                            Me.grid_Kalemler_View.SetRowCellValue(i, grid_Kalemler_View.Columns("IndirimIlkUniteFiyati"), Math.Round(Me.grid_Kalemler_View.GetRowCellValue(i, grid_Kalemler_View.Columns("IndirimIlkUniteFiyati")) * AppHelper.ParseRoundedDecimal(multiplierText, 8), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero))
                        End If
                    End If

                Next
                ' All three colon-separated statements belong to the single-line If. Without
                ' clearing, the handle is stored with the multiplier as its amount, and the
                ' additive branch later scales from that amount. For example, 1.2 followed by an
                ' entry of 0.3 brings a price of 10 to 15.
                If clearSequence = False Then Numbers1.Add(CurrentRowHandle) : Amounts1.Add(multiplierText) : RefreshButtons()

                gtab.Dispose()
            End If

            ' Totals are recalculated after either branch. BulkChangeApplied becomes True only
            ' when no early exit and no exception happened.
            CalculateTotals()
            BulkChangeApplied = True
        Catch
            BulkChangeApplied = False
        Finally
            SelectRowDetails(Me.grid_Kalemler_View.FocusedRowHandle)
        End Try
    End Sub


End Class
