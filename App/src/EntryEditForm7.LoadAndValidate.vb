' Restores the form's saved selections on load, validates the required ones before use, and writes
' them back when the form closes. On load it first checks two gating conditions, then shows a wait
' form and sets the date and time to now. It builds each lookup's data-source text into the
' editor's Tag, binds the editor from it, and restores saved values in a fixed order. After
' several of those values it calls the handler that depends on them. On close, the same controls
' are written back to DataAccess.SettingsKey under the same setting identifiers the load reads, so
' the values round-trip between sessions.
Partial Public NotInheritable Class EntryEditForm7
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents filterEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GetSearchLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GetLookupGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DescriptionLabel1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSeparatorTop As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents GetSeparatorMiddle As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents GetSeparatorBottom As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents NotesLabel1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GetSortLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CheckEdit16 As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Data-source text built during load from the account-list settings; GetLookUpEdit3 and
    ''' GetSortLookUp both use it as their Tag and binding source.
    ''' </summary>
    Private _lookupQuery As String

    ''' <summary>
    ''' Runs after the form has closed. Each call pairs a control with the same
    ''' CallerVerifier.GetString2 identifier that HandleFormLoad reads, so a value saved here is the
    ''' one restored next time. An exception stops the remaining saves, and its message is shown in
    ''' a timed alert for 10000 ms (10 seconds).
    ''' </summary>
    Private Sub SaveSettingsOnClose(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            AppHelper.SaveLookUpRegistryValue(LookUpEdit3, CallerVerifier.GetString2(-1144342208))
            AppHelper.SaveLookUpRegistryValue(LookUpEdit2, CallerVerifier.GetString2(-1144342185))
            AppHelper.SaveLookUpRegistryValue(LookUpEdit1, CallerVerifier.GetString2(-1144342215))
            AppHelper.SaveLookUpRegistryValue(LookUpEdit4, CallerVerifier.GetString2(-1144342270))

            ' Only these four search lookups are persisted; the other search lookups bound during
            ' load are not saved here.
            GridHelper.SaveSearchLookUpValue(SearchLookUpEdit1, CallerVerifier.GetString2(-1144341781))
            GridHelper.SaveSearchLookUpValue(SearchLookUpEdit3, CallerVerifier.GetString2(-1144341767))
            GridHelper.SaveSearchLookUpValue(GetSearchLookUpEdit45, CallerVerifier.GetString2(-1144341809))
            GridHelper.SaveSearchLookUpValue(SearchLookUpEdit4, CallerVerifier.GetString2(-1144341795))

            AppHelper.SaveCheckRegistryValue(GetCheckEdit7, CallerVerifier.GetString2(-1144341854))
            AppHelper.SaveCheckRegistryValue(GetCheckEdit6, CallerVerifier.GetString2(-1144341834))
            AppHelper.SaveCheckRegistryValue(GetEnableCheck, CallerVerifier.GetString2(-1144341861))
            AppHelper.SaveCheckRegistryValue(CheckEdit16, CallerVerifier.GetString2(-1144341906))
            ' Memo texts are saved unconditionally, but on load they are restored only into an
            ' empty memo.
            AppHelper.SaveMemoRegistryValue(MemoEdit1, CallerVerifier.GetString2(-1144341937))
            AppHelper.SaveMemoRegistryValue(MemoEdit2, CallerVerifier.GetString2(-1144341922))
            ' GetLookUpEdit33 is written straight to the settings key as a String value instead of
            ' through a helper. HandleFormLoad reads it back with String.Empty as the default.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144341972), AppHelper.GetLookUpValueOrNull(GetLookUpEdit33, False), Microsoft.Win32.RegistryValueKind.String)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Order matters here: gating checks first, then binding every lookup, and only then restoring
    ''' saved values. A value can only be matched against a list that is already bound, and
    ''' dependent handlers run after the value they read.
    ''' </summary>
    Private Sub HandleFormLoad(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' When both conditions hold, an error box is shown and Close is requested.
            If MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(7) = CallerVerifier.GetString2(-1144101506) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144101514)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' The wait form is closed in the Finally block, so it also disappears when loading
            ' throws.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' Feature 212 must be allowed. Otherwise the wait form is closed first, and the
            ' message is built from translated text, the number 212, a separator string and
            ' AppHelper.AppInfo.
            If MainMenuHelper.IsFeatureAllowed(212, CallerVerifier.GetString2(-1144247508)) = False Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 212 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Date and time start at the current moment each time the form opens; they are not
            ' persisted.
            DateEdit1.DateTime = Now
            TimeEdit1.Time = Now
            ' The Tag holds the source text that the next call binds from. The text is assembled
            ' as prefix, then FormatLabelText output, then suffix.
            GetLookUpEdit33.Tag = CallerVerifier.GetString2(-1144254832) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144254495), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144254474)
            GridHelper.BindLookUpFromFile(GetLookUpEdit33, GetLookUpEdit33.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144228702), CallerVerifier.GetString2(-1144246835), False, 12)
            ' Restores the saved selection, defaulting to String.Empty when nothing was stored.
            GridHelper.SetLookUpEditValue(GetLookUpEdit33, DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144341972), String.Empty), False)
            ' If the restored value does not validate, for example because nothing was saved, the
            ' editor falls back to the default Id. That happens only when the default has a value;
            ' otherwise the editor keeps whatever the previous call left.
            If GridHelper.ValidateLookUpEdit(GetLookUpEdit33, String.Empty, False, False) = False Then
                If InvoiceModels.Status.AD_FPA_EKTOS_Id_Default.HasValue Then

                    GetLookUpEdit33.EditValue = InvoiceModels.Status.AD_FPA_EKTOS_Id_Default
                End If
            End If
            ' LookUpEdit1 and LookUpEdit4 are built from identical source text, so both offer the
            ' same list.
            LookUpEdit1.Tag = CallerVerifier.GetString2(-1144342006) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144219520) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(LookUpEdit1, LookUpEdit1.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)
            LookUpEdit4.Tag = CallerVerifier.GetString2(-1144342006) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144219520) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            GridHelper.BindLookUpFromFile(LookUpEdit4, LookUpEdit4.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)
            ' SearchLookUpEdit5 and SearchLookUpEdit4 share one source text, bound from the
            ' database with the same arguments.
            SearchLookUpEdit5.Tag = CallerVerifier.GetString2(-1144214797) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144243326), False) & CallerVerifier.GetString2(-1144215006)
            GridHelper.BindSearchLookUpFromDatabase(SearchLookUpEdit5, SearchLookUpEdit5.Properties.View, SearchLookUpEdit5.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144046671), String.Empty, True, True)
            SearchLookUpEdit4.Tag = CallerVerifier.GetString2(-1144214797) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144243326), False) & CallerVerifier.GetString2(-1144215006)
            GridHelper.BindSearchLookUpFromDatabase(SearchLookUpEdit4, SearchLookUpEdit4.Properties.View, SearchLookUpEdit4.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144046671), String.Empty, True, True)

            ' One source text is shared by six search lookups. The Tags are assigned before the
            ' bind calls because each bind call is given its editor's Tag.
            SearchLookUpEdit1.Tag = CallerVerifier.GetString2(-1144341691) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144254220)
            SearchLookUpEdit2.Tag = SearchLookUpEdit1.Tag
            GetSearchLookUp.Tag = SearchLookUpEdit1.Tag
            GetSearchLookUpEdit59.Tag = SearchLookUpEdit1.Tag
            SearchLookUpEdit3.Tag = SearchLookUpEdit1.Tag
            GetSearchLookUpEdit45.Tag = SearchLookUpEdit1.Tag
            GridHelper.BindSearchLookUpFromDatabase(SearchLookUpEdit1, SearchLookUpEdit1.Properties.View, SearchLookUpEdit1.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), String.Empty, True, True)
            GridHelper.BindSearchLookUpFromDatabase(SearchLookUpEdit2, SearchLookUpEdit2.Properties.View, SearchLookUpEdit2.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), String.Empty, True, True)
            GridHelper.BindSearchLookUpFromDatabase(GetSearchLookUp, SearchLookUpEdit2.Properties.View, GetSearchLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), String.Empty, True, True)
            GridHelper.BindSearchLookUpFromDatabase(GetSearchLookUpEdit59, SearchLookUpEdit2.Properties.View, GetSearchLookUpEdit59.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), String.Empty, True, True)
            GridHelper.BindSearchLookUpFromDatabase(SearchLookUpEdit3, SearchLookUpEdit3.Properties.View, SearchLookUpEdit3.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), String.Empty, True, True)
            GridHelper.BindSearchLookUpFromDatabase(GetSearchLookUpEdit45, SearchLookUpEdit3.Properties.View, GetSearchLookUpEdit45.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), String.Empty, True, True)
            LookUpEdit3.Tag = CallerVerifier.GetString2(-1144341348) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341465), String.Empty, False) & CallerVerifier.GetString2(-1144341454)
            GridHelper.BindLookUpFromFile(LookUpEdit3, LookUpEdit3.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144149968), String.Empty, False, 12)
            LookUpEdit2.Tag = CallerVerifier.GetString2(-1144213995) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213632), String.Empty, False) & CallerVerifier.GetString2(-1144213609)
            GridHelper.BindLookUpFromFile(LookUpEdit2, LookUpEdit2.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144213696), String.Empty, False, 12)
            ' The account list is used only when the flag setting equals 1 and the list setting is
            ' non-empty. Semicolons become commas before insertion, so a stored "A;B;C" enters the
            ' query as "A,B,C". In the other case the query omits the list, and both branches end
            ' with the same folder and label suffix.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144341015), False) = 1 And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144341047), String.Empty).ToString.Length > 0 Then
                Dim accountList As String = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144341047), String.Empty).ToString.Replace(";"c, ","c)
                _lookupQuery = CallerVerifier.GetString2(-1144341080) & accountList & CallerVerifier.GetString2(-1144340759) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1144340821)
            Else
                _lookupQuery = CallerVerifier.GetString2(-1144340844) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1144340821)
            End If
            ' Both editors get the same query, so the sort lookup offers the same rows as
            ' GetLookUpEdit3.
            GetLookUpEdit3.Tag = _lookupQuery
            GetSortLookUp.Tag = _lookupQuery
            GridHelper.BindLookUpFromFile(GetLookUpEdit3, GetLookUpEdit3.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)
            GridHelper.BindLookUpFromFile(GetSortLookUp, GetSortLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)


            ' Each restore is followed directly by its dependent handler, called with Nothing
            ' arguments, so dependent fields reflect the restored value before the next restore
            ' runs.
            GridHelper.LoadLookUpValue(LookUpEdit1, CallerVerifier.GetString2(-1144342215))

            LoadCustomerDetails(Nothing, Nothing)

            GridHelper.LoadLookUpValue(LookUpEdit4, CallerVerifier.GetString2(-1144342270))

            LoadRank(Nothing, Nothing)

            ' SearchLookUpEdit4 is restored before SearchLookUpEdit1, and OnPrimaryLookupChanged
            ' runs only after both are set.
            GridHelper.LoadSearchLookUpValue(SearchLookUpEdit4, CallerVerifier.GetString2(-1144341795))
            GridHelper.LoadSearchLookUpValue(SearchLookUpEdit1, CallerVerifier.GetString2(-1144341781))
            OnPrimaryLookupChanged(Nothing, Nothing)


            ' RecalculateFirst follows SearchLookUpEdit3 and RecalculateSecond follows
            ' GetSearchLookUpEdit45, each seeing its own restored value.
            GridHelper.LoadSearchLookUpValue(SearchLookUpEdit3, CallerVerifier.GetString2(-1144341767))
            RecalculateFirst(Nothing, Nothing)
            GridHelper.LoadSearchLookUpValue(GetSearchLookUpEdit45, CallerVerifier.GetString2(-1144341809))
            RecalculateSecond(Nothing, Nothing)
            GridHelper.LoadLookUpValue(LookUpEdit3, CallerVerifier.GetString2(-1144342208))

            GridHelper.LoadLookUpValue(LookUpEdit2, CallerVerifier.GetString2(-1144342185))

            ' Check states are restored last, after all lookups and their handlers have run.
            GridHelper.LoadCheckEditValue(GetCheckEdit7, CallerVerifier.GetString2(-1144341854))
            GridHelper.LoadCheckEditValue(GetEnableCheck, CallerVerifier.GetString2(-1144341861))
            GridHelper.LoadCheckEditValue(GetCheckEdit6, CallerVerifier.GetString2(-1144341834))
            GridHelper.LoadCheckEditValue(CheckEdit16, CallerVerifier.GetString2(-1144341906))


            ' A saved memo text is applied only when the memo is still empty and a non-empty value
            ' was stored. Text already in the memo is therefore never overwritten.
            If ((MemoEdit1.Text.Length = 0) And (DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144341937), String.Empty).ToString.Length) > 0) Then
                MemoEdit1.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144341937), String.Empty)
            End If
            If ((MemoEdit2.Text.Length = 0) And (DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144341922), String.Empty).ToString.Length) > 0) Then
                MemoEdit2.Text = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144341922), String.Empty)
            End If

        Catch ex As Exception
            ' Load errors are shown with a prefix for 10000 ms; controls set before the failure
            ' keep their values.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString, 10000)
        Finally
            ' Translation and closing the wait form happen whether loading succeeded, failed or
            ' requested Close.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, which shows an information box
    ''' and returns False. So the user sees one message per attempt, always the first one that
    ''' applies. True is returned only when every applicable check passes, and any exception shows
    ''' an error box and returns False.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Try
            ' A value of 0 in GetTextEdit30 is rejected before any lookup is checked.
            If GetTextEdit30.EditValue = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144340582)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            ' LookUpEdit3, LookUpEdit1, SearchLookUpEdit5 and SearchLookUpEdit1 must always hold a
            ' valid selection, whatever GetEnableCheck says.
            If GridHelper.ValidateLookUpEdit(LookUpEdit3, String.Empty, False, False) = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144340721)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            If GridHelper.ValidateLookUpEdit(LookUpEdit1, String.Empty, False, False) = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144356666)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            If GridHelper.ValidateSearchLookUpEdit(SearchLookUpEdit5, String.Empty, False, False) = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144356793)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            If GridHelper.ValidateSearchLookUpEdit(SearchLookUpEdit1, String.Empty, False, False) = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144356354)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            ' These four selections are required only while GetEnableCheck is checked. Otherwise
            ' they may stay empty.
            If GetEnableCheck.Checked Then
                If GridHelper.ValidateLookUpEdit(LookUpEdit4, String.Empty, False, False) = False Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144356493)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If
                If GridHelper.ValidateSearchLookUpEdit(SearchLookUpEdit4, String.Empty, False, False) = False Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144356124)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If
                If GridHelper.ValidateSearchLookUpEdit(SearchLookUpEdit3, String.Empty, False, False) = False Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144356197)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If
                If GridHelper.ValidateSearchLookUpEdit(GetSearchLookUpEdit45, String.Empty, False, False) = False Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144356352)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If
            End If
            ' Reached only after every unconditional check and, when GetEnableCheck is checked,
            ' the four conditional ones have passed.
            Return True
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Resets two text fields and sets both picture edits to the image from
    ''' ImageResources.GetBitmap0142. Lookups, memos and check states are left unchanged.
    ''' </summary>
    Private Sub ClearInputs()

        GetTextEdit10.Text = String.Empty
        TextEdit8.Text = String.Empty

        ' Each picture edit gets its own call to GetBitmap0142 rather than sharing one returned
        ' value.
        PictureEdit15.Image = ImageResources.GetBitmap0142()
        GetPictureEdit14.Image = ImageResources.GetBitmap0142()
    End Sub

End Class
