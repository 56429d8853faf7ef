' Loads the form's current primary record and derives the status text, captions and per-row
' amounts shown around the items grid. InitializeColumns must run first: it loads the schema into
' _columnLists, registers layout values against it and sizes two blank-string lists to the
' schema's field count. LoadRecord then reads one row for ProcessingState.PrimaryRecord.RecordId
' into form fields and PrimaryRecord. It refreshes status text, MainRecordId, offer text, button
' visibility, the tab title and the grid column captions, in that order. BuildReportText turns
' PrimaryRecord into the text ShowSummary displays, and the remaining methods work on single grid
' rows. Every method except UpdateColumnCaptions catches its own exceptions and either alerts or
' returns a fallback value.
Imports DevExpress.XtraReports.UI
Imports DevExpress.Pdf
Imports AlnoLin
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Linq
Imports DevExpress.XtraGrid

Partial Public NotInheritable Class MainForm2
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables"
    ''' <summary>
    ''' Filled from the loaded record and handed to InvoiceModels.LoadPrintSettings during
    ''' LoadRecord.
    ''' </summary>
    Private _printLayoutName As String
    ''' <summary>
    ''' Filled from the loaded record by both reader branches of LoadRecord.
    ''' </summary>
    Private _secondaryId As Integer
    ''' <summary>
    ''' Converted with CByte to choose the button panel in LoadRecord, so values must stay within
    ''' 0–255; anything else throws and lands in LoadRecord's alert handler.
    ''' </summary>
    Private _panelMode As Integer
    ''' <summary>
    ''' Chooses which of two translated labels precedes the contact value in BuildReportText.
    ''' </summary>
    Public IsAlternateCaption As Boolean
    Dim _recordCode As String
    Private _noteText As String
    ''' <summary>
    ''' Assigned straight from a reader column, so the stored value must fit in a Short or the load
    ''' fails.
    ''' </summary>
    Public SecondCount As Short
    Dim _isFlagged As Boolean
    ''' <summary>
    ''' Set to True by ApplyMarkupToRow just before it writes the computed amount into the grid.
    ''' </summary>
    Public IsBodyEdited As Boolean
    Dim _statusValue As Integer
    ''' <summary>
    ''' Percentage read from the row in ApplyMarkupToRow; 18 means 18 %, not 0.18.
    ''' </summary>
    Dim _taxRate As Decimal
    ''' <summary>
    ''' Edition name used by LookupAmount and ReadAmountByIndex whenever ColorCode is nonzero,
    ''' replacing MainMenuHelper.EditionName.
    ''' </summary>
    Dim _editionOverride As String
    ''' <summary>
    ''' Passed to DataAccess2.GetTableSchema to build _columnLists.
    ''' </summary>
    Private _schemaName As String
    ''' <summary>
    ''' Schema-derived column lists; every layout registration in InitializeColumns receives this
    ''' object, and its Fields.Count sizes the blank lists.
    ''' </summary>
    Private _columnLists As ProcessingState.ColumnLists
    ''' <summary>
    ''' One blank string per schema field, created by InitializeColumns.
    ''' </summary>
    Private _originalValues As List(Of String)
    ''' <summary>
    ''' Together with the createFlow argument, decides whether LoadRecord ends by showing the idle
    ''' screen.
    ''' </summary>
    Public ShowIdleOnLoad As Boolean
    ''' <summary>
    ''' UpdateTitle reads Count and Contains on this list, so it has to be assigned before
    ''' LoadRecord runs; otherwise UpdateTitle's handler shows an alert instead of a title.
    ''' </summary>
    Private _pendingIds As List(Of Integer)

    ''' <summary>
    ''' Prepares the grid configuration in a fixed order: edition name first, then the schema, then
    ''' layout key/value pairs, then the customer list and the field-sized blank lists. Any failure
    ''' stops the remaining steps and is shown as a ten-second alert.
    ''' </summary>
    Private Sub InitializeColumns()
        Try

            'preload
            MainMenuHelper.GetEditionName()


            'view

            _columnLists = DataAccess2.GetTableSchema(_schemaName)
            ' Each call stores one key/value pair against _columnLists, so the schema load above
            ' must succeed before any of these lines; grouping follows the section comments.
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144250686), _columnLists)

            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144315611), CallerVerifier.GetString2(-1144212439), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144212466), CallerVerifier.GetString2(-1144212449), _columnLists)

            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144125052), CallerVerifier.GetString2(-1144211970), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144126548), CallerVerifier.GetString2(-1144234618), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144110079), CallerVerifier.GetString2(-1144212019), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123361), CallerVerifier.GetString2(-1144212010), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144010416), CallerVerifier.GetString2(-1144099913), _columnLists)


            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144122903), CallerVerifier.GetString2(-1144211470), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144113078), CallerVerifier.GetString2(-1144031158), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144746504), CallerVerifier.GetString2(-1144746550), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144123118), CallerVerifier.GetString2(-1144211503), _columnLists)


            'not editable item

            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144747068), CallerVerifier.GetString2(-1144237557), _columnLists)

            'grid column

            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144746541), CallerVerifier.GetString2(-1144746589), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144745687), CallerVerifier.GetString2(-1143065078), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144745651), CallerVerifier.GetString2(-1143017196), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144746598), CallerVerifier.GetString2(-1144746602), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144746651), CallerVerifier.GetString2(-1144746677), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144745716), CallerVerifier.GetString2(-1143016745), _columnLists)


            'repository combobox

            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1143018658), CallerVerifier.GetString2(-1144873911), _columnLists)

            'repository memo 

            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144229648), CallerVerifier.GetString2(-1144229390), _columnLists)
            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144397672), CallerVerifier.GetString2(-1143016770), _columnLists)

            'repository look up

            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1143016827), CallerVerifier.GetString2(-1143016814), _columnLists)

            ' The warehouse entry is only registered when a warehouse code exists, so an empty
            ' code never becomes a layout value.
            If FormLauncher.WarehouseCode.Length > 0 Then
                GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1143016839), FormLauncher.WarehouseCode, _columnLists)
            End If

            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144127086), CallerVerifier.GetString2(-1144879258), _columnLists)

            GridHelper.SetColumnLayoutValue(CallerVerifier.GetString2(-1144345480), CallerVerifier.GetString2(-1143016842), _columnLists)


            ' CustomerList is reset to exactly one entry each time the columns are initialized.
            CustomerList.Clear()
            CustomerList.Add(CallerVerifier.GetString2(-1144746660))

            ItemsGridView.OptionsView.ColumnAutoWidth = FlagA
            ' Both lists get one blank string per schema field, so index i in either list lines up
            ' with field i of _columnLists.
            _originalValues = DataAccess.CreateBlankStrings(_columnLists.Fields.Count)
            GroupList = DataAccess.CreateBlankStrings(_columnLists.Fields.Count)


        Catch ex As Exception
            ' 10000 is the alert duration in milliseconds, so errors stay visible for ten seconds.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144461233) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the summary text by appending label-and-value segments in a fixed order. The code,
    ''' customer and group segments and the five totals are always present. Contact, region,
    ''' category, rates, extras, codes, descriptions and supply method appear only when their id is
    ''' positive or their text is non-empty. On any exception it shows a message box and returns an
    ''' empty string.
    ''' </summary>
    Private Function BuildReportText() As String
        Try

            Dim ds6 As String

            Dim sorguc As String = String.Empty

            '1. baslik

            ds6 = SqlClauseBuilder.FindRowValue(TableLoader.OrderTable, CallerVerifier.GetString2(-1144246894), ProcessingState.PrimaryRecord.RecordId)
            ' The closing string used after this value ends most segments below, so the text reads
            ' as one entry per line-like segment.
            sorguc = sorguc + TranslationModule.Translate(CallerVerifier.GetString2(-1143016915)) & ds6 & CallerVerifier.GetString2(-1144108132)

            ' The customer value gets no closing string; instead the group segment below starts
            ' with its own separator, joining the two.
            ds6 = SqlClauseBuilder.FindRowValue(TableLoader.CustomerTable, CallerVerifier.GetString2(-1144102463), ProcessingState.PrimaryRecord.ParentId)
            sorguc = sorguc + TranslationModule.Translate(CallerVerifier.GetString2(-1143016946)) & ds6
            ' Group, region, category and the two extra values are looked up by a scalar query
            ' that splices the id between two literal pieces.
            ds6 = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1143016937) & ProcessingState.PrimaryRecord.GroupId & CallerVerifier.GetString2(-1144253922))
            sorguc = sorguc + CallerVerifier.GetString2(-1144118488) + TranslationModule.Translate(CallerVerifier.GetString2(-1143016484)) & ds6 & CallerVerifier.GetString2(-1144108132)

            ' An id of zero or less means the record has no contact, so the whole segment is
            ' skipped.
            If ProcessingState.PrimaryRecord.ContactId > 0 Then
                ds6 = SqlClauseBuilder.FindRowValue(TableLoader.ContactTable, CallerVerifier.GetString2(-1144216597), ProcessingState.PrimaryRecord.ContactId)
                ' IIf evaluates both Translate calls before choosing; IsAlternateCaption only
                ' decides which label text is kept.
                sorguc = sorguc + (IIf(IsAlternateCaption, TranslationModule.Translate(CallerVerifier.GetString2(-1143016519)), TranslationModule.Translate(CallerVerifier.GetString2(-1144335057))) & ds6 & CallerVerifier.GetString2(-1144108132))
            End If

            If ProcessingState.PrimaryRecord.RegionId > 0 Then
                ds6 = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1143016572) & ProcessingState.PrimaryRecord.RegionId & CallerVerifier.GetString2(-1144253922))
                sorguc = sorguc + TranslationModule.Translate(CallerVerifier.GetString2(-1143016586)) & ds6 & CallerVerifier.GetString2(-1144108132)
            End If

            If ProcessingState.PrimaryRecord.CategoryId > 0 Then
                ds6 = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1143016609) & ProcessingState.PrimaryRecord.CategoryId & CallerVerifier.GetString2(-1144253922))
                sorguc = sorguc + TranslationModule.Translate(CallerVerifier.GetString2(-1143016685)) & ds6 & CallerVerifier.GetString2(-1144108132)
            End If


            ' Each rate segment holds the rate's looked-up name and then, after a separator, the
            ' numeric rate stored on the record.
            If ProcessingState.PrimaryRecord.FirstRateId > 0 Then
                ds6 = SqlClauseBuilder.FindRowValue(TableLoader.RateTable, CallerVerifier.GetString2(-1144019105), ProcessingState.PrimaryRecord.FirstRateId)
                sorguc = sorguc + TranslationModule.Translate(CallerVerifier.GetString2(-1143016248)) & ds6 & CallerVerifier.GetString2(-1144118488) + TranslationModule.Translate(CallerVerifier.GetString2(-1144010728)) & ProcessingState.PrimaryRecord.FirstRate.ToString & CallerVerifier.GetString2(-1144108132)
            End If


            If ProcessingState.PrimaryRecord.SecondRateId > 0 Then
                ds6 = SqlClauseBuilder.FindRowValue(TableLoader.RateTable, CallerVerifier.GetString2(-1144019105), ProcessingState.PrimaryRecord.SecondRateId)
                sorguc = sorguc + TranslationModule.Translate(CallerVerifier.GetString2(-1143016279)) & ds6 & CallerVerifier.GetString2(-1144118488) + TranslationModule.Translate(CallerVerifier.GetString2(-1144010728)) & ProcessingState.PrimaryRecord.SecondRate.ToString & CallerVerifier.GetString2(-1144108132)
            End If


            ' Needs both a positive id and a non-empty custom label; the label in StringF is used
            ' as-is, without translation.
            If ProcessingState.PrimaryRecord.ExtraIdA > 0 And StringF.Length > 0 Then
                ds6 = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1143016310) & ProcessingState.PrimaryRecord.ExtraIdA & CallerVerifier.GetString2(-1144253922))
                sorguc = sorguc + StringF & CallerVerifier.GetString2(-1144069676) + ds6 & CallerVerifier.GetString2(-1144108132)
            End If

            If ProcessingState.PrimaryRecord.ExtraIdB > 0 And StringG.Length > 0 Then
                ds6 = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1143016336) & ProcessingState.PrimaryRecord.ExtraIdB & CallerVerifier.GetString2(-1144253922))
                sorguc = sorguc + StringG & CallerVerifier.GetString2(-1144069676) + ds6 & CallerVerifier.GetString2(-1144108132)
            End If

            ' CodeA and CodeB share the same CodeFormat label, so the two segments differ only in
            ' their values.
            If ProcessingState.PrimaryRecord.CodeA.Length > 0 Then
                sorguc = sorguc + CodeFormat & CallerVerifier.GetString2(-1144069676) & ProcessingState.PrimaryRecord.CodeA & CallerVerifier.GetString2(-1144108132)
            End If

            If ProcessingState.PrimaryRecord.CodeB.Length > 0 Then
                sorguc = sorguc + CodeFormat & CallerVerifier.GetString2(-1144069676) & ProcessingState.PrimaryRecord.CodeB & CallerVerifier.GetString2(-1144108132)
            End If

            If ProcessingState.PrimaryRecord.DescriptionA.Length > 0 Then
                sorguc = sorguc + TranslationModule.Translate(CallerVerifier.GetString2(-1143016386)) & ProcessingState.PrimaryRecord.DescriptionA & CallerVerifier.GetString2(-1144108132)
            End If

            If ProcessingState.PrimaryRecord.DescriptionB.Length > 0 Then
                sorguc = sorguc + TranslationModule.Translate(CallerVerifier.GetString2(-1143016431)) & ProcessingState.PrimaryRecord.DescriptionB & CallerVerifier.GetString2(-1144108132)
            End If


            ' These five totals are appended even when zero, in the order divisor, amount, total,
            ' tax, net.
            sorguc = sorguc + TranslationModule.Translate(CallerVerifier.GetString2(-1143015990)) & ProcessingState.PrimaryRecord.Divisor & CallerVerifier.GetString2(-1144108132)
            sorguc = sorguc + TranslationModule.Translate(CallerVerifier.GetString2(-1143016021)) & ProcessingState.PrimaryRecord.Amount & CallerVerifier.GetString2(-1144108132)
            sorguc = sorguc + TranslationModule.Translate(CallerVerifier.GetString2(-1143016038)) & ProcessingState.PrimaryRecord.Total & CallerVerifier.GetString2(-1144108132)
            sorguc = sorguc + TranslationModule.Translate(CallerVerifier.GetString2(-1143016073)) & ProcessingState.PrimaryRecord.TaxAmount & CallerVerifier.GetString2(-1144108132)
            sorguc = sorguc + TranslationModule.Translate(CallerVerifier.GetString2(-1143016098)) & ProcessingState.PrimaryRecord.NetAmount & CallerVerifier.GetString2(-1144108132)


            If ProcessingState.PrimaryRecord.SupplyMethod.Length > 0 Then
                sorguc = sorguc + TranslationModule.Translate(CallerVerifier.GetString2(-1143016155)) & ProcessingState.PrimaryRecord.SupplyMethod & CallerVerifier.GetString2(-1144108132)
            End If

            Return sorguc

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143016184) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return String.Empty
        End Try
    End Function

#End Region
#Region "Functions"

    ''' <summary>
    ''' Reloads the current record and everything derived from it. With RecordId above zero it logs
    ''' timing, queries one row, copies its columns into fields, optionally loads parent details,
    ''' print settings, status text, MainRecordId and offer text, and sets button visibility.
    ''' Otherwise it resets mode, city and two flags. Finally always closes readers and refreshes
    ''' column captions; fromOperation suppresses the parent reload and createFlow gates the idle
    ''' screen.
    ''' </summary>
    Public Sub LoadRecord(ByVal createFlow As Boolean, ByVal fromOperation As Boolean)
        Dim sqlReader As SqlClient.SqlDataReader = Nothing
        Dim oleReader As OleDb.OleDbDataReader = Nothing
        Try


            ' An accepted record's offer text and id are cleared before anything is read, so stale
            ' offer data never survives a reload.
            If ProcessingState.PrimaryRecord.IsAccepted = True Then
                ProcessingState.PrimaryRecord.OfferText = String.Empty
                ProcessingState.PrimaryRecord.OfferId = 0
            End If

            RowCountA = 0

            ' RecordId of zero or less means no record is loaded, which takes the reset branch at
            ' the end.
            If ProcessingState.PrimaryRecord.RecordId > 0 Then

                ' Elapsed time since _startTime is appended to the shared timing log in seconds
                ' rounded to three places, e.g. 1.23456 s becomes 1.235.
                _elapsed = Now.Subtract(_startTime)
                ReportContext.PrintJobRunner.TimingLog = ReportContext.PrintJobRunner.TimingLog & CallerVerifier.GetString2(-1143016188) & Math.Round(_elapsed.TotalSeconds, 3).ToString & CallerVerifier.GetString2(-1144108132)

                ' The query text is assembled from fragments and qualified names, with RecordId
                ' appended near the end; CachedText is a shared field and is overwritten again
                ' later in this method.
                CachedText = CallerVerifier.GetString2(-1143015767) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143015835), CallerVerifier.GetString2(-1144100244))
                CachedText = CachedText & CallerVerifier.GetString2(-1143015819) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295574), CallerVerifier.GetString2(-1144099316))
                CachedText = CachedText & CallerVerifier.GetString2(-1143015841) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143015881), CallerVerifier.GetString2(-1144099316))
                CachedText = CachedText & CallerVerifier.GetString2(-1143015929) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143015446), CallerVerifier.GetString2(-1144099316))
                CachedText = CachedText & CallerVerifier.GetString2(-1143015440) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295667), CallerVerifier.GetString2(-1144099316))
                CachedText = CachedText & CallerVerifier.GetString2(-1144293607) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295174), CallerVerifier.GetString2(-1144099316))
                CachedText = CachedText & CallerVerifier.GetString2(-1144293151) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144016202), CallerVerifier.GetString2(-1144100244))
                CachedText = CachedText & CallerVerifier.GetString2(-1143015471) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143015514), CallerVerifier.GetString2(-1144099316))
                CachedText = CachedText & CallerVerifier.GetString2(-1143015537) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144295255), CallerVerifier.GetString2(-1144100244))
                CachedText = CachedText & CallerVerifier.GetString2(-1144832919) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143015532), CallerVerifier.GetString2(-1144100244))
                CachedText = CachedText & CallerVerifier.GetString2(-1143015566) & ProcessingState.PrimaryRecord.RecordId & CallerVerifier.GetString2(-1144100262)


                ' IsDirty selects the provider: a SQL client reader on
                ' DataAccess.ConnectionString, or an OLE DB reader on
                ' DataAccess2.ConnectionString. Both branches read the same columns into the same
                ' fields, so any column change must be made in both.
                If DataAccess.IsDirty Then

                    sqlReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, CachedText, True)

                    If sqlReader.HasRows Then

                        ' Only the first row is read; any further rows are ignored.
                        sqlReader.Read()

                        ' Values are converted implicitly from Object, so a database NULL in any
                        ' of these columns throws and is reported by the outer handler; only the
                        ' note column goes through ToStringOrEmpty.
                        _recordCode = sqlReader(CallerVerifier.GetString2(-1144246894))
                        _recordName = sqlReader(CallerVerifier.GetString2(-1143015317))

                        ItemCount = sqlReader(CallerVerifier.GetString2(-1144858664))
                        SecondCount = sqlReader(CallerVerifier.GetString2(-1143015324))

                        ProcessingState.PrimaryRecord.IsAccepted = sqlReader(CallerVerifier.GetString2(-1144901792))
                        PriorityC = sqlReader(CallerVerifier.GetString2(-1143015307))
                        _isFlagged = sqlReader(CallerVerifier.GetString2(-1143015355))
                        _statusValue = sqlReader(CallerVerifier.GetString2(-1143015378))

                        IsEnabledF = sqlReader(CallerVerifier.GetString2(-1144374668))
                        IsEnabledE = sqlReader(CallerVerifier.GetString2(-1144901818))
                        IsEnabledD = sqlReader(CallerVerifier.GetString2(-1144901846))

                        OffsetB = sqlReader(CallerVerifier.GetString2(-1143015376))
                        _secondaryId = sqlReader(CallerVerifier.GetString2(-1143015418))

                        ' When the first column holds 0, RowCountA stays 0; otherwise it takes the
                        ' value of a second column.
                        If sqlReader(CallerVerifier.GetString2(-1143014935)) = 0 Then RowCountA = 0 Else RowCountA = sqlReader(CallerVerifier.GetString2(-1143014928))


                        ModeCode = sqlReader(CallerVerifier.GetString2(-1144295311))

                        Ekremes = sqlReader(CallerVerifier.GetString2(-1143014975))
                        ProcessingState.PrimaryRecord.SupplyMethod = sqlReader(CallerVerifier.GetString2(-1144295346))

                        _printLayoutName = sqlReader(CallerVerifier.GetString2(-1143014960))
                        IsEnabledC = sqlReader(CallerVerifier.GetString2(-1144109250))
                        _noteText = AppHelper.ToStringOrEmpty(sqlReader(CallerVerifier.GetString2(-1144699691)))

                    Else
                        ' With no matching row the user is warned and the method exits; Finally
                        ' still runs, but UpdateTitle and the later steps are skipped.
                        DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144295343)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If

                    ' Closing and clearing the reader here keeps Finally from closing it a second
                    ' time.
                    sqlReader.Close()
                    sqlReader = Nothing


                Else

                    oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, CachedText, True)

                    If oleReader.HasRows Then

                        oleReader.Read()

                        _recordCode = oleReader(CallerVerifier.GetString2(-1144246894))
                        _recordName = oleReader(CallerVerifier.GetString2(-1143015317))

                        ItemCount = oleReader(CallerVerifier.GetString2(-1144858664))
                        SecondCount = oleReader(CallerVerifier.GetString2(-1143015324))


                        ProcessingState.PrimaryRecord.IsAccepted = oleReader(CallerVerifier.GetString2(-1144901792))

                        PriorityC = oleReader(CallerVerifier.GetString2(-1143015307))
                        _isFlagged = oleReader(CallerVerifier.GetString2(-1143015355))
                        _statusValue = oleReader(CallerVerifier.GetString2(-1143015378))

                        IsEnabledF = oleReader(CallerVerifier.GetString2(-1144374668))
                        IsEnabledE = oleReader(CallerVerifier.GetString2(-1144901818))
                        IsEnabledD = oleReader(CallerVerifier.GetString2(-1144901846))

                        OffsetB = oleReader(CallerVerifier.GetString2(-1143015376))
                        _secondaryId = oleReader(CallerVerifier.GetString2(-1143015418))

                        If oleReader(CallerVerifier.GetString2(-1143014935)) = 0 Then RowCountA = 0 Else RowCountA = oleReader(CallerVerifier.GetString2(-1143014928))

                        ModeCode = oleReader(CallerVerifier.GetString2(-1144295311))

                        Ekremes = oleReader(CallerVerifier.GetString2(-1143014975))
                        ProcessingState.PrimaryRecord.SupplyMethod = oleReader(CallerVerifier.GetString2(-1144295346))

                        _printLayoutName = oleReader(CallerVerifier.GetString2(-1143014960))
                        IsEnabledC = oleReader(CallerVerifier.GetString2(-1144109250))
                        _noteText = AppHelper.ToStringOrEmpty(oleReader(CallerVerifier.GetString2(-1144699691)))

                    Else
                        DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144295343)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If

                    oleReader.Close()
                    oleReader = Nothing

                End If


                ' Parent details are reloaded only for a normal load, not when called from an
                ' operation, and only when the record points at a positive parent.
                If Not fromOperation Then
                    If OffsetB > 0 Then
                        ProcessingState.PrimaryRecord.ParentId = OffsetB
                        LoadRecordDetails(ProcessingState.PrimaryRecord.ParentId, True, False)
                    End If

                End If


                ' Print-setting failures are deliberately ignored so the rest of the record still
                ' loads.
                Try
                    InvoiceModels.LoadPrintSettings(_printLayoutName)
                Catch ex As Exception

                End Try


                ' Runs after the reader step because it depends on the ModeCode just read.
                UpdateStatusText()

                CachedText = CallerVerifier.GetString2(-1143059073) & ProcessingState.PrimaryRecord.RecordId & CallerVerifier.GetString2(-1144100262)
                ' MainRecordId comes from a scalar query; a result of 0 falls back to the record's
                ' own id, e.g. RecordId 57 with no main record gives MainRecordId 57.
                ' RefreshRowNumber repeats this logic.
                ProcessingState.PrimaryRecord.MainRecordId = DataAccess2.ExecuteScalarInt(CachedText)

                If ProcessingState.PrimaryRecord.MainRecordId = 0 Then ProcessingState.PrimaryRecord.MainRecordId = ProcessingState.PrimaryRecord.RecordId

                ' Offer text is reloaded and announced only when the record is neither
                ' accepted-with-IsEnabledD-false nor IsEnabledD-true; the first two branches
                ' intentionally do nothing.
                If ProcessingState.PrimaryRecord.IsAccepted = True And Not IsEnabledD Then
                    'kabul edildi degistirilmez
                ElseIf IsEnabledD = True Then
                    'siparis kapatildiginden degistirilmez
                Else
                    ' The query text is kept in the shared DataAccess.ControlTypeName before being
                    ' executed with MainRecordId.
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143015005) & ProcessingState.PrimaryRecord.MainRecordId.ToString & CallerVerifier.GetString2(-1144100262)
                    ProcessingState.PrimaryRecord.OfferText = DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName)
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143015059)), 10000)

                End If


                ' _panelMode selects the button panel; a value outside the Byte range makes CByte
                ' throw, which ends up in the alert handler below.
                _buttonPanel = GetPanelByMode(CByte(_panelMode))

                ' The named button is toggled only when TimeFormat is non-empty: hidden for
                ' accepted records, shown otherwise.
                If TimeFormat.Length > 0 Then
                    If ProcessingState.PrimaryRecord.IsAccepted = True Then
                        _buttonPanel.Controls(CallerVerifier.GetString2(-1143073734)).Visible = False
                    Else
                        _buttonPanel.Controls(CallerVerifier.GetString2(-1143073734)).Visible = True
                    End If
                End If


            Else
                ModeCode = 0
                CityName = String.Empty
                IsEnabledF = False
                IsEnabledE = False

            End If

            ' Runs after both branches, but not after the early exit for a missing row.
            UpdateTitle()


        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143015140) & ex.Message.ToString, 10000)

        Finally

            ' Whichever reader is still open after an exception is closed here.
            If sqlReader IsNot Nothing AndAlso Not sqlReader.IsClosed Then sqlReader.Close()
            If oleReader IsNot Nothing AndAlso Not oleReader.IsClosed Then oleReader.Close()

            ' Captions are refreshed even after a failed load, so they always reflect the current
            ' ModeCode.
            UpdateColumnCaptions()

            ' The idle screen is shown only when both ShowIdleOnLoad and createFlow are true.
            If ShowIdleOnLoad = True And createFlow = True Then ShowIdleScreen()

        End Try
    End Sub

    ''' <summary>
    ''' Resets the tab text to its default, then switches to the alternate text when there are
    ''' pending ids, the first code character matches, and the current record is among the pending
    ''' ids.
    ''' </summary>
    Private Sub UpdateTitle()
        Try
            MainTabPage.Text = CallerVerifier.GetString2(-1143046319)
            ' With And, CodeChars(0) is evaluated even when _pendingIds is empty.
            If _pendingIds.Count > 0 And FormLauncher.CodeChars(0) = CallerVerifier.GetString2(-1144101506) Then

                ' A record id of 0 leaves the default text in place.
                If ProcessingState.PrimaryRecord.RecordId = 0 Then Exit Sub

                If _pendingIds.Contains(ProcessingState.PrimaryRecord.RecordId) Then MainTabPage.Text = CallerVerifier.GetString2(-1143014680)

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143014747) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Derives CityName from RowLimit and ModeCode. With RowLimit 0, ModeCode values 1, 2 and 3
    ''' choose three texts and anything else empties it. Errors are ignored.
    ''' </summary>
    Private Sub UpdateStatusText()
        Try

            If RowLimit = 0 Then
                If ModeCode = 1 Then
                    CityName = CallerVerifier.GetString2(-1144232732)

                ElseIf ModeCode = 2 Then
                    CityName = CallerVerifier.GetString2(-1144232197)

                ElseIf ModeCode = 3 Then
                    CityName = CallerVerifier.GetString2(-1144232832)
                Else
                    CityName = String.Empty

                End If
            Else

                ' RowLimit 1 gives the text ModeCode 2 uses and RowLimit 2 the text ModeCode 1
                ' uses; any other nonzero RowLimit leaves CityName unchanged.
                If RowLimit = 1 Then
                    CityName = CallerVerifier.GetString2(-1144232197)
                ElseIf RowLimit = 2 Then
                    CityName = CallerVerifier.GetString2(-1144232732)
                End If


            End If

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Recomputes MainRecordId alone, with the same query and zero fallback that LoadRecord uses,
    ''' so the two must be kept in step.
    ''' </summary>
    Private Sub RefreshRowNumber()
        Try
            Dim sorgux = CallerVerifier.GetString2(-1143059073) & ProcessingState.PrimaryRecord.RecordId & CallerVerifier.GetString2(-1144100262)
            ProcessingState.PrimaryRecord.MainRecordId = DataAccess2.ExecuteScalarInt(sorgux)
            If ProcessingState.PrimaryRecord.MainRecordId = 0 Then ProcessingState.PrimaryRecord.MainRecordId = ProcessingState.PrimaryRecord.RecordId

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' The second column's caption is always the first column's caption plus a fixed suffix. There
    ''' is no handler here, so an error propagates to the caller, including out of LoadRecord's
    ''' Finally block.
    ''' </summary>
    Private Sub UpdateColumnCaptions()
        ItemsGridView.Columns(CallerVerifier.GetString2(-1144212035)).Caption = GetStatusCaption()
        ItemsGridView.Columns(CallerVerifier.GetString2(-1144212110)).Caption = ItemsGridView.Columns(CallerVerifier.GetString2(-1144212035)).Caption + CallerVerifier.GetString2(-1143014734)
    End Sub

    ''' <summary>
    ''' Maps ModeCode 1, 2 and 3 to their captions; 0 or any other value, and any exception, yields
    ''' the same default caption.
    ''' </summary>
    Private Function GetStatusCaption() As String
        Try

            If ModeCode = 1 Then
                Return CallerVerifier.GetString2(-1144823392)

            ElseIf ModeCode = 2 Then
                Return CallerVerifier.GetString2(-1144823792)

            ElseIf ModeCode = 3 Then
                Return CallerVerifier.GetString2(-1144232838)
            Else
                Return CallerVerifier.GetString2(-1144783095)
            End If

        Catch
            Return CallerVerifier.GetString2(-1144783095)
        End Try
    End Function

    ''' <summary>
    ''' BuildReportText already handles its own errors; if it fails, its error box appears first and
    ''' then this box shows empty text.
    ''' </summary>
    Private Sub ShowSummary()
        Try

            DevExpress.XtraEditors.XtraMessageBox.Show(BuildReportText(), TranslationModule.Translate(CallerVerifier.GetString2(-1143014779)), MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Writes the percentage of the part column relative to the base column into the focused row.
    ''' For example, base 300 and part 10 give 1000 / 300 = 3.333…, stored as 3.33 with two rounding
    ''' digits. A zero base writes 0 instead of dividing, and any error is ignored.
    ''' </summary>
    Private Sub RecalculatePercentage()

        Try
            Dim baseValue, partValue, percent As Decimal

            baseValue = 0
            partValue = 0
            percent = 0.0000


            baseValue = AppHelper.ParseRoundedDecimal(ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144010416))), FormLauncher.RoundingDigits)
            partValue = AppHelper.ParseRoundedDecimal(ItemsGridView.GetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144122903))), FormLauncher.RoundingDigits)



            If baseValue = 0.0000 Then
                ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144123361)), 0.0000)

            Else
                ' AwayFromZero means a midpoint such as 2.345 rounds to 2.35 at two digits rather
                ' than to the even 2.34.
                percent = Math.Round((partValue * 100 / baseValue), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                ItemsGridView.SetRowCellValue(ItemsGridView.FocusedRowHandle, ItemsGridView.Columns(CallerVerifier.GetString2(-1144123361)), percent)
            End If

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Returns a decimal from a scalar query built from an edition name and the row argument.
    ''' ColorCode 0 uses MainMenuHelper.EditionName and any other value uses _editionOverride. Any
    ''' failure returns 0.
    ''' </summary>
    Public Function LookupAmount(ByVal row As Integer) As Decimal

        Try

            If ColorCode = 0 Then

                LookupAmount = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144209580) & row.ToString + CallerVerifier.GetString2(-1144100262))


            Else

                LookupAmount = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144209594) & _editionOverride & CallerVerifier.GetString2(-1144209580) & row.ToString + CallerVerifier.GetString2(-1144100262))

            End If

        Catch
            LookupAmount = 0.00
        End Try

    End Function

    ''' <summary>
    ''' Two lookups: the product table maps the row argument to an integer key, and the price table
    ''' is then read at that key in the column named by the active edition, chosen by ColorCode as
    ''' in LookupAmount. Any failure returns 0.
    ''' </summary>
    Public Function ReadAmountByIndex(ByVal row As Integer) As Decimal

        Try

            Dim fiyat As Integer = SqlClauseBuilder.FindIntValue(TableLoader.ProductTable, CallerVerifier.GetString2(-1143998369), row)

            If ColorCode = 0 Then

                ReadAmountByIndex = SqlClauseBuilder.FindDecimalValue(TableLoader.PriceTable, MainMenuHelper.EditionName, fiyat)


            Else

                ReadAmountByIndex = SqlClauseBuilder.FindDecimalValue(TableLoader.PriceTable, _editionOverride, fiyat)

            End If

        Catch
            ReadAmountByIndex = 0.00
        End Try

    End Function
    ''' <summary>
    ''' Adds the row's tax percentage to its amount and writes the gross value into the second
    ''' amount column. For example, 19.99 at 8 % gives 19.99 + 1.5992 = 21.5892, stored as 21.59
    ''' with two rounding digits. The result is also left in the shared AmountE field. Errors are
    ''' ignored.
    ''' </summary>
    Public Sub ApplyMarkupToRow(ByVal rowx As Integer)

        Try
            ' Looked up by field name, whereas the target column below uses the Columns indexer
            ' with a different key.
            Dim clmtutar As GridColumn = ItemsGridView.Columns.ColumnByFieldName(CallerVerifier.GetString2(-1144212035))
            Dim sipfiyat As Decimal = AppHelper.ParseRoundedDecimal(ItemsGridView.GetRowCellValue(rowx, clmtutar), FormLauncher.RoundingDigits)

            'kdv dahil edilmesi

            _taxRate = AppHelper.ParseRoundedDecimal(ItemsGridView.GetRowCellValue(rowx, ItemsGridView.Columns(CallerVerifier.GetString2(-1144125052))), 8)

            ' The rate is parsed with 8 digits so it keeps its precision; only the final gross
            ' amount is rounded to FormLauncher.RoundingDigits.
            AmountE = Math.Round(sipfiyat + (sipfiyat * (_taxRate / 100)), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)

            ' The edit flag is raised before the cell write, so it is already True while the grid
            ' handles the new value.
            IsBodyEdited = True
            ItemsGridView.SetRowCellValue(rowx, ItemsGridView.Columns(CallerVerifier.GetString2(-1144212110)), AmountE)


        Catch

        End Try

    End Sub
#End Region

End Class
