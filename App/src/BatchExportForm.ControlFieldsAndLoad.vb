' Declares the WithEvents controls for the form's extra, size, mode, output, report and history
' groups, and the handlers that fill its lookups and act on them. On load, the comma-separated
' session tag is split into the pending items that later confirmation prompts count. Each lookup
' then gets a query text stored in its Tag and is bound from that Tag. The open handlers show an
' owned child form for a lookup, passing the current selection as an id, and build a new one only
' when ActivateOwnedForm returns False. SubmitSelection validates SourceLookup and hands the
' statement it builds to SendReport.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class BatchExportForm
  Inherits DevExpress.XtraEditors.XtraForm

  ''' <summary>
  ''' WithEvents lets Handles clauses attach to these fields, and each field stays Nothing until it
  ''' is assigned, so any handler that reads one must run after that.
  ''' </summary>
  Friend WithEvents extraThirdButton As SimpleButton
  Friend WithEvents extraFourthButton As SimpleButton
  Friend WithEvents extraSecondLabel As LabelControl
  Friend WithEvents extraSecondLookUp As LookUpEdit
  Friend WithEvents extraFifthButton As SimpleButton
  Friend WithEvents sizeGroup As GroupControl
  Friend WithEvents sizeCheckEdit As CheckEdit
  Friend WithEvents sizeLabel As LabelControl
  Friend WithEvents sizeTextEdit As TextEdit
  Friend WithEvents sizeButton As SimpleButton
  Friend WithEvents sizeSecondButton As SimpleButton
  Friend WithEvents sizeSecondLabel As LabelControl
  Friend WithEvents sizeLookUp As LookUpEdit
  Friend WithEvents modeGroup As GroupControl
  Friend WithEvents modeTextEdit As TextEdit
  Friend WithEvents modeSecondLabel As LabelControl
  Friend WithEvents modeButton As SimpleButton
  Friend WithEvents outputGroup As GroupControl
  Friend WithEvents outputButton As SimpleButton
  Friend WithEvents outputLabel As LabelControl
  Friend WithEvents outputLookUp As LookUpEdit
  Friend WithEvents reportGroup As GroupControl
  Friend WithEvents reportButton As SimpleButton
  Friend WithEvents reportLookUp As LookUpEdit
  Friend WithEvents reportLabel As LabelControl
  Friend WithEvents reportSecondButton As SimpleButton
  Friend WithEvents historyGroup As GroupControl
  Friend WithEvents historyCheckEdit As CheckEdit
  Friend WithEvents historyLabel As LabelControl
  Friend WithEvents historyTextEdit As TextEdit
  Friend WithEvents historyButton As SimpleButton

  ''' <summary>
  ''' This runs on the form's Load event. Because it uses MyBase.Load, it fires once, before the
  ''' form is first shown.
  ''' </summary>
  Private Sub BuildSelectionSummary(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
    Try
      ' The split result feeds every confirmation count. For example, "12,15,18" gives 3 items. An
      ' empty tag still gives one empty item, so the count is 1, not 0, and a Nothing tag throws
      ' into the catch below.
      _pendingItems = _sessionTag.Split(","c)
      NotesMemo.Text = _sessionTag
      ' The tab caption puts the item count between two fixed fragments, so it matches the number
      ' later shown in the prompts.
      SecondTabPage.Text = CallerVerifier.GetString2(-1143635324) & _pendingItems.Length.ToString() & CallerVerifier.GetString2(-1144100262)

      ' Each lookup follows the same two steps: the query text is written to Tag, then
      ' BindLookUpFromFile reads it back through CStr(Tag). The Tag must be set first because the
      ' bind reads it.
      ScheduleLookup.Tag = CallerVerifier.GetString2(-1144907298) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144325673), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144242989)
      GridHelper.BindLookUpFromFile(ScheduleLookup, CStr(ScheduleLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144258376), CallerVerifier.GetString2(-1144246835), False, 12)

      StatusLookup.Tag = CallerVerifier.GetString2(-1144907435) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144390221), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144907100)
      GridHelper.BindLookUpFromFile(StatusLookup, CStr(StatusLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144907117), CallerVerifier.GetString2(-1144246835), False, 12)

      TargetLookup.Tag = CallerVerifier.GetString2(-1144910145) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144910256), String.Empty, False) & CallerVerifier.GetString2(-1144910297)
      GridHelper.BindLookUpFromFile(TargetLookup, CStr(TargetLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144118279), String.Empty, False, 12)

      EncodingLookup.Tag = CallerVerifier.GetString2(-1142981312) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144339634), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1142980867)
      GridHelper.BindLookUpFromFile(EncodingLookup, CStr(EncodingLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144118419), CallerVerifier.GetString2(-1144246835), False, 12)

      ' SourceLookup's text is built by joining fixed fragments with TranslationModule.Translate
      ' results instead of calling FormatLabelText, so its content depends on the current
      ' translation.
      SourceLookup.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1144910318)) & CallerVerifier.GetString2(-1144909829) & TranslationModule.Translate(CallerVerifier.GetString2(-1144909898)) & CallerVerifier.GetString2(-1144909921) & TranslationModule.Translate(CallerVerifier.GetString2(-1144909955)) & CallerVerifier.GetString2(-1144909988)
      GridHelper.BindLookUpFromFile(SourceLookup, CStr(SourceLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)

      ModeLookup.Tag = CallerVerifier.GetString2(-1144310755) & TranslationModule.Translate(CallerVerifier.GetString2(-1143635381)) & CallerVerifier.GetString2(-1143634960) & TranslationModule.Translate(CallerVerifier.GetString2(-1143635071)) & CallerVerifier.GetString2(-1143635082) & TranslationModule.Translate(CallerVerifier.GetString2(-1143635116)) & CallerVerifier.GetString2(-1144909988)
      GridHelper.BindLookUpFromFile(ModeLookup, CStr(ModeLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)

      ArgumentLookup.Tag = CallerVerifier.GetString2(-1143635169) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144441745), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144244730)
      GridHelper.BindLookUpFromFile(ArgumentLookup, CStr(ArgumentLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144228702), CallerVerifier.GetString2(-1144255698), False, 12)

      ' This uses the same opening fragment and bind key as SourceLookup but joins a fourth
      ' translated part.
      SecondSourceLookup.Tag = CallerVerifier.GetString2(-1144288351) & TranslationModule.Translate(CallerVerifier.GetString2(-1144912319)) & CallerVerifier.GetString2(-1144909829) & TranslationModule.Translate(CallerVerifier.GetString2(-1142980679)) & CallerVerifier.GetString2(-1144909921) & TranslationModule.Translate(CallerVerifier.GetString2(-1142980684)) & CallerVerifier.GetString2(-1142980707) & TranslationModule.Translate(CallerVerifier.GetString2(-1142980749)) & CallerVerifier.GetString2(-1142980794)
      GridHelper.BindLookUpFromFile(SecondSourceLookup, CStr(SecondSourceLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)

      extraSecondLookUp.Tag = CallerVerifier.GetString2(-1143634818) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1143664209), String.Empty, False) & CallerVerifier.GetString2(-1143634941)
      GridHelper.BindLookUpFromFile(extraSecondLookUp, CStr(extraSecondLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144265982), String.Empty, False, 12)

      ThresholdLookup.Tag = CallerVerifier.GetString2(-1142980780) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144340747), String.Empty, False) & CallerVerifier.GetString2(-1144340821)
      GridHelper.BindLookUpFromFile(ThresholdLookup, CStr(ThresholdLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144340575), String.Empty, False, 12)

      ' sizeLookUp and outputLookUp get a single fixed text with no label formatting. They are
      ' bound with the same fourth argument as ModeLookup.
      sizeLookUp.Tag = CallerVerifier.GetString2(-1143634458)
      GridHelper.BindLookUpFromFile(sizeLookUp, CStr(sizeLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)

      outputLookUp.Tag = CallerVerifier.GetString2(-1143365955)
      GridHelper.BindLookUpFromFile(outputLookUp, CStr(outputLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)

      reportLookUp.Tag = CallerVerifier.GetString2(-1144511900) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144341627), String.Empty, False) & CallerVerifier.GetString2(-1144341662)
      GridHelper.BindLookUpFromFile(reportLookUp, CStr(reportLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144223305), String.Empty, False, 12)
    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
    Finally
      ' This sits in Finally, so the form is translated whether binding succeeded or failed.
      TranslationModule.TranslateForm(Me, Nothing, Nothing)
    End Try
  End Sub

  ''' <summary>
  ''' When ActivateOwnedForm returns True, nothing new is created. Only a False result builds and
  ''' shows a new child form.
  ''' </summary>
  Private Sub OpenLookupDetailForm(ByVal sender As Object, ByVal e As EventArgs)
    Try
      If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144672996)) Then
        ' -1 is passed to ToIntOrDefault as the fallback for the current selection.
        Dim selectedId As Integer = DataAccess2.ToIntOrDefault(EncodingLookup.EditValue, -1)
        ' The lookup control itself is passed to the child form along with the id, so the child
        ' form works with this same control.
        Dim detailForm As New RecordListForm9(CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144328330)), CStr(selectedId), True, True, True, EncodingLookup)
        ' Once AddOwnedForm makes it an owned form, the child stays in front of this form and is
        ' minimized and closed along with it.
        MyBase.AddOwnedForm(detailForm)
        detailForm.Show()
      End If
    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
    End Try
  End Sub

  Private Sub ShowLookupReport(ByVal sender As Object, ByVal e As EventArgs)
    ' This handler has no Try, so any exception from OpenLookUpChildForm reaches the caller. A
    ' DBNull selection is passed as "0". IIf evaluates both branches, but only the chosen value is
    ' converted.
    DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1142995219)), CallerVerifier.GetString2(-1144910256), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144118279)), TargetLookup, 350, 600, CStr(IIf(IsDBNull(TargetLookup.EditValue), 0, TargetLookup.EditValue)), Nothing, 33)
  End Sub

  ''' <summary>
  ''' This follows the same pattern as OpenLookupDetailForm, using ArgumentLookup and a grid form
  ''' that takes two extra Nothing arguments.
  ''' </summary>
  Private Sub OpenArgumentEditForm(ByVal sender As Object, ByVal e As EventArgs)
    Try
      If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144913023)) Then
        Dim selectedId As Integer = DataAccess2.ToIntOrDefault(ArgumentLookup.EditValue, -1)
        Dim editForm As New RecordGridForm14(CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144913053)), String.Empty, CStr(selectedId), True, True, True, ArgumentLookup, Nothing, Nothing)
        MyBase.AddOwnedForm(editForm)
        editForm.Show()
      End If
    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
    End Try
  End Sub

  ''' <summary>
  ''' This is the same pattern again, with ScheduleLookup passed as both the id source and the
  ''' target control.
  ''' </summary>
  Private Sub OpenDocumentDetailForm(ByVal sender As Object, ByVal e As EventArgs)
    Try
      If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144880725)) Then
        Dim selectedId As Integer = DataAccess2.ToIntOrDefault(ScheduleLookup.EditValue, -1)
        Dim detailForm As New RecordListForm11(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CStr(selectedId), True, True, True, ScheduleLookup, Nothing)
        MyBase.AddOwnedForm(detailForm)
        detailForm.Show()
      End If
    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
    End Try
  End Sub

  ''' <summary>
  ''' This is the same pattern with StatusLookup, the control that QueueSelectedPagesJobWithSource
  ''' later reads.
  ''' </summary>
  Private Sub OpenListEditForm(ByVal sender As Object, ByVal e As EventArgs)
    Try
      If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144880810)) Then
        Dim selectedId As Integer = DataAccess2.ToIntOrDefault(StatusLookup.EditValue, -1)
        Dim editForm As New GridEditorForm17(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CStr(selectedId), True, True, True, StatusLookup, Nothing)
        MyBase.AddOwnedForm(editForm)
        editForm.Show()
      End If
    Catch ex As Exception
      GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
    End Try
  End Sub

  ''' <summary>
  ''' Validating first means EditValue.ToString() is never called on an invalid selection. The
  ''' handler shows a Hand-icon message and returns without asking for confirmation.
  ''' </summary>
  Private Sub SubmitSelection(ByVal sender As Object, ByVal e As EventArgs)
    If Not GridHelper.ValidateLookUpEdit(SourceLookup, String.Empty, False, False) Then
      XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143198692)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
    Else
      _filterText = SourceLookup.EditValue.ToString()
      ' _commandText is a shared field that every handler overwrites. The IIf evaluates both
      ' GetString2 calls, and IsLocalMode decides only which fragment is kept. The statement ends
      ' with the session tag, like the other single-statement handlers.
      _commandText = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1142993446) & _filterText & CallerVerifier.GetString2(-1144495519) & _sessionTag.ToString() & CallerVerifier.GetString2(-1144100262)
      ' SendReport asks for confirmation and then runs the statement, switching on IsLocalMode.
      SendReport(_commandText)
    End If
  End Sub
End Class
