' Sets up a settings form when it loads and writes its fields back to the registry. OnFormLoad
' first checks feature permission and the table schema, closing the form if the schema has no key
' columns. It then binds the owner lookup through SetFormTag, reads stored column values into the
' form's controls, fills the type combo with printer names, and restores the check box through
' LoadCheckedState. SaveSettings writes the text of the editors, the combo, the check box and the
' lookup to DataAccess.SettingsKey, one registry value per control.
Imports Microsoft.Win32

Partial Public NotInheritable Class MainForm14
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents _linkEditOne As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents _linkEditTwo As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents _addressEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lblAddress As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lblInfo As DevExpress.XtraEditors.LabelControl

    Private Sub OnFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' All tab pages are hidden and then only the first is made visible, so the form opens
            ' with one page shown.
            HideTabPages(MainTabs)
            FirstTabPage.PageVisible = True
            ' Feature 174 is checked here, and the same number is placed in the error text so the
            ' user sees which feature was refused.
            If Not MainMenuHelper.IsFeatureAllowed(174, CallerVerifier.GetString2(-1144247508)) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 174 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' The schema from _resourceText decides everything below it: its KeyColumns drive both
            ' the control collection and the filter clause.
            _currentState = DataAccess2.GetTableSchema(_resourceText)
            If _currentState.KeyColumns Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                ' Exit Sub stops the load after Close; without it the code below would read
                ' KeyColumns while it is Nothing.
                Exit Sub
            End If
            _reportCode = CallerVerifier.GetString2(-1144101327)
            SetFormTag()
            _controlList = GridHelper.CollectFormControls(Me, _currentState)
            ' The control type name is first made from a prefix plus _resourceText. If the scalar
            ' query on that name returns 0, a fixed name is used instead, so a zero count selects
            ' the fallback.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144325981) & _resourceText
            If DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName) = 0 Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144326012)
            End If
            _reportType = 1
            ' The filter is built from the key columns of the schema loaded above, so it must come
            ' after the KeyColumns check.
            _filterText = SqlClauseBuilder.BuildArrayValueList(_resourceText, _currentState.KeyColumns, True)
            ' One blank string is created per collected control, so FillControlsFromReader and
            ' FillControlValues can match values to controls by position.
            _recentNames = DataAccess.CreateBlankStrings(_controlList.Count)
            DataAccess2.FillControlsFromReader(_recentNames, _filterText, _reportCode, _reportType, String.Empty, 10, Nothing)
            ' _isDirty is True only while FillControlValues puts the loaded values into the
            ' controls, and is reset to False straight after.
            _isDirty = True
            Call GridHelper.FillControlValues(0, Me, _controlList, _recentNames)
            _isDirty = False
            ApplyAlternateLabelTexts(Nothing, Nothing)
            ' The printer list, with its extra entries, becomes the items of TypeCombo;
            ' SaveSettings later stores the selected text from that combo.
            Dim printerNames As List(Of String) = AppHelper.GetPrinterNamesWithExtras(True, True)
            Call GridHelper.FillComboBoxItems(TypeCombo, printerNames, True, 12, False)
            LoadCheckedState()
        Catch ex As Exception
            ' Any failure in the load sequence stops the remaining steps and shows the message in
            ' a timed alert instead of raising it.
            Call GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub SetFormTag()
        Try
            ' The Tag string is set before the binding call because BindLookUpFromFile is given
            ' the Tag as its source argument.
            OwnerLookUp.Tag = CallerVerifier.GetString2(-1144326028) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144325673), CallerVerifier.GetString2(-1144255662), False) & CallerVerifier.GetString2(-1144242989)
            ' The second argument resolves from the same id as _reportCode in OnFormLoad, so both
            ' use the same string.
            Call GridHelper.BindLookUpFromFile(OwnerLookUp, CStr(OwnerLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144258376), CallerVerifier.GetString2(-1144246835), False, 12)
        Catch ex As Exception
            Call GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub LoadCheckedState()
        Try
            ' The value is read with False as its default, so a missing value leaves the box
            ' unchecked; SaveSettings writes it under the same name as a DWord, which CBool turns
            ' back into True or False.
            EnabledCheck.Checked = CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144328789), False))
        Catch ex As Exception
            Call GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub SaveSettings()
        Try
            Dim filterValue As String = String.Empty
            ' An empty combo text is stored as an empty string. Otherwise the text is wrapped
            ' between two fixed strings before it is stored, so what is read back is not the bare
            ' combo text.
            If TypeCombo.Text.Length > 0 Then
                filterValue = CallerVerifier.GetString2(-1144325702) & TypeCombo.Text & CallerVerifier.GetString2(-1144028248)
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144132241), filterValue, RegistryValueKind.String)
            Else
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144132241), String.Empty, RegistryValueKind.String)
            End If
            ' Storing a Boolean as a DWord writes 1 for checked and 0 for unchecked.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328789), EnabledCheck.Checked, RegistryValueKind.DWord)
            ' FilterEdit.Text is written here and again further down under a second value name, so
            ' both values hold the same text.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144325737), FilterEdit.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328366), SourceEdit.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144117404), CommentEdit.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144118496), PathEdit.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144117899), LimitEdit.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328379), ValueEdit.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144117424), KeyEdit.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328619), NumberEdit.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328642), ColorEdit.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328628), PriorityEdit.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328328), TagEdit.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144105847), UrlEdit.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328297), FilterEdit.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328555), ExpiryEdit.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328592), RetryEdit.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328602), TimeoutEdit.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144098548), OffsetEdit.Text, RegistryValueKind.String)
            ' The lookup is saved through AppHelper.GetLookUpValueOrNull rather than the control's
            ' text, unlike the editor fields around it.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144106151), AppHelper.GetLookUpValueOrNull(OwnerLookUp, False), RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328767), GetTextBox60.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328713), MaxEdit.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328709), GetTextBox64.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144328721), ShortCodeEdit.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144329197), GetTextBox56.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144329209), GetTextBox84.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144329205), GetTextBox80.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144329153), GetTextBox76.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144329181), GetTextBox72.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144329129), GetTextBox68.Text, RegistryValueKind.String)
        Catch ex As Exception
            ' The writes run in order, so an exception leaves every earlier value saved and skips
            ' every later one.
            Call GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
