' Loads details for records picked in lookup editors, keeps several labels showing GetBrandRate
' results for the current selections, and turns a direction mode and code into direction text used
' in queries. The selection handlers build a query from fixed fragments, qualified names,
' primaryDirection and the selected id. They read one row through SqlClient in local mode or OleDb
' otherwise, fill text controls, and in Finally refresh a label and call UpdateDayDifference.
' LoadPrimaryDirectionFromDb reads primaryDirectionCode, then UpdatePrimaryDirection sets
' primaryDirection, which the detail loaders read, so the direction must be resolved before
' details are loaded. FormatReceiptLine builds one text line from a row, price values and computed
' tax amounts, and the FindRow helpers return the first row matching a filtered view.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class DataEntryForm4
    Inherits XtraForm

#Region "Deklarasi"
    ''' <summary>
    ''' primaryRateType is the first argument to GetBrandRate in RefreshFirstLabel,
    ''' RefreshSecondLabel and RefreshThirdLabel, so changing it changes what all three controls
    ''' show on their next refresh.
    ''' </summary>
    Private primaryRateType As Byte
    ''' <summary>
    ''' primaryDirectionMode and primaryDirectionCode are the inputs UpdatePrimaryDirection reads;
    ''' the code is the one LoadPrimaryDirectionFromDb fills from the database, while the mode is
    ''' not changed by it.
    ''' </summary>
    Private primaryDirectionMode As Integer
    Private primaryDirectionCode As Byte
    ''' <summary>
    ''' primaryDirection stays Nothing until UpdatePrimaryDirection assigns it, and
    ''' LoadRecordDetails and LoadSecondRecord read its Length, so it must be assigned before they
    ''' run or they end in their timed alert.
    ''' </summary>
    Private primaryDirection As String
    ''' <summary>
    ''' RefreshFourthLabel passes secondaryRateType to GetBrandRate, and UpdateSecondaryDirection
    ''' derives secondaryDirection from the secondary mode and code the same way as the primary
    ''' trio.
    ''' </summary>
    Private secondaryRateType As Byte
    Private secondaryDirectionMode As Integer
    Private secondaryDirectionCode As Byte
    Private secondaryDirection As String
    ''' <summary>
    ''' detailsQuery is a shared buffer that LoadRecordDetails, LoadSecondRecord and
    ''' LoadPrimaryDirectionFromDb each overwrite just before executing it, so it holds only the
    ''' most recently built query.
    ''' </summary>
    Private detailsQuery As String
#End Region

#Region "Function"

    ''' <summary>
    ''' Joins the item number, a CurrentRow column, the escaped NamaBarang, two row columns, tax
    ''' percent, quantity, computed prices and amounts, the remark and the Jual flag into one
    ''' string. Any exception returns String.Empty, so callers must treat an empty result as
    ''' failure.
    ''' </summary>
    Private Function FormatReceiptLine(ByVal UrutItem As Integer, ByVal CurrentRow As DataRow, ByVal NamaBarang As String, ByVal Keterangan As String,
                                       Optional ByVal Jumlah As Decimal = 0, Optional ByVal HargaBarang As Decimal = 0, Optional ByVal NilaiPajak As Decimal = 0,
                                       Optional ByVal OverrideID As Integer = 0, Optional ByVal Jual As Boolean = False) As String
        Dim cSql As String
        Try
            ' persenDiskon is fixed at 0, so nilaiDiskon is always 0 and setelahDiskon equals
            ' subtotal, while both discount values are still appended to the line.
            Dim persenDiskon As Decimal = 0
            Dim subtotal As Decimal = 0
            Dim nilaiDiskon As Decimal = 0
            Dim setelahDiskon As Decimal = 0
            Dim nilaiPajakItem As Decimal = 0
            Dim total As Decimal = 0
            Dim hargaSebelumPajak As Decimal

            '*Mengisi Nilai-Nilai Kolom Tabel
            cSql = CallerVerifier.GetString2(-1143579881) & UrutItem.ToString() & CallerVerifier.GetString2(-1144066343) & CurrentRow.Item(CallerVerifier.GetString2(-1144212385))
            cSql = cSql & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(NamaBarang) & CallerVerifier.GetString2(-1144101247)
            ' A row value of 0 is written as a fixed fragment instead of the number; IIf evaluates
            ' both branches, so the column is read in either case.
            cSql += CallerVerifier.GetString2(-1144066343) & IIf(CurrentRow.Item(CallerVerifier.GetString2(-1144296924)) = 0, CallerVerifier.GetString2(-1144224437), CurrentRow.Item(CallerVerifier.GetString2(-1144296924)))
            ' OverrideID 0 means no override; any other value is appended as-is in place of the
            ' row column, without the zero replacement the row value gets.
            If OverrideID = 0 Then
                cSql += CallerVerifier.GetString2(-1144066343) & IIf(CurrentRow.Item(CallerVerifier.GetString2(-1144296947)) = 0, CallerVerifier.GetString2(-1144224437), CurrentRow.Item(CallerVerifier.GetString2(-1144296947)))
            Else
                cSql = cSql & CallerVerifier.GetString2(-1144066343) & OverrideID.ToString()
            End If
            ' CStr formats with the current culture, so every appended amount passes through
            ' NormalizeDecimalPoint first.
            cSql = cSql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(NilaiPajak))
            cSql = cSql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(Jumlah))

            '*Set Nilai Harga Sebelum Pajak
            hargaSebelumPajak = Math.Round(HargaBarang / (1 + NilaiPajak / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
            cSql = cSql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(hargaSebelumPajak))
            cSql = cSql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(HargaBarang))

            ' The subtotal uses the already rounded pre-tax price. With RoundingDigits and
            ' TaxPrecision both 2, HargaBarang 100, tax 11 and Jumlah 3 give 90.09, subtotal
            ' 270.27, tax 29.73 and total 300.00.
            subtotal = Math.Round(Jumlah * hargaSebelumPajak, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)

            '*Diskon Item
            nilaiDiskon = Math.Round(subtotal * (persenDiskon / 100), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
            setelahDiskon = Math.Round(subtotal - nilaiDiskon, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)

            '*Total Pajak
            nilaiPajakItem = Math.Round(setelahDiskon * (NilaiPajak / 100), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)

            '*Penjumlahan Subtotal Jumlah Total dan Pajak
            total = Math.Round(setelahDiskon + nilaiPajakItem, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
            cSql = cSql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(subtotal))
            cSql = cSql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(nilaiPajakItem))
            cSql = cSql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(total))
            cSql = cSql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(persenDiskon))
            cSql = cSql & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(nilaiDiskon))

            ' An empty Keterangan is written as a fixed fragment instead of quoted escaped text; a
            ' Keterangan of Nothing throws on Length, so the whole result becomes empty.
            cSql += CallerVerifier.GetString2(-1144066343) & IIf(Keterangan.Length > 0, CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(Keterangan) & CallerVerifier.GetString2(-1144101247), CallerVerifier.GetString2(-1144100244))
            ' Jual True writes DataAccess.Yes2, otherwise a fixed fragment, and the last fragment
            ' closes the line.
            cSql += CallerVerifier.GetString2(-1144209865) & IIf(Jual, DataAccess.Yes2, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144100262)

        Catch ex As Exception
            cSql = String.Empty
        End Try

        Return cSql
    End Function

    ''' <summary>
    ''' Sets RowFilter on dtSource.DefaultView with Kode, copies the matching rows with ToTable and
    ''' returns the first. DefaultView is the table's shared view, so the filter remains after
    ''' return for anything bound to it. The returned row belongs to the copied table, so edits to
    ''' it do not reach dtSource. No match or an error shows a message and returns Nothing, which
    ''' callers must check.
    ''' </summary>
    Private Function FindRowByCode(ByVal dtSource As DataTable, ByVal Kode As Integer) As DataRow
        Try
            Dim dtView As DataView = dtSource.DefaultView
            dtView.RowFilter = CallerVerifier.GetString2(-1144296548) & CStr(Kode) & CallerVerifier.GetString2(-1144100262)

            Dim dtHasil As DataTable = dtView.ToTable()
            ' With several matching rows only the first in view order is returned.
            Dim drTemp As DataRow = If(dtHasil.Rows.Count > 0, dtHasil.Rows(0), Nothing)
            If drTemp Is Nothing Then
                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144296606)), Kode), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return Nothing
            End If
            Return drTemp
        Catch ex As Exception
            ' The error format receives Kode, a line break and the exception text as its three
            ' arguments.
            XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144296641)), Kode, vbCrLf, ex.Message.ToString()), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Works like FindRowByCode, with Nomor in the filter and its own not-found and error messages;
    ''' the DefaultView filter is likewise left in place.
    ''' </summary>
    Private Function FindRowByNumber(ByVal dtSource As DataTable, ByVal Nomor As Integer) As DataRow
        Try
            Dim dtView As DataView = dtSource.DefaultView
            dtView.RowFilter = CallerVerifier.GetString2(-1144296254) & CStr(Nomor) & CallerVerifier.GetString2(-1144100262)

            Dim dtHasil As DataTable = dtView.ToTable()
            Dim drTemp As DataRow = If(dtHasil.Rows.Count > 0, dtHasil.Rows(0), Nothing)
            If drTemp Is Nothing Then
                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144296227)), Nomor), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return Nothing
            End If
            Return drTemp
        Catch ex As Exception
            XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144296336)), Nomor, vbCrLf, ex.Message.ToString()), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' label22 shows GetBrandRate for primaryRateType and the LookUp54 id only when both LookUp34
    ''' and LookUp54 pass validation. Otherwise, or when CInt or GetBrandRate throws, it shows a
    ''' fixed text. LoadRecordDetails calls this from its Finally.
    ''' </summary>
    Private Sub RefreshFirstLabel()
        Try
            ' And evaluates both validations even when the first one fails.
            If GridHelper.ValidateSearchLookUpEdit(LookUp34, String.Empty, False, False) And GridHelper.ValidateSearchLookUpEdit(LookUp54, String.Empty, False, False) Then
                label22.Text = GetBrandRate(primaryRateType, CInt(LookUp54.EditValue)).ToString()
            Else
                label22.Text = CallerVerifier.GetString2(-1144099316)
            End If
        Catch ex As Exception
            label22.Text = CallerVerifier.GetString2(-1144099316)
        End Try
    End Sub

    ''' <summary>
    ''' Same rule as RefreshFirstLabel, with LookUp48 writing label20; LoadSecondRecord calls it
    ''' from its Finally.
    ''' </summary>
    Private Sub RefreshSecondLabel()
        Try
            If GridHelper.ValidateSearchLookUpEdit(LookUp34, String.Empty, False, False) And GridHelper.ValidateSearchLookUpEdit(LookUp48, String.Empty, False, False) Then
                label20.Text = GetBrandRate(primaryRateType, CInt(LookUp48.EditValue)).ToString()
            Else
                label20.Text = CallerVerifier.GetString2(-1144099316)
            End If
        Catch ex As Exception
            label20.Text = CallerVerifier.GetString2(-1144099316)
        End Try
    End Sub

    ''' <summary>
    ''' Same rule with the editor returned by ItemSearch() writing ItemInfoLabel; ItemSearch() is
    ''' called separately for validation and for the value.
    ''' </summary>
    Private Sub RefreshThirdLabel()
        Try
            If GridHelper.ValidateSearchLookUpEdit(LookUp34, String.Empty, False, False) And GridHelper.ValidateSearchLookUpEdit(ItemSearch(), String.Empty, False, False) Then
                ItemInfoLabel.Text = GetBrandRate(primaryRateType, CInt(ItemSearch().EditValue)).ToString()
            Else
                ItemInfoLabel.Text = CallerVerifier.GetString2(-1144099316)
            End If
        Catch ex As Exception
            ItemInfoLabel.Text = CallerVerifier.GetString2(-1144099316)
        End Try
    End Sub

    ''' <summary>
    ''' Uses SecondTypeLookUp, LookUp8 and secondaryRateType and writes Button37.Text. LookUp8 is
    ''' the editor LoadRecordDetails sets from its scalar lookup.
    ''' </summary>
    Private Sub RefreshFourthLabel()
        Try
            If GridHelper.ValidateSearchLookUpEdit(SecondTypeLookUp, String.Empty, False, False) And GridHelper.ValidateSearchLookUpEdit(LookUp8, String.Empty, False, False) Then
                Button37.Text = GetBrandRate(secondaryRateType, CInt(LookUp8.EditValue)).ToString()
            Else
                Button37.Text = CallerVerifier.GetString2(-1144099316)
            End If
        Catch ex As Exception
            Button37.Text = CallerVerifier.GetString2(-1144099316)
        End Try
    End Sub

    ''' <summary>
    ''' primaryDirectionMode 1 gives the same result as primaryDirectionCode 2, and primaryDirectionMode 2 the same as primaryDirectionCode 1. Any primaryDirectionMode other than
    ''' 0, 1 or 2 leaves primaryDirection unchanged, so it stays Nothing until one of these branches runs.
    ''' </summary>
    Private Sub UpdatePrimaryDirection()
        Try
            ' In mode 0 codes 1, 2 and 3 pick three fragments and every other code gives an empty
            ' string, which the detail loaders replace with a fixed fragment when building their
            ' query.
            If primaryDirectionMode = 0 Then
                If primaryDirectionCode = 1 Then
                    primaryDirection = CallerVerifier.GetString2(-1144232568)
                ElseIf primaryDirectionCode = 2 Then
                    primaryDirection = CallerVerifier.GetString2(-1144232649)
                ElseIf primaryDirectionCode = 3 Then
                    primaryDirection = CallerVerifier.GetString2(-1144232636)
                Else
                    primaryDirection = String.Empty
                End If
            ElseIf primaryDirectionMode = 1 Then
                primaryDirection = CallerVerifier.GetString2(-1144232649)
            ElseIf primaryDirectionMode = 2 Then
                primaryDirection = CallerVerifier.GetString2(-1144232568)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors UpdatePrimaryDirection, using secondaryDirectionMode and secondaryDirectionCode to set secondaryDirection.
    ''' </summary>
    Private Sub UpdateSecondaryDirection()
        Try
            If secondaryDirectionMode = 0 Then
                If secondaryDirectionCode = 1 Then
                    secondaryDirection = CallerVerifier.GetString2(-1144232568)
                ElseIf secondaryDirectionCode = 2 Then
                    secondaryDirection = CallerVerifier.GetString2(-1144232649)
                ElseIf secondaryDirectionCode = 3 Then
                    secondaryDirection = CallerVerifier.GetString2(-1144232636)
                Else
                    secondaryDirection = String.Empty
                End If
            ElseIf secondaryDirectionMode = 1 Then
                secondaryDirection = CallerVerifier.GetString2(-1144232649)
            ElseIf secondaryDirectionMode = 2 Then
                secondaryDirection = CallerVerifier.GetString2(-1144232568)
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Events"

    ''' <summary>
    ''' Hides the first column of LookUp54's popup grid view; if the view is not a ColumnView or has
    ''' no columns yet, the exception is ignored and nothing is hidden.
    ''' </summary>
    Private Sub HideFirstLookupColumn(ByVal sender As Object, ByVal e As EventArgs)
        Try
            CType(LookUp54.Properties.View, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(0).Visible = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same as HideFirstLookupColumn, for LookUp48's popup view.
    ''' </summary>
    Private Sub HideSecondLookupColumn(ByVal sender As Object, ByVal e As EventArgs)
        Try
            CType(LookUp48.Properties.View, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(0).Visible = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Handles the form's own KeyDown; when a child control has focus, the form receives the key
    ''' only if KeyPreview is enabled.
    ''' </summary>
    Private Sub OnHelpKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F9 Then
            ' The translated text is followed by the number 212, which is appended without
            ' translation.
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 212, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' On a valid LookUp54 selection, reads one row of details into GroupText and TextBox30, then
    ''' sets LookUp8 from a scalar lookup on the same id.
    ''' </summary>
    Private Sub LoadRecordDetails(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If GridHelper.ValidateSearchLookUpEdit(LookUp54, String.Empty, False, False) Then
                ' The selected id is embedded through CInt as a number. An empty primaryDirection
                ' is replaced by a fixed fragment, but a primaryDirection of Nothing throws here.
                detailsQuery = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295961), CallerVerifier.GetString2(-1144100244)) &
                       CallerVerifier.GetString2(-1144295986) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355336), CallerVerifier.GetString2(-1144099316)) &
                       CallerVerifier.GetString2(-1144295984) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296004), CallerVerifier.GetString2(-1144099316)) &
                       CallerVerifier.GetString2(-1144296059) & IIf(primaryDirection.Length > 0, primaryDirection, CallerVerifier.GetString2(-1144099316)) &
                       CallerVerifier.GetString2(-1144296089) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296075), CallerVerifier.GetString2(-1144099316)) &
                       CallerVerifier.GetString2(-1144296105) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296141), CallerVerifier.GetString2(-1144100244)) &
                       CallerVerifier.GetString2(-1144296174) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295693), CallerVerifier.GetString2(-1144099316)) &
                       CallerVerifier.GetString2(-1144295714) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355419), CallerVerifier.GetString2(-1144099316)) &
                       CallerVerifier.GetString2(-1144295745) & CallerVerifier.GetString2(-1144295808) & CInt(LookUp54.EditValue).ToString() & CallerVerifier.GetString2(-1144100262)

                Dim drSql As SqlClient.SqlDataReader
                Dim drOle As OleDb.OleDbDataReader
                ' IsLocalMode chooses SqlClient on DataAccess.ConnectionString, otherwise OleDb on
                ' the shared DataAccess2.OleConnection. Only the first row is read, and when there
                ' are no rows GroupText and TextBox30 keep their previous values.
                If DataAccess.IsLocalMode Then
                    drSql = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, detailsQuery, True)
                    If drSql.HasRows Then
                        drSql.Read()
                        GroupText.Text = drSql.Item(CallerVerifier.GetString2(-1144295887))
                        ' Tag receives the same column as Text.
                        GroupText.Tag = drSql.Item(CallerVerifier.GetString2(-1144295887))
                        TextBox30.EditValue = drSql.Item(CallerVerifier.GetString2(-1143027133))
                    End If
                    drSql.Close()
                    drSql = Nothing
                Else
                    drOle = DataAccess2.ExecuteReaderOnConnection(DataAccess2.OleConnection, detailsQuery, True)
                    If drOle.HasRows Then
                        drOle.Read()
                        GroupText.Text = drOle.Item(CallerVerifier.GetString2(-1144295887))
                        GroupText.Tag = drOle.Item(CallerVerifier.GetString2(-1144295887))
                        TextBox30.EditValue = drOle.Item(CallerVerifier.GetString2(-1143027133))
                    End If
                    drOle.Close()
                    drOle = Nothing
                End If

                ' A result above 0 selects that value in LookUp8. Zero or less clears it to
                ' DBNull.
                Dim relatedId As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143597774) & CInt(LookUp54.EditValue).ToString() & CallerVerifier.GetString2(-1144100262))
                If relatedId > 0 Then
                    LookUp8.EditValue = relatedId
                Else
                    LookUp8.EditValue = DBNull.Value
                End If
            Else
                ' An invalid selection clears GroupText and zeroes TextBox30 but leaves
                ' GroupText.Tag and LookUp8 unchanged.
                GroupText.Text = String.Empty
                TextBox30.EditValue = 0.0
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144295936) & ex.Message.ToString(), 10000)
        Finally
            ' The label and day difference are recomputed on every path (success, invalid
            ' selection or error), after the controls have been updated.
            RefreshFirstLabel()
            UpdateDayDifference()
        End Try
    End Sub

    ''' <summary>
    ''' Same query and reader handling as LoadRecordDetails, driven by LookUp48 and filling
    ''' TextBox41 and TextBox24.
    ''' </summary>
    Private Sub LoadSecondRecord(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If GridHelper.ValidateSearchLookUpEdit(LookUp48, String.Empty, False, False) Then
                ' Like LoadRecordDetails it embeds primaryDirection, so the same precondition
                ' applies, and the selected id comes from LookUp48.
                detailsQuery = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295961), CallerVerifier.GetString2(-1144100244)) &
                       CallerVerifier.GetString2(-1144295986) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355336), CallerVerifier.GetString2(-1144099316)) &
                       CallerVerifier.GetString2(-1144295984) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296004), CallerVerifier.GetString2(-1144099316)) &
                       CallerVerifier.GetString2(-1144296059) & IIf(primaryDirection.Length > 0, primaryDirection, CallerVerifier.GetString2(-1144099316)) &
                       CallerVerifier.GetString2(-1144296089) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296075), CallerVerifier.GetString2(-1144099316)) &
                       CallerVerifier.GetString2(-1144296105) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144296141), CallerVerifier.GetString2(-1144100244)) &
                       CallerVerifier.GetString2(-1144296174) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295693), CallerVerifier.GetString2(-1144099316)) &
                       CallerVerifier.GetString2(-1144295714) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355419), CallerVerifier.GetString2(-1144099316)) &
                       CallerVerifier.GetString2(-1144295745) & CallerVerifier.GetString2(-1144295808) & CInt(LookUp48.EditValue).ToString() & CallerVerifier.GetString2(-1144100262)

                If DataAccess.IsLocalMode Then
                    Dim drSql As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, detailsQuery, True)
                    If drSql.HasRows Then
                        drSql.Read()
                        TextBox41.Text = drSql.Item(CallerVerifier.GetString2(-1144295887))
                        TextBox41.Tag = drSql.Item(CallerVerifier.GetString2(-1144295887))
                        TextBox24.EditValue = drSql.Item(CallerVerifier.GetString2(-1143027133))
                    End If
                    drSql.Close()
                    drSql = Nothing
                Else
                    Dim drOle As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.OleConnection, detailsQuery, True)
                    If drOle.HasRows Then
                        drOle.Read()
                        TextBox41.Text = drOle.Item(CallerVerifier.GetString2(-1144295887))
                        TextBox41.Tag = drOle.Item(CallerVerifier.GetString2(-1144295887))
                        TextBox24.EditValue = drOle.Item(CallerVerifier.GetString2(-1143027133))
                    End If
                    drOle.Close()
                    drOle = Nothing
                End If
            Else
                ' Unlike LoadRecordDetails, no scalar lookup follows on either path, so LookUp8 is
                ' never changed here.
                TextBox41.Text = String.Empty
                TextBox24.EditValue = 0.0
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143597321) & ex.Message.ToString(), 10000)
        Finally
            ' Runs on every path, so label20 and the day difference always reflect the state left
            ' by this handler.
            RefreshSecondLabel()
            UpdateDayDifference()
        End Try
    End Sub

    ''' <summary>
    ''' Reads one row for the Combo57 selection, storing one column in primaryDirectionCode and, if
    ''' non-empty, another in Memo51. Only the code is updated, not primaryDirectionMode, and this
    ''' must run before the detail loaders for their queries to use the new direction.
    ''' </summary>
    Private Sub LoadPrimaryDirectionFromDb(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' An invalid selection loads nothing, but Finally still recomputes primaryDirection from the
            ' current primaryDirectionCode.
            If GridHelper.ValidateLookUpEdit(Combo57, String.Empty, False, False) Then
                ' The selection is appended as Combo57.EditValue.ToString(), so it is inserted as
                ' text rather than converted to a number.
                detailsQuery = CallerVerifier.GetString2(-1144295917) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295491), CallerVerifier.GetString2(-1144099316)) &
                       CallerVerifier.GetString2(-1144295550) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295574), CallerVerifier.GetString2(-1144099316)) &
                       CallerVerifier.GetString2(-1144295559) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295667), CallerVerifier.GetString2(-1144099316)) &
                       CallerVerifier.GetString2(-1144295662) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295174), CallerVerifier.GetString2(-1144099316)) &
                       CallerVerifier.GetString2(-1144295220) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295255), CallerVerifier.GetString2(-1144100244)) &
                       CallerVerifier.GetString2(-1144295245) & Combo57.EditValue.ToString() & CallerVerifier.GetString2(-1144100262)

                If DataAccess.IsLocalMode Then
                    Dim drSql As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, detailsQuery, True)
                    If drSql.HasRows Then
                        drSql.Read()
                        ' primaryDirectionCode must be assigned before Finally calls UpdatePrimaryDirection, which
                        ' derives primaryDirection from it. CByte throws above 255 or on DBNull, which ends in
                        ' the timed alert.
                        primaryDirectionCode = CByte(drSql.Item(CallerVerifier.GetString2(-1144295311)))
                        ' DBNull.ToString() is empty, so a null or empty column leaves Memo51 with
                        ' its previous text.
                        If drSql.Item(CallerVerifier.GetString2(-1144295346)).ToString().Length > 0 Then
                            Memo51.Text = drSql.Item(CallerVerifier.GetString2(-1144295346))
                        End If
                    Else
                        ' The reader is closed before the message box. Return still runs Finally,
                        ' so primaryDirection is recomputed from the previous primaryDirectionCode.
                        drSql.Close()
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144295343)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    End If
                    drSql.Close()
                    drSql = Nothing
                Else
                    ' The OleDb branch follows the same steps and no-row handling as the SqlClient
                    ' branch.
                    Dim drOle As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.OleConnection, detailsQuery, True)
                    If drOle.HasRows Then
                        drOle.Read()
                        primaryDirectionCode = CByte(drOle.Item(CallerVerifier.GetString2(-1144295311)))
                        If drOle.Item(CallerVerifier.GetString2(-1144295346)).ToString().Length > 0 Then
                            Memo51.Text = drOle.Item(CallerVerifier.GetString2(-1144295346))
                        End If
                    Else
                        drOle.Close()
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144295343)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    End If
                    drOle.Close()
                    drOle = Nothing
                End If
            End If
        Catch ex As Exception
            ' Any error, including the CByte conversion, ends here, and primaryDirectionCode keeps
            ' whatever value it had before the failure.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144294998) & ex.Message.ToString(), 10000)
        Finally
            UpdatePrimaryDirection()
        End Try
    End Sub

    ''' <summary>
    ''' Opens the repository lookup grid for the LookUp54 id with this form as the first argument;
    ''' an invalid selection does nothing.
    ''' </summary>
    Private Sub ShowFirstDetails(ByVal sender As Object, ByVal e As EventArgs)
        If GridHelper.ValidateSearchLookUpEdit(LookUp54, String.Empty, False, False) Then
            FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(LookUp54.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Same as ShowFirstDetails, for the LookUp48 id.
    ''' </summary>
    Private Sub ShowSecondDetails(ByVal sender As Object, ByVal e As EventArgs)
        If GridHelper.ValidateSearchLookUpEdit(LookUp48, String.Empty, False, False) Then
            FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(LookUp48.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Passes Combo57 itself without validation, so handling an empty selection is left to
    ''' OpenSelectedItemForm.
    ''' </summary>
    Private Sub ShowFormDetails(ByVal sender As Object, ByVal e As EventArgs)
        FormLauncher.OpenSelectedItemForm(Combo57)
    End Sub

#End Region
End Class
