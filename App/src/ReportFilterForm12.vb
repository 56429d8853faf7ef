' Turns a date range, an optional page selection, a checked item list and type, model and category
' combos into one query string, then shows the result either as a report preview or in a grid
' form. On load the form checks feature 124, resets the filters, binds and checks every item, and
' shows the layout-path group only when a sentinel and code condition holds. BuildQuery joins the
' clauses, and BuildTypeFilter may raise OperationCanceledException, which both button handlers
' catch and ignore. BrowseButton's Tag and TabIndex carry the page selection state, and
' checkedCount lets AreAllItemsChecked drop the item clause.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI

Public NotInheritable Class ReportFilterForm12

#Region "Variables"

    Dim itemCount As Integer
    ''' <summary>
    ''' Number of entries in SelectedItemsBox's comma-separated EditValue, updated by
    ''' SelectedItemsBox_EditValueChanged and compared with the item count in AreAllItemsChecked.
    ''' </summary>
    Dim checkedCount As Integer

#End Region

    Private Sub ReportFilterForm12_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Try
            ' Feature 124 gates the form; on refusal the message joins the translated text, the
            ' number 124 and AppHelper.AppInfo, and the splash screen is closed before it is
            ' shown.
            If MainMenuHelper.IsFeatureAllowed(124, CallerVerifier.GetString2(-1144247508)) = False Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(124) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            'Resetta filtri
            ResetButton_Click(Nothing, Nothing)

            ' The binding query is kept in the Tag and read back through CStr when binding.
            SelectedItemsBox.Tag = CallerVerifier.GetString2(-1144915733)
            GridHelper.BindCheckedComboBoxToQuery(SelectedItemsBox, CStr(SelectedItemsBox.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144105735))
            ' Starting with every item checked lets checkedCount match the item count, so
            ' BuildQuery adds no item clause until the user unchecks something.
            SelectedItemsBox.CheckAll()

            ' The same condition is tested again in PreviewButton_Click; both operands of And are
            ' evaluated. When it holds, the report layout comes from PathTextBox, whose default is
            ' built from the user name.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = CallerVerifier.GetString2(-1144101506) Then
                PathTextBox.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, CallerVerifier.GetString2(-1144915466))
            Else
                ' Without the condition, the path group is hidden and PreviewButton_Click uses the
                ' built-in GroupedListReport5.
                PathGroup.Visible = False
            End If
        Catch ex As Exception
            'Mostra errore
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs after a rejection or an exception too, so the form is always translated.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Model and category each require a type, and category also requires a model. A rejection
    ''' shows a message and cancels the run. Any other exception returns an empty string, which
    ''' drops the whole type clause.
    ''' </summary>
    Private Function BuildTypeFilter() As String

        Try

            Dim typeValue As String = String.Empty
            Dim modelValue As String = String.Empty
            Dim categoryValue As String = String.Empty
            Dim w As String

            typeValue = GetComboFilterValue(TypeComboBox)
            modelValue = GetComboFilterValue(ModelComboBox)
            categoryValue = GetComboFilterValue(CategoryComboBox)

            ' Example: a model chosen with no type gives a rejection here; a category with no type
            ' is rejected here as well, before the model check below.
            If (modelValue.Length > 0 Or categoryValue.Length > 0) And typeValue.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144791091)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            End If

            If categoryValue.Length > 0 And modelValue.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144791091)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            End If

            ' Reaching the Else branch means all three values are empty, because the checks above
            ' reject a model or category without a type.
            If typeValue.Length > 0 Then
                ' The check box picks one of two suffixes for the clause; the same Checked state
                ' sets the box caption in UpdateCheckCaption.
                w = CallerVerifier.GetString2(-1144148638) & typeValue & IIf(TypeCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
            Else
                Return String.Empty
            End If

            ' Model and category clauses share one connector prefix; with type and model set and
            ' category empty, the result is the type clause followed by the model clause.
            If modelValue.Length > 0 Then
                w += CallerVerifier.GetString2(-1144066343) & modelValue & IIf(ModelCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
            End If
            If categoryValue.Length > 0 Then
                w += CallerVerifier.GetString2(-1144066343) & categoryValue & IIf(CategoryCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
            End If

            Return w

        Catch ex As Exception When Not TypeOf ex Is OperationCanceledException
            Return String.Empty
        End Try

    End Function

    ''' <summary>
    ''' Maps the combo's displayed text to a filter fragment. Each case is translated at run time,
    ''' so a match needs the shown text to equal the translation in the current language.
    ''' </summary>
    Private Function GetComboFilterValue(combo As ComboBoxEdit) As String
        Dim obj As Object = combo.EditValue

        Select Case obj
            ' Same key that ResetButton_Click uses for the default type value.
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144246832))
                Return CallerVerifier.GetString2(-1144295961)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144246835))
                Return CallerVerifier.GetString2(-1144791252)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144099950))
                ' The only case that appends a run-time value, MainMenuHelper.EditionName.
                Return CallerVerifier.GetString2(-1144791243) & MainMenuHelper.EditionName
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144242360))
                Return CallerVerifier.GetString2(-1144791294)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144231946))
                Return CallerVerifier.GetString2(-1144840938)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144232054))
                Return CallerVerifier.GetString2(-1144840483)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144232116))
                Return CallerVerifier.GetString2(-1144840522)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144232501))
                Return CallerVerifier.GetString2(-1144807188)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144256242))
                Return CallerVerifier.GetString2(-1144807184)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144232531))
                Return CallerVerifier.GetString2(-1144807201)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144233512))
                Return CallerVerifier.GetString2(-1144807252)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144232838))
                Return CallerVerifier.GetString2(-1144232832)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144794027))
                Return CallerVerifier.GetString2(-1144232636)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144794100))
                Return CallerVerifier.GetString2(-1144232732)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144793613))
                Return CallerVerifier.GetString2(-1144232568)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144793668))
                Return CallerVerifier.GetString2(-1144232197)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144793747))
                Return CallerVerifier.GetString2(-1144232649)
        End Select

        ' Text that matches no case gives an empty string, which BuildTypeFilter treats as not
        ' selected.
        Return String.Empty

    End Function

    ''' <summary>
    ''' Joins the date range clause, quoted from the two date editors' text, with a page clause when
    ''' BrowseButton.TabIndex is not 0, an item clause built from the comma-separated checked values
    ''' when not all are checked, and the type filter. BuildTypeFilter is evaluated last and can
    ''' throw, so callers must handle OperationCanceledException.
    ''' </summary>
    Private Function BuildQuery() As String
        Return CallerVerifier.GetString2(-1144915499) & AppHelper.FormatQuotedDate(Me.FromDateEdit.Text) & CallerVerifier.GetString2(-1144975912) & AppHelper.FormatQuotedDate(Me.ToDateEdit.Text) & CallerVerifier.GetString2(-1144219520) &
            IIf(Me.BrowseButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1144966897) & Me.BrowseButton.Tag & CallerVerifier.GetString2(-1144155616)) &
            IIf(AreAllItemsChecked(), String.Empty, CallerVerifier.GetString2(-1144963513) & Me.SelectedItemsBox.EditValue & CallerVerifier.GetString2(-1144051193)) &
            BuildTypeFilter()
    End Function

    ''' <summary>
    ''' The three check boxes share UpdateCheckCaption, so their captions always follow their
    ''' Checked state.
    ''' </summary>
    Private Sub TypeCheck_CheckedChanged(sender As Object, e As EventArgs) Handles TypeCheck.CheckedChanged
        UpdateCheckCaption(TypeCheck)
    End Sub

    Private Sub ModelCheck_CheckedChanged(sender As Object, e As EventArgs) Handles ModelCheck.CheckedChanged
        UpdateCheckCaption(ModelCheck)
    End Sub

    Private Sub CategoryCheck_CheckedChanged(sender As Object, e As EventArgs) Handles CategoryCheck.CheckedChanged
        UpdateCheckCaption(CategoryCheck)
    End Sub

    Private Sub UpdateCheckCaption(check As CheckEdit)
        If check.Checked Then
            check.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144129565))
        Else
            check.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144129548))
        End If
    End Sub

    ''' <summary>
    ''' BrowseButton itself is passed to the modal selector; this form later reads its Tag and
    ''' TabIndex in BuildQuery and the button guards.
    ''' </summary>
    Private Sub ShowReports(sender As System.Object, e As System.EventArgs) Handles BrowseButton.Click

        Dim report As New PageSelectorForm(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True,
                                                   True, BrowseButton, CallerVerifier.GetString2(-1144147420))
        ' The selector is made an owned form of this one before it is shown modally.
        AddOwnedForm(report)
        report.ShowDialog()

    End Sub

    Private Sub PreviewButton_Click(sender As System.Object, e As System.EventArgs) Handles PreviewButton.Click

        Try

            Me.Cursor = Cursors.WaitCursor
            ' TabIndex 1 with an empty Tag means a page selection is expected but none was made;
            ' the warning ends the run, and Finally still restores the cursor.
            If Me.BrowseButton.Tag.ToString.Length = 0 And Me.BrowseButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144788837)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            Dim dataTable As New DataTable

            dataTable = DataAccess2.FillDataTable(BuildQuery(), CallerVerifier.GetString2(-1144192324))

            Dim ds As New DataSet
            ' A copy is added, so the table returned by FillDataTable stays outside this DataSet.
            ds.Tables.Add(dataTable.Copy())

            ' Same condition as in the Load handler; if LoadReportLayout returns Nothing, no
            ' preview is shown.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = CallerVerifier.GetString2(-1144101506) Then
                Dim report As XtraReport = GridHelper.LoadReportLayout(PathTextBox.Text, False)
                If report IsNot Nothing Then
                    report.DataSource = ds
                    report.DataMember = ds.Tables(0).TableName
                    TranslationModule.TranslateReport(report)
                    DevExpress.XtraReports.UI.XtraReportPreviewExtensions.ShowPreview(report)
                End If
            Else
                ' Otherwise the built-in report is bound to the same single table.
                Dim report As New GroupedListReport5
                report.DataSource = ds
                report.DataMember = ds.Tables(0).TableName
                TranslationModule.TranslateReport(report)
                DevExpress.XtraReports.UI.XtraReportPreviewExtensions.ShowPreview(report)
            End If

        Catch ex As OperationCanceledException
        Catch ex As Exception
            'Mostra errore
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try

    End Sub

    Private Sub ViewerButton_Click(sender As System.Object, e As System.EventArgs) Handles ViewerButton.Click

        Try

            Me.Cursor = Cursors.WaitCursor
            ' Same guard as in PreviewButton_Click, shown through MsgBox instead.
            If Me.BrowseButton.Tag.ToString.Length = 0 And Me.BrowseButton.TabIndex = 1 Then
                MsgBox(TranslationModule.Translate(CallerVerifier.GetString2(-1144788837)), MsgBoxStyle.Critical, CallerVerifier.GetString2(-1144101147))
                Exit Sub
            End If

            ' The query is kept in the shared DataAccess.ControlTypeName, which ResetButton_Click
            ' also overwrites, then passed to GridForm8.
            DataAccess.ControlTypeName = BuildQuery()

            ' A one-entry list using the same key passed when binding SelectedItemsBox in the Load
            ' handler.
            Dim xtrc As List(Of String) = New List(Of String)()
            xtrc.Add(CallerVerifier.GetString2(-1144101327))

            ' A new GridForm8 is created only when ActivateOwnedForm returns False; it is shown
            ' modelessly, unlike the preview selector.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144029664)) Then
                Dim f = New GridForm8(DataAccess.ControlTypeName, TranslationModule.Translate(CallerVerifier.GetString2(-1144788498)), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, xtrc, Nothing, Nothing)
                AddOwnedForm(f)
                f.Show()
            End If

        Catch ex As OperationCanceledException
        Catch ex As Exception
            'Mostra errore
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try

    End Sub

    Private Sub BrowsePathButton_Click(sender As System.Object, e As System.EventArgs) Handles BrowsePathButton.Click
        ' The current path is passed as the starting value, and the returned value replaces it.
        Me.PathTextBox.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144148186), Me.PathTextBox.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub

    ''' <summary>
    ''' Restores the defaults: dates from two scalar queries, the default type, and an empty Tag
    ''' with TabIndex 0, which makes BuildQuery omit the page clause.
    ''' </summary>
    Private Sub ResetButton_Click(sender As System.Object, e As System.EventArgs) Handles ResetButton.Click

        Me.FromDateEdit.EditValue = DataAccess2.ExecuteScalarObject(CallerVerifier.GetString2(-1144788535))
        Me.ToDateEdit.EditValue = DataAccess2.ExecuteScalarObject(CallerVerifier.GetString2(-1144788551))
        Me.TypeComboBox.EditValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144246832))
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144841593)
        ' The caption uses the same format string as SelectedCountLabel, filled with the scalar
        ' count from the query stored just above.
        Me.BrowseButton.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144147420)), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))
        Me.BrowseButton.Tag = String.Empty
        Me.BrowseButton.TabIndex = 0

    End Sub

    ''' <summary>
    ''' Counts checked entries by splitting the edit value on commas; for example "A, B, C" gives 3,
    ''' and an empty value gives 0.
    ''' </summary>
    Private Sub SelectedItemsBox_EditValueChanged(sender As Object, e As EventArgs) Handles SelectedItemsBox.EditValueChanged
        Try

            Dim selectedCount As Integer
            If Me.SelectedItemsBox.EditValue = String.Empty Then
                selectedCount = 0
            Else
                selectedCount = Me.SelectedItemsBox.EditValue.ToString.Split(","c).Length
            End If
            checkedCount = selectedCount
            Me.SelectedCountLabel.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144152407)), selectedCount)
            ' Errors from the count or the refresh are swallowed, leaving checkedCount at its last
            ' value.
            Me.SelectedItemsBox.RefreshEditValue()
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' With 5 items and 5 checked it returns True and BuildQuery leaves out the item clause; with 4
    ''' checked the clause is added.
    ''' </summary>
    Private Function AreAllItemsChecked() As Boolean

        If Me.SelectedItemsBox.Properties.Items.Count = checkedCount Then
            Return True
        Else
            Return False
        End If

    End Function

End Class
