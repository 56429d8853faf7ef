Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class AccountForm
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents _gridFourth As DevExpress.XtraGrid.GridControl

    ''' <summary>
    ''' Errors are swallowed so that saving bounds or the name can never block the form from
    ''' closing.
    ''' </summary>
    Private Sub AccountForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(Me)
            ' The name is written on every close, including an empty value.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1142857278), NameTextBox.Text, Microsoft.Win32.RegistryValueKind.String)
        Catch
        End Try
    End Sub

    Private Sub AccountForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' The same feature number, 206, is checked here and shown in the message.
            If MainMenuHelper.IsFeatureAllowed(206, CallerVerifier.GetString2(-1144247508)) = False Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) + CStr(206) + CallerVerifier.GetString2(-1144108132) + AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 1000, 800)

            If MainMenuHelper.SentinelValue <> 784512 Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142103901)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            If CStr(FormLauncher.CodeChars(3)) = CallerVerifier.GetString2(-1144099316) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144304418)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            _filePath = DataAccess.ParseConnectionParts(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142447638), String.Empty)), CallerVerifier.GetString2(-1144028248))
            ' When the connection test fails, Exit Sub skips the name, the lookup values and the
            ' poll timer. The Finally block below still translates the form.
            If DataAccess.TestConnectionString(_filePath, False) = False Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142857300)), 10000)
                AppHost.AppHost.GetConnectionForm().Show(Me)
                Exit Sub
            Else
                ' The same setting is read as a number just below, so an empty value has to be
                ' stopped here before Integer.Parse sees it.
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1141924271), String.Empty) = String.Empty Then
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142856981)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    AppHost.AppHost.GetConnectionForm().Show(Me)
                    Me.Close()
                    Exit Sub
                Else
                    ' Integer.Parse throws if the stored value is not a whole number. The Catch
                    ' below then shows the message, and the saved name and the poll timer are
                    ' never set.
                    _period = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1141924271))))

                    FilterTextBox.EditValue = DataAccess.QueryStringWithConnectionString(CStr(CallerVerifier.GetString2(-1142512948) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1141924271), String.Empty)), _filePath, True)

                    ' This parses the text that was just placed in FilterTextBox, so it has to
                    ' come after that assignment.
                    _filePath2 = DataAccess.ParseConnectionParts(FilterTextBox.Text, CallerVerifier.GetString2(-1144028248))
                    ' Either empty part disables the same buttons. Calling DisableActionButtons
                    ' twice does no harm.
                    If _filePath2 = String.Empty Then
                        FilterTextBox.ForeColor = Drawing.Color.Red
                        DisableActionButtons()
                    End If

                    SearchTextBox.EditValue = DataAccess.QueryStringWithConnectionString(CStr(CallerVerifier.GetString2(-1142512971) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1141924271), String.Empty)), _filePath, True)
                    _accessCode = DataAccess.ParseConnectionParts(SearchTextBox.Text, CallerVerifier.GetString2(-1144028248))
                    If _accessCode = String.Empty Then
                        SearchTextBox.ForeColor = Drawing.Color.Red
                        DisableActionButtons()
                    End If

                End If
            End If

            ' This reads the same setting that the FormClosed handler writes, so the name is kept
            ' from one session to the next.
            NameTextBox.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142857278), String.Empty))

            InitializePollTimer()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            TranslationModule.TranslateForm(Me, ToolBarManager, Nothing)
        End Try
    End Sub

    Private Sub DisableActionButtons()
        Try
            ClearButton.Enabled = False
            RepairButton.Enabled = False
            PrintButton.Enabled = False
        Catch
        End Try
    End Sub

    Private Sub InitializePollTimer()
        Try
            ' A non-numeric setting throws here. The Catch leaves the timer off, and Finally still
            ' refreshes the status caption.
            _pageIndex = Convert.ToInt32(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142447694), CallerVerifier.GetString2(-1144099316)))
            ' Zero or a negative value leaves the timer off, so no automatic transfer runs.
            If _pageIndex > 0 Then
                ' The stored value is in minutes and Interval is in milliseconds, so 5 becomes 5 *
                ' 60 * 1000 = 300000. From 35792 upward the result exceeds Int32. The exception is
                ' swallowed and the timer stays off.
                _pollTimer.Interval = _pageIndex * 60 * 1000
                StatusItem.SuperTip = GridHelper.BuildSuperToolTip(TranslationModule.Translate(CallerVerifier.GetString2(-1142857062)), String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142857145)), _pageIndex), TranslationModule.Translate(CallerVerifier.GetString2(-1142503217)), False)
                _pollTimer.Enabled = True
            End If
        Catch
        Finally
            UpdateStatusItem()
        End Try
    End Sub

    Private Sub UpdateStatusItem()
        Try
            If _pollTimer.Enabled Then
                StatusItem.Caption = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142857180)), _pageIndex)
                StatusItem.Glyph = ImageResources.GetBitmap453()
            Else
                StatusItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1142856765))
                StatusItem.Glyph = ImageResources.GetBitmap203()
            End If
        Catch
        End Try
    End Sub

    Private Sub ShowBusyStatus()
        Try
            StatusItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1142856802))
            StatusItem.Glyph = ImageResources.LoadBitmap112()
        Catch
        End Try
    End Sub

    Private Sub OnPollTimerTick(ByVal sender As Object, ByVal e As EventArgs) Handles _pollTimer.Tick
        Try
            ' The timer is stopped before the transfer so another tick cannot start a second run
            ' while this one is in progress. Re-enabling it in Finally starts a full interval
            ' again.
            _pollTimer.Enabled = False
            ' This busy caption lasts only until UpdateStatusItem runs in the Finally block.
            ShowBusyStatus()
            RunSilentTransfer()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' Finally restarts the timer even after a failed transfer, so one error does not end
            ' the schedule.
            _pollTimer.Enabled = True
            UpdateStatusItem()
        End Try
    End Sub

    ''' <summary>
    ''' The poll timer's unattended run: the record transfer OnExecuteClicked starts, without asking
    ''' and without messages.
    ''' </summary>
    Private Sub RunSilentTransfer()
        DataImportHelper.TransferRecords(_filePath2, _accessCode, _period, ShowHiddenCheck.Checked, Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713)))), SummaryGridView, SaveProgress, False, False)
    End Sub

    ''' <summary>
    ''' A double-click flips the timer state and refreshes the caption to match.
    ''' </summary>
    Private Sub OnStatusItemDoubleClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles StatusItem.ItemDoubleClick
        Try
            If _pollTimer.Enabled = True Then
                _pollTimer.Enabled = False
            Else
                _pollTimer.Enabled = True
            End If
        Catch
        Finally
            UpdateStatusItem()
        End Try
    End Sub

    Private Sub LoadLookups()
        Try
            ' With an empty connection string nothing is bound. If the field is Nothing, Length
            ' throws and the Catch also leaves every lookup unbound.
            If _connectionString.Length > 0 Then

                CategoryLookup.Tag = CallerVerifier.GetString2(-1144511900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
                DataAccess.BindLookUpFromQuery(CategoryLookup, CStr(CategoryLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), _connectionString, String.Empty, False, CByte(12))

                StatusLookup.Tag = CallerVerifier.GetString2(-1144873387) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213632), String.Empty, False) & CallerVerifier.GetString2(-1144873010)
                DataAccess.BindLookUpFromQuery(StatusLookup, CStr(StatusLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144342076), _connectionString, String.Empty, False, CByte(12))

                RegionLookup.Tag = CallerVerifier.GetString2(-1144341348) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341465), String.Empty, False) & CallerVerifier.GetString2(-1144341454)
                DataAccess.BindLookUpFromQuery(RegionLookup, CStr(RegionLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144149968), _connectionString, String.Empty, False, CByte(12))

                OwnerLookup.Tag = CallerVerifier.GetString2(-1142980780) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1144340821)
                DataAccess.BindLookUpFromQuery(OwnerLookup, CStr(OwnerLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), _connectionString, String.Empty, False, CByte(12))


                ' Each lookup gets the value of its first data row. This only works after the
                ' bindings above have filled the data sources.
                CategoryLookup.EditValue = CategoryLookup.Properties.GetDataSourceValue(CategoryLookup.Properties.ValueMember, 0)
                StatusLookup.EditValue = StatusLookup.Properties.GetDataSourceValue(StatusLookup.Properties.ValueMember, 0)
                RegionLookup.EditValue = RegionLookup.Properties.GetDataSourceValue(RegionLookup.Properties.ValueMember, 0)
                OwnerLookup.EditValue = OwnerLookup.Properties.GetDataSourceValue(OwnerLookup.Properties.ValueMember, 0)

                CopyFromLookup.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1144910318)) & CallerVerifier.GetString2(-1144909829) & TranslationModule.Translate(CallerVerifier.GetString2(-1144909898)) & CallerVerifier.GetString2(-1144909921) & TranslationModule.Translate(CallerVerifier.GetString2(-1144909955)) & CallerVerifier.GetString2(-1144909988)
                GridHelper.BindLookUpFromFile(CopyFromLookup, CStr(CopyFromLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, CByte(12))
                CopyFromLookup.EditValue = DataAccess2.GetIntByLookup(CallerVerifier.GetString2(-1144293758))
            End If
        Catch
        End Try
    End Sub

    Private Sub OnEditConnectionClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' A new ConnectionStringForm is created only when ActivateOwnedForm returns False.
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144874222)) = False Then
                Dim connectionForm As New ConnectionStringForm(NameTextBox.Text, NameTextBox, Nothing, String.Empty, -1)
                ' As an owned form it is minimized and closed together with this form.
                Me.AddOwnedForm(connectionForm)
                connectionForm.Show()
            End If
        Catch
        End Try
    End Sub

End Class
