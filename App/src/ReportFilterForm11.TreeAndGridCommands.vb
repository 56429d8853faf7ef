' Sets up a report filter form on load, keeps a tree of checkable items in step with a filter
' string, and builds and styles the report grid. On load, the stored response from PaymentGateway2
' is kept in _fiscalPeriod. Its fields decide which bar buttons stay enabled, supply button
' captions, and later feed the code generators behind those buttons. Each checked combo box is
' tagged, bound and fully checked, and its EditValueChanged handler recounts the comma-separated
' selection into the shared _selectedCount and a label. Tree checks flow through OnTreeNodeChecked
' into RefreshCheckedNodes, which stores the result in TreeView1.Tag, while OnLoadGridClick
' rebuilds and styles the grid from BuildReportTable.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports AlnoLin

Partial Public NotInheritable Class ReportFilterForm11
    Inherits XtraForm

    ''' <summary>
    ''' Must run before any generator button is used, because GenerateOdigosCodes and its siblings
    ''' read the _fiscalPeriod assigned here. Any exception stops the rest of the setup at that step
    ''' and is shown as a timed alert for 10000 ms.
    ''' </summary>
    Private Sub OnFormLoad2(sender As Object, e As EventArgs)
        Try
            _fiscalPeriod = PaymentGateway2.LoadStoredResponse()
            ' A value that ParseIntOrZero turns into 0 disables the matching button, so its
            ' generator handler below can only be clicked when a nonzero value was stored; the
            ' handlers still check for zero themselves.
            If AppHelper.ParseIntOrZero(_fiscalPeriod.EpagelmaOdigos) = 0 Then
                CType(SaveButton, BarItem).Enabled = False
            End If
            If AppHelper.ParseIntOrZero(_fiscalPeriod.EpagelmaPelatis) = 0 Then
                CType(PrintButton, BarItem).Enabled = False
            End If

            If AppHelper.ParseIntOrZero(_fiscalPeriod.EpagelmaPromiteftis) = 0 Then
                CType(ClearButton, BarItem).Enabled = False
            End If

            SetItemCaption(applyButton, _fiscalPeriod.Rep1Synalasomenoi)
            SetItemCaption(showButton, _fiscalPeriod.Rep2SynalasomenoiKK1)
            SetItemCaption(cancelButton, _fiscalPeriod.Rep3KK2)
            SetItemCaption(hideButton, _fiscalPeriod.Rep4SynoloExodaByMonth)
            SetItemCaption(undoButton, _fiscalPeriod.Rep5SynoloEsodaByMonth)
            SetItemCaption(redoButton, _fiscalPeriod.Rep6ExodaByMonthDetails)
            SetItemCaption(firstButton, _fiscalPeriod.Rep7EsodaByMonthDetails)
            SetItemCaption(lastButton, _fiscalPeriod.Rep8KK1ByMonth)
            SetItemCaption(deleteButton, _fiscalPeriod.Rep9Posotites)
            SetItemCaption(searchButton, _fiscalPeriod.Rep10Kerdoforia)

            ValidateFromDate()
            ValidateToDate()

            ' The Tag is set first because CStr(Tag) is passed into the binding call, so the tag
            ' and the bound source name stay the same value. CheckAll then selects every item, so
            ' each filter starts with nothing excluded.
            FirstFilterCombo.Tag = "Rep5"
            GridHelper.BindCheckedComboBoxToQuery(FirstFilterCombo, CStr(FirstFilterCombo.Tag), "AAF", "Käσtε@tΘ[χ6@KuπΔπyaS17@Σsvxtiki57@πtym@H3")
            FirstFilterCombo.CheckAll()

            SecondFilterCombo.Tag = "Rep6"
            GridHelper.BindCheckedComboBoxToQuery(SecondFilterCombo, CStr(SecondFilterCombo.Tag), "AAF", "Käσtε@Ω^ΔπtakaC6@D8^85@πtym@H3")
            SecondFilterCombo.CheckAll()

            ThirdFilterCombo.Tag = "Rep7"
            GridHelper.BindCheckedComboBoxToQuery(ThirdFilterCombo, CStr(ThirdFilterCombo.Tag), "AAF", "Κωδ_Οσωνεπώνυμο")
            ThirdFilterCombo.CheckAll()

            ' The tags follow the Rep numbers rather than the combo names, so FifthFilterCombo
            ' gets Rep8 and FourthFilterCombo gets Rep9.
            FifthFilterCombo.Tag = "Rep8"
            GridHelper.BindCheckedComboBoxToQuery(FifthFilterCombo, CStr(FifthFilterCombo.Tag), "AAF", "Käσtε@kk1@[U@Hssk66[")
            FifthFilterCombo.CheckAll()

            FourthFilterCombo.Tag = "Rep9"
            GridHelper.BindCheckedComboBoxToQuery(FourthFilterCombo, CStr(FourthFilterCombo.Tag), "AAF", "Käσtε@poso@HψSsk66[")
            FourthFilterCombo.CheckAll()

            SixthFilterCombo.Tag = "Rep10"
            GridHelper.BindCheckedComboBoxToQuery(SixthFilterCombo, CStr(SixthFilterCombo.Tag), "AAF", "Käσtε@kerdo6×[")
            SixthFilterCombo.CheckAll()

            PeriodLookUp.Tag = "Rep3"
            GridHelper.BindLookUpFromFile(PeriodLookUp, CStr(PeriodLookUp.Tag), "AAF", "Käσtε@πsn@πo@[3U5×U@3 πtaP8", String.Empty, False, 12)
            ' Preselects the lookup entry whose value is 1 once the lookup has been bound.
            PeriodLookUp.EditValue = 1

            ' Runs last, after every combo and the lookup have been bound and checked.
            LoadFilterItems(_fiscalPeriod.ListKK1Ids)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Kaψa_9S[ η8Κ sVK7u@7k vy3aπnΘ diaΦüπ @3 diaxT1αi" + ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OnPlaceholderShown(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Walks a fixed three-level tree: the root at Nodes(0), its group nodes, and their children;
    ''' only children add their Name to the filter, and deeper levels are ignored. Example: with
    ''' _loadCount 5 and checked children named 7 and 9, filter builds as "7,9," and becomes
    ''' "(7,9)"; with all 5 checked it becomes empty, meaning no restriction; with none checked it
    ''' becomes the fixed placeholder string.
    ''' </summary>
    Private Sub RefreshCheckedNodes()
        Try
            Dim filter As String = String.Empty
            Dim groupNode As TreeNode
            Dim rootNode As TreeNode
            Dim checkedChildren As Integer
            Dim checkedGroups As Integer = 0
            checkedChildren = 0
            ' Reset on every pass because the count accumulates across all groups and is compared
            ' with _loadCount below.
            _checkedItemCount = 0
            rootNode = TreeView1.Nodes(0)
            For Each groupNode In rootNode.Nodes
                checkedChildren = 0
                For Each childNode As TreeNode In groupNode.Nodes
                    If childNode.Checked Then
                        checkedChildren += 1
                        _checkedItemCount += 1
                        filter &= childNode.Name & ","
                    End If
                Next
                ' A group is checked only when all its children are; a group with no children
                ' counts as checked, since 0 equals 0.
                If groupNode.Nodes.Count = checkedChildren Then
                    groupNode.Checked = True
                Else
                    groupNode.Checked = False
                End If
                If groupNode.Checked Then
                    checkedGroups += 1
                End If
            Next

            If _checkedItemCount = _loadCount Then
                filter = String.Empty
            ElseIf _checkedItemCount > 0 And _checkedItemCount < _loadCount Then
                filter = "(" + filter.Substring(0, filter.Length - 1) + ")"
            Else
                filter = "MH ΕπZΈηФHRSkC XρSιMH"
            End If

            ' The finished filter is kept in the tree's Tag rather than returned.
            TreeView1.Tag = filter

            ' The root mirrors the groups the same way: it is checked only when every group is.
            If rootNode.Nodes.Count = checkedGroups Then
                rootNode.Checked = True
            Else
                rootNode.Checked = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("SΦάAMa επιλόγων στα τθ3Kα (Parathir9seis): " + ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OnTreeNodeChecked(sender As Object, e As TreeViewEventArgs) Handles TreeView1.AfterCheck
        Try
            ' Checked changes made in code raise AfterCheck with TreeViewAction.Unknown, so the
            ' group and root updates in RefreshCheckedNodes do not re-enter this handler.
            If Not e.Action = TreeViewAction.Unknown Then
                If e.Node.Nodes.Count > 0 Then
                    ' For a node with children, passes the node and its new state to
                    ' FormLauncher.SetNodesChecked before recounting.
                    FormLauncher.SetNodesChecked(e.Node, e.Node.Checked)
                End If
                RefreshCheckedNodes()
            End If
        Catch
            'do nothing
        End Try
    End Sub

    ''' <summary>
    ''' Depth-first over any depth. Because these changes are made in code, AfterCheck sees
    ''' TreeViewAction.Unknown and no recount runs, so the caller must call RefreshCheckedNodes
    ''' afterwards to refresh TreeView1.Tag.
    ''' </summary>
    Private Sub UncheckNodesRecursive(nodes As TreeNodeCollection)
        For Each node As TreeNode In nodes
            node.Checked = False
            If node.Nodes.Count > 0 Then
                UncheckNodesRecursive(node.Nodes)
            End If
        Next
    End Sub

    Private Sub OpenReportWindow(sender As Object, e As EventArgs)
        Try
            ' A new TreeSelectionForm2 is created only when ActivateOwnedForm returns False.
            ' Registering it with AddOwnedForm makes it minimize and close together with this
            ' form.
            If FormLauncher.ActivateOwnedForm(Me, "Die@ 3 sDx Täky sMu kTikΦïSeis (worlds)") = False Then
                Dim selectionForm As New TreeSelectionForm2(Nothing, Nothing, FirstFilterCombo, Nothing)
                AddOwnedForm(selectionForm)
                selectionForm.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("NmNsDtAKk4Kug tKn evobdv9hS2 AMa Πkop : " + ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OnRefreshClick(sender As Object, e As EventArgs)
        OpenReportUrl(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Example: an EditValue of "3, 8, 12" splits on commas into 3 parts, so _selectedCount is 3;
    ''' an empty value gives 0. _selectedCount is shared by all five count handlers, so it holds the
    ''' count of whichever combo changed last. A count above the Short range throws in CShort, and
    ''' the empty catch leaves the label unchanged.
    ''' </summary>
    Private Sub UpdateFirstSelectionCount(sender As Object, e As EventArgs) Handles FirstFilterCombo.EditValueChanged
        Try
            If FirstFilterCombo.EditValue = String.Empty Then
                _selectedCount = 0
            Else
                _selectedCount = CShort(FirstFilterCombo.EditValue.ToString().Split(","c).Length)
            End If
            FirstCountLabel.Text = "MH μφIAλ8/MEV8" & _selectedCount.ToString & ")"
        Catch
            'do nothing
        End Try
    End Sub

    Private Sub OnExpandAllClick(sender As Object, e As EventArgs)
        TreeView1.ExpandAll()
    End Sub

    Private Sub OnCollapseAllClick(sender As Object, e As EventArgs)
        TreeView1.CollapseAll()
    End Sub
    Private Sub OnSelectAllRowsClick(sender As Object, e As EventArgs)
        GridView1.SelectAll()
    End Sub

    Private Sub OnClearSelectionClick(sender As Object, e As EventArgs)
        GridView1.ClearSelection()
    End Sub
    Private Sub OnClearFilterClick(sender As Object, e As ItemClickEventArgs)
        ReportHelper.ShowControlPreview(Me, String.Empty)
    End Sub
    ''' <summary>
    ''' Forces MultiSelect on and selects every row so CopyToClipboard copies the whole grid;
    ''' MultiSelect stays on afterwards.
    ''' </summary>
    Private Sub OnCopyGridClick(sender As Object, e As EventArgs)
        GridView1.OptionsSelection.MultiSelect = True
        GridView1.SelectAll()
        GridView1.CopyToClipboard()
        GridHelper.ShowErrorAlert("sVKδiΣNk Σηυ×ψ穰ka 汉ΊC9ΛDHΐMΕνΑ (FBeats)", 5000)
    End Sub
    ''' <summary>
    ''' Exports only when the main view is a GridView, with the TitleEdit value as the title; any
    ''' failure is swallowed without a message.
    ''' </summary>
    Private Sub OnExportGridClick(sender As Object, e As ItemClickEventArgs)
        Try
            Dim view As GridView = TryCast(GridControl1.MainView, GridView)
            If view Is Nothing Then Return
            GridHelper.ExportGridView(GridControl1, view, CStr(TitleEdit.EditValue), False, True)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same caption as OpenDetailView, so whichever picker is already open is activated
    ''' instead. The two methods differ only in the mode argument, 1 here and 2 there.
    ''' </summary>
    Private Sub OpenSummaryView(sender As Object, e As EventArgs)
        Try
            If FormLauncher.ActivateOwnedForm(Me, "4ΗФHRS4 Φ1λygv (Main Filters)") = False Then
                Dim pickerForm As New ItemPickerForm(Nothing, Nothing, FirstFilterCombo, 1)
                AddOwnedForm(pickerForm)
                pickerForm.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("NmNsDtAKk4Kug tKn evobdv9hS2 AMa Πkop : " + ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OpenDetailView(sender As Object, e As EventArgs)
        Try
            If FormLauncher.ActivateOwnedForm(Me, "4ΗФHRS4 Φ1λygv (Main Filters)") = False Then
                Dim pickerForm As New ItemPickerForm(Nothing, Nothing, FirstFilterCombo, 2)
                AddOwnedForm(pickerForm)
                pickerForm.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("NmNsDtAKk4Kug tKn evobdv9hS2 AMa Πkop : " + ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub UpdateSecondSelectionCount(sender As Object, e As EventArgs) Handles SecondFilterCombo.EditValueChanged
        Try
            If SecondFilterCombo.EditValue = String.Empty Then
                _selectedCount = 0
            Else
                _selectedCount = CShort(SecondFilterCombo.EditValue.ToString().Split(","c).Length)
            End If
            SecondCountLabel.Text = "MeVuH9 UHεfaE6ΩN KiλMos (Choose Employee) :  " & _selectedCount.ToString & ")"
        Catch
            'do nothing
        End Try
    End Sub

    Private Sub UpdateThirdSelectionCount(sender As Object, e As EventArgs) Handles ThirdFilterCombo.EditValueChanged
        Try
            If ThirdFilterCombo.EditValue = String.Empty Then
                _selectedCount = 0
            Else
                _selectedCount = CShort(ThirdFilterCombo.EditValue.ToString().Split(","c).Length)
            End If
            ThirdCountLabel.Text = String.Format("Suve39Kn tαν E0pΔπiωn (Epilogeis) :  {0}", _selectedCount.ToString)
        Catch
            'do nothing
        End Try
    End Sub

    Private Sub UpdateFourthSelectionCount(sender As Object, e As EventArgs) Handles FourthFilterCombo.EditValueChanged
        Try
            If FourthFilterCombo.EditValue = String.Empty Then
                _selectedCount = 0
            Else
                _selectedCount = CShort(FourthFilterCombo.EditValue.ToString().Split(","c).Length)
            End If
            totalLabel.Text = String.Format("Suve39Kn tαν E0pΔπiωn (Epilogeis) :  {0}", _selectedCount.ToString)
        Catch
            'do nothing
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when both ids are nonzero. StadioIdEsoda is checked first, so at most one
    ''' message is shown per call, and any exception also returns False.
    ''' </summary>
    Private Function ValidateStadioIds(summary As PaymentGateway2.AccountingSummary) As Boolean
        Try

            If summary.StadioIdEsoda = 0 Then
                XtraMessageBox.Show("Prέπe4 vα đppSSTe χt8nP1o Θa τθ3kUv εϊSÐëu (Wra Ευ4ΕΛ8ϊΑ)", "ΠvoEιλoS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If summary.StadioIdExoda = 0 Then
                XtraMessageBox.Show("Prέπe4 vα đppSSTe απ9τ χt8nP1o το3 kτisTTH λ8ΐψé4toS (Choose Εγκατασταση Τοy Χρηστη)", "ΠvoEιλoS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If


            Return True
        Catch ex As Exception
            GridHelper.ShowTimedAlert("!A!BΟΛH sth sVVa3a uNH H8ÖÅi kalaƒ (Apoteleasma Diadic9paS) : " + ex.Message, 10000)
            Return False
        End Try
    End Function

    Private Sub OnPlaceholderClicked(sender As Object, e As EventArgs)

    End Sub

    Private Sub UpdateFifthSelectionCount(sender As Object, e As EventArgs) Handles FifthFilterCombo.EditValueChanged
        Try
            If FifthFilterCombo.EditValue = String.Empty Then
                _selectedCount = 0
            Else
                _selectedCount = CShort(FifthFilterCombo.EditValue.ToString().Split(","c).Length)
            End If
            FifthCountLabel.Text = String.Format("Suve39Kn tαν E0pΔπiωn (Epilogeis) :  (KK1) {0}", _selectedCount.ToString)
        Catch
            'do nothing
        End Try
    End Sub

    ''' <summary>
    ''' Writes a comma-joined list from DataAccess2.ConcatenateColumn into SecondFilterCombo, with
    ''' the stored value placed at {0} of the format string. All three generators write to the same
    ''' combo, so the last click wins, and the change runs UpdateSecondSelectionCount.
    ''' </summary>
    Private Sub GenerateOdigosCodes(sender As Object, e As ItemClickEventArgs) Handles SaveButton.ItemClick
        Try
            ' Compares the raw field with 0, unlike the load code, which goes through
            ' ParseIntOrZero.
            If _fiscalPeriod.EpagelmaOdigos = 0 Then
                XtraMessageBox.Show("Θa τθ3kUv ο εrΥαZ9MeVOS (odigos) ΔεΝ εμzeTAZeΤΑ1 SτA skeParMENa στοiXeÎA", "ΠvoEιλoS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            SecondFilterCombo.EditValue = DataAccess2.ConcatenateColumn(String.Format("Κātαν σUáIÑ®7κΣ{0} (co3u@ssus)", _fiscalPeriod.EpagelmaOdigos), ",", False)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Sύμvα ksk Sτθ°µ.Ρυεϊsï ο εrγxP4H:u7 τα4λyζêTAI : " + ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub GeneratePelatisCodes(sender As Object, e As ItemClickEventArgs) Handles PrintButton.ItemClick
        Try
            If _fiscalPeriod.EpagelmaPelatis = 0 Then
                XtraMessageBox.Show("Θa τθ3kUv ο εrΥαZ9MeVOS (odigos) ΔεΝ εμzeTAZeΤΑ1 SτA skeParMENa στοiXeÎA", "ΠvoEιλoS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            SecondFilterCombo.EditValue = DataAccess2.ConcatenateColumn(String.Format("Κātαν σUáIÑ®7κΣ{0} (co3u@ssus)", _fiscalPeriod.EpagelmaPelatis), ",", False)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Sύμvα ksk Sτθ°µ.Ρυεϊsï ο εrγxP4H:u7 τα4λyζêTAI : " + ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub GeneratePromiteftisCodes(sender As Object, e As ItemClickEventArgs) Handles ClearButton.ItemClick
        Try
            If _fiscalPeriod.EpagelmaPromiteftis = 0 Then
                XtraMessageBox.Show("Θa τθ3kUv ο εrΥαZ9MeVOS (odigos) ΔεΝ εμzeTAZeΤΑ1 SτA skeParMENa στοiXeÎA", "ΠvoEιλoS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            SecondFilterCombo.EditValue = DataAccess2.ConcatenateColumn(String.Format("Κātαν σUáIÑ®7κΣ{0} (co3u@ssus)", _fiscalPeriod.EpagelmaPromiteftis), ",", False)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Sύμvα ksk Sτθ°µ.Ρυεϊsï ο εrγxP4H:u7 τα4λyζêTAI : " + ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub OnFilterChanged(sender As Object, e As ItemClickEventArgs)
        ' Rechecks every item in SecondFilterCombo through GridHelper.
        GridHelper.CheckAllComboBoxItems(SecondFilterCombo)
    End Sub
    Private Sub OpenPrintPreview(sender As Object, e As EventArgs)
        Dim selectionForm As New SelectionForm3(String.Empty, 1024, 728, String.Empty, SecondFilterCombo, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, Nothing)
        AddOwnedForm(selectionForm)
        ' ShowDialog makes this call block until SelectionForm3 closes, unlike the pickers above,
        ' which use Show.
        selectionForm.ShowDialog()
    End Sub

#Region "Grid Methods"
    Private Sub OnRowIndicatorCustomDraw(sender As Object, e As RowIndicatorCustomDrawEventArgs)
        ' Row handle 0 is drawn as 1, and so on; negative handles, such as group rows, keep their
        ' default text.
        If (e.Info.IsRowIndicator) And (e.RowHandle >= 0) Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
    End Sub

    Private Sub OnToggleColumnAutoWidthClick(sender As Object, e As EventArgs)
        GridView1.OptionsView.ColumnAutoWidth = Not GridView1.OptionsView.ColumnAutoWidth
    End Sub

    Private Sub OnLoadGridClick(sender As Object, e As EventArgs) Handles LoadButton.Click
        ' The button is disabled and the wait form shown for the whole load; Finally re-enables
        ' the button and closes the wait form on every path, including the early Return.
        LoadButton.Enabled = False
        DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
        Try
            Dim table As DataTable = BuildReportTable()
            ' The grid is cleared before the empty check, so an empty or missing result leaves an
            ' empty grid and shows an alert.
            GridControl1.DataSource = Nothing
            GridView1.Columns.Clear()

            If table Is Nothing OrElse table.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert("Δeν εvp1σKO5 8ζEVψΦóYQ5SEIS lank1Ú", 10000)
                Return
            End If
            GridControl1.DataSource = table
            ' These field names must exist in the table; otherwise styling stops at that point and
            ' the catch shows an alert.
            GridView1.Columns("AAF").Visible = False
            GridView1.Columns("NmNsDtAMuó_Indate").Visible = False
            GridView1.Columns("Κωδ_Οσωνεπώνυμο").Width = 150
            GridView1.Columns("Κωδ_Οσωνεπώνυμο").Fixed = FixedStyle.Left
            GridView1.Columns("Κωδ_Οσωνεπώνυμο").AppearanceCell.BackColor = Color.LightPink
            ' A single editor with two-digit precision is created and registered on GridControl1
            ' so every numeric column below can share it.
            _columnEditor = GridHelper.CreatePrecisionTextEdit(2, 2)
            GridControl1.RepositoryItems.Add(_columnEditor)
            ' Clearing the rules first keeps repeated loads from stacking data bar and color scale
            ' rules.
            GridView1.FormatRules.Clear()

            ' The first three columns never get the numeric editor or formatting, and any column
            ' whose Name starts with MM is highlighted.
            For _columnIndex = 0 To GridView1.Columns.Count - 1
                If GridView1.Columns(_columnIndex).Name.StartsWith("MM") Then
                    GridView1.Columns(_columnIndex).AppearanceCell.BackColor = Color.LemonChiffon
                End If
                If _columnIndex > 2 Then
                    If GridView1.Columns(_columnIndex).Name <> "DKH0" Then
                        GridView1.Columns(_columnIndex).ColumnEdit = _columnEditor
                        ' Drops the first three characters of the column Name, so a column named
                        ' colTotal passes Total, and formats it with 2 decimals.
                        GridHelper.FormatNumericColumnDecimals(GridView1, GridView1.Columns(_columnIndex).Name.Substring(3, GridView1.Columns(_columnIndex).Name.Length - 3), 2)
                        ' Data bar rules are added per column only while MergeCheck is checked.
                        If MergeCheck.Checked = True Then
                            FormLauncher.AddDataBarRule(GridView1, GridView1.Columns(_columnIndex).FieldName)
                        End If
                    Else
                        GridHelper.FormatColumnAsNumber(GridView1, "DKH0", 2)
                    End If
                End If
            Next
            GridView1.Columns("Συνολο Ημερ").AppearanceCell.BackColor = Color.LightSkyBlue
            GridView1.Columns("Συνολο").AppearanceCell.BackColor = Color.LightSkyBlue

            If MergeCheck.Checked = True Then
                ' The DKH0 column gets a three-colour scale rule instead of a data bar, again only
                ' when MergeCheck is checked.
                FormLauncher.Add3ColorScaleRule(GridView1, GridView1.Columns("DKH0").FieldName)
            End If
            GridView1.Columns("DKH0").ToolTip = "Κωδικός Εργαζομένου στην ΕΦΚΑ Αφορά 12ψήφιο από 20 τελευταίους χαρακτήρες Εφόσον ο κωδ ΙΚΑ έχει 20 ψηφία !!!"
        Catch ex As Exception
            GridHelper.ShowTimedAlert("KaniK1a asFaliaS sta8erakISteg plus pineg : " + ex.Message.ToString, 10000)
        Finally
            LoadButton.Enabled = True
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
#End Region

End Class
