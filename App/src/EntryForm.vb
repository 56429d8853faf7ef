' Loads one entry line by its id and lets the user turn it into a document: it either starts fresh
' data entry or reopens the lines of a document already linked to the entry, and fills up to ten
' paired caption and amount boxes from price rows. Loading runs LoadLine, then
' txtTaxisPeriod_EditValueChanged, LoadMarkData, BuildFilterText, ApplyPrices and
' ControlTotalValues, and DataKeimeno fills the boxes. Slot index i always means the i-th caption
' box, the i-th amount box and the i-th id in PricesNamesList, and lookups go through the Data
' table keyed by that id. ManualUpdate and FirstStartLoad hold back recalculation while the form
' is being filled. Saving goes NSimpleButton1_Click, SaveLineAsync with AgPassword checks, one SQL
' transaction, then notifications and SyncSeriesChain after the commit.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Public NotInheritable Class EntryForm
    ''' <summary>
    ''' Price rows for every id placed in a slot. The primary key is set to the id column so
    ''' Rows.Find(tbCaption.Tag) works in ControlTotalValues and SaveLineAsync.
    ''' </summary>
    Private Data As DataTable
    ''' <summary>
    ''' Ids in slot order, parallel to NotFpaList and FpaList. It also feeds the IN clauses that
    ''' reload Data and the post-save notifications.
    ''' </summary>
    Private PricesNamesList As New List(Of String)
    Private PricesDataList As New List(Of String)
    ''' <summary>
    ''' Ids collected during saving (the original document's RepeatingCustSupId and MarkId) and sent
    ''' to SalesReports only after the commit.
    ''' </summary>
    Private PricesBasedList As New List(Of Integer)
    Private VatList As New List(Of Decimal)
    Private RgoList As New List(Of Decimal)
    ''' <summary>
    ''' Set by LoadsRgos from the selected series row; BuildFilterText uses 1, 2 or 3 to choose the
    ''' price column when AgAllocationType is 0.
    ''' </summary>
    Private TaxisId As Byte = 0
    ''' <summary>
    ''' Name of the Data column that ApplyPrices reads amounts from; chkMark adds a suffix, so a
    ''' different column is read when it is checked.
    ''' </summary>
    Public _filterText As String = String.Empty
    Private SCategory As Decimal
    ''' <summary>
    ''' Id taken from the editor form's product, supplier or warehouse lookup, depending on the
    ''' period value 1, 2 or 3; zero means nothing usable was selected.
    ''' </summary>
    Private MarkId As Integer = 0
    Private PayTypeId As Integer = 0
    Private AgPaymentTagId As String
    Private PayTypeValue As Integer = 0
    Private SupplierId As Integer
    ''' <summary>
    ''' Byte read in LoadMarkData; 1 to 3 pick PaymentType, and 0 makes ControlTotalValues read the
    ''' rate from the MainMenuHelper.EditionName column instead.
    ''' </summary>
    Private TaxisPeriod As Byte
    Private PaymentType As String
    ''' <summary>
    ''' Count of filled slots, from 0 to 10. Every loop over the box lists stops here, and
    ''' DataKeimeno hides the slots from this index up to 9.
    ''' </summary>
    Private CustomerRepeatingRows As Integer
    ''' <summary>
    ''' Slots filled from the existing document's lines. They occupy indexes 0 to
    ''' RepeatingRowsLoaded-1, ahead of the slots added from settings.
    ''' </summary>
    Private RepeatingRowsLoaded As Integer
    Private tbCaption As TextEdit
    Private tbVat As TextEdit
    Private AgAllocationType As Integer = 0
    Private LineCreatedIn As String = String.Empty
    Private LinesData As DataTable
    ''' <summary>
    ''' Entry line id passed to the constructor; it keys the load queries, the save statements and
    ''' SyncSeriesChain.
    ''' </summary>
    Private LineAgId As Integer
    Private RepeatingCustSupId As Integer = 0
    Private sqlquery As String
    Private RepeatingNBilling As String
    Private RepeatingMarkId As Integer = 0
    Private SeriesPrefix As String = String.Empty
    ''' <summary>
    ''' Id of the document already linked to this entry; zero means fresh data entry. It is set from
    ''' the first query in LoadLine.
    ''' </summary>
    Private RepeatingLines As Integer
    Private RepeatingSFormId As Integer
    Private RepeatingRows As Integer
    ''' <summary>
    ''' Reader shared by LoadLine and SaveLineAsync; each use closes it in a Finally block or right
    ''' after reading.
    ''' </summary>
    Private reader As SqlDataReader
    Private AgIsDataEntry As Boolean
    ''' <summary>
    ''' Ten caption boxes in slot order; the Tag of each holds the slot's id as text.
    ''' </summary>
    Private NotFpaList As New List(Of Control)
    ''' <summary>
    ''' Ten amount boxes, index-matched to NotFpaList.
    ''' </summary>
    Private FpaList As New List(Of Control)
    ''' <summary>
    ''' Eleven elements (0 to 10); only indexes 0 to 9 are written because the box lists hold ten
    ''' entries.
    ''' </summary>
    Private CaptionList(10) As String
    Private CaptionTextvalue As String
    ''' <summary>
    ''' While True, ApplyPrices and ControlTotalValues return at once, so the boxes can be filled
    ''' without recalculating on every value change.
    ''' </summary>
    Private ManualUpdate As Boolean = False
    ''' <summary>
    ''' True only during LoadLine, so LoadsRgos ignores srParastatiko being set while the form
    ''' loads.
    ''' </summary>
    Private FirstStartLoad As Boolean = False

    ''' <summary>
    ''' The id is stored before Load fires, and LoadLine's first query depends on it.
    ''' </summary>
    Public Sub New(ByVal lineId As Integer)
        InitializeComponent()
        LineAgId = lineId
    End Sub

    ''' <summary>
    ''' Registers the twenty boxes in matching order, so caption TextEdit21 pairs with amount
    ''' TextEdit1, TextEdit17 with TextEdit19, and so on. It must run before DataKeimeno, which
    ''' indexes both lists by slot. LoadLine calls it once.
    ''' </summary>
    Private Sub AnomalReading()
        Try
            NotFpaList.Add(TextEdit21)
            NotFpaList.Add(TextEdit17)
            NotFpaList.Add(TextEdit18)
            NotFpaList.Add(TextEdit23)
            NotFpaList.Add(TextEdit15)
            NotFpaList.Add(TextEdit14)
            NotFpaList.Add(TextEdit13)
            NotFpaList.Add(TextEdit12)
            NotFpaList.Add(TextEdit22)
            NotFpaList.Add(TextEdit9)
            FpaList.Add(TextEdit1)
            FpaList.Add(TextEdit19)
            FpaList.Add(TextEdit20)
            FpaList.Add(TextEdit10)
            FpaList.Add(TextEdit6)
            FpaList.Add(TextEdit5)
            FpaList.Add(TextEdit4)
            FpaList.Add(TextEdit3)
            FpaList.Add(TextEdit2)
            FpaList.Add(TextEdit16)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Decides between fresh entry and reopening an existing document, loads the defaults for that
    ''' mode, then fills the slots. Any failure that is not caught inside shows a timed alert, and
    ''' the Finally block always clears FirstStartLoad and translates the form.
    ''' </summary>
    Private Sub LoadLine(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' Set first so that assigning srParastatiko during loading does not start LoadsRgos.
            FirstStartLoad = True
            AnomalReading()
            Try
                ' Reads three counters for this entry line. If the query fails, all three become
                ' zero, which makes the form treat the line as a fresh entry.
                sqlquery = CallerVerifier.GetString2(-1143417346) & LineAgId.ToString
                reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sqlquery, True)
                If reader.HasRows Then
                    reader.Read()
                    RepeatingLines = CInt(reader(CallerVerifier.GetString2(-1143412355)))
                    RepeatingSFormId = CInt(reader(CallerVerifier.GetString2(-1143417505)))
                    RepeatingRows = CInt(reader(CallerVerifier.GetString2(-1143412414)))
                End If
            Catch ex As Exception
                RepeatingLines = 0
                RepeatingSFormId = 0
                RepeatingRows = 0
            Finally
                If reader IsNot Nothing Then reader.Close()
            End Try

            ' A positive RepeatingRows blocks editing: a warning is shown and the form closes
            ' before any defaults are loaded.
            If RepeatingRows > 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143417553)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.Close()
                Exit Sub
            End If

            ' Setting chkMark can start BuildFilterText. ApplyPrices then stops early because no
            ' slot is filled yet, but its Finally block still runs ControlTotalValues, which
            ' leaves all totals at zero.
            chkMark.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143417278), False))
            SCategory = Convert.ToDecimal(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144285625), CallerVerifier.GetString2(-1144287702)))

            ' No linked document means fresh entry: the period comes from settings, and
            ' PayTypeValue is kept for the fuel payment insert in SaveLineAsync.
            If RepeatingLines = 0 Then
                AgIsDataEntry = True
                txtTaxisPeriod.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143417262), CallerVerifier.GetString2(-1144118448)))
                ' Called directly so the period-dependent defaults and LoadMarkData run even if
                ' the assigned text raises no change event.
                txtTaxisPeriod_EditValueChanged(Nothing, Nothing)
                PayTypeValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144490413), 0)))
            Else
                AgIsDataEntry = False
                ' Reopening a document: the display text and period come from the linked document
                ' rather than from settings.
                sqlquery = CallerVerifier.GetString2(-1143417305) & RepeatingLines.ToString & CallerVerifier.GetString2(-1144100262)
                txtTaxisId.Text = DataAccess.QueryStringOnConnection(sqlquery, DataAccess.Connection)
                txtTaxisPeriod.Text = CStr(RepeatingSFormId)
                txtTaxisPeriod_EditValueChanged(Nothing, Nothing)
                Try
                    ' Header values of the linked document. SupplierId becomes the series the
                    ' document was issued in, and RepeatingNBilling with RepeatingMarkId keep its
                    ' number for reuse when the series is unchanged.
                    sqlquery = CallerVerifier.GetString2(-1143417043) & RepeatingLines.ToString
                    reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sqlquery, True)
                    If reader.HasRows Then
                        reader.Read()
                        RepeatingCustSupId = CInt(reader(CallerVerifier.GetString2(-1144216835)))
                        SupplierId = CInt(reader(CallerVerifier.GetString2(-1144118778)))
                        mTel.Text = CStr(reader(CallerVerifier.GetString2(-1143416655)))
                        RepeatingNBilling = CStr(reader(CallerVerifier.GetString2(-1144833012)))
                        RepeatingMarkId = CInt(reader(CallerVerifier.GetString2(-1144105497)))
                    End If
                Catch ex As Exception
                    RepeatingCustSupId = 0
                    RepeatingNBilling = String.Empty
                    RepeatingMarkId = 0
                    SupplierId = 0
                Finally
                    If reader IsNot Nothing Then reader.Close()
                End Try
                ' Zero means the header row was missing or could not be read, so the user is
                ' warned and the form is closed.
                If RepeatingCustSupId = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143416701)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.Close()
                End If
            End If

            DataKeimeno()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            FirstStartLoad = False
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the lookups, picks the series list, and fills the caption and amount slots: first from
    ''' the existing document's lines when reopening, then from ids configured in settings. It then
    ''' reloads Data for every placed id and hides the slots left over. The Finally block clears
    ''' ManualUpdate and recomputes the totals once.
    ''' </summary>
    Private Sub DataKeimeno()
        Dim row As DataRow
        Dim index As Integer
        Dim captionRow As DataRow
        Dim sumValue As Decimal
        Dim settingValue As String

        Try
            CustomerRepeatingRows = 0
            ' The lookup's source query is kept in Tag, and BindLookUpFromFile reads it back from
            ' there.
            TextEdit11.Tag = CallerVerifier.GetString2(-1143416348) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1144340821)
            GridHelper.BindLookUpFromFile(TextEdit11, CStr(TextEdit11.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)
            NLabel1.Tag = CallerVerifier.GetString2(-1144254832) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144254495), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144254474)
            GridHelper.BindLookUpFromFile(NLabel1, CStr(NLabel1.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144228702), CallerVerifier.GetString2(-1144246835), False, 12)
            ' Preselects the default from InvoiceModels.Status when one is set; LoadMarkData may
            ' later replace it with the value on the mark row.
            If InvoiceModels.Status.AD_FPA_EKTOS_Id_Default.HasValue Then GridHelper.SetLookUpEditValue(NLabel1, CStr(InvoiceModels.Status.AD_FPA_EKTOS_Id_Default.Value), False)

            If AgIsDataEntry Then
                ' A configured id list, separated by ';', narrows the series lookup. The
                ' semicolons become commas so the list can sit inside the SQL IN clause.
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143416517), String.Empty).ToString.Length > 0 Then
                    LineCreatedIn = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143416517), String.Empty).ToString.Replace(";"c, ","c)
                    srParastatiko.Tag = CallerVerifier.GetString2(-1143407624) & LineCreatedIn & CallerVerifier.GetString2(-1144219520) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144341662)
                Else
                    srParastatiko.Tag = CallerVerifier.GetString2(-1143416570) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144341662)
                End If
                GridHelper.BindSearchLookUpFromDatabase(srParastatiko, srParastatiko.Properties.View, CStr(srParastatiko.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, True, True)
                ' Preselects the series saved in settings. An empty setting leaves the lookup
                ' blank, so AgPassword will refuse to save until one is chosen.
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143416243), String.Empty) <> String.Empty Then
                    srParastatiko.EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143416243))))
                Else
                    srParastatiko.EditValue = DBNull.Value
                End If
            Else
                RepeatingRowsLoaded = 0
                ' Held True for the whole reopen branch so the amounts loaded from the lines stay
                ' as they are until the Finally block.
                ManualUpdate = True
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143416517), String.Empty).ToString.Length > 0 Then
                    LineCreatedIn = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143416517), String.Empty).ToString.Replace(";"c, ","c)
                    ' SupplierId is appended to the configured list so the series the document was
                    ' issued in can still be selected.
                    LineCreatedIn &= CallerVerifier.GetString2(-1144066343) & CStr(SupplierId)
                    srParastatiko.Tag = CallerVerifier.GetString2(-1143407624) & LineCreatedIn & CallerVerifier.GetString2(-1144219520) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144341662)
                Else
                    srParastatiko.Tag = CallerVerifier.GetString2(-1143416570) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144341662)
                End If
                GridHelper.BindSearchLookUpFromDatabase(srParastatiko, srParastatiko.Properties.View, CStr(srParastatiko.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, True, True)
                ' FirstStartLoad is still True here, so this assignment does not start LoadsRgos.
                srParastatiko.EditValue = SupplierId

                sqlquery = CallerVerifier.GetString2(-1143416236) & CStr(RepeatingLines) & CallerVerifier.GetString2(-1143415969)
                LinesData = DataAccess.FillDataTable(sqlquery, CallerVerifier.GetString2(-1143416030), DataAccess.Connection)
                ' A Nothing table stops the fill. The Finally block still clears ManualUpdate and
                ' recomputes the totals.
                If LinesData Is Nothing Then
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143416011)), TranslationModule.Translate(CallerVerifier.GetString2(-1143422949)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                sumValue = 0
                TextEdit8.EditValue = 0

                ' Each line row takes the next slot. TextEdit8 adds up one amount column and
                ' sumValue another; for example, rows of 100 and 50 with 24 and 12 give 150, 36
                ' and a txtDescend of 186. A row past the tenth slot raises an index error, which
                ' the Catch reports.
                For Each row In LinesData.Rows
                    RepeatingRowsLoaded += 1
                    PricesNamesList.Add(CStr(row(CallerVerifier.GetString2(-1144315611))))
                    CaptionTextvalue = CStr(row(CallerVerifier.GetString2(-1144123753)))
                    CaptionList(CustomerRepeatingRows) = CaptionTextvalue
                    tbCaption = CType(NotFpaList(CustomerRepeatingRows), TextEdit)
                    tbCaption.EditValue = CaptionList(CustomerRepeatingRows)
                    tbCaption.Tag = PricesNamesList(CustomerRepeatingRows)
                    tbVat = CType(FpaList(CustomerRepeatingRows), TextEdit)
                    VatList.Add(CDec(row(CallerVerifier.GetString2(-1144212035))))
                    RgoList.Add(CDec(row(CallerVerifier.GetString2(-1144212110))))
                    tbVat.EditValue = row(CallerVerifier.GetString2(-1143415666))
                    TextEdit8.EditValue += row(CallerVerifier.GetString2(-1143415666))
                    sumValue += row(CallerVerifier.GetString2(-1144110079))
                    CustomerRepeatingRows += 1
                Next
                TextEdit7.EditValue = sumValue
                txtDescend.EditValue = TextEdit8.EditValue + TextEdit7.EditValue
            End If

            ' Extra ids from settings are added only when fewer than nine slots are filled; with
            ' nine or ten filled, none are added.
            If CustomerRepeatingRows < 9 Then
                settingValue = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143415661), String.Empty))
                PricesDataList = settingValue.Split(";"c).ToList
                ' An empty IN clause means no usable ids were configured, so the user is told and
                ' the fill stops.
                LineCreatedIn = AppHelper.BuildInClauseFromIntegers(PricesDataList, CallerVerifier.GetString2(-1143415685))
                If LineCreatedIn.Length = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143415729)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                sqlquery = CallerVerifier.GetString2(-1143406937) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355336), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143415330) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355419), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143406677) & LineCreatedIn & CallerVerifier.GetString2(-1144100262)
                Data = DataAccess.FillDataTable(sqlquery, CallerVerifier.GetString2(-1144031639), DataAccess.Connection)
                Data.PrimaryKey = New DataColumn() {Data.Columns(CallerVerifier.GetString2(-1144212385))}

                For Each captionRow In Data.Rows
                    ' Stops as soon as all ten slots are used.
                    If CustomerRepeatingRows >= NotFpaList.Count Then Exit For
                    ' Skips ids already placed from the existing lines, so each id holds at most
                    ' one slot.
                    If Not PricesNamesList.Contains(CStr(captionRow(CallerVerifier.GetString2(-1144212385)))) Then
                        PricesNamesList.Add(CStr(captionRow(CallerVerifier.GetString2(-1144212385))))
                        CaptionTextvalue = SqlClauseBuilder.FindRowValue(Data, CallerVerifier.GetString2(-1144123753), CInt(captionRow(CallerVerifier.GetString2(-1144212385))))
                        CaptionList(CustomerRepeatingRows) = CaptionTextvalue
                        tbCaption = CType(NotFpaList(CustomerRepeatingRows), TextEdit)
                        tbCaption.EditValue = CaptionList(CustomerRepeatingRows)
                        ' Blue text, with a suffix added to the caption, marks slots that came
                        ' from settings rather than from the document's lines.
                        tbCaption.ForeColor = Color.Blue
                        tbCaption.Text &= CallerVerifier.GetString2(-1143415526)
                        tbVat = CType(FpaList(CustomerRepeatingRows), TextEdit)
                        If _filterText = String.Empty Then
                            tbVat.EditValue = CallerVerifier.GetString2(-1144099316)
                        Else
                            tbVat.EditValue = CallerVerifier.GetString2(-1144099316)
                        End If
                        ' The id goes into Tag so later lookups in Data can find this slot's row.
                        tbCaption.Tag = PricesNamesList(CustomerRepeatingRows)
                        CustomerRepeatingRows += 1
                    End If
                Next
            End If

            ' Data is reloaded for all placed ids, both from the lines and from settings, so every
            ' slot's Tag has a row for Rows.Find and for price lookups.
            LineCreatedIn = AppHelper.BuildInClauseFromIntegers(PricesNamesList, CallerVerifier.GetString2(-1143415685))
            sqlquery = CallerVerifier.GetString2(-1143406937) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355336), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143415330) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355419), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143406677) & LineCreatedIn & CallerVerifier.GetString2(-1144100262)
            Data = DataAccess.FillDataTable(sqlquery, CallerVerifier.GetString2(-1144031639), DataAccess.Connection)
            Data.PrimaryKey = New DataColumn() {Data.Columns(CallerVerifier.GetString2(-1144212385))}

            ' Hides both boxes of every unused slot; when all ten are filled, the loop does not
            ' run.
            For index = CustomerRepeatingRows To 9
                tbCaption = CType(NotFpaList(index), TextEdit)
                tbCaption.Visible = False
                tbCaption = CType(FpaList(index), TextEdit)
                tbCaption.Visible = False
            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ManualUpdate = False
            ControlTotalValues()
        End Try
    End Sub

    ''' <summary>
    ''' Refills the amount boxes from Data using the column named in _filterText. Slots taken from
    ''' the existing lines always get the looked-up value. Slots added from settings get the fixed
    ''' starting value while no column is chosen, and the looked-up value once one is. The Finally
    ''' block always recomputes the totals.
    ''' </summary>
    Private Sub ApplyPrices()
        Try
            ' Skipped during the reopen fill and when no slot exists.
            If ManualUpdate Then Exit Sub
            If CustomerRepeatingRows = 0 Then Exit Sub
            Dim index As Integer
            Dim extraIndex As Integer
            For index = 0 To RepeatingRowsLoaded - 1
                tbCaption = CType(NotFpaList(index), TextEdit)
                tbVat = CType(FpaList(index), TextEdit)
                ' This overwrites the amounts loaded from the document's lines once the filter is
                ' applied outside of ManualUpdate.
                tbVat.EditValue = Convert.ToDecimal(SqlClauseBuilder.FindRowValue(Data, _filterText, CInt(tbCaption.Tag)))
            Next
            For extraIndex = RepeatingRowsLoaded To CustomerRepeatingRows - 1
                tbCaption = CType(NotFpaList(extraIndex), TextEdit)
                tbVat = CType(FpaList(extraIndex), TextEdit)
                If _filterText = String.Empty Then
                    tbVat.EditValue = CallerVerifier.GetString2(-1144099316)
                Else
                    tbVat.EditValue = Convert.ToDecimal(SqlClauseBuilder.FindRowValue(Data, _filterText, CInt(tbCaption.Tag)))
                End If
            Next
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ControlTotalValues()
        End Try
    End Sub

    ''' <summary>
    ''' The button is disabled while the save runs, which blocks a second click. After a successful
    ''' save, the editor form and the grid form are refreshed, the entry's posting status is set to
    ''' 2, and the form closes.
    ''' </summary>
    Private Async Sub NSimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NSimpleButton1.Click
        Try
            NSimpleButton1.Enabled = False
            If Await SaveLineAsync() Then
                If ServiceRegistry.GetEntryEditorForm3() IsNot Nothing Then ServiceRegistry.GetEntryEditorForm3().SetMode(LineAgId)
                If ServiceRegistry.GetDataGridForm3() IsNot Nothing Then ServiceRegistry.GetDataGridForm3().RefreshPreservingFilter(Nothing, Nothing)
                PostingService.UpdatePostingStatus(LineAgId, 2)
                ServiceRegistry.GetEntryEditorForm3().SetMode(LineAgId)
                Me.Close()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            NSimpleButton1.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Checks the input before saving: a series must be selected, a valid TextEdit11 value is
    ''' needed when ChkFuel is checked, and period 3 needs a warehouse on the editor form. Each
    ''' failure shows a message and returns False.
    ''' </summary>
    Private Function AgPassword() As Boolean
        Try
            If Not GridHelper.ValidateSearchLookUpEdit(srParastatiko, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144281064)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            ' With the non-short-circuit And, both sides are always evaluated; the check fails
            ' only when the lookup is invalid and ChkFuel is checked.
            If Not GridHelper.ValidateLookUpEdit(TextEdit11, String.Empty, False, False) And ChkFuel.Checked Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143415061)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If txtTaxisPeriod.EditValue = 3 Then
                If Not GridHelper.ValidateSearchLookUpEdit(ServiceRegistry.GetEntryEditorForm3().WarehouseSearch, String.Empty, False, False) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143415242)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End If

            Return True
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Saves the document and returns True only after the transaction has been committed. Steps run
    ''' in order: guards and confirmation, handling of the earlier document, header insert, one
    ''' posting line per positive amount, series and status updates, the optional fuel payment, then
    ''' commit. Any error inside rolls the transaction back, and the connection is closed in every
    ''' case.
    ''' </summary>
    Private Async Function SaveLineAsync() As Task(Of Boolean)
        Try
            ' When MainMenuHelper.SentinelValue equals 657893, saving is refused with a message.
            If MainMenuHelper.SentinelValue = 657893 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144283204)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            If Not AgPassword() Then Return False
            ' Any answer other than Yes, including Cancel, ends the save without changes.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143419975)), TranslationModule.Translate(CallerVerifier.GetString2(-1144488638)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) <> DialogResult.Yes Then Return False

            Dim stepIndex As Integer = 0
            ' The saved step index is required; without it the save stops before a connection is
            ' opened.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), String.Empty).ToString.Length > 0 Then
                stepIndex = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), DBNull.Value)))
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142976108)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            Dim newRecordId As Integer = 0
            Dim sheetCode As String = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1144355584))
            Dim batchCode As String = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1144355564))
            Dim lineId As Integer = 0
            ' Every statement below runs on this connection inside one transaction, so nothing is
            ' kept unless the commit is reached.
            Dim connection As New SqlConnection(DataAccess.ConnectionString)
            Dim command As New SqlCommand
            If connection.State = ConnectionState.Closed Then connection.Open()
            Dim transaction As SqlTransaction = connection.BeginTransaction
            command.Connection = connection
            command.Transaction = transaction
            Dim sqlText As String

            Try
                ' A linked document exists. Its reference is read first, and the user must agree
                ' to process it before the old rows are touched.
                If RepeatingLines > 0 Then
                    Dim oldReference As String = String.Empty
                    Dim oldKind As String
                    Try
                        sqlText = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144102554), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144050806) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144102524), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143420158) & RepeatingLines.ToString & CallerVerifier.GetString2(-1144100262)
                        ' This read uses its own connection through DataAccess.ConnectionString,
                        ' outside the transaction.
                        reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sqlText, True)
                        If reader.HasRows Then
                            reader.Read()
                            oldReference = CStr(reader(CallerVerifier.GetString2(-1144110634)))
                            oldKind = CStr(reader(CallerVerifier.GetString2(-1143419659)))
                        End If
                        reader.Close()
                        reader = Nothing
                    Catch ex As Exception
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString, 10000)
                    End Try

                    Dim questionText As String = String.Empty
                    ' An empty reference skips the question. Returns in this block happen before
                    ' any command runs on the transaction.
                    If oldReference.Length > 0 Then
                        questionText = CallerVerifier.GetString2(-1143419710) & oldReference & CallerVerifier.GetString2(-1143419833)
                        If XtraMessageBox.Show(questionText & CallerVerifier.GetString2(-1144253709), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                            If oldReference.Length > 0 Then
                                Try
                                    If Await DataImporter.ProcessAsync(oldReference, True, True) Then
                                        GridHelper.ShowWarningAlert(CallerVerifier.GetString2(-1144107980) & oldReference & CallerVerifier.GetString2(-1144107535), 5000)
                                    Else
                                        GridHelper.ShowWarningAlert(CallerVerifier.GetString2(-1143419432) & oldReference & CallerVerifier.GetString2(-1144107535), 5000)
                                        Return False
                                    End If
                                Catch ex As Exception
                                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144099734) & ex.Message.ToString, 10000)
                                    Return False
                                End Try
                            End If
                        Else
                            Return False
                        End If
                    End If

                    ' The original document's id joins the notification list; the next three
                    ' statements use the entry id and the linked document id on the transaction.
                    PricesBasedList.Add(RepeatingCustSupId)
                    sqlText = CallerVerifier.GetString2(-1143419545) & LineAgId.ToString & CallerVerifier.GetString2(-1144100262)
                    command.CommandText = sqlText
                    command.ExecuteNonQuery()
                    sqlText = CallerVerifier.GetString2(-1143421807) & RepeatingLines.ToString & CallerVerifier.GetString2(-1143421859) & RepeatingLines.ToString & CallerVerifier.GetString2(-1144100262)
                    command.CommandText = sqlText
                    command.ExecuteNonQuery()
                    sqlText = CallerVerifier.GetString2(-1143421920) & RepeatingLines.ToString & CallerVerifier.GetString2(-1144100262)
                    command.CommandText = sqlText
                    command.ExecuteNonQuery()
                End If

                Dim fuelReference As String = String.Empty
                Dim isNewLine As Boolean = True
                sqlText = CallerVerifier.GetString2(-1143419609) & AppHelper.EscapeQuotes(txtTaxisPeriod.Text) & CallerVerifier.GetString2(-1144077231) & LineAgId.ToString
                command.CommandText = sqlText
                command.ExecuteNonQuery()

                ' Resolves the series id for the selected value; a zero result falls back to the
                ' selected value itself. The reads that follow fetch the number text, the
                ' numbering flag, the final flag and the document kind for that series.
                sqlText = CallerVerifier.GetString2(-1144355073) & srParastatiko.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                command.CommandText = sqlText
                Dim seriesId As Integer = CInt(command.ExecuteScalar)
                If seriesId = 0 Then seriesId = CInt(srParastatiko.EditValue)
                sqlText = CallerVerifier.GetString2(-1144355187) & seriesId.ToString & CallerVerifier.GetString2(-1144100262)
                command.CommandText = sqlText
                Dim documentNumber As String = CStr(command.ExecuteScalar)
                sqlText = CallerVerifier.GetString2(-1144355260) & seriesId.ToString & CallerVerifier.GetString2(-1144100262)
                command.CommandText = sqlText
                Dim hasNumbering As Boolean = CBool(command.ExecuteScalar)
                sqlText = CallerVerifier.GetString2(-1144355303) & seriesId.ToString & CallerVerifier.GetString2(-1144100262)
                command.CommandText = sqlText
                Dim isFinal As Boolean = CBool(command.ExecuteScalar)
                sqlText = CallerVerifier.GetString2(-1144354850) & srParastatiko.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                command.CommandText = sqlText
                Dim documentKind As Integer = CInt(command.ExecuteScalar)

                ' A missing pay type is reported using the tag read in LoadMarkData, and the
                ' transaction is rolled back.
                If PayTypeId = 0 Then
                    XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143419618)), AgPaymentTagId), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    transaction.Rollback()
                    Return False
                End If

                lineId = 0
                ' When the series is unchanged from the original document, its number and mark id
                ' are reused and no new number is taken.
                If srParastatiko.EditValue = SupplierId Then
                    documentNumber = RepeatingNBilling
                    newRecordId = RepeatingMarkId
                ElseIf hasNumbering Then
                    ' Numbered series: the next number is the stored counter plus one (41 becomes
                    ' 42), and the prefix and the number text are joined to form the document
                    ' number.
                    sqlText = CallerVerifier.GetString2(-1144354656) & seriesId.ToString & CallerVerifier.GetString2(-1144100262)
                    command.CommandText = sqlText
                    RepeatingMarkId = CInt(command.ExecuteScalar)
                    RepeatingMarkId += 1
                    sqlText = CallerVerifier.GetString2(-1143421330) & seriesId.ToString & CallerVerifier.GetString2(-1144100262)
                    command.CommandText = sqlText
                    RepeatingNBilling = CStr(command.ExecuteScalar)
                    sqlText = CallerVerifier.GetString2(-1143419357) & seriesId.ToString & CallerVerifier.GetString2(-1144100262)
                    command.CommandText = sqlText
                    SeriesPrefix = CStr(command.ExecuteScalar)
                    RepeatingNBilling = SeriesPrefix & CallerVerifier.GetString2(-1144118488) & RepeatingNBilling
                    documentNumber = RepeatingNBilling
                    newRecordId = RepeatingMarkId
                Else
                    SeriesPrefix = String.Empty
                    RepeatingNBilling = String.Empty
                    RepeatingMarkId = 0
                End If

                Dim lookupText As String = CallerVerifier.GetString2(-1144224437)
                If Not PricesBasedList.Contains(MarkId) Then PricesBasedList.Add(MarkId)
                ' The TextEdit11 value is used only when it is valid and fuel is unchecked;
                ' otherwise a fixed text goes into the header.
                If GridHelper.ValidateLookUpEdit(TextEdit11, String.Empty, False, False) And Not ChkFuel.Checked Then
                    lookupText = CStr(TextEdit11.EditValue)
                Else
                    lookupText = CallerVerifier.GetString2(-1144224437)
                End If

                ' Header insert; a zero newRecordId or documentKind is replaced by a fixed text,
                ' and an empty mTel by another fixed text instead of the quoted number.
                sqlText = CallerVerifier.GetString2(-1143421403) & MarkId.ToString & CallerVerifier.GetString2(-1144066343) & PayTypeId.ToString & CallerVerifier.GetString2(-1144120393) & srParastatiko.EditValue.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(documentNumber) & CallerVerifier.GetString2(-1144016215) & IIf(newRecordId = 0, CallerVerifier.GetString2(-1144224437), newRecordId.ToString) & CallerVerifier.GetString2(-1144066343) & AppHelper.QuoteWithSuffix(ServiceRegistry.GetEntryEditorForm3().StartDateEdit.Text, String.Empty) & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(ServiceRegistry.GetEntryEditorForm3().NameTextBox.Text) & CallerVerifier.GetString2(-1144354406) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(sheetCode) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(batchCode) & CallerVerifier.GetString2(-1144016215) & IIf(documentKind = 0, CallerVerifier.GetString2(-1144224437), documentKind.ToString) & CallerVerifier.GetString2(-1144066343) & stepIndex.ToString & CallerVerifier.GetString2(-1143421111) & lookupText & CallerVerifier.GetString2(-1143421116) & IIf(mTel.Text.Length = 0, CallerVerifier.GetString2(-1144224437), CallerVerifier.GetString2(-1144129864) & AppHelper.EscapeQuotes(mTel.Text) & CallerVerifier.GetString2(-1144101247)) & CallerVerifier.GetString2(-1144100262)
                command.CommandText = sqlText
                command.ExecuteNonQuery()
                ' Reads back the id of the header just inserted; the posting lines and the later
                ' updates hang off it.
                command.CommandText = CallerVerifier.GetString2(-1144354481)
                lineId = CInt(command.ExecuteScalar)

                If lineId > 0 Then
                    ' One posting line for each slot with a positive amount. A slot whose id has
                    ' no row in Data aborts the save with a rollback. If BuildPostingLine returns
                    ' no SQL, an alert names the row and the save continues without that line.
                    For index As Integer = 0 To CustomerRepeatingRows - 1
                        tbCaption = CType(NotFpaList(index), TextEdit)
                        tbVat = CType(FpaList(index), TextEdit)
                        If tbVat.EditValue > 0 Then
                            Dim captionRow As DataRow = Data.Rows.Find(tbCaption.Tag)
                            If captionRow Is Nothing Then
                                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143418888)) & CallerVerifier.GetString2(-1144118488) & tbCaption.Text, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                transaction.Rollback()
                                Return False
                            End If
                            Dim vatId As Integer = 0
                            ' A VAT id is passed only when NLabel1 holds a valid choice; otherwise
                            ' it is 0.
                            If GridHelper.ValidateLookUpEdit(NLabel1, String.Empty, False, False) Then vatId = CInt(NLabel1.EditValue)
                            sqlText = PostingService.BuildPostingLine(lineId, captionRow, String.Empty, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(tbVat.Text)), isFinal, chkMark.Checked, TaxisPeriod, PaymentType, vatId)
                            If sqlText.Length > 0 Then
                                command.CommandText = sqlText
                                command.ExecuteNonQuery()
                            Else
                                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143420727) & captionRow(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1143420744), 10000)
                            End If
                        End If
                    Next

                    ' Stores the number just used back on the series, so the next save in the same
                    ' series counts on from it.
                    If hasNumbering Then
                        sqlText = CallerVerifier.GetString2(-1144354519) & CStr(newRecordId) & CallerVerifier.GetString2(-1144354543) & seriesId.ToString & CallerVerifier.GetString2(-1144354075) & CStr(newRecordId) & CallerVerifier.GetString2(-1144354057)
                        command.CommandText = sqlText
                        command.ExecuteNonQuery()
                    End If

                    sqlText = CallerVerifier.GetString2(-1144354088) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144354208) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144353827) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144354043) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144353703) & lineId.ToString & CallerVerifier.GetString2(-1144100262)
                    command.CommandText = sqlText
                    command.ExecuteNonQuery()
                    sqlText = CallerVerifier.GetString2(-1144353437) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144353034) & lineId.ToString
                    command.CommandText = sqlText
                    command.ExecuteNonQuery()
                    sqlText = CallerVerifier.GetString2(-1144351891) & lineId.ToString & CallerVerifier.GetString2(-1144100262)
                    command.CommandText = sqlText
                    command.ExecuteNonQuery()

                    ' Runs two extra statements, including FormLauncher.PendingAmount with its
                    ' decimal separator normalized, only when the second code character matches a
                    ' fixed value.
                    If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                        sqlText = CallerVerifier.GetString2(-1144351625) & lineId.ToString & CallerVerifier.GetString2(-1144051193)
                        command.CommandText = sqlText
                        command.ExecuteNonQuery()
                        sqlText = CallerVerifier.GetString2(-1144351023) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144351153) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144350867) & lineId.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = sqlText
                        command.ExecuteNonQuery()
                    End If

                    ' Writes one of two fixed values on the new header, depending on the series'
                    ' final flag, and then links the header to the entry line.
                    sqlText = CallerVerifier.GetString2(-1144350035) & IIf(isFinal, CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144350056) & lineId.ToString & CallerVerifier.GetString2(-1144100262)
                    command.CommandText = sqlText
                    command.ExecuteNonQuery()
                    sqlText = CallerVerifier.GetString2(-1143418977) & lineId.ToString & CallerVerifier.GetString2(-1144077231) & LineAgId.ToString
                    command.CommandText = sqlText
                    command.ExecuteNonQuery()
                    sqlText = CallerVerifier.GetString2(-1143419062) & lineId.ToString & CallerVerifier.GetString2(-1144100262)
                    command.CommandText = sqlText
                    command.ExecuteNonQuery()
                Else
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143420841)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    transaction.Rollback()
                    Return False
                End If

                ' isNewLine is set True above and never changed, so the fuel branch always takes a
                ' fresh number: the stored counter for PayTypeValue plus one.
                If ChkFuel.Checked Then
                    If isNewLine Then
                        sqlText = CallerVerifier.GetString2(-1144488681) & PayTypeValue.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = sqlText
                        newRecordId = CInt(command.ExecuteScalar)
                        newRecordId += 1
                        sqlText = CallerVerifier.GetString2(-1144488278) & PayTypeValue.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = sqlText
                        fuelReference = CStr(command.ExecuteScalar)
                    Else
                        fuelReference = String.Empty
                        newRecordId = 0
                    End If

                    Dim queryTitle As String = CallerVerifier.GetString2(-1144488351)
                    Dim queryValues As String = MarkId.ToString & CallerVerifier.GetString2(-1144066343) & PayTypeValue.ToString & CallerVerifier.GetString2(-1144066343) & AppHelper.QuoteWithSuffix(ServiceRegistry.GetEntryEditorForm3().StartDateEdit.Text, String.Empty) & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(ServiceRegistry.GetEntryEditorForm3().NameTextBox.Text) & CallerVerifier.GetString2(-1144252568) & fuelReference & CallerVerifier.GetString2(-1144016215) & newRecordId.ToString
                    ' Adds the mTel field to both the column list and the value list before the
                    ' insert text is assembled.
                    AppHelper.AppendFieldToLists(mTel.Text, CallerVerifier.GetString2(-1144488434), queryTitle, queryValues, True, False, False)
                    sqlText = queryTitle & CallerVerifier.GetString2(-1144495455) & queryValues & CallerVerifier.GetString2(-1144100262)
                    command.CommandText = sqlText
                    command.ExecuteNonQuery()
                    command.CommandText = CallerVerifier.GetString2(-1144203384)
                    Dim paymentId As Integer = CInt(command.ExecuteScalar)
                    ' With a payment row created, its detail row gets the line total rounded to
                    ' two decimals away from zero after the sign is dropped, so -123.455 becomes
                    ' 123.46. The payment is then linked to the entry line.
                    If paymentId > 0 Then
                        lookupText = CStr(TextEdit11.EditValue)
                        sqlText = CallerVerifier.GetString2(-1143418807) & lineId.ToString
                        command.CommandText = sqlText
                        Dim lineTotal As Decimal = CDec(command.ExecuteScalar)
                        queryTitle = CallerVerifier.GetString2(-1144488417)
                        queryValues = paymentId.ToString & CallerVerifier.GetString2(-1144066343) & lookupText.ToString & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(Math.Round(Math.Abs(lineTotal), 2, MidpointRounding.AwayFromZero)))
                        sqlText = queryTitle & CallerVerifier.GetString2(-1144495455) & queryValues & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = sqlText
                        command.ExecuteNonQuery()
                        sqlText = CallerVerifier.GetString2(-1144488018) & paymentId.ToString & CallerVerifier.GetString2(-1144504135) & paymentId.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = sqlText
                        command.ExecuteNonQuery()
                        sqlText = CallerVerifier.GetString2(-1144504233) & paymentId.ToString & CallerVerifier.GetString2(-1144077231) & LineAgId.ToString
                        command.CommandText = sqlText
                        command.ExecuteNonQuery()
                    End If
                End If

                ' Everything after this point runs on committed data. Failures in the
                ' notifications are swallowed so they cannot undo a completed save.
                transaction.Commit()

                Try
                    LineCreatedIn = AppHelper.BuildInClauseFromIntegers(PricesBasedList, CallerVerifier.GetString2(-1144475816))
                    SalesReports.SendTextMessage(LineCreatedIn, True, True)
                    LineCreatedIn = AppHelper.BuildInClauseFromIntegers(PricesNamesList, CallerVerifier.GetString2(-1144475816))
                    ExportHelper.LogMessageEntry(LineCreatedIn, True, True)
                    ExportHelper.LogTextMessage(LineCreatedIn, True, True)
                    If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                        For index As Integer = 0 To PricesBasedList.Count - 1
                            SalesReports.SendRecordNotice(PricesBasedList(index), False)
                        Next
                    End If
                Catch ex As Exception
                End Try

                ' Runs whenever the selected series differs from SupplierId. For a fresh entry
                ' SupplierId stays 0, so this happens on every save; the series chain is then
                ' synced with the number just used.
                If srParastatiko.EditValue <> SupplierId Then
                    SalesReports.ProcessIdRecord(SupplierId)
                    SyncSeriesChain(RepeatingNBilling, RepeatingMarkId)
                End If

                GridHelper.ShowWarningNotice(String.Empty)
                Return True
            Catch ex As Exception
                transaction.Rollback()
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            Finally
                connection.Close()
            End Try
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads up to four series ids linked to the entry line and passes each to CreatePathSql, which
    ''' skips zero. Without a row, all four stay zero and nothing is written. Any error is shown as
    ''' a timed alert, and the reader is always closed.
    ''' </summary>
    Private Sub SyncSeriesChain(ByVal prefix As String, ByVal number As Integer)
        Dim chainReader As SqlDataReader = Nothing
        Dim firstId, secondId, thirdId, fourthId As Integer
        Try
            Dim chainQuery As String = CallerVerifier.GetString2(-1143414895) & LineAgId.ToString
            chainReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, chainQuery, True)
            If chainReader.HasRows Then
                chainReader.Read()
                firstId = CInt(chainReader(CallerVerifier.GetString2(-1143430922)))
                secondId = CInt(chainReader(CallerVerifier.GetString2(-1143430951)))
                thirdId = CInt(chainReader(CallerVerifier.GetString2(-1143408971)))
                fourthId = CInt(chainReader(CallerVerifier.GetString2(-1143408995)))
            End If
            CreatePathSql(firstId, prefix, number)
            CreatePathSql(secondId, prefix, number)
            CreatePathSql(thirdId, prefix, number)
            CreatePathSql(fourthId, prefix, number)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            firstId = 0
            secondId = 0
            thirdId = 0
            fourthId = 0
        Finally
            If chainReader IsNot Nothing Then chainReader.Close()
        End Try
    End Sub

    ''' <summary>
    ''' For a positive series id, finds its parent series, then a root series (falling back to the
    ''' parent when the lookup returns zero), and reads the root's flag. It reuses the same query
    ''' texts as the series id and numbering lookups in SaveLineAsync. Only when the flag is False
    ''' does it write the prefix and number onto the series, as a one-statement batch on the shared
    ''' connection, outside the save transaction.
    ''' </summary>
    Private Sub CreatePathSql(ByVal seriesId As Integer, ByVal prefix As String, ByVal number As Integer)
        Try
            If seriesId > 0 Then
                sqlquery = CallerVerifier.GetString2(-1143431005) & CStr(seriesId)
                Dim rootId As Integer
                Dim commands As List(Of String)
                Dim parentId As Integer = DataAccess.QueryIntOnConnection(sqlquery, DataAccess.Connection, 30)
                sqlquery = CallerVerifier.GetString2(-1144355073) & parentId.ToString & CallerVerifier.GetString2(-1144100262)
                rootId = DataAccess.QueryIntOnConnection(sqlquery, DataAccess.Connection, 30)
                If rootId = 0 Then rootId = parentId
                sqlquery = CallerVerifier.GetString2(-1144355260) & rootId.ToString & CallerVerifier.GetString2(-1144100262)
                Dim mustHash As Boolean = DataAccess.ExecuteScalarToBool(sqlquery, DataAccess.Connection)
                If Not mustHash Then
                    commands = New List(Of String)
                    commands.Add(CallerVerifier.GetString2(-1143431070) & AppHelper.EscapeQuotes(prefix) & CallerVerifier.GetString2(-1143431085) & CStr(number) & CallerVerifier.GetString2(-1144132016) & seriesId.ToString & CallerVerifier.GetString2(-1144100262))
                    DataAccess.ExecuteBatchWithProgress(Me, commands, 40, Nothing, 3)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Period values 1, 2 and 3 each set the label text and colour, the default TextEdit11 value
    ''' and the ChkFuel state from their own settings; any other value changes none of these. Errors
    ''' are ignored, and the Finally block always reloads the mark data.
    ''' </summary>
    Private Sub txtTaxisPeriod_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtTaxisPeriod.EditValueChanged
        Try
            If txtTaxisPeriod.EditValue = 1 Then
                LbParastatikoName.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143409797))
                LbParastatikoName.ForeColor = Color.Blue
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143431130), String.Empty) <> String.Empty Then
                    TextEdit11.EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143431130))))
                Else
                    TextEdit11.EditValue = DBNull.Value
                End If
                ChkFuel.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143431164), False))
            ElseIf txtTaxisPeriod.EditValue = 2 Then
                LbParastatikoName.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144168647))
                LbParastatikoName.ForeColor = Color.Red
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143430658), String.Empty) <> String.Empty Then
                    TextEdit11.EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143430658))))
                Else
                    TextEdit11.EditValue = DBNull.Value
                End If
                ChkFuel.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143430692), False))
            ElseIf txtTaxisPeriod.EditValue = 3 Then
                LbParastatikoName.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143420260))
                LbParastatikoName.ForeColor = Color.Green
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143430730), String.Empty) <> String.Empty Then
                    TextEdit11.EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143430730))))
                Else
                    TextEdit11.EditValue = DBNull.Value
                End If
                ChkFuel.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143430762), False))
            End If
        Catch ex As Exception
        Finally
            LoadMarkData()
        End Try
    End Sub

    ''' <summary>
    ''' Resets every mark-derived field before reading, so that no value from the previous period or
    ''' selection survives. An empty period returns before the reset. Exits return early, but the
    ''' Finally block still runs BuildFilterText, so prices and totals follow even a cleared
    ''' selection.
    ''' </summary>
    Private Sub LoadMarkData()
        Try
            If txtTaxisPeriod.Text = String.Empty Then Exit Sub
            AgAllocationType = 0
            MarkId = 0
            TaxisPeriod = 0
            PaymentType = String.Empty
            AgPaymentTagId = String.Empty
            PayTypeId = 0

            ' The period picks which lookup on the editor form supplies MarkId; a value outside 1
            ' to 3 stops here.
            If txtTaxisPeriod.EditValue = 1 Then
                If GridHelper.ValidateSearchLookUpEdit(ServiceRegistry.GetEntryEditorForm3().ProductSearch, String.Empty, False, False) Then
                    If ServiceRegistry.GetEntryEditorForm3().ProductSearch.EditValue.ToString.Length > 0 Then
                        MarkId = CInt(ServiceRegistry.GetEntryEditorForm3().ProductSearch.EditValue)
                    End If
                End If
            ElseIf txtTaxisPeriod.EditValue = 2 Then
                If GridHelper.ValidateSearchLookUpEdit(ServiceRegistry.GetEntryEditorForm3().SupplierSearch, String.Empty, False, False) Then
                    If ServiceRegistry.GetEntryEditorForm3().SupplierSearch.EditValue.ToString.Length > 0 Then
                        MarkId = CInt(ServiceRegistry.GetEntryEditorForm3().SupplierSearch.EditValue)
                    End If
                End If
            ElseIf txtTaxisPeriod.EditValue = 3 Then
                If GridHelper.ValidateSearchLookUpEdit(ServiceRegistry.GetEntryEditorForm3().WarehouseSearch, String.Empty, False, False) Then
                    If ServiceRegistry.GetEntryEditorForm3().WarehouseSearch.EditValue.ToString.Length > 0 Then
                        MarkId = CInt(ServiceRegistry.GetEntryEditorForm3().WarehouseSearch.EditValue)
                    End If
                End If
            Else
                Exit Sub
            End If

            If MarkId = 0 Then Exit Sub

            sqlquery = CallerVerifier.GetString2(-1144294668) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294771), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144294767) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294815), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294840) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294830), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294854) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294430), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294453) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294436), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294468) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294538), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294569) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294596), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294628) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294145), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294182) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294233), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143420315) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294348), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144294382) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144293893), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143420326) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489844), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144489835) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489863), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144489905) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489890), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144489928) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489972), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144489489) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144489476), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143430838) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144294000), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143430830) & MarkId.ToString & CallerVerifier.GetString2(-1144100262)
            ' Only the first row is used. A failed field conversion shows a translated alert but
            ' keeps the values read before it.
            Dim markReader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sqlquery, True)
            If markReader.HasRows Then
                markReader.Read()
                Try
                    TaxisPeriod = CByte(markReader(CallerVerifier.GetString2(-1144293758)))
                    AgAllocationType = CInt(markReader(CallerVerifier.GetString2(-1144293731)))
                    AgPaymentTagId = CStr(markReader(CallerVerifier.GetString2(-1144102463)))
                    PayTypeId = CInt(markReader(CallerVerifier.GetString2(-1144354951)))
                    ' An empty VAT field clears NLabel1 rather than keeping the previous choice.
                    If markReader(CallerVerifier.GetString2(-1143020574)).ToString.Length = 0 Then
                        NLabel1.EditValue = DBNull.Value
                    Else
                        NLabel1.EditValue = Integer.Parse(CStr(markReader(CallerVerifier.GetString2(-1143020574))))
                    End If
                Catch ex As Exception
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144293771)), 10000)
                End Try
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144293402)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                markReader.Close()
                Exit Sub
            End If
            markReader.Close()
            markReader = Nothing

            ' Maps TaxisPeriod 1 to 3 to the Data column that ControlTotalValues reads the rate
            ' from; any other value leaves PaymentType empty.
            If TaxisPeriod = 1 Then
                PaymentType = CallerVerifier.GetString2(-1144125052)
            ElseIf TaxisPeriod = 2 Then
                PaymentType = CallerVerifier.GetString2(-1144293521)
            ElseIf TaxisPeriod = 3 Then
                PaymentType = CallerVerifier.GetString2(-1144293512)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143430609) & ex.Message.ToString, 10000)
        Finally
            BuildFilterText()
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the price column for ApplyPrices. Allocation type 0 decides by TaxisId (1, 2 and 3
    ''' each have their own column, and anything else uses the same column as 2). Types 1 and 2 use
    ''' fixed columns, and other types keep the previous text. A checked chkMark then adds a suffix.
    ''' The Finally block always reapplies prices.
    ''' </summary>
    Private Sub BuildFilterText()
        Try
            If AgAllocationType = 0 Then
                If TaxisId = 1 Then
                    _filterText = CallerVerifier.GetString2(-1144232732)
                ElseIf TaxisId = 2 Then
                    _filterText = CallerVerifier.GetString2(-1144232197)
                ElseIf TaxisId = 3 Then
                    _filterText = CallerVerifier.GetString2(-1144232832)
                Else
                    _filterText = CallerVerifier.GetString2(-1144232197)
                End If
            ElseIf AgAllocationType = 1 Then
                _filterText = CallerVerifier.GetString2(-1144232197)
            ElseIf AgAllocationType = 2 Then
                _filterText = CallerVerifier.GetString2(-1144232732)
            End If
            If chkMark.Checked Then _filterText &= CallerVerifier.GetString2(-1143027923)
        Catch ex As Exception
        Finally
            ApplyPrices()
        End Try
    End Sub

    ''' <summary>
    ''' Hides the first column of the dropdown grid each time the list opens.
    ''' </summary>
    Private Sub srParastatiko_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles srParastatiko.Popup
        srParastatiko.Properties.View.Columns(0).Visible = False
    End Sub

    ''' <summary>
    ''' Recomputes the three totals from the visible amount boxes, using each slot's rate from Data.
    ''' Each line's result is rounded to two decimals away from zero before it is added. Unchecked
    ''' chkMark: amounts 100 and 50 at rate 24 give 24 and 12, so TextEdit8 is 150, TextEdit7 36 and
    ''' txtDescend 186. Checked: 124 at rate 24 gives 100, so txtDescend is 124, TextEdit8 100 and
    ''' TextEdit7 24.
    ''' </summary>
    Private Sub ControlTotalValues()
        Try
            If ManualUpdate Then Exit Sub

            Dim DeductionValue As Decimal
            Dim currentControl As Integer
            Dim TotalBase As Decimal = 0
            Dim RowGet As DataRow
            Dim RowValue As Decimal = 0
            DeductionValue = 0
            For currentControl = 0 To CustomerRepeatingRows - 1
                tbVat = CType(FpaList(currentControl), TextEdit)
                ' Only positive amounts count, and each one is added to the total before its row
                ' is looked up. A slot with no row therefore still adds to the total, but shows a
                ' message and contributes no rate.
                If tbVat.EditValue > 0 Then
                    TotalBase += tbVat.EditValue
                    tbCaption = CType(NotFpaList(currentControl), TextEdit)
                    RowGet = Data.Rows.Find(tbCaption.Tag)
                    If RowGet Is Nothing Then
                        XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143430646)), tbCaption.Text), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Continue For
                    End If
                    If TaxisPeriod = 0 Then
                        RowValue = CDec(RowGet(MainMenuHelper.EditionName))
                    Else
                        RowValue = CDec(RowGet(PaymentType))
                    End If
                    If chkMark.Checked Then
                        DeductionValue += Math.Round(tbVat.EditValue / (1 + RowValue / 100), 2, MidpointRounding.AwayFromZero)
                    Else
                        DeductionValue += Math.Round(tbVat.EditValue * RowValue / 100, 2, MidpointRounding.AwayFromZero)
                    End If
                End If
            Next
            If chkMark.Checked Then
                txtDescend.EditValue = TotalBase
                TextEdit8.EditValue = DeductionValue
                TextEdit7.EditValue = txtDescend.EditValue - TextEdit8.EditValue
            Else
                TextEdit8.EditValue = TotalBase
                TextEdit7.EditValue = DeductionValue
                txtDescend.EditValue = TextEdit8.EditValue + TextEdit7.EditValue
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143430239) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Zero is shown in red. This handler and the nine like it below recompute the totals, and
    ''' during the reopen fill they return at once because of ManualUpdate.
    ''' </summary>
    Private Sub TextEdit1_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextEdit1.EditValueChanged
        If TextEdit1.EditValue = 0 Then
            TextEdit1.ForeColor = Color.Red
        Else
            TextEdit1.ForeColor = Color.Black
        End If
        ControlTotalValues()
    End Sub

    Private Sub TextEdit19_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextEdit19.EditValueChanged
        If TextEdit19.EditValue = 0 Then
            TextEdit19.ForeColor = Color.Red
        Else
            TextEdit19.ForeColor = Color.Black
        End If
        ControlTotalValues()
    End Sub

    Private Sub TextEdit20_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextEdit20.EditValueChanged
        If TextEdit20.EditValue = 0 Then
            TextEdit20.ForeColor = Color.Red
        Else
            TextEdit20.ForeColor = Color.Black
        End If
        ControlTotalValues()
    End Sub

    Private Sub TextEdit10_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextEdit10.EditValueChanged
        If TextEdit10.EditValue = 0 Then
            TextEdit10.ForeColor = Color.Red
        Else
            TextEdit10.ForeColor = Color.Black
        End If
        ControlTotalValues()
    End Sub

    Private Sub TextEdit6_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextEdit6.EditValueChanged
        If TextEdit6.EditValue = 0 Then
            TextEdit6.ForeColor = Color.Red
        Else
            TextEdit6.ForeColor = Color.Black
        End If
        ControlTotalValues()
    End Sub

    Private Sub TextEdit5_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextEdit5.EditValueChanged
        If TextEdit5.EditValue = 0 Then
            TextEdit5.ForeColor = Color.Red
        Else
            TextEdit5.ForeColor = Color.Black
        End If
        ControlTotalValues()
    End Sub

    Private Sub TextEdit4_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextEdit4.EditValueChanged
        If TextEdit4.EditValue = 0 Then
            TextEdit4.ForeColor = Color.Red
        Else
            TextEdit4.ForeColor = Color.Black
        End If
        ControlTotalValues()
    End Sub

    Private Sub TextEdit3_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextEdit3.EditValueChanged
        If TextEdit3.EditValue = 0 Then
            TextEdit3.ForeColor = Color.Red
        Else
            TextEdit3.ForeColor = Color.Black
        End If
        ControlTotalValues()
    End Sub

    Private Sub TextEdit2_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextEdit2.EditValueChanged
        If TextEdit2.EditValue = 0 Then
            TextEdit2.ForeColor = Color.Red
        Else
            TextEdit2.ForeColor = Color.Black
        End If
        ControlTotalValues()
    End Sub

    Private Sub TextEdit16_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextEdit16.EditValueChanged
        If TextEdit16.EditValue = 0 Then
            TextEdit16.ForeColor = Color.Red
        Else
            TextEdit16.ForeColor = Color.Black
        End If
        ControlTotalValues()
    End Sub

    ''' <summary>
    ''' Toggling the mark changes the price column and the rate formula, so the prices are reloaded
    ''' and the totals recomputed.
    ''' </summary>
    Private Sub chkMark_CheckedChanged(sender As Object, e As EventArgs) Handles chkMark.CheckedChanged
        BuildFilterText()
    End Sub

    Private Sub srParastatiko_EditValueChanged(sender As Object, e As EventArgs) Handles srParastatiko.EditValueChanged
        LoadsRgos()
    End Sub

    ''' <summary>
    ''' Reads the selected series' row to set TaxisId and build the display text, then rebuilds the
    ''' filter. It does nothing while the form loads. An invalid selection leaves the display text
    ''' blank, and a missing row shows a warning. ApplyPrices runs in the Finally block every time,
    ''' so on success prices are applied twice: once through BuildFilterText and once there.
    ''' </summary>
    Private Sub LoadsRgos()
        Dim seriesReader As SqlDataReader = Nothing
        Try
            If FirstStartLoad Then Exit Sub
            txtTaxisId.Text = String.Empty
            If Not GridHelper.ValidateSearchLookUpEdit(srParastatiko, String.Empty, False, False) Then Exit Sub

            sqlquery = CallerVerifier.GetString2(-1144295917) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295491), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144295550) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295574), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143430209) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143015514), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143430336) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295667), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144293607) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295174), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144293151) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295255), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144832919) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144832906), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143430374) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144832846), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143429905) & srParastatiko.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
            seriesReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sqlquery, True)
            If seriesReader.HasRows Then
                seriesReader.Read()
                TaxisId = CByte(seriesReader(CallerVerifier.GetString2(-1144295311)))
                ' The display text is a formatted value, the series number text and one more
                ' field, each joined by the same fixed separator.
                txtTaxisId.Text = Format(seriesReader(CallerVerifier.GetString2(-1143429975)), CallerVerifier.GetString2(-1144105114)) + CallerVerifier.GetString2(-1144118488) + seriesReader(CallerVerifier.GetString2(-1144833012)) + CallerVerifier.GetString2(-1144118488) + seriesReader(CallerVerifier.GetString2(-1144374720))
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144295343)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            seriesReader.Close()
            seriesReader = Nothing
            BuildFilterText()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            If seriesReader IsNot Nothing Then seriesReader.Close()
            ApplyPrices()
        End Try
    End Sub

    ''' <summary>
    ''' Selects the whole value on click so that typing replaces it; the nine handlers below do the
    ''' same for the other amount boxes.
    ''' </summary>
    Private Sub TextEdit1_Click(sender As Object, e As EventArgs) Handles TextEdit1.Click
        TextEdit1.SelectAll()
    End Sub

    Private Sub TextEdit19_Click(sender As Object, e As EventArgs) Handles TextEdit19.Click
        TextEdit19.SelectAll()
    End Sub

    Private Sub TextEdit20_Click(sender As Object, e As EventArgs) Handles TextEdit20.Click
        TextEdit20.SelectAll()
    End Sub

    Private Sub TextEdit10_Click(sender As Object, e As EventArgs) Handles TextEdit10.Click
        TextEdit10.SelectAll()
    End Sub

    Private Sub TextEdit6_Click(sender As Object, e As EventArgs) Handles TextEdit6.Click
        TextEdit6.SelectAll()
    End Sub

    Private Sub TextEdit5_Click(sender As Object, e As EventArgs) Handles TextEdit5.Click
        TextEdit5.SelectAll()
    End Sub

    Private Sub TextEdit4_Click(sender As Object, e As EventArgs) Handles TextEdit4.Click
        TextEdit4.SelectAll()
    End Sub

    Private Sub TextEdit3_Click(sender As Object, e As EventArgs) Handles TextEdit3.Click
        TextEdit3.SelectAll()
    End Sub

    Private Sub TextEdit2_Click(sender As Object, e As EventArgs) Handles TextEdit2.Click
        TextEdit2.SelectAll()
    End Sub

    Private Sub TextEdit16_Click(sender As Object, e As EventArgs) Handles TextEdit16.Click
        TextEdit16.SelectAll()
    End Sub

End Class
