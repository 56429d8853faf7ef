' Sets up and launches a sales report filtered by document date range, selected brands, a category
' selection and an optional margin limit. The Load handler fills the two date editors from
' caller-supplied editors or from query-derived defaults, binds both checked combos and primes the
' margin button. Print and Preview validate the same inputs and pass the text built by stringa()
' on as the query argument, either to a report or to a grid window. Every DataAccess2 call reads
' its query key from the shared DataAccess.ControlTypeName, so each call must come right after
' that property is assigned.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public Class ReportFilterForm19

    ''' <summary>
    ''' Comma-separated brand list supplied by the caller; when it is non-empty, Load checks these
    ''' brands instead of all of them.
    ''' </summary>
    Private dataAreaOk As String
    ''' <summary>
    ''' Optional editors whose values are copied into the date fields at Load; they are read only
    ''' there, so Reset falls back to the query defaults.
    ''' </summary>
    Private dataAreaDalOk As DateEdit
    Private dataAreaAlOk As DateEdit
    ''' <summary>
    ''' Brand count from the last SelectedItemsCombo change, kept so manca() can tell whether every
    ''' brand is checked.
    ''' </summary>
    Private CheckedCountC As Integer
    Private initializedCategories As New List(Of String)

#Region "Private Functions"

    ''' <summary>
    ''' With the default arguments, the form opens with every brand checked and both dates taken
    ''' from the query defaults.
    ''' </summary>
    Public Sub New(Optional selectedItems As String = "", Optional fromDateSource As DateEdit = Nothing, Optional toDateSource As DateEdit = Nothing)
        InitializeComponent()
        dataAreaOk = selectedItems
        dataAreaDalOk = fromDateSource
        dataAreaAlOk = toDateSource
    End Sub

#End Region

#Region "Events"

    ''' <summary>
    ''' Sets the end date to the later of a fixed floor date and the scalar query result, and shades
    ''' the editor to show which one won.
    ''' </summary>
    Public Sub ApplyDefaultToDate()

        Try
            Dim dataOut As Object = CDate("2000-08-30")
            ' The key has to be assigned before the call because ExecuteScalarObject is given the
            ' shared property's value.
            DataAccess.ControlTypeName = "HHH"
            Dim resultObject3 As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            ' A DBNull result keeps the floor date; otherwise the late-bound comparison keeps the
            ' later value, so a result of 2024-01-15 replaces it.
            If Not resultObject3 Is DBNull.Value Then
                If resultObject3 > dataOut Then
                    dataOut = resultObject3
                End If
            End If
            ' AliceBlue means the floor date stayed in place, Azure means a query date was used;
            ' any exception leaves the editor untouched.
            If dataOut = CDate("2000-08-30") Then
                Me.ToDateEdit.BackColor = Color.AliceBlue
            Else : Me.ToDateEdit.BackColor = Color.Azure
            End If
            Me.ToDateEdit.EditValue = dataOut
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Mirror of ApplyDefaultToDate: starts from a fixed ceiling date and keeps the earlier of it
    ''' and the query result.
    ''' </summary>
    Public Sub ApplyDefaultFromDate()

        Try
            Dim dataOut As Object = CDate("2023-09-30")
            DataAccess.ControlTypeName = "III"
            Dim resultObject3 As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            ' A result of 2021-03-01 is earlier than the ceiling and so becomes the start date,
            ' and the editor turns Azure; DBNull keeps the ceiling and the editor turns AliceBlue.
            If Not resultObject3 Is DBNull.Value Then
                If resultObject3 < dataOut Then
                    dataOut = resultObject3
                End If
            End If
            If Not resultObject3 Is DBNull.Value Then
                If resultObject3 < dataOut Then
                    dataOut = resultObject3
                End If
            End If
            If dataOut = CDate("2023-09-30") Then
                Me.FromDateEdit.BackColor = Color.AliceBlue
            Else : Me.FromDateEdit.BackColor = Color.Azure
            End If
            Me.FromDateEdit.EditValue = dataOut
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Fills every filter control; all errors go to a timed alert, and the Finally block translates
    ''' the form even when a step fails.
    ''' </summary>
    Private Sub ReportFilterForm19_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' Licence gate for feature 122: when it fails, the splash screen is closed, a message
            ' is shown and the form is asked to close.
            If Not MainMenuHelper.IsFeatureAllowed(122, MainMenuHelper.licenza_operat) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("La pagina selezionata non e' abilitata per la licenza scelta -->   ") & CStr(122) & " !  Rivolgersi a kmesys oppure cambiare licenza ->   " & AppHelper.AppInfo, TranslationModule.Translate("Attenzione!!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Values from caller-supplied editors take priority; the query defaults are used only
            ' when no editor was passed.
            If dataAreaDalOk Is Nothing Then : ApplyDefaultFromDate()
            Else : FromDateEdit.EditValue = dataAreaDalOk.EditValue : End If
            If dataAreaAlOk Is Nothing Then : ApplyDefaultToDate()
            Else : ToDateEdit.EditValue = dataAreaAlOk.EditValue : End If

            '---------------------------------------------------------------------------------------------------------------------------------------------
            TemplateCombo.Tag = "Filtro Articoli"
            ' The combo's Tag, set just above, is the query key used to fill its items, so the Tag
            ' must be assigned first.
            GridHelper.BindCheckedComboBoxToQuery(TemplateCombo, CStr(TemplateCombo.Tag), "Filtro ad Articoli selezionati", "Filtro")
            DataAccess.ControlTypeName = "LLL"
            ' Pre-checks the items returned by the concatenation query, then refreshes the combo
            ' so it shows them.
            TemplateCombo.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, "01", False) : TemplateCombo.RefreshEditValue()
            '---------------------------------------------------------------------------------------------------------------------------------------------
            SelectedItemsCombo.Tag = "Filtro Marchi"
            GridHelper.BindCheckedComboBoxToQuery(SelectedItemsCombo, CStr(SelectedItemsCombo.Tag), "Tutti gli ordine/date esportazione marchi selezionati", "Seleziona marchi da esportare")
            ' Applying the caller's list or checking all items changes EditValue, which fires
            ' SelectedItemsCombo_EditValueChanged and sets CheckedCountC.
            If dataAreaOk.Length > 0 Then
                SelectedItemsCombo.EditValue = dataAreaOk
            Else : SelectedItemsCombo.CheckAll()
            End If
            '---------------------------------------------------------------------------------------------------------------------------------------------
            DataAccess.ControlTypeName = "N39" : SelectFilterButton.Text = String.Format("Selezionati {0}/{1}", TranslationModule.Translate("Margine (%)"), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)) : SelectFilterButton.Tag = String.Empty : SelectFilterButton.TabIndex = 0
            '---------------------------------------------------------------------------------------------------------------------------------------------
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "kmedemo" Then
                ' The custom-layout group is shown only when both conditions hold; its path is
                ' prefilled from the user name, and PrintButton_Click checks the same conditions
                ' to decide which report to build.
                TextValueEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "NOCAT")
            Else : ActionGroup.Visible = False
            End If

        Catch ex As Exception
            ' Shown for ten seconds; steps after the failing one are skipped.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the brand and margin selections, runs the data query with the stringa() text and
    ''' previews the result in a report.
    ''' </summary>
    Private Sub PrintButton_Click(sender As Object, e As EventArgs) Handles PrintButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            ' An empty brand selection stops the run; Exit Sub inside Try still goes through
            ' Finally, so the cursor is restored.
            If SelectedItemsCombo.EditValue.ToString.Length = 0 Then XtraMessageBox.Show(TranslationModule.Translate("Non hai selezionato nessun marchio!!!" & vbCrLf & "OPERAZIONE ANNULLATA"), TranslationModule.Translate("Attenzione!!"), MessageBoxButtons.OK, MessageBoxIcon.Warning) : Exit Sub
            ' TabIndex 1 marks a margin limit as requested, so an empty Tag in that mode means no
            ' margin has been chosen yet.
            If SelectFilterButton.Tag.Length = 0 And SelectFilterButton.TabIndex = 1 Then XtraMessageBox.Show(TranslationModule.Translate("Non hai selezionato nessun margine!!!" & vbCrLf & "OPERAZIONE ANNULLATA"), TranslationModule.Translate("Attenzione!!"), MessageBoxButtons.OK, MessageBoxIcon.Warning) : Exit Sub

            Dim dt As New DataTable : dt = DataAccess2.FillDataTable(stringa(), DataAccess2.MarginTableName)
            ' The table is copied into a new DataSet so the report binds to a DataSet and can name
            ' the member by the table's name.
            Dim ds As New DataSet : ds.Tables.Add(dt.Copy)

            ' With the custom layout, a layout file that fails to load (Nothing) ends the run with
            ' no preview.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "kmedemo" Then
                Dim wdoc As XtraReport = GridHelper.LoadReportLayout(TextValueEdit.Text, False)
                If wdoc IsNot Nothing Then
                    wdoc.Parameters("Da").Value = FromDateEdit.EditValue
                    wdoc.Parameters("A").Value = ToDateEdit.EditValue
                    wdoc.DataSource = ds : wdoc.DataMember = ds.Tables(0).TableName
                    TranslationModule.TranslateReport(wdoc) : wdoc.ShowPreview()
                End If
            Else : Dim rep As New GroupedSalesReport2
                ' Both report types receive the dates through parameters named "Da" and "A", so
                ' any layout used must declare them.
                rep.Parameters("Da").Value = FromDateEdit.EditValue
                rep.Parameters("A").Value = ToDateEdit.EditValue
                rep.DataSource = ds : rep.DataMember = ds.Tables(0).TableName
                TranslationModule.TranslateReport(rep) : rep.ShowPreview()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Attenzione!!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs on every exit path, including the early validation exits.
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Builds the filter text passed as the query argument to FillDataTable and GridForm8; both
    ''' branches produce the same string.
    ''' </summary>
    Private Function stringa() As String
        If DataAccess.IsDirty Then
            ' When manca() is True (for example 5 items and 5 checked), the brand list is left
            ' out; with 3 of 5 checked, the comma list is written. TabIndex 0 writes the
            ' all-margins text, while any other value writes the Tag as the limit.
            Return "****************************** Applicazione filtri ******************************" & vbCrLf & vbCrLf & "Data Doc Da ---> " & AppHelper.FormatQuotedDate(FromDateEdit.Text) & "     Data Doc A ---> " & AppHelper.FormatQuotedDate(ToDateEdit.Text) & vbCrLf & vbCrLf & "Marchi selezionati ---> " & IIf(manca(), String.Empty, String.Empty & SelectedItemsCombo.EditValue & vbCrLf & vbCrLf) & "Categoria ---> " & TemplateCombo.EditValue & vbCrLf & vbCrLf & IIf(SelectFilterButton.TabIndex = 0, "Tutte le marginalita'", "Margine limite : " & SelectFilterButton.Tag & vbCrLf & vbCrLf) & vbCrLf & vbCrLf & "**********************************************************************************"
        Else : Return "****************************** Applicazione filtri ******************************" & vbCrLf & vbCrLf & "Data Doc Da ---> " & AppHelper.FormatQuotedDate(FromDateEdit.Text) & "     Data Doc A ---> " & AppHelper.FormatQuotedDate(ToDateEdit.Text) & vbCrLf & vbCrLf & "Marchi selezionati ---> " & IIf(manca(), String.Empty, String.Empty & SelectedItemsCombo.EditValue & vbCrLf & vbCrLf) & "Categoria ---> " & TemplateCombo.EditValue & vbCrLf & vbCrLf & IIf(SelectFilterButton.TabIndex = 0, "Tutte le marginalita'", "Margine limite : " & SelectFilterButton.Tag & vbCrLf & vbCrLf) & vbCrLf & vbCrLf & "**********************************************************************************"
        End If
    End Function

    ''' <summary>
    ''' Keeps the brand counter label and CheckedCountC in step with the checked items.
    ''' </summary>
    Private Sub SelectedItemsCombo_EditValueChanged(sender As Object, e As EventArgs) Handles SelectedItemsCombo.EditValueChanged
        Try
            Dim CheckedCount As Integer
            ' The late-bound comparison treats a Nothing EditValue as equal to String.Empty, so
            ' both count as zero; "A,B,C" splits into 3.
            If Me.SelectedItemsCombo.EditValue = String.Empty Then CheckedCount = 0 Else CheckedCount = SelectedItemsCombo.EditValue.ToString.Split(","c).Length
            CheckedCountC = CheckedCount
            SelectedCountLabel.Text = String.Format("Selezionati {0}/{1}", TranslationModule.Translate("Marchi"), CheckedCount)
            SelectedItemsCombo.RefreshEditValue()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' True only when the number of checked brands equals the number of items, that is, when every
    ''' brand is selected.
    ''' </summary>
    Private Function manca() As Boolean
        If SelectedItemsCombo.Properties.Items.Count = CheckedCountC Then Return True Else Return False
    End Function

    ''' <summary>
    ''' Uses the same checks as Print, but shows the filtered rows in a grid window owned by this
    ''' form.
    ''' </summary>
    Private Sub PreviewButton_Click(sender As Object, e As EventArgs) Handles PreviewButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            If SelectedItemsCombo.EditValue.ToString.Length = 0 Then XtraMessageBox.Show(TranslationModule.Translate("Non hai selezionato nessun marchio!!!" & vbCrLf & "OPERAZIONE ANNULLATA"), TranslationModule.Translate("Attenzione!!"), MessageBoxButtons.OK, MessageBoxIcon.Warning) : Exit Sub
            If SelectFilterButton.Tag.Length = 0 And SelectFilterButton.TabIndex = 1 Then XtraMessageBox.Show(TranslationModule.Translate("Non hai selezionato nessun margine!!!" & vbCrLf & "OPERAZIONE ANNULLATA"), TranslationModule.Translate("Attenzione!!"), MessageBoxButtons.OK, MessageBoxIcon.Warning) : Exit Sub

            ' Parallel label lists for GridForm8: riepA and riepB each have nine entries, padded
            ' with empty strings, and riepC has three.
            Dim riepA As New List(Of String)
            Dim riepB As New List(Of String)
            Dim riepC As New List(Of String)

            riepA.Add("Data Doc da") : riepB.Add("Marchi")
            riepA.Add("Data Doc a") : riepB.Add(String.Empty)
            riepA.Add("Codice") : riepB.Add(String.Empty)
            riepA.Add("Filtro") : riepB.Add(String.Empty)
            riepA.Add(String.Empty) : riepB.Add(String.Empty)
            riepA.Add(String.Empty) : riepB.Add(String.Empty)
            riepA.Add(String.Empty) : riepB.Add(String.Empty)
            riepA.Add(String.Empty) : riepB.Add(String.Empty)
            riepA.Add(String.Empty) : riepB.Add(String.Empty)

            riepC.Add("Tutti gli ordine/date esportazione marchi selezionati")
            riepC.Add("Seleziona marchi da esportare") : riepC.Add("Filtro")
            ' A new grid is created only when ActivateOwnedForm returns False.
            If Not FormLauncher.ActivateOwnedForm(Me, "SimpleButton1") Then
                ' The filter text goes through the shared property and is then passed to the grid
                ' as its query text.
                DataAccess.ControlTypeName = stringa()
                Dim tab As New GridForm8(DataAccess.ControlTypeName, TranslationModule.Translate("Tracciato FbK e GdO"), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, riepA, riepB, riepC, Nothing, Nothing)
                Me.AddOwnedForm(tab)
                tab.Show()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Attenzione!!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Brings back the query defaults for dates, category and margin and re-checks every brand;
    ''' values passed to the constructor are not applied again.
    ''' </summary>
    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles ResetButton.Click
        Try
            ApplyDefaultFromDate()
            ApplyDefaultToDate()
            ' Same key and sequence as in Load, so the category pre-selection after Reset matches
            ' the one at first open.
            DataAccess.ControlTypeName = "LLL"
            TemplateCombo.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, "01", False)
            TemplateCombo.RefreshEditValue()
            DataAccess.ControlTypeName = "N39"
            SelectFilterButton.Text = String.Format("Selezionati {0}/{1}", TranslationModule.Translate("Margine (%)"), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))
            SelectFilterButton.Tag = String.Empty : SelectFilterButton.TabIndex = 0
            ' Re-checking all brands updates the count label and CheckedCountC through the
            ' EditValueChanged handler.
            SelectedItemsCombo.CheckAll()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens a modal picker that receives SelectedItemsCombo itself as an argument.
    ''' </summary>
    Private Sub ColumnPickerButton_Click(sender As Object, e As EventArgs) Handles ColumnPickerButton.Click
        Dim frm As New RowPickerForm2(String.Empty, 1024, 728, String.Empty, SelectedItemsCombo, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, Nothing)
        Me.AddOwnedForm(frm)
        frm.ShowDialog()
    End Sub

    Private Sub TextTransformButton_Click(sender As Object, e As EventArgs) Handles TextTransformButton.Click
        ' Replaces the layout path with the file the user picks in the dialog.
        TextValueEdit.Text = AppHelper.BrowseForFilteredFile(String.Empty, TextValueEdit.Text, False, String.Empty, String.Empty)
    End Sub

    ''' <summary>
    ''' The picker receives the button itself, whose Tag and TabIndex are what the Print and Preview
    ''' checks and stringa() read.
    ''' </summary>
    Private Sub SelectFilterButton_Click(sender As Object, e As EventArgs) Handles SelectFilterButton.Click
        Dim frm22222 As New PageSelectorForm(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, SelectFilterButton, TranslationModule.Translate("Margine (%)"))
        Me.AddOwnedForm(frm22222)
        frm22222.ShowDialog()
    End Sub

    ''' <summary>
    ''' Updates the category counter label only; CheckedCountC and manca() are not affected.
    ''' </summary>
    Private Sub TemplateCombo_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TemplateCombo.EditValueChanged
        Try
            Dim CheckedCount As Short
            ' A Nothing or empty value counts as zero, and otherwise the count is the number of
            ' comma-separated parts, stored as a Short.
            If Me.TemplateCombo.EditValue = String.Empty Then CheckedCount = 0 Else CheckedCount = CShort(TemplateCombo.EditValue.ToString.Split(","c).Length)
            ItemCountLabel.Text = String.Format("Selezionati {0}/{1}", TranslationModule.Translate("Articoli selezionati"), CheckedCount)
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
