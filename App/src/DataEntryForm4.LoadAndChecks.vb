' Loads, saves and validates a DevExpress data entry form. On load it runs two gate checks and
' registers itself with ServiceRegistry. It then binds each lookup by storing its query text in
' the editor's Tag and passing that Tag to a GridHelper binding call. On close it writes selected
' lookup and memo values back through AppHelper and GridHelper and clears the registration.
' IsPeriodAvailable and IsRecordUnique build query text, run it, and return whether no matching
' rows exist, optionally with an error box. The queryText field is scratch space shared by load
' and both checks, so each call overwrites whatever the previous one left there.
Partial Public NotInheritable Class DataEntryForm4
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Assigned to ModeLookUp as the last step of HandleFormLoad, after that lookup's list has
    ''' already been bound, so the value can select an existing entry.
    ''' </summary>
    Dim modeValue As Integer
    ''' <summary>
    ''' Shared working buffer for query text; HandleFormLoad, IsPeriodAvailable and IsRecordUnique
    ''' all reassign it, so its content is only meaningful right after the statement that built it.
    ''' </summary>
    Dim queryText As String

    Private Sub HandleFormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' These four lookups are saved on every close; the editors inside the If below are
            ' saved only when ModeLookUp holds 3.
            Call AppHelper.SaveLookUpRegistryValue(SecondaryLookUp, CallerVerifier.GetString2(-1143590742))
            Call AppHelper.SaveLookUpRegistryValue(PrimaryLookUp, CallerVerifier.GetString2(-1143590721))
            Call AppHelper.SaveLookUpRegistryValue(ExtraLookUp1, CallerVerifier.GetString2(-1143590777))
            Call AppHelper.SaveLookUpRegistryValue(ExtraLookUp2, CallerVerifier.GetString2(-1143590807))
            If ModeLookUp.EditValue = 3 Then
                Call AppHelper.SaveLookUpRegistryValue(Combo57, CallerVerifier.GetString2(-1143590788))
                Call AppHelper.SaveLookUpRegistryValue(PostalLookUp, CallerVerifier.GetString2(-1143590821))
                Call AppHelper.SaveLookUpRegistryValue(Combo11, CallerVerifier.GetString2(-1143590871))
                Call AppHelper.SaveLookUpRegistryValue(Combo31, CallerVerifier.GetString2(-1143590900))
                Call AppHelper.SaveLookUpRegistryValue(ExtraLookUp3, CallerVerifier.GetString2(-1143590891))
                ' Search lookups are saved through GridHelper and memos through
                ' SaveMemoRegistryValue, while plain lookups go through
                ' AppHelper.SaveLookUpRegistryValue.
                Call GridHelper.SaveSearchLookUpValue(LookUp54, CallerVerifier.GetString2(-1143590402))
                Call GridHelper.SaveSearchLookUpValue(LookUp48, CallerVerifier.GetString2(-1143590461))
                Call GridHelper.SaveSearchLookUpValue(LookUp8, CallerVerifier.GetString2(-1143590441))
                Call GridHelper.SaveSearchLookUpValue(LookUp34, CallerVerifier.GetString2(-1143590492))
                Call GridHelper.SaveSearchLookUpValue(ExtraGridLookUp, CallerVerifier.GetString2(-1143590513))
                Call AppHelper.SaveMemoRegistryValue(Memo51, CallerVerifier.GetString2(-1143590510))
                Call AppHelper.SaveMemoRegistryValue(Memo7, CallerVerifier.GetString2(-1143590553))
            End If
            ' Clears the DataEntryForm4 registration made during load.
            Call ServiceRegistry.SetDataEntryForm4(Nothing)

        Catch ex As Exception
            ' Any exception from a save lands here, and the ServiceRegistry clearing call above it
            ' is then skipped because it sits later in the same Try.
            Call GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143413813) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub HandleFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' When MainMenuHelper.SentinelValue equals the fixed value and the element of
            ' FormLauncher.CodeChars at index 7 matches the stored string, an error box is shown
            ' and Close is requested.
            If MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(7) = CallerVerifier.GetString2(-1144101506) Then
                Call DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144101514)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' The wait form covers the long run of binding calls below; it is closed at the
            ' feature check or in the Finally block.
            Call DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' Feature 212 must be allowed; otherwise the wait form is closed first so the error
            ' box, which quotes 212 and AppHelper.AppInfo, is not hidden behind it.
            If Not MainMenuHelper.IsFeatureAllowed(212, CallerVerifier.GetString2(-1144247508)) Then
                Call DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                Call DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(212) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Registers this form in the DataEntryForm4 slot; HandleFormClosed clears it again with Nothing.
            Call ServiceRegistry.SetDataEntryForm4(Me)

            ' ModeLookUp is bound first; its value is only set at the end of load, from modeValue.
            With ModeLookUp
                .Tag = CallerVerifier.GetString2(-1143590581)
                Call GridHelper.BindLookUpFromFile(ModeLookUp, .Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)
            End With

            With StartDate
                ' The start date and the start time below both default to the moment the form
                ' loads.
                .DateTime = Now
            End With

            With StartTime
                .Time = Now
            End With

            With PrimarySpinEdit
                ' Raising MaxValue to Decimal.MaxValue leaves these three spin edits with no
                ' practical upper limit.
                .Properties.MaxValue = Decimal.MaxValue
            End With

            With SecondarySpinEdit
                .Properties.MaxValue = Decimal.MaxValue
            End With

            With Spin13
                .Properties.MaxValue = Decimal.MaxValue
            End With

            With Combo57
                ' The Tag is built from the export folder name and formatted label text; the
                ' binding call then reads the Tag back, so whatever the Tag holds is the source
                ' the lookup is filled from.
                .Tag = CallerVerifier.GetString2(-1143590249) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144341662)
            End With
            Call GridHelper.BindLookUpFromFile(Combo57, Combo57.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)

            With Combo11
                .Tag = CallerVerifier.GetString2(-1144342006) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144219520) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            End With
            Call GridHelper.BindLookUpFromFile(Combo11, Combo11.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)

            With LookUp34
                ' LookUp34 and ExtraGridLookUp receive identical Tag text and binding arguments,
                ' so both show the same list.
                .Tag = CallerVerifier.GetString2(-1144214797) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144243326), False) & CallerVerifier.GetString2(-1144215006)
            End With
            Call GridHelper.BindSearchLookUpFromDatabase(LookUp34, LookUp34.Properties.View, LookUp34.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144046671), String.Empty, True, True)

            With ExtraGridLookUp
                .Tag = CallerVerifier.GetString2(-1144214797) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144243326), False) & CallerVerifier.GetString2(-1144215006)
            End With
            Call GridHelper.BindSearchLookUpFromDatabase(ExtraGridLookUp, ExtraGridLookUp.Properties.View, ExtraGridLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144046671), String.Empty, True, True)

            ' The base query uses the export folder name; the If below adds a filter clause only
            ' when the saved setting is non-empty.
            queryText = CallerVerifier.GetString2(-1143589926) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144100262)
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143589960), String.Empty) <> String.Empty Then
                queryText += CallerVerifier.GetString2(-1143590003) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143589960)) & CallerVerifier.GetString2(-1144219520)
            End If

            With LookUp54
                ' LookUp54, LookUp48 and ItemSearch all consume this queryText; LookUp48 and
                ' ItemSearch share the same prefix as well, while LookUp54 uses a different one.
                .Tag = CallerVerifier.GetString2(-1143590034) & queryText & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144254220)
            End With
            Call GridHelper.BindSearchLookUpFromDatabase(LookUp54, LookUp54.Properties.View, LookUp54.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), String.Empty, True, True)

            With LookUp48
                .Tag = CallerVerifier.GetString2(-1143589670) & queryText & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144254220)
            End With
            Call GridHelper.BindSearchLookUpFromDatabase(LookUp48, LookUp48.Properties.View, LookUp48.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), String.Empty, True, True)

            With ItemSearch
                .Tag = CallerVerifier.GetString2(-1143589670) & queryText & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144254220)
            End With
            Call GridHelper.BindSearchLookUpFromDatabase(ItemSearch, ItemSearch.Properties.View, ItemSearch.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), String.Empty, True, True)

            ' Rebuilt from the same base but with a different saved setting, so LookUp8 is
            ' filtered independently of the three lookups above.
            queryText = CallerVerifier.GetString2(-1143589926) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144100262)
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143589835), String.Empty) <> String.Empty Then
                queryText += CallerVerifier.GetString2(-1143590003) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143589835)) & CallerVerifier.GetString2(-1144219520)
            End If

            With LookUp8
                .Tag = CallerVerifier.GetString2(-1143589670) & queryText & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144254220)
            End With
            Call GridHelper.BindSearchLookUpFromDatabase(LookUp8, LookUp8.Properties.View, LookUp8.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), String.Empty, True, True)

            With SecondaryLookUp
                ' SecondaryLookUp and PrimaryLookUp are file-bound lookups whose Tag wraps
                ' formatted label text with no second label argument.
                .Tag = CallerVerifier.GetString2(-1144341348) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341465), String.Empty, False) & CallerVerifier.GetString2(-1144341454)
            End With
            Call GridHelper.BindLookUpFromFile(SecondaryLookUp, SecondaryLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144149968), String.Empty, False, 12)

            With PrimaryLookUp
                .Tag = CallerVerifier.GetString2(-1144213995) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213632), String.Empty, False) & CallerVerifier.GetString2(-1144213609)
            End With
            Call GridHelper.BindLookUpFromFile(PrimaryLookUp, PrimaryLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144213696), String.Empty, False, 12)

            ' The flag setting defaults to False and must equal 1, and the id list setting must be
            ' non-empty; if either fails, the list without the id filter below is used.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144341015), False) = 1 And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144341047), String.Empty).ToString.Length > 0 Then
                ' Semicolon separators become commas, so a saved list such as 3;7;9 is inserted
                ' into the query as 3,7,9.
                Dim idList As String = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144341047), String.Empty).ToString.Replace(";"c, ","c)
                queryText = CallerVerifier.GetString2(-1144341080) & idList & CallerVerifier.GetString2(-1144340759) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1144340821)
            Else
                queryText = CallerVerifier.GetString2(-1144340844) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1144340821)
            End If

            With Combo31
                ' Combo31, ExtraLookUp3, CurrencyLookUp and UnitLookUp all receive the same
                ' queryText and the same binding arguments, so they list identical entries.
                .Tag = queryText
            End With
            With ExtraLookUp3
                .Tag = queryText
            End With
            With CurrencyLookUp
                .Tag = queryText
            End With
            With UnitLookUp
                .Tag = queryText
            End With
            Call GridHelper.BindLookUpFromFile(Combo31, Combo31.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)
            Call GridHelper.BindLookUpFromFile(ExtraLookUp3, ExtraLookUp3.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)
            Call GridHelper.BindLookUpFromFile(CurrencyLookUp, CurrencyLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)
            Call GridHelper.BindLookUpFromFile(UnitLookUp, UnitLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)

            With DefaultLookUp
                .Tag = CallerVerifier.GetString2(-1143589862) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144490384), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
            End With
            Call GridHelper.BindLookUpFromFile(DefaultLookUp, DefaultLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)
            ' After binding, DefaultLookUp is preselected from a saved setting; the setting
            ' defaults to an empty string when absent.
            Call GridHelper.SetLookUpEditValue(DefaultLookUp, DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143592894), String.Empty), False)

            With StatusLookUp
                ' Unlike the other file-bound lookups, StatusLookUp includes
                ' DataAccess.LastOpenedName in its Tag and passes a non-empty fifth argument to
                ' the binding call.
                .Tag = CallerVerifier.GetString2(-1144255011) & DataAccess.LastOpenedName & CallerVerifier.GetString2(-1144255060) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144254737), CallerVerifier.GetString2(-1144254727), False) & CallerVerifier.GetString2(-1144254778)
            End With
            Call GridHelper.BindLookUpFromFile(StatusLookUp, StatusLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), CallerVerifier.GetString2(-1144254805), False, 12)

            ' Called directly with Nothing for both arguments rather than being raised by an
            ' event.
            Call InitializeLookupGrid(Nothing, Nothing)

            ' An empty postal code from FormLauncher hides PostalLookUp and skips binding it; the
            ' close handler still saves PostalLookUp in mode 3.
            PostalCodeText.Text = FormLauncher.PostalCode : If PostalCodeText.Text.Length = 0 Then
                PostalLookUp.Visible = False
            Else
                PostalLookUp.Tag = CallerVerifier.GetString2(-1143589503) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144726482), String.Empty, False) & CallerVerifier.GetString2(-1144830747)
                Call GridHelper.BindLookUpFromFile(PostalLookUp, PostalLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144673502), String.Empty, False, 12)
            End If

            FormatLabel.Text = FormLauncher.CountryCode
            ' Same pattern as the postal lookup: FormatLookUp is bound only when
            ' FormLauncher.CountryCode is non-empty, and hidden otherwise.
            If FormLauncher.CountryCode.Length > 0 Then
                FormatLookUp.Tag = CallerVerifier.GetString2(-1143589584) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144894471), String.Empty, False) & CallerVerifier.GetString2(-1144242503)
                Call GridHelper.BindLookUpFromFile(FormatLookUp, FormatLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144258481), String.Empty, False, 12)
            Else
                FormatLookUp.Visible = False
            End If

            ' Done last so that the lookups bound above already hold their data when the mode
            ' value is applied.
            ModeLookUp.EditValue = modeValue

        Catch ex As Exception
            Call GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString, 10000)
        Finally
            ' Translation and closing the wait form run whether load finished or failed; closing
            ' again after the feature check path is harmless to the flow.
            Call TranslationModule.TranslateForm(Me, Nothing, Nothing)
            Call DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Counts rows that clash with the period from tglLama to tglBaru for qty, and returns True
    ''' only when that count is 0. When bln_ is True, a clash also shows an error box. Any exception
    ''' returns False.
    ''' </summary>
    Public Function IsPeriodAvailable(tglBaru As Date, tglLama As Date, qty As Integer, baris As Integer, bln_ As Boolean) As Boolean
        Try
            Dim newDateText As String = Format(tglBaru, CallerVerifier.GetString2(-1144116678))
            ' The old date is moved back one day before formatting; for example, a tglLama of the
            ' 10th enters the query as the 9th.
            tglLama = tglLama.AddDays(-1)
            Dim oldDateText As String = Format(tglLama, CallerVerifier.GetString2(-1144116678))
            Dim zOpt As String = String.Empty
            ' A positive baris adds an extra clause containing its value; for example, baris = 5
            ' appends that clause with 5, while 0 or a negative value leaves zOpt empty.
            If baris > 0 Then
                zOpt = CallerVerifier.GetString2(-1143333690) & baris.ToString & CallerVerifier.GetString2(-1144219520)
            End If
            queryText = CallerVerifier.GetString2(-1143589213) & FormLauncher.ColumnCount.ToString & CallerVerifier.GetString2(-1143588867) & DataAccess.FalseText & CallerVerifier.GetString2(-1143588907) & qty.ToString & CallerVerifier.GetString2(-1144219520) & zOpt &
                CallerVerifier.GetString2(-1143588978) & AppHelper.FormatValueForQuery(oldDateText) & CallerVerifier.GetString2(-1143589036) & AppHelper.FormatValueForQuery(newDateText) & CallerVerifier.GetString2(-1143589117) &
                DataAccess.FalseText & CallerVerifier.GetString2(-1143588795) & FormLauncher.LineCount.ToString & CallerVerifier.GetString2(-1143588907) & qty.ToString & CallerVerifier.GetString2(-1143588801) & AppHelper.FormatValueForQuery(oldDateText) & CallerVerifier.GetString2(-1143589036) & AppHelper.FormatValueForQuery(newDateText) & CallerVerifier.GetString2(-1143588389)

            ' This text is what ExecuteScalarInt runs. It combines FormLauncher.ColumnCount,
            ' DataAccess.FalseText and qty with the new date and the shifted old date, each
            ' appearing twice.
            queryText = CallerVerifier.GetString2(-1143588438) & FormLauncher.ColumnCount.ToString & CallerVerifier.GetString2(-1143283191) & DataAccess.FalseText & CallerVerifier.GetString2(-1143282719) & qty.ToString & CallerVerifier.GetString2(-1143588275) & AppHelper.FormatValueForQuery(newDateText) & CallerVerifier.GetString2(-1143587861) & AppHelper.FormatValueForQuery(oldDateText) & CallerVerifier.GetString2(-1143587903) & AppHelper.FormatValueForQuery(newDateText) & CallerVerifier.GetString2(-1143587905) & AppHelper.FormatValueForQuery(oldDateText) & CallerVerifier.GetString2(-1143587952)

            ' A result of 0 means no clashing rows, so the period is treated as available.
            Dim count As Integer = DataAccess2.ExecuteScalarInt(queryText)
            If count = 0 Then
                Return True
            Else
                ' bln_ only controls whether the error box is shown; the False result is returned
                ' either way.
                If bln_ = True Then
                    Call DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143587998), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                Return False
            End If
        Catch ex As Exception
            ' A failing query is reported in a timed alert and counts as unavailable, not as a
            ' pass.
            Call GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460567) & ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when the query finds no rows. The dates arrive as strings and are passed
    ''' to FormatValueForQuery unchanged, with no one-day shift as in IsPeriodAvailable. The row
    ''' data provider is chosen by DataAccess.IsDirty.
    ''' </summary>
    Public Function IsRecordUnique(tglBaru As String, tglLama As String, qty As Integer, baris As Integer, bln_ As Boolean) As Boolean
        Try
            ' Same optional baris clause as in IsPeriodAvailable: it is added only for values
            ' above 0.
            Dim zOpt As String = String.Empty : If baris > 0 Then zOpt = CallerVerifier.GetString2(-1143333690) & baris.ToString & CallerVerifier.GetString2(-1144219520)

            ' DataAccess.DefaultBackgroundPath is repeated throughout both halves of the query,
            ' around the ColumnCount part and the LineCount part, each filtered by qty and the
            ' tglLama to tglBaru range.
            queryText = CallerVerifier.GetString2(-1143588095) &
                DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043021) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144041771) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1143283539) &
                FormLauncher.ColumnCount.ToString & CallerVerifier.GetString2(-1143283191) & DataAccess.FalseText & CallerVerifier.GetString2(-1143587491) & qty.ToString & CallerVerifier.GetString2(-1144219520) & zOpt & CallerVerifier.GetString2(-1143587530) & AppHelper.FormatValueForQuery(tglLama) & CallerVerifier.GetString2(-1143282848) & AppHelper.FormatValueForQuery(tglBaru) & CallerVerifier.GetString2(-1143587108) &
                DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043021) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144041771) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath &
                CallerVerifier.GetString2(-1143281624) & DataAccess.FalseText & CallerVerifier.GetString2(-1143280714) & FormLauncher.LineCount.ToString & CallerVerifier.GetString2(-1143587491) & qty.ToString & CallerVerifier.GetString2(-1143602959) & AppHelper.FormatValueForQuery(tglLama) & CallerVerifier.GetString2(-1143282848) & AppHelper.FormatValueForQuery(tglBaru) & CallerVerifier.GetString2(-1143603043)

            ' True runs the query through SqlClient on DataAccess.ConnectionString; False runs the
            ' same text through OleDb on DataAccess2.ConnectionString.
            If DataAccess.IsDirty Then
                Using sdr As System.Data.SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, queryText, True)
                    ' The first row is read so that one of its columns can be quoted in the error
                    ' message.
                    If sdr.HasRows Then
                        Call sdr.Read()
                        ' With rows present and bln_ False, no box is shown and control falls
                        ' through to the final Return False.
                        If bln_ = True Then
                            Call DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143603136) & sdr(CallerVerifier.GetString2(-1144106731)), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Return False
                        End If
                    Else
                        Return True
                    End If
                End Using
            Else
                ' The OleDb branch mirrors the SqlClient branch step for step, including the
                ' message column and the return values.
                Using adr As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, queryText, True)
                    If adr.HasRows Then
                        Call adr.Read()
                        If bln_ = True Then
                            Call DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143603136) & adr(CallerVerifier.GetString2(-1144106731)), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Return False
                        End If
                    Else
                        Return True
                    End If
                End Using
            End If
            ' Reached only when rows exist and bln_ is False, so a duplicate still yields False
            ' without a message.
            Return False
        Catch ex As Exception
            ' Exceptions are reported through a timed alert and treated as not unique.
            Call GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143602721) + ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

End Class
