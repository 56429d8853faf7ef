' Resets the entry editor to its starting state. The date and name fields get fresh values.
' Several lookups and text fields are restored from values kept under DataAccess.SettingsKey. The
' remaining amount, text and lookup fields are cleared. Each restored text field is followed by a
' call to its label or style handler, so the labels match the loaded text, and any exception ends
' the sequence with a timed alert.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports System.Text.Json

Partial Public NotInheritable Class EntryEditorForm3
    Inherits XtraForm

    ''' <summary>
    ''' All steps run in order inside one Try, so a failure part-way leaves the later fields with
    ''' whatever they held before.
    ''' </summary>
    Private Sub LoadFormValues()
        Try
            StartDateEdit.DateTime = CDate(AppHelper.GetTodayShortDate()) 'Date
            NameTextBox.EditValue = AppHelper.GetTimeOfDayText()
            ' Each stored setting is read twice: first with an empty-string default to test
            ' whether it is present, then again to parse it. A missing or empty setting leaves the
            ' lookup at DBNull, meaning no selection, while a non-numeric one makes Integer.Parse
            ' throw into the Catch.
            If (DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143431312), String.Empty) <> String.Empty) Then ProductSearch.EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143431312)))) Else ProductSearch.EditValue = DBNull.Value
            ' Set to the fixed id 4 whatever the saved settings hold.
            SupplierSearch.EditValue = 4 'Stock-in
            If (DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143416243), String.Empty) <> String.Empty) Then ItemLookup().EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143416243)))) Else ItemLookup().EditValue = DBNull.Value
            ' LoadHeaderInfo runs after ItemLookup has its saved value and before the customer,
            ' account, region and supplier lookups are restored.
            LoadHeaderInfo()
            If (DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143428162), String.Empty) <> String.Empty) Then CustomerLookUp.EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143428162)))) Else CustomerLookUp.EditValue = DBNull.Value
            If (DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143428194), String.Empty) <> String.Empty) Then AccountLookup().EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143428194)))) Else AccountLookup().EditValue = DBNull.Value
            If (DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407466), String.Empty) <> String.Empty) Then RegionSearchLookup().EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407466)))) Else RegionSearchLookup().EditValue = DBNull.Value
            If (DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407541), String.Empty) <> String.Empty) Then SupplierLookup().EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407541)))) Else SupplierLookup().EditValue = DBNull.Value

            ' These lookups take the stored text through GridHelper.SetLookUpEditValue instead of
            ' a parsed integer id, and receive an empty string when nothing is saved.
            GridHelper.SetLookUpEditValue(StatusLookUp, CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144284183), String.Empty)), True)
            GridHelper.SetLookUpEditValue(TypeLookUp, CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143431315), String.Empty)), True)
            GridHelper.SetLookUpEditValue(ChannelLookUp, CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143431333), String.Empty)), True)
            GridHelper.SetLookUpEditValue(RegionLookup, CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143431339), String.Empty)), True)

            ' When the setting is absent, GetValue returns the second argument, a default string
            ' from CallerVerifier.GetString2.
            SourceBranchEdit.Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143417262), CallerVerifier.GetString2(-1144118448)))

            ' The handler is called with Nothing for sender and arguments, purely to refresh the
            ' display for the text just loaded.
            ApplyStatusStyle(Nothing, Nothing)

            AccountEdit().Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143428904), CallerVerifier.GetString2(-1144118448)))

            UpdatePrimaryStatusLabel(Nothing, Nothing)

            RemarksEdit().Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143428955), CallerVerifier.GetString2(-1144116718)))

            UpdateSecondaryStatusLabel(Nothing, Nothing)

            SupplierContactEdit().Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143408135), CallerVerifier.GetString2(-1144118448)))

            UpdateStatusLabelOne(Nothing, Nothing)

            SupplierEdit().Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143408165), CallerVerifier.GetString2(-1144101506)))

            UpdateStatusLabelTwo(Nothing, Nothing)

            ' Per-entry text fields start empty rather than from saved settings.
            CourierInfoEdit.Text = String.Empty
            TextEdit11.Text = String.Empty
            TextEdit07.Text = String.Empty
            TextEdit03.Text = String.Empty

            ' Numeric inputs are reset to the Double 0.0 rather than to an empty value.
            NoteTextBox.EditValue = 0.0
            TextEdit10.EditValue = 0.0
            TextEdit06.EditValue = 0.0
            TextEdit02.EditValue = 0.0
            InputTextBox08.EditValue = 0.0
            InputTextBox07.EditValue = 0.0
            InputTextBox06.EditValue = 0.0
            InputTextBox05.EditValue = 0.0
            InputTextBox04.EditValue = 0.0

            ' DBNull.Value clears any selection in these lookups.
            UnitLookUp.EditValue = DBNull.Value
            LookUpEdit06.EditValue = DBNull.Value
            LookUpEdit04.EditValue = DBNull.Value
            LookUpEdit02.EditValue = DBNull.Value
            OwnerLookUp.EditValue = DBNull.Value
            LookUpEdit05.EditValue = DBNull.Value
            LookUpEdit03.EditValue = DBNull.Value
            LookUpEdit07.EditValue = DBNull.Value

            ReferenceTextBox.EditValue = 0.0
            TextEdit08.EditValue = 0.0
            TextEdit04.EditValue = 0.0
            ExtraTextBox.EditValue = 0.0
            TextEdit12.EditValue = 0.0
            TextEdit09.EditValue = 0.0
            TextEdit05.EditValue = 0.0
            ReferenceCodeTextBox.EditValue = 0.0
            NoteTextEdit.EditValue = 0.0

            RemarksMemo().Text = String.Empty
            TextEdit33.EditValue = 0.0
            CodeEdit().EditValue = 0.0
            TextEdit34.EditValue = 0.0
            TextEdit32.EditValue = String.Empty
            NoteEdit().EditValue = String.Empty
            ReferenceEdit().EditValue = String.Empty

            ' SyncLineEdits runs only after the amount and text fields above hold their reset
            ' values.
            SyncLineEdits()
            CommentMemo().Text = String.Empty

            OptionCheck06.Checked = False
        Catch ex As Exception
            ' The message goes to GridHelper.ShowTimedAlert with 10000 as its second argument, and
            ' fields set before the failure keep their new values.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

End Class
