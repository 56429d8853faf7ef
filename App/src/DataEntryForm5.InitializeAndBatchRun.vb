' Fills the form's lookup editors at load and handles three toolbar actions: a confirmed batch run
' against the current record, a plain close, and a save. InitializeControls builds a source string
' for each editor, stores it in the editor's Tag, then passes that same Tag to a GridHelper
' binding call; one group of editors is bound only under a FormLauncher.CodeChars condition.
' RunBatchOperation and SaveCurrentRecord both key their work on _currentId and clear _isDirty
' only after their database work succeeds. They then push the record to one of two sync paths
' chosen by DatabaseHelper.SyncMode, and refresh the record grid form when ServiceRegistry returns
' one.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class DataEntryForm5
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' True only during the GetLookUpField2 binding call in InitializeControls. Any code reading it
    ''' during that call sees True, and at every other point in the shown code sees False.
    ''' </summary>
    Private _bindingLookUp As Boolean

    ''' <summary>
    ''' Runs every step inside one Try, so the first failing query or bind stops the rest. Editors
    ''' after it keep their previous data source, and the only trace is a timed alert with the
    ''' exception message.
    ''' </summary>
    Private Sub InitializeControls()
        Try

            ' Each Tag is built as prefix, FormatLabelText result, suffix. The same Tag is then
            ' passed as the source argument of the matching bind call below, so editing a Tag here
            ' changes what that editor loads.
            MainLookUp.Tag = CallerVerifier.GetString2(-1144245501) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144246381), String.Empty, False) & CallerVerifier.GetString2(-1144245108)
            FourthLookUp.Tag = CallerVerifier.GetString2(-1144245169) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144244744), String.Empty, False) & CallerVerifier.GetString2(-1144244787)
            ThirdLookUp.Tag = CallerVerifier.GetString2(-1144244810) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144244901), String.Empty, False) & CallerVerifier.GetString2(-1144244907)
            FifthLookUp.Tag = CallerVerifier.GetString2(-1144244984) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144244513), String.Empty, False) & CallerVerifier.GetString2(-1144244566)
            SixthLookUp.Tag = CallerVerifier.GetString2(-1144244595) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144244676), String.Empty, False) & CallerVerifier.GetString2(-1144244730)
            ' SecondLookUp is the only editor whose FormatLabelText call passes True as the last
            ' argument. Its bind call below also passes a non-empty fifth argument.
            SecondLookUp.Tag = CallerVerifier.GetString2(-1144244239) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1143998369), CallerVerifier.GetString2(-1144244396), True) & CallerVerifier.GetString2(-1144244421)
            RegionLookUp.Tag = CallerVerifier.GetString2(-1144244454) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144244089), String.Empty, False) & CallerVerifier.GetString2(-1144244113)
            ' OwnerLookUp and FilterLookUp pass a non-empty second FormatLabelText argument.
            ' OwnerLookUp's is the same value ExportSearchLookUp uses further down.
            OwnerLookUp.Tag = CallerVerifier.GetString2(-1144244136) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144243873), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144243930)
            FilterLookUp.Tag = CallerVerifier.GetString2(-1144243465) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144243279), CallerVerifier.GetString2(-1144243326), False) & CallerVerifier.GetString2(-1144243299)
            GetLookUpField1.Tag = CallerVerifier.GetString2(-1144243446) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144243001), String.Empty, False) & CallerVerifier.GetString2(-1144242989)
            GetLookUpField4.Tag = CallerVerifier.GetString2(-1144243024) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144243115), String.Empty, False) & CallerVerifier.GetString2(-1144243137)
            GetLookUpField2.Tag = CallerVerifier.GetString2(-1144243182) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144242785), String.Empty, False) & CallerVerifier.GetString2(-1144242838)
            GetLookUpField3.Tag = CallerVerifier.GetString2(-1144242911) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144242480), String.Empty, False) & CallerVerifier.GetString2(-1144242503)
            ' The second FormatLabelText argument appends DataAccess.AppDataFolderName, so this
            ' editor's source string follows that folder name at load time.
            FolderSearchLookUp.Tag = CallerVerifier.GetString2(-1144242544) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144242247), CallerVerifier.GetString2(-1144242289) & DataAccess.AppDataFolderName, False) & CallerVerifier.GetString2(-1144242279)

            ' The file-based binds in this block pass the same third argument and 12 as the last
            ' argument. Only the fourth and fifth arguments differ per editor.
            GridHelper.BindLookUpFromFile(MainLookUp, MainLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144242360), String.Empty, False, 12)
            GridHelper.BindLookUpFromFile(FourthLookUp, FourthLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144242397), String.Empty, False, 12)
            GridHelper.BindLookUpFromFile(ThirdLookUp, ThirdLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144232501), String.Empty, False, 12)
            GridHelper.BindLookUpFromFile(FifthLookUp, FifthLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144232531), String.Empty, False, 12)
            GridHelper.BindLookUpFromFile(SixthLookUp, SixthLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144228702), String.Empty, False, 12)
            GridHelper.BindLookUpFromFile(SecondLookUp, SecondLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144099950), CallerVerifier.GetString2(-1144242420), False, 12)
            GridHelper.BindLookUpFromFile(RegionLookUp, RegionLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144231946), String.Empty, False, 12)
            ' OwnerLookUp's fifth argument is the same string RegionLookUp passes as its fourth
            ' argument, so the two binds are tied by that value.
            GridHelper.BindLookUpFromFile(OwnerLookUp, OwnerLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144232054), CallerVerifier.GetString2(-1144231946), False, 12)
            GridHelper.BindLookUpFromFile(FilterLookUp, FilterLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144232116), CallerVerifier.GetString2(-1144258319), False, 12)
            GridHelper.BindLookUpFromFile(GetLookUpField1, GetLookUpField1.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144258376), String.Empty, False, 12)
            GridHelper.BindLookUpFromFile(GetLookUpField4, GetLookUpField4.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144258423), String.Empty, False, 12)
            ' Raised for this one bind and lowered right after, so only GetLookUpField2's binding
            ' runs with the flag set. Moving other binds between these lines would put them under
            ' it as well.
            _bindingLookUp = True
            GridHelper.BindLookUpFromFile(GetLookUpField2, GetLookUpField2.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144258408), String.Empty, False, 12)
            _bindingLookUp = False
            GridHelper.BindLookUpFromFile(GetLookUpField3, GetLookUpField3.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144258481), String.Empty, False, 12)
            ' Search lookups bind through a database call that also receives the editor's grid
            ' view, unlike the file-based binds above. Both trailing flags are True here.
            GridHelper.BindSearchLookUpFromDatabase(FolderSearchLookUp, FolderSearchLookUp.Properties.View, FolderSearchLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144102471), String.Empty, True, True)

            ' The extra lookups, the option lookups and LookUpEdit1 are tagged and bound only
            ' when element 2 of FormLauncher.CodeChars matches. Otherwise they keep whatever they
            ' held before.
            If CStr(FormLauncher.CodeChars(2)) = CallerVerifier.GetString2(-1144101506) Then
                ' ExtraLookUp1 through ExtraLookUp4 and LookUpEdit1 each pass their own third bind
                ' argument, instead of the one shared by the rest of the method.
                ExtraLookUp1.Tag = CallerVerifier.GetString2(-1144258478) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144258131), String.Empty, False) & CallerVerifier.GetString2(-1144258126)
                GridHelper.BindLookUpFromFile(ExtraLookUp1, ExtraLookUp1.Tag, CallerVerifier.GetString2(-1144250294), CallerVerifier.GetString2(-1144250315), String.Empty, False, 12)


                ' im comes from a scalar query run at every load that takes this branch. It is
                ' inserted into ExtraLookUp2's Tag between the prefix and the label text, so that
                ' editor's source depends on the current database value. A query failure jumps to
                ' the Catch and leaves every later editor in this method unbound.
                Dim im As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144258189))
                ExtraLookUp2.Tag = CallerVerifier.GetString2(-1144258262) & im.ToString & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144257937), String.Empty, False) & CallerVerifier.GetString2(-1144257935)
                GridHelper.BindLookUpFromFile(ExtraLookUp2, ExtraLookUp2.Tag, CallerVerifier.GetString2(-1144234168), CallerVerifier.GetString2(-1144250215), String.Empty, False, 12)

                ExtraLookUp3.Tag = CallerVerifier.GetString2(-1144258038) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144257685), String.Empty, False) & CallerVerifier.GetString2(-1144257667)
                GridHelper.BindLookUpFromFile(ExtraLookUp3, ExtraLookUp3.Tag, CallerVerifier.GetString2(-1144234065), CallerVerifier.GetString2(-1144234129), String.Empty, False, 12)

                ExtraLookUp4.Tag = CallerVerifier.GetString2(-1144257754) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144257401), String.Empty, False) & CallerVerifier.GetString2(-1144257431)
                GridHelper.BindLookUpFromFile(ExtraLookUp4, ExtraLookUp4.Tag, CallerVerifier.GetString2(-1144234482), CallerVerifier.GetString2(-1144234034), String.Empty, False, 12)

                LookUpEdit1.Tag = CallerVerifier.GetString2(-1144257454) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144257107), String.Empty, False) & CallerVerifier.GetString2(-1144257097)
                GridHelper.BindLookUpFromFile(LookUpEdit1, LookUpEdit1.Tag, CallerVerifier.GetString2(-1144234385), CallerVerifier.GetString2(-1144234449), String.Empty, False, 12)

                ' The four option lookups take a single fixed string as Tag, with no
                ' FormatLabelText call. All four bind with the same third and fourth arguments and
                ' differ only by Tag.
                OptionLookUp1.Tag = CallerVerifier.GetString2(-1144257158)
                GridHelper.BindLookUpFromFile(OptionLookUp1, OptionLookUp1.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)

                OptionLookUp2.Tag = CallerVerifier.GetString2(-1144256921)
                GridHelper.BindLookUpFromFile(OptionLookUp2, OptionLookUp2.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)

                OptionLookUp3.Tag = CallerVerifier.GetString2(-1144256658)
                GridHelper.BindLookUpFromFile(OptionLookUp3, OptionLookUp3.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)

                OptionLookUp4.Tag = CallerVerifier.GetString2(-1144256375)
                GridHelper.BindLookUpFromFile(OptionLookUp4, OptionLookUp4.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)

            End If

            ' SeventhLookUp, LookUpEdit2 and every editor after them are bound whatever the
            ' CodeChars check gave.
            SeventhLookUp.Tag = CallerVerifier.GetString2(-1144256083) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144256192), String.Empty, False) & CallerVerifier.GetString2(-1144256213)
            GridHelper.BindLookUpFromFile(SeventhLookUp, SeventhLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256242), String.Empty, False, 12)

            LookUpEdit2.Tag = CallerVerifier.GetString2(-1144256227)
            GridHelper.BindLookUpFromFile(LookUpEdit2, LookUpEdit2.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)

            ' ChoiceEdit5, ChoiceEdit2, ChoiceEdit1 and ChoiceEdit4 share one second
            ' FormatLabelText argument, and they pass the fourth bind argument that SixthLookUp
            ' uses. ChoiceEdit2, ChoiceEdit1 and ChoiceEdit4 also share their fifth argument;
            ' ChoiceEdit3 differs in all of these.
            ChoiceEdit5.Tag = CallerVerifier.GetString2(-1144255518) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144255665), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144244730)
            GridHelper.BindLookUpFromFile(ChoiceEdit5, ChoiceEdit5.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144228702), CallerVerifier.GetString2(-1144255698), False, 12)

            ChoiceEdit2.Tag = CallerVerifier.GetString2(-1144255695) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144255356), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144244730)
            GridHelper.BindLookUpFromFile(ChoiceEdit2, ChoiceEdit2.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144228702), CallerVerifier.GetString2(-1144246835), False, 12)

            ChoiceEdit1.Tag = CallerVerifier.GetString2(-1144255378) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144254987), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144244730)
            GridHelper.BindLookUpFromFile(ChoiceEdit1, ChoiceEdit1.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144228702), CallerVerifier.GetString2(-1144246835), False, 12)

            ' ChoiceEdit3's Tag embeds DataAccess.LastOpenedName, so its list follows whatever
            ' that value holds when the form initializes.
            ChoiceEdit3.Tag = CallerVerifier.GetString2(-1144255011) & DataAccess.LastOpenedName & CallerVerifier.GetString2(-1144255060) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144254737), CallerVerifier.GetString2(-1144254727), False) & CallerVerifier.GetString2(-1144254778)
            GridHelper.BindLookUpFromFile(ChoiceEdit3, ChoiceEdit3.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), CallerVerifier.GetString2(-1144254805), False, 12)

            ChoiceEdit4.Tag = CallerVerifier.GetString2(-1144254832) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144254495), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144254474)
            GridHelper.BindLookUpFromFile(ChoiceEdit4, ChoiceEdit4.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144228702), CallerVerifier.GetString2(-1144246835), False, 12)

            ' The Tag embeds DataAccess.ExportFolderName. The auto-filter row is switched on after
            ' binding, on the same view that was passed to the bind call.
            ExportSearchLookUp.Tag = CallerVerifier.GetString2(-1144254547) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144118488) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144243928), False) & CallerVerifier.GetString2(-1144254220)
            GridHelper.BindSearchLookUpFromDatabase(ExportSearchLookUp, ExportSearchLookUp.Properties.View, ExportSearchLookUp.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832), String.Empty, True, True)
            ExportSearchLookUp.Properties.View.OptionsView.ShowAutoFilterRow = True

            ' DetailLookUp1 and DetailLookUp2 get identical Tags and identical bind arguments, so
            ' both show the same list.
            DetailLookUp1.Tag = CallerVerifier.GetString2(-1144254297) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144254376), String.Empty, False) & CallerVerifier.GetString2(-1144254421)
            GridHelper.BindLookUpFromFile(DetailLookUp1, DetailLookUp1.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144254436), String.Empty, False, 12)

            DetailLookUp2.Tag = CallerVerifier.GetString2(-1144254297) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144254376), String.Empty, False) & CallerVerifier.GetString2(-1144254421)
            GridHelper.BindLookUpFromFile(DetailLookUp2, DetailLookUp2.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144254436), String.Empty, False, 12)

        Catch ex As Exception
            ' Any failure above ends initialization here. The message is the exception text behind
            ' a fixed prefix, and the form stays open.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144253967) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Works in stages that can each stop the run: feature check, optional rate prompt, a second
    ''' confirmation, a standalone query, then one batch of statements. Only when the batch call
    ''' returns True does it sync, refresh the grid form and close this form. Every statement
    ''' concatenates _currentId, so the run targets the record currently loaded.
    ''' </summary>
    Private Sub RunBatchOperation(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try

            ' Feature 3 is checked first, and the same 3 is written into the denial message.
            ' Changing one without the other makes the message disagree with the check.
            If Not MainMenuHelper.IsFeatureAllowed(3, CallerVerifier.GetString2(-1144254003)) Then

                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 3 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo _
                                        , TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

                Exit Sub
            End If

            ' The rate for _currentId is stored on FormLauncher.DefaultRate, shared state outside
            ' this form, before any prompt. It is therefore updated even when the user cancels
            ' afterwards.
            FormLauncher.DefaultRate = DataAccess2.ExecuteScalarDecimal(String.Format(CallerVerifier.GetString2(-1144253989), _currentId.ToString))

            Dim sretv As DialogResult
            ' A rate of 0 skips this prompt. For a rate of 5, the user sees 5 formatted into the
            ' question, and only Yes continues. No, Cancel or closing the box exits, and Button2
            ' is the default, so Enter also exits.
            If FormLauncher.DefaultRate <> 0 Then
                sretv = XtraMessageBox.Show(String.Format(CallerVerifier.GetString2(-1144254066), FormLauncher.DefaultRate), CallerVerifier.GetString2(-1144075163), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If sretv <> Windows.Forms.DialogResult.Yes Then
                    Exit Sub
                End If
            End If

            ' This confirmation is always shown, even after the rate prompt was accepted, and
            ' again only Yes continues.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144253709)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If


            ' Runs on its own before the batch, and its result is discarded. It is not in the
            ' script list below, so it has already executed if the batch later fails.
            DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144253828) & _currentId.ToString)


            ' Fourteen statements, all built with _currentId. The first also includes RecordKey,
            ' and one uses _currentId twice.
            Dim sSql As New List(Of String)
            sSql.Add(CallerVerifier.GetString2(-1144253916) & RecordKey & CallerVerifier.GetString2(-1144253943) & _currentId.ToString & CallerVerifier.GetString2(-1144253922))
            sSql.Add(CallerVerifier.GetString2(-1144253931) & _currentId.ToString & CallerVerifier.GetString2(-1144100262))
            sSql.Add(CallerVerifier.GetString2(-1144253486) & _currentId.ToString & CallerVerifier.GetString2(-1144100262))
            sSql.Add(CallerVerifier.GetString2(-1144253566) & _currentId.ToString & CallerVerifier.GetString2(-1144100262))
            sSql.Add(CallerVerifier.GetString2(-1144253581) & _currentId.ToString & CallerVerifier.GetString2(-1144100262))
            sSql.Add(CallerVerifier.GetString2(-1144253635) & _currentId.ToString & CallerVerifier.GetString2(-1144100262))
            sSql.Add(CallerVerifier.GetString2(-1144253187) & _currentId.ToString & CallerVerifier.GetString2(-1144100262))
            sSql.Add(CallerVerifier.GetString2(-1144253256) & _currentId.ToString & CallerVerifier.GetString2(-1144100262))
            sSql.Add(CallerVerifier.GetString2(-1144253338) & _currentId.ToString & CallerVerifier.GetString2(-1144253406) & _currentId.ToString & CallerVerifier.GetString2(-1144100262))
            sSql.Add(CallerVerifier.GetString2(-1144253432) & _currentId.ToString & CallerVerifier.GetString2(-1144100262))
            sSql.Add(CallerVerifier.GetString2(-1144252940) & _currentId.ToString & CallerVerifier.GetString2(-1144100262))
            sSql.Add(CallerVerifier.GetString2(-1144253004) & _currentId.ToString & CallerVerifier.GetString2(-1144100262))
            sSql.Add(CallerVerifier.GetString2(-1144253071) & _currentId.ToString & CallerVerifier.GetString2(-1144100262))
            sSql.Add(CallerVerifier.GetString2(-1144253125) & _currentId.ToString & CallerVerifier.GetString2(-1144100262))

            ' The record name is captured before the batch runs and is used only by the non-remote
            ' sync path below.
            Dim semsg As New List(Of String)
            semsg.Add(NameEdit.Text)

            Dim sret As Boolean
            ' The method continues only when this returns True. Otherwise nothing below runs: no
            ' sync, no refresh, and the form stays open.
            sret = DataAccess2.RunScriptsWithProgressAndSql(Me, sSql, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty)

            If sret = True Then


                ' SyncMode 1 sends a one-element id list to RemoteSync. Any other mode passes the
                ' captured name list to the other sync call.
                If DatabaseHelper.SyncMode = 1 Then
                    RemoteSync.ExportItems(New List(Of Integer)({_currentId}))
                Else
                    WooCommerceSync.BuildProductTable(semsg)
                End If

                ' The grid form is refreshed only when ServiceRegistry returns one, so a Nothing
                ' result skips the call.
                If Not ServiceRegistry.GetRecordGridForm52 Is Nothing Then
                    ServiceRegistry.GetRecordGridForm52.RefreshGridFilters(Nothing, Nothing)
                End If

                ' Both flags are set before Close, so anything that reads them while the form
                ' closes sees LoadFailed as True and no pending edits.
                LoadFailed = True
                _isDirty = False
                Me.Close()

            End If



        Catch ex As Exception
            ' Errors from any stage, including the batch call, end up here with the form left
            ' open.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144252692) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Closes without committing grid editors or calling SaveChanges, unlike SaveCurrentRecord.
    ''' </summary>
    Private Sub CancelAndClose(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves in a fixed order: commit open cell editors, post the current rows, SaveChanges, log
    ''' status, optional sync, then refresh the grid form. A False from the row post or from
    ''' SaveChanges stops the sequence with _isDirty still set.
    ''' </summary>
    Private Sub SaveCurrentRecord(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FifthBarButton.ItemClick

        Try

            ' CloseEditor pushes any value still held in an active cell editor into its row.
            ' Without it, the last typed cell would not reach UpdateCurrentRow.
            ItemsView.CloseEditor()
            SummaryView.CloseEditor()

            ' VB's And evaluates both calls, so SummaryView posts its row even when ItemsView's
            ' post returns False. Saving goes on only if both return True.
            If ItemsView.UpdateCurrentRow() And SummaryView.UpdateCurrentRow() Then
                Dim shasp As Boolean
                shasp = SaveChanges()

                If shasp = True Then
                    ExportHelper.LogItemStatus(_currentId)

                    ' The setting is read with False as the default, which is not equal to 1, so a
                    ' missing value skips syncing altogether.
                    If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144252680), False) = 1 Then

                        ' Each sync mode has its own check box. When it is unchecked, the user
                        ' gets a timed alert instead of a sync, and the save itself still stands.
                        If DatabaseHelper.SyncMode = 1 Then
                            If Not _checkEdit1.Checked Then
                                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144252708), 10000)
                            Else
                                RemoteSync.PublishPackage(_currentId, String.Empty)
                            End If
                        Else
                            If Not SyncCheckEdit.Checked Then
                                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144252708), 10000)
                            Else
                                WooCommerceSync.UpdateVisibilityAsync(_currentId, NameEdit.Text, True, True)
                            End If

                        End If

                    End If

                    ' Cleared only after SaveChanges returned True, whether or not a sync ran.
                    _isDirty = False
                    If Not ServiceRegistry.GetRecordGridForm52 Is Nothing Then
                        Call ServiceRegistry.GetRecordGridForm52.RefreshGridFilters(Nothing, Nothing)
                        ' RefreshGridFocus runs only when the grid form exists and _gridView is
                        ' set.
                        If Not _gridView Is Nothing Then

                            RefreshGridFocus()

                        End If
                    End If

                End If
            End If

        Catch ex As Exception
            ' An exception can arrive after SaveChanges has already succeeded, for example during
            ' sync. In that case _isDirty stays set and the grid form is not refreshed.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144252809) & ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
