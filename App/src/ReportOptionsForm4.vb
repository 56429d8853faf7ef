' Collects options for a listing report, builds the report's data, and shows it either as a
' printable preview or in a grid viewer. On load, defaults are set for the sort and grouping
' combos and the picker button. A flag check decides whether a custom layout path is offered. The
' print and list buttons both call BuildDataSet, which fills a master table from a query shaped by
' SearchCriteria. It then builds a detail table of parent and child rows with four quantity
' columns read from further queries and three totals derived from them. The picker button carries
' shared state: its Tag holds a filter fragment and its TabIndex tells BuildDataSet whether to
' apply it.
Imports DevExpress.XtraReports.UI

Public NotInheritable Class ReportOptionsForm4
    ''' <summary>
    ''' Set from the optional constructor argument; it is an empty string when the argument is
    ''' omitted.
    ''' </summary>
    Private IdValue As String
    Private CountValue As Integer

    ''' <summary>
    ''' InitializeComponent runs first so the designer controls exist before any handler touches
    ''' them; the id is stored exactly as passed.
    ''' </summary>
    Public Sub New(Optional ByVal _id As String = "")
        InitializeComponent()
        IdValue = _id
    End Sub
    ''' <summary>
    ''' User Load
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub _Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The check takes the character at index 7 of FormLauncher.CodeChars and requires
        ' MainMenuHelper.SentinelValue to equal 784512; only when both hold is the stop message
        ' shown and Close requested.
        Try
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = CallerVerifier.GetString2(-1144101506) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144101514)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Me.Close()
            End If
            Load_Form()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so the form's captions are translated whether loading
            ' succeeded or threw.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Resets every option to its default; the Refresh button calls it again, so it must stay safe
    ''' to run more than once.
    ''' </summary>
    Private Sub Load_Form()
        Try
            SortCombo.EditValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144246832))
            ' With grouping cleared, SearchCriteria produces only a sort clause until the user
            ' picks a grouping.
            GroupByCombo.EditValue = String.Empty
            ' DataAccess.ControlTypeName is shared state, and it is set twice here. First it is
            ' the source for ConcatenateColumn, whose result becomes the picker's filter fragment
            ' in Tag. It is then replaced by a query whose scalar count is shown in the button
            ' caption.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144965854)
            PickerButton.Tag = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144965407)
            PickerButton.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144147420)), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))
            ' TabIndex 0 tells BuildDataSet to add no filter from Tag, and it stops the click
            ' handlers from demanding a selection.
            PickerButton.TabIndex = 0
            '
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = CallerVerifier.GetString2(-1144101506) Then
                PathEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, CallerVerifier.GetString2(-1144965447))
            Else
                ' Without the custom-layout condition, the path controls are hidden and printing
                ' uses ListingReport5.
                PathGroup.Visible = False
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub SortCheck_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SortCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(SortCheck)
    End Sub
    Private Sub GroupByCheck_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupByCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(GroupByCheck)
    End Sub
    ''' <summary>
    ''' Feature 129 is checked before any work. When it is not allowed, the wait form is closed and
    ''' a message with the number and AppHelper.AppInfo is shown. The options form then closes.
    ''' </summary>
    Private Sub _ClickGridRep(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintButton.Click

        Try
            If Not MainMenuHelper.IsFeatureAllowed(129, CallerVerifier.GetString2(-1144247508)) Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(129) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Me.Close()
                Return
            End If
            ' The arrow cursor is restored in Finally on every exit, including the early returns
            ' below.
            Me.Cursor = Cursors.WaitCursor
            ' A selection is required only when TabIndex is 1 and Tag is still empty; with
            ' TabIndex 0 an empty Tag is accepted.
            If PickerButton.Tag.ToString.Length = 0 And PickerButton.TabIndex = 1 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144010352)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
            Dim dsRep As New DataSet
            dsRep = BuildDataSet()

            ' BuildDataSet has already shown its own message before returning Nothing, so nothing
            ' more is reported here.
            If dsRep Is Nothing Then
                Return
            End If

            ' Links the master table to the detail table: the master key column is matched to the
            ' first key column of the detail rows, so each master row owns its detail rows.
            dsRep = DataAccess2.AddRelation(dsRep, dsRep.Tables(CallerVerifier.GetString2(-1144109987)), dsRep.Tables(CallerVerifier.GetString2(-1144745337)), CallerVerifier.GetString2(-1145002010), CallerVerifier.GetString2(-1144212385), True, CallerVerifier.GetString2(-1144054754))
            ' Copy gives a table that no other DataSet owns, which DataSet.Tables.Add requires.
            dsRep.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), CallerVerifier.GetString2(-1144106252)).Copy)
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = CallerVerifier.GetString2(-1144101506) Then
                ' The layout is loaded from the path in PathEdit; when the load yields Nothing, no
                ' preview is shown and no message appears.
                Dim _xtraReport As XtraReport = GridHelper.LoadReportLayout(PathEdit.Text, False)
                If _xtraReport IsNot Nothing Then
                    _xtraReport.DataSource = dsRep
                    _xtraReport.DataMember = CallerVerifier.GetString2(-1144109987)
                    TranslationModule.TranslateReport(_xtraReport)
                    _xtraReport.ShowPreview()
                End If
            Else
                'Shows the report
                Dim rep As New ListingReport5
                rep.DataSource = dsRep
                rep.DataMember = CallerVerifier.GetString2(-1144109987)
                TranslationModule.TranslateReport(rep)
                rep.ShowPreview()
            End If
        Catch ex As OperationCanceledException
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub


    ''' <summary>
    ''' Builds the master table and the computed detail table. It returns Nothing after showing a
    ''' message when any step fails or required lists are empty. The wait form opened here is closed
    ''' on every exit path: before the rethrow at the first catch, before the missing-table message,
    ''' and in the final Finally.
    ''' </summary>
    Public Function BuildDataSet() As DataSet

        DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
        Dim tables As DataTable
        Dim _ProductBaseTable As String
        Dim ParentIds As List(Of String)
        Dim slctMenuId As List(Of String)
        Dim ChildIds As List(Of String) = Nothing
        Dim slctChildId As List(Of String) = Nothing

        Dim dsRep As New DataSet
        Try
            ' The master query is the base text plus, when TabIndex is not 0, the filter fragment
            ' from Tag wrapped in fixed text. The combined text goes to
            ' ExportHelper.BuildLabelLine together with the sort and grouping clause from
            ' SearchCriteria.
            dsRep.Tables.Add(DataAccess2.FillDataTable(ExportHelper.BuildLabelLine(CStr(CallerVerifier.GetString2(-1144965480) & IIf(PickerButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1144966897) & PickerButton.Tag & CallerVerifier.GetString2(-1144051193))), SearchCriteria()), CallerVerifier.GetString2(-1144109987)).Copy)
        Catch
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            Throw
        End Try
        ' A missing master table stops the build with a message instead of a null reference later.
        If dsRep.Tables(CallerVerifier.GetString2(-1144109987)) Is Nothing Then
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144965506)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return Nothing
        Else
            'Creates the columns
            tables = New DataTable()
            tables.TableName = CallerVerifier.GetString2(-1144745337)

            _ProductBaseTable = String.Empty
            ' Three integer key columns come first: the master key, the parent id and the child
            ' id. Two text columns follow for their labels, then seven decimal quantity columns.
            DataAccess.AddIntColumn(tables, CallerVerifier.GetString2(-1144212385), -1, False, 0, False)
            DataAccess.AddIntColumn(tables, CallerVerifier.GetString2(-1144301596), -1, False, 0, False)
            DataAccess.AddIntColumn(tables, CallerVerifier.GetString2(-1144301651), -1, False, 0, False)
            DataAccess.AddStringColumn(tables, CallerVerifier.GetString2(-1144301578), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tables, CallerVerifier.GetString2(-1144302438), False, 0, String.Empty, String.Empty, -1)

            DataAccess.AddDecimalColumn(tables, CallerVerifier.GetString2(-1144301633), True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(tables, CallerVerifier.GetString2(-1144301678), True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(tables, CallerVerifier.GetString2(-1144301705), True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(tables, CallerVerifier.GetString2(-1144301778), True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(tables, CallerVerifier.GetString2(-1144301817), True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(tables, CallerVerifier.GetString2(-1144301330), True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(tables, CallerVerifier.GetString2(-1144357670), True, String.Empty, 0, -1)

            ' The three-part key lets Rows.Find locate a row by master key, parent and child.
            ' Parent-only rows are looked up with 0 as the child part, so they match only while
            ' that column holds 0.
            tables.PrimaryKey = New DataColumn() {tables.Columns(CallerVerifier.GetString2(-1144212385)), tables.Columns(CallerVerifier.GetString2(-1144301596)), tables.Columns(CallerVerifier.GetString2(-1144301651))}

            ProgressBar.Properties.Step = 1
            ProgressBar.Properties.PercentView = False
            ' The bar advances once per master row, so its maximum is the master row count.
            ProgressBar.Properties.Maximum = dsRep.Tables(CallerVerifier.GetString2(-1144109987)).Rows.Count
            ProgressBar.Properties.Minimum = 0
            ProgressBar.EditValue = 0
            Dim _ProductName As String = String.Empty
            Try

                For Each _General As DataRow In dsRep.Tables(CallerVerifier.GetString2(-1144109987)).Rows
                    ProgressBar.PerformStep()
                    ProgressBar.Update()

                    ' Each master row supplies a key value, a product id and a name; the name is
                    ' kept outside the loop so the error message can report which product failed.
                    Dim _ProductIdValue As Integer = _General(CallerVerifier.GetString2(-1145002010))
                    Dim _ProductID As Integer = _General(CallerVerifier.GetString2(-1144965617))
                    _ProductName = _General(CallerVerifier.GetString2(-1144246835))

                    ' Master rows with an id of 0 or below get no detail rows at all.
                    If _ProductID > 0 Then
                        Dim _Product_Id As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144965608) & CStr(_ProductID) & CallerVerifier.GetString2(-1144100262))
                        ' A second id of 0 means the product has no child dimension, and only
                        ' parent rows are built for it.
                        Dim _slct_Product_Id As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144965179) & CStr(_ProductID) & CallerVerifier.GetString2(-1144100262))
                        If _ProductIdValue = 2 Then
                            DataAccess.ControlTypeName = _ProductName
                        End If
                        _ProductBaseTable = CallerVerifier.GetString2(-1144965246) & CStr(_Product_Id) & CallerVerifier.GetString2(-1144965295)
                        ' An empty parent list aborts the whole build with a message; the Return
                        ' still passes through Finally, which closes the wait form.
                        ParentIds = DataAccess2.ReadStringList(_ProductBaseTable)
                        If ParentIds.Count = 0 Then
                            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144314464)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                            Return Nothing
                        End If

                        _ProductBaseTable = CallerVerifier.GetString2(-1144965324) & CStr(_Product_Id) & CallerVerifier.GetString2(-1144100262)
                        ' The label list is read by the same id and used by index alongside
                        ' ParentIds, so it needs at least as many items as ParentIds.
                        slctMenuId = DataAccess2.ReadStringList(_ProductBaseTable)

                        If _slct_Product_Id > 0 Then
                            _ProductBaseTable = CallerVerifier.GetString2(-1144965246) & CStr(_slct_Product_Id) & CallerVerifier.GetString2(-1144965295)
                            ' Child ids and their labels follow the same rules as the parent
                            ' lists: an empty id list aborts, and labels pair up by index.
                            ChildIds = DataAccess2.ReadStringList(_ProductBaseTable)
                            If ChildIds.Count = 0 Then
                                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144314151)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                                Return Nothing
                            End If
                            _ProductBaseTable = CallerVerifier.GetString2(-1144965324) & CStr(_slct_Product_Id) & CallerVerifier.GetString2(-1144100262)
                            slctChildId = DataAccess2.ReadStringList(_ProductBaseTable)
                        End If

                        ' Rows form the product of the lists. Three parents with no child
                        ' dimension give 3 rows; three parents times two children give 6. Every
                        ' quantity starts at 0. A repeated key, such as a duplicate parent id,
                        ' makes Rows.Add throw, and the outer catch reports it with the product
                        ' name.
                        If _slct_Product_Id = 0 Then
                            For i As Integer = 0 To ParentIds.Count - 1
                                Dim row As DataRow = tables.NewRow()
                                row(CallerVerifier.GetString2(-1144212385)) = _ProductIdValue
                                row(CallerVerifier.GetString2(-1144301596)) = ParentIds(i)
                                row(CallerVerifier.GetString2(-1144301578)) = slctMenuId(i)
                                row(CallerVerifier.GetString2(-1144301778)) = 0
                                row(CallerVerifier.GetString2(-1144301705)) = 0
                                row(CallerVerifier.GetString2(-1144301678)) = 0
                                row(CallerVerifier.GetString2(-1144301633)) = 0
                                row(CallerVerifier.GetString2(-1144301817)) = 0
                                row(CallerVerifier.GetString2(-1144301330)) = 0
                                row(CallerVerifier.GetString2(-1144357670)) = 0
                                tables.Rows.Add(row)
                            Next
                        ElseIf ChildIds IsNot Nothing Then
                            For i As Integer = 0 To ParentIds.Count - 1
                                For j As Integer = 0 To ChildIds.Count - 1
                                    Dim row As DataRow = tables.NewRow()
                                    row(CallerVerifier.GetString2(-1144212385)) = _ProductIdValue
                                    row(CallerVerifier.GetString2(-1144301596)) = ParentIds(i)
                                    row(CallerVerifier.GetString2(-1144301651)) = ChildIds(j)
                                    row(CallerVerifier.GetString2(-1144301578)) = slctMenuId(i)
                                    row(CallerVerifier.GetString2(-1144302438)) = slctChildId(j)
                                    row(CallerVerifier.GetString2(-1144301778)) = 0
                                    row(CallerVerifier.GetString2(-1144301705)) = 0
                                    row(CallerVerifier.GetString2(-1144301678)) = 0
                                    row(CallerVerifier.GetString2(-1144301633)) = 0
                                    row(CallerVerifier.GetString2(-1144301817)) = 0
                                    row(CallerVerifier.GetString2(-1144301330)) = 0
                                    row(CallerVerifier.GetString2(-1144357670)) = 0
                                    tables.Rows.Add(row)
                                Next
                            Next
                        End If

                        ' Each of the four queries fills one quantity column. Result rows whose
                        ' key has no detail row are skipped, and when a key appears twice, the
                        ' later value wins.
                        Dim _getproductTotalQtyInStore As DataTable
                        ' Parent-only products are matched with a child key of 0. Products with
                        ' children take the child key from a column of the query result.
                        If _slct_Product_Id = 0 Then
                            _ProductBaseTable = CallerVerifier.GetString2(-1144301321) & _ProductIdValue.ToString() & CallerVerifier.GetString2(-1144301247)
                            _getproductTotalQtyInStore = DataAccess2.FillDataTable(_ProductBaseTable, CallerVerifier.GetString2(-1144099859))
                            If _getproductTotalQtyInStore IsNot Nothing Then
                                For Each _row1 As DataRow In _getproductTotalQtyInStore.Rows
                                    Dim _rowEdit As DataRow = tables.Rows.Find(New Object() {_ProductIdValue, _row1(CallerVerifier.GetString2(-1144301294)), 0})
                                    If _rowEdit IsNot Nothing Then
                                        _rowEdit.BeginEdit()
                                        _rowEdit(CallerVerifier.GetString2(-1144301705)) = _row1(CallerVerifier.GetString2(-1144300819))
                                        _rowEdit.EndEdit()
                                    End If
                                Next
                            End If
                            _ProductBaseTable = CallerVerifier.GetString2(-1144301321) & _ProductIdValue.ToString() & CallerVerifier.GetString2(-1144300808)
                            _getproductTotalQtyInStore = DataAccess2.FillDataTable(_ProductBaseTable, CallerVerifier.GetString2(-1144099859))
                            If _getproductTotalQtyInStore IsNot Nothing Then
                                For Each _row1 As DataRow In _getproductTotalQtyInStore.Rows
                                    Dim _rowEdit As DataRow = tables.Rows.Find(New Object() {_ProductIdValue, _row1(CallerVerifier.GetString2(-1144301294)), 0})
                                    If _rowEdit IsNot Nothing Then
                                        _rowEdit.BeginEdit()
                                        _rowEdit(CallerVerifier.GetString2(-1144301778)) = _row1(CallerVerifier.GetString2(-1144300819))
                                        _rowEdit.EndEdit()
                                    End If
                                Next
                            End If
                            _ProductBaseTable = CallerVerifier.GetString2(-1144300920) & _ProductIdValue.ToString() & CallerVerifier.GetString2(-1144300788)
                            _getproductTotalQtyInStore = DataAccess2.FillDataTable(_ProductBaseTable, CallerVerifier.GetString2(-1144099859))
                            If _getproductTotalQtyInStore IsNot Nothing Then
                                For Each _row1 As DataRow In _getproductTotalQtyInStore.Rows
                                    Dim _rowEdit As DataRow = tables.Rows.Find(New Object() {_ProductIdValue, _row1(CallerVerifier.GetString2(-1144301294)), 0})
                                    If _rowEdit IsNot Nothing Then
                                        _rowEdit.BeginEdit()
                                        _rowEdit(CallerVerifier.GetString2(-1144301633)) = _row1(CallerVerifier.GetString2(-1144300819))
                                        _rowEdit.EndEdit()
                                    End If
                                Next
                            End If
                            _ProductBaseTable = CallerVerifier.GetString2(-1144300920) & _ProductIdValue.ToString() & CallerVerifier.GetString2(-1144300322)
                            _getproductTotalQtyInStore = DataAccess2.FillDataTable(_ProductBaseTable, CallerVerifier.GetString2(-1144099859))
                            If _getproductTotalQtyInStore IsNot Nothing Then
                                For Each _row1 As DataRow In _getproductTotalQtyInStore.Rows
                                    Dim _rowEdit As DataRow = tables.Rows.Find(New Object() {_ProductIdValue, _row1(CallerVerifier.GetString2(-1144301294)), 0})
                                    If _rowEdit IsNot Nothing Then
                                        _rowEdit.BeginEdit()
                                        _rowEdit(CallerVerifier.GetString2(-1144301678)) = _row1(CallerVerifier.GetString2(-1144300819))
                                        _rowEdit.EndEdit()
                                    End If
                                Next
                            End If
                        Else
                            ' Same four fills as above, but matched on the full three-part key
                            ' including the child id from each result row.
                            _ProductBaseTable = CallerVerifier.GetString2(-1144300433) & _ProductIdValue.ToString() & CallerVerifier.GetString2(-1144299792)
                            _getproductTotalQtyInStore = DataAccess2.FillDataTable(_ProductBaseTable, CallerVerifier.GetString2(-1144099859))
                            If _getproductTotalQtyInStore IsNot Nothing Then
                                For Each _row1 As DataRow In _getproductTotalQtyInStore.Rows
                                    Dim _rowEdit As DataRow = tables.Rows.Find(New Object() {_ProductIdValue, _row1(CallerVerifier.GetString2(-1144301294)), _row1(CallerVerifier.GetString2(-1144299883))})
                                    If _rowEdit IsNot Nothing Then
                                        _rowEdit.BeginEdit()
                                        _rowEdit(CallerVerifier.GetString2(-1144301705)) = _row1(CallerVerifier.GetString2(-1144300819))
                                        _rowEdit.EndEdit()
                                    End If
                                Next
                            End If
                            _ProductBaseTable = CallerVerifier.GetString2(-1144300433) & _ProductIdValue.ToString() & CallerVerifier.GetString2(-1144299936)
                            _getproductTotalQtyInStore = DataAccess2.FillDataTable(_ProductBaseTable, CallerVerifier.GetString2(-1144099859))
                            If _getproductTotalQtyInStore IsNot Nothing Then
                                For Each _row1 As DataRow In _getproductTotalQtyInStore.Rows
                                    Dim _rowEdit As DataRow = tables.Rows.Find(New Object() {_ProductIdValue, _row1(CallerVerifier.GetString2(-1144301294)), _row1(CallerVerifier.GetString2(-1144299883))})
                                    If _rowEdit IsNot Nothing Then
                                        _rowEdit.BeginEdit()
                                        _rowEdit(CallerVerifier.GetString2(-1144301778)) = _row1(CallerVerifier.GetString2(-1144300819))
                                        _rowEdit.EndEdit()
                                    End If
                                Next
                            End If
                            _ProductBaseTable = CallerVerifier.GetString2(-1144300028) & _ProductIdValue.ToString() & CallerVerifier.GetString2(-1144315748)
                            _getproductTotalQtyInStore = DataAccess2.FillDataTable(_ProductBaseTable, CallerVerifier.GetString2(-1144099859))
                            If _getproductTotalQtyInStore IsNot Nothing Then
                                For Each _row1 As DataRow In _getproductTotalQtyInStore.Rows
                                    Dim _rowEdit As DataRow = tables.Rows.Find(New Object() {_ProductIdValue, _row1(CallerVerifier.GetString2(-1144301294)), _row1(CallerVerifier.GetString2(-1144299883))})
                                    If _rowEdit IsNot Nothing Then
                                        _rowEdit.BeginEdit()
                                        _rowEdit(CallerVerifier.GetString2(-1144301633)) = _row1(CallerVerifier.GetString2(-1144300819))
                                        _rowEdit.EndEdit()
                                    End If
                                Next
                            End If
                            _ProductBaseTable = CallerVerifier.GetString2(-1144300028) & _ProductIdValue.ToString() & CallerVerifier.GetString2(-1144315855)
                            _getproductTotalQtyInStore = DataAccess2.FillDataTable(_ProductBaseTable, CallerVerifier.GetString2(-1144099859))
                            If _getproductTotalQtyInStore IsNot Nothing Then
                                For Each _row1 As DataRow In _getproductTotalQtyInStore.Rows
                                    Dim _rowEdit As DataRow = tables.Rows.Find(New Object() {_ProductIdValue, _row1(CallerVerifier.GetString2(-1144301294)), _row1(CallerVerifier.GetString2(-1144299883))})
                                    If _rowEdit IsNot Nothing Then
                                        _rowEdit.BeginEdit()
                                        _rowEdit(CallerVerifier.GetString2(-1144301678)) = _row1(CallerVerifier.GetString2(-1144300819))
                                        _rowEdit.EndEdit()
                                    End If
                                Next
                            End If
                        End If

                        ' Totals are derived per row: first total = qty1 + qty2, second total =
                        ' qty3 + qty4, and the difference is the first minus the second. For
                        ' example, quantities 10 and 5 give 15, 4 and 3 give 7, and the difference
                        ' is 8.
                        Try
                            For Each _rowEdit As DataRow In tables.Rows
                                _rowEdit.BeginEdit()
                                _rowEdit(CallerVerifier.GetString2(-1144301817)) = QtyOrZero(_rowEdit(CallerVerifier.GetString2(-1144301633))) + QtyOrZero(_rowEdit(CallerVerifier.GetString2(-1144301705)))
                                _rowEdit(CallerVerifier.GetString2(-1144301330)) = QtyOrZero(_rowEdit(CallerVerifier.GetString2(-1144301678))) + QtyOrZero(_rowEdit(CallerVerifier.GetString2(-1144301778)))
                                _rowEdit(CallerVerifier.GetString2(-1144357670)) = _rowEdit(CallerVerifier.GetString2(-1144301817)) - _rowEdit(CallerVerifier.GetString2(-1144301330))
                                _rowEdit.EndEdit()
                            Next
                        Catch ex As Exception
                        End Try

                    End If
                Next
                ' Sorting, and filtering when ShowAllCheck is unchecked, are applied through the
                ' view. ToTable then copies only the visible rows in sorted order and keeps the
                ' source table name, which the relation lookup in the callers depends on.
                Dim dv As DataView = tables.DefaultView
                dv.Sort = CallerVerifier.GetString2(-1144964937)
                If Not ShowAllCheck.Checked Then
                    dv.RowFilter = CallerVerifier.GetString2(-1144964970)
                End If
                dsRep.Tables.Add(dv.ToTable.Copy)
                Return dsRep
            Catch ex As Exception
                ' The message names the product last read from the master rows, which is the one
                ' being processed when the error arose.
                DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1144965047) & _ProductName & CallerVerifier.GetString2(-1144118488) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return Nothing
            Finally
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End Try
        End If

    End Function
    ''' <summary>
    ''' Turns a cell into a decimal for the totals: Nothing and DBNull give 0. Any other value goes
    ''' through CDec, so a value that is not a number throws.
    ''' </summary>
    Private Function QtyOrZero(ByVal value As Object) As Decimal
        If value Is Nothing OrElse IsDBNull(value) Then
            Return 0D
        End If
        Return CDec(value)
    End Function

    ''' <summary>
    ''' Returns an empty string when no sort is chosen, or on any error. Choosing a grouping without
    ''' a sort shows a message and cancels the run.
    ''' </summary>
    Private Function SearchCriteria() As String
        Try
            Dim sChecked As String = String.Empty
            Dim sTextEdit As String = String.Empty
            sChecked = ReportSetChecked(SortCombo)
            sTextEdit = ReportSetChecked(GroupByCombo)

            ' Grouping without sorting is refused: a message is shown and
            ' OperationCanceledException is thrown. The exception filter below lets it pass,
            ' BuildDataSet rethrows it, and the click handlers ignore it.
            If sTextEdit.Length > 0 And sChecked.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144791091)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Throw New OperationCanceledException()
            End If

            Dim CmeSearchCriteriaNewVar As String
            If sChecked.Length > 0 Then
                ' The sort clause is a fixed prefix, the column text and a direction suffix chosen
                ' by SortCheck; the grouping clause is appended in the same way using
                ' GroupByCheck.
                CmeSearchCriteriaNewVar = CallerVerifier.GetString2(-1144148638) & sChecked & IIf(SortCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
            Else
                Return String.Empty
            End If

            If sTextEdit.Length > 0 Then
                CmeSearchCriteriaNewVar += CallerVerifier.GetString2(-1144066343) & sTextEdit & IIf(GroupByCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
            End If
            Return CmeSearchCriteriaNewVar
        Catch ex As Exception When Not TypeOf ex Is OperationCanceledException
            Return String.Empty
        End Try

    End Function

    ''' <summary>
    ''' Search Criteria Set
    ''' </summary>
    ''' <param name="sComboBox"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ReportSetChecked(sComboBox As DevExpress.XtraEditors.ComboBoxEdit) As String
        ' Maps the combo's translated display text to a fixed column string. Any other value,
        ' including the empty grouping set on load, returns an empty string, which SearchCriteria
        ' treats as not chosen.
        If DataAccess.IsDirty Then
            Select Case sComboBox.EditValue
                Case TranslationModule.Translate(CallerVerifier.GetString2(-1144246835))
                    Return CallerVerifier.GetString2(-1144791252)
                Case TranslationModule.Translate(CallerVerifier.GetString2(-1144246832))
                    Return CallerVerifier.GetString2(-1144295961)
                Case Else
                    Return String.Empty
            End Select
        Else
            Select Case sComboBox.EditValue
                Case TranslationModule.Translate(CallerVerifier.GetString2(-1144246835))
                    Return CallerVerifier.GetString2(-1144791252)
                Case TranslationModule.Translate(CallerVerifier.GetString2(-1144246832))
                    Return CallerVerifier.GetString2(-1144295961)
                Case Else
                    Return String.Empty
            End Select
        End If

    End Function

    ''' <summary>
    ''' Runs the same selection check, data build and relation as printing. It skips the feature
    ''' check and the settings table, and shows the data in a grid viewer instead of a report.
    ''' </summary>
    Private Sub _ClickGridReport(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            If PickerButton.Tag.ToString.Length = 0 And PickerButton.TabIndex = 1 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144010352)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
            Dim dsRep As New DataSet
            dsRep = BuildDataSet()

            If dsRep Is Nothing Then
                Return
            End If

            dsRep = DataAccess2.AddRelation(dsRep, dsRep.Tables(CallerVerifier.GetString2(-1144109987)), dsRep.Tables(CallerVerifier.GetString2(-1144745337)), CallerVerifier.GetString2(-1145002010), CallerVerifier.GetString2(-1144212385), True, CallerVerifier.GetString2(-1144054754))
            ' The viewer groups on the master key and orders on the detail key; the currency-sum
            ' list is passed empty.
            Dim listGroup As New List(Of String)
            Dim listOrder As New List(Of String)
            Dim viewer As GridViewerForm4
            Dim listSumCurrency As New List(Of String)

            listGroup.Add(CallerVerifier.GetString2(-1145002010))
            listOrder.Add(CallerVerifier.GetString2(-1144212385))

            ' A new viewer is created only when FormLauncher.ActivateOwnedForm returns False for
            ' this name.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144806578)) Then
                viewer = New GridViewerForm4(dsRep, CallerVerifier.GetString2(-1144109987), CallerVerifier.GetString2(-1144745337), CallerVerifier.GetString2(-1145002010), CallerVerifier.GetString2(-1144212385), CallerVerifier.GetString2(-1144147420), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, listGroup, listOrder, listSumCurrency, CallerVerifier.GetString2(-1144965076))
                ' Owning the viewer ties it to this form.
                Me.AddOwnedForm(viewer)
                viewer.Show()
            End If
        Catch ex As OperationCanceledException
        Catch ex As Exception
            ' Errors are shown here with the bare exception message and no caption or icon, unlike
            ' the print handler.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Reapplies the defaults from Load_Form, which resets the picker state and the layout path.
    ''' </summary>
    Private Sub _ClickRefresh(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefreshButton.Click
        Load_Form()
    End Sub

    Private Sub _ClickSelectProduct(ByVal sender As Object, ByVal e As System.EventArgs) Handles PickerButton.Click
        ' PickerButton itself is passed to the selector along with the translated caption.
        Dim selector As New PageSelectorForm(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, PickerButton, TranslationModule.Translate(CallerVerifier.GetString2(-1144147420)))
        Me.AddOwnedForm(selector)
        Try
            ' The selector is removed from the owned forms and disposed even if ShowDialog throws.
            selector.ShowDialog()
        Finally
            Me.RemoveOwnedForm(selector)
            selector.Dispose()
        End Try
    End Sub

    Private Sub _ClickBrowseReport(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrowseButton.Click
        ' The browse result replaces the path text, and printing later loads the layout from that
        ' path.
        PathEdit.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144148186), PathEdit.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub

End Class
