' Builds a data query from the user's filter choices and shows the result either as a report
' preview or in a grid window. The choices are the fields checked in FieldSelector, an optional
' condition held in ConditionButton's Tag, two range bounds in the mask edits, an optional date
' filter and up to two sort keys. BuildSelectQuery and BuildOrderBy turn these into one string
' that both buttons use. InitializeFilters runs on load and on reload, and must run before either
' button, because it fills ConditionButton's Tag and TabIndex, which the guards and the query
' read.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class ReportSelectionForm
    Inherits XtraForm
    Private formArgument As String
    Private storedValue As Integer
    ''' <summary>
    ''' Number of comma-separated entries last seen in FieldSelector's value;
    ''' FieldSelector_EditValueChanged writes it and AllItemsChecked compares it with the item
    ''' count.
    ''' </summary>
    Private checkedCount As Integer

    ''' <summary>
    ''' InitializeComponent has to run before anything else touches the designer controls; the
    ''' argument defaults to an empty string.
    ''' </summary>
    Public Sub New(Optional argument As String = "")
        InitializeComponent()
        formArgument = argument
    End Sub

    ''' <summary>
    ''' The Finally block translates the form's captions even when the check or the filter setup
    ''' throws, so the user sees translated text in every case.
    ''' </summary>
    Private Sub ReportSelectionForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' VB's And does not short-circuit, so CodeChars(7) is read even when SentinelValue is
            ' not 784512.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = CallerVerifier.GetString2(-1144101506) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144101514)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            InitializeFilters()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Also called by ReloadButton, so each call requeries the data and overwrites any filter
    ''' values the user has changed.
    ''' </summary>
    Private Sub InitializeFilters()
        ' Any failure stops the remaining steps and shows a message, leaving later editors at their
        ' designer values.
        Try
            ' This text uses the same key as the second Case in GetSortColumn, so by default the
            ' first sort key resolves to a column; the empty FilterCombo gives no second key.
            FirstCombo.EditValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144246832))
            FilterCombo.EditValue = String.Empty

            ' The Tag stores the query that the binding call reads back; CheckAll then starts the
            ' form with every field selected.
            FieldSelector.Tag = CallerVerifier.GetString2(-1144967242) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144967373)
            GridHelper.BindCheckedComboBoxToQuery(FieldSelector, CStr(FieldSelector.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144149968))
            FieldSelector.CheckAll()

            ' DataAccess.ControlTypeName is shared and reused here as scratch: first it feeds
            ' ConcatenateColumn to fill the Tag, then it holds the query whose scalar result goes
            ' into the button text. PreviewButton_Click overwrites it later.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144959562)
            ConditionButton.Tag = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144959643)
            ConditionButton.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144147420)), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))
            ' TabIndex acts as a flag: 0 means the condition is off and BuildSelectQuery leaves
            ' out the Tag clause. The click handlers refuse to run when TabIndex is 1 and the Tag
            ' is empty.
            ConditionButton.TabIndex = 0

            ' Both bounds come back as decimals; BuildSelectQuery passes them through CStr and
            ' NormalizeDecimalPoint before putting them into the query.
            EndMaskEdit.EditValue = DataAccess2.ExecuteScalarDecimal(EndValueQuery())
            StartMaskEdit.EditValue = DataAccess2.ExecuteScalarDecimal(StartValueQuery())
            ' This is the same test that SimpleButton1_Click uses to choose a custom layout file
            ' over ListingReport10. When it fails, the layout path controls are hidden.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = CallerVerifier.GetString2(-1144101506) Then
                SearchTextEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, CallerVerifier.GetString2(-1144965636))
            Else
                BottomGroup.Visible = False
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SimpleButton1.Click
        Try
            ' Feature 129 is refused here: the splash screen is closed and an error naming the
            ' feature number and AppInfo is shown before the form closes.
            If Not MainMenuHelper.IsFeatureAllowed(129, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 129 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            Me.Cursor = Cursors.WaitCursor
            ' A condition that was switched on but left empty stops the run; Exit Sub inside Try
            ' still reaches Finally, so the cursor is restored.
            If ConditionButton.Tag.ToString.Length = 0 And ConditionButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144010352)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' Table 0 holds the query result and becomes the DataMember; table 1 holds the
            ' settings summary. The tables are copied because a DataTable can belong to only one
            ' DataSet.
            Dim queryTable As New DataTable
            queryTable = DataAccess2.FillDataTable(BuildSelectQuery(), CallerVerifier.GetString2(-1144192324))
            Dim dsR As New DataSet
            dsR.Tables.Add(queryTable.Copy)
            dsR.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), CallerVerifier.GetString2(-1144106252)).Copy)

            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = CallerVerifier.GetString2(-1144101506) Then
                ' The layout comes from the path in SearchTextEdit; if LoadReportLayout returns
                ' Nothing, no preview and no message appear.
                Dim customReport As XtraReport = GridHelper.LoadReportLayout(SearchTextEdit.Text, False)

                If customReport IsNot Nothing Then
                    customReport.DataSource = dsR
                    customReport.DataMember = dsR.Tables(0).TableName
                    TranslationModule.TranslateReport(customReport)
                    customReport.ShowPreview()
                End If
            Else
                Dim listingReport As New ListingReport10
                listingReport.DataSource = dsR
                listingReport.DataMember = dsR.Tables(0).TableName
                TranslationModule.TranslateReport(listingReport)
                listingReport.ShowPreview()
            End If
        Catch ex As OperationCanceledException
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Pieces are joined in this order: leading fragment, checked field values, the condition
    ''' clause when TabIndex is not 0, end bound, start bound, date filter, sort clause. The two
    ''' branches differ only in the leading fragment, which DataAccess.IsDirty selects. With
    ''' CheckEdit5 checked, dateFilter stays empty and no date clause is added.
    ''' </summary>
    Private Function BuildSelectQuery() As String

        Dim dateFilter As String = String.Empty
        If CheckEdit5.Checked = False Then
            dateFilter = CallerVerifier.GetString2(-1144966915)
        End If
        If DataAccess.IsDirty Then
            Return CallerVerifier.GetString2(-1144966953) & FieldSelector.EditValue & CallerVerifier.GetString2(-1144219520) & IIf(ConditionButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1144966897) & ConditionButton.Tag & CallerVerifier.GetString2(-1144051193)) &
            CallerVerifier.GetString2(-1144461672) & CallerVerifier.GetString2(-1144966422) & AppHelper.NormalizeDecimalPoint(CStr(EndMaskEdit.EditValue)) & CallerVerifier.GetString2(-1144966453) & AppHelper.NormalizeDecimalPoint(CStr(StartMaskEdit.EditValue)) & CallerVerifier.GetString2(-1144155616) & dateFilter & BuildOrderBy()
        Else
            Return CallerVerifier.GetString2(-1144966488) & FieldSelector.EditValue & CallerVerifier.GetString2(-1144219520) & IIf(ConditionButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1144966897) & ConditionButton.Tag & CallerVerifier.GetString2(-1144051193)) &
             CallerVerifier.GetString2(-1144461672) & CallerVerifier.GetString2(-1144966422) & AppHelper.NormalizeDecimalPoint(CStr(EndMaskEdit.EditValue)) & CallerVerifier.GetString2(-1144966453) & AppHelper.NormalizeDecimalPoint(CStr(StartMaskEdit.EditValue)) & CallerVerifier.GetString2(-1144155616) & dateFilter & BuildOrderBy()
        End If

    End Function

    Private Function StartValueQuery() As String
        Return CallerVerifier.GetString2(-1144966399)
    End Function

    Private Function EndValueQuery() As String
        Return CallerVerifier.GetString2(-1144965903)
    End Function

    ''' <summary>
    ''' If the first key is set and the second is empty, one key is returned with FirstCheckBox
    ''' choosing its suffix. If both are set, the second key and SecondCheckBox's suffix follow the
    ''' separator fragment. If neither is set, the result is empty. Other errors are swallowed and
    ''' give an empty string, but the filter lets cancellation reach the click handlers.
    ''' </summary>
    Private Function BuildOrderBy() As String
        Try
            Dim oOrderBy As String = String.Empty
            Dim orderByPriceType As String = String.Empty
            oOrderBy = GetSortColumn(FirstCombo)
            orderByPriceType = GetSortColumn(FilterCombo)
            ' A second sort key without a first is refused: the user sees an error and the run is
            ' cancelled.
            If orderByPriceType.Length > 0 And oOrderBy.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144791091)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            End If
            Dim sOrderBy As String
            If oOrderBy.Length > 0 Then
                sOrderBy = CallerVerifier.GetString2(-1144148638) & oOrderBy & IIf(FirstCheckBox.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
            Else
                Return String.Empty
            End If

            If orderByPriceType.Length > 0 Then
                sOrderBy += CallerVerifier.GetString2(-1144066343) & orderByPriceType & IIf(SecondCheckBox.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
            End If
            Return sOrderBy
        Catch ex As Exception When Not TypeOf ex Is OperationCanceledException
        End Try
        Return String.Empty

    End Function

    ''' <summary>
    ''' Maps the combo's translated text to a column fragment; any other text, including empty,
    ''' gives an empty string. Both IsDirty states use the same two mappings.
    ''' </summary>
    Private Function GetSortColumn(ByVal combo As ComboBoxEdit) As String
        If DataAccess.IsDirty Then

            Select Case combo.EditValue
                Case TranslationModule.Translate(CallerVerifier.GetString2(-1144246835))
                    Return CallerVerifier.GetString2(-1144791252)
                Case TranslationModule.Translate(CallerVerifier.GetString2(-1144246832))
                    Return CallerVerifier.GetString2(-1144295961)
                Case Else
                    Return String.Empty
            End Select

        Else
            Select Case combo.EditValue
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
    ''' The query is stored in the shared DataAccess.ControlTypeName and passed to GridForm8. When
    ''' ActivateOwnedForm returns True, no new grid window is created.
    ''' </summary>
    Private Sub PreviewButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PreviewButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            If ConditionButton.Tag.ToString.Length = 0 And ConditionButton.TabIndex = 1 Then
                MsgBox(TranslationModule.Translate(CallerVerifier.GetString2(-1144010352)), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, CallerVerifier.GetString2(-1144101147))
                Exit Sub
            End If
            DataAccess.ControlTypeName = BuildSelectQuery()
            Dim temp_list As List(Of String) = New List(Of String)
            temp_list.Add(CallerVerifier.GetString2(-1144101327))
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144029664)) Then
                Dim gridForm As New GridForm8(DataAccess.ControlTypeName, TranslationModule.Translate(CallerVerifier.GetString2(-1144965983)), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, temp_list, Nothing, Nothing)
                Me.AddOwnedForm(gridForm)
                gridForm.Show()
            End If
        Catch ex As OperationCanceledException
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try

    End Sub

    ''' <summary>
    ''' The state of this box picks the suffix for the first sort key in BuildOrderBy;
    ''' SecondCheckBox does the same for the second key.
    ''' </summary>
    Private Sub FirstCheckBox_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles FirstCheckBox.EditValueChanged
        AppHelper.UpdateCheckLabel(FirstCheckBox)
    End Sub

    Private Sub SecondCheckBox_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SecondCheckBox.EditValueChanged
        AppHelper.UpdateCheckLabel(SecondCheckBox)
    End Sub

    ''' <summary>
    ''' Reloading also resets ConditionButton to TabIndex 0 and rebuilds its Tag and text.
    ''' </summary>
    Private Sub ReloadButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ReloadButton.Click
        InitializeFilters()
    End Sub

    ''' <summary>
    ''' The dialog receives ConditionButton itself. The owner link is removed and the dialog is
    ''' disposed explicitly, because a form shown with ShowDialog is not disposed when it closes.
    ''' </summary>
    Private Sub ConditionButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ConditionButton.Click
        Dim selRep As New PageSelectorForm(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, ConditionButton, TranslationModule.Translate(CallerVerifier.GetString2(-1144147420)))
        AddOwnedForm(selRep)
        selRep.ShowDialog()
        RemoveOwnedForm(selRep)
        selRep.Dispose()
    End Sub

    ''' <summary>
    ''' The chosen file path replaces SearchTextEdit's text, which SimpleButton1_Click uses as the
    ''' layout path.
    ''' </summary>
    Private Sub BrowseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BrowseButton.Click
        SearchTextEdit.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144148186), SearchTextEdit.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub

    ''' <summary>
    ''' Counts entries by splitting on commas: "A,B,C" gives 3 and an empty value gives 0. Any error
    ''' is ignored, so the label may keep its old count.
    ''' </summary>
    Private Sub FieldSelector_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles FieldSelector.EditValueChanged
        Try

            Dim count As Integer
            If FieldSelector.EditValue = String.Empty Then
                count = 0
            Else
                count = FieldSelector.EditValue.ToString.Split(New Char() {","c}).Length
            End If
            checkedCount = count
            CountLabel.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144022869)) & CallerVerifier.GetString2(-1144066716) & count.ToString & CallerVerifier.GetString2(-1144100262)

            FieldSelector.RefreshEditValue()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' With 5 items and checkedCount 5 this returns True; any other count returns False.
    ''' </summary>
    Private Function AllItemsChecked() As Boolean
        If FieldSelector.Properties.Items.Count = checkedCount Then
            Return True
        Else
            Return False
        End If
    End Function

End Class
