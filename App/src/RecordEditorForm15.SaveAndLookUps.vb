' Handles deferred lookup loading, saving, validation and the buttons that open pickers and
' related windows for this editor. LoadFormData fills the date and time fields and binds the
' lookup controls, and it does so once, on the first switch to the history tab. SaveRecord checks
' the session and feature permission, joins the edited field values and _recordId into one
' statement, runs it, then refreshes other components and may close the form. Picker handlers open
' modal owned forms tied to one search lookup each; record handlers open either the selected
' record or a search window, depending on whether that lookup holds a valid value. ValidateInput
' runs an ordered chain of checks and keeps one query result in _matchCount.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraTab

Partial Public NotInheritable Class RecordEditorForm15
    Inherits XtraForm

    ''' <summary>
    ''' Loads defaults and binds the lookups on demand; it is called from OnTabPageChanged, so the
    ''' bindings are built only when the history tab is first selected.
    ''' </summary>
    Private Sub LoadFormData()

        Try
            ' The flag is set before any binding work, so if a step below throws, the catch shows
            ' the message and later tab switches will not retry. Any remaining lookups stay
            ' unbound until the form is reopened.
            If _isInitialized Then
                Exit Sub
            Else
                _isInitialized = True
            End If


            ' The date field takes the text of today's short date through CDate, and the start
            ' time takes the current time as text.
            dttLavorazione.DateTime = CDate(AppHelper.GetTodayShortDate())
            StartTimeEdit.EditValue = AppHelper.GetTimeOfDayText()


            ' Tag holds text composed from three pieces. The bind call on the next line reads it
            ' back through CStr, so Tag and the binding always agree.
            OwnerLookUp.Tag = CallerVerifier.GetString2(-1144511900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)


            GridHelper.BindLookUpFromFile(OwnerLookUp, CStr(OwnerLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)
            ' The initial selection comes from StoredTabIndex and is set only after the list has
            ' been bound.
            OwnerLookUp.EditValue = StoredTabIndex

            RegionSearchLookUp.Tag = CallerVerifier.GetString2(-1144214797) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144243326), False) & CallerVerifier.GetString2(-1144215006)
            ' The region lookup is bound from the database rather than from a file, and it gets an
            ' auto-filter row in its popup grid.
            GridHelper.BindSearchLookUpFromDatabase(RegionSearchLookUp, RegionSearchLookUp.Properties.View, CStr(RegionSearchLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144046671), CallerVerifier.GetString2(-1144215015), True, True)
            RegionSearchLookUp.Properties.View.OptionsView.ShowAutoFilterRow = True
            ' The region copies the item lookup's value only when that lookup passes validation.
            ' Otherwise it is left empty.
            If GridHelper.ValidateSearchLookUpEdit(ItemSearchLookUp, String.Empty, False, False) Then RegionSearchLookUp.EditValue = ItemSearchLookUp.EditValue

            cmbTipologiaLavorazione.Tag = CallerVerifier.GetString2(-1144341348) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341465), String.Empty, False) & CallerVerifier.GetString2(-1144341454)
            GridHelper.BindLookUpFromFile(cmbTipologiaLavorazione, CStr(cmbTipologiaLavorazione.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144149968), String.Empty, False, 12)


            ' The default type is read from the settings key only when the stored text is
            ' non-empty. A non-numeric value makes Integer.Parse throw, which skips the parent
            ' lookup binding below and shows the timed alert.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), String.Empty).ToString.Length > 0 Then
                cmbTipologiaLavorazione.EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), DBNull.Value)))
            End If

            ParentLookUp.Tag = CallerVerifier.GetString2(-1144213995) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213632), String.Empty, False) & CallerVerifier.GetString2(-1144213609)
            GridHelper.BindLookUpFromFile(ParentLookUp, CStr(ParentLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144213696), String.Empty, False, 12)
            ' The parent lookup mirrors the category lookup, but only when the category holds a
            ' valid value.
            If GridHelper.ValidateLookUpEdit(CategoryLookUp, String.Empty, False, False) Then ParentLookUp.EditValue = CategoryLookUp.EditValue



        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the item lookup's popup columns from its data, hides the first column by position,
    ''' fits the popup to the columns and opens it. An exception, for example when there is no
    ''' column 0, is swallowed, so the popup simply does not open.
    ''' </summary>
    Private Sub PopulateLookUpColumns(sender As Object, e As EventArgs)
        Try
            ItemSearchLookUp.Properties.PopulateViewColumns()
            ItemSearchLookUp.Properties.View.Columns(0).Visible = False
            ItemSearchLookUp.Properties.BestFitMode = BestFitMode.BestFitResizePopup
            ItemSearchLookUp.Properties.View.BestFitColumns()
            ItemSearchLookUp.ShowPopup()
        Catch exx As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The toolbar save passes True, so a successful save also closes the editor.
    ''' </summary>
    Private Sub OnSaveItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        SaveRecord(True)
    End Sub
    ''' <summary>
    ''' When unp is True, the form closes after a successful save. When it is False, the form stays
    ''' open.
    ''' </summary>
    Private Sub SaveRecord(unp As Boolean)
        Try
            ' With TotalPages at 0, the save stops at the message and nothing is written.
            If FormLauncher.TotalPages = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nessun login selezionato, predisporsi ad un minimo di sicurezza!"), TranslationModule.Translate("Attenzione!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Feature 93 must be allowed for the current user. Otherwise the message shows the
            ' code and the application info and the save stops.
            If MainMenuHelper.IsFeatureAllowed(93, CallerVerifier.GetString2(-1144251491)) = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Non hai i permessi sufficienti per accedere al modulo Codice ") & 93 & " - " & AppHelper.AppInfo, TranslationModule.Translate("Attenzione!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Dim sql As New List(Of String)
            Dim sqlC As String
            sqlC = CallerVerifier.GetString2(-1143769302)
            ' Each date text goes through SwapDayMonthFormat and is joined with its time text
            ' between two LogFolderName pieces. The end date and time are used by both of the
            ' first two clauses, and the start date and time by the third.
            sqlC &= CallerVerifier.GetString2(-1143769335) & DataAccess.LogFolderName & AppHelper.SwapDayMonthFormat(EndDateEdit.Text) & CallerVerifier.GetString2(-1144118488) & EndTimeEdit.Text & DataAccess.LogFolderName & CallerVerifier.GetString2(-1144066343)
            sqlC &= CallerVerifier.GetString2(-1143769313) & DataAccess.LogFolderName & AppHelper.SwapDayMonthFormat(EndDateEdit.Text) & CallerVerifier.GetString2(-1144118488) & EndTimeEdit.Text & DataAccess.LogFolderName & CallerVerifier.GetString2(-1144066343)
            sqlC &= CallerVerifier.GetString2(-1143768852) & DataAccess.LogFolderName & AppHelper.SwapDayMonthFormat(StartDateEdit.Text) & CallerVerifier.GetString2(-1144118488) & StartTimeEdit.Text & DataAccess.LogFolderName & CallerVerifier.GetString2(-1144066343)
            ' The flag clause takes ExportFolderName when ActiveCheck is ticked and FalseText when
            ' it is not.
            sqlC += CallerVerifier.GetString2(-1143768845) & IIf(ActiveCheck.Checked, DataAccess.ExportFolderName, DataAccess.FalseText) & CallerVerifier.GetString2(-1144066343)
            ' Every clause is followed by the same separator fragment except the UnitLookUp
            ' clause, which runs straight into the closing fragment and _recordId. A clause added
            ' or moved must keep that separator between neighbours.
            sqlC &= DataAccess.AppendLookUpEditValue(CallerVerifier.GetString2(-1143768893), LocationLookUp, True) & CallerVerifier.GetString2(-1144066343)
            sqlC &= DataAccess.AppendLookUpEditValue(CallerVerifier.GetString2(-1143768867), LinkedLookUp, True) & CallerVerifier.GetString2(-1144066343)
            sqlC &= DataAccess.AppendLookUpEditValue(CallerVerifier.GetString2(-1143768914), StatusLookUp, False) & CallerVerifier.GetString2(-1144066343)
            sqlC &= SqlClauseBuilder.FormatTextFilter(CallerVerifier.GetString2(-1143768909), CodeTextEdit) & CallerVerifier.GetString2(-1144066343)
            sqlC &= SqlClauseBuilder.FormatTextFilter(CallerVerifier.GetString2(-1143768957), NameTextEdit) & CallerVerifier.GetString2(-1144066343)
            sqlC &= SqlClauseBuilder.FormatTextFilter(CallerVerifier.GetString2(-1144203620), NotesMemo) & CallerVerifier.GetString2(-1144066343)
            sqlC &= SqlClauseBuilder.GetSearchLookUpFilter(CallerVerifier.GetString2(-1143768942), ItemSearchLookUp) & CallerVerifier.GetString2(-1144066343)
            sqlC &= SqlClauseBuilder.GetSearchLookUpFilter(CallerVerifier.GetString2(-1143768990), SupplierSearchLookUp) & CallerVerifier.GetString2(-1144066343)
            sqlC &= DataAccess.AppendLookUpEditValue(CallerVerifier.GetString2(-1143768971), CategoryLookUp, False) & CallerVerifier.GetString2(-1144066343)
            sqlC &= SqlClauseBuilder.GetSearchLookUpFilter(CallerVerifier.GetString2(-1143768998), CustomerSearchLookUp) & CallerVerifier.GetString2(-1144066343)
            sqlC &= SqlClauseBuilder.GetSearchLookUpFilter(CallerVerifier.GetString2(-1143769045), ProductSearchLookUp) & CallerVerifier.GetString2(-1144066343)
            sqlC &= DataAccess.AppendLookUpEditValue(CallerVerifier.GetString2(-1143769029), UnitLookUp, False)
            ' _recordId is appended last, so the statement targets only the record this editor was
            ' opened for.
            sqlC &= CallerVerifier.GetString2(-1143769080) & _recordId
            ' The list always holds exactly this one statement, so the count check below is always
            ' true.
            sql.Add(sqlC)
            If sql.Count > 0 Then
                ' Every follow-up step runs only when the runner returns True: the notice, the
                ' scheduler reload, the grid refresh and the close.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, sql, 30, Nothing, 0, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                    GridHelper.ShowWarningNotice(String.Empty)

                    ' The scheduler component is reloaded only when the form does not work from
                    ' the settings file.
                    If UseSettingsFile = False Then
                        ServiceRegistry.GetComponent76().RicaricaSchedulerCommand()
                    End If

                    ' If grid form 51 is open, it is refreshed through its own refresh handler
                    ' with empty arguments, so it shows the saved values.
                    If Not ServiceRegistry.GetRecordGridForm51() Is Nothing Then
                        ServiceRegistry.GetRecordGridForm51().OnRefreshClick(Nothing, Nothing)

                    End If
                    If unp Then Me.Close()

                End If
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Does the same popup setup as PopulateLookUpColumns, but for the supplier lookup, and
    ''' swallows errors the same way.
    ''' </summary>
    Private Sub FitLookUpColumns(sender As Object, e As EventArgs)
        Try
            SupplierSearchLookUp.Properties.PopulateViewColumns()
            SupplierSearchLookUp.Properties.View.Columns(0).Visible = False
            SupplierSearchLookUp.Properties.BestFitMode = BestFitMode.BestFitResizePopup
            SupplierSearchLookUp.Properties.View.BestFitColumns()
            SupplierSearchLookUp.ShowPopup()
        Catch exx As Exception
        End Try


    End Sub

    ''' <summary>
    ''' Unlike the two methods above, columns here are addressed by name: one is hidden and another
    ''' is set to width 150 before best-fit runs. A missing column name throws and is silently
    ''' ignored.
    ''' </summary>
    Private Sub FitWideLookUpColumns(sender As Object, e As EventArgs)
        Try
            ProductSearchLookUp.Properties.View.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            ProductSearchLookUp.Properties.View.Columns(CallerVerifier.GetString2(-1144102471)).Width = 150
            ProductSearchLookUp.Properties.BestFitMode = BestFitMode.BestFitResizePopup
            ProductSearchLookUp.Properties.View.BestFitColumns()
            ProductSearchLookUp.ShowPopup()
        Catch exx As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Opens a 1024 by 728 modal picker bound to the item lookup. Because a form shown with
    ''' ShowDialog is not disposed when it closes, it is disposed explicitly afterwards.
    ''' </summary>
    Private Sub OpenPrimaryLookUpEditor(sender As Object, e As EventArgs)
        Try
            Dim f As New SelectionForm3(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, ItemSearchLookUp)
            AddOwnedForm(f)
            f.ShowDialog()
            f.Dispose()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The outer Try/Finally ensures the splash form is closed on every path, including the
    ''' permission exit and swallowed errors in the inner block.
    ''' </summary>
    Private Sub LaunchPreviewDialog(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            Try
                If MainMenuHelper.IsFeatureAllowed(93, CallerVerifier.GetString2(-1144251491)) = False Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Non hai i permessi sufficienti per accedere al modulo Codice ") & 93 & " - " & AppHelper.AppInfo, TranslationModule.Translate("Attenzione!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' Exit Try leaves only the inner block, so the Finally below still runs.
                    Exit Try
                End If
                ' The preview opens only for a record with a positive id. A new record gets
                ' neither the splash nor the window.
                If _recordId > 0 Then
                    DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                    ' When ActivateOwnedForm returns True, nothing more is done. Otherwise a new
                    ' preview window is created with the record id as text and shown modeless, so
                    ' the splash closes as soon as Show returns.
                    If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144853613)) Then
                    Else
                        Dim frmRec As New RecordGridForm56(CallerVerifier.GetString2(-1144212402), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate("Stampa di Lavorazioni in Produzione"), CStr(_recordId), True, True, True, Nothing)
                        AddOwnedForm(frmRec)
                        frmRec.Show()
                    End If

                End If
            Catch ex As Exception
            End Try
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as OpenPrimaryLookUpEditor, but uses RowPickerForm2 for the supplier lookup.
    ''' </summary>
    Private Sub OpenListEditor(sender As Object, e As EventArgs)
        Try
            Dim f As New RowPickerForm2(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, SupplierSearchLookUp)
            AddOwnedForm(f)
            f.ShowDialog()
            f.Dispose()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern with RecordPickerForm3, bound to the customer lookup.
    ''' </summary>
    Private Sub OpenDetailEditor(sender As Object, e As EventArgs)
        Try
            Dim f As New RecordPickerForm3(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, CustomerSearchLookUp)
            Me.AddOwnedForm(f)
            f.ShowDialog()
            f.Dispose()
        Catch ex2 As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern with GridSelectionForm, bound to the product lookup.
    ''' </summary>
    Private Sub OpenGridEditor(sender As Object, e As EventArgs)
        Try
            Dim frmVarianti As GridSelectionForm = New GridSelectionForm(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, ProductSearchLookUp)
            AddOwnedForm(frmVarianti)
            frmVarianti.ShowDialog()
            frmVarianti.Dispose()
        Catch ex2 As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A valid item value opens that record by its integer id; an empty or invalid one opens the
    ''' search window instead. CInt throws on a non-numeric value, and that error is swallowed.
    ''' </summary>
    Private Sub OpenPrimaryRecord(sender As Object, e As EventArgs)
        Try
            If GridHelper.ValidateSearchLookUpEdit(ItemSearchLookUp, String.Empty, False, False) Then
                FormLauncher.OpenLookUpSearchGrid(Me, CInt(ItemSearchLookUp.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, ItemSearchLookUp, CallerVerifier.GetString2(-1144101327), Nothing)
            Else
                FormLauncher.OpenLookUpSearch(Me, ItemSearchLookUp, True, Nothing, 3)
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Same choice for the supplier lookup, using the edit-window variants of FormLauncher.
    ''' </summary>
    Private Sub OpenSecondaryRecord(sender As Object, e As EventArgs)
        Try
            If GridHelper.ValidateSearchLookUpEdit(SupplierSearchLookUp, String.Empty, False, False) Then
                FormLauncher.OpenLookUpEditGrid(Me, CInt(SupplierSearchLookUp.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, SupplierSearchLookUp, CallerVerifier.GetString2(-1144101327))
            Else
                FormLauncher.OpenLookUpEdit(Me, SupplierSearchLookUp)
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' A valid customer value opens the detail grid for that id. Otherwise a report list opens, and
    ''' it is not tied to the lookup.
    ''' </summary>
    Private Sub OpenDetailRecord(sender As Object, e As EventArgs)
        Try
            If GridHelper.ValidateSearchLookUpEdit(CustomerSearchLookUp, String.Empty, False, False) Then
                FormLauncher.OpenGridDetail(Me, CInt(CustomerSearchLookUp.EditValue), Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
            Else
                FormLauncher.OpenReportList(Me, Nothing, Nothing, String.Empty, True, False, False, False, True)
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' A valid product value opens the grid window for that id. Otherwise the list window opens.
    ''' </summary>
    Private Sub OpenGridRecord(sender As Object, e As EventArgs)
        Try
            If GridHelper.ValidateSearchLookUpEdit(ProductSearchLookUp, String.Empty, False, False) Then
                FormLauncher.OpenGridWindow(Me, CInt(ProductSearchLookUp.EditValue), Nothing, String.Empty, Nothing, False, Nothing)
            Else
                FormLauncher.OpenListWindow(Me, Nothing, Nothing, String.Empty, True)
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' This handler is wired with Handles and is the only shown caller of LoadFormData. Selecting
    ''' any other tab does nothing.
    ''' </summary>
    Private Sub OnTabPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles DetailTabs.SelectedPageChanged
        Try
            If e.Page Is HistoryTab Then LoadFormData()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same modal picker pattern as OpenPrimaryLookUpEditor, bound to the region lookup.
    ''' </summary>
    Private Sub OpenSecondaryLookUpEditor(sender As Object, e As EventArgs)
        Try
            Dim f As New SelectionForm3(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, RegionSearchLookUp)
            AddOwnedForm(f)
            f.ShowDialog()
            f.Dispose()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors OpenPrimaryRecord for the region lookup.
    ''' </summary>
    Private Sub OpenStatusRecord(sender As Object, e As EventArgs)
        Try
            If GridHelper.ValidateSearchLookUpEdit(RegionSearchLookUp, String.Empty, False, False) Then
                FormLauncher.OpenLookUpSearchGrid(Me, CInt(RegionSearchLookUp.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, RegionSearchLookUp, CallerVerifier.GetString2(-1144101327), Nothing)
            Else
                FormLauncher.OpenLookUpSearch(Me, RegionSearchLookUp, True, Nothing, 3)
            End If
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Checks run in a fixed order, and the first failure shows its message and returns False. For
    ''' example, if the first count for _recordId is 3, the region and later checks never run.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Try
            ' Any count above zero for this record blocks the change before the lookups are looked
            ' at.
            If DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143769067) & _recordId.ToString() & CallerVerifier.GetString2(-1144100262)) > 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Impossibile modificare il cliente, sono presenti dati collegati con il documento!"), TranslationModule.Translate("Attenzione!"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            If Not GridHelper.ValidateSearchLookUpEdit(RegionSearchLookUp, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Per procedere, seleziona uno StatusProduzione dall'apposito campo!"), TranslationModule.Translate("Attenzione!"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            Else
                ' The count is stored in the _matchCount field rather than a local, so it stays
                ' readable after this call, even when it is 0 and the method returns False.
                _matchCount = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144832159) & RegionSearchLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144253922))
                If _matchCount = 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Per procedere, nel caso di Conto Lavorazione, compilare il ID alias nel modulo Clienti del fornitore correlato con la lavorazione!"), TranslationModule.Translate("Attenzione!"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
            End If
            If Not GridHelper.ValidateLookUpEdit(OwnerLookUp, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Per procedere, identificare il cliente correlato a cui saranno correlate le lavorazioni !"), TranslationModule.Translate("Attenzione!"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If Not GridHelper.ValidateLookUpEdit(cmbTipologiaLavorazione, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("E' necessario specificare per ogni articolo acquistato dal fornitore, la specifica tipologia di lavorazione che metteremo in produzione!"), TranslationModule.Translate("Attenzione!"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If Not GridHelper.ValidateLookUpEdit(ParentLookUp, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("E' necessario specificare la data di registrazione!"), TranslationModule.Translate("Attenzione!"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            ' A zero count here ends the check with False, even though the message is only
            ' informational.
            Dim linkedCount As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143767980) & CStr(_recordId) & CallerVerifier.GetString2(-1144100262))
            If linkedCount = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("La selezione della tipologia di conto lavorazione, in quanto non specificata, sarà settata in automatico al tipo normale."), TranslationModule.Translate("Attenzione!"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            Return True
        Catch ex As Exception
            ' Any exception, including one from a scalar query, is shown as an error and treated
            ' as failed validation.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Attenzione!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
End Class
