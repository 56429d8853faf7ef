' Code-behind for the entry form's loading and auto-refresh. On load it checks access, binds the
' lookups and restores their saved values from the registry store, and rebuilds the tax-code grid
' from a saved text. It then starts or stops RefreshTimer from IntervalSpin. Each timer tick and
' each ExportButton click go through RefreshGridIfEnabled, which calls LoadFiles only while
' ImportButton is enabled.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Partial Public NotInheritable Class EntryForm2
    Inherits XtraForm

    ''' <summary>
    ''' Grid editor for the "Cod. Tributo" column; PopulateFromText registers it with KeyGrid only
    ''' when KeyGrid does not already contain it.
    ''' </summary>
    Private TaxCodeLookUpEdit As RepositoryItemLookUpEdit
    ''' <summary>
    ''' Numeric editor for the "Importo" column; PopulateFromText creates and adds a new one on each
    ''' call.
    ''' </summary>
    Private AmountTextEdit As RepositoryItemTextEdit

#Region "Method"
    ''' <summary>
    ''' Rebuilds KeyGrid from text of the form "code|?amount;code|?amount". The character right
    ''' after '|' is skipped, so "12| 500" gives code "12" and amount "500". Parts that are empty or
    ''' have no '|' are ignored. Any exception, such as a part ending in '|', stops the loop and is
    ''' shown as an alert.
    ''' </summary>
    Public Sub PopulateFromText(ByVal value As String)
        Try
            Dim index As Integer
            Dim parts As List(Of String) = New List(Of String)
            parts = value.Split(";"c).ToList

            Dim separatorPos As Integer
            Dim table As DataTable = New DataTable("Table")
            DataAccess.AddIntColumn(table, "Cod. Tributo", -1, False, 0, False)
            DataAccess.AddIntColumn(table, "Importo", -1, False, 0, False)
            ' A new table is bound on each call, so rows from an earlier call are discarded.
            KeyGrid.DataSource = table
            KeyGridView.Columns("Cod. Tributo").Width = 100
            KeyGridView.Columns("Importo").Width = 70

            Dim code As String
            Dim amount As String

            For index = 0 To parts.Count - 1
                If parts(index).Length > 0 Then
                    separatorPos = parts(index).IndexOf("|")
                    If separatorPos > -1 Then
                        code = parts(index).Substring(0, separatorPos)
                        ' Starts two characters past '|': for "12| 500" (length 7, '|' at 2) this
                        ' is Substring(4, 3) = "500".
                        amount = parts(index).Substring(separatorPos + 2, parts(index).Length - separatorPos - 2)
                        ' AddNewRow focuses the new row, so the two SetRowCellValue calls write
                        ' into it and UpdateCurrentRow commits it.
                        KeyGridView.AddNewRow()
                        KeyGridView.SetRowCellValue(KeyGridView.FocusedRowHandle, KeyGridView.Columns("Cod. Tributo"), code)
                        KeyGridView.SetRowCellValue(KeyGridView.FocusedRowHandle, KeyGridView.Columns("Importo"), amount)
                        KeyGridView.UpdateCurrentRow()
                    End If
                End If
            Next
            ' Whole-number amounts: the precision editor and the column format both use zero
            ' decimals.
            AmountTextEdit = GridHelper.CreatePrecisionTextEdit(0, 0)
            KeyGrid.RepositoryItems.Add(AmountTextEdit)
            KeyGridView.Columns("Importo").ColumnEdit = AmountTextEdit

            GridHelper.FormatNumericColumnDecimals(KeyGridView, "Importo", 0)

            ' The check keeps repeated calls from registering the tax-code lookup a second time.
            If KeyGrid.RepositoryItems.Contains(TaxCodeLookUpEdit) = False Then
                TaxCodeLookUpEdit.Tag = SqlClauseBuilder.BuildNumberedConditions(New List(Of String) From
                    {"Nazione", "Provincia", "Comune", "NumeroCivico", "TipoVia", "NomeViaCompleto", "CapStr",
                    "Latitudine", "Longitudine", "Toponimo", "Localita"}, "KmF", "NazioneID")
                GridHelper.BindRepositoryLookUpFromFile(TaxCodeLookUpEdit, CStr(TaxCodeLookUpEdit.Tag), "KmF", "NazioneID", String.Empty, False, 14)
                KeyGrid.RepositoryItems.Add(TaxCodeLookUpEdit)
                KeyGridView.Columns("Cod. Tributo").ColumnEdit = TaxCodeLookUpEdit
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub FormLoad(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' Feature 150 must be allowed; otherwise an error naming feature 150 and the app info
            ' is shown before Close is called.
            If MainMenuHelper.IsFeatureAllowed(150, "aaxp") = False Then
                XtraMessageBox.Show(TranslationModule.Translate("Licenza scaduta. Contatta Telmerio - Solbetor ") & 150 & " - " & AppHelper.AppInfo, TranslationModule.Translate("Errore"),
                           MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' Guest profiles leave early, but Finally still translates the form and closes the
            ' splash form.
            If CStr(FormLauncher.ActiveFilter(1)) = CallerVerifier.GetString2(-1144099316) Then
                XtraMessageBox.Show(TranslationModule.Translate("Accesso non consentito ai profili guest"), TranslationModule.Translate("Errore"),
                           MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' 950 by 640 is passed as the default size.
            FormLauncher.RestoreFormBounds(Me, 950, 640)

            Me.StartDateEdit.DateTime = Now
            Me.StartTimeEdit.Time = Now

            ' The splash form stays up while the lookups bind and is closed in Finally on every
            ' path.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' Each lookup's Tag holds its query text, which is passed straight to the binding
            ' call.
            Me.ModeLookUp.Tag = "auaa"
            GridHelper.BindLookUpFromFile(ModeLookUp, CStr(Me.ModeLookUp.Tag), "KmF", "NazioneID", String.Empty, False, 12)

            Me.CategoryLookUp.Tag = CallerVerifier.GetString2(-1144873387) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213632), String.Empty, False) & CallerVerifier.GetString2(-1144873010)
            GridHelper.BindLookUpFromFile(CategoryLookUp, CStr(Me.CategoryLookUp.Tag), "KmF", CallerVerifier.GetString2(-1144342076), String.Empty, False, 12)

            Me.TypeLookUp.Tag = CallerVerifier.GetString2(-1144341348) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341465), String.Empty, False) & CallerVerifier.GetString2(-1144341454)
            GridHelper.BindLookUpFromFile(TypeLookUp, CStr(Me.TypeLookUp.Tag), "KmF", CallerVerifier.GetString2(-1144149968), String.Empty, False, 12)
            ' The saved value is parsed only when non-empty. Non-numeric text throws, and the
            ' catch then skips all later setup.
            If DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1144149713), String.Empty).ToString.Length > 0 Then Me.TypeLookUp.EditValue = Integer.Parse(CStr(DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1144149713), DBNull.Value)))

            Me.ProductSearchLookUp.Tag = CallerVerifier.GetString2(-1144214797) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144243326), False) & CallerVerifier.GetString2(-1144215006)
            GridHelper.BindSearchLookUpFromDatabase(Me.ProductSearchLookUp, Me.ProductSearchLookUp.Properties.View, CStr(ProductSearchLookUp.Tag), "KmF", CallerVerifier.GetString2(-1144046671), String.Empty, True, True)

            Me.RegionLookUp.Tag = CallerVerifier.GetString2(-1144511900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(RegionLookUp, CStr(Me.RegionLookUp.Tag), "KmF", CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)

            ' Uses the same query text as RegionLookUp, so both lists come from one source.
            Me.StatusLookUp.Tag = CallerVerifier.GetString2(-1144511900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(StatusLookUp, CStr(StatusLookUp.Tag), "KmF", CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)

            ' Saved selections are restored only after every list has been bound, so the values
            ' can match list entries.
            GridHelper.LoadLookUpValue(ModeLookUp, CallerVerifier.GetString2(-1143395164))
            UpdateStatusText(Nothing, Nothing)
            GridHelper.LoadLookUpValue(RegionLookUp, CallerVerifier.GetString2(-1143395190))
            GridHelper.LoadLookUpValue(Me.StatusLookUp, CallerVerifier.GetString2(-1143395176))
            GridHelper.LoadLookUpValue(Me.TypeLookUp, CallerVerifier.GetString2(-1143395218))
            GridHelper.LoadLookUpValue(Me.CategoryLookUp, CallerVerifier.GetString2(-1143395202))

            GridHelper.LoadCheckEditValue(Me.EnableCheckBox, CallerVerifier.GetString2(-1143395285))
            Me.NameTextEdit.Text = CStr(DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143395278), String.Empty))

            ' An empty saved value gives an empty grid that still has its columns and editors.
            PopulateFromText(CStr(DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143394865), String.Empty)))

            Me.LimitSpin.EditValue = DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143394848), CallerVerifier.GetString2(-1144099316))

            Me.IntervalSpin.EditValue = DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143395322), CallerVerifier.GetString2(-1144099316))

            ' Must run after IntervalSpin is restored, because the timer setup reads it.
            ConfigureRefreshTimer()
            Me.SecondaryGridView.OptionsBehavior.Editable = False
            SetControlsVisible(False)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub FormatTextChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' The text box takes whatever folder BrowseForFolderUntilValid returns for the current
        ' text.
        Me.NameTextEdit.Text = AppHelper.BrowseForFolderUntilValid(Me.NameTextEdit.Text)
    End Sub

    ''' <summary>
    ''' The empty catch covers the case where the view has no columns yet.
    ''' </summary>
    Private Sub HideFirstColumn(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Me.ProductSearchLookUp.Properties.View.Columns(0).Visible = False
        Catch
        End Try
    End Sub

    Private Sub ValidateText(ByVal sender As Object, ByVal e As EventArgs)
        AppHelper.OpenDirectoryPath(Me.NameTextEdit.Text)
    End Sub

    ''' <summary>
    ''' IntervalSpin is in milliseconds. A positive value starts the timer and shows the logo with
    ''' the interval in seconds, e.g. 1500 gives 1.5. Zero or less stops the timer, hides the logo
    ''' and resets the interval to 5000.
    ''' </summary>
    Private Sub ConfigureRefreshTimer()
        If Me.IntervalSpin.EditValue > 0 Then
            Me.RefreshTimer.Interval = CInt(Me.IntervalSpin.EditValue)
            Me.RefreshTimer.Enabled = True
            Me.LogoPicture.Visible = True
            Me.LogoPicture.ToolTip = "Aggiornamento automatico tra " &
             Math.Round(RefreshTimer.Interval / 1000, 1).ToString & " secondi"
        Else
            RefreshTimer.Interval = 5000
            RefreshTimer.Enabled = False
            Me.LogoPicture.ToolTip = "Aggiornamento automatico disattivo"
            Me.LogoPicture.Visible = False
        End If
    End Sub

    Private Sub OnRefreshTick(ByVal sender As Object, ByVal e As EventArgs) Handles RefreshTimer.Tick
        Try
            ' The timer is paused during a refresh so ticks cannot overlap a slow LoadFiles.
            ' Finally restarts it even after an error, which is swallowed.
            RefreshTimer.Enabled = False
            RefreshGridIfEnabled(Nothing, Nothing)
        Catch
        Finally
            RefreshTimer.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Shared by ExportButton clicks and timer ticks. ExportButton is disabled during LoadFiles so
    ''' it cannot be clicked again mid-load, and errors are swallowed.
    ''' </summary>
    Private Sub RefreshGridIfEnabled(ByVal sender As Object, ByVal e As EventArgs) Handles ExportButton.Click
        Try
            ' Refreshing is skipped while ImportButton is disabled. Finally still re-enables
            ' ExportButton on that path.
            If Me.ImportButton.Enabled = False Then Exit Sub
            Me.ExportButton.Enabled = False
            LoadFiles()
        Catch
        Finally
            Me.ExportButton.Enabled = True
        End Try
    End Sub

#End Region

End Class
