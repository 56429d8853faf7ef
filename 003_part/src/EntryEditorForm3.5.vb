Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports System.Text.Json

Partial Public NotInheritable Class EntryEditorForm3
    Inherits XtraForm

    ''' <summary>
    ''' Puts every entry field back to its starting state. The steps run in one Try, so a failure
    ''' stops the reset partway: fields above it are reset and fields below keep their old values.
    ''' </summary>
    Private Sub LoadFormValues()
        Try
            StartDateEdit.DateTime = CDate(AppHelper.GetTodayShortDate()) 'Date
            GetNameTextBox().EditValue = AppHelper.GetTimeOfDayText()
            ' An empty or missing setting means no saved default, so the lookup gets DBNull (no
            ' selection). A non-numeric stored value makes Integer.Parse throw, which ends the
            ' whole reset.
            If (DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143431312), String.Empty) <> String.Empty) Then GetProductSearch().EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143431312)))) Else GetProductSearch().EditValue = DBNull.Value
            GetSupplierSearch().EditValue = 4 'Stock-in
            If (DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143416243), String.Empty) <> String.Empty) Then ItemLookup().EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143416243)))) Else ItemLookup().EditValue = DBNull.Value
            LoadHeaderInfo()
            If (DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143428162), String.Empty) <> String.Empty) Then GetCustomerLookUp().EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143428162)))) Else GetCustomerLookUp().EditValue = DBNull.Value
            If (DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143428194), String.Empty) <> String.Empty) Then AccountLookup().EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143428194)))) Else AccountLookup().EditValue = DBNull.Value
            If (DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407466), String.Empty) <> String.Empty) Then RegionLookup().EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407466)))) Else RegionLookup().EditValue = DBNull.Value
            If (DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407541), String.Empty) <> String.Empty) Then SupplierLookup().EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143407541)))) Else SupplierLookup().EditValue = DBNull.Value

            ' A missing setting is passed on as an empty string rather than skipped.
            GridHelper.SetLookUpEditValue(GetStatusLookUp(), CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144284183), String.Empty)), True)
            GridHelper.SetLookUpEditValue(GetTypeLookUp(), CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143431315), String.Empty)), True)
            GridHelper.SetLookUpEditValue(GetChannelLookUp(), CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143431333), String.Empty)), True)
            GridHelper.SetLookUpEditValue(RegionLookup, CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143431339), String.Empty)), True)

            ' Without a saved value, the text falls back to the second GetString2 argument.
            GetSourceBranchEdit().Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143417262), CallerVerifier.GetString2(-1144118448)))

            ' The handler is called directly with Nothing sender and args so its display follows
            ' the text just set. Each of these handlers must accept Nothing for both arguments.
            ApplyStatusStyle(Nothing, Nothing)

            AccountEdit().Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143428904), CallerVerifier.GetString2(-1144118448)))

            UpdatePrimaryStatusLabel(Nothing, Nothing)

            RemarksEdit().Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143428955), CallerVerifier.GetString2(-1144116718)))

            UpdateSecondaryStatusLabel(Nothing, Nothing)

            SupplierContactEdit().Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143408135), CallerVerifier.GetString2(-1144118448)))

            UpdateStatusLabelOne(Nothing, Nothing)

            SupplierEdit().Text = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143408165), CallerVerifier.GetString2(-1144101506)))

            UpdateStatusLabelTwo(Nothing, Nothing)

            GetCourierInfoEdit().Text = String.Empty
            GetTextEdit11().Text = String.Empty
            GetTextEdit07().Text = String.Empty
            GetTextEdit03().Text = String.Empty

            ' Amount editors are reset to the number 0.0, not emptied.
            GetNoteTextBox().EditValue = 0.0
            GetTextEdit10().EditValue = 0.0
            GetTextEdit06().EditValue = 0.0
            GetTextEdit02().EditValue = 0.0
            GetInputTextBox08().EditValue = 0.0
            GetInputTextBox07().EditValue = 0.0
            GetInputTextBox06().EditValue = 0.0
            GetInputTextBox05().EditValue = 0.0
            GetInputTextBox04().EditValue = 0.0

            ' DBNull clears the selection on these lookups.
            GetUnitLookUp().EditValue = DBNull.Value
            GetLookUpEdit06().EditValue = DBNull.Value
            GetLookUpEdit04().EditValue = DBNull.Value
            GetLookUpEdit02().EditValue = DBNull.Value
            GetOwnerLookUp().EditValue = DBNull.Value
            GetLookUpEdit05().EditValue = DBNull.Value
            GetLookUpEdit03().EditValue = DBNull.Value
            GetLookUpEdit07().EditValue = DBNull.Value

            GetReferenceTextBox().EditValue = 0.0
            GetTextEdit08().EditValue = 0.0
            GetTextEdit04().EditValue = 0.0
            GetExtraTextBox().EditValue = 0.0
            GetTextEdit12().EditValue = 0.0
            GetTextEdit09().EditValue = 0.0
            GetTextEdit05().EditValue = 0.0
            GetReferenceCodeTextBox().EditValue = 0.0
            GetNoteTextEdit().EditValue = 0.0

            RemarksMemo().Text = String.Empty
            GetTextEdit33().EditValue = 0.0
            CodeEdit().EditValue = 0.0
            GetTextEdit34().EditValue = 0.0
            ' These editors are cleared to an empty string, unlike their neighbours that get 0.0.
            GetTextEdit32().EditValue = String.Empty
            NoteEdit().EditValue = String.Empty
            ReferenceEdit().EditValue = String.Empty

            ' Runs after the amount and lookup resets, so it works from the zeroed values.
            SyncLineEdits()
            CommentMemo().Text = String.Empty

            GetOptionCheck06().Checked = False
        Catch ex As Exception
            ' Shows the message of whichever step failed. Nothing after that step has run.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

End Class
