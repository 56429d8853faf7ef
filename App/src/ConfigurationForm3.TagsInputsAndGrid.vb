' Binds the form's lookups and combo boxes, resets every editor to a default, reloads control
' values for a page, and checks the entries before they are accepted. InitializeTags stores a
' composed string in each lookup's Tag and passes that same Tag to GridHelper for binding, so the
' lookups have items only after it runs. ReloadGrid fills the controls from DataAccess2 through
' the shared _keys array and _controls list. Whatever happens during the load, it ends in
' UpdateResultControls, which sets the shared DataAccess.ControlTypeName again to decide whether
' three buttons show. ValidateInput uses FirstEmptyFieldIndex to cap _spinCount by how many
' leading text fields are filled. InitializeTags, ResetInputs and UpdateResultControls catch their
' own errors and show them with GridHelper.ShowTimedAlert, while the two check functions return a
' fallback value instead.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class ConfigurationForm3
    Inherits XtraForm

    ''' <summary>
    ''' Sets the Tag of each lookup and then binds the lookup from that Tag, so each Tag assignment
    ''' must come before its bind call. One Try covers every binding, so an exception in any step
    ''' skips all the bindings after it and only shows an alert.
    ''' </summary>
    Private Sub InitializeTags()

        Try


            ' The Tag is built from fixed strings with translated pieces between them, so the text
            ' depends on the current language when this runs. The bind call on the next line
            ' receives the Tag itself as its source argument.
            PrimaryLookUp.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354937)) & CallerVerifier.GetString2(-1144859291) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354950)) & CallerVerifier.GetString2(-1144858885) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354977)) & CallerVerifier.GetString2(-1144185672)
            ' All four numbered lookups pass the same second string key, an empty string, False
            ' and 12, and differ only in the Tag built for each.
            GridHelper.BindLookUpFromFile(PrimaryLookUp, PrimaryLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)
            QuaternaryLookUp.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1143355062)) & CallerVerifier.GetString2(-1144859291) & TranslationModule.Translate(CallerVerifier.GetString2(-1143355103)) & CallerVerifier.GetString2(-1144858885) & TranslationModule.Translate(CallerVerifier.GetString2(-1144869288)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(QuaternaryLookUp, QuaternaryLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)
            TertiaryLookUp.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1143355106)) & CallerVerifier.GetString2(-1144859291) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354663)) & CallerVerifier.GetString2(-1144858885) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354746)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(TertiaryLookUp, TertiaryLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)


            SecondaryLookUp.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354801)) & CallerVerifier.GetString2(-1144859291) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354844)) & CallerVerifier.GetString2(-1144858885) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354857)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(SecondaryLookUp, SecondaryLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)

            ' GroupLookUp and UnitLookUp get identical Tag expressions and identical bind
            ' arguments, so both are filled from the same source.
            GroupLookUp.Tag = CallerVerifier.GetString2(-1143354412) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144281412), String.Empty, False) & CallerVerifier.GetString2(-1144883626)
            GridHelper.BindLookUpFromFile(GroupLookUp, GroupLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144099841), String.Empty, False, 12)


            UnitLookUp.Tag = CallerVerifier.GetString2(-1143354412) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144281412), String.Empty, False) & CallerVerifier.GetString2(-1144883626)
            GridHelper.BindLookUpFromFile(UnitLookUp, UnitLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144099841), String.Empty, False, 12)


            ' ModeLookUp, OptionsLookUp and FilterSourceLookUp share the second key -1144256874
            ' instead of the one used by the numbered lookups. OptionsLookUp and
            ' FilterSourceLookUp also build identical Tags.
            ModeLookUp.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1143199940)) & CallerVerifier.GetString2(-1143123319) & TranslationModule.Translate(CallerVerifier.GetString2(-1143199556)) & CallerVerifier.GetString2(-1144310472) & TranslationModule.Translate(CallerVerifier.GetString2(-1144232838)) & CallerVerifier.GetString2(-1143354529)
            GridHelper.BindLookUpFromFile(ModeLookUp, ModeLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)

            OptionsLookUp.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354158)) & CallerVerifier.GetString2(-1143123319) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354217)) & CallerVerifier.GetString2(-1144858885) & TranslationModule.Translate(CallerVerifier.GetString2(-1144922556)) & CallerVerifier.GetString2(-1144310472) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354244)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(OptionsLookUp, OptionsLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)
            FilterSourceLookUp.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354158)) & CallerVerifier.GetString2(-1143123319) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354217)) & CallerVerifier.GetString2(-1144858885) & TranslationModule.Translate(CallerVerifier.GetString2(-1144922556)) & CallerVerifier.GetString2(-1144310472) & TranslationModule.Translate(CallerVerifier.GetString2(-1143354244)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(FilterSourceLookUp, FilterSourceLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)



            FilterLookUp.Tag = CallerVerifier.GetString2(-1143354309) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144399821), String.Empty, False) & CallerVerifier.GetString2(-1143353982)
            GridHelper.BindLookUpFromFile(FilterLookUp, FilterLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144853244), String.Empty, False, 12)

            ' Unlike the others, this search lookup is bound through BindSearchLookUpFromDatabase
            ' and is passed its grid view (Properties.View), with the last two flags set to True.
            ItemSearchLookUp.Tag = CallerVerifier.GetString2(-1143354047) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144242247), CallerVerifier.GetString2(-1144243326), False) & CallerVerifier.GetString2(-1143353674)
            GridHelper.BindSearchLookUpFromDatabase(ItemSearchLookUp, ItemSearchLookUp.Properties.View, ItemSearchLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144347577), String.Empty, True, True)

            ' Each of the eight combo boxes is filled by the same call with the same list source
            ' and the same arguments.
            GridHelper.FillComboBoxItems(_comboSort, AppHelper.GetPrinterNamesWithExtras(True, False), True, 12, False)


            GridHelper.FillComboBoxItems(_comboSeverity, AppHelper.GetPrinterNamesWithExtras(True, False), True, 12, False)
            GridHelper.FillComboBoxItems(_comboCurrency, AppHelper.GetPrinterNamesWithExtras(True, False), True, 12, False)
            GridHelper.FillComboBoxItems(_comboTimeZone, AppHelper.GetPrinterNamesWithExtras(True, False), True, 12, False)

            GridHelper.FillComboBoxItems(_comboMode, AppHelper.GetPrinterNamesWithExtras(True, False), True, 12, False)
            GridHelper.FillComboBoxItems(_comboUnit, AppHelper.GetPrinterNamesWithExtras(True, False), True, 12, False)
            GridHelper.FillComboBoxItems(_comboEncoding, AppHelper.GetPrinterNamesWithExtras(True, False), True, 12, False)
            GridHelper.FillComboBoxItems(_comboFormat, AppHelper.GetPrinterNamesWithExtras(True, False), True, 12, False)
            _lookUpLanguage.Tag = CallerVerifier.GetString2(-1144310755) & TranslationModule.Translate(CallerVerifier.GetString2(-1143353755)) & CallerVerifier.GetString2(-1143353850) & TranslationModule.Translate(CallerVerifier.GetString2(-1143353439)) & CallerVerifier.GetString2(-1144310401) & TranslationModule.Translate(CallerVerifier.GetString2(-1143353528)) & CallerVerifier.GetString2(-1144310472) & TranslationModule.Translate(CallerVerifier.GetString2(-1143353213)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(_lookUpLanguage, _lookUpLanguage.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)
            _lookUpTheme.Tag = CallerVerifier.GetString2(-1143398665) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1143398406), CallerVerifier.GetString2(-1144900812), False) & CallerVerifier.GetString2(-1143398449)
            ' _lookUpTheme is bound with a non-empty fifth argument, as are OwnerLookUp and
            ' SecondOwnerLookUp below, while the other lookups pass String.Empty there.
            GridHelper.BindLookUpFromFile(_lookUpTheme, _lookUpTheme.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1143398514), CallerVerifier.GetString2(-1143398555), False, 12)

            _lookUpFormat.Tag = CallerVerifier.GetString2(-1144310755) & TranslationModule.Translate(CallerVerifier.GetString2(-1143353310)) & CallerVerifier.GetString2(-1144310283) & TranslationModule.Translate(CallerVerifier.GetString2(-1143353337)) & CallerVerifier.GetString2(-1144310401) & TranslationModule.Translate(CallerVerifier.GetString2(-1143352870)) & CallerVerifier.GetString2(-1144310472) & TranslationModule.Translate(CallerVerifier.GetString2(-1143352935)) & CallerVerifier.GetString2(-1144310041) & TranslationModule.Translate(CallerVerifier.GetString2(-1143353018)) & CallerVerifier.GetString2(-1144944424)
            GridHelper.BindLookUpFromFile(_lookUpFormat, _lookUpFormat.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)
            OwnerLookUp.Tag = CallerVerifier.GetString2(-1143352597) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144391120), CallerVerifier.GetString2(-1144244396), False) & CallerVerifier.GetString2(-1144254474)
            GridHelper.BindLookUpFromFile(OwnerLookUp, OwnerLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144099841), CallerVerifier.GetString2(-1143352750), False, 12)
            SecondOwnerLookUp.Tag = CallerVerifier.GetString2(-1143352783) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144405635), CallerVerifier.GetString2(-1144244396), False) & CallerVerifier.GetString2(-1144254474)
            GridHelper.BindLookUpFromFile(SecondOwnerLookUp, SecondOwnerLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144099841), CallerVerifier.GetString2(-1143352454), False, 12)

            StatusLookUp.Tag = CallerVerifier.GetString2(-1144310755) & TranslationModule.Translate(CallerVerifier.GetString2(-1144902446)) & CallerVerifier.GetString2(-1144310283) & TranslationModule.Translate(CallerVerifier.GetString2(-1144902473)) & CallerVerifier.GetString2(-1144310401) & TranslationModule.Translate(CallerVerifier.GetString2(-1144902624)) & CallerVerifier.GetString2(-1144310472) & TranslationModule.Translate(CallerVerifier.GetString2(-1144902197)) & CallerVerifier.GetString2(-1144185672)
            GridHelper.BindLookUpFromFile(StatusLookUp, StatusLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)


        Catch ex As Exception
            ' The caught message is appended to a fixed prefix and shown with a display argument
            ' of 10000 instead of being thrown to the caller.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460569) & ex.Message.ToString, 10000)
        End Try

    End Sub
    ''' <summary>
    ''' Puts every editor back to its default. The numeric lookups go to 0 (ModeLookUp to 1), the
    ''' key-less lookups go to DBNull.Value, text fields become empty, and most check boxes become
    ''' False. An exception partway leaves the later editors unchanged.
    ''' </summary>
    Private Sub ResetInputs()
        Try
            PathTextEdit.EditValue = String.Empty
            PrimaryLookUp.EditValue = 0
            QuaternaryLookUp.EditValue = 0

            TertiaryLookUp.EditValue = 0
            SecondaryLookUp.EditValue = 0
            GroupLookUp.EditValue = DBNull.Value
            UnitLookUp.EditValue = DBNull.Value
            ' NoteTextEdit is a text editor, but here it is reset to the number 0 rather than to
            ' an empty string.
            NoteTextEdit.EditValue = 0
            ' SecondCheckBox is one of the few check boxes that defaults to True here.
            SecondCheckBox.EditValue = True
            FirstCheckBox.EditValue = False
            ' ModeLookUp defaults to 1 rather than 0, and _spinCount below also starts at 1.
            ModeLookUp.EditValue = 1
            OptionsLookUp.EditValue = 0
            FilterSourceLookUp.EditValue = 0
            ItemSearchLookUp.EditValue = DBNull.Value
            FilterLookUp.EditValue = DBNull.Value

            _lookUpLanguage.EditValue = 0
            _checkOptionThree.Checked = False
            _lookUpTheme.EditValue = DBNull.Value
            SearchCheckBox.Checked = False
            ThirdToggle.Checked = False
            ThirdCheckBox.Checked = False
            SearchTextEdit.Text = String.Empty
            SearchOptionCheckBox.Checked = False

            _comboSort.EditValue = String.Empty
            _textFilterLimit.EditValue = String.Empty
            _checkSortDescending.Checked = False
            _spinCount.EditValue = 1


            _textKey.EditValue = String.Empty
            _textLocation.EditValue = String.Empty
            _textServer.EditValue = String.Empty
            _textSender.EditValue = String.Empty
            _textEmail.EditValue = String.Empty
            _textTemplate.EditValue = String.Empty
            _textSubject.EditValue = String.Empty
            _comboSeverity.EditValue = String.Empty
            _comboCurrency.EditValue = String.Empty
            _comboTimeZone.EditValue = String.Empty
            _comboMode.EditValue = String.Empty
            _comboUnit.EditValue = String.Empty
            _comboEncoding.EditValue = String.Empty
            _comboFormat.EditValue = String.Empty



            _textRegion.EditValue = String.Empty
            _textSecret.EditValue = String.Empty
            _textToken.EditValue = String.Empty
            _textUrl.EditValue = String.Empty
            _textComment.EditValue = String.Empty
            _textAlias.EditValue = String.Empty
            _textReplyTo.EditValue = String.Empty
            _checkOptionTen.Checked = False
            _checkOptionNine.Checked = False
            _checkOptionEight.Checked = False
            _checkOptionSeven.Checked = False
            _checkOptionSix.Checked = False
            _checkOptionFive.Checked = False
            _checkOptionFour.Checked = False

            _textRetryCount.EditValue = String.Empty
            _textTimeout.EditValue = String.Empty
            _textDatabase.EditValue = String.Empty
            _textPassword.EditValue = String.Empty
            _textUser.EditValue = String.Empty
            _textPort.EditValue = String.Empty
            _textHost.EditValue = String.Empty


            _checkOptionTwo.Checked = False
            _checkOptionOne.Checked = False
            _lookUpFormat.EditValue = 0
            _textCustom.Text = String.Empty
            _checkNotify.Checked = False
            LockCheck.Checked = False
            ActiveCheckBox.Checked = False

            ' FilterCheckBox is not reset here, so editor enablement follows whatever state that
            ' box already holds. ReloadGrid makes the same call after loading.
            SetEditorsEnabled(FilterCheckBox.Checked)

            ' The two owner lookups are cleared last, after the enablement call, so they are reset
            ' even when SetEditorsEnabled has just disabled editors.
            OwnerLookUp.EditValue = DBNull.Value
            SecondOwnerLookUp.EditValue = DBNull.Value
        Catch ex As Exception


            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460322) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the values for the given page into the form's controls. The inner Catch discards any
    ''' load error, so the Finally block always runs.
    ''' </summary>
    Private Sub ReloadGrid(pageIndex As Integer)
        Try

            Try
                ' _isDirty stays True only while the load runs, and the Finally block sets it back
                ' to False on every path.
                _isDirty = True

                _pageIndex = pageIndex


                ' Creates one blank string per control, so _keys lines up index by index with
                ' _controls before the reader fills it.
                _keys = DataAccess.CreateBlankStrings(_controls.Count)

                DataAccess2.FillControlsFromReader(_keys, _activeSelection, _dataSourceName, _pageIndex, String.Empty, 10, Nothing)
                ' Copies _keys into the controls starting at index 0. This needs _keys to be
                ' filled and sized to _controls, which the two lines above ensure.
                GridHelper.FillControlValues(0, Me, _controls, _keys)
                ' DataAccess.ControlTypeName is shared state. It holds the text built here with
                ' the page index only until UpdateResultControls replaces it in the Finally block.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143352487) & _pageIndex.ToString & CallerVerifier.GetString2(-1144253922)
                ' The translated format string gets the integer returned for the text just built,
                ' and the result becomes the refresh button's caption.
                RefreshBarButton.Caption = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143352097)), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))
                Me.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143352210)) & PathTextEdit.Text

                SetEditorsEnabled(FilterCheckBox.Checked)

            Catch
            End Try

        Finally
            _isDirty = False
            ' The two lookups are copied after loading, so _cachedFirstValue and
            ' _cachedSecondValue hold whatever the lookups show once the load ends, even if the
            ' load failed.
            _cachedFirstValue = QuaternaryLookUp.EditValue
            _cachedSecondValue = PrimaryLookUp.EditValue



            ' Button visibility is refreshed after every reload, including a failed one.
            UpdateResultControls()
        End Try
    End Sub

    ''' <summary>
    ''' Asks DataAccess2 for an integer tied to the current _pageIndex and shows the refresh, export
    ''' and import buttons only when it is positive. For example, a result of 3 shows all three
    ''' buttons, and 0 or any negative value hides them.
    ''' </summary>
    Private Sub UpdateResultControls()
        Try
            ' This overwrites DataAccess.ControlTypeName, which ReloadGrid set just before for its
            ' own query.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143352225) & _pageIndex.ToString & CallerVerifier.GetString2(-1143351617)
            _elapsedSeconds = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)

            If _elapsedSeconds > 0 Then
                RefreshButton.Visible = True
                ExportButton.Visible = True
                ImportButton.Visible = True
            Else
                RefreshButton.Visible = False
                ExportButton.Visible = False
                ImportButton.Visible = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the position of the first empty field among seven text fields, checked in a fixed
    ''' order from _textKey (0) to _textSubject (6), and 7 when all of them have text. For example,
    ''' if key, location and server are filled but sender is empty, the result is 3. An exception
    ''' gives 0.
    ''' </summary>
    Private Function FirstEmptyFieldIndex() As Byte
        Try
            If _textKey.Text.Length = 0 Then
                Return 0
            ElseIf _textLocation.Text.Length = 0 Then
                Return 1
            ElseIf _textServer.Text.Length = 0 Then
                Return 2
            ElseIf _textSender.Text.Length = 0 Then
                Return 3
            ElseIf _textEmail.Text.Length = 0 Then
                Return 4
            ElseIf _textTemplate.Text.Length = 0 Then
                Return 5
            ElseIf _textSubject.Text.Length = 0 Then
                Return 6
            Else
                Return 7
            End If

        Catch
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Runs the checks in order and stops at the first that fails. Most failures show an
    ''' information message and return False, and True comes back only when every check passes. Any
    ''' exception also returns False.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Try
            ' Both lookup checks go through GridHelper.ValidateLookUpEdit with the same flags, and
            ' the mode lookup is checked first.
            If GridHelper.ValidateLookUpEdit(ModeLookUp, String.Empty, False, True) = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143351808)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            ElseIf GridHelper.ValidateLookUpEdit(_lookUpFormat, String.Empty, False, True) = False Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143351367)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            ElseIf Not AppHelper.ValidateRequiredTextBox(PathTextEdit, CallerVerifier.GetString2(-1143402613)) Then
                Return False
            ElseIf _checkSortDescending.Checked And _spinCount.EditValue > FirstEmptyFieldIndex() Then
                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143351472)), _spinCount.EditValue), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            ElseIf SearchOptionCheckBox.Checked = True And
               _textFilterLimit.Text.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143351157)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            Else
                Return True
            End If
        Catch
            Return False
        End Try
    End Function


End Class
