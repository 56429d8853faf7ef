' Clears, seeds and fills the record editors, and copies a set of them to and from a JSON text
' held in SecondaryMemoEdit. ConfigureEditors stores each lookup's query text in its Tag and binds
' from it, and it also sets _entityId, which ApplyNewRecordDefaults later uses for a new record.
' ConfigureEditors must therefore run first for that default to take effect. SaveToJson reads the
' editors into a PaymentGateway2.ServiceInvoiceDetails and serializes it, LoadFromJson does the
' reverse, and ReloadForm calls LoadFromJson after SaveRecord succeeds. ClearFields, ReloadForm
' and ConfirmAndSubmit each leave _isDirty False when they finish normally.
Imports DevExpress.XtraEditors

Partial Class DataBrowserForm
    Inherits XtraForm

    ''' <summary>
    ''' Selects the new-record path: ConfigureEditors picks the ItemSearchLookUp query text by it,
    ''' and ApplyNewRecordDefaults does nothing unless it is True.
    ''' </summary>
    Private _isNewRecord As Boolean
    ''' <summary>
    ''' Spliced into the script text that ConfirmAndSubmit builds, next to _currentId.
    ''' </summary>
    Private _tableName As String

    Private Sub SetBarItemsVisibility(aa As Boolean)
        ' All six bar items get one shared visibility: Always for True, Never for False.
        PrimaryBarButton.Visibility = If(aa, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
        SecondaryBarButton.Visibility = If(aa, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
        TertiaryBarButton.Visibility = If(aa, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
        QuaternaryBarButton.Visibility = If(aa, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
        ' StatusStaticItemTwo is a static item, not a button, but it follows the same flag as the
        ' buttons around it.
        StatusStaticItemTwo.Visibility = If(aa, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
        QuinaryBarButton.Visibility = If(aa, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
    End Sub

    ''' <summary>
    ''' Puts every editor back to its empty state. Most lookups and dates get DBNull.Value so no
    ''' entry is selected, while text editors get an empty string and check editors get False.
    ''' </summary>
    Private Sub ClearFields()
        Try
            NoteEdit.Text = String.Empty
            PrimaryTextEdit.Text = String.Empty
            TertiaryLookUp.EditValue = DBNull.Value
            SecondaryLookUp.EditValue = DBNull.Value
            PrimaryLookUp.EditValue = DBNull.Value
            ItemSearchLookUp.EditValue = DBNull.Value
            EndDateEdit.EditValue = DBNull.Value
            GetFirstDateEdit.EditValue = DBNull.Value
            DescriptionEdit.Text = String.Empty
            TypeComboBox.Text = String.Empty
            StatusComboBox.Text = String.Empty
            GetFirstComboBox.Text = String.Empty
            TransmissionFailureCheckEdit.Checked = False
            TertiaryCheckEdit.Checked = False
            ' QuaternaryLookUp and QuinaryLookUp are set to 1 instead of being emptied, so they
            ' still hold a selection after a clear.
            QuaternaryLookUp.EditValue = 1
            QuinaryLookUp.EditValue = 1
            PrimaryCheckEdit.Checked = False
            SecondaryDateEdit.EditValue = DBNull.Value
            PrimaryDateEdit.EditValue = DBNull.Value
            CategoryLookUp.EditValue = DBNull.Value
            PrimaryMemoEdit.Text = String.Empty
            ServiceCategoryLookUp.EditValue = DBNull.Value
            SecondLookUp.EditValue = DBNull.Value
            ThirdLookUp.EditValue = DBNull.Value
            SecondCheckEdit.Checked = False
            EntryCompletionCheckEdit.Checked = False
            ThirdCheckEdit.Checked = False
            ' Holds numeric zero rather than an empty value, so SaveToJson's CDec on a cleared
            ' form gives an amount of 0.
            GetNinthTextEdit.EditValue = 0.0
            ThirdMemo.Text = String.Empty
            TenthTextEdit.Text = String.Empty
            FourthMemo.Text = String.Empty
            FirstSearchLookUp.EditValue = DBNull.Value
            ItemSearchEdit.EditValue = DBNull.Value
            ' Takes the current InvoiceModels.Status value instead of an empty string, so this
            ' field is never blank after a clear.
            GetEleventhTextEdit.Text = InvoiceModels.Status.DCL_FIMNumber
            GetTwelfthTextEdit.Text = String.Empty
            ' Set to DateTime.MinValue rather than DBNull because SaveToJson reads
            ' IssueDateEdit.DateTime and CDate(StartTimeEdit.EditValue), and both need a date.
            IssueDateEdit.DateTime = DateTime.MinValue
            StartTimeEdit.Time = DateTime.MinValue
            CommentEdit.Text = String.Empty
            ' The flag is cleared only after every editor has been reset, and RefreshTitle is
            ' called once it is False.
            _isDirty = False
            RefreshTitle()
        Catch ex As Exception
            ' An exception stops the reset at the failing editor, so the editors after it and
            ' _isDirty keep their earlier values.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460569) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only for a new record: it seeds the end date with the current local time and sets fixed
    ''' or InvoiceModels.Status defaults on three lookups, then calls ReloadData.
    ''' </summary>
    Private Sub ApplyNewRecordDefaults()
        Try
            If _isNewRecord Then
                EndDateEdit.EditValue = Now()
                PrimaryLookUp.EditValue = 1
                SecondaryLookUp.EditValue = InvoiceModels.Status.DCL_TypeCompany
                ItemSearchLookUp.EditValue = InvoiceModels.Status.DCL_PelatisDefault
                ' _entityId comes from the scalar query in ConfigureEditors; zero or a negative
                ' value leaves TertiaryLookUp as it was.
                If _entityId > 0 Then TertiaryLookUp.EditValue = _entityId
                ReloadData()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144507540) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Each Tag must be assigned before its bind call, because the bind reads the query text back
    ''' through CStr(Tag). A failure part-way leaves the later editors unbound and shows a single
    ''' alert.
    ''' </summary>
    Private Sub ConfigureEditors()
        Try
            TertiaryLookUp.Tag = String.Format(CallerVerifier.GetString2(-1144464120), DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144463751), String.Empty, False))
            GridHelper.BindLookUpFromFile(TertiaryLookUp, CStr(TertiaryLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144031413), String.Empty, False, 12)
            ' Filled here, between the lookup bindings, and read later by ApplyNewRecordDefaults.
            _entityId = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144463796))
            SecondaryLookUp.Tag = String.Format(CallerVerifier.GetString2(-1144463819), DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144329556), String.Empty, False))
            GridHelper.BindLookUpFromFile(SecondaryLookUp, CStr(SecondaryLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)
            CategoryLookUp.Tag = String.Format(CallerVerifier.GetString2(-1144463583), DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144329556), String.Empty, False))
            GridHelper.BindLookUpFromFile(CategoryLookUp, CStr(CategoryLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)
            InvoiceModels.LoadStatus(FormLauncher.PostingGroup)
            QuaternaryLookUp.Tag = String.Format(CallerVerifier.GetString2(-1144479671), DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144329556), String.Empty, False))
            GridHelper.BindLookUpFromFile(QuaternaryLookUp, CStr(QuaternaryLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)
            ' QuinaryLookUp's source text is built in code: twelve entries, one per loop pass,
            ' joined by a separator and followed by a fixed tail.
            Dim data = New List(Of String)
            For nn = 1 To 12
                ' nn is passed as both format arguments, so on the third pass both slots receive
                ' 3.
                data.Add(String.Format(CallerVerifier.GetString2(-1144479354), nn, nn))
            Next
            Dim br As String = String.Join(CallerVerifier.GetString2(-1144479425), data) & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144329556), String.Empty, False) & CallerVerifier.GetString2(-1144479479)
            QuinaryLookUp.Tag = br
            GridHelper.BindLookUpFromFile(QuinaryLookUp, CStr(QuinaryLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)
            PrimaryLookUp.Tag = CallerVerifier.GetString2(-1144479458)
            GridHelper.BindLookUpFromFile(PrimaryLookUp, CStr(PrimaryLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)
            ' New and existing records get different query prefixes, and only the new-record
            ' prefix embeds DataAccess.ExportFolderName; the tail after it is the same for both.
            If _isNewRecord Then
                ItemSearchLookUp.Tag = String.Format(CallerVerifier.GetString2(-1144479219), DataAccess.ExportFolderName) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144243326), False) & CallerVerifier.GetString2(-1144215006)
            Else
                ItemSearchLookUp.Tag = CallerVerifier.GetString2(-1144214797) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144243326), False) & CallerVerifier.GetString2(-1144215006)
            End If
            ' Search lookups are bound through their grid view, and the auto-filter row is
            ' switched on only after binding.
            GridHelper.BindSearchLookUpFromDatabase(ItemSearchLookUp, ItemSearchLookUp.Properties.View, CStr(ItemSearchLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144046671), CallerVerifier.GetString2(-1144215015), True, True)
            ItemSearchLookUp.Properties.View.OptionsView.ShowAutoFilterRow = True
            ServiceCategoryLookUp.Tag = String.Format(CallerVerifier.GetString2(-1144478908), DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144329556), String.Empty, False))
            GridHelper.BindLookUpFromFile(ServiceCategoryLookUp, CStr(ServiceCategoryLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)
            SecondLookUp.Tag = String.Format(CallerVerifier.GetString2(-1144478394), DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144329556), String.Empty, False))
            GridHelper.BindLookUpFromFile(SecondLookUp, CStr(SecondLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)
            ThirdLookUp.Tag = String.Format(CallerVerifier.GetString2(-1144478098), DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144329556), String.Empty, False))
            GridHelper.BindLookUpFromFile(ThirdLookUp, CStr(ThirdLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)
            ' Built by joining fixed text pieces with DataAccess.DefaultBackgroundPath, which
            ' appears six times, plus one FormatLabelText result near the end.
            FirstSearchLookUp.Tag = CallerVerifier.GetString2(-1144214556) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043021) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043094) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144477899) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213770), CallerVerifier.GetString2(-1144245953), False) & CallerVerifier.GetString2(-1144213839)
            GridHelper.BindSearchLookUpFromDatabase(FirstSearchLookUp, FirstSearchLookUp.Properties.View, CStr(FirstSearchLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144106731), CallerVerifier.GetString2(-1144477123), True, True)
            FirstSearchLookUp.Properties.View.OptionsView.ShowAutoFilterRow = True
            ' ItemSearchEdit reuses FirstSearchLookUp's Tag and the same binding arguments, so
            ' both editors list the same rows; changing that query text changes both.
            ItemSearchEdit.Tag = FirstSearchLookUp.Tag
            GridHelper.BindSearchLookUpFromDatabase(ItemSearchEdit, ItemSearchEdit.Properties.View, CStr(ItemSearchEdit.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144106731), CallerVerifier.GetString2(-1144477123), True, True)
            ItemSearchEdit.Properties.View.OptionsView.ShowAutoFilterRow = True
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460322) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Checks feature 8 first. If it is not allowed, an error box shows the number 8 and
    ''' AppHelper.AppInfo and nothing else runs.
    ''' </summary>
    Private Sub ConfirmAndSubmit(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If Not MainMenuHelper.IsFeatureAllowed(8, CallerVerifier.GetString2(-1144254003)) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(8) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            ' The default button is Button2, so pressing Enter picks No; No and Cancel both end
            ' without running anything.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144253709)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Dim data = New List(Of String)
                ' One script is built from _tableName and _currentId and run as the only entry in
                ' the list.
                data.Add(CallerVerifier.GetString2(-1144253916) & _tableName & CallerVerifier.GetString2(-1144253943) & _currentId.ToString() & CallerVerifier.GetString2(-1144253922))
                ' Only a True result refreshes the records form, marks the record saved and
                ' closes; on False the form stays open and its flags are unchanged.
                If DataAccess2.RunScriptsWithProgressAndSql(Me, data, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                    If ServiceRegistry.GetRecordsForm9() IsNot Nothing Then
                        ServiceRegistry.GetRecordsForm9().ReloadData(Nothing, Nothing)
                    End If
                    _isSaved = True
                    ' _isDirty is cleared before Me.Close() runs.
                    _isDirty = False
                    Me.Close()
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub CloseForm(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs)
        Me.Close()
    End Sub

    Private Sub ResetErrorState()
        Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OnLoadPlaceholder()
    End Sub

    ''' <summary>
    ''' Parses SecondaryMemoEdit.Text with PaymentGateway2.JsonSettings. A Nothing result leaves
    ''' every editor untouched. Malformed text throws before any editor is written and shows an
    ''' alert instead.
    ''' </summary>
    Private Sub LoadFromJson()
        Try
            Dim transData = Newtonsoft.Json.JsonConvert.DeserializeObject(Of PaymentGateway2.ServiceInvoiceDetails)(SecondaryMemoEdit.Text, PaymentGateway2.JsonSettings)
            If transData Is Nothing Then Return
            QuaternaryLookUp.EditValue = transData.ServiceType
            PrimaryCheckEdit.Checked = transData.Isperiodicity
            SecondaryDateEdit.DateTime = transData.fromAgreedPeriodDate
            PrimaryDateEdit.DateTime = transData.toAgreedPeriodDate
            QuinaryLookUp.EditValue = transData.periodicity
            TransmissionFailureCheckEdit.Checked = transData.transmissionFailure
            TertiaryCheckEdit.Checked = transData.foreignVehicle
            GetFirstComboBox.Text = transData.vehicleCategory
            PrimaryMemoEdit.Text = transData.comments
            ServiceCategoryLookUp.EditValue = transData.providedServiceCategory
            SecondLookUp.EditValue = transData.invoiceKind
            ThirdLookUp.EditValue = transData.reasonNonIssueType
            GetNinthTextEdit.EditValue = transData.amount
            ThirdMemo.Text = transData.providedServiceCategoryOther
            SecondCheckEdit.Checked = transData.nonIssueInvoice
            EntryCompletionCheckEdit.Checked = transData.entryCompletion
            ThirdCheckEdit.Checked = transData.isDiffVehReturnLocation
            TenthTextEdit.Text = transData.vehicleReturnLocation
            FourthMemo.Text = transData.commentsUpdate
            ' TimId2 is the nullable integer that SaveToJson writes from ItemSearchEdit.
            ItemSearchEdit.EditValue = transData.TimId2
            NameEdit.Text = transData.correlateId2
            CorrelationIdEdit.Text = transData.correlateIdFIM
            CommentEdit.Text = transData.QrCode
            GetEleventhTextEdit.Text = transData.FIMNumber
            GetTwelfthTextEdit.Text = transData.FIMAA
            IssueDateEdit.DateTime = transData.FIMIssueDate
            ' The time goes to EditValue, while the issue date goes to the DateTime property of
            ' its editor.
            StartTimeEdit.EditValue = transData.FIMIssueTime
            CategoryLookUp.EditValue = transData.MovementPurpose
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144025412) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Starts from a fresh object, so a lookup that fails its ValidateLookUpEdit check leaves its
    ''' property at the default of a new ServiceInvoiceDetails.
    ''' </summary>
    Private Sub SaveToJson()
        Try
            Dim transData = New PaymentGateway2.ServiceInvoiceDetails
            If GridHelper.ValidateLookUpEdit(QuaternaryLookUp, String.Empty, False, False) Then transData.ServiceType = CInt(QuaternaryLookUp.EditValue)
            transData.Isperiodicity = PrimaryCheckEdit.Checked
            ' .Date drops the time of day, so a value of 14:30 becomes midnight of the same day;
            ' FIMIssueDate further down keeps the full DateTime.
            transData.fromAgreedPeriodDate = SecondaryDateEdit.DateTime.Date
            transData.toAgreedPeriodDate = PrimaryDateEdit.DateTime.Date
            If GridHelper.ValidateLookUpEdit(QuinaryLookUp, String.Empty, False, False) Then transData.periodicity = CInt(QuinaryLookUp.EditValue)
            transData.transmissionFailure = TransmissionFailureCheckEdit.Checked
            transData.foreignVehicle = TertiaryCheckEdit.Checked
            transData.vehicleCategory = GetFirstComboBox.Text
            transData.comments = PrimaryMemoEdit.Text
            If GridHelper.ValidateLookUpEdit(ServiceCategoryLookUp, String.Empty, False, False) Then transData.providedServiceCategory = CInt(ServiceCategoryLookUp.EditValue)
            If GridHelper.ValidateLookUpEdit(SecondLookUp, String.Empty, False, False) Then transData.invoiceKind = CInt(SecondLookUp.EditValue)
            If GridHelper.ValidateLookUpEdit(ThirdLookUp, String.Empty, False, False) Then transData.reasonNonIssueType = CInt(ThirdLookUp.EditValue)
            ' CDec on a DBNull EditValue throws, so the catch shows an alert and SecondaryMemoEdit
            ' keeps its previous text.
            transData.amount = CDec(GetNinthTextEdit.EditValue)
            transData.providedServiceCategoryOther = ThirdMemo.Text
            transData.nonIssueInvoice = SecondCheckEdit.Checked
            transData.entryCompletion = EntryCompletionCheckEdit.Checked
            transData.isDiffVehReturnLocation = ThirdCheckEdit.Checked
            transData.vehicleReturnLocation = TenthTextEdit.Text
            transData.commentsUpdate = FourthMemo.Text
            ' DirectCast to Integer? succeeds only when the EditValue is a boxed Integer or
            ' Nothing, and it is tried only when the search edit passes validation.
            If GridHelper.ValidateSearchLookUpEdit(ItemSearchEdit, String.Empty, False, False) Then transData.TimId2 = DirectCast(ItemSearchEdit.EditValue, Integer?)
            transData.correlateId2 = NameEdit.Text
            transData.correlateIdFIM = CorrelationIdEdit.Text
            transData.QrCode = CommentEdit.Text
            transData.FIMNumber = GetEleventhTextEdit.Text
            transData.FIMAA = GetTwelfthTextEdit.Text
            transData.FIMIssueDate = IssueDateEdit.DateTime
            ' CDate needs EditValue to hold a date; ClearFields sets the editor's Time to
            ' DateTime.MinValue for this reason.
            transData.FIMIssueTime = CDate(StartTimeEdit.EditValue)
            If GridHelper.ValidateLookUpEdit(CategoryLookUp, String.Empty, False, False) Then transData.MovementPurpose = CInt(CategoryLookUp.EditValue)
            ' Writes the JSON into SecondaryMemoEdit.Text, the same text LoadFromJson parses.
            SecondaryMemoEdit.Text = Newtonsoft.Json.JsonConvert.SerializeObject(transData)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144025463) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub ReloadForm(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' Fields are reloaded only when SaveRecord() returns True.
            If SaveRecord() Then
                ' After a save, the editors are reloaded from the JSON text before _isDirty is
                ' cleared.
                LoadFromJson()
                _isDirty = False
                If ServiceRegistry.GetRecordsForm9() IsNot Nothing Then
                    ServiceRegistry.GetRecordsForm9().ReloadData(Nothing, Nothing)
                    ' Counters are updated only when the records form exists and _gridView is set.
                    If _gridView IsNot Nothing Then
                        UpdateCounters()
                    End If
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Stores the query text in the shared DataAccess.ControlTypeName, then runs it as a scalar.
    ''' The result is True for 10 or more, so 9 gives False and 10 gives True. Any exception also
    ''' returns True.
    ''' </summary>
    Private Function HasEnoughRecords() As Boolean
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144476742)
            Dim nAge As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            If nAge >= 10 Then
                Return True
            End If
            Return False
        Catch
            Return True
        End Try
    End Function
End Class
